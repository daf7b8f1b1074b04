<%@ Page Inherits="MELTARA.PLIST" AutoEventWireup="false" %>
<!DOCTYPE html>
<html>
<head>
  <meta charset="utf-8" />
  <title>MELTARA 商品一覧</title>
</head>
<body>
  <asp:DataGrid id="PLGRID" runat="server" AutoGenerateColumns="False">
    <Columns>
      <asp:HyperLinkColumn HeaderText="銘柄" DataTextField="銘柄" DataNavigateUrlField="ID" DataNavigateUrlFormatString="PRODET.aspx?ID={0}" />
      <asp:BoundColumn HeaderText="酒種" DataField="酒種" />
      <asp:BoundColumn HeaderText="容量(ml)" DataField="容量" />
      <asp:BoundColumn HeaderText="価格(円)" DataField="小売価格" />
    </Columns>
  </asp:DataGrid>
  <p><a href="LEFT.aspx">酒の種類へ戻る</a></p>
</body>
</html>
