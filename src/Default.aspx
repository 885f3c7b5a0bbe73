<%@ Page AutoEventWireup="false" CodeBehind="Default.aspx.vb" Inherits="NORVIREX._Default" %>
<!DOCTYPE html>
<html>
<body>
    <form id="form1" runat="server">
    </form>
</body>
</html>
