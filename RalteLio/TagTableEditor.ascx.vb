' Manages a server-side table whose columns and rows are shown by toggling cell and row
' visibility. The visible counts are stored as text in ColCountField and RowCountField, and the
' limits come from myTable's size. The finder methods walk only visible rows and cells to collect
' editor controls, and AddColumn reveals the next column across all rows.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class TagTableEditor
    Inherits System.Web.UI.UserControl

    Public Sub New()
    End Sub

#Region "Table Manipulation Methods"

    ''' <summary>
    ''' Reads the count back from ColCountField.Value; empty or non-numeric text yields 0 rather
    ''' than an exception.
    ''' </summary>
    Private Property ColumnCount() As Integer
        Get
            Dim Result As Integer
            If Integer.TryParse(ColCountField.Value, Result) Then
                Return Result
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Integer)
            ColCountField.Value = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' One less than the first row's cell count, so five cells give a maximum of 4; it needs at
    ''' least one row.
    ''' </summary>
    Private ReadOnly Property MaxColumnCount() As Integer
        Get
            Return myTable.Rows(0).Cells.Count - 1
        End Get
    End Property

    Private Property RowCount() As Integer
        Get
            Dim Result As Integer
            If Integer.TryParse(RowCountField.Value, Result) Then
                Return Result
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Integer)
            RowCountField.Value = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' One less than the number of rows, mirroring MaxColumnCount.
    ''' </summary>
    Private ReadOnly Property MaxRowCount() As Integer
        Get
            Return myTable.Rows.Count - 1
        End Get

    End Property


    ''' <summary>
    ''' Hidden rows and cells are skipped entirely, so the controls in not-yet-added columns are
    ''' never returned; only direct children of each cell are checked.
    ''' </summary>
    Private Function FindAllTagTableEditors() As IList(Of TagDisplayEditor)
        Dim l As New List(Of TagDisplayEditor)
        For Each r As TableRow In myTable.Rows
            If r.Visible = True Then
                For Each c As TableCell In r.Cells
                    If c.Visible = True Then
                        For Each ctrl As Control In c.Controls
                            If TypeOf ctrl Is TagDisplayEditor Then
                                l.Add(CType(ctrl, TagDisplayEditor))
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Return l
    End Function


    ''' <summary>
    ''' Same visible-only walk as FindAllTagTableEditors, but matches anything implementing
    ''' ITagDisplay.
    ''' </summary>
    Private Function FindAllITagDisplays() As IList(Of ITagDisplay)
        Dim l As New List(Of ITagDisplay)
        For Each r As TableRow In myTable.Rows
            If r.Visible = True Then
                For Each c As TableCell In r.Cells
                    If c.Visible = True Then
                        For Each ctrl As Control In c.Controls
                            If TypeOf ctrl Is ITagDisplay Then
                                l.Add(CType(ctrl, ITagDisplay))
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Return l
    End Function


    ''' <summary>
    ''' An out-of-range index throws inside the Try and is only traced; both that and a cell without
    ''' an editor end at the assert and return Nothing.
    ''' </summary>
    Private Function FindTagDisplayEditor(ByVal rowIndex As Integer, ByVal colIndex As Integer) As TagDisplayEditor
        Try
            For Each ctrl As Control In myTable.Rows(rowIndex).Cells(colIndex).Controls
                If TypeOf ctrl Is TagDisplayEditor Then
                    Return CType(ctrl, TagDisplayEditor)
                End If
            Next
        Catch ex As Exception
            Trace.Warn("Exception", "RALTELIO-0030", ex)
        End Try
        Debug.Assert(False)
        Trace.Warn("Error", "RALTELIO-0031")
        Return Nothing
    End Function


    Public Sub AddColumn()
        ' The new count doubles as the cell index: with count 2 and maximum 4, count becomes 3 and
        ' Cells(3) is shown in every row; at 4 nothing changes.
        If ColumnCount < MaxColumnCount Then
            ColumnCount = ColumnCount + 1
            Dim colIndex As Integer = ColumnCount
            For Each r As TableRow In myTable.Rows
                r.Cells(colIndex).Visible = True
            Next
        End If
    End Sub


#End Region


End Class
