' Builds the fixed control tree behind the user control at "~/TagDisplayEditor.ascx" and binds
' each created control to its matching field inherited from RalteLio.TagDisplayEditor.
' FrameworkInitialize starts the build, which nests downward: root, then a MultiView, then two
' Views, then the controls inside each View. The first View shows a nested tag display with an
' Edit button. The second holds a tag drop-down, a caption box, a hidden font-size panel and
' OK/Cancel buttons. Each builder stores its control in the field before configuring it, so the
' base class can reach every control once the tree exists.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.Profile

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class tagdisplayeditor_ascx
    Inherits RalteLio.TagDisplayEditor

    ''' <summary>
    ''' Shared across every instance in the process, so it is set to True by the first constructor
    ''' call and stays True afterwards.
    ''' </summary>
    Private Shared __initialized As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Gives this control its app-relative path, which ASP.NET uses to resolve relative URLs
        ' and themes for the control.
        Me.AppRelativeVirtualPath = "~/TagDisplayEditor.ascx"
        If Not __initialized Then
            __initialized = True
        End If
    End Sub

    ''' <summary>
    ''' Returns the current request's profile cast to DefaultProfile. A profile of another type
    ''' makes CType throw InvalidCastException, and a Nothing profile is returned as Nothing.
    ''' </summary>
    Protected ReadOnly Property Profile() As DefaultProfile
        Get
            Return CType(Me.Context.Profile, DefaultProfile)
        End Get
    End Property
    ''' <summary>
    ''' Returning False turns off automatic wiring of Page_Load-style methods by name, so any event
    ''' handlers must be attached explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Exposes the HttpApplication instance serving the current request.
    ''' </summary>
    Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
        Get
            Return Me.Context.ApplicationInstance
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMyTagDisplay() As tagdisplay_ascx
        ' The nested user control is created directly and attached to the page through
        ' InitializeAsUserControl, which must run before its ID and properties are set.
        Dim ctrl As New tagdisplay_ascx()
        MyTagDisplay = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "MyTagDisplay"
        ' The nested display starts with its CedarRealtimeTagID set to 0. Anything else must be
        ' assigned later by code outside this builder.
        ctrl.CedarRealtimeTagID = 0
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlDisplay_EditButton() As Button
        Dim ctrl As New Button()
        Display_EditButton = ctrl
        ' ApplyStyleSheetSkin runs before the explicit properties below, so Text and Width set
        ' here override any values from the page's style-sheet theme skin. Every Label, TextBox,
        ' DropDownList, Panel and Button builder in this class follows the same order.
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Display_EditButton"
        ctrl.Text = "Edit"
        ctrl.Width = New Unit(80, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMyDisplayView() As View
        ' Children are added through IParserAccessor in markup order, which is also their render
        ' order. The LiteralControls carry only the whitespace between the tags.
        Dim ctrl As New View()
        MyDisplayView = ctrl
        ctrl.ID = "MyDisplayView"
        Dim tagDisplay As tagdisplay_ascx
        Dim editButton As Button
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        tagDisplay = Me.__BuildControlMyTagDisplay()
        parser.AddParsedSubObject(tagDisplay)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        editButton = Me.__BuildControlDisplay_EditButton()
        parser.AddParsedSubObject(editButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_Label1() As Label
        Dim ctrl As New Label()
        Edit_Label1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_Label1"
        ctrl.Text = "Tag "
        ctrl.Font.Size = FontUnit.Smaller
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_TagDropdownlist() As DropDownList
        Dim ctrl As New DropDownList()
        Edit_TagDropdownlist = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_TagDropdownlist"
        ' With AutoPostBack on, changing the selected tag submits the form at once, without
        ' waiting for OK.
        ctrl.AutoPostBack = True
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_Label2() As Label
        Dim ctrl As New Label()
        Edit_Label2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_Label2"
        ctrl.Text = "Caption "
        ctrl.Font.Size = FontUnit.Smaller
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_TitleTextbox() As TextBox
        Dim ctrl As New TextBox()
        Edit_TitleTextbox = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_TitleTextbox"
        ctrl.Width = New Unit(200, UnitType.Pixel)
        ' At 200 pixels the caption box fits inside the 300-pixel maximum width of the outer div.
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_Label3() As Label
        Dim ctrl As New Label()
        Edit_Label3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_Label3"
        ctrl.Text = "Font sizes "
        ctrl.Font.Size = FontUnit.Smaller
        ctrl.Font.Bold = True
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_Label4() As Label
        Dim ctrl As New Label()
        Edit_Label4 = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_Label4"
        ctrl.Text = "Caption "
        ctrl.Font.Size = FontUnit.Smaller
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_TitleFontSize() As TextBox
        Dim ctrl As New TextBox()
        Edit_TitleFontSize = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_TitleFontSize"
        ctrl.Visible = True
        ctrl.Width = New Unit(40, UnitType.Pixel)
        ' The tooltip gives 18pt as the typical caption size. The 40-pixel box is sized for short
        ' entries like that.
        ctrl.ToolTip = "Font size for caption; typical value = 18pt"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_Label5() As Label
        Dim ctrl As New Label()
        Edit_Label5 = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_Label5"
        ctrl.Text = "Value "
        ctrl.Font.Size = FontUnit.Smaller
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_ValueFontSize() As TextBox
        Dim ctrl As New TextBox()
        Edit_ValueFontSize = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_ValueFontSize"
        ctrl.Visible = True
        ctrl.Width = New Unit(40, UnitType.Pixel)
        ' The value size is suggested as 54pt, three times the 18pt caption size.
        ctrl.ToolTip = "Font size for value; typical value = 54pt"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_FontSizePanel() As Panel
        Dim ctrl As New Panel()
        Edit_FontSizePanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_FontSizePanel"
        ' The panel starts hidden, so neither the panel nor its two font-size boxes are rendered.
        ' The browser therefore cannot submit their values until code sets Visible to True.
        ctrl.Visible = False
        Dim label3 As Label
        Dim label4 As Label
        Dim titleFontSize As TextBox
        Dim label5 As Label
        Dim valueFontSize As TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        label3 = Me.__BuildControlEdit_Label3()
        parser.AddParsedSubObject(label3)
        ' The &ensp; literal puts an en space between the bold "Font sizes" heading and the
        ' "Caption" label. The same spacer later separates the caption size box from the "Value"
        ' label.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                &ensp;" & vbCrLf & "                "))
        label4 = Me.__BuildControlEdit_Label4()
        parser.AddParsedSubObject(label4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        titleFontSize = Me.__BuildControlEdit_TitleFontSize()
        parser.AddParsedSubObject(titleFontSize)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                &ensp;" & vbCrLf & "                "))
        label5 = Me.__BuildControlEdit_Label5()
        parser.AddParsedSubObject(label5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        valueFontSize = Me.__BuildControlEdit_ValueFontSize()
        parser.AddParsedSubObject(valueFontSize)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <br />" & vbCrLf & "            "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_OkButton() As Button
        Dim ctrl As New Button()
        Edit_OkButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_OkButton"
        ctrl.Text = "OK"
        ctrl.Width = New Unit(80, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlEdit_CancelButton() As Button
        Dim ctrl As New Button()
        Edit_CancelButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "Edit_CancelButton"
        ctrl.Text = "Cancel"
        ctrl.Width = New Unit(80, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMyEditView() As View
        Dim ctrl As New View()
        MyEditView = ctrl
        ctrl.ID = "MyEditView"
        Dim label1 As Label
        Dim tagDropdownlist As DropDownList
        Dim label2 As Label
        Dim titleTextbox As TextBox
        Dim fontSizePanel As Panel
        Dim okButton As Button
        Dim cancelButton As Button
        Dim parser As IParserAccessor = ctrl
        ' The edit view wraps its contents in a div with line-height 2. This spaces out the label
        ' and input rows that the br literals below separate.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div style=""line-height:2"">" & vbCrLf & "            "))
        label1 = Me.__BuildControlEdit_Label1()
        parser.AddParsedSubObject(label1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        tagDropdownlist = Me.__BuildControlEdit_TagDropdownlist()
        parser.AddParsedSubObject(tagDropdownlist)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <br />" & vbCrLf & "            "))
        label2 = Me.__BuildControlEdit_Label2()
        parser.AddParsedSubObject(label2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        titleTextbox = Me.__BuildControlEdit_TitleTextbox()
        parser.AddParsedSubObject(titleTextbox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <br />" & vbCrLf & "            "))
        ' The font-size panel goes between the caption row and the buttons. Because it starts
        ' hidden, the OK button sits directly under the caption box until the panel is shown.
        fontSizePanel = Me.__BuildControlEdit_FontSizePanel()
        parser.AddParsedSubObject(fontSizePanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        okButton = Me.__BuildControlEdit_OkButton()
        parser.AddParsedSubObject(okButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            &ensp;" & vbCrLf & "            "))
        cancelButton = Me.__BuildControlEdit_CancelButton()
        parser.AddParsedSubObject(cancelButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMyMultiview() As MultiView
        Dim ctrl As New MultiView()
        MyMultiview = ctrl
        ctrl.ID = "MyMultiview"
        ' Index 0 selects the display view because it is the first View added below. The edit
        ' view, added second, is index 1, so switching to editing means setting ActiveViewIndex to
        ' 1 or setting the active view to MyEditView.
        ctrl.ActiveViewIndex = 0
        Dim displayView As View
        Dim editView As View
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        displayView = Me.__BuildControlMyDisplayView()
        parser.AddParsedSubObject(displayView)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        editView = Me.__BuildControlMyEditView()
        parser.AddParsedSubObject(editView)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As tagdisplayeditor_ascx)
        Dim multiview As MultiView
        Dim parser As IParserAccessor = __ctrl
        ' The outer div caps the whole control at 300 pixels wide and sets Arial for all text
        ' inside it.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<div style=""max-width:300px; font-family:Arial "">" & vbCrLf))
        multiview = Me.__BuildControlMyMultiview()
        parser.AddParsedSubObject(multiview)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</div>"))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        ' The base initialization runs first, and only then is the tree built. Every inherited
        ' control field stays Nothing until __BuildControlTree has run here.
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
    End Sub

End Class
End Namespace
