<%@ Page CodeBehind="default.aspx.vb" Inherits="_Default" AutoEventWireup="false" %>
<!DOCTYPE html>
<html>
<head runat="server"></head>
<body>
<form id="form1" runat="server">
<asp:Label ID="Label1" runat="server" Text="Welcome" />
<asp:Label ID="Label2" runat="server" Text="Choose a brand" />
<asp:Image ID="Image1" runat="server" ImageUrl="images/blank.gif" />
<asp:ImageButton ID="btnObsalia" runat="server" ImageUrl="images/blank.gif" AlternateText="Obsalia" />
<asp:ImageButton ID="btnCydeTec" runat="server" ImageUrl="images/blank.gif" AlternateText="CydeTec" />
<asp:ImageButton ID="btnDalvevio" runat="server" ImageUrl="images/blank.gif" AlternateText="Dalvevio" />
</form>
</body>
</html>
