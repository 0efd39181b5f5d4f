' Builds the control tree of the alarm list user control when it initializes, on top of the
' RalteLio.AlarmList base class. FrameworkInitialize calls __BuildControlTree, which asks
' __BuildControlMainPanel for the panel. That builder calls one builder per child, and each child
' builder creates a control, stores it in the matching member (AckButton1, AlarmListHtml,
' AlarmIDsToAck and so on) and sets its starting properties. The order of the AddParsedSubObject
' calls fixes the rendered layout, and the stored members make the controls reachable after
' initialization.
Imports System.Web.Profile
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class alarmlist_ascx
        Inherits RalteLio.AlarmList

        ''' <summary>
        ''' Shared by all instances: the first constructor call sets it to True, and later calls
        ''' leave it unchanged.
        ''' </summary>
        Private Shared __initialized As Boolean

        <DebuggerNonUserCode()>
        Public Sub New()
            ' Ties the control to its markup path relative to the application root.
            Me.AppRelativeVirtualPath = "~/AlarmList.ascx"
            If Not __initialized Then
                __initialized = True
            End If
        End Sub

        '''<summary>
        '''Profile property.
        '''</summary>
        Protected ReadOnly Property Profile() As DefaultProfile
            Get
                ' DirectCast throws an InvalidCastException if the request's profile is not a
                ' DefaultProfile.
                Return DirectCast(Me.Context.Profile, DefaultProfile)
            End Get
        End Property

        ''' <summary>
        ''' Returning False turns off automatic wiring of handlers named like Page_Load, so event
        ''' handlers must be attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        '''<summary>
        '''ApplicationInstance property.
        '''</summary>
        Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
            Get
                Return Me.Context.ApplicationInstance
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControlAckButton1() As Button
            Dim ctrl As New Button()
            AckButton1 = ctrl
            ' The page's stylesheet skin is applied first, so the property values set below
            ' override the skin.
            ctrl.ApplyStyleSheetSkin(Me.Page)
            ctrl.ID = "AckButton1"
            ctrl.Text = "* Acknowledge"
            ' The button starts disabled.
            ctrl.Enabled = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAckPendingLabel1() As Label
            Dim ctrl As New Label()
            AckPendingLabel1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me.Page)
            ctrl.ID = "AckPendingLabel1"
            ctrl.Text = "  Acknowledgment pending..."
            ctrl.Font.Italic = True
            ' The label is hidden at first and does not render until Visible is set to True.
            ctrl.Visible = False
            ctrl.Font.Size = FontUnit.Smaller
            ctrl.ForeColor = System.Drawing.Color.Gray
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAlarmListHtml() As Literal
            Dim ctrl As New Literal()
            ' The Literal renders its Text without a surrounding tag, so the alarm list markup is
            ' written straight into the panel.
            AlarmListHtml = ctrl
            ctrl.ID = "AlarmListHtml"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAckButton2() As Button
            Dim ctrl As New Button()
            AckButton2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me.Page)
            ctrl.ID = "AckButton2"
            ctrl.Text = "* Acknowledge"
            ctrl.Enabled = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAckPendingLabel2() As Label
            Dim ctrl As New Label()
            AckPendingLabel2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me.Page)
            ctrl.ID = "AckPendingLabel2"
            ctrl.Text = "  Acknowledgment pending..."
            ctrl.Font.Italic = True
            ctrl.Visible = False
            ctrl.Font.Size = FontUnit.Smaller
            ctrl.ForeColor = System.Drawing.Color.Gray
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAlarmListTimeframeLabel() As Label
            Dim ctrl As New Label()
            AlarmListTimeframeLabel = ctrl
            ctrl.ApplyStyleSheetSkin(Me.Page)
            ctrl.ID = "AlarmListTimeframeLabel"
            ' This is only the starting text, with "00" in place of the hour count.
            ctrl.Text = "  Alarms for previous 00 hours"
            ctrl.Visible = True
            ctrl.Font.Size = FontUnit.Smaller
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAlarmIDsToAck() As HiddenField
            Dim ctrl As New HiddenField()
            AlarmIDsToAck = ctrl
            ctrl.ID = "AlarmIDsToAck"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Panel
            Dim ctrl As New Panel()
            MainPanel = ctrl
            ctrl.ApplyStyleSheetSkin(Me.Page)
            ctrl.ID = "MainPanel"
            Dim panelFont As FontInfo = ctrl.Font
            Dim ackButton1Ctrl As Button
            Dim ackPendingLabel1Ctrl As Label
            Dim alarmListHtmlCtrl As Literal
            Dim ackButton2Ctrl As Button
            Dim ackPendingLabel2Ctrl As Label
            Dim timeframeLabelCtrl As Label
            Dim alarmIDsCtrl As HiddenField
            Dim parser As IParserAccessor
            ' Font.Names takes an array, so a one-element array sets Arial as the panel's only
            ' font.
            Dim fontNames(0) As String
            fontNames(0) = "Arial"
            panelFont.Names = fontNames
            parser = ctrl
            ' The LiteralControl pieces keep the markup's line breaks and indentation between the
            ' child controls.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            ' The order of adding gives the rendered layout: the first button and pending label, a
            ' line break, the alarm list, the second button and pending label, the timeframe
            ' label, then the hidden field. This puts an acknowledge button both above and below
            ' the list.
            ackButton1Ctrl = __BuildControlAckButton1()
            parser.AddParsedSubObject(ackButton1Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            ackPendingLabel1Ctrl = __BuildControlAckPendingLabel1()
            parser.AddParsedSubObject(ackPendingLabel1Ctrl)
            parser.AddParsedSubObject(New LiteralControl("<br />" & vbCrLf & "    "))
            alarmListHtmlCtrl = __BuildControlAlarmListHtml()
            parser.AddParsedSubObject(alarmListHtmlCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            ackButton2Ctrl = __BuildControlAckButton2()
            parser.AddParsedSubObject(ackButton2Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            ackPendingLabel2Ctrl = __BuildControlAckPendingLabel2()
            parser.AddParsedSubObject(ackPendingLabel2Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            timeframeLabelCtrl = __BuildControlAlarmListTimeframeLabel()
            parser.AddParsedSubObject(timeframeLabelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            alarmIDsCtrl = __BuildControlAlarmIDsToAck()
            parser.AddParsedSubObject(alarmIDsCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As alarmlist_ascx)
            Dim panel As Panel = __BuildControlMainPanel()
            Dim parser As IParserAccessor = __ctrl
            ' The panel becomes this control's first child, followed by a trailing line break.
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The base initialization runs first; the tree is then built, so the child controls
            ' and their members exist before later lifecycle stages run.
            MyBase.FrameworkInitialize()
            __BuildControlTree(Me)
        End Sub
    End Class
End Namespace
