Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' Each client (by the address it connects from) has its own acknowledgements in SiteData.xml.
''' </summary>
<Collection("Site")>
Public Class AlarmTests

    <Fact>
    Public Sub AlarmListShowsTheLast12HoursForThisClient()
        Dim html As String = New Browser().Open("View.aspx?uiviewid=Alarms")
        Assert.Contains("<span id=""ViewTitleLabel"" class=""UIViewPageTitle"">Alarms</span>", html)
        ' Takes each table row whose first cell has the BorderBottomLight class and folds every
        ' run of whitespace into one space, so the assertions below can match a row's cells on one
        ' line.
        Dim rows As String() = Regex.Matches(html, "<tr>\s*<td class=""BorderBottomLight.*?</tr>", RegexOptions.Singleline).Select(Function(m) Regex.Replace(m.Value, "\s+", " ")).ToArray()
        ' Newest first; log-only alarms and those cleared before the window are left out.
        Assert.Equal(5, rows.Length)
        ' Both times are matched only by their hh:mm:ss shape, so the test does not depend on the
        ' clock time when it runs.
        Assert.Matches("^<tr> <td class=""BorderBottomLight BorderRightLight AlarmInactiveAcked"">Shift</td> <td class=""BorderBottomLight BorderRightLight AlarmInfo"">Info</td> <td [^>]*>Report ready</td> <td [^>]*>\d\d:\d\d:\d\d</td> <td [^>]*>\d\d:\d\d:\d\d</td> </tr>$", rows(0))
        ' A trailing " *" on the message marks an alarm this client has not yet acknowledged; the
        ' acknowledgement test below counts these marks.
        Assert.Contains(">Belt slip *</td>", rows(1))
        Assert.Contains("<td class=""BorderBottomLight BorderRightLight"">Boiler</td> <td class=""BorderBottomLight BorderRightLight AlarmSerious"">Serious</td> <td class=""BorderBottomLight BorderRightLight"">Drum level low *</td>", rows(2))
        Assert.Contains("AlarmWarning"">Warning</td> <td class=""BorderBottomLight BorderRightLight AlarmInactiveAcked"">Shell hot</td>", rows(3))
        Assert.Contains("AlarmInactiveAcked"">Flame failure</td>", rows(4))
        Assert.Contains("<input type=""submit"" name=""AlarmList$AckButton1"" value=""* Acknowledge"" id=""AlarmList_AckButton1"" />", html)
        Assert.DoesNotContain("Acknowledgment pending...", html)
    End Sub

    <Fact>
    Public Sub AcknowledgeWritesTheCommandAndShowsPendingUntilItIsCarriedOut()
        Dim browser As New Browser(fromAddress:="127.0.0.2")
        browser.Open("View.aspx?uiviewid=Alarms")
        ' This client starts with three unacknowledged alarms.
        Assert.Equal(3, Regex.Matches(browser.Html, " \*</td>").Count)
        browser.Click("AlarmList$AckButton1")
        Assert.Equal("/View.aspx?uiviewid=Alarms", browser.Url.PathAndQuery)
        ' The data recorder has not read the command yet.
        Assert.Contains("Acknowledgment pending...", browser.Html)
        ' Gives the data recorder three seconds to pick up and carry out the acknowledge command
        ' before the page is read again.
        Threading.Thread.Sleep(3000)
        browser.Open("View.aspx?uiviewid=Alarms")
        Assert.DoesNotContain(" *</td>", browser.Html)
        Assert.DoesNotContain("Acknowledgment pending...", browser.Html)
        Assert.Contains("value=""* Acknowledge"" disabled=""disabled"" id=""AlarmList_AckButton1""", browser.Html)
        ' Once everything is acknowledged, this client's banner on view 10 disappears altogether.
        Assert.DoesNotContain("AlarmBannerBox", browser.Open("View.aspx?uiviewid=10"))
    End Sub

    <Fact>
    Public Sub BannerCountsThisClientsAlarmsAndShowsTheNewest()
        Dim html As String = New Browser().Open("View.aspx?uiviewid=10")
        ' The serious alarm comes before the newer warning (Belt slip).
        Assert.Matches("<div class=""AlarmBannerBoxSerious AlarmSerious"">\s*<a href=""View.aspx\?uiviewid=Alarms"" class=""AlarmSerious"">2 Alarms</a>&emsp;&emsp; Drum level low", html)
        Dim oneAlarm As String = New Browser(fromAddress:="127.0.0.3").Open("View.aspx?customguid=22222222-2222-2222-2222-222222222222")
        Assert.Matches("<div class=""AlarmBannerBoxWarning AlarmWarning"">\s*<a href=""View.aspx\?uiviewid=Alarms"" class=""AlarmWarning"">1 Alarm</a>&emsp;&emsp; Belt slip", oneAlarm)
    End Sub

    <Fact>
    Public Sub CustomViewListLinksTheAlarmView()
        Dim browser As New Browser()
        Assert.Contains("<a id=""AlarmsHyperLink"" href=""View.aspx?uiviewid=Alarms"">Alarms</a>", browser.Open("CustomViewList.aspx"))
        Assert.Contains("Alarms for previous 12 hours are displayed", browser.Open("View.aspx?uiviewid=Alarms"))
    End Sub

End Class
