' Handles the editing side of a grid of tag display editors. Rows and columns are added by showing
' table rows and cells that already exist, and they are deleted or moved by swapping editor
' properties between cells rather than by moving controls. Button handlers put editors into or out
' of edit mode. PreRender refreshes the displays and then decides which bulk edit buttons are
' enabled. RowCount and ColumnCount mark how many 1-based rows and columns are in use:
' serialization writes only that region to XML with 0-based indices, and deserialization resizes
' the table before copying cell values back.
Imports System.Web.UI.WebControls

Partial Public Class TagTableEditor
    Inherits System.Web.UI.UserControl

    ''' <summary>
    ''' Grows the table by one row without creating controls, by showing the first hidden row in
    ''' myTable. Only visibility changes, so a row shown again keeps whatever properties its editors
    ''' last held. At MaxRowCount nothing changes.
    ''' </summary>
    Public Sub AddRow()
        If RowCount >= MaxRowCount Then Return
        RowCount += 1

        ' Make the new row visible (it's invisible by default).
        For Each row As TableRow In myTable.Rows
            If row.Visible = False Then
                row.Visible = True
                Dim i As Integer

                ' When a row is created all child cells (all cells in the row) are initially hidden.
                ' When the table is created we must therefore set the visibility of each cell to that of the first row (cell)
                Debug.Assert(row.Cells.Count = myTable.Rows(0).Cells.Count)
                ' Row 0 acts as the template, since DeleteColumn hides its cells along with every
                ' other row's; copying its visibility gives the new row exactly the in-use
                ' columns.
                For i = 0 To row.Cells.Count - 1
                    row.Cells(i).Visible = myTable.Rows(0).Cells(i).Visible
                Next
                ' Stopping after the first hidden row means each call shows at most one row, in
                ' step with the single increment of RowCount.
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Carries the column's contents to the last in-use column by adjacent swaps, then hides that
    ''' column. Example: with ColumnCount 4, deleting 2 swaps (2,3) then (3,4); the data of column 2
    ''' ends in 4, columns 3 and 4 shift left to 2 and 3, column 4 is hidden and ColumnCount becomes
    ''' 3. The hidden cells still hold the deleted data.
    ''' </summary>
    Private Sub DeleteColumn(ByVal indexOfColToDelete As Integer)
        Debug.Assert(indexOfColToDelete >= 1 And indexOfColToDelete <= ColumnCount)

        ' deleting typically involves swapping row(s)/column(s) until the row/column to delete is at the end...then hiding the column/row
        If indexOfColToDelete < ColumnCount Then
            Dim i As Integer
            For i = indexOfColToDelete To ColumnCount - 1
                SwapColumns(i, i + 1)
            Next
        End If

        ' now operate on the last col
        Dim colToHide As Integer = ColumnCount
        Dim row As TableRow
        ' The cell index equals the column number, and row 0 is included so that the template row
        ' used by AddRow also loses the column.
        For Each row In myTable.Rows
            row.Cells(colToHide).Visible = False
        Next
        ColumnCount = ColumnCount - 1
    End Sub
    ''' <summary>
    ''' Uses the same scheme as DeleteColumn: the row's contents move down to row RowCount, which is
    ''' then hidden. myTable.Rows is indexed by row number, so deleting the last row needs no swaps.
    ''' </summary>
    Private Sub DeleteRow(ByVal indexOfRowToDelete As Integer)
        Debug.Assert(indexOfRowToDelete >= 1 And indexOfRowToDelete <= RowCount)

        ' deleting typically involves swapping row(s)/column(s) until the row/column to delete is at the end...then hiding the column/row
        If indexOfRowToDelete < RowCount Then
            Dim i As Integer
            For i = indexOfRowToDelete To RowCount - 1
                SwapRows(i, i + 1)
            Next
        End If

        myTable.Rows(RowCount).Visible = False
        RowCount = RowCount - 1
    End Sub
    ''' <summary>
    ''' Exchanges editor properties cell by cell over the in-use rows 1..RowCount only, leaving
    ''' hidden rows untouched. The controls stay in place, so FindTagDisplayEditor keeps the same
    ''' row/column mapping.
    ''' </summary>
    Private Sub SwapColumns(ByVal colIndex1 As Integer, ByVal colIndex2 As Integer)
        ' swap the tagdisplayeditor's col
        Dim row As Integer
        For row = 1 To RowCount
            TagDisplayEditorUpdater.SwapTagDisplayEditorProperties(FindTagDisplayEditor(row, colIndex1), _
                                                                   FindTagDisplayEditor(row, colIndex2))
        Next
    End Sub
    ''' <summary>
    ''' Row counterpart of SwapColumns, walking the in-use columns 1..ColumnCount.
    ''' </summary>
    Private Sub SwapRows(ByVal rowIndex1 As Integer, ByVal rowIndex2 As Integer)
        ' swap the tagdisplayeditor's row
        Dim col As Integer
        For col = 1 To ColumnCount
            TagDisplayEditorUpdater.SwapTagDisplayEditorProperties(FindTagDisplayEditor(rowIndex1, col), _
                                                                   FindTagDisplayEditor(rowIndex2, col))
        Next
    End Sub

    ''' <summary>
    ''' Runs after the postback event handlers, so the displays, button states and font-size boxes
    ''' reflect the swaps, deletions and edits made during this request.
    ''' </summary>
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PreRender
        ' we do this here so that the cblearn service always updated all the ITagDisplay properties first.
        UpdateTagDisplays() 'columns update their title based upon their top cell's tag. so this forces the columns/rows to do that

        ' this assumes that row/col/cell visibility changes, (and font-size changes) do not affect IsEditMode. I assume that is probably right:)
        EnableEditOkCancelButtons()
        ' Because this runs after SetFontSizeButton_Click, the font-size boxes are rewritten from
        ' cell R1C1, which by then holds any sizes just applied.
        UpdateFontSizeControls()
    End Sub
    Public Sub UpdateTagDisplays()
        ' The third output argument of TagDisplayUpdater.UpdateTagDisplays is received here and
        ' ignored.
        Dim dummy As Boolean
        TagDisplayUpdater.UpdateTagDisplays(Page.Trace, FindAllITagDisplays(), dummy)
    End Sub
    ''' <summary>
    ''' Enables Edit All when at least one editor is not in edit mode, and OK All and Cancel All
    ''' when at least one is. If no editors are found, all three are disabled. Example: with three
    ''' editors, one of them editing, all three buttons are enabled.
    ''' </summary>
    Protected Sub EnableEditOkCancelButtons()
        ' Some TagDisplayEditor's may be being edited: therefore enable the All control (Okay and Cancel all buttons)
        ' Some TagDisplayEditor's may not be being edited: therefore enable the EditAll control. (edit all button)
        Dim isAnyEditControlVisible As Boolean = False
        Dim isAnyEditAllButtonVisible As Boolean = False
        Dim tde As TagDisplayEditor

        For Each tde In FindAllTagTableEditors()
            isAnyEditControlVisible = isAnyEditControlVisible OrElse tde.IsInEditMode
            isAnyEditAllButtonVisible = isAnyEditAllButtonVisible OrElse (Not tde.IsInEditMode)
            ' Once both flags are True, no later editor can change them, so the scan stops early.
            If isAnyEditControlVisible AndAlso isAnyEditAllButtonVisible Then Exit For
        Next
        EditAllButton.Enabled = isAnyEditAllButtonVisible
        OkAllButton.Enabled = isAnyEditControlVisible
        CancelAllButton.Enabled = isAnyEditControlVisible
    End Sub

    Protected Sub AddColumnButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddColumnButton.Click
        AddColumn()
    End Sub

    Protected Sub AddRowButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowButton.Click
        AddRow()
    End Sub

    Protected Sub EditAllButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditAllButton.Click
        Dim tde As TagDisplayEditor

        For Each tde In FindAllTagTableEditors()
            ' BeginEdit is called only on editors not already in edit mode, so it is never called
            ' on one that is editing.
            If Not tde.IsInEditMode Then
                tde.BeginEdit()
            End If
        Next
    End Sub

    Protected Sub OkAllButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkAllButton.Click
        OkAll()
    End Sub
    ''' <summary>
    ''' Ends editing on every editor that is in edit mode; it is public so it can be called from
    ''' outside the button handler.
    ''' </summary>
    Public Sub OkAll()
        Dim tde As TagDisplayEditor

        ' Depends on the Enabled value last set by EnableEditOkCancelButtons at PreRender. If OK
        ' All was disabled then, no editor was in edit mode, so nothing is ended.
        If Not OkAllButton.Enabled Then
            Exit Sub ' updates would have been made already somehow...(via TY editor control or cblearn serializer)
        End If

        For Each tde In FindAllTagTableEditors()
            If tde.IsInEditMode Then
                tde.EndEdit()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Cancels only editors that are in edit mode; unlike OkAll, there is no Enabled guard here.
    ''' </summary>
    Protected Sub CancelAllButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelAllButton.Click
        Dim tde As TagDisplayEditor

        For Each tde In FindAllTagTableEditors()
            If tde.IsInEditMode Then
                tde.CancelEdit()
            End If
        Next
    End Sub
    ''' <summary>
    ''' The handler has no body, but the click still posts back, so Page_PreRender runs
    ''' UpdateTagDisplays and the displays are refreshed.
    ''' </summary>
    Protected Sub RefreshButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
    End Sub
    ''' <summary>
    ''' Cell R1C1 stands for the whole table: the shared title and value font-size boxes show its
    ''' sizes.
    ''' </summary>
    Protected Sub UpdateFontSizeControls()
        FontSizeForTitles.Text = TagDisplayEditorR1C1.TitleFontSize
        FontSizeForValues.Text = TagDisplayEditorR1C1.ValueFontSize
        ShowHidePerCellFontSizeControls()
    End Sub
    ''' <summary>
    ''' Applies both typed sizes to every tag display. Each text is parsed into a FontUnit and
    ''' written back through ToString, so displays receive the FontUnit's own text form. Title and
    ''' value sizes sit in separate Try blocks, so an unparsable title size is logged and skipped
    ''' while the value size is still applied.
    ''' </summary>
    Protected Sub SetFontSizeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetFontSizeButton.Click
        Dim fontSize As FontUnit
        Dim tagDisplays As IList(Of RalteLio.ITagDisplay) = FindAllITagDisplays()

        Try
            fontSize = New FontUnit(FontSizeForTitles.Text)
            For Each tagDisplay As RalteLio.ITagDisplay In tagDisplays
                tagDisplay.TitleFontSize = fontSize.ToString
            Next
        Catch ex As Exception
            Trace.Warn("Exception", "RALTELIO-00028", ex)
        End Try

        Try
            fontSize = New FontUnit(FontSizeForValues.Text)
            For Each tagDisplay As RalteLio.ITagDisplay In tagDisplays
                tagDisplay.ValueFontSize = fontSize.ToString
            Next
        Catch ex As Exception
            Trace.Warn("Exception", "RALTELIO-00029", ex)
        End Try
    End Sub

#Region "TagTableRowEditor/ColEditor's column/row event handlers"
    ''' <summary>
    ''' Returns the 1-based column number of the TagTableColEditor that raised the event, or -1 if
    ''' the sender is not one or its ColumnNumber lies outside 1..MaxColumnCount. The range is
    ''' checked against MaxColumnCount, not ColumnCount, so the number of a hidden column still
    ''' passes.
    ''' </summary>
    Private Function GetColumnIndex(ByVal sender As Object) As Integer
        Dim tableColEditor As TagTableColEditor = TryCast(sender, TagTableColEditor)
        Dim result As Integer

        Debug.Assert(Not tableColEditor Is Nothing)
        If tableColEditor Is Nothing Then Return -1

        ' This assumes the column's index is its ColumnNumber (it is).
        result = tableColEditor.ColumnNumber
        Debug.Assert(result >= 1 And result <= MaxColumnCount)
        If result < 1 OrElse result > MaxColumnCount Then Return -1

        Return result
    End Function
    ''' <summary>
    ''' Row counterpart of GetColumnIndex, checked against 1..MaxRowCount.
    ''' </summary>
    Private Function GetRowIndex(ByVal sender As Object) As Integer
        Dim tableRowEditor As TagTableRowEditor = TryCast(sender, TagTableRowEditor)
        Dim result As Integer

        Debug.Assert(Not tableRowEditor Is Nothing)
        If tableRowEditor Is Nothing Then Return -1

        ' This assumes the row's index is its RowNumber.
        result = tableRowEditor.RowNumber
        Debug.Assert(result >= 1 And result <= MaxRowCount)
        If result < 1 OrElse result > MaxRowCount Then Return -1

        Return result
    End Function
    ''' <summary>
    ''' All twelve column editors share this handler, and the sender tells which column raised the
    ''' event.
    ''' </summary>
    Private Sub Handler_DeleteColumn(ByVal sender As Object, ByVal e As System.EventArgs) Handles TagTableColEditorC1.DeleteColumn, TagTableColEditorC2.DeleteColumn, TagTableColEditorC3.DeleteColumn, TagTableColEditorC4.DeleteColumn, TagTableColEditorC5.DeleteColumn, TagTableColEditorC6.DeleteColumn, _
                                                                                    TagTableColEditorC7.DeleteColumn, TagTableColEditorC8.DeleteColumn, TagTableColEditorC9.DeleteColumn, TagTableColEditorC10.DeleteColumn, TagTableColEditorC11.DeleteColumn, TagTableColEditorC12.DeleteColumn
        Dim colIndex As Integer = GetColumnIndex(sender)
        ' A -1 from GetColumnIndex stops here; DeleteColumn further asserts that the index is
        ' within ColumnCount.
        If colIndex < 1 Then Exit Sub
        DeleteColumn(colIndex)
    End Sub

    ''' <summary>
    ''' All ten row editors share this handler, and the sender tells which row raised the event.
    ''' </summary>
    Private Sub Handler_DeleteRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles TagTableRowEditorR1.DeleteRow, _
                                                                                    TagTableRowEditorR2.DeleteRow, TagTableRowEditorR3.DeleteRow, TagTableRowEditorR4.DeleteRow, TagTableRowEditorR5.DeleteRow, TagTableRowEditorR6.DeleteRow, TagTableRowEditorR7.DeleteRow, _
                                                                                    TagTableRowEditorR8.DeleteRow, TagTableRowEditorR9.DeleteRow, TagTableRowEditorR10.DeleteRow
        Dim rowIndex As Integer = GetRowIndex(sender)
        If rowIndex < 1 Then Exit Sub
        DeleteRow(rowIndex)
    End Sub

    Private Sub Handler_MoveColumnLeft(ByVal sender As Object, ByVal e As System.EventArgs) Handles TagTableColEditorC1.MoveColumnLeft, TagTableColEditorC2.MoveColumnLeft, TagTableColEditorC3.MoveColumnLeft, TagTableColEditorC4.MoveColumnLeft, TagTableColEditorC5.MoveColumnLeft, TagTableColEditorC6.MoveColumnLeft, _
                                                                                    TagTableColEditorC7.MoveColumnLeft, TagTableColEditorC8.MoveColumnLeft, TagTableColEditorC9.MoveColumnLeft, TagTableColEditorC10.MoveColumnLeft, TagTableColEditorC11.MoveColumnLeft, TagTableColEditorC12.MoveColumnLeft
        ' 1 is the first usable column number
        Dim colIndex As Integer = GetColumnIndex(sender)
        ' This test rejects both the first column, which has no left neighbour, and the -1
        ' returned for an unrecognised sender.
        If colIndex <= 1 Then Exit Sub

        SwapColumns(colIndex, colIndex - 1)
    End Sub

    Private Sub Handler_MoveColumnRight(ByVal sender As Object, ByVal e As System.EventArgs) Handles TagTableColEditorC1.MoveColumnRight, TagTableColEditorC2.MoveColumnRight, TagTableColEditorC3.MoveColumnRight, TagTableColEditorC4.MoveColumnRight, TagTableColEditorC5.MoveColumnRight, TagTableColEditorC6.MoveColumnRight, _
                                                                                    TagTableColEditorC7.MoveColumnRight, TagTableColEditorC8.MoveColumnRight, TagTableColEditorC9.MoveColumnRight, TagTableColEditorC10.MoveColumnRight, TagTableColEditorC11.MoveColumnRight, TagTableColEditorC12.MoveColumnRight
        Dim colIndex As Integer = GetColumnIndex(sender)
        ' The last in-use column has no right neighbour, since the columns beyond ColumnCount are
        ' hidden.
        If colIndex >= ColumnCount Then Exit Sub

        SwapColumns(colIndex, colIndex + 1)
    End Sub

    Private Sub Handler_MoveRowDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles TagTableRowEditorR1.MoveRowDown, TagTableRowEditorR2.MoveRowDown, TagTableRowEditorR3.MoveRowDown, TagTableRowEditorR4.MoveRowDown, TagTableRowEditorR5.MoveRowDown, _
                                                                                    TagTableRowEditorR6.MoveRowDown, TagTableRowEditorR7.MoveRowDown, TagTableRowEditorR8.MoveRowDown, TagTableRowEditorR9.MoveRowDown, TagTableRowEditorR10.MoveRowDown
        Dim rowIndex As Integer = GetRowIndex(sender)
        ' The last in-use row has no row below it, since the rows beyond RowCount are hidden.
        If rowIndex >= RowCount Then Exit Sub

        SwapRows(rowIndex, rowIndex + 1)
    End Sub

    Private Sub Handler_MoveRowUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles TagTableRowEditorR1.MoveRowUp, TagTableRowEditorR2.MoveRowUp, TagTableRowEditorR3.MoveRowUp, TagTableRowEditorR4.MoveRowUp, TagTableRowEditorR5.MoveRowUp, _
                                                                                    TagTableRowEditorR6.MoveRowUp, TagTableRowEditorR7.MoveRowUp, TagTableRowEditorR8.MoveRowUp, TagTableRowEditorR9.MoveRowUp, TagTableRowEditorR10.MoveRowUp
        ' 1 is the first usable row number
        Dim rowIndex As Integer = GetRowIndex(sender)
        ' This test rejects both the first row and the -1 returned for an unrecognised sender.
        If rowIndex <= 1 Then Exit Sub

        SwapRows(rowIndex, rowIndex - 1)
    End Sub
#End Region

    Protected Sub ShowFontSizesForEachCellCheckbox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowFontSizesForEachCellCheckbox.CheckedChanged
        ShowHidePerCellFontSizeControls()
    End Sub
    ''' <summary>
    ''' Also called from UpdateFontSizeControls at every PreRender, so the checkbox state is
    ''' reapplied to all editors on each render.
    ''' </summary>
    Public Sub ShowHidePerCellFontSizeControls()
        Dim showFontSizeControlsOfSubControls As Boolean = ShowFontSizesForEachCellCheckbox.Checked
        Dim tde As TagDisplayEditor

        For Each tde In FindAllTagTableEditors()
            tde.FontSizesVisible = showFontSizeControlsOfSubControls
        Next
    End Sub

    ''' <summary>
    ''' Writes the in-use region, rows 1..RowCount by columns 1..ColumnCount, as one
    ''' TagTableCellDefinition per editor found, so hidden rows and columns are not saved. Returns
    ''' Nothing if serialization reports failure or throws.
    ''' </summary>
    Public Function SerializeToXML() As String
        Try
            Dim result As New TagTableDefinition
            Dim rowNumber As Integer
            Dim columnNumber As Integer

            For rowNumber = 1 To RowCount
                For columnNumber = 1 To ColumnCount
                    Dim tde As TagDisplayEditor = FindTagDisplayEditor(rowNumber, columnNumber)
                    If Not tde Is Nothing Then

                        Dim ttcd As New TagTableCellDefinition

                        ttcd.CedarRealtimeTagID = tde.CedarRealtimeTagID
                        ' Stored indices are 0-based: cell R2C3 is saved as RowNumber 1,
                        ' ColumnNumber 2, and DeserializeFromXML adds the 1 back.
                        ttcd.ColumnNumber = columnNumber - 1
                        ttcd.RowNumber = rowNumber - 1

                        ttcd.Title = tde.Title
                        ttcd.TitleFontSize = tde.TitleFontSize
                        ttcd.ValueFontSize = tde.ValueFontSize

                        result.CellData.Add(ttcd)
                    End If
                Next
            Next
            Dim ttd As New XMLSerializer(Of TagTableDefinition)(result)
            Dim resultAsText As String = Nothing
            ' The text is returned only when the serializer reports success; otherwise control
            ' falls through to Return Nothing.
            If ttd.SerializeToXML(resultAsText, XmlSerializationComment.ModificationDate, Nothing) Then Return resultAsText
        Catch ex As Exception
            Debug.Assert(False)
            Trace.Warn("Exception", "RALTELIO-0032", ex)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns False for text that yields no definition, a definition with no cells, or on an
    ''' exception. In all three cases the table is left unchanged.
    ''' </summary>
    Public Function DeserializeFromXML(ByVal xmlText As String) As Boolean
        Try
            ' make sure table is the correct size
            ' finding max #rows and max #columns.

            Dim ttds As New XMLSerializer(Of TagTableDefinition)()
            ' The text is parsed before anything is touched, so a parse that yields no definition
            ' leaves the table as it was.
            Dim tableDef As TagTableDefinition = ttds.DeserializeFromXML(xmlText)

            If Not tableDef Is Nothing Then
                ' determine the maximum row index and maximum column index.
                Dim maxDeserializedRowIndex As Integer = -1
                ' Both start at -1, meaning no cell seen yet. Example: cells at (0,0) and (2,1)
                ' give a maximum row of 2 and a maximum column of 1, so the table becomes 3 rows
                ' by 2 columns.
                Dim maxDeserializedColumnIndex As Integer = -1
                For Each ttcd As TagTableCellDefinition In tableDef.CellData
                    If ttcd.RowNumber > maxDeserializedRowIndex Then
                        maxDeserializedRowIndex = ttcd.RowNumber
                    End If
                    If ttcd.ColumnNumber > maxDeserializedColumnIndex Then
                        maxDeserializedColumnIndex = ttcd.ColumnNumber
                    End If
                Next
                If maxDeserializedRowIndex = -1 OrElse maxDeserializedColumnIndex = -1 Then
                    Return False
                End If

                ' delete/add rows until RowCount=maxDeserializedRowIndex
                ' delete/add cols until ColCount=maxDeserializedColumnIndex
                ' Both are held to the table's maximum, past which AddRow and AddColumn add
                ' nothing; cells beyond it have no editor and are skipped below.
                Dim currentRowCount As Integer = Math.Min(maxDeserializedRowIndex + 1, MaxRowCount)
                Dim currentColumnCount As Integer = Math.Min(maxDeserializedColumnIndex + 1, MaxColumnCount)
                ' Rows grow through AddRow and shrink by always deleting the last row, which needs
                ' no swaps; columns are handled the same way. The resize comes before any values
                ' are written so that every target cell is in use.
                While RowCount < currentRowCount : AddRow() : End While
                While RowCount > currentRowCount : DeleteRow(RowCount) : End While
                While ColumnCount < currentColumnCount : AddColumn() : End While
                While ColumnCount > currentColumnCount : DeleteColumn(ColumnCount) : End While

                ' update all the data for each cell
                For Each ttcd As TagTableCellDefinition In tableDef.CellData
                    Dim tde As TagDisplayEditor = FindTagDisplayEditor(ttcd.RowNumber + 1, ttcd.ColumnNumber + 1)
                    If Not tde Is Nothing Then
                        With tde
                            .CedarRealtimeTagID = ttcd.CedarRealtimeTagID
                            .Title = ttcd.Title
                            .TitleFontSize = ttcd.TitleFontSize
                            .ValueFontSize = ttcd.ValueFontSize
                        End With
                    End If
                Next
            End If
            Return tableDef IsNot Nothing
        Catch ex As Exception
            Debug.Assert(False)
            Trace.Warn("Exception", "RALTELIO-0033", ex)
        End Try
        Return False
    End Function
End Class
