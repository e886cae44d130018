<%@ Page Language="C#" %>
<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head><title>Security Administrators Only</title></head>
<body>
    <p>This page is only for security administrators.</p>
</body>
</html>
