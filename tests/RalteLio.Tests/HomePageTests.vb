Imports System.Text.RegularExpressions
Imports Xunit

<Collection("Site")>
Public Class HomePageTests

    <Fact>
    Public Sub SiteRootShowsFacilityNameViewLinksAndSiteID()
        ' The site root serves the home page. It lists the data file's views and this site's
        ' custom views, leaves out a view saved for another site, and shows the site ID in the
        ' message label.
        Dim html As String = New Browser().Open("/")
        Assert.Contains("<span id=""lblFacilityName"" class=""FacilityNameTitle"">Test Works</span>", html)
        Assert.Contains("<a href=""View.aspx?uiviewid=10"">Fresh view</a>", html)
        Assert.Contains("<a href=""View.aspx?uiviewid=Alarms"">Alarms</a>", html)
        ' The ampersand in the view's title is HTML-encoded in the link text.
        Assert.Contains("<a href=""View.aspx?uiviewid=13"">Tanks &amp; pipes</a>", html)
        Assert.Contains("<a href=""View.aspx?customguid=11111111-1111-1111-1111-111111111111"">Display view</a>", html)
        Assert.DoesNotContain("Other site view", html)
        Assert.Contains("<a id=""CustomViewListHyperLink"" href=""CustomViewList.aspx"" style=""color:Black;font-size:Smaller;"">Add / edit custom views</a>", html)
        Assert.Contains("<span id=""ErrorMsgLabel"" style=""color:#999999;font-size:8pt;"">PLANT1</span>", html)
    End Sub

    <Fact>
    Public Sub ViewsShareOneColumnUnder12AndSplitIntoTwoFrom12()
        Dim browser As New Browser()
        ' Opens a fresh home page each call and counts the links in each top-aligned table cell,
        ' one entry per column.
        Dim linksPerColumn = Function() Regex.Matches(browser.Open("Default.aspx"), "<td valign=""top"">(.*?)</td>", RegexOptions.Singleline).
                                 Select(Function(column) Regex.Matches(column.Groups(1).Value, "<a href=").Count).ToArray()
        Dim before As Integer() = linksPerColumn()
        ' The seeded data puts 2 to 11 links in the first column and none in the second, so views
        ' can be added until there are exactly 12.
        Assert.InRange(before(0), 2, 11)
        Assert.Equal(0, before(1))

        Dim added As New List(Of String)
        ' Saving 12 minus the present count brings the total to 12, which splits as 6 and 6; e.g.
        ' 5 existing links need 7 more.
        While added.Count < 12 - before(0)
            added.Add(browser.SaveNewCustomView("Extra view " & added.Count))
        End While
        Assert.Equal({6, 6}, linksPerColumn())
        For Each recordID In added
            browser.Open("CustomViewList.aspx?delete=" & recordID)
            browser.Click("DeleteButton")
        Next
        ' Every added view is deleted again, and the columns return to their earlier counts.
        Assert.Equal(before, linksPerColumn())
    End Sub

    <Fact>
    Public Sub LogoButtonPostsToTheHomePage()
        Dim browser As New Browser()
        browser.Open("View.aspx?uiviewid=10")
        ' The post carries the view page's view state and previous-page fields along with the
        ' image button's click x and y, like a cross-page post from View.aspx, and the answer is
        ' the home page.
        browser.Post("Default.aspx", New Dictionary(Of String, String) From {
                         {"__VIEWSTATE", browser.FieldValue("__VIEWSTATE")}, {"__PREVIOUSPAGE", browser.FieldValue("__PREVIOUSPAGE")},
                         {"CedarLogoButton.x", "4"}, {"CedarLogoButton.y", "4"}})
        Assert.Contains("<span id=""lblFacilityName"" class=""FacilityNameTitle"">Test Works</span>", browser.Html)
    End Sub

End Class
