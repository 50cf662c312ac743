<%@ Page AutoEventWireup="false" Inherits="XTest.XTabControl" %>
<%@ Register TagPrefix="x" Namespace="x" Assembly="x" %>
<!DOCTYPE html>
<html>
<head><title>XTabControl</title></head>
<body>
<form id="Form1" runat="server">
<asp:Table id="Table1" runat="server">
<asp:TableRow><asp:TableCell><asp:Label id="lblTabText" runat="server" AssociatedControlID="txtTabText" Text="Tab text" /></asp:TableCell><asp:TableCell><asp:TextBox id="txtTabText" runat="server" /></asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell><asp:Label id="lblInnerWidth" runat="server" AssociatedControlID="txtInnerWidth" Text="Inner width" /></asp:TableCell><asp:TableCell><asp:TextBox id="txtInnerWidth" runat="server" /></asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell><asp:Label id="lblInnerHeight" runat="server" AssociatedControlID="txtInnerHeight" Text="Inner height" /></asp:TableCell><asp:TableCell><asp:TextBox id="txtInnerHeight" runat="server" /></asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell><asp:Label id="lblForeColor" runat="server" AssociatedControlID="txtForeColor" Text="Fore colour" /></asp:TableCell><asp:TableCell><asp:TextBox id="txtForeColor" runat="server" /></asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell><asp:Label id="lblBackColor" runat="server" AssociatedControlID="txtBackColor" Text="Back colour" /></asp:TableCell><asp:TableCell><asp:TextBox id="txtBackColor" runat="server" /></asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell><asp:Label id="lblTabsPerRow" runat="server" AssociatedControlID="txtTabsPerRow" Text="Tabs per row" /></asp:TableCell><asp:TableCell><asp:TextBox id="txtTabsPerRow" runat="server" /></asp:TableCell></asp:TableRow>
</asp:Table>
<p>
<asp:CheckBox id="chkTabVisible" runat="server" Text="First tab visible" />
<asp:Button id="btnUpdate" runat="server" Text="Update" />
</p>
<x:XTabControl id="XTabControl1" runat="server" TabsPerRow="2">
<x:XTab id="tabGeneral" runat="server" Text="General" InnerWidth="200px" InnerHeight="80px" ForeColor="White" BackColor="Navy">General settings go here.</x:XTab>
<x:XTab id="tabChoice" runat="server" Text="Choice">
<asp:DropDownList id="DropDownList1" runat="server"><asp:ListItem>One</asp:ListItem><asp:ListItem>Two</asp:ListItem></asp:DropDownList>
</x:XTab>
<x:XTab id="tabAbout" runat="server" Text="About">A test page for XTabControl.</x:XTab>
</x:XTabControl>
</form>
</body>
</html>
