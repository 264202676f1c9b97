<%@ Page Language="VB" %>
<%-- Example opener: does the part of the larger program's page that opens the guide. It puts the list into
     the session and shows viewguide.aspx in an iframe whose radWindow stands in for Telerik's RadWindow. --%>
<% Session("PasswordListID") = Request.QueryString("PasswordListID") %>
<!DOCTYPE html>
<html>
<head><title>Guide</title></head>
<body>
    <iframe id="guide" src="viewguide.aspx" style="position: absolute; width: 600px; border: 1px solid #999;"></iframe>
    <script type="text/javascript">
        var frame = document.getElementById('guide');
        frame.radWindow = {
            set_height: function (height) { frame.style.height = height + 'px'; },
            center: function () {
                frame.style.left = (window.innerWidth - frame.offsetWidth) / 2 + 'px';
                frame.style.top = Math.max(0, (window.innerHeight - frame.offsetHeight) / 2) + 'px';
            },
            close: function () { frame.style.display = 'none'; }
        };
    </script>
</body>
</html>
