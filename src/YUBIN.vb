''' <summary>
''' Postal-code lookup through core's YUBIND command.
''' </summary>
Public Class YUBIN
    ''' <summary>
    ''' Fills the prefecture, city and address boxes from the code in YBOX. An unknown code fills
    ''' nothing.
    ''' </summary>
    Public Sub YNADDR(ByVal YBOX As System.Web.UI.WebControls.TextBox, ByVal KBOX As System.Web.UI.WebControls.TextBox, ByVal SBOX As System.Web.UI.WebControls.TextBox, ByVal ABOX As System.Web.UI.WebControls.TextBox)
        Dim CR As New core
        CR.YUBIND.CommandText = "SELECT 都道府県, 市区町村, 町域 FROM 郵便番号 WHERE 郵便番号 = ?"
        CR.YUBIND.Parameters.Add(New System.Data.OleDb.OleDbParameter("郵便番号", System.Data.OleDb.OleDbType.VarWChar, 7, "郵便番号") With {.Value = YBOX.Text})
        CR.PronetCon.Open()
        Try
            Dim DR As IDataReader = CR.YUBIND.ExecuteReader()
            If DR.Read() Then
                KBOX.Text = DR("都道府県")
                SBOX.Text = DR("市区町村")
                ABOX.Text = DR("町域")
            End If
            DR.Close()
        Finally
            CR.PronetCon.Close()
        End Try
    End Sub
End Class
