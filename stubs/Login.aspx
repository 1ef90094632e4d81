<%@ Page Inherits="Login" %>
<!DOCTYPE html>
<!-- Stand-in for the larger program's sign-in page. -->
<html>
<head>
    <title>Sign in</title>
</head>
<body>
    <form method="post" action="Login.aspx">
        <p>User id <input type="text" name="UserId" /></p>
        <p>Head office <input type="text" name="HoCode" /></p>
        <input type="submit" value="Sign in" />
    </form>
</body>
</html>
