<%@ Page Inherits="MELTARA.SEARCH" AutoEventWireup="false" %>
<!DOCTYPE html>
<html>
<head>
  <meta charset="utf-8" />
  <title>MELTARA 条件で探す</title>
</head>
<body>
  <form id="Form1" runat="server">
    <p>全 <asp:Label id="ACNT" runat="server" /> 件中、条件に合うのは <asp:Label id="NCNT" runat="server" /> 件です。</p>
    <h3>酒の種類</h3>
    <asp:RadioButtonList id="SAKE" runat="server" AutoPostBack="True" RepeatDirection="Horizontal" />
    <h3>飲み方</h3>
    <asp:RadioButtonList id="NOMI" runat="server" AutoPostBack="True" RepeatDirection="Horizontal" />
    <h3>甘辛</h3>
    <asp:RadioButtonList id="AMA" runat="server" AutoPostBack="True" RepeatDirection="Horizontal" />
    <h3>価格</h3>
    <asp:RadioButtonList id="KAKAKU" runat="server" AutoPostBack="True" RepeatDirection="Horizontal" />
    <h3>容量</h3>
    <asp:RadioButtonList id="SIZE" runat="server" AutoPostBack="True" RepeatDirection="Horizontal" />
    <p>
      <asp:ImageButton id="SRB" runat="server" ImageUrl="srb.gif" AlternateText="この条件で検索" />
      <asp:ImageButton id="CLB" runat="server" ImageUrl="clb.gif" AlternateText="条件をクリア" />
    </p>
  </form>
</body>
</html>
