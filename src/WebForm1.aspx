<%@ Page Language="vb" AutoEventWireup="false" Codebehind="WebForm1.aspx.vb" Inherits="vbRenderedTest.WebForm1" %>
<%@ Register TagPrefix="cc" Namespace="vbRenderedSnippet.CustomControls" Assembly="vbRenderedTest" %>
<html>
<body>
<form runat="server">
<cc:Center id="ctrText" runat="server">Centred text</cc:Center>
<cc:Red id="redTest" runat="server">Red text</cc:Red>
<cc:AlertButtonThree id="altTest" runat="server">Click me</cc:AlertButtonThree>
<cc:RenderText id="txtTest" runat="server" />
</form>
</body>
</html>
