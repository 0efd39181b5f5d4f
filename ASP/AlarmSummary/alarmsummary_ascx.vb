Namespace ASP
''' <summary>
''' Builds the control's children in code, one Arial panel wrapping a single Literal, and stores
''' each built control in the same-named field declared in the inherited class so the code-behind
''' reaches the rendered instances.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class alarmsummary_ascx
    Inherits Global.RalteLio.AlarmSummary

    ''' <summary>
    ''' Shared by every instance, so the constructor's branch sets it once per application domain
    ''' and later instances skip it.
    ''' </summary>
    Private Shared __initialized As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/AlarmSummary.ascx"
        If Not __initialized Then
            __initialized = True
        End If
    End Sub

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
        Get
            Return Me.Context.ApplicationInstance
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAlarmSummaryHtml() As System.Web.UI.WebControls.Literal
        Dim literal As System.Web.UI.WebControls.Literal = New System.Web.UI.WebControls.Literal()
        ' The field must reference this exact Literal, since it is the one added to the panel
        ' below, so text set through the field is what renders.
        AlarmSummaryHtml = literal
        literal.ID = "AlarmSummaryHtml"
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMainPanel() As System.Web.UI.WebControls.Panel
        Dim panel As System.Web.UI.WebControls.Panel = New System.Web.UI.WebControls.Panel()
        MainPanel = panel
        ' The skin comes first so the ID and Arial font set afterwards take precedence over skin
        ' values.
        panel.ApplyStyleSheetSkin(Me.Page)
        panel.ID = "MainPanel"
        Dim fontInfo As System.Web.UI.WebControls.FontInfo = panel.Font
        Dim literal As System.Web.UI.WebControls.Literal
        Dim parser As System.Web.UI.IParserAccessor
        ' A one-element array makes Arial the only font family on the panel, which the Literal
        ' inherits.
        Dim names(0) As String
        names(0) = "Arial"
        fontInfo.Names = names
        parser = panel
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    "))
        literal = __BuildControlAlarmSummaryHtml()
        parser.AddParsedSubObject(literal)
        ' The break follows the Literal, so the summary markup always ends on a new line.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("<br />" & vbCrLf))
        Return panel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As alarmsummary_ascx)
        Dim panel As System.Web.UI.WebControls.Panel = __BuildControlMainPanel()
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        ' Base initialization must run before the tree build; afterwards the panel and Literal
        ' exist before Init fires.
        MyBase.FrameworkInitialize()
        __BuildControlTree(Me)
    End Sub
End Class
End Namespace
