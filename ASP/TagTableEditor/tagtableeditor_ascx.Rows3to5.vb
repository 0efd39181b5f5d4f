Namespace ASP
Partial Public Class tagtableeditor_ascx
    Inherits Global.RalteLio.TagTableEditor

    ''' <summary>
    ''' Builds column 5 of row 3 as a hidden table cell that wraps its own tag display editor. Every
    ''' cell builder here follows the same order: create the cell, store it in its field, apply the
    ''' skin, set the ID and flags, build the child editor, and attach the editor.
    ''' DebuggerNonUserCode makes the debugger step over the method rather than into it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C5() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        ' The field is assigned before anything else, so the rest of the class can reach the cell
        ' by name. Only the row's cell collection receives the return value.
        Me.CellR3C5 = cell
        ' The page's stylesheet theme is applied before any explicit property is set, so the ID,
        ' Visible and BackColor values written afterwards override skin values. Calling this after
        ' them would let a skin overwrite them.
        cell.ApplyStyleSheetSkin(Me.Page)
        ' The ID is a fixed string that must stay unique among this user control's children, since
        ' client-side IDs and any FindControl lookup by name derive from it. Renaming it means
        ' keeping the field, the builder name and this string in step.
        cell.ID = "CellR3C5"
        ' A hidden cell and everything inside it is left out of the rendered HTML. The control and
        ' its editor still stay in the control tree and go through the page lifecycle, so other
        ' code can switch the cell on later without rebuilding it.
        cell.Visible = False
        ' The editor comes from its own builder, which also stores it in TagDisplayEditorR3C5.
        ' Each cell gets a fresh editor instance, so no two cells share one.
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C5()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        ' The cell is treated as a parse target, so the editor becomes one of the cell's child
        ' controls. The editor is therefore rendered inside this cell and is hidden whenever the
        ' cell is hidden.
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the tag display editor for row 3, column 6. Its only caller is the matching cell
    ''' builder, so one instance is made each time the control tree is built.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C6() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        ' The instance is stored in TagDisplayEditorR3C6 before initialization, so the field is
        ' set even if initialization throws.
        Me.TagDisplayEditorR3C6 = editor
        ' InitializeAsUserControl binds the new user control to the hosting page so it can set up
        ' its own contents when it joins the control tree. It runs on the fresh instance before
        ' the ID is assigned and before the editor is added to a cell.
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR3C6"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden cell for row 3, column 6. Apart from the column index in its ID, field and
    ''' editor, it matches the column 5 builder, so a change to one cell's setup has to be repeated
    ''' by hand in each sibling.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C6() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR3C6 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR3C6"
        ' As with every column from 5 to 12 in row 3, the cell starts hidden.
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C6()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 3, column 7 display editor. Like every display editor here, it sets no
    ''' Visible flag of its own, so whether it renders depends only on its containing cell and row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C7() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR3C7 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR3C7"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 3, column 7 cell and nests its editor in it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C7() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR3C7 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR3C7"
        cell.Visible = False
        ' The editor is built after the cell's own properties are set but before it is attached,
        ' so the editor is never a child of a half-configured cell.
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C7()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 3, column 8 display editor and records it in its field for later access by
    ''' the class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C8() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR3C8 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR3C8"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 3, column 8 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C8() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR3C8 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR3C8"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C8()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 3, column 9 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C9() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR3C9 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR3C9"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 3, column 9 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C9() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR3C9 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR3C9"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C9()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 3, column 10 display editor. The ID string carries the two-digit column
    ''' number, for example TagDisplayEditorR3C10, so IDs do not follow a fixed width.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C10() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR3C10 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR3C10"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 3, column 10 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C10() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR3C10 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR3C10"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C10()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 3, column 11 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C11() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR3C11 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR3C11"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 3, column 11 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C11() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR3C11 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR3C11"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C11()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 3, column 12 display editor, the last column of row 3.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C12() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR3C12 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR3C12"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 3, column 12 cell, the highest column index used in this row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C12() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR3C12 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR3C12"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C12()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Fills row 3's cell collection with thirteen cells, columns 0 through 12, by calling each
    ''' column's builder in ascending order. A cell's position in the collection fixes its position
    ''' in the rendered row. For example, the fourth cell added (cell3, column 3) renders as the
    ''' fourth td.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control6(ByVal __ctrl As Global.System.Web.UI.WebControls.TableCellCollection)
        Dim cell0 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR3C0()
        ' Each cell is added right after it is built. If a builder throws, the collection holds
        ' only the cells added before it.
        __ctrl.Add(cell0)
        ' cell9 to cell12 are declared here but assigned further down. Where they are declared has
        ' no effect on the order in which cells are built or added.
        Dim cell9, cell10, cell11, cell12 As Global.System.Web.UI.WebControls.TableCell
        Dim cell1 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR3C1()
        __ctrl.Add(cell1)
        Dim cell2 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR3C2()
        __ctrl.Add(cell2)
        Dim cell3 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR3C3()
        __ctrl.Add(cell3)
        Dim cell4 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR3C4()
        __ctrl.Add(cell4)
        Dim cell5 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR3C5()
        __ctrl.Add(cell5)
        Dim cell6 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR3C6()
        __ctrl.Add(cell6)
        Dim cell7 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR3C7()
        __ctrl.Add(cell7)
        Dim cell8 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR3C8()
        __ctrl.Add(cell8)
        ' Columns 9 to 12 are built and added in the same ascending order as the earlier columns,
        ' so the collection ends with column 12 at index 12.
        cell9 = Me.__BuildControlCellR3C9()
        __ctrl.Add(cell9)
        cell10 = Me.__BuildControlCellR3C10()
        __ctrl.Add(cell10)
        cell11 = Me.__BuildControlCellR3C11()
        __ctrl.Add(cell11)
        cell12 = Me.__BuildControlCellR3C12()
        __ctrl.Add(cell12)
    End Sub

    ''' <summary>
    ''' Builds row 3 as a hidden table row and then fills its cells through
    ''' __BuildControl__control6.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTableRow3() As Global.System.Web.UI.WebControls.TableRow
        Dim row As Global.System.Web.UI.WebControls.TableRow = New Global.System.Web.UI.WebControls.TableRow()
        ' The row is stored in TableRow3 so other code can show it or reach its cells later.
        Me.TableRow3 = row
        ' The skin is applied before ID and Visible, so those explicit settings win over skin
        ' values.
        row.ApplyStyleSheetSkin(Me.Page)
        row.ID = "TableRow3"
        ' While the row is hidden, none of its thirteen cells render, whatever their own Visible
        ' settings. Setting it to True later shows only the cells whose own flag is True, so
        ' columns 5 to 12 would still need to be switched on one by one.
        row.Visible = False
        ' The row's live Cells collection is passed in, so the helper adds cells directly to this
        ' row. The row's own properties are already set when the cells arrive.
        Me.__BuildControl__control6(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Creates the row editor for row 4. It differs from the display editors in type and in
    ''' carrying a row number.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableRowEditorR4() As Global.ASP.tagtableroweditor_ascx
        Dim editor As Global.ASP.tagtableroweditor_ascx = New Global.ASP.tagtableroweditor_ascx()
        Me.TagTableRowEditorR4 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagTableRowEditorR4"
        ' RowNumber is set after InitializeAsUserControl and the ID. The value 4 matches the row
        ' index used in this row's IDs, such as TableRow4 and CellR4C0, and the row 5 editor gets
        ' 5 the same way.
        editor.RowNumber = 4
        Return editor
    End Function

    ''' <summary>
    ''' Builds column 0 of row 4, the cell that holds the row editor. Unlike the display cells, it
    ''' is not hidden and has a gray background.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C0() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C0 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C0"
        ' BackColor is assigned after the skin is applied, so gray overrides any skin colour for
        ' this cell.
        cell.BackColor = Global.System.Drawing.Color.Gray
        ' The row editor, not a display editor, goes into column 0, so each row's first cell is
        ' its row editor.
        Dim editor As Global.ASP.tagtableroweditor_ascx = Me.__BuildControlTagTableRowEditorR4()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 1 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C1() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C1 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C1"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the row 4, column 1 cell. Like column 0, it never sets Visible, so it stays visible.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C1() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C1 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C1"
        ' Once TableRow4 is made visible, columns 0 and 1 render straight away. The other eleven
        ' columns, 2 to 12, stay hidden until each is switched on.
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C1()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 2 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C2() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C2 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C2"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the row 4, column 2 cell. This is the first hidden column in row 4, whereas row 3
    ''' starts hiding at column 5.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C2() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C2 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C2"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C2()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 3 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C3() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C3 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C3"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 3 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C3() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C3 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C3"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C3()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 4 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C4() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C4 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C4"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 4 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C4() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C4 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C4"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C4()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 5 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C5() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C5 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C5"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 5 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C5() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C5 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C5"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C5()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 6 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C6() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C6 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C6"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 6 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C6() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C6 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C6"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C6()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 7 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C7() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C7 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C7"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 7 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C7() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C7 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C7"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C7()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 8 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C8() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C8 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C8"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 8 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C8() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C8 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C8"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C8()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 9 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C9() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C9 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C9"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 9 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C9() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C9 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C9"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C9()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 10 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C10() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C10 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C10"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 10 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C10() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C10 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C10"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C10()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 11 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C11() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C11 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C11"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 11 cell around its editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C11() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C11 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C11"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C11()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 4, column 12 display editor, the last column of row 4.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR4C12() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR4C12 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR4C12"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the hidden row 4, column 12 cell, which completes row 4's thirteen columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR4C12() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR4C12 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR4C12"
        cell.Visible = False
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR4C12()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Fills row 4's cell collection in ascending column order, mirroring the row 3 helper. Column
    ''' 0 holds the row editor and columns 1 to 12 hold display editors, each at the collection
    ''' index equal to its column number.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control7(ByVal __ctrl As Global.System.Web.UI.WebControls.TableCellCollection)
        ' Column 0 is added first, so the row editor always renders as the row's leftmost cell.
        Dim cell0 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR4C0()
        __ctrl.Add(cell0)
        Dim cell9, cell10, cell11, cell12 As Global.System.Web.UI.WebControls.TableCell
        Dim cell1 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR4C1()
        __ctrl.Add(cell1)
        Dim cell2 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR4C2()
        __ctrl.Add(cell2)
        Dim cell3 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR4C3()
        __ctrl.Add(cell3)
        Dim cell4 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR4C4()
        __ctrl.Add(cell4)
        Dim cell5 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR4C5()
        __ctrl.Add(cell5)
        Dim cell6 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR4C6()
        __ctrl.Add(cell6)
        Dim cell7 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR4C7()
        __ctrl.Add(cell7)
        Dim cell8 As Global.System.Web.UI.WebControls.TableCell = Me.__BuildControlCellR4C8()
        __ctrl.Add(cell8)
        ' The remaining columns, 9 to 12, are assigned to the variables declared earlier and
        ' appended in order.
        cell9 = Me.__BuildControlCellR4C9()
        __ctrl.Add(cell9)
        cell10 = Me.__BuildControlCellR4C10()
        __ctrl.Add(cell10)
        cell11 = Me.__BuildControlCellR4C11()
        __ctrl.Add(cell11)
        cell12 = Me.__BuildControlCellR4C12()
        __ctrl.Add(cell12)
    End Sub

    ''' <summary>
    ''' Builds row 4 as a hidden table row and fills its cells through __BuildControl__control7.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTableRow4() As Global.System.Web.UI.WebControls.TableRow
        Dim row As Global.System.Web.UI.WebControls.TableRow = New Global.System.Web.UI.WebControls.TableRow()
        Me.TableRow4 = row
        row.ApplyStyleSheetSkin(Me.Page)
        row.ID = "TableRow4"
        ' Row 4 starts hidden just like row 3, so neither its visible column 0 and 1 cells nor its
        ' hidden cells render until this flag is turned on.
        row.Visible = False
        ' The cells are added after the row's own ID and visibility are set, in the same order
        ' used for row 3.
        Me.__BuildControl__control7(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Creates the row editor for row 5 and records it in TagTableRowEditorR5.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableRowEditorR5() As Global.ASP.tagtableroweditor_ascx
        Dim editor As Global.ASP.tagtableroweditor_ascx = New Global.ASP.tagtableroweditor_ascx()
        Me.TagTableRowEditorR5 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagTableRowEditorR5"
        ' RowNumber 5 matches the R5 index in this row's IDs. Each row editor carries the number
        ' of the row it sits in.
        editor.RowNumber = 5
        Return editor
    End Function

    ''' <summary>
    ''' Builds column 0 of row 5, the gray, visible cell that holds the row 5 editor, set up the
    ''' same way as row 4's column 0.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR5C0() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR5C0 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR5C0"
        ' As in row 4, the gray background is set after the skin so it takes precedence.
        cell.BackColor = Global.System.Drawing.Color.Gray
        Dim editor As Global.ASP.tagtableroweditor_ascx = Me.__BuildControlTagTableRowEditorR5()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 5, column 1 display editor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR5C1() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR5C1 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR5C1"
        Return editor
    End Function

    ''' <summary>
    ''' Builds the row 5, column 1 cell. It sets no Visible flag, so like row 4's column 1 it stays
    ''' visible whenever its row is shown.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR5C1() As Global.System.Web.UI.WebControls.TableCell
        Dim cell As Global.System.Web.UI.WebControls.TableCell = New Global.System.Web.UI.WebControls.TableCell()
        Me.CellR5C1 = cell
        cell.ApplyStyleSheetSkin(Me.Page)
        cell.ID = "CellR5C1"
        Dim editor As Global.ASP.tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR5C1()
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(editor)
        Return cell
    End Function

    ''' <summary>
    ''' Creates the row 5, column 2 display editor. It carries no visibility of its own, so whether
    ''' it shows depends on the cell and row that contain it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR5C2() As Global.ASP.tagdisplayeditor_ascx
        Dim editor As Global.ASP.tagdisplayeditor_ascx = New Global.ASP.tagdisplayeditor_ascx()
        Me.TagDisplayEditorR5C2 = editor
        editor.InitializeAsUserControl(Me.Page)
        editor.ID = "TagDisplayEditorR5C2"
        Return editor
    End Function

End Class
End Namespace
