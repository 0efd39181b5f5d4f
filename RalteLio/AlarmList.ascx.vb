Option Explicit On
#Region "Imports statements"
Imports System.Xml
Imports System.Text
#End Region
Public Class AlarmList
    Inherits System.Web.UI.UserControl

#Region "Constant declarations"
    Const cstrDRCommand_AckAlarms As String = "AckAlarms"
#End Region

#Region "Declarations"
#End Region

#Region "Page events"
    ''' <summary>
    ''' Click handler for the page load event. Request data from the server to populate the control.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AckButton1.Enabled = False
        AckButton2.Enabled = False
        AckPendingLabel1.Visible = False
        AckPendingLabel2.Visible = False
        'The alarm IDs to acknowledge always come from the alarm list built below for this client.
        AlarmIDsToAck.Value = String.Empty

        'Alarm list has two senses of time. There is a max number of alarms, and a max amount of time.
        'Display the text to describe them. Perhaps somewhere this should be changeable, but not now.
        Dim isHoursAlarmDisplayed As Boolean = True
        If isHoursAlarmDisplayed Then
            AlarmListTimeframeLabel.Text = String.Format("Alarms for previous {0} hours are displayed", AlarmProcessor.MinDisplayDurationWhenInactive / 60)
        Else
            AlarmListTimeframeLabel.Text = String.Format("Alarms for previous {0} minutes are displayed", AlarmProcessor.MinDisplayDurationWhenInactive)

        End If
        Try

            Dim strClientIPorName As String = GetClientIpOrName(Page.Request)
            Dim dbAlarms As System.Collections.Generic.IList(Of RalteLio.RealtimeDB.AlarmRecord) = RalteLio.RealtimeDB.DBMethods.LoadAlarmRecords(Page.Trace, Nothing)

            'Alarm list is displayed here.
            If Not String.IsNullOrEmpty(strClientIPorName) AndAlso dbAlarms IsNot Nothing AndAlso dbAlarms.Count > 0 Then
                Dim oAlarmProcessor As AlarmProcessor = New AlarmProcessor(strClientIPorName, dbAlarms)
                Dim oAlarmListInfo As AlarmListInfo = oAlarmProcessor.GetAlarmListInfo()
                Me.AlarmListHtml.Text = oAlarmListInfo.HTML
                Me.AlarmIDsToAck.Value = oAlarmListInfo.AlarmIdsToAck
                If oAlarmListInfo.HasUnackedAlarm Then
                    'There is stuff that is to be acked. Process the Ack button click
                    AckButton1.Enabled = True
                    AckButton2.Enabled = True
                    'We set the acknowledge pending message if there is an acknowledge pending.
                    Dim strAckPendingKey As String = String.Format("AckPending'{0}'", strClientIPorName)
                    Dim strAckPendingCache As String = Page.Cache(strAckPendingKey)

                    If Not String.IsNullOrEmpty(strAckPendingCache) Then
                        AckPendingLabel1.Visible = True
                        AckPendingLabel2.Visible = True
                    End If
                Else
                    'Nothing to do.
                End If
            Else
                AlarmListHtml.Text = Nothing
            End If
        Catch ex As System.Exception
            Trace.Warn("Exception", "RALTELIO-0040", ex)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Click handler for the ack alarms button.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Sub AckButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AckButton2.Click, AckButton1.Click
        Try
            Dim strClientIPorName As String = GetClientIpOrName(Page.Request)
            Dim strAlarmIdsToAck As String = AlarmIDsToAck.Value
            If (Not String.IsNullOrEmpty(strClientIPorName) AndAlso Not String.IsNullOrEmpty(strAlarmIdsToAck)) Then

                Dim resultBuilder As StringBuilder = New StringBuilder()

                Dim wrsettings As XmlWriterSettings = New XmlWriterSettings() _
                With {.ConformanceLevel = ConformanceLevel.Fragment _
                     , .OmitXmlDeclaration = True}
                Dim writer As XmlWriter = XmlWriter.Create(resultBuilder, wrsettings)

                writer.WriteStartElement("Command")
                writer.WriteAttributeString("action", cstrDRCommand_AckAlarms)
                writer.WriteAttributeString("clientIP", strClientIPorName)
                writer.WriteAttributeString("user", strClientIPorName)
                writer.WriteAttributeString("alarmIDs", strAlarmIdsToAck)
                writer.WriteFullEndElement()
                writer.Close()

                Dim strResult As String = resultBuilder.ToString

                'Write the command to Dr server in order to acknowledge an alarm.
                RalteLio.RealtimeDB.DBMethods.WriteUICommandRecord(Page.Trace, DBConstants.RealtimeMessageClass_C5DRCommand, strResult, "RALTELIO-0043", Nothing)
                'Wait for up to 35 seconds for the command to take effect.
                Dim strAckPendingKey As String = String.Format("AckPending'{0}'", strClientIPorName)
                Const cDelaySeconds As Integer = 35

                Page.Cache.Insert(strAckPendingKey, "1", Nothing, System.DateTime.UtcNow.AddSeconds(cDelaySeconds), System.Web.Caching.Cache.NoSlidingExpiration)
            End If
        Catch ex As Exception
            Trace.Warn("Exception", "RALTELIO-0042", ex)
        End Try

        Response.Redirect("~/View.aspx?uiviewid=Alarms")
    End Sub

    ''' <summary>
    ''' Returns the host name of the client, or its address if the name is not known.
    ''' </summary>
    ''' <param name="theRequest"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetClientIpOrName(ByVal theRequest As System.Web.HttpRequest) As String
        Dim strClientIPorName As String = theRequest.UserHostName
        If String.IsNullOrEmpty(strClientIPorName) Then
            strClientIPorName = theRequest.UserHostAddress
        End If
        If String.IsNullOrEmpty(strClientIPorName) Then
            Return Nothing
        Else
            Return strClientIPorName
        End If
    End Function
End Class
