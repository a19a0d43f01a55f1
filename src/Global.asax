<%@ Application Codebehind="Global.asax.vb" Inherits="vbFrames.Global" Language="vb" %>
