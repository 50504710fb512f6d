<%@ Page Inherits="LoginStub" %>
<!DOCTYPE html>
<!-- Stand-in sign-in page: the larger program's sign-in is not in this code. -->
<html>
<head><title>Sign in</title></head>
<body>
    <form method="post">
        User code <input name="UserCode" />
        Hospital code <input name="HoCode" />
        Lab code (optional) <input name="LbCode" />
        <input type="submit" value="Sign in" />
    </form>
</body>
</html>
