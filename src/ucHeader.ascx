<%@ Control Language="C#" AutoEventWireup="false" Inherits="ucHeader" %>
<div class="header">
    <asp:Image ID="imgLogo" runat="server" AlternateText="Logo" />
    <asp:Label ID="lblDirectoryTitle" runat="server" Font-Bold="true" Font-Size="X-Large" />
</div>
