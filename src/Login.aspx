<%@ Page Language="VB" CodeFile="Login.aspx.vb" Inherits="Login" AutoEventWireup="false" %>
<%-- A stand-in for the bank's sign-in service: it signs in by account number alone, with no password. --%>
<!DOCTYPE html>
<html>
<head><title>Sign in</title></head>
<body>
    <form id="form1" runat="server">
        <p><asp:Label ID="uxErStr" runat="server"></asp:Label></p>
        <p>Account number: <asp:TextBox ID="uxAccount" runat="server"></asp:TextBox>
            <asp:Button ID="uxSignIn" runat="server" Text="Sign in" /></p>
        <p><asp:Label ID="uxMessage" runat="server"></asp:Label></p>
    </form>
</body>
</html>
