<%@ Page Language="C#" AutoEventWireup="false" Inherits="ManageConfig" %>
<%@ Register TagPrefix="uc" TagName="Header" Src="ucHeader.ascx" %>
<%@ Register TagPrefix="uc" TagName="ManageMenu" Src="ucManageMenu.ascx" %>
<%@ Register TagPrefix="uc" TagName="Footer" Src="ucFooter.ascx" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Settings</title></head>
<body>
    <form id="Form1" runat="server">
        <uc:Header ID="UcHeader1" runat="server" />
        <uc:ManageMenu ID="UcManageMenu1" runat="server" />
        <h2><asp:Label ID="Label1" runat="server" Text="Settings" /></h2>
        <p><asp:Label ID="lblMessage" runat="server" ForeColor="Red" Visible="False" /></p>
        <table>
            <tr><td><asp:Label ID="Label2" runat="server" Text="Directory Title" /></td><td><asp:TextBox ID="txtDirectoryTitle" runat="server" /></td></tr>
            <tr><td><asp:Label ID="Label7" runat="server" Text="Title Color" /></td><td><asp:DropDownList ID="ddlColors" runat="server" /></td></tr>
            <tr><td><asp:Label ID="Label3" runat="server" Text="Logo Image" /></td><td><asp:TextBox ID="txtLogoImage" runat="server" /> <asp:Label ID="Label5" runat="server" Text="a file in the images folder" /></td></tr>
            <tr><td><asp:Label ID="Label4" runat="server" Text="Admin Password" /></td><td><asp:TextBox ID="txtAdminPassword" runat="server" TextMode="Password" /></td></tr>
            <tr><td><asp:Label ID="Label6" runat="server" Text="Show" /></td>
                <td>
                    <asp:CheckBox ID="cbShowPeople" runat="server" Text="People" />
                    <asp:CheckBox ID="cbShowDepts" runat="server" Text="Departments" />
                    <asp:CheckBox ID="cbShowLinks" runat="server" Text="Links" />
                    <asp:CheckBox ID="cbShowVendors" runat="server" Text="Vendors" />
                </td>
            </tr>
        </table>
        <asp:Button ID="cmdReload" runat="server" Text="Reload" />
        <asp:Button ID="cmdSave" runat="server" Text="Save" />
        <uc:Footer ID="UcFooter1" runat="server" />
    </form>
</body>
</html>
