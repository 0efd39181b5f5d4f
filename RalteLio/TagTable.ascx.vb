Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class TagTable
    Inherits UserControl

    Public Sub New()
        mAutoUpdateDuringPreRender = True
    End Sub

    'Use this property to turn automatic updating in the OnPreRender method on or off
    <System.Web.UI.PersistenceMode(System.Web.UI.PersistenceMode.Attribute)> _
    Public Property AutoUpdateDuringPreRender() As Boolean
        Get
            Return mAutoUpdateDuringPreRender
        End Get
        Set(ByVal value As Boolean)
            mAutoUpdateDuringPreRender = value
        End Set
    End Property
    Protected mAutoUpdateDuringPreRender As Boolean


    Private Function FindAllITagDisplays() As IList(Of ITagDisplay)

        'Create List to hold the results
        Dim myList As New List(Of ITagDisplay)

        'Iterate over the rows in our table
        For Each aRow As TableRow In Me.myTable.Rows

            'If the row is not visible, we aren't interested in it.  We skip all cells in the row.
            If aRow.Visible Then

                'Look at the cells in the row
                For Each aCell As TableCell In aRow.Cells
                    'If the cell is visible then look at the controls it holds
                    If aCell.Visible Then

                        'Iterate over the controls in the cell
                        For Each c As Control In aCell.Controls
                            'If the control is an ITagDisplay then add it to our list
                            If TypeOf (c) Is ITagDisplay Then
                                myList.Add(CType(c, ITagDisplay))
                            End If
                        Next
                    End If
                Next
            End If
        Next

        'Return the list of ITagDisplays that we generated
        Return myList

    End Function 'FindAllITagDisplays

    'FindITagDisplay finds and returns a specific ITagDisplay in the table.  It returns Nothing
    'if it was unable to find the ITagDisplay.  Nothing can be returned if the specified row
    'or col is out of bounds, if the cell is empty, or if the cell contains no ITagDisplay
    Private Function FindITagDisplay(ByVal rowIndex As Integer, ByVal colIndex As Integer) As ITagDisplay
        Try
            For Each c As Control In myTable.Rows(rowIndex).Cells(colIndex).Controls
                If TypeOf (c) Is ITagDisplay Then
                    Return CType(c, ITagDisplay)
                End If
            Next
        Catch ex As Exception
            Trace.Warn("Exception", "RALTELIO-0010", ex)
        End Try
        ' This is reached whenever the cell holds no ITagDisplay or the indexes are out of range.
        Debug.Assert(False)
        Return Nothing
    End Function

    'Find all tag displays and update each one
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PreRender
        Dim foundOutdatedTag As Boolean
        If Me.mAutoUpdateDuringPreRender Then
            ' The outdated-tag flag is discarded here.
            UpdateTagDisplays(foundOutdatedTag)
        End If
    End Sub

    Public Sub UpdateTagDisplays(ByRef foundOutdatedTag As Boolean)
        TagDisplayUpdater.UpdateTagDisplays(Me.Trace, FindAllITagDisplays(), foundOutdatedTag)
    End Sub

    Public Function DeserializeFromXML(ByVal xmlText As String) As Boolean

        Try
            Dim mySerializer As New XMLSerializer(Of TagTableDefinition)
            Dim tagTableDef As TagTableDefinition = mySerializer.DeserializeFromXML(xmlText)
            If tagTableDef IsNot Nothing Then
                'Ok, we've read an XML string and it appears to be what we want

                'First, find out how many rows and columns are contained in the table definition
                Dim maxRowNumber As Integer = -1
                Dim maxColumnNumber As Integer = -1
                For Each cellDef As TagTableCellDefinition In tagTableDef.CellData
                    If (cellDef.RowNumber > maxRowNumber) Then
                        maxRowNumber = cellDef.RowNumber
                    End If
                    If (cellDef.ColumnNumber > maxColumnNumber) Then
                        maxColumnNumber = cellDef.ColumnNumber
                    End If
                Next
                ' This is only reached with an empty CellData list.
                If (maxRowNumber = -1 OrElse maxColumnNumber = -1) Then
                    Return False
                End If

                'Hide or show all rows and cells so that the row/column structure matches the table
                'definition
                Dim i As Integer
                Dim j As Integer
                ' Every row up to the highest row number is shown with every column up to the
                ' highest column number, even where no cell is defined. For example, cells at
                ' (0,3) and (2,0) show rows 0 to 2 and columns 0 to 3, which is 12 cells. Rows and
                ' cells outside that range are hidden. An index past the table's bounds throws,
                ' and the method returns False with the earlier rows already shown.
                For i = 0 To Math.Max(maxRowNumber, Me.myTable.Rows.Count - 1)
                    Dim aRow As TableRow = Me.myTable.Rows(i)
                    aRow.Visible = (i <= maxRowNumber)
                    For j = 0 To Math.Max(maxColumnNumber, aRow.Cells.Count - 1)
                        aRow.Cells(j).Visible = (j <= maxColumnNumber)
                    Next
                Next

                'Copy XML data to tags
                For Each cellDef As TagTableCellDefinition In tagTableDef.CellData
                    ' If two definitions name the same cell, the later one wins.
                    Dim myTagDisplay As ITagDisplay = FindITagDisplay(cellDef.RowNumber, cellDef.ColumnNumber)
                    If myTagDisplay IsNot Nothing Then
                        With myTagDisplay
                            .CedarRealtimeTagID = cellDef.CedarRealtimeTagID
                            .Title = cellDef.Title
                            .TitleFontSize = cellDef.TitleFontSize
                            .ValueFontSize = cellDef.ValueFontSize
                        End With
                    End If
                Next

            End If

            ' False when deserialization yields Nothing, with nothing changed.
            Return tagTableDef IsNot Nothing

        Catch ex As Exception
            Debug.Assert(False)
            Trace.Warn("Exception", "RALTELIO-0011", ex)
        End Try
        Return False

    End Function

    Public ReadOnly Property UpdateTStamp() As Date?
        Get
            'First, find all the tags in the GTGV
            Dim myList As IList(Of ITagDisplay) = FindAllITagDisplays()

            'Determine which tag is the most recently updated and return that timestamp
            Dim highestTStamp As Date? = Date.MinValue
            For Each aTagDisplay As ITagDisplay In myList
                Dim thisTagUpdate As Date = Date.MaxValue
                ' A text that fails to parse is skipped. A parsed value whose date part is
                ' 0001-01-01 is moved to today with the same hours, minutes and seconds, and its
                ' milliseconds are dropped. For example, 0001-01-01 14:05:30 becomes today at
                ' 14:05:30.
                If Date.TryParse(aTagDisplay.LastUpdateText, thisTagUpdate) Then
                    If thisTagUpdate.Date = Date.MinValue.Date Then
                        'LastUpdateString included only a time field.  This indicates that we want to display
                        'the value inserted at that time TODAY.
                        Dim newDate As Date = Date.Now.Date
                        newDate = newDate.AddHours(thisTagUpdate.Hour)
                        newDate = newDate.AddMinutes(thisTagUpdate.Minute)
                        thisTagUpdate = newDate.AddSeconds(thisTagUpdate.Second)
                    End If
                    If (thisTagUpdate > highestTStamp) Then
                        highestTStamp = thisTagUpdate
                    End If
                End If
            Next


            ' highestTStamp will = MinValue if geTagData could not return a value for any individual tag
            ' highestTStamp will = MaxValue if a tag sent an INVALID value.  Return Nothing in this case.
            If (highestTStamp = Date.MaxValue OrElse highestTStamp = Date.MinValue) Then
                Return Nothing
            End If

            Return highestTStamp
        End Get
    End Property
End Class
