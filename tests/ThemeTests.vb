''' <summary>
''' One test a job of the theme, each on the HTML that the host renders for the example page.
''' Every test also runs the theme's creation by the host.
''' </summary>
Public Class ThemeTests
    Implements IClassFixture(Of Site)

    ''' <summary>
    ''' One Site instance is shared by every test in this class, so the server starts once, and each
    ''' test here only reads the page or posts to it.
    ''' </summary>
    Private ReadOnly Site As Site

    Public Sub New(site As Site)
        Me.Site = site
    End Sub

    <Fact>
    Public Sub ImagesTakeTheSkinOfTheirSkinID()
        Dim html = Site.GetPage()
        ' Top2 sets its own alt text, which the theme replaces.
        For Each n In {1, 2, 3}
            ' The loop checks Top1 to Top3, each expected at
            ' App_Themes/bank_theme1/Images/top_n.gif with alt text equal to the file's stem.
            Assert.Contains($"<img id=""Top{n}"" src=""App_Themes/bank_theme1/Images/top_{n}.gif"" alt=""top_{n}"" />", html)
        Next
    End Sub

    <Fact>
    Public Sub ImageButtonsTakeTheirOwnSkins()
        Dim html = Site.GetPage()
        Assert.Contains("<input type=""image"" name=""Refresh"" id=""Refresh"" src=""App_Themes/bank_theme1/Images/Grid_Refresh.gif"" alt=""Grid_Refresh"" />", html)
        Assert.Contains("<input type=""image"" name=""Select"" id=""Select"" src=""App_Themes/bank_theme1/Images/RecordSelector_Click.png"" alt=""RecordSelector_Click"" />", html)
    End Sub

    <Fact>
    Public Sub CalendarTakesItsLookAndSubStyles()
        Dim html = Site.GetPage()
        ' Assert.Contains matches substrings, so the calendar's style is checked in fragments
        ' instead of as whole tags.
        Assert.Contains("cellpadding=""4"" id=""Calendar1"" style=""background-color:White;border-color:#EFE6F7;", html)
        Assert.Contains("color:Black;height:180px;width:200px;", html)
        Assert.Contains("<table style=""background-color:#41519A;border-color:Black;color:White;", html)
        Assert.Contains("<th abbr=""Sunday"" scope=""col"" align=""center"" style=""background-color:#B2C3E1;font-weight:bold;font-size:0.699999988079071em;"">Su</th>", html)
        Assert.Contains("style=""background-color:#99ACDD;", html)
        Assert.Contains("style=""background-color:#B2C3E1;color:Black;width:14%;", html)
        Assert.Contains("color:#41519A;width:14%;font-size:0.8", html)
    End Sub

    <Fact>
    Public Sub ValidationSummaryShowsTheSkinAfterAnEmptyPost()
        ' The empty Name trips the required check, and posting the Send button's name and value
        ' makes the post count as that button's press.
        Dim form As New Dictionary(Of String, String) From {{"Name", ""}, {"Send", "Send"}}
        ' Hidden fields from a fresh GET are copied into the form so the post carries the page's
        ' state; the regex needs the attributes in the order type, name, id, value.
        For Each field As Match In Regex.Matches(Site.GetPage(), "<input type=""hidden"" name=""([^""]+)"" id=""[^""]+"" value=""([^""]*)""")
            form(field.Groups(1).Value) = field.Groups(2).Value
        Next
        ' The relative path resolves against the client's base address under the site's folder.
        Dim html = Site.Client.PostAsync("Default.aspx", New FormUrlEncodedContent(form)).Result.Content.ReadAsStringAsync().Result
        Assert.Contains("<div id=""Summary"" style=""background-color:#FEFEED;border-color:Silver;border-width:0px;border-style:Solid;color:Red;font-family:Tahoma;font-size:X-Small;", html)
        Assert.Contains("<li>Name is required</li>", html)
    End Sub

    <Fact>
    Public Sub HeadLinksTheTwelveStyleSheetsInOrder()
        Dim links = Regex.Matches(Site.GetPage(), "<link href=""App_Themes/bank_theme1/([^""]+)"" type=""text/css"" rel=""stylesheet"" />").Select(Function(m) m.Groups(1).Value)
        ' Assert.Equal compares the sequences element by element, so the links must appear in
        ' exactly this order.
        Assert.Equal({"CSS/admin.css", "CSS/CalendarControl.css", "CSS/NavMenu.css", "CSS/trade_calender.css", "default.css",
                      "NewCSS/css/style.css", "NewCSS/css/style_co.css", "NewCSS/css/style_JALROTOR.css", "NewCSS/css/style_JALROTOR_blue.css",
                      "NewCSS/css/style_JALROTOR_orange.css", "NewCSS/css/style_selnora.css", "NewCSS/css/style_selnora_gray.css"}, links)
    End Sub

    <Fact>
    Public Sub EveryLinkedStyleSheetAndImageIsServed()
        ' Both href and src values under App_Themes are collected, so the same list covers style
        ' sheets, images and image buttons.
        Dim paths = Regex.Matches(Site.GetPage(), "(?:href|src)=""(App_Themes/[^""]+)""").Select(Function(m) m.Groups(1).Value).ToList()
        ' Twelve style sheets, three images and two image buttons.
        Assert.Equal(17, paths.Count)
        For Each p In paths
            ' Each path is fetched on its own, and any status other than 200 fails the test.
            Assert.Equal(HttpStatusCode.OK, Site.Client.GetAsync(p).Result.StatusCode)
        Next
    End Sub
End Class
