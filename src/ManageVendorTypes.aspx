<%@ Page Language="C#" AutoEventWireup="false" Inherits="ManageVendorTypes" %>
<%@ Register TagPrefix="uc" TagName="Header" Src="ucHeader.ascx" %>
<%@ Register TagPrefix="uc" TagName="ManageMenu" Src="ucManageMenu.ascx" %>
<%@ Register TagPrefix="uc" TagName="Footer" Src="ucFooter.ascx" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Manage Vendor Types</title></head>
<body>
    <form id="Form1" runat="server">
        <uc:Header ID="UcHeader1" runat="server" />
        <uc:ManageMenu ID="UcManageMenu1" runat="server" />
        <h2><asp:Label ID="Label1" runat="server" Text="Manage Vendor Types" /></h2>
        <p><asp:Label ID="lblMessage" runat="server" ForeColor="Red" /></p>
        <table>
            <tr>
                <td style="vertical-align:top"><asp:ListBox ID="lbList" runat="server" AutoPostBack="True" Rows="15" Width="250px" /></td>
                <td style="vertical-align:top">
                    <table>
                        <tr><td><asp:Label ID="lbl" runat="server" Text="Type Name *" /></td><td><asp:TextBox ID="txtTypeName" runat="server" /></td></tr>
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
