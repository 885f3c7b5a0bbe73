<%@ Page AutoEventWireup="false" CodeBehind="WebForm1.aspx.vb" Inherits="NORVIREX.WebForm1" %>
<!DOCTYPE html>
<html>
<body>
    <form id="form1" runat="server">
    </form>
</body>
</html>
