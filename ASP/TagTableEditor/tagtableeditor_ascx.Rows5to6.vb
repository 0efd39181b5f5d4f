Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP

    Partial Public Class tagtableeditor_ascx
        Inherits RalteLio.TagTableEditor

        ''' <summary>
        ''' Builds a table cell that starts hidden and holds one tag display editor. The editor is
        ''' still created and attached, so its whole subtree of views, buttons and inputs exists on
        ''' each request even though the hidden cell renders none of it. ApplyStyleSheetSkin runs
        ''' before ID and Visible, so those two settings win over the skin.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C2() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C2 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C2"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C2()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' The editor is created directly rather than loaded from its file. InitializeAsUserControl
        ''' ties it to the page, and that is what triggers its own FrameworkInitialize to build the
        ''' inner display and edit views. The field is filled first so the inherited code sees the
        ''' same instance. No tag or other property is set here, only the ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C3() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C3 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C3"
            Return editor
        End Function

        ''' <summary>
        ''' The same pattern as the column 2 cell: hidden, skinned, with its editor added through
        ''' the parser as the only child.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C3() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C3"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C3()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Every editor in this row differs only in the field it fills and its ID. Both must change
        ''' together when a builder is copied, because IDs have to be unique within the naming
        ''' container.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C4() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C4 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C4"
            Return editor
        End Function

        ''' <summary>
        ''' Column 4 of row 5 starts hidden. Making it visible renders the editor it already holds.
        ''' No new controls are created for that.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C4() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C4"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C4()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Each call creates a new editor instance. Calling a builder twice would replace the
        ''' stored field with the second instance while the first stayed in whatever tree it was
        ''' added to.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C5() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C5 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C5"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 5. The cell builder calls its editor builder, so the editor
        ''' exists as soon as the cell is returned.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C5() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C5"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C5()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Same setup as the other editor builders: construct, store in the field, tie to the page,
        ''' then set the ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C6() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C6 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C6"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 6, built the same way as its neighbours.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C6() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C6"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C6()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' The ID is set after InitializeAsUserControl. The editor's child tree is already built at
        ''' that point, and its client IDs are worked out later from this ID under the table
        ''' editor's naming container.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C7() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C7 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C7"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 7. A hidden cell renders nothing, but the controls it holds still
        ''' take part in the page lifecycle.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C7() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C7"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C7()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Editor for column 8 of row 5, set up with no properties beyond its ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C8() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C8 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C8"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 8, following the same order of skin, ID, visibility, then child.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C8() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C8 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C8"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C8()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Editor for column 9. The three-step setup order is the same across all the editor
        ''' builders in this file.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C9() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C9 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C9"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 9.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C9() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C9"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C9()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Editor for column 10 of row 5.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C10() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C10 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C10"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 10. Its editor is added through IParserAccessor, which puts it in
        ''' the cell's Controls collection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C10() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C10"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C10()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Editor for column 11 of row 5.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C11() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C11 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C11"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 11.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C11() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C11"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C11()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Editor for column 12, the last column of row 5.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR5C12() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR5C12 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR5C12"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 12, the last one added to the row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR5C12() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR5C12 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C12"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR5C12()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Fills row 5's cell collection in column order from 0 to 12, 13 cells in all. The order
        ''' of the Add calls is the rendered column order, so moving a call moves that cell to a
        ''' different column position.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As TableCellCollection)
            Dim cell0 As TableCell = __BuildControlCellR5C0()
            __ctrl.Add(cell0)
            Dim cell9, cell10, cell11, cell12 As TableCell
            Dim cell1 As TableCell = __BuildControlCellR5C1()
            __ctrl.Add(cell1)
            Dim cell2 As TableCell = __BuildControlCellR5C2()
            __ctrl.Add(cell2)
            Dim cell3 As TableCell = __BuildControlCellR5C3()
            __ctrl.Add(cell3)
            Dim cell4 As TableCell = __BuildControlCellR5C4()
            __ctrl.Add(cell4)
            Dim cell5 As TableCell = __BuildControlCellR5C5()
            __ctrl.Add(cell5)
            Dim cell6 As TableCell = __BuildControlCellR5C6()
            __ctrl.Add(cell6)
            Dim cell7 As TableCell = __BuildControlCellR5C7()
            __ctrl.Add(cell7)
            Dim cell8 As TableCell = __BuildControlCellR5C8()
            __ctrl.Add(cell8)
            cell9 = __BuildControlCellR5C9()
            __ctrl.Add(cell9)
            cell10 = __BuildControlCellR5C10()
            __ctrl.Add(cell10)
            cell11 = __BuildControlCellR5C11()
            __ctrl.Add(cell11)
            cell12 = __BuildControlCellR5C12()
            __ctrl.Add(cell12)
        End Sub

        ''' <summary>
        ''' The row starts hidden. A hidden row renders none of its cells, so showing any column of
        ''' row 5 takes both this row and that cell set visible. The cells are put straight into
        ''' row.Cells rather than through a parser.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTableRow5() As TableRow
            Dim row As TableRow = New TableRow()
            TableRow5 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow5"
            row.Visible = False
            __BuildControl__control8(row.Cells)
            Return row
        End Function

        ''' <summary>
        ''' The row editor is given RowNumber = 6, matching the row it sits in. It is the only
        ''' editor builder in this file that sets a property beyond its ID, so the two values must
        ''' be kept in step if the row is moved.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagTableRowEditorR6() As tagtableroweditor_ascx
            Dim editor As tagtableroweditor_ascx = New tagtableroweditor_ascx()
            TagTableRowEditorR6 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagTableRowEditorR6"
            editor.RowNumber = 6
            Return editor
        End Function

        ''' <summary>
        ''' The first cell of row 6 holds the row editor rather than a tag display editor. It gets a
        ''' grey background and, unlike the later cells, is not hidden.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C0() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C0 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C0"
            cell.BackColor = System.Drawing.Color.Gray
            Dim editor As tagtableroweditor_ascx = __BuildControlTagTableRowEditorR6()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C1() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C1 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C1"
            Return editor
        End Function

        ''' <summary>
        ''' This cell is not hidden, so within row 6, cells 0 and 1 start visible and cells 2 to 12
        ''' start hidden. Its editor is built like the hidden ones.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C1() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C1"
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C1()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Editor for column 2 of row 6. Row 6 uses the same construct, store, tie-to-page, then ID
        ''' order as row 5.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C2() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C2 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C2"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 2 of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C2() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C2 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C2"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C2()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C3() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C3 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C3"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 3. Every hidden cell in this row still creates its full editor
        ''' subtree.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C3() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C3"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C3()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C4() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C4 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C4"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 4 of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C4() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C4"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C4()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C5() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C5 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C5"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 5 of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C5() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C5"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C5()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C6() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C6 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C6"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 6 of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C6() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C6"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C6()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C7() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C7 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C7"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 7 of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C7() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C7"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C7()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C8() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C8 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C8"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 8 of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C8() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C8 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C8"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C8()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C9() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C9 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C9"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 9 of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C9() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C9"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C9()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C10() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C10 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C10"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 10 of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C10() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C10"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C10()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C11() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C11 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C11"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 11 of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C11() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C11"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C11()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTagDisplayEditorR6C12() As tagdisplayeditor_ascx
            Dim editor As tagdisplayeditor_ascx = New tagdisplayeditor_ascx()
            TagDisplayEditorR6C12 = editor
            editor.InitializeAsUserControl(Me.Page)
            editor.ID = "TagDisplayEditorR6C12"
            Return editor
        End Function

        ''' <summary>
        ''' Hidden cell for column 12, the last column of row 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCellR6C12() As TableCell
            Dim cell As TableCell = New TableCell()
            CellR6C12 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C12"
            cell.Visible = False
            Dim editor As tagdisplayeditor_ascx = __BuildControlTagDisplayEditorR6C12()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(editor)
            Return cell
        End Function

        ''' <summary>
        ''' Fills row 6's cell collection with 13 cells, columns 0 to 12, in the same order as row
        ''' 5. Columns 9 to 12 are declared before they are assigned, but they are added in the same
        ''' sequence, so the rendered order is unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As TableCellCollection)
            Dim cell0 As TableCell = __BuildControlCellR6C0()
            __ctrl.Add(cell0)
            Dim cell9, cell10, cell11, cell12 As TableCell
            Dim cell1 As TableCell = __BuildControlCellR6C1()
            __ctrl.Add(cell1)
            Dim cell2 As TableCell = __BuildControlCellR6C2()
            __ctrl.Add(cell2)
            Dim cell3 As TableCell = __BuildControlCellR6C3()
            __ctrl.Add(cell3)
            Dim cell4 As TableCell = __BuildControlCellR6C4()
            __ctrl.Add(cell4)
            Dim cell5 As TableCell = __BuildControlCellR6C5()
            __ctrl.Add(cell5)
            Dim cell6 As TableCell = __BuildControlCellR6C6()
            __ctrl.Add(cell6)
            Dim cell7 As TableCell = __BuildControlCellR6C7()
            __ctrl.Add(cell7)
            Dim cell8 As TableCell = __BuildControlCellR6C8()
            __ctrl.Add(cell8)
            cell9 = __BuildControlCellR6C9()
            __ctrl.Add(cell9)
            cell10 = __BuildControlCellR6C10()
            __ctrl.Add(cell10)
            cell11 = __BuildControlCellR6C11()
            __ctrl.Add(cell11)
            cell12 = __BuildControlCellR6C12()
            __ctrl.Add(cell12)
        End Sub

    End Class
End Namespace
