<%@ Page Inherits="MELTARA.bas" AutoEventWireup="false" %>
<!DOCTYPE html>
<html>
<head>
  <meta charset="utf-8" />
  <title>MELTARA 買い物かご</title>
</head>
<body>
  <h2>買い物かご</h2>
  <asp:DataGrid id="BGRID" runat="server" AutoGenerateColumns="False">
    <Columns>
      <asp:BoundColumn HeaderText="商品名" DataField="商品名" />
      <asp:BoundColumn HeaderText="種類" DataField="種類" />
      <asp:BoundColumn HeaderText="容量(ml)" DataField="容量" />
      <asp:BoundColumn HeaderText="単価(円)" DataField="単価" />
      <asp:BoundColumn HeaderText="注文数" DataField="注文数" />
      <asp:BoundColumn HeaderText="金額(円)" DataField="金額" />
    </Columns>
  </asp:DataGrid>
  <p><a href="LEFT.aspx">買い物を続ける</a> <a href="REG.aspx">ご注文手続きへ</a></p>
</body>
</html>
