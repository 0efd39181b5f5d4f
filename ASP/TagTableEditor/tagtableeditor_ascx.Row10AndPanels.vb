Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP

Partial Public Class tagtableeditor_ascx
    Inherits RalteLio.TagTableEditor

    ''' <summary>
    ''' Builds the display editor for column 8 of row 10. The DebuggerNonUserCode attribute makes
    ''' the debugger step over it, as it does for every builder here. The new instance is stored in
    ''' its field before it is configured, so the field and the child later placed in the cell are
    ''' the same object.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C8() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        Me.TagDisplayEditorR10C8 = editor
        ' Attaches the nested user control to the hosting page before its ID is set, so it
        ' initializes as a page-bound control. Me.Page must already be available when this runs.
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C8"
        Return editor
    End Function

    ''' <summary>
    ''' Builds column 8 of row 10: a hidden cell holding one display editor. Its ID must stay unique
    ''' within this user control, because the user control is the naming container for every cell
    ''' and editor built here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C8() As TableCell
        Dim cell As New TableCell()
        Me.CellR10C8 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C8"
        ' A hidden cell renders no markup, and neither does its editor. The row it sits in is
        ' hidden too, so both must be set Visible for the editor to appear.
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C8()
        Dim parser As IParserAccessor = cell
        ' Adding through IParserAccessor appends the editor to the cell's Controls, the same path
        ' markup parsing uses. The editor is the cell's only child.
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Same steps as the column 8 editor. TagDisplayEditorR10C9 ends up pointing at the control
    ''' that __BuildControlCellR10C9 places in its cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C9() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        Me.TagDisplayEditorR10C9 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C9"
        Return editor
    End Function

    ''' <summary>
    ''' Column 9 cell, hidden, wrapping the editor from __BuildControlTagDisplayEditorR10C9.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C9() As TableCell
        Dim cell As New TableCell()
        Me.CellR10C9 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C9"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C9()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Editor for column 10, built the same way as the others in this row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C10() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        Me.TagDisplayEditorR10C10 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C10"
        Return editor
    End Function

    ''' <summary>
    ''' Column 10 cell, hidden, containing the column 10 editor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C10() As TableCell
        Dim cell As New TableCell()
        Me.CellR10C10 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C10"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C10()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Editor for column 11, stored in TagDisplayEditorR10C11 before configuration.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C11() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        Me.TagDisplayEditorR10C11 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C11"
        Return editor
    End Function

    ''' <summary>
    ''' Column 11 cell, hidden, containing the column 11 editor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C11() As TableCell
        Dim cell As New TableCell()
        Me.CellR10C11 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C11"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C11()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Editor for column 12, the last column of the row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C12() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        Me.TagDisplayEditorR10C12 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C12"
        Return editor
    End Function

    ''' <summary>
    ''' Column 12 cell, hidden, containing the column 12 editor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C12() As TableCell
        Dim cell As New TableCell()
        Me.CellR10C12 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C12"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C12()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Fills row 10 with columns 0 through 12, giving 13 cells. The Add order is the rendered
    ''' column order, so C0 is leftmost and C12 rightmost. Each call creates a fresh cell and sets
    ''' its matching field as a side effect.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As TableCellCollection)
        __ctrl.Add(__BuildControlCellR10C0())
        __ctrl.Add(__BuildControlCellR10C1())
        __ctrl.Add(__BuildControlCellR10C2())
        __ctrl.Add(__BuildControlCellR10C3())
        __ctrl.Add(__BuildControlCellR10C4())
        __ctrl.Add(__BuildControlCellR10C5())
        __ctrl.Add(__BuildControlCellR10C6())
        __ctrl.Add(__BuildControlCellR10C7())
        __ctrl.Add(__BuildControlCellR10C8())
        __ctrl.Add(__BuildControlCellR10C9())
        __ctrl.Add(__BuildControlCellR10C10())
        __ctrl.Add(__BuildControlCellR10C11())
        __ctrl.Add(__BuildControlCellR10C12())
    End Sub

    ''' <summary>
    ''' Builds row 10 and stores it in TableRow10. The row's own properties are set first, and only
    ''' then are its 13 cells added.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTableRow10() As TableRow
        Dim row As New TableRow()
        Me.TableRow10 = row
        row.ApplyStyleSheetSkin(Me.Page)
        row.ID = "TableRow10"
        ' The whole row starts hidden, which hides all 13 cells regardless of their own Visible
        ' settings.
        row.Visible = False
        __BuildControl__control13(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Adds the header row followed by rows 1 to 10, 11 rows in all, from top to bottom. Inserting
    ''' a call here shifts every later row down by one.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As TableRowCollection)
        __ctrl.Add(__BuildControlHeaderRow())
        __ctrl.Add(__BuildControlTableRow1())
        __ctrl.Add(__BuildControlTableRow2())
        __ctrl.Add(__BuildControlTableRow3())
        __ctrl.Add(__BuildControlTableRow4())
        __ctrl.Add(__BuildControlTableRow5())
        __ctrl.Add(__BuildControlTableRow6())
        __ctrl.Add(__BuildControlTableRow7())
        __ctrl.Add(__BuildControlTableRow8())
        __ctrl.Add(__BuildControlTableRow9())
        __ctrl.Add(__BuildControlTableRow10())
    End Sub

    ''' <summary>
    ''' Builds the editing grid. GridLines.Both draws lines between rows and columns, and
    ''' CellPadding 8 leaves 8 pixels between each cell's border and its content. Arial is set on
    ''' the table itself.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlmyTable() As Table
        Dim tbl As New Table()
        Me.myTable = tbl
        tbl.ApplyStyleSheetSkin(Me.Page)
        tbl.ID = "myTable"
        tbl.GridLines = GridLines.Both
        tbl.CellPadding = 8
        tbl.Font.Names = New String() {"Arial"}
        __BuildControl__control2(tbl.Rows)
        Return tbl
    End Function

    ''' <summary>
    ''' The Refresh button is 80 pixels wide like the three bulk buttons beside it, so they line up
    ''' evenly. Unlike them, it is enabled from the start.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRefreshButton() As Button
        Dim btn As New Button()
        Me.RefreshButton = btn
        btn.ApplyStyleSheetSkin(Me.Page)
        btn.ID = "RefreshButton"
        btn.Text = "Refresh"
        btn.Width = New Unit(80.0, UnitType.Pixel)
        Return btn
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlEditAllButton() As Button
        Dim btn As New Button()
        Me.EditAllButton = btn
        btn.ApplyStyleSheetSkin(Me.Page)
        btn.ID = "EditAllButton"
        btn.Text = "Edit All"
        ' Edit All starts disabled, and so do OK All and Cancel All. None of the three bulk
        ' actions can be clicked until other code enables them.
        btn.Enabled = False
        btn.Width = New Unit(80.0, UnitType.Pixel)
        Return btn
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlOkAllButton() As Button
        Dim btn As New Button()
        Me.OkAllButton = btn
        btn.ApplyStyleSheetSkin(Me.Page)
        btn.ID = "OkAllButton"
        btn.Text = "OK All"
        btn.Enabled = False
        btn.Width = New Unit(80.0, UnitType.Pixel)
        Return btn
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCancelAllButton() As Button
        Dim btn As New Button()
        Me.CancelAllButton = btn
        btn.ApplyStyleSheetSkin(Me.Page)
        btn.ID = "CancelAllButton"
        btn.Text = "Cancel All"
        btn.Enabled = False
        btn.Width = New Unit(80.0, UnitType.Pixel)
        Return btn
    End Function

    ''' <summary>
    ''' Wraps the table and the four buttons. DefaultButton refers to the Refresh button by ID, so
    ''' pressing Enter in an input inside this panel submits as if Refresh were clicked. The string
    ''' must match the ID set in __BuildControlRefreshButton.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTableContainerPanel() As Panel
        Dim pnl As New Panel()
        Me.TableContainerPanel = pnl
        pnl.ApplyStyleSheetSkin(Me.Page)
        pnl.ID = "TableContainerPanel"
        pnl.DefaultButton = "RefreshButton"
        Dim parser As IParserAccessor = pnl
        ' Literal controls render verbatim. vbCrLf only adds whitespace to the HTML, while each
        ' "&nbsp; " puts a visible space between adjacent buttons.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        parser.AddParsedSubObject(__BuildControlmyTable())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf))
        parser.AddParsedSubObject(__BuildControlRefreshButton())
        parser.AddParsedSubObject(New LiteralControl("&nbsp; "))
        parser.AddParsedSubObject(__BuildControlEditAllButton())
        parser.AddParsedSubObject(New LiteralControl("&nbsp; "))
        parser.AddParsedSubObject(__BuildControlOkAllButton())
        parser.AddParsedSubObject(New LiteralControl("&nbsp; "))
        parser.AddParsedSubObject(__BuildControlCancelAllButton())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        Return pnl
    End Function

    ''' <summary>
    ''' Text box for the caption font size, 80 pixels wide. Nothing here limits what can be typed,
    ''' so code reading its Text receives whatever string was entered.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlFontSizeForTitles() As TextBox
        Dim txt As New TextBox()
        Me.FontSizeForTitles = txt
        txt.ApplyStyleSheetSkin(Me.Page)
        txt.ID = "FontSizeForTitles"
        txt.Width = New Unit(80.0, UnitType.Pixel)
        Return txt
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlFontSizeForValues() As TextBox
        Dim txt As New TextBox()
        Me.FontSizeForValues = txt
        txt.ApplyStyleSheetSkin(Me.Page)
        txt.ID = "FontSizeForValues"
        txt.Width = New Unit(80.0, UnitType.Pixel)
        Return txt
    End Function

    ''' <summary>
    ''' The tooltip says the sizes apply to all cells. This button is also the FontSizePanel
    ''' default, so Enter in either size box triggers it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSetFontSizeButton() As Button
        Dim btn As New Button()
        Me.SetFontSizeButton = btn
        btn.ApplyStyleSheetSkin(Me.Page)
        btn.ID = "SetFontSizeButton"
        btn.Text = "Set Font Sizes"
        btn.ToolTip = "Set font sizes for all cells"
        Return btn
    End Function

    ''' <summary>
    ''' AutoPostBack makes each check or uncheck submit the page immediately, without waiting for a
    ''' button. TextAlign.Left renders the label text before the box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlShowFontSizesForEachCellCheckbox() As CheckBox
        Dim chk As New CheckBox()
        Me.ShowFontSizesForEachCellCheckbox = chk
        chk.ApplyStyleSheetSkin(Me.Page)
        chk.ID = "ShowFontSizesForEachCellCheckbox"
        chk.AutoPostBack = True
        chk.Text = "Edit font sizes for each individual cell"
        chk.TextAlign = TextAlign.Left
        Return chk
    End Function

    ''' <summary>
    ''' Holds the font-size controls. FontUnit.Smaller makes the text one step smaller than the
    ''' surrounding text, and the 400 pixel width bounds its lines.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlFontSizePanel() As Panel
        Dim pnl As New Panel()
        Me.FontSizePanel = pnl
        pnl.ApplyStyleSheetSkin(Me.Page)
        pnl.ID = "FontSizePanel"
        pnl.Font.Names = New String() {"Arial"}
        pnl.Width = New Unit(400.0, UnitType.Pixel)
        pnl.Font.Size = FontUnit.Smaller
        ' Enter pressed in either text box in this panel submits through SetFontSizeButton rather
        ' than Refresh, because each panel names its own default button.
        pnl.DefaultButton = "SetFontSizeButton"
        Dim parser As IParserAccessor = pnl
        parser.AddParsedSubObject(New LiteralControl("Font size for captions&nbsp; "))
        parser.AddParsedSubObject(__BuildControlFontSizeForTitles())
        ' The literal carries real <br /> markup, which puts the values caption and box on a new
        ' line below the captions box.
        parser.AddParsedSubObject(New LiteralControl("<br />" & vbCrLf & "Font size for values&nbsp; "))
        parser.AddParsedSubObject(__BuildControlFontSizeForValues())
        parser.AddParsedSubObject(New LiteralControl("&nbsp; "))
        parser.AddParsedSubObject(__BuildControlSetFontSizeButton())
        parser.AddParsedSubObject(New LiteralControl("<br />" & vbCrLf & "    "))
        parser.AddParsedSubObject(__BuildControlShowFontSizesForEachCellCheckbox())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        Return pnl
    End Function

    ''' <summary>
    ''' Lays out the control's top level in this order: the two count fields, the table panel, a
    ''' line break, then the font-size panel. The order of AddParsedSubObject calls is the order in
    ''' which the children render.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As tagtableeditor_ascx)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(__BuildControlColCountField())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        parser.AddParsedSubObject(__BuildControlRowCountField())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf))
        parser.AddParsedSubObject(__BuildControlTableContainerPanel())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<br />" & vbCrLf))
        parser.AddParsedSubObject(__BuildControlFontSizePanel())
    End Sub

    ''' <summary>
    ''' Builds the entire child tree at framework initialization, after the base class has run its
    ''' own setup. Once this returns, every field assigned by the builders, such as myTable or
    ''' CellR10C8, refers to a live control.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        __BuildControlTree(Me)
    End Sub
End Class
End Namespace
