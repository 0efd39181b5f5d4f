Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class tagtableeditor_ascx
    Inherits RalteLio.TagTableEditor

    ''' <summary>
    ''' Builds the hidden sixth row of the tag table. The row's ID and visibility are set first;
    ''' then its Cells collection goes to __BuildControl__control9, so the row exists with its final
    ''' ID before any cell is added. DebuggerNonUserCode makes the debugger step over this builder
    ''' and every builder below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTableRow6() As TableRow
        Dim row As TableRow = New TableRow()
        ' Storing the row in TableRow6 before configuring it lets other members of the class show,
        ' hide or read this row through the field instead of searching for it by ID.
        TableRow6 = row
        ' The skin is applied before ID and Visible are set. The explicit values set afterwards
        ' therefore override anything the page's style sheet theme supplies for a TableRow.
        row.ApplyStyleSheetSkin(Me.Page)
        ' The ID must stay unique among its siblings. Posted form values are matched to controls
        ' by unique IDs derived from this one, so renaming it breaks that match for its
        ' descendants.
        row.ID = "TableRow6"
        ' The row starts hidden. It renders nothing, including its cells, until code in the class
        ' sets Visible to True during the request.
        row.Visible = False
        __BuildControl__control9(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Creates the row editor that sits in column 0 of row 7 and keeps it in TagTableRowEditorR7.
    ''' Its RowNumber has to equal the row it occupies: 7 here, and 8 for the editor built for row
    ''' 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagTableRowEditorR7() As tagtableroweditor_ascx
        Dim editor As tagtableroweditor_ascx = New tagtableroweditor_ascx()
        TagTableRowEditorR7 = editor
        ' InitializeAsUserControl ties the user control to the page before any property is set.
        ' The editor is created in code rather than from markup, so this call stands in for the
        ' parser's setup.
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagTableRowEditorR7"
        ' RowNumber is the only per-row value this editor receives. If this builder is copied for
        ' another row without changing the number, two editors will both carry RowNumber 7.
        editor.RowNumber = 7
        Return editor
    End Function

    ''' <summary>
    ''' Builds column 0 of row 7. It is the only cell in the row with a background colour, and it
    ''' holds the row editor rather than a display editor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C0() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C0 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C0"
        ' Gray is assigned after the skin is applied, so it wins over any skinned BackColor and
        ' sets the row-editor column apart from the tag columns.
        cell.BackColor = System.Drawing.Color.Gray
        ' The editor is built only after the cell's own properties are set, then attached as the
        ' cell's child.
        Dim editor As tagtableroweditor_ascx = __BuildControlTagTableRowEditorR7()
        ' Casting to IParserAccessor reaches the cell's AddParsedSubObject, which places the
        ' editor among the cell's child controls just as nested markup would.
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the display editor for row 7, column 1 and keeps it in TagDisplayEditorR7C1. Unlike
    ''' the row editor it is given no row or column number, so its position is known only from its
    ''' ID and the field that holds it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C1() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C1 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C1"
        Return editor
    End Function

    ''' <summary>
    ''' Builds column 1 of row 7. Unlike columns 2 through 12, this builder never sets Visible, so
    ''' the cell is shown whenever its row is shown.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C1() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C1 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C1"
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C1()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 2. The R7C2 suffix in its ID and field name encodes row 7,
    ''' column 2, the same scheme every editor and cell here follows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C2() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C2 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C2"
        Return editor
    End Function

    ''' <summary>
    ''' Columns 2 through 12 of row 7 start hidden. If the row is made visible, by default it shows
    ''' only the gray row-editor cell and column 1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C2() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C2 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C2"
        ' Hiding the cell also hides its display editor, because a control that is not visible
        ' renders none of its children. The editor is still created and stays reachable through
        ' TagDisplayEditorR7C2.
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C2()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 3, reached through TagDisplayEditorR7C3.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C3() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C3 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C3"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden column 3 cell of row 7. CellR7C3 and TagDisplayEditorR7C3 point into the
    ''' same subtree, so revealing this column means setting Visible on the cell; the editor is
    ''' already visible by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C3() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C3 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C3"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C3()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 4, stored in TagDisplayEditorR7C4 before it is initialized.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C4() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C4 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C4"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 4 of row 7; the same skin-then-override order keeps Visible False even if a
    ''' skin sets it otherwise.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C4() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C4 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C4"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C4()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 5.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C5() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C5 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C5"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 5 of row 7. After __BuildControl__control10 runs, this cell is at index 5 of
    ''' the row's Cells collection.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C5() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C5 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C5"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C5()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 6, kept in TagDisplayEditorR7C6.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C6() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C6 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C6"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 6 of row 7, built and attached the same way as the other display cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C6() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C6 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C6"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C6()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 7.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C7() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C7 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C7"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 7 of row 7.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C7() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C7 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C7"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C7()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C8() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C8 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C8"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 8 of row 7; it is the last cell __BuildControl__control10 assigns through an
    ''' inline declaration.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C8() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C8 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C8"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C8()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 9.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C9() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C9 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C9"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 9 of row 7, held in the cell9 variable that __BuildControl__control10 declares
    ''' early.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C9() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C9 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C9"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C9()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 10. Two-digit columns use the same R7C suffix, giving the
    ''' ID TagDisplayEditorR7C10.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C10() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C10 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C10"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 10 of row 7.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C10() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C10 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C10"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C10()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 11.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C11() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C11 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C11"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 11 of row 7.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C11() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C11 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C11"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C11()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 7, column 12, the highest column built for this row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR7C12() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR7C12 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR7C12"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 12 of row 7. It is added last, so it ends up at index 12, the final slot of
    ''' the 13-cell row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR7C12() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR7C12 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR7C12"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR7C12()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Fills row 7's cell collection in column order, so each cell's index in Cells equals its
    ''' column number: Cells(0) is the gray row-editor cell and Cells(12) is CellR7C12, 13 cells in
    ''' all. Each cell is added right after it is built, so its editor is already attached when the
    ''' cell joins the row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As TableCellCollection)
        Dim cell0 As TableCell = __BuildControlCellR7C0()
        __ctrl.Add(cell0)
        ' These four variables are only declared here and assigned further down; declaring them
        ' early does not change the order in which cells are built or added.
        Dim cell9, cell10, cell11, cell12 As TableCell
        Dim cell1 As TableCell = __BuildControlCellR7C1()
        __ctrl.Add(cell1)
        Dim cell2 As TableCell = __BuildControlCellR7C2()
        __ctrl.Add(cell2)
        Dim cell3 As TableCell = __BuildControlCellR7C3()
        __ctrl.Add(cell3)
        Dim cell4 As TableCell = __BuildControlCellR7C4()
        __ctrl.Add(cell4)
        Dim cell5 As TableCell = __BuildControlCellR7C5()
        __ctrl.Add(cell5)
        Dim cell6 As TableCell = __BuildControlCellR7C6()
        __ctrl.Add(cell6)
        Dim cell7 As TableCell = __BuildControlCellR7C7()
        __ctrl.Add(cell7)
        Dim cell8 As TableCell = __BuildControlCellR7C8()
        __ctrl.Add(cell8)
        ' Columns 9 to 12 keep the same build-then-add order. Inserting a column anywhere but the
        ' end would shift the Cells index of every later column.
        cell9 = __BuildControlCellR7C9()
        __ctrl.Add(cell9)
        cell10 = __BuildControlCellR7C10()
        __ctrl.Add(cell10)
        cell11 = __BuildControlCellR7C11()
        __ctrl.Add(cell11)
        cell12 = __BuildControlCellR7C12()
        __ctrl.Add(cell12)
    End Sub

    ''' <summary>
    ''' Builds row 7, hidden by default. It hands the row's Cells collection to
    ''' __BuildControl__control10, which adds the 13 cells for columns 0 to 12.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTableRow7() As TableRow
        Dim row As TableRow = New TableRow()
        TableRow7 = row
        row.ApplyStyleSheetSkin(Me.Page)
        row.ID = "TableRow7"
        ' With Visible False on the row, none of the 13 cells render, including the two that are
        ' individually visible, until the row itself is shown.
        row.Visible = False
        __BuildControl__control10(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Row editor for row 8, built the same way as row 7's. Its RowNumber is 8 so that it carries
    ''' its own row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagTableRowEditorR8() As tagtableroweditor_ascx
        Dim editor As tagtableroweditor_ascx = New tagtableroweditor_ascx()
        TagTableRowEditorR8 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagTableRowEditorR8"
        editor.RowNumber = 8
        Return editor
    End Function

    ''' <summary>
    ''' Column 0 of row 8 mirrors CellR7C0: a gray background, left visible, holding
    ''' TagTableRowEditorR8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C0() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C0 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C0"
        cell.BackColor = System.Drawing.Color.Gray
        Dim editor As tagtableroweditor_ascx = __BuildControlTagTableRowEditorR8()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 1, stored in TagDisplayEditorR8C1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C1() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C1 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C1"
        Return editor
    End Function

    ''' <summary>
    ''' Column 1 of row 8 is, like column 1 of row 7, left visible, so whether it shows depends only
    ''' on its row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C1() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C1 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C1"
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C1()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 2.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C2() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C2 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C2"
        Return editor
    End Function

    ''' <summary>
    ''' Columns 2 and above in row 8 start hidden, exactly as in row 7, so both rows share the same
    ''' default layout.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C2() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C2 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C2"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C2()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 3.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C3() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C3 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C3"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 3 of row 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C3() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C3 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C3"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C3()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 4.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C4() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C4 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C4"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 4 of row 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C4() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C4 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C4"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C4()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 5.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C5() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C5 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C5"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 5 of row 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C5() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C5 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C5"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C5()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 6.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C6() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C6 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C6"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 6 of row 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C6() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C6 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C6"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C6()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 7.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C7() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C7 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C7"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 7 of row 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C7() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C7 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C7"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C7()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C8() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C8 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C8"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 8 of row 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C8() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C8 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C8"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C8()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 9.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C9() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C9 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C9"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 9 of row 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C9() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C9 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C9"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C9()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Display editor for row 8, column 10, kept in TagDisplayEditorR8C10.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTagDisplayEditorR8C10() As tagdisplayeditor_ascx
        Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
        TagDisplayEditorR8C10 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR8C10"
        Return editor
    End Function

    ''' <summary>
    ''' Hidden column 10 of row 8. Like every display cell from column 2 up, its editor exists and
    ''' is reachable through its field even while the cell is not rendered.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlCellR8C10() As TableCell
        Dim cell As TableCell = New TableCell()
        CellR8C10 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR8C10"
        cell.Visible = False
        Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR8C10()
        Dim accessor As IParserAccessor = cell
        accessor.AddParsedSubObject(editor)
        Return cell
    End Function
End Class
End Namespace
