<%@ Application Language="vb" Codebehind="Global.asax.vb" Inherits="UserControl.Global" %>
