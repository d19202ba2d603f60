<%@ Control Language="C#" AutoEventWireup="false" Inherits="ucFooter" %>
<div class="footer">
    <asp:HyperLink ID="hlAppTitle" runat="server" />
    <asp:HyperLink ID="hlCompany" runat="server" />
</div>
