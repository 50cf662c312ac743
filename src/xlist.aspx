<%@ Page AutoEventWireup="false" Inherits="XTest.XList" %>
<%@ Register TagPrefix="x" Namespace="x" Assembly="x" %>
<!DOCTYPE html>
<html>
<head><title>XList</title></head>
<body>
<form id="Form1" runat="server">
<p>
<asp:RadioButton id="radOptGroupsOn" runat="server" GroupName="OptGroups" Text="Opt groups on" />
<asp:RadioButton id="radOptGroupsOff" runat="server" GroupName="OptGroups" Text="Opt groups off" />
</p>
<p>
<asp:RadioButton id="radListBox" runat="server" GroupName="ListType" Text="List box" />
<asp:RadioButton id="radScrollingListBox" runat="server" GroupName="ListType" Text="Scrolling list box" />
<asp:RadioButton id="radDropDownList" runat="server" GroupName="ListType" Text="Drop-down list" />
</p>
<p><asp:Button id="btnUpdate" runat="server" Text="Update" /></p>
<x:XList id="XList1" runat="server" XListType="ListBox" EnableHScroll="true" EnableOptGroups="true" Rows="6" Width="150px">
<asp:ListItem OptGroup="Fruit">Apple</asp:ListItem>
<asp:ListItem OptGroup="Vegetable">Carrot</asp:ListItem>
<asp:ListItem OptGroup="Fruit">Pear</asp:ListItem>
<asp:ListItem OptGroup="Vegetable">Leek</asp:ListItem>
<asp:ListItem OptGroup="Fruit">Plum</asp:ListItem>
<asp:ListItem OptGroup="Vegetable">Broad bean, long-podded, picked young and eaten raw</asp:ListItem>
<asp:ListItem>Water</asp:ListItem>
</x:XList>
</form>
</body>
</html>
