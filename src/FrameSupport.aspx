<%@ Page Language="vb" AutoEventWireup="false" Codebehind="FrameSupport.aspx.vb" Inherits="vbFrames.FrameSupport" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
<asp:Button id="butDisplayPage" runat="server" Text="Display Page"></asp:Button>
</form>
</body>
</html>
