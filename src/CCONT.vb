''' <summary>
''' Image buttons that change their picture while the mouse is over them.
''' </summary>
Public Class CCONT
    ''' <summary>
    ''' Shows IMG on the button, and HIMG while the mouse is over it.
    ''' </summary>
    Public Sub RLBTN(ByVal BTN As System.Web.UI.WebControls.ImageButton, ByVal IMG As String, ByVal HIMG As String)
        BTN.ImageUrl = IMG
        BTN.Attributes("onmouseover") = "this.src='" & HIMG & "'"
        BTN.Attributes("onmouseout") = "this.src='" & IMG & "'"
    End Sub
End Class
