<%@ Page Language="vb" AutoEventWireup="false" Codebehind="UCSFrm.aspx.vb" Inherits="UserControl.ucForm" %>
<%@ Register TagPrefix="uc1" TagName="ucText" Src="ucText.ascx" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
<uc1:ucText id="UcText1" runat="server"></uc1:ucText>
<uc1:ucText id="UcText2" runat="server"></uc1:ucText>
<uc1:ucText id="UcText3" runat="server"></uc1:ucText>
<uc1:ucText id="UcText4" runat="server"></uc1:ucText>
<asp:Button id="btnTest" runat="server" Text="Test"></asp:Button>
<asp:Label id="lblUc1" runat="server"></asp:Label>
<asp:Label id="lblUc2" runat="server"></asp:Label>
<asp:Label id="lblUc3" runat="server"></asp:Label>
<asp:Label id="lblUc4" runat="server"></asp:Label>
</form>
</body>
</html>
