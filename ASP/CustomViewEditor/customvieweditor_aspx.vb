Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
''' <summary>
''' Builds the editor page in code: a head with title, stylesheet and two icon links, then a form
''' with a title bar and a MultiView whose three views are the editor, a save question and a discard
''' question. Each control is stored in the same-named field declared in the inherited class, and
''' the session-state marker interface keeps session data available to that code on every request.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class customvieweditor_aspx
    Inherits RalteLio.CustomViewEditor
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Shared by all instances: the first construction in an application domain fills the
    ''' dependency list, and every later request reuses the stored object in FrameworkInitialize.
    ''' </summary>
    Private Shared __initialized As Boolean
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/CustomViewEditor.aspx"
        If Not customvieweditor_aspx.__initialized Then
            ' New String(6) holds seven entries, indices 0 to 6: the page file and six
            ' user-control files, and an edit to any of them makes the compiled page out of date.
            Dim dependencies As String() = New String(6) {}
            dependencies(0) = "~/CustomViewEditor.aspx"
            dependencies(1) = "~/TagDisplay.ascx"
            dependencies(2) = "~/TagDisplayEditor.ascx"
            dependencies(3) = "~/TagTableColEditor.ascx"
            dependencies(4) = "~/TagTableEditor.ascx"
            dependencies(5) = "~/TagTableRowEditor.ascx"
            dependencies(6) = "~/TagTable.ascx"
            ' Wrapped once here and kept as Object; FrameworkInitialize attaches this same value
            ' on every request.
            customvieweditor_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            customvieweditor_aspx.__initialized = True
        End If
        ' This sits outside the one-time block, so it runs for each new instance; the value is in
        ' seconds, about 347 days.
        Me.Server.ScriptTimeout = 30000000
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

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control3() As HtmlTitle
        Dim ctrl As HtmlTitle = New HtmlTitle()
        Dim parser As IParserAccessor = ctrl
        ' The title's text is a literal child control, which the title element renders between its
        ' tags.
        parser.AddParsedSubObject(New LiteralControl("Custom View Editor"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "MainStyleSheet.css"
        ' rel and type go in as raw attributes and render exactly as given, while only the URL
        ' uses the Href property.
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control5() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ' This link and the next point at the same icon file under the rel values icon and
        ' shortcut icon, each with its own MIME type.
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "icon")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "image/vnd.microsoft.icon")
        ctrl.Href = "CedarLogo_Plain.ico"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control6() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "image/x-icon")
        ctrl.Href = "CedarLogo_Plain.ico"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control2() As HtmlHead
        ' Children render in the order added: title, stylesheet link, icon link, shortcut icon
        ' link.
        Dim ctrl As HtmlHead = New HtmlHead("head")
        Dim title As HtmlTitle = Me.__BuildControl__control3()
        Dim styleLink As HtmlLink
        Dim iconLink As HtmlLink
        Dim shortcutLink As HtmlLink
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(title)
        styleLink = Me.__BuildControl__control4()
        parser.AddParsedSubObject(styleLink)
        iconLink = Me.__BuildControl__control5()
        parser.AddParsedSubObject(iconLink)
        shortcutLink = Me.__BuildControl__control6()
        parser.AddParsedSubObject(shortcutLink)
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlCedarLogoButton() As ImageButton
        Dim ctrl As ImageButton = New ImageButton()
        ' The inherited field points at this instance before it is configured, so code-behind
        ' always touches the button that gets rendered.
        Me.CedarLogoButton = ctrl
        ' Me is the page itself here, so its theme skin applies; skinning runs before the explicit
        ' settings below so they override it.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CedarLogoButton"
        ctrl.ImageAlign = ImageAlign.AbsMiddle
        ' With view state off, a run-time change to this button is not carried across a postback
        ' and must be made again on each request.
        ctrl.EnableViewState = False
        ctrl.ImageUrl = "CedarLogo_38x38.png"
        ' A click posts this page's form to Default.aspx instead of back here, so the target page
        ' handles that post.
        ctrl.PostBackUrl = "Default.aspx"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlViewTitleLabel() As Label
        Dim ctrl As Label = New Label()
        Me.ViewTitleLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ViewTitleLabel"
        ctrl.Text = "CeDAR Custom View Editor"
        ctrl.EnableViewState = False
        ctrl.CssClass = "UIViewPageTitle"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlGoHomeButton() As LinkButton
        Dim ctrl As LinkButton = New LinkButton()
        Me.GoHomeButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GoHomeButton"
        ' This LinkButton has no PostBackUrl, so a click posts back to this page; with handler
        ' auto-wiring off, it does anything only through an explicitly attached Click handler.
        ctrl.Text = "Main"
        ctrl.EnableViewState = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlPageTitlePanel() As Panel
        Dim ctrl As Panel = New Panel()
        Me.PageTitlePanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PageTitlePanel"
        ' An empty CssClass renders no class attribute on the panel's div.
        ctrl.CssClass = ""
        ctrl.EnableViewState = False
        Dim logoButton As ImageButton
        Dim titleLabel As Label
        Dim homeButton As LinkButton
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        logoButton = Me.__BuildControlCedarLogoButton()
        parser.AddParsedSubObject(logoButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        titleLabel = Me.__BuildControlViewTitleLabel()
        parser.AddParsedSubObject(titleLabel)
        ' The div pins the Main link 10px from the right and 24px from the top inside a 95 by 22
        ' pixel box, independent of the flow of the logo and title.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div style=""position: absolute; right: 10px; font-size: smaller; top: 24px; height: 22px; width: 95px;"">" & vbCrLf & "            "))
        homeButton = Me.__BuildControlGoHomeButton()
        parser.AddParsedSubObject(homeButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblViewTitle() As Label
        Dim ctrl As Label = New Label()
        Me.lblViewTitle = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblViewTitle"
        ctrl.Text = "View Title "
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlTitleTextBox() As TextBox
        Dim ctrl As TextBox = New TextBox()
        Me.TitleTextBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "TitleTextBox"
        ' Unit with UnitType.Pixel renders as a 300px width style on the input.
        ctrl.Width = New Unit(300.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Groups the caption and title box; the two trailing breaks separate it from the table editor
    ''' that follows in the editor view.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControlViewTitlePanel() As Panel
        Dim ctrl As Panel = New Panel()
        Me.ViewTitlePanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ViewTitlePanel"
        Dim titleLabel As Label
        Dim titleBox As TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        titleLabel = Me.__BuildControllblViewTitle()
        parser.AddParsedSubObject(titleLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        titleBox = Me.__BuildControlTitleTextBox()
        parser.AddParsedSubObject(titleBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <br />" & vbCrLf & "                <br />" & vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableEditor1() As tagtableeditor_ascx
        Dim ctrl As tagtableeditor_ascx = New tagtableeditor_ascx()
        Me.TagTableEditor1 = ctrl
        ' The control is created with New rather than loaded from its .ascx path, so this call
        ' ties it to the page and builds its own control tree before it is added to the editor
        ' view.
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "TagTableEditor1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlSaveButton() As Button
        Dim ctrl As Button = New Button()
        Me.SaveButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SaveButton"
        ctrl.Text = "Save"
        ' Save and Cancel share an 80px width so the pair lines up.
        ctrl.Width = New Unit(80.0R, UnitType.Pixel)
        ctrl.ToolTip = "Save this custom view"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlCancelButton() As Button
        Dim ctrl As Button = New Button()
        Me.CancelButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CancelButton"
        ctrl.Text = "Cancel"
        ctrl.Width = New Unit(80.0R, UnitType.Pixel)
        ctrl.ToolTip = "Cancel changes to this custom view"
        Return ctrl
    End Function

    ''' <summary>
    ''' Holds Save then Cancel, separated by a non-breaking space, below the table editor.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControlSavePanel1() As Panel
        Dim ctrl As Panel = New Panel()
        Me.SavePanel1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SavePanel1"
        Dim saveBtn As Button
        Dim cancelBtn As Button
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <br />" & vbCrLf & "                "))
        saveBtn = Me.__BuildControlSaveButton()
        parser.AddParsedSubObject(saveBtn)
        parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "                "))
        cancelBtn = Me.__BuildControlCancelButton()
        parser.AddParsedSubObject(cancelBtn)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlEditorView() As View
        ' First view, index 0, and the one shown on first load: title panel, then the table editor
        ' in its own div, then the save panel.
        Dim ctrl As View = New View()
        Me.EditorView = ctrl
        ctrl.ID = "EditorView"
        Dim titlePanel As Panel
        Dim tableEditor As tagtableeditor_ascx
        Dim savePanel As Panel
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        titlePanel = Me.__BuildControlViewTitlePanel()
        parser.AddParsedSubObject(titlePanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & "            <div>" & vbCrLf & "                "))
        tableEditor = Me.__BuildControlTagTableEditor1()
        parser.AddParsedSubObject(tableEditor)
        ' The closing div ends the table editor's block, so the save panel starts on its own line.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "            " & vbCrLf & "            "))
        savePanel = Me.__BuildControlSavePanel1()
        parser.AddParsedSubObject(savePanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLabel1() As Label
        Dim ctrl As Label = New Label()
        Me.Label1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label1"
        ctrl.Text = "Save this custom view?"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlConfirmSaveYes1Button() As Button
        Dim ctrl As Button = New Button()
        Me.ConfirmSaveYes1Button = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ConfirmSaveYes1Button"
        ' The ampersand sits inside the quotes, so it is part of the caption, not VB
        ' concatenation.
        ctrl.Text = "Save & quit"
        ctrl.Width = New Unit(100.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlConfirmSaveYes2Button() As Button
        Dim ctrl As Button = New Button()
        Me.ConfirmSaveYes2Button = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ConfirmSaveYes2Button"
        ctrl.Text = "Save - go back to editor"
        ' Both go-back-to-editor buttons are 160px, wider than the 100px Save & quit button, to
        ' fit their longer captions.
        ctrl.Width = New Unit(160.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlConfirmSaveNoButton() As Button
        Dim ctrl As Button = New Button()
        Me.ConfirmSaveNoButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ConfirmSaveNoButton"
        ctrl.Text = "No - go back to editor"
        ctrl.Width = New Unit(160.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlConfirmSaveView() As View
        ' Second view, index 1: the save question with three buttons for save and quit, save and
        ' return to the editor, or return without saving.
        Dim ctrl As View = New View()
        Me.ConfirmSaveView = ctrl
        ctrl.ID = "ConfirmSaveView"
        Dim questionLabel As Label
        Dim yesQuitButton As Button
        Dim yesBackButton As Button
        Dim noButton As Button
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        questionLabel = Me.__BuildControlLabel1()
        parser.AddParsedSubObject(questionLabel)
        ' The two breaks put the question on its own line above the buttons.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <br />" & vbCrLf & "            <br />" & vbCrLf & "            "))
        yesQuitButton = Me.__BuildControlConfirmSaveYes1Button()
        parser.AddParsedSubObject(yesQuitButton)
        ' Non-breaking spaces keep a visible gap between the buttons.
        parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "            "))
        yesBackButton = Me.__BuildControlConfirmSaveYes2Button()
        parser.AddParsedSubObject(yesBackButton)
        parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "            "))
        noButton = Me.__BuildControlConfirmSaveNoButton()
        parser.AddParsedSubObject(noButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLabel2() As Label
        Dim ctrl As Label = New Label()
        Me.Label2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label2"
        ctrl.Text = "Discard your changes to this custom view?"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlConfirmCancelYesButton() As Button
        Dim ctrl As Button = New Button()
        Me.ConfirmCancelYesButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ConfirmCancelYesButton"
        ctrl.Text = "Quit without saving"
        ' Both discard-question buttons are 140px so they match side by side.
        ctrl.Width = New Unit(140.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlConfirmCancelNoButton() As Button
        Dim ctrl As Button = New Button()
        Me.ConfirmCancelNoButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ConfirmCancelNoButton"
        ctrl.Text = "Go back to editor"
        ctrl.Width = New Unit(140.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlConfirmCancelView() As View
        ' Third view, index 2: the discard question with a quit button and a button back to the
        ' editor.
        Dim ctrl As View = New View()
        Me.ConfirmCancelView = ctrl
        ctrl.ID = "ConfirmCancelView"
        Dim questionLabel As Label
        Dim yesButton As Button
        Dim noButton As Button
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        questionLabel = Me.__BuildControlLabel2()
        parser.AddParsedSubObject(questionLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <br />" & vbCrLf & "            <br />" & vbCrLf & "            "))
        yesButton = Me.__BuildControlConfirmCancelYesButton()
        parser.AddParsedSubObject(yesButton)
        parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "            "))
        noButton = Me.__BuildControlConfirmCancelNoButton()
        parser.AddParsedSubObject(noButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlMultiView1() As MultiView
        Dim ctrl As MultiView = New MultiView()
        Me.MultiView1 = ctrl
        ctrl.ID = "MultiView1"
        ' Index 0 is EditorView; indices follow the add order below, 0 editor, 1 save question, 2
        ' discard question, and only the active view renders its children.
        ctrl.ActiveViewIndex = 0
        Dim editView As View
        Dim saveView As View
        Dim cancelView As View
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        editView = Me.__BuildControlEditorView()
        parser.AddParsedSubObject(editView)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        saveView = Me.__BuildControlConfirmSaveView()
        parser.AddParsedSubObject(saveView)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        cancelView = Me.__BuildControlConfirmCancelView()
        parser.AddParsedSubObject(cancelView)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As HtmlForm = New HtmlForm()
        ' The form holds everything interactive, so every button and the table editor post back
        ' through it.
        Me.form1 = ctrl
        ctrl.ID = "form1"
        Dim titlePanel As Panel
        Dim views As MultiView
        Dim parser As IParserAccessor = ctrl
        ' Opens a div wrapping the title panel and the views; the matching close tag is in the
        ' literal after the MultiView.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div>" & vbCrLf & vbCrLf & "    "))
        titlePanel = Me.__BuildControlPageTitlePanel()
        parser.AddParsedSubObject(titlePanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <br />" & vbCrLf & vbCrLf & "    "))
        views = Me.__BuildControlMultiView1()
        parser.AddParsedSubObject(views)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "    </div>" & vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As customvieweditor_aspx)
        ' InitializeCulture runs before the first control is created; moving it later would build
        ' the earlier controls before the page culture is applied.
        Me.InitializeCulture()
        Dim head As HtmlHead
        Dim form As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        ' The DOCTYPE and opening html tag render first, and the literal after the form closes
        ' body and html, so the head and form sit between them.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"" >" & vbCrLf))
        head = Me.__BuildControl__control2()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        form = Me.__BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        ' Base initialization, then the tree, then the shared dependency object; the constructor
        ' has always run by now, so that object is already filled.
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(customvieweditor_aspx.__fileDependencies)
        ' Turns on lazy checking of the request collections; a later read of a posted or query
        ' value that looks like markup raises HttpRequestValidationException.
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        ' Fixed per page type; view state is checked against this value, so changing it breaks
        ' postbacks from pages rendered with the old one.
        Return -1683894851
    End Function

    <DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        ' Only passes the context to the base Page, which drives the whole request lifecycle,
        ' FrameworkInitialize included.
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
