' Builds the server control tree for the View.aspx page on top of RalteLio.View. The head holds
' the title, stylesheet and icons. The form holds a title bar, a data-out-of-date warning, alarm
' summary and alarm list panels, an XSLT-driven view panel, a custom tag table panel, a
' last-updated label and a refresh-interval bar. FrameworkInitialize drives the build: it points
' the page at a shared string resource, calls __BuildControlTree, which nests one builder per
' control, and then registers file dependencies. The first instance constructed fills the shared
' fields that later instances reuse. Most panels start hidden and almost every control has view
' state off, so other page code must set their content and visibility on each request.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports RalteLio

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class view_aspx
    Inherits RalteLio.View
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Set once the shared resource and dependency fields below are filled, so later instances skip
    ''' that work.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' String resource holding static markup, read once and pointed to in FrameworkInitialize
    ''' before the tree is built.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Wrapped list of source files this page depends on, built once and added to every instance in
    ''' FrameworkInitialize.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/View.aspx"
        ' Only the first construction fills the shared fields. Each later instance reuses them
        ' because the paths and resource never change between requests.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' VB array bounds are inclusive, so dependencies(4) holds five paths: the page and the
            ' four user control files it builds.
            Dim dependencies(4) As String
            dependencies(0) = "~/View.aspx"
            dependencies(1) = "~/TagDisplay.ascx"
            dependencies(2) = "~/TagTable.ascx"
            dependencies(3) = "~/AlarmSummary.ascx"
            dependencies(4) = "~/AlarmList.ascx"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        'Default timeout is 90 seconds. That's fine for complex views but too short
        'for the simplest, fastest page which we want to load immediately and then
        'continue updating in the background as the ActiveX or AJAX feed in the current
        'data points. 
        Me.Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Typed view of the request's profile. The cast succeeds only when Context.Profile is a
    ''' DefaultProfile.
    ''' </summary>
    Protected ReadOnly Property Profile As System.Web.Profile.DefaultProfile
        Get
            Return CType(Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' With this False, Page_Load-style methods are not bound by name. Handlers must be attached
    ''' explicitly, for example with Handles clauses.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance As System.Web.HttpApplication
        Get
            Return Context.ApplicationInstance
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPageTitleLiteral() As Literal
        Dim ctrl As New Literal()
        ' Stored in the page member so code can set the browser title text at run time.
        PageTitleLiteral = ctrl
        ctrl.ID = "PageTitleLiteral"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlTitle
        Dim ctrl As New HtmlTitle()
        Dim literal As Literal
        ' Children added through IParserAccessor render in the order they are added, so the
        ' whitespace literals keep the title's inner layout.
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        literal = __BuildControlPageTitleLiteral()
        parser.AddParsedSubObject(literal)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "MainStyleSheet.css"
        ' rel and type are not typed HtmlLink properties, so they go in as raw attributes.
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim ctrl As New HtmlLink()
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "icon")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "image/vnd.microsoft.icon")
        ' This href is rooted at the site root, while the shortcut icon link below is relative to
        ' the page's folder.
        ctrl.Href = "/CedarLogo_Plain.ico"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim ctrl As New HtmlLink()
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "image/x-icon")
        ctrl.Href = "CedarLogo_Plain.ico"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlHead
        ' Each child is added in order, so the head renders title, stylesheet, icon, shortcut
        ' icon, then the resource literal.
        Dim ctrl As New HtmlHead("head")
        Dim pageTitle As HtmlTitle = __BuildControl__control3()
        Dim styleLink, iconLink, shortcutIconLink As HtmlLink
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(pageTitle)
        styleLink = __BuildControl__control4()
        parser.AddParsedSubObject(styleLink)
        iconLink = __BuildControl__control5()
        parser.AddParsedSubObject(iconLink)
        shortcutIconLink = __BuildControl__control6()
        parser.AddParsedSubObject(shortcutIconLink)
        ' Adds a literal whose text comes from the string resource set in FrameworkInitialize.
        ' That pointer must be set before this runs.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 3254, True))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPageRefreshServerTStamp() As HiddenField
        Dim ctrl As New HiddenField()
        PageRefreshServerTStamp = ctrl
        ctrl.ID = "PageRefreshServerTStamp"
        ' With view state off, the field's value is not restored from view state on postback, so
        ' it must be assigned on each request to be sent.
        ctrl.EnableViewState = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCedarLogoButton() As ImageButton
        Dim ctrl As New ImageButton()
        CedarLogoButton = ctrl
        ' The skin is applied before the properties below, so those explicit settings take
        ' precedence over any theme skin values.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CedarLogoButton"
        ctrl.ImageAlign = ImageAlign.AbsMiddle
        ctrl.EnableViewState = False
        ctrl.ImageUrl = "CedarLogo_38x38.png"
        ' A cross-page postback: clicking the logo posts this form to Default.aspx instead of back
        ' to this page.
        ctrl.PostBackUrl = "Default.aspx"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlViewTitleLabel() As Label
        Dim ctrl As New Label()
        ViewTitleLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ViewTitleLabel"
        ' Placeholder text, shown only if code does not replace it during the request.
        ctrl.Text = "Title"
        ctrl.EnableViewState = False
        ctrl.CssClass = "UIViewPageTitle"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHomeHyperLink() As HyperLink
        Dim ctrl As New HyperLink()
        HomeHyperLink = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "HomeHyperLink"
        ctrl.NavigateUrl = "Default.aspx"
        ctrl.EnableViewState = False
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Main"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlAlarmsHyperLink() As HyperLink
        Dim ctrl As New HyperLink()
        AlarmsHyperLink = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AlarmsHyperLink"
        ' The ~ path resolves to the application root at render and reopens this same page with
        ' uiviewid=Alarms in the query string.
        ctrl.NavigateUrl = "~/View.aspx?uiviewid=Alarms"
        ctrl.EnableViewState = False
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Alarms"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPageTitlePanel() As Panel
        Dim ctrl As New Panel()
        PageTitlePanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PageTitlePanel"
        ' An empty CssClass renders no class attribute.
        ctrl.CssClass = ""
        ctrl.EnableViewState = False
        Dim logoButton As ImageButton
        Dim titleLabel As Label
        Dim homeLink, alarmsLink As HyperLink
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        logoButton = __BuildControlCedarLogoButton()
        parser.AddParsedSubObject(logoButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        titleLabel = __BuildControlViewTitleLabel()
        parser.AddParsedSubObject(titleLabel)
        ' Static markup that absolutely positions the Main and Alarms links at the right of the
        ' title bar.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div style=""position: absolute; right: 10px; font-size: smaller; top: 24px; height: 22px; width: 95px;"">" & vbCrLf & "            "))
        homeLink = __BuildControlHomeHyperLink()
        parser.AddParsedSubObject(homeLink)
        parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "            "))
        alarmsLink = __BuildControlAlarmsHyperLink()
        parser.AddParsedSubObject(alarmsLink)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblOutdatedMsg() As Label
        Dim ctrl As New Label()
        lblOutdatedMsg = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblOutdatedMsg"
        ctrl.Text = "Data is out-of-date."
        ctrl.EnableViewState = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlOutdatedDataWarningMsgPanel() As Panel
        Dim ctrl As New Panel()
        OutdatedDataWarningMsgPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "OutdatedDataWarningMsgPanel"
        ' Hidden by default, so neither the panel nor its label render unless code sets Visible to
        ' True during the request.
        ctrl.Visible = False
        ctrl.CssClass = "AlarmBannerBoxCommError AlarmComm"
        ctrl.EnableViewState = False
        Dim msgLabel As Label
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        msgLabel = __BuildControllblOutdatedMsg()
        parser.AddParsedSubObject(msgLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlAlarmSummary() As alarmsummary_ascx
        Dim ctrl As New alarmsummary_ascx()
        AlarmSummary = ctrl
        ' A user control created in code needs InitializeAsUserControl to attach it to the page
        ' and build its own controls. Without it, the child controls are not created.
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "AlarmSummary"
        ctrl.EnableViewState = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlAlarmSummaryPanel() As Panel
        Dim ctrl As New Panel()
        AlarmSummaryPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AlarmSummaryPanel"
        ' Hidden by default. The alarm summary renders only if this panel is made visible.
        ctrl.Visible = False
        Dim summary As alarmsummary_ascx
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        summary = __BuildControlAlarmSummary()
        parser.AddParsedSubObject(summary)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlAlarmList() As alarmlist_ascx
        Dim ctrl As New alarmlist_ascx()
        AlarmList = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "AlarmList"
        ctrl.EnableViewState = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlAlarmListPanel() As Panel
        Dim ctrl As New Panel()
        AlarmListPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AlarmListPanel"
        ' Hidden by default, like the summary panel. Both alarm views are off until code turns one
        ' on.
        ctrl.Visible = False
        Dim list As alarmlist_ascx
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        list = __BuildControlAlarmList()
        parser.AddParsedSubObject(list)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlXmlToHtmlTransform() As System.Web.UI.WebControls.Xml
        Dim ctrl As New System.Web.UI.WebControls.Xml()
        XmlToHtmlTransform = ctrl
        ctrl.ID = "XmlToHtmlTransform"
        ' Only the XSLT stylesheet is set here. The control renders nothing until an XML document
        ' or document content is assigned to it.
        ctrl.TransformSource = "~/UIViewTransform.xslt"
        ctrl.EnableViewState = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUIViewPanel() As Panel
        Dim ctrl As New Panel()
        UIViewPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "UIViewPanel"
        ' The XSLT-rendered view stays hidden unless code turns this panel on.
        ctrl.Visible = False
        ctrl.EnableViewState = False
        Dim transform As System.Web.UI.WebControls.Xml
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        transform = __BuildControlXmlToHtmlTransform()
        parser.AddParsedSubObject(transform)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlmyCustomTagTable() As tagtable_ascx
        Dim ctrl As New tagtable_ascx()
        myCustomTagTable = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "myCustomTagTable"
        ctrl.EnableViewState = False
        ' Turns off the tag table's AutoUpdateDuringPreRender property for this page.
        ctrl.AutoUpdateDuringPreRender = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCustomViewPanel() As Panel
        Dim ctrl As New Panel()
        CustomViewPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CustomViewPanel"
        ctrl.Visible = False
        ctrl.EnableViewState = False
        ' Sets style as a raw attribute, so it renders as given and does not merge with Panel
        ' style properties.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-top:3px")
        Dim tagTable As tagtable_ascx
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        tagTable = __BuildControlmyCustomTagTable()
        parser.AddParsedSubObject(tagTable)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblLastUpdated() As Label
        Dim ctrl As New Label()
        lblLastUpdated = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblLastUpdated"
        ' Placeholder text that code is expected to replace with the actual update time.
        ctrl.Text = "{last updated}"
        ctrl.EnableViewState = False
        ' Starting CSS class. Code can switch it to show the data's age differently.
        ctrl.CssClass = "lblLastUpdated_OK"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLastUpdatedPanel() As Panel
        Dim ctrl As New Panel()
        LastUpdatedPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LastUpdatedPanel"
        ctrl.CssClass = "LastUpdatedPanel"
        ctrl.EnableViewState = False
        Dim lastUpdatedLabel As Label
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        lastUpdatedLabel = __BuildControllblLastUpdated()
        parser.AddParsedSubObject(lastUpdatedLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRefreshIntervalTextbox() As TextBox
        Dim ctrl As New TextBox()
        RefreshIntervalTextbox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RefreshIntervalTextbox"
        ' Columns sets the visible width to about five characters. It does not limit input length.
        ctrl.Columns = 5
        ' Typing a new interval does not post back. The value is sent only when the form is
        ' submitted another way.
        ctrl.AutoPostBack = False
        ctrl.EnableViewState = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRefreshIntervalPanel() As Panel
        Dim ctrl As New Panel()
        RefreshIntervalPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RefreshIntervalPanel"
        ctrl.EnableViewState = False
        ctrl.HorizontalAlign = HorizontalAlign.Center
        Dim intervalTextBox As TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            Refresh this page every&ensp;" & vbCrLf & "            "))
        intervalTextBox = __BuildControlRefreshIntervalTextbox()
        parser.AddParsedSubObject(intervalTextBox)
        ' ChrW(&H2002) is an en space, the same character that &ensp; writes.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & ChrW(&H2002) & "seconds (0=disable)&ensp;" & vbCrLf & "            " & ChrW(&H2002) & "<input id=""RefreshButton"" type=""button"" value=""Refresh"" onclick=""reloadPage()"" title=""Refresh Page"" />" & vbCrLf & "        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As New HtmlForm()
        ' The one server form. Every input control on the page must sit inside it to post back.
        form1 = ctrl
        ctrl.ID = "form1"
        Dim timeStampField As HiddenField
        Dim titlePanel, outdatedPanel, summaryPanel, listPanel, viewPanel, customPanel, lastUpdatedPanelCtrl, refreshPanel As Panel
        Dim parser As IParserAccessor = ctrl
        ' Children are added top to bottom: hidden timestamp, title bar, warning, alarm summary,
        ' alarm list, XSLT view, custom view, last-updated label, refresh bar.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        timeStampField = __BuildControlPageRefreshServerTStamp()
        parser.AddParsedSubObject(timeStampField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        titlePanel = __BuildControlPageTitlePanel()
        parser.AddParsedSubObject(titlePanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        outdatedPanel = __BuildControlOutdatedDataWarningMsgPanel()
        parser.AddParsedSubObject(outdatedPanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "    "))
        summaryPanel = __BuildControlAlarmSummaryPanel()
        parser.AddParsedSubObject(summaryPanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
        listPanel = __BuildControlAlarmListPanel()
        parser.AddParsedSubObject(listPanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "    "))
        viewPanel = __BuildControlUIViewPanel()
        parser.AddParsedSubObject(viewPanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "    "))
        customPanel = __BuildControlCustomViewPanel()
        parser.AddParsedSubObject(customPanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
        lastUpdatedPanelCtrl = __BuildControlLastUpdatedPanel()
        parser.AddParsedSubObject(lastUpdatedPanelCtrl)
        ' A wrapper div with smaller text around the refresh interval bar.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div style=""font-size: smaller; vertical-align:baseline"">" & vbCrLf & "        "))
        refreshPanel = __BuildControlRefreshIntervalPanel()
        parser.AddParsedSubObject(refreshPanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As view_aspx)
        ' Culture is set before any control is built, so culture-sensitive formatting during the
        ' build uses the request's culture.
        Me.InitializeCulture()
        Dim head As HtmlHead
        Dim form As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        ' Writes the XHTML 1.0 Transitional DOCTYPE and opening html tag ahead of the head
        ' control.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"" >" & vbCrLf))
        head = __BuildControl__control2()
        parser.AddParsedSubObject(head)
        ' The body's onload calls a client-side pageLoad function, which must be defined in script
        ' delivered with the head resource markup.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body onload=""pageLoad();"">" & vbCrLf & "    "))
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        ' The base setup runs first. The resource pointer must then be set before
        ' __BuildControlTree, because the head's resource-based literal reads from it.
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        ' Registers View.aspx and the four .ascx files as dependencies of this page.
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Turns on request validation. Form, query string and cookie values are checked when first
        ' read, and markup-like input raises HttpRequestValidationException.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        ' A fixed value the page framework uses to identify this page type's control layout when
        ' it checks view state.
        Return -558472148
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        ' Only delegates to the base page, which runs the full page lifecycle for this request.
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
