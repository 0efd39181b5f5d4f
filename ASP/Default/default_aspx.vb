Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
''' <summary>
''' Page class for ~/Default.aspx. It builds the control tree that Default.aspx declares, in code,
''' and binds it to the fields of the page's code file (_Default).
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class default_aspx
    Inherits Global._Default
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Shared by every instance of this page; it is set only after the first constructor has built
    ''' the dependency list, so later instances skip that step.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Holds the wrapped list from GetWrappedFileDependencies, which FrameworkInitialize passes to
    ''' AddWrappedFileDependencies for each instance so that a change to either named file is
    ''' tracked.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Identifies this page by its application-relative path, the same path that is listed
        ' first among the dependencies below.
        Me.AppRelativeVirtualPath = "~/Default.aspx"
        If Not __initialized Then
            ' A Visual Basic array declared with upper bound 1 has two elements, indices 0 and 1,
            ' one for the markup file and one for its code file.
            Dim dependencies(1) As String
            dependencies(0) = "~/Default.aspx"
            dependencies(1) = "~/Default.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        ' ScriptTimeout is measured in seconds and is set on every construction, so it applies to
        ' each request this instance serves.
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            ' CType throws InvalidCastException if the context's profile is not a DefaultProfile.
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' AutoEventWireup="false": the code file's handlers are attached with Handles.
    ''' </summary>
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
    Private Function __BuildControl__control3() As HtmlTitle
        Dim title As New HtmlTitle()
        ' AddParsedSubObject is reached through IParserAccessor because Control exposes it
        ' publicly only through that interface; the literal becomes the title's only child and
        ' supplies its text.
        Dim parser As IParserAccessor = title
        parser.AddParsedSubObject(New LiteralControl("CeDAR"))
        Return title
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control4() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "MainStyleSheet.css"
        ' HtmlLink has no properties for rel or type, so they are written as plain attributes
        ' through IAttributeAccessor and rendered as given.
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control5() As HtmlLink
        Dim link As New HtmlLink()
        ' This link and the next point to the same icon file with different rel and type values,
        ' so a browser that reads either form finds the icon.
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
    Private Function __BuildControlhead() As HtmlHead
        Dim head As New HtmlHead("head")
        head.ID = "head"
        ' With view state off on the head, its child controls save none either; they are rebuilt
        ' from this code on every request.
        head.EnableViewState = False
        Dim parser As IParserAccessor = head
        ' Children render in the order they are added: title, stylesheet, then the two icon links.
        parser.AddParsedSubObject(Me.__BuildControl__control3())
        parser.AddParsedSubObject(Me.__BuildControl__control4())
        parser.AddParsedSubObject(Me.__BuildControl__control5())
        parser.AddParsedSubObject(Me.__BuildControl__control6())
        Return head
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCedarLogo() As Image
        Dim logo As New Image()
        ' The _Default field is assigned as soon as the control exists, so code-file members can
        ' reach the control once the tree is built.
        CedarLogo = logo
        ' Applying the stylesheet skin before the property settings below means those explicit
        ' values override anything the skin sets.
        logo.ApplyStyleSheetSkin(Me)
        logo.ID = "CedarLogo"
        logo.ImageAlign = ImageAlign.AbsMiddle
        logo.AlternateText = "Cedar Logo"
        logo.ImageUrl = "~/CedarLogo_280x84.png"
        Return logo
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblFacilityName() As Label
        Dim nameLabel As New Label()
        ' LoadFacilityName writes to this field. Its starting text matches the placeholder that
        ' LoadFacilityName keeps when the lookup has no value, so the label reads the same whether
        ' or not the lookup succeeds.
        lblFacilityName = nameLabel
        nameLabel.ApplyStyleSheetSkin(Me)
        nameLabel.ID = "lblFacilityName"
        nameLabel.Text = "{facility name}"
        nameLabel.CssClass = "FacilityNameTitle"
        Return nameLabel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCedarPanel() As Panel
        Dim titlePanel As New Panel()
        CedarPanel = titlePanel
        titlePanel.ApplyStyleSheetSkin(Me)
        titlePanel.ID = "CedarPanel"
        titlePanel.BackColor = System.Drawing.Color.White
        titlePanel.CssClass = "CedarPanelStyle"
        titlePanel.Font.Bold = True
        titlePanel.EnableViewState = False
        Dim parser As IParserAccessor = titlePanel
        ' These literal pieces wrap the logo and the facility name label in a one-row, two-cell
        ' table; only the two controls between them are server controls.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <table style=""width:100%;"">" & vbCrLf & "            <tr>" & vbCrLf & "                <td style=""width:290px"">" & vbCrLf & "                    "))
        parser.AddParsedSubObject(Me.__BuildControlCedarLogo())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    &nbsp;</td>" & vbCrLf & "                <td>" & vbCrLf & "                    "))
        parser.AddParsedSubObject(Me.__BuildControllblFacilityName())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    &nbsp;</td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "    "))
        Return titlePanel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlliteralViewsAndLinks() As Literal
        Dim heading As New Literal()
        literalViewsAndLinks = heading
        heading.ID = "literalViewsAndLinks"
        ' LoadViewList may replace this heading text; it writes the ampersand as &amp; because
        ' Literal text is emitted as it stands.
        heading.Text = "Views"
        heading.EnableViewState = False
        Return heading
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControluiViewListPlaceholder1() As PlaceHolder
        Dim column As New PlaceHolder()
        ' LoadViewList finds this placeholder and the second one through form1.FindControl by ID,
        ' so these ID strings must match the ones it looks up.
        uiViewListPlaceholder1 = column
        column.ID = "uiViewListPlaceholder1"
        ' The view links are rebuilt on every load, so the columns have no state to carry between
        ' requests.
        column.EnableViewState = False
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControluiViewListPlaceholder2() As PlaceHolder
        Dim column As New PlaceHolder()
        uiViewListPlaceholder2 = column
        column.ID = "uiViewListPlaceholder2"
        column.EnableViewState = False
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCustomViewListHyperLink() As HyperLink
        Dim link As New HyperLink()
        CustomViewListHyperLink = link
        link.ApplyStyleSheetSkin(Me)
        link.ID = "CustomViewListHyperLink"
        link.EnableViewState = False
        ' A relative URL, resolved against the location of this page.
        link.NavigateUrl = "CustomViewList.aspx"
        link.Font.Size = FontUnit.Smaller
        link.Text = "Add / edit custom views"
        link.ForeColor = System.Drawing.Color.Black
        Return link
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControluiViewListPanel() As Panel
        Dim listPanel As New Panel()
        uiViewListPanel = listPanel
        listPanel.ApplyStyleSheetSkin(Me)
        listPanel.ID = "uiViewListPanel"
        listPanel.EnableViewState = False
        Dim parser As IParserAccessor = listPanel
        ' The heading cell spans both columns; the next row holds one cell per placeholder, which
        ' makes the left and right view columns.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <table cellpadding=""2"" cellspacing=""4"" " & vbCrLf & "                style=""width:100%"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td valign=""top"" colspan=""2"">" & vbCrLf & "                        <div style=""padding-left:8px; padding-top:6px"">" & vbCrLf & "                            "))
        parser.AddParsedSubObject(Me.__BuildControlliteralViewsAndLinks())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td valign=""top"">" & vbCrLf & "                        "))
        parser.AddParsedSubObject(Me.__BuildControluiViewListPlaceholder1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                    <td valign=""top"">" & vbCrLf & "                        "))
        parser.AddParsedSubObject(Me.__BuildControluiViewListPlaceholder2())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "            </table>" & vbCrLf & "            <br />" & vbCrLf & "            "))
        parser.AddParsedSubObject(Me.__BuildControlCustomViewListHyperLink())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Return listPanel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlErrorMsgLabel() As Label
        Dim errorLabel As New Label()
        ' The label starts hidden. AddErrorMsg makes it visible when it adds text, and
        ' Page_PreRender sets its final visibility from whatever text it ends up with.
        ErrorMsgLabel = errorLabel
        errorLabel.ApplyStyleSheetSkin(Me)
        errorLabel.ID = "ErrorMsgLabel"
        errorLabel.Visible = False
        errorLabel.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
        errorLabel.ForeColor = System.Drawing.ColorTranslator.FromHtml("#999999")
        ' With view state off, messages from an earlier postback are not restored, so each request
        ' starts with empty text.
        errorLabel.EnableViewState = False
        Return errorLabel
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim pageForm As New HtmlForm()
        ' LoadViewList calls FindControl on this field, so it must be set before Page_Load runs,
        ' which FrameworkInitialize ensures.
        form1 = pageForm
        pageForm.ID = "form1"
        ' Set as a plain attribute, so it renders as the form element's title text.
        CType(pageForm, IAttributeAccessor).SetAttribute("title", "Cedar by CalraNex")
        pageForm.EnableViewState = False
        Dim parser As IParserAccessor = pageForm
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div>" & vbCrLf & "    " & vbCrLf & "    "))
        parser.AddParsedSubObject(Me.__BuildControlCedarPanel())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "    " & vbCrLf & "    <div style=""padding-left:10px"">" & vbCrLf & "        "))
        parser.AddParsedSubObject(Me.__BuildControluiViewListPanel())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "        " & vbCrLf & "    </div>" & vbCrLf & vbCrLf & "    <div style=""padding-top:15px"">" & vbCrLf & "    "))
        parser.AddParsedSubObject(Me.__BuildControlErrorMsgLabel())
        parser.AddParsedSubObject(New LiteralControl("    " & vbCrLf & "    </div>" & vbCrLf))
        Return pageForm
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As default_aspx)
        ' Culture is set before any control is created, so every control in the tree is built
        ' under the request's culture.
        Me.InitializeCulture()
        Dim parser As IParserAccessor = __ctrl
        ' The document type and opening html tag are plain text at the root of the page, ahead of
        ' the head control.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        parser.AddParsedSubObject(Me.__BuildControlhead())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        parser.AddParsedSubObject(Me.__BuildControlform1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        ' The base setup runs first; only after it are the controls added to the page.
        MyBase.FrameworkInitialize()
        ' The tree is built here, before Init, so every control field is set before Page_Load and
        ' the other handlers in _Default run.
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' ValidateInput enables request validation, so form, query string and cookie values are
        ' checked for markup when they are first read.
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1474522189
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        ' Passes straight to the base Page, which runs the page lifecycle that builds the tree and
        ' raises the Load and PreRender events.
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
