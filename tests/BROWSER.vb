Imports System.Net
Imports System.Net.Http
Imports System.Web

''' <summary>
''' One visitor with its own session: GETs a page and posts its form back as a browser does, with the
''' hidden fields (__VIEWSTATE, __EVENTVALIDATION, __EVENTTARGET …), the text boxes and the checked
''' radio buttons that are not disabled, plus the fields of the click.
''' </summary>
Public Class BROWSER
    Private ReadOnly BASEURL As String
    Private ReadOnly CLIENT As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False})
    Public URL As String
    Public PAGE As String

    Public Sub New(ByVal SITE As SITE)
        BASEURL = SITE.BASEURL
    End Sub

    Public Sub OPEN(ByVal PATH As String)
        KEEP(CLIENT.GetAsync(BASEURL & PATH).Result)
    End Sub

    ''' <summary>Posts the form back with FIELDS given as name, value, name, value …</summary>
    Public Sub POST(ByVal ParamArray FIELDS() As String)
        Dim FORM As New Dictionary(Of String, String)
        For Each TAG As Match In Regex.Matches(PAGE, "<input\b[^>]*>")
            Dim A As New Dictionary(Of String, String)
            For Each AT As Match In Regex.Matches(TAG.Value, "(\w+)=""([^""]*)""")
                A(AT.Groups(1).Value) = HttpUtility.HtmlDecode(AT.Groups(2).Value)
            Next
            Dim KIND As String = If(A.ContainsKey("type"), A("type"), "text")
            If A.ContainsKey("name") AndAlso Not A.ContainsKey("disabled") AndAlso
                (KIND = "hidden" OrElse KIND = "text" OrElse (KIND = "radio" AndAlso A.ContainsKey("checked"))) Then
                FORM(A("name")) = If(A.ContainsKey("value"), A("value"), "")
            End If
        Next
        For I As Integer = 0 To FIELDS.Length - 1 Step 2
            FORM(FIELDS(I)) = FIELDS(I + 1)
        Next
        Dim ACTION As String = HttpUtility.HtmlDecode(Regex.Match(PAGE, "<form [^>]*action=""([^""]*)""").Groups(1).Value)
        KEEP(CLIENT.PostAsync(New Uri(New Uri(URL), ACTION), New FormUrlEncodedContent(FORM)).Result)
    End Sub

    ''' <summary>Clicks an image button, with other FIELDS as in POST.</summary>
    Public Sub CLICK(ByVal BUTTON As String, ByVal ParamArray FIELDS() As String)
        Dim ALL As New List(Of String)(FIELDS)
        ALL.AddRange({BUTTON & ".x", "5", BUTTON & ".y", "5"})
        POST(ALL.ToArray())
    End Sub

    ''' <summary>The text of the span (a Label) with this id.</summary>
    Public Function LABEL(ByVal ID As String) As String
        Return HttpUtility.HtmlDecode(Regex.Match(PAGE, "<span id=""" & ID & """[^>]*>([^<]*)</span>").Groups(1).Value)
    End Function

    ''' <summary>The texts of a RadioButtonList's items.</summary>
    Public Function ITEMS(ByVal ID As String) As String()
        Return (From M As Match In Regex.Matches(PAGE, "<label for=""" & ID & "_\d+"">([^<]*)</label>") Select HttpUtility.HtmlDecode(M.Groups(1).Value)).ToArray()
    End Function

    ' Follows a redirect as a browser does: Mono sends the Location's UTF-8 bytes unescaped, and the
    ' client reads them as Latin-1.
    Private Sub KEEP(ByVal R As HttpResponseMessage)
        If R.StatusCode = HttpStatusCode.Found Then
            Dim LOCATION As String = Text.Encoding.UTF8.GetString(Text.Encoding.GetEncoding("ISO-8859-1").GetBytes(R.Headers.Location.OriginalString))
            R = CLIENT.GetAsync(New Uri(R.RequestMessage.RequestUri, LOCATION)).Result
        End If
        Assert.Equal(HttpStatusCode.OK, R.StatusCode)
        URL = R.RequestMessage.RequestUri.ToString()
        PAGE = Text.Encoding.UTF8.GetString(R.Content.ReadAsByteArrayAsync().Result)
    End Sub
End Class
