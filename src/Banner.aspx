<%@ Page Language="vb" AutoEventWireup="false" Codebehind="Banner.aspx.vb" Inherits="vbFrames.Banner" %>
<html>
<body>
<h1>vbFrames</h1>
</body>
</html>
