<%@ Page Inherits="MELTARA.PRODET" AutoEventWireup="false" %>
<!DOCTYPE html>
<html>
<head>
  <meta charset="utf-8" />
  <title>MELTARA 商品詳細</title>
</head>
<body>
  <form id="Form1" runat="server">
    <h2><asp:Label id="PNL" runat="server" /></h2>
    <p><asp:Image id="PI" runat="server" AlternateText="商品の写真" /></p>
    <table>
      <tr><th>酒種</th><td><asp:Label id="PTL" runat="server" /></td></tr>
      <tr><th>特徴</th><td><asp:Label id="PCL" runat="server" /></td></tr>
      <tr><th>原料米</th><td><asp:Label id="GML" runat="server" /></td></tr>
      <tr><th>精米歩合</th><td><asp:Label id="SML" runat="server" />%</td></tr>
      <tr><th>使用酵母</th><td><asp:Label id="SKL" runat="server" /></td></tr>
      <tr><th>日本酒度</th><td><asp:Label id="NSL" runat="server" /></td></tr>
      <tr><th>酸度</th><td><asp:Label id="SDL" runat="server" /></td></tr>
      <tr><th>アミノ酸度</th><td><asp:Label id="ASL" runat="server" /></td></tr>
      <tr><th>アルコール度</th><td><asp:Label id="ACL" runat="server" />度</td></tr>
    </table>
    <h3>甘辛</h3>
    <p>
      <img id="BL1" runat="server" src="bl1.gif" alt="甘い" />
      <img id="BL2" runat="server" src="bl2.gif" alt="ちょい甘" />
      <img id="BL3" runat="server" src="bl3.gif" alt="普通" />
      <img id="BL4" runat="server" src="bl4.gif" alt="ちょい辛" />
      <img id="BL5" runat="server" src="bl5.gif" alt="辛い" />
    </p>
    <h3>おすすめの温度</h3>
    <p>
      <img id="TH1" runat="server" src="th1.gif" alt="ロック" />
      <img id="TB1" runat="server" src="tb1.gif" alt="ロック～冷" />
      <img id="TH2" runat="server" src="th2.gif" alt="冷" />
      <img id="TB2" runat="server" src="tb2.gif" alt="冷～常温" />
      <img id="TH3" runat="server" src="th3.gif" alt="常温" />
      <img id="TB3" runat="server" src="tb3.gif" alt="常温～ぬる燗" />
      <img id="TH4" runat="server" src="th4.gif" alt="ぬる燗" />
      <img id="TB4" runat="server" src="tb4.gif" alt="ぬる燗～熱燗" />
      <img id="TH5" runat="server" src="th5.gif" alt="熱燗" />
    </p>
    <h3>容量</h3>
    <asp:RadioButtonList id="YKRL" runat="server" AutoPostBack="True" />
    <p><asp:Label id="SELL" runat="server" /></p>
    <p><asp:ImageButton id="BASIN" runat="server" ImageUrl="basin.gif" AlternateText="かごに入れる" /></p>
  </form>
</body>
</html>
