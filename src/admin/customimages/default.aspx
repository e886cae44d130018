<%@ Page Language="C#" %>
<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head><title>Custom Images</title></head>
<body>
    <h1>Custom Images</h1>
    <a href="add.aspx">Add New Account Type</a>
</body>
</html>
