<%@ Page Inherits="MELTARA.LEFT" AutoEventWireup="false" %>
<!DOCTYPE html>
<html>
<head>
  <meta charset="utf-8" />
  <title>MELTARA 酒の種類</title>
</head>
<body>
  <form id="Form1" runat="server">
    <p><a href="SEARCH.ASPX">条件で探す</a></p>
    <ul>
      <li><asp:ImageButton id="TB1" runat="server" AlternateText="純米大吟醸" /></li>
      <li><asp:ImageButton id="TB2" runat="server" AlternateText="大吟醸" /></li>
      <li><asp:ImageButton id="TB3" runat="server" AlternateText="純米吟醸" /></li>
      <li><asp:ImageButton id="TB4" runat="server" AlternateText="吟醸" /></li>
      <li><asp:ImageButton id="TB5" runat="server" AlternateText="純米" /></li>
      <li><asp:ImageButton id="TB6" runat="server" AlternateText="本醸造" /></li>
      <li><asp:ImageButton id="TB7" runat="server" AlternateText="特別純米" /></li>
      <li><asp:ImageButton id="TB8" runat="server" AlternateText="特別本醸造" /></li>
      <li><asp:ImageButton id="TB9" runat="server" AlternateText="生酒" /></li>
      <li><asp:ImageButton id="TB10" runat="server" AlternateText="にごり酒" /></li>
      <li><asp:ImageButton id="TB11" runat="server" AlternateText="古酒" /></li>
      <li><asp:ImageButton id="TB12" runat="server" AlternateText="普通酒" /></li>
      <li><asp:ImageButton id="TB13" runat="server" AlternateText="季節限定" /></li>
      <li><asp:ImageButton id="TB14" runat="server" AlternateText="スパークリング" /></li>
    </ul>
  </form>
</body>
</html>
