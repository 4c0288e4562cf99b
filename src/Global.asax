<%@ Application Codebehind="Global.asax.vb" Inherits="vbRenderedTest.Global" %>
