''' <summary>
''' The detail page, the basket and the checkout form, on the sample catalogue of db/vsdemo.sql.
''' </summary>
<Collection("site")>
Public Class OrderTests
    ''' <summary>
    ''' Kept so the basket test can open a second BROWSER, which has its own cookie container and so
    ''' its own session.
    ''' </summary>
    Private ReadOnly SITE As SITE
    Private ReadOnly WEB As BROWSER

    Public Sub New(ByVal SITE As SITE)
        Me.SITE = SITE
        WEB = New BROWSER(SITE)
    End Sub

    <Fact>
    Public Sub PRODET_ShowsTheSake()
        WEB.OPEN("PRODET.aspx?ID=4")
        Assert.Equal("川霧", WEB.LABEL("PNL"))
        Assert.Equal("吟醸", WEB.LABEL("PTL"))
        Assert.Equal("穏やかな香りでどの温度でも。", WEB.LABEL("PCL"))
        ' Seven detail labels are read in a fixed order and compared as one array.
        Assert.Equal({"五百万石", "60", "協会10号", "5", "1.4", "1.3", "15.5"},
                     {WEB.LABEL("GML"), WEB.LABEL("SML"), WEB.LABEL("SKL"), WEB.LABEL("NSL"), WEB.LABEL("SDL"), WEB.LABEL("ASL"), WEB.LABEL("ACL")})
        Assert.Contains("src=""PIMG/p04.jpg""", WEB.PAGE)
        Assert.Equal({"BL4"}, MARKS("BL"))
        Assert.Equal({"720ml／1600円", "1800ml／3000円"}, WEB.ITEMS("YKRL"))
    End Sub

    ' 川霧 is served at 冷, 常温 and ぬる燗, 月影 at 冷 and 常温, 里の灯 at 熱燗 alone.
    <Fact>
    Public Sub PRODET_TemperatureMarksJoinNeighbours()
        WEB.OPEN("PRODET.aspx?ID=4")
        ' The KIND text goes into the regex, so T[BH] matches ids TB or TH followed by one digit.
        Assert.Equal({"TB2", "TB3"}, MARKS("T[BH]"))
        WEB.OPEN("PRODET.aspx?ID=1")
        Assert.Equal({"TB2"}, MARKS("T[BH]"))
        WEB.OPEN("PRODET.aspx?ID=6")
        Assert.Equal({"TH5"}, MARKS("T[BH]"))
    End Sub

    <Fact>
    Public Sub PRODET_SizeChoiceIsShown()
        WEB.OPEN("PRODET.aspx?ID=4")
        ' The radio values come from the page rather than the test, so SIZEID(1) reads the second
        ' item's value; YKRL_1 as event target posts the change.
        WEB.POST("__EVENTTARGET", "YKRL_1", "YKRL", SIZEID(1))
        Assert.Equal("選択されているのは:1800ml／3000円です", WEB.LABEL("SELL"))
    End Sub

    <Fact>
    Public Sub BASIN_AddsALineToTheSessionsBasket()
        WEB.OPEN("PRODET.aspx?ID=4")
        WEB.POST("__EVENTTARGET", "YKRL_1", "YKRL", SIZEID(1))
        WEB.CLICK("BASIN")
        ' Cells are name, kind, size, price, quantity 1 and subtotal, with 3000 × 1 = 3000.
        Assert.Contains("<td>川霧</td><td>吟醸</td><td>1800</td><td>3000</td><td>1</td><td>3000</td>", WEB.PAGE)

        WEB.OPEN("PRODET.aspx?ID=6")
        WEB.POST("__EVENTTARGET", "YKRL_0", "YKRL", SIZEID(0))
        WEB.CLICK("BASIN")
        Assert.Contains("<td>里の灯</td><td>本醸造</td><td>720</td><td>1000</td><td>1</td><td>1000</td>", WEB.PAGE)
        Assert.Equal(2, BASKETLINES())

        ' A new session sees an empty basket, so no cell holds quantity 1.
        Dim OTHER As New BROWSER(SITE)
        OTHER.OPEN("bas.aspx")
        Assert.Equal(0, Regex.Matches(OTHER.PAGE, "<td>1</td>").Count)
    End Sub

    <Fact>
    Public Sub BASIN_WithoutSizeAsksForOneAndAddsNothing()
        WEB.OPEN("PRODET.aspx?ID=4")
        WEB.CLICK("BASIN")
        Assert.Equal("容量を選択してください。", WEB.LABEL("SELL"))
        ' A second click keeps the message, and nothing is added in between.
        WEB.CLICK("BASIN")
        Assert.Equal("容量を選択してください。", WEB.LABEL("SELL"))
        WEB.OPEN("bas.aspx")
        Assert.Equal(0, BASKETLINES())
    End Sub

    <Fact>
    Public Sub REG_PostalCodeFillsTheAddress()
        WEB.OPEN("REG.aspx")
        ' POSTON1 is a submit button posted by name and caption; code 1000001 fills all three
        ' address boxes.
        WEB.POST("YUBIN", "1000001", "POSTON1", "住所を検索")
        Assert.Equal({"東京都", "千代田区", "千代田"}, {BOX("TKEN"), BOX("TSIKU"), BOX("TADDR")})
    End Sub

    <Fact>
    Public Sub REG_UnknownPostalCodeFillsNothing()
        WEB.OPEN("REG.aspx")
        ' TKEN is posted empty so no earlier value can remain; an unknown code leaves all three
        ' boxes empty.
        WEB.POST("YUBIN", "9999999", "TKEN", "", "POSTON1", "住所を検索")
        Assert.Equal({"", "", ""}, {BOX("TKEN"), BOX("TSIKU"), BOX("TADDR")})
    End Sub

    <Fact>
    Public Sub REG_DeliveryBlockShowsOnlyForValue2()
        WEB.OPEN("REG.aspx")
        Assert.DoesNotContain("NYUBIN", WEB.PAGE)
        ' Choosing value 2 makes the page render the delivery block with its N-prefixed boxes.
        WEB.POST("__EVENTTARGET", "OARL_1", "OARL", "2")
        WEB.POST("NYUBIN", "5300001", "POSTON2", "住所を検索")
        Assert.Equal({"大阪府", "大阪市北区", "梅田"}, {BOX("NKEN"), BOX("NSIKU"), BOX("NADDR")})
        WEB.POST("__EVENTTARGET", "OARL_0", "OARL", "1")
        Assert.DoesNotContain("NYUBIN", WEB.PAGE)
    End Sub

    <Fact>
    Public Sub REG_CheckValidates()
        ' A valid filled form. POST assigns pairs in order, so pairs appended with Concat win; for
        ' example, NAME "" replaces 山田.
        Dim FORM() As String = {"NAME", "山田", "YUBIN", "1000001", "TKEN", "東京都", "TSIKU", "千代田区",
                                "TADDR", "千代田1-1", "TEL", "03-0000-0000", "EMAIL", "yamada@example.jp"}
        WEB.OPEN("REG.aspx")
        WEB.POST(FORM.Concat({"NAME", "", "EMAIL", "yamada@", "Check", "確認"}).ToArray())
        ' The empty name trips R1, and yamada@ trips the address pattern.
        Assert.Equal({"R1", "RegularExpressionValidator1"}, SHOWN())

        WEB.POST(FORM.Concat({"Check", "確認"}).ToArray())
        Assert.Empty(SHOWN())

        ' The delivery block is required once it shows.
        WEB.POST(FORM.Concat({"__EVENTTARGET", "OARL_1", "OARL", "2"}).ToArray())
        WEB.POST(FORM.Concat({"Check", "確認"}).ToArray())
        ' The seven N validators fire because the delivery fields are left empty.
        Assert.Equal({"NR1", "NR2", "NR3", "NR4", "NR5", "NR6", "NR7"}, SHOWN())
    End Sub

    ''' <summary>The ids of the marks (img tags whose id starts with KIND) that are shown.</summary>
    Private Function MARKS(ByVal KIND As String) As String()
        ' Only one digit follows KIND, so an id such as TB12 would not match.
        Return (From M As Match In Regex.Matches(WEB.PAGE, "<img [^>]*id=""(" & KIND & "\d)""") Select M.Groups(1).Value).ToArray()
    End Function

    Private Function SIZEID(ByVal N As Integer) As String
        ' Takes the Nth YKRL radio value in page order; asking past the last item throws.
        Return Regex.Matches(WEB.PAGE, "name=""YKRL"" value=""(\d+)""")(N).Groups(1).Value
    End Function

    Private Function BASKETLINES() As Integer
        ' Singleline lets the lazy .*? cross lines and stop at the first closing table tag; one
        ' row is subtracted for the header. With no BGRID table the match is empty and the result
        ' is -1.
        Return Regex.Matches(Regex.Match(WEB.PAGE, "<table [^>]*id=""BGRID"".*?</table>", RegexOptions.Singleline).Value, "<tr>").Count - 1
    End Function

    Private Function BOX(ByVal ID As String) As String
        Dim TAG As String = Regex.Match(WEB.PAGE, "<input [^>]*id=""" & ID & """[^>]*>").Value
        ' A box without a value attribute gives an empty string.
        Return System.Web.HttpUtility.HtmlDecode(Regex.Match(TAG, "value=""([^""]*)""").Groups(1).Value)
    End Function

    ''' <summary>The ids of the validators whose message shows.</summary>
    Private Function SHOWN() As String()
        ' Only spans whose style is exactly color:Red; are counted, in page order.
        Return (From M As Match In Regex.Matches(WEB.PAGE, "<span id=""(\w+)"" style=""color:Red;"">") Select M.Groups(1).Value).ToArray()
    End Function
End Class
