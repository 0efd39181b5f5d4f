Imports System.Text.RegularExpressions
Imports Xunit

<Collection("Site")>
Public Class EditorTests

    ''' <summary>
    ''' Prefix of every table editor control's form name; a cell's controls sit below it, e.g.
    ''' TagTableEditor1$TagDisplayEditorR1C1$Display_EditButton.
    ''' </summary>
    Private Const Editor As String = "TagTableEditor1$"

    ''' <summary>
    ''' The editor's shown cells (R1C1 and up) with the text each shows, e.g. "R1C1: Flow 251 HI".
    ''' </summary>
    Private Shared Function Cells(html As String) As String()
        ' Only ids numbered from 1 match, so an id such as R0C1 is skipped. The lazy match ends at
        ' the first closing td. Tags inside the cell become spaces and whitespace runs collapse,
        ' so "<span>Flow</span><b>251</b>" yields "R2C1: Flow 251".
        Return Regex.Matches(html, "<td id=""TagTableEditor1_Cell(R[1-9]\d*C[1-9]\d*)""[^>]*>(.*?)</td>", RegexOptions.Singleline).
            Select(Function(m) m.Groups(1).Value & ": " & Regex.Replace(Regex.Replace(m.Groups(2).Value, "<[^>]+>", " "), "\s+", " ").Trim()).ToArray()
    End Function

    ''' <summary>
    ''' Turns alternating name and value arguments into form fields, e.g. ("a", "1", "b", "2") gives
    ''' a=1 and b=2. A repeated name keeps its last value. An odd count throws, because the last
    ''' name has no pairs(i + 1).
    ''' </summary>
    Private Shared Function Fields(ParamArray pairs As String()) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            result(pairs(i)) = pairs(i + 1)
        Next
        Return result
    End Function

    <Fact>
    Public Sub OpensASavedViewAsSavedAndANewOneWithOneCell()
        Dim browser As New Browser()
        ' The saved record opens with its title and its two rows of three cells. The third
        ' column's cells have no tag and show the not-configured text, and the level cell shows
        ' ??? in place of a value.
        Dim html As String = browser.Open("CustomViewEditor.aspx?customguid=11111111-1111-1111-1111-111111111111")
        Assert.Equal("Display view", browser.FieldValue("TitleTextBox"))
        ' The outdated temperature also shows when it was written.
        Assert.Matches("^R1C1: Pressure cell 3.14 OK\|R1C2: Temperature cell 21.3 [0-9/: ]+\|R1C3: \(not configured\)\|" &
                       "R2C1: Flow cell 251 HI\|R2C2: Level cell \?\?\?\|R2C3: \(not configured\)$", String.Join("|", Cells(html)))
        ' The saved font sizes reach cell R1C1: 14pt for its title and bold 30pt for its value.
        Assert.Contains("TagDisplayEditorR1C1_MyTagDisplay_TitleLabel"" style=""font-size:14pt;"">", html)
        Assert.Contains("TagDisplayEditorR1C1_MyTagDisplay_ValueLabel"" style=""font-weight:bold;font-size:30pt;"">", html)

        ' A cell past the last row is left out.
        html = browser.Open("CustomViewEditor.aspx?customguid=44444444-4444-4444-4444-444444444444")
        ' Ten cells ending at R10C1 means ten rows of one column, so a stray cell beyond the last
        ' row is dropped rather than widening the grid.
        Assert.Equal(10, Cells(html).Length)
        Assert.Equal("R10C1: (not configured)", Cells(html).Last())

        ' Without a customguid the editor starts an untitled view of one unset cell.
        html = browser.Open("CustomViewEditor.aspx")
        Assert.Equal("", browser.FieldValue("TitleTextBox"))
        Assert.Equal({"R1C1: (not configured)"}, Cells(html))
    End Sub

    <Fact>
    Public Sub CellEditOffersTheTagsAndOkKeepsWhatCancelDrops()
        Dim cell As String = Editor & "TagDisplayEditorR1C1$"
        Dim browser As New Browser()
        browser.Open("CustomViewEditor.aspx")
        browser.Click(cell & "Display_EditButton")
        ' The optional selected attribute lets the pattern also match the chosen option; each
        ' option becomes "value=text", with 0 standing for no tag.
        Dim options As String() = Regex.Matches(browser.Html, "<option(?: selected=""selected"")? value=""(\d+)"">([^<]*)</option>").Select(Function(m) m.Groups(1).Value & "=" & m.Groups(2).Value).ToArray()
        Assert.Equal({"0=(none)", "1=Pressure", "2=Temperature", "3=Flow", "4=Level", "5=Speed"}, options)
        ' Choosing a tag posts back and puts its description in the caption.
        browser.PostBack(cell & "Edit_TagDropdownlist", Fields(cell & "Edit_TagDropdownlist", "3"))
        Assert.Equal("Flow", browser.FieldValue(cell & "Edit_TitleTextbox"))
        ' OK keeps the chosen tag and its caption, so the shown cell gives the Flow caption, value
        ' 251 and HI.
        browser.Click(cell & "Edit_OkButton")
        Assert.Equal({"R1C1: Flow 251 HI"}, Cells(browser.Html))

        browser.Click(cell & "Display_EditButton")
        ' The form posted with Cancel changes both the title and the tag, yet the cell still shows
        ' Flow afterwards, so Cancel drops whatever the open editor held.
        browser.Click(cell & "Edit_CancelButton", Fields(cell & "Edit_TitleTextbox", "Dropped", cell & "Edit_TagDropdownlist", "1"))
        Assert.Equal({"R1C1: Flow 251 HI"}, Cells(browser.Html))
    End Sub

    <Fact>
    Public Sub EditAllOkAllAndCancelAllActOnEveryCell()
        Dim browser As New Browser()
        browser.Open("CustomViewEditor.aspx")
        ' A new view has no cell in edit, so OK All starts disabled.
        Assert.Contains("value=""OK All"" disabled=""disabled""", browser.Html)
        ' The added column makes two cells, so Edit All opens two editors, each with its own OK
        ' button, and then disables itself.
        browser.PostBack(Editor & "AddColumnButton")
        browser.Click(Editor & "EditAllButton")
        Assert.Equal(2, Regex.Matches(browser.Html, "Edit_OkButton"" value=""OK""").Count)
        Assert.Contains("value=""Edit All"" disabled=""disabled""", browser.Html)
        ' OK All takes each open cell's posted title box and applies them all in one request.
        browser.Click(Editor & "OkAllButton", Fields(Editor & "TagDisplayEditorR1C1$Edit_TitleTextbox", "Left",
                                                      Editor & "TagDisplayEditorR1C2$Edit_TitleTextbox", "Right"))
        Assert.Equal({"R1C1: Left", "R1C2: Right"}, Cells(browser.Html))

        browser.Click(Editor & "EditAllButton")
        ' Cancel All is sent new titles for both cells, yet both keep Left and Right.
        browser.Click(Editor & "CancelAllButton", Fields(Editor & "TagDisplayEditorR1C1$Edit_TitleTextbox", "Dropped",
                                                          Editor & "TagDisplayEditorR1C2$Edit_TitleTextbox", "Dropped"))
        Assert.Equal({"R1C1: Left", "R1C2: Right"}, Cells(browser.Html))
    End Sub

    <Fact>
    Public Sub RowsAndColumnsAreAddedMovedAndDeleted()
        Dim browser As New Browser()
        browser.Open("CustomViewEditor.aspx")
        ' One added row and one added column make a 2x2 grid, filled with A to D in row order.
        browser.PostBack(Editor & "AddRowButton")
        browser.PostBack(Editor & "AddColumnButton")
        browser.Click(Editor & "EditAllButton")
        browser.Click(Editor & "OkAllButton", Fields(Editor & "TagDisplayEditorR1C1$Edit_TitleTextbox", "A", Editor & "TagDisplayEditorR1C2$Edit_TitleTextbox", "B",
                                                      Editor & "TagDisplayEditorR2C1$Edit_TitleTextbox", "C", Editor & "TagDisplayEditorR2C2$Edit_TitleTextbox", "D"))
        Assert.Equal({"R1C1: A", "R1C2: B", "R2C1: C", "R2C2: D"}, Cells(browser.Html))
        ' A cell being edited moves with its pending edit.
        browser.Click(Editor & "TagDisplayEditorR1C1$Display_EditButton")
        ' Moving column 1 right while R1C1 is open carries the unsaved title E with it, so the
        ' open editor's OK button is then found under R1C2. Row 2 swaps too: A B / C D becomes B E
        ' / D C.
        browser.PostBack(Editor & "TagTableColEditorC1$MoveRightButton", Fields(Editor & "TagDisplayEditorR1C1$Edit_TitleTextbox", "E"))
        browser.Click(Editor & "TagDisplayEditorR1C2$Edit_OkButton")
        Assert.Equal({"R1C1: B", "R1C2: E", "R2C1: D", "R2C2: C"}, Cells(browser.Html))
        ' Moving row 2 up swaps whole rows: B E / D C becomes D C / B E.
        browser.PostBack(Editor & "TagTableRowEditorR2$MoveUpButton")
        Assert.Equal({"R1C1: D", "R1C2: C", "R2C1: B", "R2C2: E"}, Cells(browser.Html))
        ' Column 2 moved left turns D C / B E into C D / E B, and row 1 moved down then gives E B
        ' / C D.
        browser.PostBack(Editor & "TagTableColEditorC2$MoveLeftButton")
        browser.PostBack(Editor & "TagTableRowEditorR1$MoveDownButton")
        Assert.Equal({"R1C1: E", "R1C2: B", "R2C1: C", "R2C2: D"}, Cells(browser.Html))
        ' Deleting column 1 leaves B over D, and deleting row 1 then leaves D alone.
        browser.PostBack(Editor & "TagTableColEditorC1$DeleteButton")
        Assert.Equal({"R1C1: B", "R2C1: D"}, Cells(browser.Html))
        browser.PostBack(Editor & "TagTableRowEditorR1$DeleteButton")
        Assert.Equal({"R1C1: D"}, Cells(browser.Html))
    End Sub

    <Fact>
    Public Sub FontSizesAreSetForAllCellsAndEachCellsOwnShowOnRequest()
        Dim cell As String = Editor & "TagDisplayEditorR1C1$"
        Dim browser As New Browser()
        browser.Open("CustomViewEditor.aspx")
        browser.Click(cell & "Display_EditButton")
        ' Tag 1, posted with OK, sets the cell to Pressure, whose value shows as 3.14 below.
        browser.Click(cell & "Edit_OkButton", Fields(cell & "Edit_TagDropdownlist", "1"))
        ' The grid-wide font size boxes are applied to every cell's title and value labels in one
        ' click.
        browser.Click(Editor & "SetFontSizeButton", Fields(Editor & "FontSizeForTitles", "20pt", Editor & "FontSizeForValues", "40pt"))
        Assert.Contains("TitleLabel"" style=""font-size:20pt;"">Pressure</span>", browser.Html)
        Assert.Contains("ValueLabel"" style=""font-weight:bold;font-size:40pt;"">3.14</span>", browser.Html)

        browser.Click(cell & "Display_EditButton")
        ' A cell's own font size box is absent from its editor until the show-each-cell checkbox
        ' is on. It then starts from the grid-wide value size of 40pt, and 50pt posted with OK
        ' overrides that one cell.
        Assert.Null(browser.FieldValue(cell & "Edit_ValueFontSize"))
        browser.PostBack(Editor & "ShowFontSizesForEachCellCheckbox", Fields(Editor & "ShowFontSizesForEachCellCheckbox", "on"))
        Assert.Equal("40pt", browser.FieldValue(cell & "Edit_ValueFontSize"))
        browser.Click(cell & "Edit_OkButton", Fields(cell & "Edit_ValueFontSize", "50pt"))
        Assert.Contains("ValueLabel"" style=""font-weight:bold;font-size:50pt;"">3.14</span>", browser.Html)
    End Sub

    <Fact>
    Public Sub SaveAndQuitWritesTheViewThatViewShows()
        Dim cell As String = Editor & "TagDisplayEditorR1C1$"
        Dim browser As New Browser()
        browser.Open("CustomViewEditor.aspx")
        browser.Click(cell & "Display_EditButton")
        ' Save ends a cell's open edit first.
        browser.PostBack(cell & "Edit_TagDropdownlist", Fields(cell & "Edit_TagDropdownlist", "5"))
        ' Save asks for confirmation first and does not write the record yet.
        browser.Click("SaveButton", Fields("TitleTextBox", "Saved and quit"))
        Assert.Contains("Save this custom view?", browser.Html)
        ' The first Yes saves and goes to the home page, whose link to the new record carries its
        ' generated GUID.
        browser.Click("ConfirmSaveYes1Button")
        Assert.Equal("/Default.aspx", browser.Url.AbsolutePath)
        Dim link As Match = Regex.Match(browser.Html, "<a href=""View.aspx\?customguid=([0-9a-f-]+)"">Saved and quit</a>")
        Assert.True(link.Success)

        Dim html As String = browser.Open("View.aspx?customguid=" & link.Groups(1).Value)
        Assert.Contains("<span id=""ViewTitleLabel"" class=""UIViewPageTitle"">Saved and quit</span>", html)
        ' The saved cell shows the Speed tag's caption and its value, 1500.250.
        Assert.Contains("_TitleLabel"">Speed</span>", html)
        Assert.Contains(">1500.250</span>", html)
        ' The new record is deleted so that other tests on the shared site see the lists as they
        ' were.
        browser.Open("CustomViewList.aspx?delete=" & link.Groups(1).Value)
        browser.Click("DeleteButton")

        ' A save that fails keeps the editor and its edits.
        browser.Open("CustomViewEditor.aspx?customguid=not-a-record")
        browser.Click("SaveButton", Fields("TitleTextBox", "Not saved"))
        browser.Click("ConfirmSaveYes1Button")
        ' The typed title is still in the box, so the page stayed in the editor after the save
        ' could not complete.
        Assert.Equal("Not saved", browser.FieldValue("TitleTextBox"))
    End Sub

    <Fact>
    Public Sub SaveAndGoBackReopensTheViewByItsRecordID()
        Dim browser As New Browser()
        browser.Open("CustomViewEditor.aspx")
        browser.Click("SaveButton")
        ' Answering No closes the question without saving and keeps the editor showing.
        browser.Click("ConfirmSaveNoButton")
        Assert.DoesNotContain("Save this custom view?", browser.Html)
        Assert.NotNull(browser.FieldValue("TitleTextBox"))
        Dim recordID As String = browser.SaveNewCustomView("")
        Assert.Matches("^[0-9a-f]{8}-", recordID)
        ' Saving with an empty title leaves the box reading "new custom view", so that default
        ' replaces an empty title.
        Assert.Equal("new custom view", browser.FieldValue("TitleTextBox"))
        ' Saved again under the same record.
        browser.Click("SaveButton", Fields("TitleTextBox", "Renamed view"))
        ' The second Yes saves and stays in the editor: the URL then holds the record's GUID, so a
        ' reload reopens the same record, and the title shows its new name.
        browser.Click("ConfirmSaveYes2Button")
        Assert.Equal("?customguid=" & recordID, browser.Url.Query)
        Assert.Equal("Renamed view", browser.FieldValue("TitleTextBox"))
        browser.Open("CustomViewList.aspx?delete=" & recordID)
        browser.Click("DeleteButton")
    End Sub

    <Fact>
    Public Sub CancelAndMainAskBeforeDiscardingChanges()
        Dim browser As New Browser()
        browser.Open("CustomViewEditor.aspx")
        ' Cancel with a changed title asks before discarding, and No returns to the editor with
        ' the typed title still in place.
        browser.Click("CancelButton", Fields("TitleTextBox", "Never saved"))
        Assert.Contains("Discard your changes to this custom view?", browser.Html)
        browser.Click("ConfirmCancelNoButton")
        Assert.Equal("Never saved", browser.FieldValue("TitleTextBox"))
        ' The Main button asks the same question; Yes goes home without saving, so the title never
        ' appears among the views.
        browser.PostBack("GoHomeButton")
        Assert.Contains("Discard your changes to this custom view?", browser.Html)
        browser.Click("ConfirmCancelYesButton")
        Assert.Equal("/Default.aspx", browser.Url.AbsolutePath)
        Assert.DoesNotContain("Never saved", browser.Html)
    End Sub

End Class
