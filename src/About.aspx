<%@ Page Language="C#" AutoEventWireup="false" Inherits="About" %>
<%@ Register TagPrefix="uc" TagName="Header" Src="ucHeader.ascx" %>
<%@ Register TagPrefix="uc" TagName="Footer" Src="ucFooter.ascx" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>About</title></head>
<body>
    <form id="Form1" runat="server">
        <uc:Header ID="UcHeader1" runat="server" />
        <p><asp:Label ID="lblAppName" runat="server" /></p>
        <p><asp:Label ID="lblVersion" runat="server" /></p>
        <p><asp:Label ID="lblCopyright" runat="server" /></p>
        <p><asp:HyperLink ID="hlLS" runat="server" NavigateUrl="http://www.privitrasystems.example" Text="Privitra Systems" /></p>
        <asp:Button ID="cmdOK" runat="server" Text="OK" />
        <uc:Footer ID="UcFooter1" runat="server" />
    </form>
</body>
</html>
