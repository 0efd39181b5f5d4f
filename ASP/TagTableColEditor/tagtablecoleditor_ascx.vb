Option Strict On
Option Explicit On

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class tagtablecoleditor_ascx
    Inherits Global.RalteLio.TagTableColEditor

    ''' <summary>
    ''' Shared across all instances in the application domain; the first constructor call sets it to
    ''' True and nothing here sets it back.
    ''' </summary>
    Private Shared __initialized As Boolean

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        ' Sets the control's own app-relative path, so relative URLs the control resolves are
        ' based on the location of TagTableColEditor.ascx rather than on the hosting page.
        Me.AppRelativeVirtualPath = "~/TagTableColEditor.ascx"
        If Not tagtablecoleditor_ascx.__initialized Then
            tagtablecoleditor_ascx.__initialized = True
        End If
    End Sub

    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            ' CType raises InvalidCastException if the current profile is not a DefaultProfile,
            ' and a Nothing profile passes through as Nothing.
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' Returning False turns off wiring of handlers by method name (such as Page_Load), so any
    ''' event handlers must be attached explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As Global.System.Web.HttpApplication
        Get
            Return Me.Context.ApplicationInstance
        End Get
    End Property

    '''<summary>
    '''Builds the MoveLeftButton control.
    '''</summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlMoveLeftButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        ' The button is stored in the inherited member before it is set up, so base-class code and
        ' the control tree refer to the same instance.
        Me.MoveLeftButton = __ctrl
        ' The page's stylesheet skin is applied first, so the ID, tooltip, font size and colour
        ' set on the next lines take precedence over it.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "MoveLeftButton"
        __ctrl.ToolTip = "Move column left"
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Small
        __ctrl.ForeColor = Global.System.Drawing.Color.White
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        ' The literal becomes the link's text, and its entity is already encoded, so the browser
        ' shows "< Move".
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("&lt; Move"))
        Return __ctrl
    End Function

    '''<summary>
    '''Builds the MoveRightButton control.
    '''</summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlMoveRightButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        Me.MoveRightButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "MoveRightButton"
        __ctrl.ToolTip = "Move column right"
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Small
        __ctrl.ForeColor = Global.System.Drawing.Color.White
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        ' The text is already encoded, so it renders as "Move >".
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("Move &gt;"))
        Return __ctrl
    End Function

    '''<summary>
    '''Builds the DeleteButton control.
    '''</summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDeleteButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        Me.DeleteButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "DeleteButton"
        __ctrl.ToolTip = "Delete column"
        __ctrl.ForeColor = Global.System.Drawing.Color.White
        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Small
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("Delete"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As tagtablecoleditor_ascx)
        ' Children render in the order they are added: the left button, a space, the right button,
        ' a line break, and then Delete on its own line.
        Dim moveLeft As Global.System.Web.UI.WebControls.LinkButton = Me.__BuildControlMoveLeftButton()
        Dim moveRight As Global.System.Web.UI.WebControls.LinkButton
        Dim delete As Global.System.Web.UI.WebControls.LinkButton
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(moveLeft)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(" " & vbCrLf))
        moveRight = Me.__BuildControlMoveRightButton()
        __parser.AddParsedSubObject(moveRight)
        ' The break puts Delete on the line below the two move links.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "<br />" & vbCrLf))
        delete = Me.__BuildControlDeleteButton()
        __parser.AddParsedSubObject(delete)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        ' The base initialisation runs first, and the buttons are then built here, before the
        ' control's Init, so handlers that run later can reach them through their members.
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
    End Sub
End Class
End Namespace
