' Builds the layout of a row-editing user control: three small white link buttons for moving a row
' up, moving it down and deleting it, with line breaks between them. FrameworkInitialize runs the
' tree builder once per instance. The tree builder calls each button builder in turn and appends
' its result and the literal markup as child controls. Each builder also stores its button in the
' member of the same name, so code in the base class reaches the same instances that are rendered.
' A separate factory class creates instances through a shared method.
Imports System.Web
Imports System.Web.Caching
Imports System.Web.Compilation
Imports System.Web.Security
Imports System.Web.SessionState
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebParts


Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScopeAttribute()> _
    Public Class tagtableroweditor_ascx
        Inherits Global.RalteLio.TagTableRowEditor

        ''' <summary>
        ''' Shared by all instances; the first constructor call sets it to True and later calls
        ''' leave it unchanged.
        ''' </summary>
        Private Shared __initialized As Boolean

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' App-relative path of the markup this control corresponds to, which ASP.NET uses when
            ' resolving relative URLs for the control.
            Me.AppRelativeVirtualPath = "~/TagTableRowEditor.ascx"
            If Not Global.ASP.tagtableroweditor_ascx.__initialized Then
                Global.ASP.tagtableroweditor_ascx.__initialized = True
            End If
        End Sub

        Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
            Get
                ' Casts the request's profile to DefaultProfile, so the cast applies to whatever
                ' profile object the current context holds.
                Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
            End Get
        End Property

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                ' Returning False turns off automatic wiring of handlers such as Page_Load by
                ' method name, so handlers must be attached explicitly.
                Return False
            End Get
        End Property

        Protected ReadOnly Property ApplicationInstance() As Global.System.Web.HttpApplication
            Get
                Return Me.Context.ApplicationInstance
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlMoveUpButton() As Global.System.Web.UI.WebControls.LinkButton
            Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
            __ctrl = New Global.System.Web.UI.WebControls.LinkButton
            ' The member is assigned before the properties are set, so it refers to this exact
            ' instance from the start.
            Me.MoveUpButton = __ctrl
            ' The page's stylesheet theme is applied first, so the explicit colour, tooltip and
            ' font size below override any skin values.
            __ctrl.ApplyStyleSheetSkin(Me.Page)
            __ctrl.ID = "MoveUpButton"
            __ctrl.Text = "Move up"
            __ctrl.ForeColor = Global.System.Drawing.Color.White
            __ctrl.ToolTip = "Move row up"
            __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Small
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlMoveDownButton() As Global.System.Web.UI.WebControls.LinkButton
            Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
            __ctrl = New Global.System.Web.UI.WebControls.LinkButton
            Me.MoveDownButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me.Page)
            __ctrl.ID = "MoveDownButton"
            __ctrl.Text = "Move down"
            __ctrl.ForeColor = Global.System.Drawing.Color.White
            __ctrl.ToolTip = "Move row down"
            __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Small
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlDeleteButton() As Global.System.Web.UI.WebControls.LinkButton
            Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
            __ctrl = New Global.System.Web.UI.WebControls.LinkButton
            Me.DeleteButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me.Page)
            __ctrl.ID = "DeleteButton"
            __ctrl.Text = "Delete"
            __ctrl.ForeColor = Global.System.Drawing.Color.White
            __ctrl.ToolTip = "Delete row"
            __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Small
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControlTree(ByVal __ctrl As Global.ASP.tagtableroweditor_ascx)
            Dim __ctrl1 As Global.System.Web.UI.WebControls.LinkButton
            __ctrl1 = Me.__BuildControlMoveUpButton
            ' AddParsedSubObject appends children in call order, so the controls render as Move
            ' up, a line break, Move down, a line break, then Delete.
            Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf + "<br />" + vbCrLf))
            Dim __ctrl2 As Global.System.Web.UI.WebControls.LinkButton
            __ctrl2 = Me.__BuildControlMoveDownButton
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf + "<br />" + vbCrLf))
            Dim __ctrl3 As Global.System.Web.UI.WebControls.LinkButton
            __ctrl3 = Me.__BuildControlDeleteButton
            __parser.AddParsedSubObject(__ctrl3)
            ' Only a newline follows Delete, so no break is rendered after the last button.
            __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub FrameworkInitialize()
            ' Base initialization runs first, then the child buttons are built, so they exist
            ' before the control's Init and later lifecycle events.
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
        End Sub
    End Class
End Namespace

Namespace __ASP

    ''' <summary>
    ''' The private constructor stops callers from creating the factory itself. Only the shared
    ''' method is used, and each call to it returns a new control instance.
    ''' </summary>
    Friend Class FastObjectFactory_app_web_tagtableroweditor_ascx_cdcab7d2

        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared Function Create_ASP_tagtableroweditor_ascx() As Object
            Return New ASP.tagtableroweditor_ascx()
        End Function
    End Class
End Namespace
