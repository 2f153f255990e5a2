<%@ Control Language="vb" AutoEventWireup="false" Codebehind="ucText.ascx.vb" Inherits="UserControl.ucText" %>
<p>
Energy <asp:TextBox id="txtEnergy" runat="server"></asp:TextBox>
Length <asp:TextBox id="txtLength" runat="server"></asp:TextBox>
Dimension <asp:Label id="lblDimension" runat="server"></asp:Label>
Res1 <asp:Label id="lblRes1" runat="server"></asp:Label>
Res2 <asp:Label id="lblRes2" runat="server"></asp:Label>
Res3 <asp:Label id="lblRes3" runat="server"></asp:Label>
</p>
