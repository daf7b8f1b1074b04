''' <summary>
''' Checks that LEFT.aspx renders all fourteen image buttons, TB1 to TB14, each with its own
''' boN.gif, a hover swap to boN_2.gif and back, and a non-empty alt text. The tag is HTML-decoded
''' first so the quoted handlers compare as written.
''' </summary>
<Collection("site")>
Public Class HostTests
    Private ReadOnly WEB As BROWSER

    Public Sub New(ByVal SITE As SITE)
        WEB = New BROWSER(SITE)
    End Sub

    <Fact>
    Public Sub LEFT_ServesFourteenButtonsWithTheirHoverImages()
        WEB.OPEN("LEFT.aspx")
        For N As Integer = 1 To 14
            Dim TAG As String = System.Web.HttpUtility.HtmlDecode(Regex.Match(WEB.PAGE, "<input [^>]*name=""TB" & N & """[^>]*>").Value)
            Assert.Contains("src=""bo" & N & ".gif""", TAG)
            Assert.Contains("onmouseover=""this.src='bo" & N & "_2.gif'""", TAG)
            Assert.Contains("onmouseout=""this.src='bo" & N & ".gif'""", TAG)
            Assert.Matches("alt=""[^""]+""", TAG)
        Next
    End Sub
End Class
