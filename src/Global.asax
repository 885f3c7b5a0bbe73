<%@ Application Codebehind="Global.asax.vb" Inherits="NORVIREX.Global_asax" %>
