Imports System.Net
Imports System.Text.RegularExpressions
Imports Xunit

<Collection("Site")>
Public Class ViewTests

    <Fact>
    Public Sub UIViewShowsItsTitleRenderedXmlAndUpdateTime()
        ' UIView 10 is current: its stored XML is rendered inside the UIView div, its update time
        ' uses the OK style, and no outdated warning panel is shown.
        Dim html As String = New Browser().Open("View.aspx?uiviewid=10")
        Assert.Contains("<span id=""ViewTitleLabel"" class=""UIViewPageTitle"">Fresh view</span>", html)
        Assert.Matches("<div class=""UIView"">\s*<div>\s*<p id=""fresh"">Pumps <b>on line</b></p>", html)
        Assert.Matches("<span id=""lblLastUpdated"" class=""lblLastUpdated_OK"">Updated \d\d:\d\d:\d\d</span>", html)
        Assert.DoesNotContain("OutdatedDataWarningMsgPanel", html)
    End Sub

    <Fact>
    Public Sub OutdatedUIViewsShowTheirAgeInMinutesUpTo180AndInHoursAbove()
        Dim browser As New Browser()
        Dim stale As String = browser.Open("View.aspx?uiviewid=11")
        ' View 11 is 30-odd minutes old, so both the update label and the warning give its age in
        ' minutes. View 12 is five hours old, past 180 minutes, so both switch to hours.
        Assert.Matches("class=""lblLastUpdated_CommError"">Updated \d\d:\d\d:\d\d - 3\d minutes ago</span>", stale)
        Assert.Matches("<span id=""lblOutdatedMsg"">Data is 3\d minutes old</span>", stale)
        Dim old As String = browser.Open("View.aspx?uiviewid=12")
        Assert.Matches("Updated [0-9/: ]+ - 5 hours ago</span>", old)
        Assert.Contains("<span id=""lblOutdatedMsg"">Data is 5 hours old</span>", old)
    End Sub

    <Fact>
    Public Sub UnknownViewsAreNamedSo()
        Dim browser As New Browser()
        ' An id or GUID that matches no view still renders the page, with a title saying so.
        Assert.Contains("<span id=""ViewTitleLabel"" class=""UIViewPageTitle"">Unknown UIView</span>", browser.Open("View.aspx?uiviewid=99"))
        Assert.Contains("<span id=""ViewTitleLabel"" class=""UIViewPageTitle"">Unknown custom view</span>",
                        browser.Open("View.aspx?customguid=99999999-9999-9999-9999-999999999999"))
    End Sub

    <Fact>
    Public Sub CustomViewShowsEachCellsTagValue()
        Dim html As String = New Browser().Open("View.aspx?customguid=11111111-1111-1111-1111-111111111111")
        Assert.Contains("<span id=""ViewTitleLabel"" class=""UIViewPageTitle"">Display view</span>", html)
        ' Caption, value to the tag's precision, MC short name with its long name, MC colours.
        Dim pressure As String = Cell(html, "R0C0")
        Assert.Contains("style=""background-color:Lime;color:Navy;", pressure)
        Assert.Contains(">Pressure cell</span>", pressure)
        Assert.Contains(">3.14</span>", pressure)
        Assert.Contains("title=""MC 1: Normal operation"">OK</span>", pressure)
        ' A current tag shows no last-update panel.
        Assert.DoesNotContain("LastUpdatePanel", pressure)
        ' A 1s tag last written five minutes ago is outdated; MC 0 shows no MC.
        Dim temperature As String = Cell(html, "R0C1")
        Assert.Contains(">21.3</span>", temperature)
        Assert.DoesNotContain("MCLabel", temperature)
        Assert.Contains("_LastUpdatePanel"" style=""background-color:Magenta;color:White;"">", temperature)
        ' These are the cells the editor shows as R2C2 and R2C3: a cell with no value and a cell
        ' with no tag.
        Assert.Contains(">???</span>", Cell(html, "R1C1"))
        Assert.Contains(">(not configured)</span>", Cell(html, "R1C2"))
        ' The newest value's time, flagged as old because a tag is outdated.
        Assert.Matches("class=""lblLastUpdated_CommError"">Updated \d\d:\d\d:\d\d</span>", html)
        Assert.Contains("<span id=""lblOutdatedMsg"">Data is old</span>", html)
        ' A title is text, not markup.
        html = New Browser().Open("View.aspx?customguid=22222222-2222-2222-2222-222222222222")
        Assert.Contains("<span id=""ViewTitleLabel"" class=""UIViewPageTitle"">Speed &lt;b&gt;view&lt;/b&gt;</span>", html)
        ' The encoded title also fills the page's title element.
        Assert.Matches("<title>\s*Speed &lt;b&gt;view&lt;/b&gt;\s*</title>", html)
    End Sub

    <Fact>
    Public Sub BrowserWithCookiesGetsTheIntervalBoxAndItsCookieClamped()
        Dim browser As New Browser()
        Dim html As String = browser.Open("View.aspx?uiviewid=10")
        ' A browser that keeps cookies gets the script reload, an interval box filled from the
        ' RefreshInterval cookie (15 by default), and no Refresh header.
        Assert.Contains("<body onload=""pageLoad();"">", html)
        Assert.Contains("function reloadPage()", html)
        Assert.Contains("value=""15"" size=""5"" name=""RefreshIntervalTextbox""", html)
        Assert.Equal("15", browser.Cookies.GetCookies(SiteFixture.BaseUrl)("RefreshInterval").Value)
        Assert.False(browser.Response.Headers.Contains("Refresh"))

        ' A cookie of 500 is clamped to 360 in both the box and the cookie written back; text that
        ' is not a number becomes 0.
        browser.Cookies.Add(SiteFixture.BaseUrl, New Cookie("RefreshInterval", "500"))
        Assert.Contains("value=""360"" size=""5""", browser.Open("View.aspx?uiviewid=10"))
        Assert.Equal("360", browser.Cookies.GetCookies(SiteFixture.BaseUrl)("RefreshInterval").Value)
        browser.Cookies.Add(SiteFixture.BaseUrl, New Cookie("RefreshInterval", "abc"))
        browser.Open("View.aspx?uiviewid=10")
        Assert.Equal("0", browser.Cookies.GetCookies(SiteFixture.BaseUrl)("RefreshInterval").Value)
    End Sub

    <Fact>
    Public Sub BrowserWithoutCookiesGetsARefreshHeader()
        ' With a curl user agent, the page gives a Refresh header of 15 seconds and no interval
        ' box.
        Dim browser As New Browser("curl/8.0")
        Dim html As String = browser.Open("View.aspx?uiviewid=10")
        Assert.Equal("15", String.Join(",", browser.Response.Headers.GetValues("Refresh")))
        Assert.DoesNotContain("name=""RefreshIntervalTextbox""", html)
    End Sub

    ''' <summary>
    ''' The markup of one cell of the custom view's table, e.g. "R0C1".
    ''' </summary>
    Private Shared Function Cell(html As String, position As String) As String
        ' Takes the named td up to its first closing tag. When no cell matches, the result is an
        ' empty string, so the Contains asserts on it fail.
        Return Regex.Match(html, "<td id=""myCustomTagTable_Cell" & position & """.*?</td>", RegexOptions.Singleline).Value
    End Function

End Class
