<%@ Page AutoEventWireup="false" Inherits="XTest.WebForm1" %>
<%@ Register TagPrefix="x" Namespace="x" Assembly="x" %>
<!DOCTYPE html>
<html>
<head><title>XTable</title></head>
<body>
<form id="Form1" runat="server">
<p>
<asp:CheckBox id="chkFreezeTop" runat="server" Text="Freeze top row" />
<asp:Label id="lblFreezeLeft" runat="server" AssociatedControlID="txtFreezeLeft" Text="Freeze left cells" />
<asp:TextBox id="txtFreezeLeft" runat="server" Columns="3" />
<asp:Label id="lblOuterHeight" runat="server" AssociatedControlID="txtOuterHeight" Text="Outer height" />
<asp:TextBox id="txtOuterHeight" runat="server" Columns="5" />
<asp:Label id="lblOuterWidth" runat="server" AssociatedControlID="txtOuterWidth" Text="Outer width" />
<asp:TextBox id="txtOuterWidth" runat="server" Columns="5" />
<asp:Label id="lblHeight" runat="server" AssociatedControlID="txtHeight" Text="Height" />
<asp:TextBox id="txtHeight" runat="server" Columns="5" />
<asp:Label id="lblWidth" runat="server" AssociatedControlID="txtWidth" Text="Width" />
<asp:TextBox id="txtWidth" runat="server" Columns="5" />
<asp:Button id="btnUpdate" runat="server" Text="Update" />
</p>
<x:XTable id="XTable1" runat="server" FreezeTop="true" FreezeLeft="1" OuterHeight="100px" OuterWidth="250px" Width="600px" BorderWidth="1" GridLines="Both">
<asp:TableRow><asp:TableCell>Fruit</asp:TableCell><asp:TableCell>Code</asp:TableCell><asp:TableCell>Jan</asp:TableCell><asp:TableCell>Feb</asp:TableCell><asp:TableCell>Mar</asp:TableCell><asp:TableCell>Apr</asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell>Apples</asp:TableCell><asp:TableCell>A1</asp:TableCell><asp:TableCell>12</asp:TableCell><asp:TableCell>15</asp:TableCell><asp:TableCell>9</asp:TableCell><asp:TableCell>11</asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell>Pears</asp:TableCell><asp:TableCell>P2</asp:TableCell><asp:TableCell>7</asp:TableCell><asp:TableCell>8</asp:TableCell><asp:TableCell>6</asp:TableCell><asp:TableCell>9</asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell>Plums</asp:TableCell><asp:TableCell>P3</asp:TableCell><asp:TableCell>3</asp:TableCell><asp:TableCell>4</asp:TableCell><asp:TableCell>5</asp:TableCell><asp:TableCell>2</asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell>Grapes</asp:TableCell><asp:TableCell>G4</asp:TableCell><asp:TableCell>20</asp:TableCell><asp:TableCell>22</asp:TableCell><asp:TableCell>18</asp:TableCell><asp:TableCell>25</asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell>Figs</asp:TableCell><asp:TableCell>F5</asp:TableCell><asp:TableCell>1</asp:TableCell><asp:TableCell>2</asp:TableCell><asp:TableCell>1</asp:TableCell><asp:TableCell>3</asp:TableCell></asp:TableRow>
<asp:TableRow><asp:TableCell>Limes</asp:TableCell><asp:TableCell>L6</asp:TableCell><asp:TableCell>2</asp:TableCell><asp:TableCell>2</asp:TableCell><asp:TableCell>3</asp:TableCell><asp:TableCell>1</asp:TableCell></asp:TableRow>
</x:XTable>
</form>
</body>
</html>
