Option Strict Off
Option Explicit On

Namespace ASP
<Global.System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class tagdisplay_ascx

    Inherits RalteLio.TagDisplay    
    
    
    ''' <summary>
    ''' Builds the hidden field that carries a tag identifier through the form. The new control is
    ''' stored in the inherited TagIDField before its ID is set, so code in the base class works on
    ''' this same instance. Like the two Literal builders, it applies no stylesheet skin.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagIDField() As Global.System.Web.UI.WebControls.HiddenField

        Dim __ctrl As Global.System.Web.UI.WebControls.HiddenField

        __ctrl = New Global.System.Web.UI.WebControls.HiddenField

        Me.TagIDField = __ctrl

        __ctrl.ID = "TagIDField"

        Return __ctrl

    End Function

    ''' <summary>
    ''' The skin is applied before ID and Text are set, so the empty Text given here overrides any
    ''' text a skin might supply. Nothing shows in the title until other code assigns it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTitleLabel() As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label

        __ctrl = New Global.System.Web.UI.WebControls.Label

        Me.TitleLabel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "TitleLabel"

        __ctrl.Text = ""

        Return __ctrl

    End Function

    ''' <summary>
    ''' A Literal writes its Text into the page as raw markup, so "&lt;br /&gt;" puts the value on
    ''' its own line below the title. The next builder does the same after the value.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlBreakAfterTitle() As Global.System.Web.UI.WebControls.Literal

        Dim __ctrl As Global.System.Web.UI.WebControls.Literal

        __ctrl = New Global.System.Web.UI.WebControls.Literal

        Me.BreakAfterTitle = __ctrl

        __ctrl.ID = "BreakAfterTitle"

        __ctrl.Text = "<br />"

        Return __ctrl

    End Function

    ''' <summary>
    ''' Bold is set after ApplyStyleSheetSkin, so the value always renders bold, even if a skin sets
    ''' a different weight.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlValueLabel() As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label

        __ctrl = New Global.System.Web.UI.WebControls.Label

        Me.ValueLabel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "ValueLabel"

        __ctrl.Font.Bold = true

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlBreakAfterValue() As Global.System.Web.UI.WebControls.Literal

        Dim __ctrl As Global.System.Web.UI.WebControls.Literal

        __ctrl = New Global.System.Web.UI.WebControls.Literal

        Me.BreakAfterValue = __ctrl

        __ctrl.ID = "BreakAfterValue"

        __ctrl.Text = "<br />"

        Return __ctrl

    End Function

    ''' <summary>
    ''' The label gets only its skin and ID here, so it renders empty and unstyled until other code
    ''' fills it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMCLabel() As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label

        __ctrl = New Global.System.Web.UI.WebControls.Label

        Me.MCLabel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "MCLabel"

        Return __ctrl

    End Function

    ''' <summary>
    ''' With view state off, text put in this label in one request is not kept across a postback, so
    ''' it has to be set again on each request or it renders empty. FromArgb(102, 102, 102) has
    ''' equal red, green and blue, which is a mid grey, and the font is one step smaller than its
    ''' parent's.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlErrorMsgLabel() As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label

        __ctrl = New Global.System.Web.UI.WebControls.Label

        Me.ErrorMsgLabel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "ErrorMsgLabel"

        __ctrl.EnableViewState = false

        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Smaller

        __ctrl.ForeColor = Global.System.Drawing.Color.FromArgb(102, 102, 102)

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the inner text block. Children are added in render order: hidden field, title, break,
    ''' value, break, MC label, then error label. The fields filled by each child builder are what
    ''' the inherited code works with.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTextPanel() As Global.System.Web.UI.WebControls.Panel

        Dim __ctrl As Global.System.Web.UI.WebControls.Panel

        __ctrl = New Global.System.Web.UI.WebControls.Panel

        Me.TextPanel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "TextPanel"

        __ctrl.EnableViewState = true

        ' The raw style attribute gives 2px of padding above and below and 8px on the left and
        ' right. It is written as-is and is not merged with the Panel's own Style property.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "padding-bottom:2px; padding-top:2px; padding-left:8px; padding-right:8px")

        Dim __parser As Global.System.Web.UI.IParserAccessor

        __parser = __ctrl


        ' AddParsedSubObject adds each object to the panel's Controls collection in call order.
        ' The whitespace literals only keep the emitted markup indented and have no effect on
        ' layout.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "        "))

        Dim __ctrl1 As Global.System.Web.UI.WebControls.HiddenField

        __ctrl1 = Me.__BuildControlTagIDField

        __parser.AddParsedSubObject(__ctrl1)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "        "))

        Dim __ctrl2 As Global.System.Web.UI.WebControls.Label

        __ctrl2 = Me.__BuildControlTitleLabel

        __parser.AddParsedSubObject(__ctrl2)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "        "))

        Dim __ctrl3 As Global.System.Web.UI.WebControls.Literal

        __ctrl3 = Me.__BuildControlBreakAfterTitle

        __parser.AddParsedSubObject(__ctrl3)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "        "))

        Dim __ctrl4 As Global.System.Web.UI.WebControls.Label

        __ctrl4 = Me.__BuildControlValueLabel

        __parser.AddParsedSubObject(__ctrl4)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "        "))

        Dim __ctrl5 As Global.System.Web.UI.WebControls.Literal

        __ctrl5 = Me.__BuildControlBreakAfterValue

        __parser.AddParsedSubObject(__ctrl5)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "        "))

        Dim __ctrl6 As Global.System.Web.UI.WebControls.Label

        __ctrl6 = Me.__BuildControlMCLabel

        __parser.AddParsedSubObject(__ctrl6)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "        "))

        Dim __ctrl7 As Global.System.Web.UI.WebControls.Label

        __ctrl7 = Me.__BuildControlErrorMsgLabel

        __parser.AddParsedSubObject(__ctrl7)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("    " + vbCrLf + "    "))

        ' The panel itself is returned. Its children were already attached by the calls above.
        Return __ctrl

    End Function

    ''' <summary>
    ''' The label starts hidden and does not use view state. Anything that shows it or changes its
    ''' text lasts for one request only and must be repeated on each postback.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLastUpdateLabel() As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label

        __ctrl = New Global.System.Web.UI.WebControls.Label

        Me.LastUpdateLabel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "LastUpdateLabel"

        __ctrl.Font.Size = Global.System.Web.UI.WebControls.FontUnit.Smaller

        __ctrl.EnableViewState = false

        __ctrl.Visible = false

        Return __ctrl

    End Function

    ''' <summary>
    ''' This panel is also hidden with view state off. Since a hidden container renders none of its
    ''' children, showing the last-update text needs both this panel and LastUpdateLabel made
    ''' visible in the same request.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLastUpdatePanel() As Global.System.Web.UI.WebControls.Panel

        Dim __ctrl As Global.System.Web.UI.WebControls.Panel

        __ctrl = New Global.System.Web.UI.WebControls.Panel

        Me.LastUpdatePanel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "LastUpdatePanel"

        __ctrl.EnableViewState = false

        __ctrl.Visible = false

        Dim __parser As Global.System.Web.UI.IParserAccessor

        __parser = __ctrl


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "        "))

        Dim __ctrl1 As Global.System.Web.UI.WebControls.Label

        __ctrl1 = Me.__BuildControlLastUpdateLabel

        __parser.AddParsedSubObject(__ctrl1)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "    "))

        Return __ctrl

    End Function

    ''' <summary>
    ''' Root container for the whole display. Its Arial font and centered alignment render as styles
    ''' on the outer element, which the nested panels and labels pick up through normal CSS
    ''' inheritance. It holds TextPanel first and LastUpdatePanel below it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlMainPanel() As Global.System.Web.UI.WebControls.Panel

        Dim __ctrl As Global.System.Web.UI.WebControls.Panel

        __ctrl = New Global.System.Web.UI.WebControls.Panel

        Me.MainPanel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "MainPanel"

        __ctrl.Font.Names = New String() {"Arial"}

        __ctrl.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center

        __ctrl.EnableViewState = true

        Dim __parser As Global.System.Web.UI.IParserAccessor

        __parser = __ctrl


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "    "))

        Dim __ctrl1 As Global.System.Web.UI.WebControls.Panel

        __ctrl1 = Me.__BuildControlTextPanel

        __parser.AddParsedSubObject(__ctrl1)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf + "    "))

        Dim __ctrl2 As Global.System.Web.UI.WebControls.Panel

        __ctrl2 = Me.__BuildControlLastUpdatePanel

        __parser.AddParsedSubObject(__ctrl2)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf))

        Return __ctrl

    End Function

    ''' <summary>
    ''' Attaches MainPanel as the only non-literal child of the user control, followed by a trailing
    ''' line break literal.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As tagdisplay_ascx)

        Dim __parser As Global.System.Web.UI.IParserAccessor

        __parser = __ctrl


        Dim __ctrl1 As Global.System.Web.UI.WebControls.Panel

        __ctrl1 = Me.__BuildControlMainPanel

        __parser.AddParsedSubObject(__ctrl1)


        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl( vbCrLf))

    End Sub

    ''' <summary>
    ''' The base initialization runs first and the child tree is built after it. By the time the
    ''' inherited code handles its later page events, all the control fields have been assigned.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()

        MyBase.FrameworkInitialize()

        Me.__BuildControlTree(Me)

    End Sub

    ''' <summary>
    ''' A direct cast of the request's profile to DefaultProfile. If the profile is of any other
    ''' type, the cast throws.
    ''' </summary>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile,Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' Returning False turns off wiring of handlers by method name, such as Page_Load, so handlers
    ''' in the base class must be attached by hand.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return false
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As Global.System.Web.HttpApplication
        Get
            Return Me.Context.ApplicationInstance
        End Get
    End Property

    Private Shared __initialized As Boolean

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()


        ' Relative URLs inside this control are resolved against this path. The shared flag below
        ' is set on the first construction in the application domain and stays set for every later
        ' instance.
        MyBase.AppRelativeVirtualPath = "~/TagDisplay.ascx"

        If Not Global.ASP.tagdisplay_ascx.__initialized Then

            Global.ASP.tagdisplay_ascx.__initialized = true

        End If

    End Sub

End Class
End Namespace
