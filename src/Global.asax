<%@ Application Language="vb" Codebehind="Global.asax.vb" Inherits="Assignment_2___Prototype.Global_asax" %>
