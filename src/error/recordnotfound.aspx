<%@ Page Language="VB" %>
<!DOCTYPE html>
<html>
<head><title>Record not found</title></head>
<body>
    <p>The record that was asked for could not be found.</p>
    <p><%: Session("FunctionCall") %></p>
</body>
</html>
