' Renders one of three views chosen by query string: the alarm list, a stored UI view transformed
' through XSLT, or a custom tag view built from its definition record. Page_Load first sets up
' auto-refresh and hides every panel, then lets each recognised parameter reveal its panels and
' fill titles through an Update method. That method in turn calls one of the two
' UpdateLastUpdatedControls overloads to show how old the data is and apply error styling. A
' hidden field records which view was rendered and when, and the alarm banner is decided later, at
' PreRender.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports RalteLio.RealtimeDB

Partial Class View
    Inherits System.Web.UI.Page


    ''' <summary>
    ''' Seconds between automatic reloads when no cookie supplies a value; it is also what the
    ''' Refresh header sends to browsers without cookies.
    ''' </summary>
    Public Const DefaultRefreshInterval As Integer = 15

    Private Const CookieName_RefreshInterval As String = "RefreshInterval"

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            SetupAutoRefresh()

            ' Everything starts hidden so that only the branches below that match the query string
            ' make panels visible; with neither parameter present, the final block keeps them
            ' hidden.
            UIViewPanel.Visible = False
            CustomViewPanel.Visible = False
            LastUpdatedPanel.Visible = False
            AlarmSummaryPanel.Visible = False
            AlarmListPanel.Visible = False


            Dim myUIViewID As String = GetUIViewIDFromQueryString()
            If Not String.IsNullOrEmpty(myUIViewID) Then
                If myUIViewID = "Alarms" Then
                    AlarmListPanel.Visible = True
                    LastUpdatedPanel.Visible = True
                    UpdateAlarmListControls()
                    ' Stores the view kind and id, a semicolon, then the server time to the
                    ' millisecond in the hidden field; the Alarms branch uses the same UIView
                    ' prefix as a stored view.
                    PageRefreshServerTStamp.Value = String.Format("UIView{0};{1:yyyyMMdd_HHmmss.FFF}", _
                                                            myUIViewID, Date.Now)
                Else
                    UIViewPanel.Visible = True
                    LastUpdatedPanel.Visible = True
                    UpdateUIViewControls(myUIViewID)
                    PageRefreshServerTStamp.Value = String.Format("UIView{0};{1:yyyyMMdd_HHmmss.FFF}", _
                                                                  myUIViewID, Date.Now)
                End If

            End If

            ' Checked after the UI view, so when both parameters are given, the custom view's
            ' titles, panels and timestamp overwrite those set above.
            Dim myCustomWebViewGuid As String = GetCustomWebViewGuidFromQueryString()
            If Not String.IsNullOrEmpty(myCustomWebViewGuid) Then
                UIViewPanel.Visible = True
                CustomViewPanel.Visible = True
                LastUpdatedPanel.Visible = True
                UpdateCustomViewControls(myCustomWebViewGuid)
                PageRefreshServerTStamp.Value = String.Format("CustomView{0};{1:yyyyMMdd_HHmmss.FFF}", _
                                                       myCustomWebViewGuid, Date.Now)
            End If

            If String.IsNullOrEmpty(myCustomWebViewGuid) AndAlso String.IsNullOrEmpty(myUIViewID) Then
                PageTitleLiteral.Text = "Unknown view"
                ViewTitleLabel.Text = "Unknown view"
                UIViewPanel.Visible = False
                CustomViewPanel.Visible = False
                LastUpdatedPanel.Visible = False
            End If

        Catch ex As Exception
            ' Failures are reported, not shown: the assertion stops debug builds and the trace
            ' entry carries the exception under its code, while panels keep whatever visibility
            ' had been reached.
            Debug.Assert(False)
            Trace.Warn("Exception", "RALTELIO-0025", ex)

        End Try
    End Sub

    Private Function GetUIViewIDFromQueryString() As String
        Return Request.QueryString("uiviewid")
    End Function

    Private Function GetCustomWebViewGuidFromQueryString() As String
        Return Request.QueryString("customguid")
    End Function

    ''' <summary>
    ''' Without cookie support the interval cannot be stored, so the setting panel is hidden and an
    ''' HTTP Refresh header reloads the page. With cookies, the stored interval is read, clamped,
    ''' written back with a fresh 120-day expiry and shown in the textbox.
    ''' </summary>
    Private Sub SetupAutoRefresh()
        Dim myRefreshInterval As Integer = DefaultRefreshInterval
        Dim myAutoRefreshSettingEnabled As Boolean = (Request.Browser.Cookies AndAlso _
                                          Request.Browser.EcmaScriptVersion.Major > 1)

        If Not Request.Browser.Cookies Then
            Dim myRefreshIntervalPanel As Panel = CType(FindControl("RefreshIntervalPanel"), Panel)
            If Not myRefreshIntervalPanel Is Nothing Then
                myRefreshIntervalPanel.Visible = False
            End If
            If myRefreshInterval > 0 Then
                Context.Response.AddHeader("Refresh", CStr(myRefreshInterval))
            End If
        Else
            Dim myRefreshIntervalCookie As System.Web.HttpCookie = _
                    Request.Cookies.Get(CookieName_RefreshInterval)
            If Not myRefreshIntervalCookie Is Nothing Then
                ' A cookie that fails to parse gives 0, not the default, because TryParse writes 0
                ' on failure; a missing cookie keeps 15.
                Integer.TryParse(myRefreshIntervalCookie.Value, myRefreshInterval)
            End If
            ' Example: a cookie of 500 becomes 360, and -5 becomes 0.
            If myRefreshInterval < 0 Then
                myRefreshInterval = 0
            ElseIf myRefreshInterval > 360 Then
                myRefreshInterval = 360
            End If

            Response.Cookies.Add(New HttpCookie(CookieName_RefreshInterval, CStr(myRefreshInterval)) With _
                                 {.Expires = Date.Now.AddDays(120)})
            Dim myTextbox As System.Web.UI.WebControls.TextBox = _
                            CType(FindControl("RefreshIntervalTextbox"), System.Web.UI.WebControls.TextBox)
            myTextbox.Text = myRefreshInterval.ToString()
        End If
    End Sub

    ''' <summary>
    ''' When the record is found, its title is HTML-encoded before display, its XML fills the tag
    ''' table, and the table's update timestamp goes with aResult to the overload that takes an
    ''' outdated flag.
    ''' </summary>
    Private Sub UpdateCustomViewControls(ByVal customViewGUID As String)
        Dim myCustomWebViewDefRecord As CustomWebViewDefRecord
        myCustomWebViewDefRecord = DBMethods.LoadCustomWebViewDefRecord(Page.Trace, customViewGUID, Nothing)
        If myCustomWebViewDefRecord Is Nothing Then
            PageTitleLiteral.Text = "Unknown custom view"
            ViewTitleLabel.Text = "Unknown custom view"
            XmlToHtmlTransform.Visible = False
            myCustomTagTable.Visible = False
        Else
            PageTitleLiteral.Text = Server.HtmlEncode(myCustomWebViewDefRecord.Title)
            ViewTitleLabel.Text = Server.HtmlEncode(myCustomWebViewDefRecord.Title)
            ' Starts False and is passed to UpdateTagDisplays before serving as the outdated flag
            ' for the last-updated display.
            Dim aResult As Boolean = False
            myCustomTagTable.DeserializeFromXML(myCustomWebViewDefRecord.XValue)
            myCustomTagTable.UpdateTagDisplays(aResult)

            UpdateLastUpdatedControls(aResult, myCustomTagTable.UpdateTStamp)
        End If
    End Sub

    Private Sub UpdateAlarmListControls()
        PageTitleLiteral.Text = "Alarms"
        ViewTitleLabel.Text = "Alarms"
        XmlToHtmlTransform.Visible = True
        ' The alarm list gets empty transform content, and its age is reported as the current
        ' time, so it never shows as outdated.
        XmlToHtmlTransform.DocumentContent = ""


        UpdateLastUpdatedControls(Date.Now)
    End Sub

    Private Sub UpdateUIViewControls(ByVal uiViewID As String)
        Dim mUIViewRecord As UIViewRecord = DBMethods.LoadUIViewRecord(Page.Trace, uiViewID, Nothing)
        If mUIViewRecord Is Nothing Then
            PageTitleLiteral.Text = "Unknown UIView"
            ViewTitleLabel.Text = "Unknown UIView"
            XmlToHtmlTransform.Visible = False
            lblLastUpdated.Visible = False
        Else
            PageTitleLiteral.Text = mUIViewRecord.ItemName
            ViewTitleLabel.Text = mUIViewRecord.ItemName
            XmlToHtmlTransform.Visible = True
            XmlToHtmlTransform.DocumentContent = mUIViewRecord.XValue
            ' Alarms has its own branch in Page_Load, so a stored record with that id is not
            ' expected here.
            Debug.Assert(mUIViewRecord.ItemID <> "Alarms", "RALTELIO-0045")
            XmlToHtmlTransform.TransformSource = "~/UIViewTransform.xslt"
            UpdateLastUpdatedControls(mUIViewRecord.ModDate)
        End If
    End Sub

    ''' <summary>
    ''' Age is counted in whole minutes and made positive, so timestamps in the future count too.
    ''' Two minutes or more is outdated, and above 180 minutes the age is shown in hours. Example:
    ''' an update at 10:00 viewed at 13:30 gives 210 minutes, shown as 3 hours. A null date is
    ''' treated as outdated with an unknown age.
    ''' </summary>
    Private Sub UpdateLastUpdatedControls(ByVal dateOfLastUpdate As Nullable(Of DateTime))
        OutdatedDataWarningMsgPanel.Visible = False


        LastUpdatedPanel.Visible = True

        If dateOfLastUpdate.HasValue Then
            Dim myCurrentTime As DateTime = DateTime.Now
            Dim myTotalMinutesOutdated As Long = Math.Abs(DateDiff(DateInterval.Minute, dateOfLastUpdate.Value, myCurrentTime))
            Dim myTotalHoursOutdated As Long = myTotalMinutesOutdated \ 60
            Dim myIsUpdateOutdated As Boolean = myTotalMinutesOutdated >= 2
            ' Same-day updates show only the time; older ones include the date.
            If dateOfLastUpdate.Value.Date = myCurrentTime.Date Then
                lblLastUpdated.Text = String.Format("Updated {0:HH:mm:ss}", dateOfLastUpdate.Value)
            Else
                lblLastUpdated.Text = String.Format("Updated {0:yyyy/MM/dd HH:mm:ss}", dateOfLastUpdate.Value)
            End If

            If myIsUpdateOutdated Then
                If myTotalMinutesOutdated > 180 Then
                    lblLastUpdated.Text = String.Format("{0} - {1} hours ago", lblLastUpdated.Text, myTotalHoursOutdated)
                Else
                    lblLastUpdated.Text = String.Format("{0} - {1} minutes ago", lblLastUpdated.Text, myTotalMinutesOutdated)
                End If
                LastUpdatedPanel.CssClass = "AlarmBannerBoxCommError AlarmComm"
                lblLastUpdated.CssClass = "lblLastUpdated_CommError"
            End If

            OutdatedDataWarningMsgPanel.Visible = myIsUpdateOutdated
            If myIsUpdateOutdated Then
                If myTotalMinutesOutdated > 180 Then
                    lblOutdatedMsg.Text = String.Format("Data is {0} hours old", myTotalHoursOutdated)
                Else
                    lblOutdatedMsg.Text = String.Format("Data is {0} minutes old", myTotalMinutesOutdated)
                End If
            End If

        Else
            lblLastUpdated.Text = "Updated ???"
            LastUpdatedPanel.CssClass = "AlarmBannerBoxCommError AlarmComm"
            lblLastUpdated.CssClass = "lblLastUpdated_CommError"
            OutdatedDataWarningMsgPanel.Visible = True
            lblOutdatedMsg.Text = "Data is old"
        End If
    End Sub

    ''' <summary>
    ''' The caller has already decided whether the data is stale, so the flag alone drives the error
    ''' styling and warning, and a null date shows the refresh time instead of an update time.
    ''' </summary>
    Private Sub UpdateLastUpdatedControls(ByVal isOutdated As Boolean, _
                                          ByVal dateOfLastUpdate As Nullable(Of DateTime))
        OutdatedDataWarningMsgPanel.Visible = False

        LastUpdatedPanel.Visible = True

        If dateOfLastUpdate.HasValue Then
            If dateOfLastUpdate.Value.Date = Now.Date Then
                lblLastUpdated.Text = String.Format("Updated {0:HH:mm:ss}", dateOfLastUpdate.Value)
            Else
                lblLastUpdated.Text = String.Format("Updated {0:yyyy/MM/dd HH:mm:ss}", dateOfLastUpdate.Value)
            End If
        Else
            lblLastUpdated.Text = String.Format("Refreshed {0:yyyy/MM/dd HH:mm:ss}", Date.Now)
        End If

        If isOutdated Then
            LastUpdatedPanel.CssClass = "AlarmBannerBoxCommError AlarmComm"
            lblLastUpdated.CssClass = "lblLastUpdated_CommError"
            OutdatedDataWarningMsgPanel.Visible = True
            lblOutdatedMsg.Text = "Data is old"
        End If
    End Sub

    Private Sub UpdateAlarmSummaryBanner()
        AlarmSummaryPanel.Visible = AlarmSummary.HasAlarm
    End Sub

    ''' <summary>
    ''' Deciding the alarm banner at PreRender means it runs after Page_Load, whichever view was
    ''' chosen.
    ''' </summary>
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PreRender
        UpdateAlarmSummaryBanner()
    End Sub
End Class
