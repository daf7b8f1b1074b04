<%@ Page Inherits="MELTARA.SELIST" AutoEventWireup="false" %>
<!DOCTYPE html>
<html>
<head>
  <meta charset="utf-8" />
  <title>MELTARA 検索結果</title>
</head>
<body>
  <form id="Form1" runat="server">
    <p><asp:Label id="CNTL" runat="server" /></p>
    <asp:DataGrid id="PGRID" runat="server" AutoGenerateColumns="False" AllowPaging="True" PageSize="10" AllowSorting="True">
      <PagerStyle Mode="NumericPages" />
      <Columns>
        <asp:ButtonColumn Text="写真" CommandName="Select" />
        <asp:BoundColumn HeaderText="銘柄" SortExpression="銘柄" DataField="銘柄" />
        <asp:BoundColumn HeaderText="容量(ml)" SortExpression="容量" DataField="容量" />
        <asp:BoundColumn HeaderText="価格(円)" SortExpression="小売価格" DataField="小売価格" />
        <%-- Mono's HyperLinkColumn loses its link when a selected row is unselected; a bound cell keeps it. --%>
        <asp:BoundColumn DataField="ID" DataFormatString="&lt;a href=&quot;PRODET.aspx?ID={0}&quot;&gt;詳細&lt;/a&gt;" />
      </Columns>
    </asp:DataGrid>
    <p><asp:ImageButton id="SNAPI" runat="server" Visible="False" AlternateText="商品の写真（クリックで閉じる）" /></p>
    <p><asp:Button id="SBB" runat="server" Text="検索に戻る" /></p>
  </form>
</body>
</html>
