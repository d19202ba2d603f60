<%@ Page Language="C#" AutoEventWireup="false" Inherits="Login" %>
<%@ Register TagPrefix="uc" TagName="Header" Src="ucHeader.ascx" %>
<%@ Register TagPrefix="uc" TagName="Footer" Src="ucFooter.ascx" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Login</title></head>
<body>
    <form id="Form1" runat="server">
        <uc:Header ID="UcHeader1" runat="server" />
        <p>Administrator password: <asp:TextBox ID="txtPassword" runat="server" TextMode="Password" /></p>
        <p><asp:Label ID="lblInvalidPassword" runat="server" ForeColor="Red" Text="Invalid password" Visible="False" /></p>
        <p><asp:HyperLink ID="hlReturn" runat="server" NavigateUrl="Default.aspx" Text="Return to the directory" /></p>
        <uc:Footer ID="UcFooter1" runat="server" />
    </form>
</body>
</html>
