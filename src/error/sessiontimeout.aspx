<%@ Page Language="VB" %>
<!DOCTYPE html>
<html>
<head><title>Session timed out</title></head>
<body>
    <p>Your session has timed out. Please open the page again.</p>
    <p><%: Session("FunctionCall") %></p>
</body>
</html>
