<%@ Page Language="vb" AutoEventWireup="false" Codebehind="Body.aspx.vb" Inherits="vbFrames.Body" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
<asp:Button id="butNextPage" runat="server" Text="Next Page"></asp:Button>
</form>
</body>
</html>
