''' <summary>
''' LEFT's category list, the search page and its results, on the sample catalogue of db/vsdemo.sql.
''' </summary>
<Collection("site")>
Public Class CatalogueTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets a fresh BROWSER with its own
    ''' cookies and starts from an empty session.
    ''' </summary>
    Private ReadOnly WEB As BROWSER

    Public Sub New(ByVal SITE As SITE)
        WEB = New BROWSER(SITE)
    End Sub

    <Fact>
    Public Sub LEFT_ButtonListsItsCategory()
        WEB.OPEN("LEFT.aspx")
        ' CLICK posts TB1.x and TB1.y, which is how an image button reports a click. The grid
        ' should then hold exactly the two products of that category, so the page has only two
        ' PRODET links.
        WEB.CLICK("TB1")
        Assert.Contains("<td><a href=""PRODET.aspx?ID=1"">月影</a></td><td>純米大吟醸</td><td>720</td><td>3500</td>", WEB.PAGE)
        Assert.Contains("<td><a href=""PRODET.aspx?ID=8"">山桜</a></td><td>純米大吟醸</td><td>720</td><td>5500</td>", WEB.PAGE)
        Assert.Equal(2, Regex.Matches(WEB.PAGE, "PRODET.aspx").Count)
    End Sub

    <Fact>
    Public Sub SEARCH_NarrowsSearchesAndComesBack()
        WEB.OPEN("SEARCH.ASPX")
        Assert.Equal("13", WEB.LABEL("ACNT"))
        Assert.Equal("13", WEB.LABEL("NCNT"))
        Assert.Equal({"純米大吟醸", "大吟醸", "純米吟醸", "吟醸", "純米", "本醸造", "生酒"}, WEB.ITEMS("SAKE"))

        ' Naming SAKE_0 as __EVENTTARGET posts the page as a change of that radio item would, with
        ' value 1 chosen. NCNT then counts the two products that match.
        WEB.POST("__EVENTTARGET", "SAKE_0", "SAKE", "1")
        Assert.Equal("2", WEB.LABEL("NCNT"))
        WEB.CLICK("SRB")
        ' The search button answers with a redirect; KEEP follows it, so URL already holds the
        ' SELIST address.
        Assert.Contains("SELIST.ASPX?BFIL=", WEB.URL)
        Assert.Equal("2件中、1～2件を表示", WEB.LABEL("CNTL"))

        ' SBB is a plain submit button, so its name and caption are posted as a field rather than
        ' through CLICK.
        WEB.POST("SBB", "検索に戻る")
        Assert.EndsWith("/SEARCH.ASPX", WEB.URL)
        Assert.Equal("13", WEB.LABEL("NCNT"))
    End Sub

    ' 純米大吟醸 holds 月影 (冷 and 常温, ちょい甘, 3500円, 720ml) and 山桜 (ロック, 甘い, 5500円, 720ml).
    <Fact>
    Public Sub SEARCH_ChoiceLocksItsListAndDropsItemsThatMatchNothing()
        WEB.OPEN("SEARCH.ASPX")
        WEB.POST("__EVENTTARGET", "SAKE_0", "SAKE", "1")
        Assert.Equal({"純米大吟醸"}, WEB.ITEMS("SAKE"))
        ' The chosen item comes back disabled, and POST skips disabled inputs. Later posts
        ' therefore send no SAKE field, yet the next checks still expect the list locked to one
        ' item.
        Assert.Contains("disabled", Regex.Match(WEB.PAGE, "<input id=""SAKE_0""[^>]*>").Value)
        ' Each list keeps only the items that the two products above match; for example, 3500 and
        ' 5500 fall into two price bands, and both 720ml bottles fall into one size band.
        Assert.Equal({"ロック(0～5度)", "冷(5～10度)", "常温(室温)"}, WEB.ITEMS("NOMI"))
        Assert.Equal({"甘い", "ちょい甘"}, WEB.ITEMS("AMA"))
        Assert.Equal({"3,000円～4,999円", "5,000円～9,999円"}, WEB.ITEMS("KAKAKU"))
        Assert.Equal({"400ml～749ml"}, WEB.ITEMS("SIZE"))

        ' Adding 甘い leaves only 山桜, so the count drops to 1 and the other lists shrink to its ロック
        ' and 5500 band.
        WEB.POST("__EVENTTARGET", "AMA_0", "AMA", "1")
        Assert.Equal("1", WEB.LABEL("NCNT"))
        Assert.Equal({"純米大吟醸"}, WEB.ITEMS("SAKE"))
        Assert.Equal({"ロック(0～5度)"}, WEB.ITEMS("NOMI"))
        Assert.Equal({"5,000円～9,999円"}, WEB.ITEMS("KAKAKU"))
    End Sub

    <Fact>
    Public Sub SEARCH_ClearRestoresTheFirstState()
        WEB.OPEN("SEARCH.ASPX")
        WEB.POST("__EVENTTARGET", "SAKE_0", "SAKE", "1")
        WEB.CLICK("CLB")
        Assert.Equal("13", WEB.LABEL("NCNT"))
        ' The seven kinds and five serving temperatures are the full lists, and no input on the
        ' page is disabled.
        Assert.Equal(7, WEB.ITEMS("SAKE").Length)
        Assert.Equal(5, WEB.ITEMS("NOMI").Length)
        Assert.DoesNotContain("disabled", WEB.PAGE)

        ' The filter starts again from nothing: 大吟醸 alone holds 雪解 and 風花.
        WEB.POST("__EVENTTARGET", "SAKE_1", "SAKE", "2")
        Assert.Equal("2", WEB.LABEL("NCNT"))
    End Sub

    <Fact>
    Public Sub SELIST_PagesOfTen()
        WEB.OPEN("SELIST.ASPX?BFIL=")
        Assert.Equal("13件中、1～10件を表示", WEB.LABEL("CNTL"))
        Assert.Equal(10, Regex.Matches(WEB.PAGE, "PRODET.aspx").Count)

        ' The lookahead anchors on the HTML-encoded end of a postback href whose link text is 2,
        ' which picks the second pager link.
        WEB.POST("__EVENTTARGET", Regex.Match(WEB.PAGE, "PGRID\$ctl\d+\$ctl\d+(?=&#39;,&#39;&#39;\)"">2<)").Value)
        ' Thirteen rows at ten per page leave rows 11 to 13, three links, on page two.
        Assert.Equal("13件中、11～13件を表示", WEB.LABEL("CNTL"))
        Assert.Equal(3, Regex.Matches(WEB.PAGE, "PRODET.aspx").Count)
    End Sub

    <Fact>
    Public Sub SELIST_SecondHeaderClickReversesTheOrder()
        WEB.OPEN("SELIST.ASPX?BFIL=")
        ' ctl01 is the header row; the match takes the postback name of the link captioned 価格. The
        ' first post sorts by price descending, and the second ascending.
        Dim HEADER As String = Regex.Match(WEB.PAGE, "PGRID\$ctl01\$ctl\d+(?=&#39;,&#39;&#39;\)"">価格)").Value
        WEB.POST("__EVENTTARGET", HEADER)
        Assert.Equal({12000, 7800, 5500}, PRICES().Take(3))
        WEB.POST("__EVENTTARGET", HEADER)
        Assert.Equal({450, 850, 950}, PRICES().Take(3))
    End Sub

    <Fact>
    Public Sub SELIST_SelectShowsThePictureAndAClickHidesIt()
        WEB.OPEN("SELIST.ASPX?BFIL=")
        Dim ID As Integer = CInt(Regex.Match(WEB.PAGE, "PRODET.aspx\?ID=(\d+)").Groups(1).Value)
        ' ctl02 is the first data row, the same row as the ID read above. Its image path pads the
        ' ID to two digits, so 4 becomes p04.jpg.
        WEB.POST("__EVENTTARGET", Regex.Match(WEB.PAGE, "PGRID\$ctl02\$ctl\d+").Value)
        Assert.Matches("<input type=""image"" name=""SNAPI""[^>]* src=""./PIMG/p" & ID.ToString("00") & ".jpg""", WEB.PAGE)

        WEB.CLICK("SNAPI")
        Assert.DoesNotContain("SNAPI", WEB.PAGE)
        Assert.Equal(10, Regex.Matches(WEB.PAGE, "PRODET.aspx").Count)
    End Sub

    Private Function PRICES() As IEnumerable(Of Integer)
        ' Reads the digits in the cell just before each product-link cell, in page order.
        Return From M As Match In Regex.Matches(WEB.PAGE, "<td>(\d+)</td><td><a href=""PRODET") Select CInt(M.Groups(1).Value)
    End Function
End Class
