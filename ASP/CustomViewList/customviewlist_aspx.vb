' Builds the page's whole control tree in code and binds each control to its matching base-class
' field. FrameworkInitialize calls __BuildControlTree, which emits the doctype and html literals,
' then a head (title, stylesheet and two icon links) and a form. Each builder creates one control,
' stores it in its field, sets an ID and properties, and returns it; the parent then adds it
' through IParserAccessor.AddParsedSubObject, so controls render in the order they are added. The
' form holds a title panel with a logo button and two navigation links, then a MultiView. That
' MultiView's first view shows a one-row table with an add link, and its second view asks the user
' to confirm a delete. Shared fields let the file-dependency list be built once and reused by
' every later instance.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
''' <summary>
''' Page class that builds its whole control tree in code and binds it to fields declared in
''' RalteLio.CustomViewList. IRequiresSessionState makes ASP.NET load session state for each request to
''' this page.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class customviewlist_aspx
    Inherits RalteLio.CustomViewList
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Shared by every instance of the page; the constructor checks it so that only the first
    ''' construction builds __fileDependencies.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Holds the wrapped dependency list returned by GetWrappedFileDependencies;
    ''' FrameworkInitialize passes it to AddWrappedFileDependencies on each request.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Runs on every construction, before the one-time block, and uses the same app-relative
        ' path that becomes the page's only file dependency.
        Me.AppRelativeVirtualPath = "~/CustomViewList.aspx"
        If Not __initialized Then
            ' A VB bound of 0 gives an array with exactly one slot, filled below with the page's
            ' own markup path.
            Dim dependencies(0) As String
            dependencies(0) = "~/CustomViewList.aspx"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        ' Sits outside the one-time block, so the timeout, in seconds, is set again each time an
        ' instance is constructed.
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            ' CType throws InvalidCastException if the configured profile is not a DefaultProfile;
            ' a missing profile comes back as Nothing.
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            ' Returning False stops the framework from hooking Page_Load-style handlers by method
            ' name, so any page event handling has to be wired explicitly.
            Return False
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
        Get
            Return Me.Context.ApplicationInstance
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control3() As HtmlTitle
        Dim title As New HtmlTitle()
        Dim parser As IParserAccessor = title
        ' The literal becomes the title's only child and so is the text rendered between the title
        ' tags.
        parser.AddParsedSubObject(New LiteralControl("Custom Views"))
        Return title
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control4() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "MainStyleSheet.css"
        ' HtmlLink has a typed property only for Href, so rel and type are written as raw
        ' attributes through IAttributeAccessor.
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control5() As HtmlLink
        Dim link As New HtmlLink()
        ' Points at the same icon file as the next builder, but with rel icon and the
        ' vnd.microsoft.icon type; the next builder uses rel shortcut icon and image/x-icon.
        CType(link, IAttributeAccessor).SetAttribute("rel", "icon")
        CType(link, IAttributeAccessor).SetAttribute("type", "image/vnd.microsoft.icon")
        link.Href = "CedarLogo_Plain.ico"
        Return link
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control6() As HtmlLink
        Dim link As New HtmlLink()
        CType(link, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
        CType(link, IAttributeAccessor).SetAttribute("type", "image/x-icon")
        link.Href = "CedarLogo_Plain.ico"
        Return link
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control2() As HtmlHead
        Dim head As New HtmlHead("head")
        Dim title As HtmlTitle = Me.__BuildControl__control3()
        Dim styleLink, iconLink, shortcutLink As HtmlLink
        ' Children are added as title, stylesheet, icon and shortcut icon, which is also the order
        ' they are rendered inside head.
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(title)
        styleLink = Me.__BuildControl__control4()
        parser.AddParsedSubObject(styleLink)
        iconLink = Me.__BuildControl__control5()
        parser.AddParsedSubObject(iconLink)
        shortcutLink = Me.__BuildControl__control6()
        parser.AddParsedSubObject(shortcutLink)
        Return head
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCedarLogoButton() As ImageButton
        Dim button As New ImageButton()
        ' The field is assigned first so the base class holds this instance. ApplyStyleSheetSkin
        ' runs before the explicit settings below, so those settings override any skin values.
        CedarLogoButton = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "CedarLogoButton"
        button.ImageAlign = ImageAlign.AbsMiddle
        ' With view state off, these properties are rebuilt from this code on every request and
        ' are not sent back and forth in the page.
        button.EnableViewState = False
        button.ImageUrl = "CedarLogo_38x38.png"
        ' A click posts the form across to Default.aspx instead of posting back to this page.
        button.PostBackUrl = "Default.aspx"
        Return button
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlViewTitleLabel() As Label
        Dim titleLabel As New Label()
        ViewTitleLabel = titleLabel
        titleLabel.ApplyStyleSheetSkin(Me)
        titleLabel.ID = "ViewTitleLabel"
        ' Because view state is disabled, any text set in code replaces this default only for the
        ' current request and must be set again on each request.
        titleLabel.Text = "CeDAR Custom Views"
        titleLabel.EnableViewState = False
        titleLabel.CssClass = "UIViewPageTitle"
        Return titleLabel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlHomeHyperLink() As HyperLink
        Dim link As New HyperLink()
        HomeHyperLink = link
        link.ApplyStyleSheetSkin(Me)
        link.ID = "HomeHyperLink"
        link.NavigateUrl = "Default.aspx"
        link.EnableViewState = False
        Dim parser As IParserAccessor = link
        parser.AddParsedSubObject(New LiteralControl("Main"))
        Return link
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAlarmsHyperLink() As HyperLink
        Dim link As New HyperLink()
        AlarmsHyperLink = link
        link.ApplyStyleSheetSkin(Me)
        link.ID = "AlarmsHyperLink"
        ' The leading ~ is resolved against the application root when the link renders; the query
        ' string picks the Alarms view.
        link.NavigateUrl = "~/View.aspx?uiviewid=Alarms"
        link.EnableViewState = False
        Dim parser As IParserAccessor = link
        parser.AddParsedSubObject(New LiteralControl("Alarms"))
        Return link
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlPageTitlePanel() As Panel
        Dim titlePanel As New Panel()
        PageTitlePanel = titlePanel
        titlePanel.ApplyStyleSheetSkin(Me)
        titlePanel.ID = "PageTitlePanel"
        titlePanel.CssClass = ""
        titlePanel.EnableViewState = False
        Dim logoButton As ImageButton
        Dim titleLabel As Label
        Dim homeLink, alarmsLink As HyperLink
        Dim parser As IParserAccessor = titlePanel
        ' Whitespace literals reproduce the markup layout. They render as text but add child
        ' controls that count in the panel's Controls collection.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        logoButton = Me.__BuildControlCedarLogoButton()
        parser.AddParsedSubObject(logoButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        titleLabel = Me.__BuildControlViewTitleLabel()
        parser.AddParsedSubObject(titleLabel)
        ' This div is plain markup inside a literal, not a server control, so code cannot reach it
        ' by ID. It positions the Main and Alarms links absolutely at the panel's right.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div style=""position: absolute; right: 10px; font-size: smaller; top: 24px; height: 22px; width: 95px;"">" & vbCrLf & "            "))
        homeLink = Me.__BuildControlHomeHyperLink()
        parser.AddParsedSubObject(homeLink)
        ' The non-breaking space keeps a gap between the two links.
        parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "            "))
        alarmsLink = Me.__BuildControlAlarmsHyperLink()
        parser.AddParsedSubObject(alarmsLink)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    "))
        Return titlePanel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAddNewHyperLink() As HyperLink
        Dim link As New HyperLink()
        AddNewHyperLink = link
        link.ApplyStyleSheetSkin(Me)
        link.ID = "AddNewHyperLink"
        link.Text = "Add a new custom view"
        link.EnableViewState = False
        link.NavigateUrl = "CustomViewEditor.aspx"
        ' ForeColor renders as an inline color style, which overrides the stylesheet's link colour
        ' for this link.
        link.ForeColor = System.Drawing.Color.Black
        Return link
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C0() As TableCell
        Dim cell As New TableCell()
        CellR0C0 = cell
        cell.ApplyStyleSheetSkin(Me)
        cell.ID = "CellR0C0"
        cell.EnableViewState = False
        ' The add link is built first and then becomes the only child of the first cell.
        Dim addLink As HyperLink = Me.__BuildControlAddNewHyperLink()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(addLink)
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C1() As TableCell
        Dim cell As New TableCell()
        CellR0C1 = cell
        cell.ApplyStyleSheetSkin(Me)
        cell.ID = "CellR0C1"
        cell.EnableViewState = False
        Dim parser As IParserAccessor = cell
        ' The remaining cells hold only a non-breaking space, so they render with content while
        ' empty of controls.
        parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C2() As TableCell
        Dim cell As New TableCell()
        CellR0C2 = cell
        cell.ApplyStyleSheetSkin(Me)
        cell.ID = "CellR0C2"
        cell.EnableViewState = False
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control8(ByVal __ctrl As TableCellCollection)
        Dim firstCell As TableCell = Me.__BuildControlCellR0C0()
        __ctrl.Add(firstCell)
        Dim secondCell As TableCell = Me.__BuildControlCellR0C1()
        __ctrl.Add(secondCell)
        Dim thirdCell As TableCell = Me.__BuildControlCellR0C2()
        __ctrl.Add(thirdCell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRow0() As TableRow
        Dim row As New TableRow()
        Row0 = row
        row.ApplyStyleSheetSkin(Me)
        row.ID = "Row0"
        row.EnableViewState = False
        ' Passing row.Cells lets the helper fill the row's own collection, so no copy or
        ' reattachment is needed.
        Me.__BuildControl__control8(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control7(ByVal __ctrl As TableRowCollection)
        Dim row As TableRow = Me.__BuildControlRow0()
        __ctrl.Add(row)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlmyTable() As Table
        Dim viewTable As New Table()
        myTable = viewTable
        viewTable.ApplyStyleSheetSkin(Me)
        viewTable.ID = "myTable"
        viewTable.EnableViewState = False
        ' Puts 10 pixels of spacing between the cells and around the table's edge.
        viewTable.CellSpacing = 10
        Me.__BuildControl__control7(viewTable.Rows)
        Return viewTable
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMainView() As View
        Dim mainPart As New View()
        ' Unlike ConfirmCancelView, this view leaves EnableViewState at its default.
        MainView = mainPart
        mainPart.ID = "MainView"
        Dim viewTable As Table
        Dim parser As IParserAccessor = mainPart
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        viewTable = Me.__BuildControlmyTable()
        parser.AddParsedSubObject(viewTable)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return mainPart
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLabel2() As Label
        Dim questionLabel As New Label()
        Label2 = questionLabel
        questionLabel.ApplyStyleSheetSkin(Me)
        questionLabel.ID = "Label2"
        questionLabel.Text = "Delete this custom view?"
        questionLabel.EnableViewState = False
        Return questionLabel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlDeleteButton() As Button
        Dim button As New Button()
        DeleteButton = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "DeleteButton"
        button.Text = "Yes - delete"
        ' Both confirmation buttons get the same 110-pixel width, so the yes and no choices line
        ' up evenly.
        button.Width = New Unit(110.0R, UnitType.Pixel)
        button.EnableViewState = False
        Return button
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCancelButton() As Button
        Dim button As New Button()
        CancelButton = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "CancelButton"
        button.Text = "No - cancel"
        button.Width = New Unit(110.0R, UnitType.Pixel)
        button.EnableViewState = False
        Return button
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlConfirmCancelView() As View
        Dim confirmPart As New View()
        ConfirmCancelView = confirmPart
        confirmPart.ID = "ConfirmCancelView"
        ' View state is off for this view and for every control built inside it.
        confirmPart.EnableViewState = False
        Dim questionLabel As Label
        Dim yesButton, noButton As Button
        Dim parser As IParserAccessor = confirmPart
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        questionLabel = Me.__BuildControlLabel2()
        parser.AddParsedSubObject(questionLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <br />" & vbCrLf & "            <br />" & vbCrLf & "            "))
        yesButton = Me.__BuildControlDeleteButton()
        parser.AddParsedSubObject(yesButton)
        parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "            "))
        noButton = Me.__BuildControlCancelButton()
        parser.AddParsedSubObject(noButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return confirmPart
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMultiView1() As MultiView
        Dim views As New MultiView()
        MultiView1 = views
        views.ID = "MultiView1"
        views.EnableViewState = False
        ' Index 0 selects MainView, the first View added below; setting index 1 would show
        ' ConfirmCancelView. Literal children are not counted as views.
        views.ActiveViewIndex = 0
        Dim mainPart, confirmPart As View
        Dim parser As IParserAccessor = views
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        mainPart = Me.__BuildControlMainView()
        parser.AddParsedSubObject(mainPart)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        confirmPart = Me.__BuildControlConfirmCancelView()
        parser.AddParsedSubObject(confirmPart)
        ' Only View controls count toward ActiveViewIndex, so the whitespace literals between the
        ' views do not shift the indexes.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return views
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim pageForm As New HtmlForm()
        ' The form wraps both the title panel and the MultiView, so the buttons inside post back
        ' through this single form.
        form1 = pageForm
        pageForm.ID = "form1"
        Dim titlePanel As Panel
        Dim views As MultiView
        Dim parser As IParserAccessor = pageForm
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div>" & vbCrLf & vbCrLf & "    "))
        titlePanel = Me.__BuildControlPageTitlePanel()
        parser.AddParsedSubObject(titlePanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <br />" & vbCrLf & "        "))
        views = Me.__BuildControlMultiView1()
        parser.AddParsedSubObject(views)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
        Return pageForm
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As customviewlist_aspx)
        ' Culture is initialised before any control is created, so culture-dependent settings are
        ' in place while the tree is built.
        Me.InitializeCulture()
        Dim head As HtmlHead
        Dim pageForm As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        ' The doctype and opening html tag are raw literals. The head and form controls are placed
        ' between literals so the output reads as one well-formed document.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"" >" & vbCrLf))
        head = Me.__BuildControl__control2()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        pageForm = Me.__BuildControlform1()
        parser.AddParsedSubObject(pageForm)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        ' The base initialisation must run before the tree is built. The dependencies are then
        ' attached from the shared list that the constructor prepared.
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Marks the request collections for validation, so later reads of form, query string or
        ' cookie values throw HttpRequestValidationException on input the framework rejects.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        ' Returns a fixed integer that the page framework uses when checking posted view state
        ' against this page type.
        Return -1581177711
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        ' Passes the request to the base page unchanged, which runs the whole page life cycle
        ' including FrameworkInitialize.
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
