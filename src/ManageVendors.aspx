<%@ Page Language="C#" AutoEventWireup="false" Inherits="ManageVendors" %>
<%@ Register TagPrefix="uc" TagName="Header" Src="ucHeader.ascx" %>
<%@ Register TagPrefix="uc" TagName="ManageMenu" Src="ucManageMenu.ascx" %>
<%@ Register TagPrefix="uc" TagName="Footer" Src="ucFooter.ascx" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Manage Vendors</title></head>
<body>
    <form id="Form1" runat="server">
        <uc:Header ID="UcHeader1" runat="server" />
        <uc:ManageMenu ID="UcManageMenu1" runat="server" />
        <h2><asp:Label ID="Label1" runat="server" Text="Manage Vendors" /></h2>
        <p><asp:Label ID="lblMessage" runat="server" ForeColor="Red" /></p>
        <table>
            <tr>
                <td style="vertical-align:top"><asp:ListBox ID="lbList" runat="server" AutoPostBack="True" Rows="15" Width="250px" /></td>
                <td style="vertical-align:top">
                    <table>
                        <tr><td><asp:Label ID="lbl" runat="server" Text="Vendor Type" /></td><td><asp:DropDownList ID="ddlVendorTypes" runat="server" /></td></tr>
                        <tr><td><asp:Label ID="Label3" runat="server" Text="Company Name *" /></td><td><asp:TextBox ID="txtCompanyName" runat="server" /></td></tr>
                        <tr><td><asp:Label ID="Label4" runat="server" Text="Phone" /></td><td><asp:TextBox ID="txtPhone" runat="server" /></td></tr>
                        <tr><td><asp:Label ID="Label5" runat="server" Text="Website" /></td><td><asp:TextBox ID="txtWebsite" runat="server" /></td></tr>
                        <tr><td><asp:Label ID="Label6" runat="server" Text="Full Address" /></td><td><asp:TextBox ID="txtFullAddress" runat="server" /></td></tr>
                        <tr><td><asp:Label ID="Label2" runat="server" Text="" /></td><td><asp:Label ID="Label7" runat="server" Text="Street, city, state and postal code, as a map search takes it" /></td></tr>
                    </table>
                    <asp:Button ID="cmdNew" runat="server" Text="New" Enabled="False" />
                    <asp:Button ID="cmdDelete" runat="server" Text="Delete" Enabled="False" />
                    <asp:Button ID="cmdSave" runat="server" Text="Save" />
                    <asp:Button ID="cmdUndo" runat="server" Text="Undo" Enabled="False" />
                    <p><asp:Label ID="Label12" runat="server" Text="* required" /></p>
                </td>
            </tr>
        </table>
        <uc:Footer ID="UcFooter1" runat="server" />
    </form>
</body>
</html>
