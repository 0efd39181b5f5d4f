' Builds, in code, the control tree for rows 8 to 10 of the tag table editor grid. Each cell
' builder creates a TableCell, stores it in its field, applies the page skin, and sets its ID and
' visibility. It then calls a child builder and attaches the child through
' IParserAccessor.AddParsedSubObject. Each row builder creates a hidden TableRow, stores it, and
' passes its Cells collection to a sub that calls thirteen cell builders, columns 0 to 12,
' appending each in turn. Column 0 of rows 9 and 10 holds a gray cell with a row editor numbered
' for its row; the other columns hold tag display editors.
Imports RalteLio
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Class tagtableeditor_ascx
    Inherits RalteLio.TagTableEditor

    ''' <summary>
    ''' DebuggerNonUserCode marks this builder, like each one below, as non-user code, so a debugger
    ''' set to Just My Code steps over it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C11() As tagdisplayeditor_ascx
        ' The editor is created with New rather than loaded from markup, so the
        ' InitializeAsUserControl call below is what sets it up against the hosting page.
        Dim editor As New tagdisplayeditor_ascx()
        ' The field is assigned straight after construction, so it holds the same instance that
        ' ends up inside CellR8C11; calling this builder again would replace the field with a new
        ' editor.
        TagDisplayEditorR8C11 = editor
        editor.InitializeAsUserControl(Me.Page)
        ' The ID carries both the row, 8, and the column, 11. That keeps it distinct from every
        ' other editor built here, as ASP.NET requires for controls under one naming container.
        editor.ID = "TagDisplayEditorR8C11"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C11() As TableCell
        Dim cell As New TableCell()
        CellR8C11 = cell
        ' The skin is applied before the cell's own settings, so the ID and Visible values set on
        ' the next lines override anything the page's stylesheet theme supplies.
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C11"
        ' The cell starts hidden, and a hidden cell renders neither itself nor its editor until
        ' some code sets Visible back to True.
        cell.Visible = False
        ' The child is built only after the cell's own properties are set and the cell's field is
        ' assigned, so both fields are filled by the time this function returns.
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C11()
        ' The interface variable is needed because AddParsedSubObject is reached through
        ' IParserAccessor; the call makes the editor a child control of this cell.
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C12() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR8C12 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C12"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C12() As TableCell
        Dim cell As New TableCell()
        CellR8C12 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C12"
        ' Like column 11, column 12 of row 8 starts hidden. TableRow8 is hidden too, so this cell
        ' stays off screen until both the row and the cell are made visible.
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C12()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal cells As TableCellCollection)
        ' The builders for columns 0 to 10 of row 8 are called the same way as the two defined
        ' above, and each assigns its own field as a side effect.
        Dim cell0 As TableCell = __BuildControlCellR8C0()
        cells.Add(cell0)
        Dim cell1 As TableCell = __BuildControlCellR8C1()
        cells.Add(cell1)
        Dim cell2 As TableCell = __BuildControlCellR8C2()
        cells.Add(cell2)
        Dim cell3 As TableCell = __BuildControlCellR8C3()
        cells.Add(cell3)
        Dim cell4 As TableCell = __BuildControlCellR8C4()
        cells.Add(cell4)
        Dim cell5 As TableCell = __BuildControlCellR8C5()
        cells.Add(cell5)
        Dim cell6 As TableCell = __BuildControlCellR8C6()
        cells.Add(cell6)
        Dim cell7 As TableCell = __BuildControlCellR8C7()
        cells.Add(cell7)
        Dim cell8 As TableCell = __BuildControlCellR8C8()
        cells.Add(cell8)
        Dim cell9 As TableCell = __BuildControlCellR8C9()
        cells.Add(cell9)
        Dim cell10 As TableCell = __BuildControlCellR8C10()
        cells.Add(cell10)
        Dim cell11 As TableCell = __BuildControlCellR8C11()
        cells.Add(cell11)
        Dim cell12 As TableCell = __BuildControlCellR8C12()
        cells.Add(cell12)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlTableRow8() As TableRow
        ' The row is stored in TableRow8 before its cells exist, so the field is already set while
        ' the cell builders run.
        Dim row As New TableRow()
        TableRow8 = row
        row.ApplyStyleSheetSkin(Me.Page)
        row.ID = "TableRow8"
        ' The whole row starts hidden. A hidden parent keeps every child from rendering, so no
        ' cell of row 8 shows until TableRow8 is made visible, whatever the cell's own Visible
        ' value.
        row.Visible = False
        ' Cells are filled only after the row's ID and visibility are set. Passing row.Cells lets
        ' the builder append in place instead of returning a collection.
        __BuildControl__control11(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagTableRowEditorR9() As tagtableroweditor_ascx
        Dim rowEditor As New tagtableroweditor_ascx()
        TagTableRowEditorR9 = rowEditor
        rowEditor.InitializeAsUserControl(Me.Page)
        rowEditor.ID = "TagTableRowEditorR9"
        ' Apart from its ID, RowNumber is the only property set on the row editor; it carries the
        ' index 9 as a number, where the ID only spells it as text.
        rowEditor.RowNumber = 9
        Return rowEditor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C0() As TableCell
        Dim cell As New TableCell()
        CellR9C0 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C0"
        ' Column 0 is the only column given a color in code. The color is set after the skin, so
        ' gray wins over any skin color, and unlike columns 2 and up this cell is left visible.
        cell.BackColor = System.Drawing.Color.Gray
        ' The row editor is the only child of this cell, and CellR9C0 is the first cell the row 9
        ' fill sub appends.
        Dim rowEditor As tagtableroweditor_ascx = __BuildControlTagTableRowEditorR9()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(rowEditor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C1() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C1 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C1"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C1() As TableCell
        Dim cell As New TableCell()
        CellR9C1 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        ' No Visible line follows here. Column 1, like column 0, is left visible within its row,
        ' so showing TableRow9 reveals these two cells while columns 2 to 12 stay hidden.
        cell.ID = "CellR9C1"
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C1()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C2() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C2 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C2"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C2() As TableCell
        Dim cell As New TableCell()
        CellR9C2 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C2"
        ' From column 2 onward every cell of row 9 starts hidden, so each one has to be shown on
        ' its own after the row is shown.
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C2()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C3() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C3 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C3"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C3() As TableCell
        Dim cell As New TableCell()
        CellR9C3 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C3"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C3()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C4() As tagdisplayeditor_ascx
        ' This builder repeats the display editor pattern (construct, record the field, initialize
        ' against Me.Page, name) for row 9, column 4; only the field and ID differ.
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C4 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C4"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C4() As TableCell
        Dim cell As New TableCell()
        CellR9C4 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C4"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C4()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C5() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C5 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C5"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C5() As TableCell
        Dim cell As New TableCell()
        CellR9C5 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C5"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C5()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C6() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C6 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C6"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C6() As TableCell
        Dim cell As New TableCell()
        CellR9C6 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C6"
        ' The hidden flag applies to the cell, not the editor, so the editor keeps its default
        ' visibility and appears as soon as its cell is shown.
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C6()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C7() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C7 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C7"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C7() As TableCell
        Dim cell As New TableCell()
        CellR9C7 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C7"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C7()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C8() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C8 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C8"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C8() As TableCell
        Dim cell As New TableCell()
        CellR9C8 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C8"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C8()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C9() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C9 = editor
        editor.InitializeAsUserControl(Me.Page)
        ' The field, the builder and the ID all use the same name, TagDisplayEditorR9C9, so any
        ' control ID can be traced to the builder that made it.
        editor.ID = "TagDisplayEditorR9C9"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C9() As TableCell
        Dim cell As New TableCell()
        CellR9C9 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C9"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C9()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C10() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C10 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C10"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C10() As TableCell
        Dim cell As New TableCell()
        CellR9C10 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C10"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C10()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C11() As tagdisplayeditor_ascx
        ' Counting the row editor in column 0, row 9 ends up with thirteen cells, each holding
        ' exactly one child control.
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C11 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C11"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C11() As TableCell
        Dim cell As New TableCell()
        CellR9C11 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C11"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C11()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR9C12() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR9C12 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR9C12"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR9C12() As TableCell
        Dim cell As New TableCell()
        CellR9C12 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR9C12"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR9C12()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal cells As TableCellCollection)
        Dim cell0 As TableCell = __BuildControlCellR9C0()
        cells.Add(cell0)
        Dim cell1 As TableCell = __BuildControlCellR9C1()
        cells.Add(cell1)
        Dim cell2 As TableCell = __BuildControlCellR9C2()
        cells.Add(cell2)
        Dim cell3 As TableCell = __BuildControlCellR9C3()
        cells.Add(cell3)
        Dim cell4 As TableCell = __BuildControlCellR9C4()
        cells.Add(cell4)
        Dim cell5 As TableCell = __BuildControlCellR9C5()
        cells.Add(cell5)
        Dim cell6 As TableCell = __BuildControlCellR9C6()
        cells.Add(cell6)
        Dim cell7 As TableCell = __BuildControlCellR9C7()
        cells.Add(cell7)
        Dim cell8 As TableCell = __BuildControlCellR9C8()
        cells.Add(cell8)
        Dim cell9 As TableCell = __BuildControlCellR9C9()
        cells.Add(cell9)
        Dim cell10 As TableCell = __BuildControlCellR9C10()
        cells.Add(cell10)
        Dim cell11 As TableCell = __BuildControlCellR9C11()
        cells.Add(cell11)
        ' Column 12 is added last, so it becomes Cells(12), the final cell of row 9.
        Dim cell12 As TableCell = __BuildControlCellR9C12()
        cells.Add(cell12)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlTableRow9() As TableRow
        Dim row As New TableRow()
        ' Like TableRow8, the row is stored in its field before any child exists, and its cells
        ' are filled only after the ID and the hidden flag are set.
        TableRow9 = row
        row.ApplyStyleSheetSkin(Me.Page)
        row.ID = "TableRow9"
        row.Visible = False
        ' The cells are appended to the row's own collection, so once this returns, TableRow9
        ' holds all thirteen cells in column order.
        __BuildControl__control12(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagTableRowEditorR10() As tagtableroweditor_ascx
        Dim rowEditor As New tagtableroweditor_ascx()
        TagTableRowEditorR10 = rowEditor
        rowEditor.InitializeAsUserControl(Me.Page)
        rowEditor.ID = "TagTableRowEditorR10"
        ' The row editor for row 10 gets RowNumber 10, matching the number in its ID and field
        ' name, just as row 9's editor gets 9.
        rowEditor.RowNumber = 10
        Return rowEditor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C0() As TableCell
        Dim cell As New TableCell()
        CellR10C0 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C0"
        ' The same gray background as row 9's first cell, set after the skin so that this explicit
        ' color takes effect.
        cell.BackColor = System.Drawing.Color.Gray
        Dim rowEditor As tagtableroweditor_ascx = __BuildControlTagTableRowEditorR10()
        Dim parser As IParserAccessor = cell
        ' The row editor becomes the only child of CellR10C0 and, through it, part of row 10's
        ' first column.
        parser.AddParsedSubObject(rowEditor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C1() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR10C1 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C1"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C1() As TableCell
        Dim cell As New TableCell()
        CellR10C1 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C1"
        ' CellR10C1 was left visible on the lines above, so once its row is shown this editor
        ' renders together with the row editor in column 0.
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C1()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C2() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR10C2 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C2"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C2() As TableCell
        Dim cell As New TableCell()
        CellR10C2 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C2"
        ' As in rows 8 and 9, columns 2 and up of row 10 start hidden, so showing them takes a
        ' separate Visible change for each cell.
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C2()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C3() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR10C3 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C3"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C3() As TableCell
        Dim cell As New TableCell()
        CellR10C3 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C3"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C3()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C4() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR10C4 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C4"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C4() As TableCell
        Dim cell As New TableCell()
        CellR10C4 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C4"
        cell.Visible = False
        ' The editor for row 10, column 4 is created only after its cell is fully configured, so
        ' the order of the field assignments matches the other cells.
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C4()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C5() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR10C5 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C5"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C5() As TableCell
        Dim cell As New TableCell()
        CellR10C5 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C5"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C5()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C6() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR10C6 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C6"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C6() As TableCell
        Dim cell As New TableCell()
        CellR10C6 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C6"
        cell.Visible = False
        ' The child is built after the cell is hidden; because the editor sits inside the hidden
        ' cell, it is not rendered while that cell stays hidden.
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C6()
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR10C7() As tagdisplayeditor_ascx
        Dim editor As New tagdisplayeditor_ascx()
        TagDisplayEditorR10C7 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR10C7"
        Return editor
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCellR10C7() As TableCell
        Dim cell As New TableCell()
        CellR10C7 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR10C7"
        ' Column 7 of row 10 also starts hidden, so it needs both its row and its own Visible flag
        ' set before it appears.
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR10C7()
        Dim parser As IParserAccessor = cell
        ' Once attached, the editor belongs to CellR10C7 and is rendered, or skipped, together
        ' with that cell.
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

End Class
End Namespace
