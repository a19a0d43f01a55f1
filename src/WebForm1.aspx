<%@ Page Language="vb" AutoEventWireup="false" Codebehind="WebForm1.aspx.vb" Inherits="vbFrames.WebForm1" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
<asp:Button id="butChangeFrame" runat="server" Text="Change Frame" OnClick="butChangeFrame_Click"></asp:Button>
</form>
</body>
</html>
