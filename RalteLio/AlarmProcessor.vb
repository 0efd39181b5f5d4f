' Builds two HTML fragments for one client from a list of alarm records. The first is a
' five-column alarm table together with the IDs this client still has to acknowledge. The second
' is a one-line banner giving the alarm count and the most severe current alarm. The constructor
' stores the client IP and the records, and each Get call walks the same list afresh and returns a
' new info object. A record counts as acknowledged when its XAckData holds the client IP wrapped
' in the By tag, so acknowledgement is tracked per client. The table also keeps recently cleared
' alarms for twelve hours, while the banner counts only active or unacknowledged ones.
Option Strict On
Option Explicit On

Imports System.Web
Imports RalteLio.RealtimeDB

Public Class AlarmProcessor

    Private Const cAlarm_Singular As String = "Alarm"
    Private Const cAlarm_Plural As String = "Alarms"

    ''' <summary>
    ''' Both the InactiveDate and the ActiveDate checks compare the absolute minute difference
    ''' against this value, inclusively, so a date up to 720 minutes ahead of now also passes.
    ''' </summary>
    Public Const MinDisplayDurationWhenInactive As Integer = 720    ' 720 Minutes = 12 hours

    ''' <summary>
    ''' Filled with the client IP to build the marker searched for in XAckData; for example, client
    ''' HOST1 gives &lt;By&gt;HOST1&lt;/By&gt;, and the match is a plain substring test.
    ''' </summary>
    Private Const AckStringFormat As String = "<By>{0}</By>"

    Private mClientIP As String
    ''' <summary>
    ''' Shared by both generators; the class only reads this list and never modifies it.
    ''' </summary>
    Private mAlarmRecords As IList(Of AlarmRecord)

    ''' <summary>
    ''' The assertion runs only in debug builds; both generators still test the list for Nothing and
    ''' treat it like an empty list.
    ''' </summary>
    Public Sub New(ByVal clientIP As String, ByVal alarmRecords As IList(Of AlarmRecord))
        Debug.Assert(alarmRecords IsNot Nothing)
        mClientIP = clientIP
        mAlarmRecords = alarmRecords
    End Sub

    Public ReadOnly Property ClientIP As String
        Get
            Return mClientIP
        End Get
    End Property

    ''' <summary>
    ''' Nothing is cached: each call rebuilds the table from the stored records using the current
    ''' time.
    ''' </summary>
    Public Function GetAlarmListInfo() As AlarmListInfo
        Return GenerateAlarmListInfo()
    End Function

    Private Function GenerateAlarmListInfo() As AlarmListInfo

        Dim warningDisplayed As String = Nothing
        Dim currentDate As DateTime = DateTime.Now

        Dim alarmListInfo As AlarmListInfo
        Dim alarmListHTML As New System.Text.StringBuilder
        Dim alarmIdsToAck As New System.Text.StringBuilder
        Dim numberOfAlarms As Integer = 0

        Dim dataTableValid As Boolean

        'Display the data
        alarmListInfo = New RalteLio.AlarmListInfo
        alarmListInfo.ClientIP = Me.ClientIP

        alarmListHTML.AppendLine("<table border=""0"" cellpadding=""3"" cellspacing=""0"" style=""width:100%; font-size:90%"" class=""BorderBottom BorderTop"">")
        alarmListHTML.AppendLine("  <tr>")
        alarmListHTML.AppendLine("    <td class=""TitleCell BorderBottom"" align=""center"">Type</td>")
        alarmListHTML.AppendLine("    <td class=""TitleCell BorderBottom"" align=""center"">Priority</td>")
        alarmListHTML.AppendLine("    <td class=""TitleCell BorderBottom"" align=""center"">Description</td>")
        alarmListHTML.AppendLine("    <td class=""TitleCell BorderBottom"" align=""center"">Time On</td>")
        alarmListHTML.AppendLine("    <td class=""TitleCell BorderBottom"" align=""center"">Time Off</td>")
        alarmListHTML.AppendLine("  </tr>")

        ' A list that is Nothing or empty skips the loop, leaving only the header and the
        ' placeholder row below.
        dataTableValid = (mAlarmRecords IsNot Nothing AndAlso mAlarmRecords.Count > 0)
        If dataTableValid Then

            Dim ackString As String
            ackString = String.Format(AckStringFormat, mClientIP)

            Dim unackedAlarm As Boolean
            Dim alarmRow As AlarmRecord

            Dim displayRecord As Boolean
            Dim extraClass As String      '  these are the other classes that are appended to the class of each cell
            Dim alarmMsg As String

            For Each alarmRow In mAlarmRecords

                ' Reset for each record so the inactive-acked styling of one row does not carry
                ' over to the next.
                extraClass = Nothing

                ' An alarm is unacked when it requires an ack and this client has not acked it yet
                unackedAlarm = alarmRow.IsAckRequired AndAlso
                               (String.IsNullOrEmpty(alarmRow.XAckData) OrElse
                                Not alarmRow.XAckData.Contains(ackString))

                ' Active or unacked rows are always shown; every other row goes through the
                ' twelve-hour check below.
                displayRecord = alarmRow.IsActive OrElse unackedAlarm

                ' Example: an acked alarm cleared 700 minutes ago is shown, while one cleared 800
                ' minutes ago falls through to the ActiveDate test and shows only if it started
                ' within 720 minutes. When there is no InactiveDate, only the ActiveDate is
                ' checked.
                If Not displayRecord Then
                    ' Alarm is no longer active and has been acked

                    ' Check whether alarmRow.InactiveDate > Now - 12 Hours; if it is, then display the alarm to the user
                    ' Otherwise check whether alarmRow.ActiveDate > Now - 12 Hours
                    If alarmRow.InactiveDate.HasValue AndAlso Math.Abs(DateDiff(DateInterval.Minute, CDate(alarmRow.InactiveDate), currentDate)) <= MinDisplayDurationWhenInactive Then
                        displayRecord = True
                    ElseIf Math.Abs(DateDiff(DateInterval.Minute, alarmRow.ActiveDate, currentDate)) <= MinDisplayDurationWhenInactive Then
                        displayRecord = True
                    End If

                    ' This branch is reached only for inactive, acked records, so the condition
                    ' always holds here: the flag and the dimmed style are set for every such
                    ' record, including ones the time window hides.
                    If Not alarmRow.IsActive And Not unackedAlarm Then
                        alarmListInfo.HasInactiveAckedAlarm = True
                        extraClass = " AlarmInactiveAcked"
                    End If
                End If

                If displayRecord Then

                    ' Counts only rows actually written, so the placeholder row appears when every
                    ' record is filtered out.
                    numberOfAlarms = numberOfAlarms + 1

                    alarmMsg = alarmRow.AlarmMsg
                    If unackedAlarm Then
                        ' IDs build up as a comma-separated list in braces; for example, records 7
                        ' and 12 give {7},{12}. AlarmListInfo.HasUnackedAlarm is true whenever
                        ' this list is non-empty.
                        If alarmIdsToAck.Length > 0 Then alarmIdsToAck.Append(","c)
                        alarmIdsToAck.Append("{"c)
                        alarmIdsToAck.Append(alarmRow.RecordID)
                        alarmIdsToAck.Append("}"c)

                        ' Flag the alarm as unacked by appending an asterisk to the alarm message
                        alarmMsg &= " *"
                    End If

                    'Show the data on the HTML page
                    alarmListHTML.AppendLine("  <tr>")
                    ' extraClass carries its own leading space and formats as empty when Nothing,
                    ' so the class list stays well formed; every cell text passes through
                    ' HtmlEncode.
                    alarmListHTML.AppendLine(String.Format("  <td class=""BorderBottomLight BorderRightLight{1}"">{0}</td>", HttpUtility.HtmlEncode(alarmRow.CategoryLocalized), extraClass))

                    ' The priority cell never takes extraClass; its style follows severity, and
                    ' any value other than Serious or Warning is styled as Info.
                    Select Case alarmRow.Severity
                        Case RealtimeDB.AlarmSeverity.Serious
                            alarmListHTML.AppendLine(String.Format("  <td class=""BorderBottomLight BorderRightLight AlarmSerious"">{0}</td>", HttpUtility.HtmlEncode(alarmRow.SeverityTextLocalized)))
                        Case RealtimeDB.AlarmSeverity.Warning
                            alarmListHTML.AppendLine(String.Format("  <td class=""BorderBottomLight BorderRightLight AlarmWarning"">{0}</td>", HttpUtility.HtmlEncode(alarmRow.SeverityTextLocalized)))
                        Case Else
                            alarmListHTML.AppendLine(String.Format("  <td class=""BorderBottomLight BorderRightLight AlarmInfo"">{0}</td>", HttpUtility.HtmlEncode(alarmRow.SeverityTextLocalized)))
                    End Select

                    alarmListHTML.AppendLine(String.Format("  <td class=""BorderBottomLight BorderRightLight{1}"">{0}</td>", HttpUtility.HtmlEncode(alarmMsg), extraClass))

                    alarmListHTML.AppendLine(String.Format("  <td class=""BorderBottomLight BorderRightLight{1}"" align=""right"">{0}</td>", HttpUtility.HtmlEncode(alarmRow.ActiveDateText), extraClass))

                    alarmListHTML.AppendLine(String.Format("  <td class=""BorderBottomLight{1}"" align=""right"">{0}</td>", HttpUtility.HtmlEncode(alarmRow.InactiveDateText), extraClass))

                    alarmListHTML.AppendLine("  </tr>")

                End If
            Next

        End If

        ' The placeholder row keeps the five-column layout of the header.
        If numberOfAlarms = 0 Then
            alarmListHTML.AppendLine("  <tr>")
            alarmListHTML.AppendLine("  <td class=""BorderBottomLight BorderRightLight"">&nbsp;</td>")
            alarmListHTML.AppendLine("  <td class=""BorderBottomLight BorderRightLight"">&nbsp;</td>")
            alarmListHTML.AppendLine("  <td class=""BorderBottomLight BorderRightLight AlarmInactiveAcked"" align=""center"">(No alarms)</td>")
            alarmListHTML.AppendLine("  <td class=""BorderBottomLight BorderRightLight"">&nbsp;</td>")
            alarmListHTML.AppendLine("  <td class=""BorderBottomLight"">&nbsp;</td>")
            alarmListHTML.AppendLine("  </tr>")
        End If

        If Not String.IsNullOrEmpty(warningDisplayed) Then
            alarmListHTML.AppendLine("  <tr>")
            alarmListHTML.AppendLine("  <td class=""BorderBottomLight BorderRightLight"">&nbsp;</td>")
            alarmListHTML.AppendLine("  <td class=""BorderBottomLight BorderRightLight"">&nbsp;</td>")
            alarmListHTML.AppendLine(String.Format("  <td class=""BorderBottomLight BorderRightLight AlarmInactiveAcked"" align=""center"">{0}</td>", HttpUtility.HtmlEncode(warningDisplayed)))
            alarmListHTML.AppendLine("  <td class=""BorderBottomLight BorderRightLight"">&nbsp;</td>")
            alarmListHTML.AppendLine("  <td class=""BorderBottomLight"">&nbsp;</td>")
            alarmListHTML.AppendLine("  </tr>")
        End If

        alarmListHTML.AppendLine("</table>")

        alarmListInfo.HTML = alarmListHTML.ToString
        ' Empty when no displayed row is unacked, which HasUnackedAlarm reads as false.
        alarmListInfo.AlarmIdsToAck = alarmIdsToAck.ToString

        Return alarmListInfo
    End Function

    Public Function GetAlarmSummaryInfo() As AlarmSummaryInfo
        Return GenerateAlarmSummaryInfo()
    End Function

    ''' <summary>
    ''' Walks the records like the table does but without the time window: only active or unacked
    ''' records count, and among them one is picked to describe in the banner.
    ''' </summary>
    Private Function GenerateAlarmSummaryInfo() As AlarmSummaryInfo

        Dim alarmInfo As New System.Text.StringBuilder
        Dim warningDisplayed As String = Nothing

        Dim alarmSummaryInfo As RalteLio.AlarmSummaryInfo
        Dim numberOfAlarms As Integer
        Dim mostSevereAlarm As AlarmRecord

        'Display the data
        alarmSummaryInfo = New RalteLio.AlarmSummaryInfo
        alarmSummaryInfo.ClientIP = Me.ClientIP
        numberOfAlarms = 0

        mostSevereAlarm = Nothing

        If mAlarmRecords IsNot Nothing AndAlso mAlarmRecords.Count > 0 Then

            Dim ackString As String
            ackString = String.Format(AckStringFormat, mClientIP)

            Dim unackedAlarm As Boolean
            Dim alarmRow As AlarmRecord

            Dim displayRecord As Boolean
            Dim newerAlarm As Boolean

            For Each alarmRow In mAlarmRecords

                ' An alarm is unacked when it requires an ack and this client has not acked it yet
                unackedAlarm = alarmRow.IsAckRequired AndAlso
                               (String.IsNullOrEmpty(alarmRow.XAckData) OrElse
                                Not alarmRow.XAckData.Contains(ackString))

                displayRecord = alarmRow.IsActive OrElse unackedAlarm

                If displayRecord Then
                    numberOfAlarms = numberOfAlarms + 1

                    If mostSevereAlarm Is Nothing Then
                        mostSevereAlarm = alarmRow

                    Else
                        newerAlarm = False
                        ' Example: if the current pick became active at 10:00:00 and this row at
                        ' 10:00:05, DateDiff gives -5, so the row counts as newer; equal times
                        ' give 0 and also count.
                        newerAlarm = (DateDiff(DateInterval.Second, alarmRow.ActiveDate, mostSevereAlarm.ActiveDate) <= 0)

                        ' Replaces the pick with a row of strictly higher AlarmSeverity value, or
                        ' with one of the same severity that is at least as new. Between rows of
                        ' the same severity and start time, the later row in the list wins.
                        If alarmRow.Severity > mostSevereAlarm.Severity OrElse
                           (newerAlarm AndAlso alarmRow.Severity = mostSevereAlarm.Severity) Then
                            mostSevereAlarm = alarmRow
                        End If


                    End If

                End If
            Next

        End If

        ' When nothing was counted, HTML stays an empty string, which AlarmSummary.HasAlarm treats
        ' as no alarm.
        If mostSevereAlarm IsNot Nothing Then
            Dim bannerClass As String = "AlarmBannerBoxSerious AlarmSerious"
            Dim textClass As String = "AlarmSerious"

            ' The classes start at the Serious pair, so any severity other than Warning or Info
            ' keeps Serious styling.
            Select Case mostSevereAlarm.Severity
                Case RealtimeDB.AlarmSeverity.Warning
                    bannerClass = "AlarmBannerBoxWarning AlarmWarning"
                    textClass = "AlarmWarning"

                Case RealtimeDB.AlarmSeverity.Info
                    bannerClass = "AlarmBannerBoxInfo AlarmInfoReverse"
                    textClass = "AlarmInfoReverse"
            End Select

            ' numberOfAlarms is at least 1 here, and only exactly 1 uses the singular; for
            ' example, 3 gives "3 Alarms".
            Dim alarm As String = cAlarm_Plural
            If numberOfAlarms = 1 Then
                alarm = cAlarm_Singular
            End If

            alarmInfo.AppendLine(String.Format("<div class=""{0}"">", bannerClass))
            ' The count links to the Alarms view; only the alarm message is encoded, since the
            ' count is an Integer.
            alarmInfo.AppendLine(String.Format("  <a href=""View.aspx?uiviewid=Alarms"" class=""{3}"">{0} {1}</a>&emsp;&emsp; {2}", numberOfAlarms, alarm, HttpUtility.HtmlEncode(mostSevereAlarm.AlarmMsg), textClass))
            alarmInfo.AppendLine("</div>")
        End If

        alarmSummaryInfo.HTML = alarmInfo.ToString
        Return alarmSummaryInfo

    End Function

End Class


Public Class AlarmSummaryInfo
    Public Property ClientIP As String
    Public Property HTML As String
End Class

Public Class AlarmListInfo
    Public Property ClientIP As String
    Public Property HTML As String
    ''' <summary>
    ''' Derived rather than stored: true exactly when AlarmIdsToAck holds at least one ID.
    ''' </summary>
    Public ReadOnly Property HasUnackedAlarm As Boolean
        Get
            Return Not String.IsNullOrEmpty(AlarmIdsToAck)
        End Get
    End Property
    Public Property HasInactiveAckedAlarm As Boolean
    Public Property AlarmIdsToAck As String
End Class
