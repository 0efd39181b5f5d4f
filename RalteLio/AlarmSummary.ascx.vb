' On load, takes the request's host name, or the host address when the name is empty, and loads
' the "Alarms" UI view and the alarm records. It then fills AlarmSummaryHtml with the banner from
' AlarmProcessor.GetAlarmSummaryInfo, or clears it otherwise. HasAlarm reports whether banner text
' was produced.
Partial Public Class AlarmSummary
    Inherits System.Web.UI.UserControl

    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try

            Dim clientIP As String
            clientIP = Me.Page.Request.UserHostName
            If String.IsNullOrEmpty(clientIP) Then
                clientIP = Me.Page.Request.UserHostAddress
            End If

            Dim alarmUiView As RealtimeDB.UIViewRecord

            alarmUiView = RealtimeDB.DBMethods.LoadUIViewRecord(Me.Page.Trace, "Alarms", Nothing)

            ' The banner is built only when an "Alarms" UI view record loads; when it does not,
            ' the text is cleared.
            If Not String.IsNullOrEmpty(clientIP) AndAlso alarmUiView IsNot Nothing Then

                Dim alarmProcessor = New AlarmProcessor(clientIP, RealtimeDB.DBMethods.LoadAlarmRecords(Me.Page.Trace, Nothing))

                Dim alarmSummaryInfo = alarmProcessor.GetAlarmSummaryInfo()

                AlarmSummaryHtml.Text = alarmSummaryInfo.HTML

            Else
                AlarmSummaryHtml.Text = Nothing
            End If

        Catch ex As Exception
            ' Errors are traced and the banner is cleared, so the page still renders without a
            ' stale banner.
            Trace.Warn("Exception", "RALTELIO-0039", ex)
            AlarmSummaryHtml.Text = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' False whenever no records counted, loading failed, or the view was missing.
    ''' </summary>
    Public ReadOnly Property HasAlarm As Boolean
        Get
            Return Not String.IsNullOrEmpty(AlarmSummaryHtml.Text)
        End Get
    End Property

End Class
