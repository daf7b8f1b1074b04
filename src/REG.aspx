<%@ Page Inherits="MELTARA.REG" AutoEventWireup="false" %>
<!DOCTYPE html>
<html>
<head>
  <meta charset="utf-8" />
  <title>MELTARA ご注文者情報</title>
</head>
<body>
  <form id="Form1" runat="server">
    <h2>ご注文者</h2>
    <table>
      <tr>
        <th><asp:Label id="Label1" runat="server" Text="お名前" /></th>
        <td>
          <asp:TextBox id="NAME" runat="server" />
          <asp:RequiredFieldValidator id="R1" runat="server" ControlToValidate="NAME" Display="Dynamic" ErrorMessage="お名前を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label2" runat="server" Text="郵便番号" /></th>
        <td>
          <asp:TextBox id="YUBIN" runat="server" />
          <asp:Button id="POSTON1" runat="server" Text="住所を検索" CausesValidation="False" />
          <asp:RequiredFieldValidator id="R2" runat="server" ControlToValidate="YUBIN" Display="Dynamic" ErrorMessage="郵便番号を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label3" runat="server" Text="都道府県" /></th>
        <td>
          <asp:TextBox id="TKEN" runat="server" />
          <asp:RequiredFieldValidator id="R3" runat="server" ControlToValidate="TKEN" Display="Dynamic" ErrorMessage="都道府県を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label4" runat="server" Text="市区町村" /></th>
        <td>
          <asp:TextBox id="TSIKU" runat="server" />
          <asp:RequiredFieldValidator id="R4" runat="server" ControlToValidate="TSIKU" Display="Dynamic" ErrorMessage="市区町村を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label5" runat="server" Text="番地" /></th>
        <td>
          <asp:TextBox id="TADDR" runat="server" />
          <asp:RequiredFieldValidator id="R5" runat="server" ControlToValidate="TADDR" Display="Dynamic" ErrorMessage="番地を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label6" runat="server" Text="電話番号" /></th>
        <td>
          <asp:TextBox id="TEL" runat="server" />
          <asp:RequiredFieldValidator id="R6" runat="server" ControlToValidate="TEL" Display="Dynamic" ErrorMessage="電話番号を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label7" runat="server" Text="メールアドレス" /></th>
        <td>
          <asp:TextBox id="EMAIL" runat="server" />
          <asp:RegularExpressionValidator id="RegularExpressionValidator1" runat="server" ControlToValidate="EMAIL" Display="Dynamic" ErrorMessage="メールアドレスの形式が正しくありません。" ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*" />
          <asp:RequiredFieldValidator id="R7" runat="server" ControlToValidate="EMAIL" Display="Dynamic" ErrorMessage="メールアドレスを入力してください。" />
        </td>
      </tr>
    </table>
    <h2>お届け先</h2>
    <asp:RadioButtonList id="OARL" runat="server" AutoPostBack="True">
      <asp:ListItem Value="1" Selected="True">ご注文者と同じ</asp:ListItem>
      <asp:ListItem Value="2">別の住所へ届ける</asp:ListItem>
    </asp:RadioButtonList>
    <div id="OADR" runat="server">
      <table>
      <tr>
        <th><asp:Label id="Label8" runat="server" Text="お名前" /></th>
        <td>
          <asp:TextBox id="NNAME" runat="server" />
          <asp:RequiredFieldValidator id="NR1" runat="server" ControlToValidate="NNAME" Display="Dynamic" ErrorMessage="お名前を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label9" runat="server" Text="郵便番号" /></th>
        <td>
          <asp:TextBox id="NYUBIN" runat="server" />
          <asp:Button id="POSTON2" runat="server" Text="住所を検索" CausesValidation="False" />
          <asp:RequiredFieldValidator id="NR2" runat="server" ControlToValidate="NYUBIN" Display="Dynamic" ErrorMessage="郵便番号を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label10" runat="server" Text="都道府県" /></th>
        <td>
          <asp:TextBox id="NKEN" runat="server" />
          <asp:RequiredFieldValidator id="NR3" runat="server" ControlToValidate="NKEN" Display="Dynamic" ErrorMessage="都道府県を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label11" runat="server" Text="市区町村" /></th>
        <td>
          <asp:TextBox id="NSIKU" runat="server" />
          <asp:RequiredFieldValidator id="NR4" runat="server" ControlToValidate="NSIKU" Display="Dynamic" ErrorMessage="市区町村を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label12" runat="server" Text="番地" /></th>
        <td>
          <asp:TextBox id="NADDR" runat="server" />
          <asp:RequiredFieldValidator id="NR5" runat="server" ControlToValidate="NADDR" Display="Dynamic" ErrorMessage="番地を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label13" runat="server" Text="電話番号" /></th>
        <td>
          <asp:TextBox id="NTEL" runat="server" />
          <asp:RequiredFieldValidator id="NR6" runat="server" ControlToValidate="NTEL" Display="Dynamic" ErrorMessage="電話番号を入力してください。" />
        </td>
      </tr>
      <tr>
        <th><asp:Label id="Label14" runat="server" Text="メールアドレス" /></th>
        <td>
          <asp:TextBox id="NEMAIL" runat="server" />
          <asp:RequiredFieldValidator id="NR7" runat="server" ControlToValidate="NEMAIL" Display="Dynamic" ErrorMessage="メールアドレスを入力してください。" />
        </td>
      </tr>
      </table>
    </div>
    <p><input type="submit" id="Check" runat="server" value="入力内容を確認" /></p>
  </form>
</body>
</html>
