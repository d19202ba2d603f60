<%@ Page Language="C#" AutoEventWireup="false" Inherits="_Default" %>
<%@ Register TagPrefix="uc" TagName="Header" Src="ucHeader.ascx" %>
<%@ Register TagPrefix="uc" TagName="Footer" Src="ucFooter.ascx" %>
<%@ Register TagPrefix="igtbar" Namespace="Infragistics.WebUI.UltraWebToolbar" Assembly="App" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Company Directory</title></head>
<body>
    <form id="Form1" runat="server">
        <uc:Header ID="UcHeader1" runat="server" />
        <div style="float:right"><asp:LinkButton ID="cmdManage" runat="server" Text="Manage" /></div>
        <igtbar:UltraWebToolbar ID="Menu1" runat="server">
            <Items>
                <igtbar:TBarButton Key="Employees" Text="People" />
                <igtbar:TBarButton Key="Departments" Text="Departments" />
                <igtbar:TBarButton Key="Links" Text="Links" />
                <igtbar:TBarButton Key="Vendors" Text="Vendors" />
            </Items>
        </igtbar:UltraWebToolbar>
        <asp:DataGrid ID="dgPeople" runat="server" AllowSorting="True" AutoGenerateColumns="False">
            <Columns>
                <asp:BoundColumn DataField="LastName" HeaderText="Last Name" SortExpression="LastName" />
                <asp:BoundColumn DataField="FirstName" HeaderText="First Name" SortExpression="FirstName" />
                <asp:BoundColumn DataField="Title" HeaderText="Title" SortExpression="Title" />
                <asp:BoundColumn DataField="Location" HeaderText="Location" SortExpression="Location" />
                <asp:BoundColumn DataField="Phone" HeaderText="Phone" SortExpression="Phone" />
                <asp:BoundColumn DataField="Extension" HeaderText="Ext" SortExpression="Extension" />
                <asp:BoundColumn DataField="Cell" HeaderText="Cell" SortExpression="Cell" />
                <asp:BoundColumn DataField="Email" HeaderText="Email" SortExpression="Email" />
            </Columns>
        </asp:DataGrid>
        <asp:DataGrid ID="dgDepts" runat="server" AllowSorting="True" AutoGenerateColumns="False">
            <Columns>
                <asp:BoundColumn DataField="DeptName" HeaderText="Department" SortExpression="DeptName" />
                <asp:BoundColumn DataField="DeptHead" HeaderText="Head" SortExpression="DeptHead" />
                <asp:BoundColumn DataField="Location" HeaderText="Location" SortExpression="Location" />
                <asp:BoundColumn DataField="Phone" HeaderText="Phone" SortExpression="Phone" />
                <asp:BoundColumn DataField="Extension" HeaderText="Ext" SortExpression="Extension" />
            </Columns>
        </asp:DataGrid>
        <asp:DataGrid ID="dgLinks" runat="server" AutoGenerateColumns="False">
            <Columns>
                <asp:HyperLinkColumn DataTextField="LinkName" DataNavigateUrlField="URL" HeaderText="Link" />
                <asp:BoundColumn DataField="Description" HeaderText="Description" />
            </Columns>
        </asp:DataGrid>
        <asp:Label ID="lblShow" runat="server" Text="Show:" />
        <asp:DropDownList ID="ddlVendorTypes" runat="server" AutoPostBack="True" />
        <asp:DataGrid ID="dgVendors" runat="server" AutoGenerateColumns="False">
            <Columns>
                <asp:BoundColumn DataField="CompanyName" HeaderText="Company" />
                <asp:BoundColumn DataField="VendorTypeID" HeaderText="Type" />
                <asp:BoundColumn DataField="Phone" HeaderText="Phone" />
                <asp:BoundColumn DataField="Website" HeaderText="Website" />
                <asp:TemplateColumn HeaderText="Address">
                    <ItemTemplate><asp:HyperLink ID="hlAddress" runat="server" /></ItemTemplate>
                </asp:TemplateColumn>
                <asp:BoundColumn DataField="FullAddress" Visible="False" />
            </Columns>
        </asp:DataGrid>
        <asp:Label ID="lblMessage" runat="server" />
        <uc:Footer ID="UcFooter1" runat="server" />
    </form>
</body>
</html>
