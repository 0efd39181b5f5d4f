Imports System.Drawing

Imports System.Web.UI.WebControls

Imports RalteLio.RealtimeDB


Partial Public Class CustomViewList
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Enum of the ActiveViewIndex for the MultiView1 control.
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ViewIndex
        ''' <summary>
        ''' MainView is 0 and ConfirmDelete is 1 by default enum numbering. The order must match the
        ''' order of the views inside MultiView1, because the value is assigned straight to
        ''' ActiveViewIndex.
        ''' </summary>
        MainView
        ConfirmDelete
    End Enum

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Page_Load event
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Protected Sub Page_Load(ByVal sender As Object, _
                            ByVal e As System.EventArgs) _
    Handles Me.Load

        ' A delete value in the query string switches the page to the confirmation view and skips
        ' building the list. Without one, the main view is shown and the list is built.
        Dim loadViewList As Boolean = True

        ' Is there a "Delete" view ID setting?
        Dim webViewIDToDelete As String = Me.GetWebViewIDToDeleteFromQueryString()
        ' Any non-empty value counts and is not checked here. The same value is read again by
        ' DeleteButton_Click on the confirming postback.
        If Not String.IsNullOrEmpty(webViewIDToDelete) Then

            Me.MultiView1.ActiveViewIndex = ViewIndex.ConfirmDelete
            loadViewList = False

        End If

        If loadViewList = True Then

            Me.MultiView1.ActiveViewIndex = ViewIndex.MainView

            ' Load the web views so the user can choose what web view to edit...
            ' (Do this AFTER setting the views ActivePropertyIndex to
            ' avoid "Controls collection cannot be modified because the ControlCollection 
            ' is read-only" error.)
            Me.LoadViewList()

        End If

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' LoadViewList Method
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub LoadViewList()

        ' Error string for any errors.
        Dim myErr As String = Nothing

        ' Set up connection variable.
        Dim connection As System.Data.SqlClient.SqlConnection = Nothing

        ' Failures are only written to the trace as RALTELIO-0014, so the page still renders with
        ' whatever rows were added before the exception.
        Try
            '''''''''''''''''''''
            ' Custom views
            '''''''''''''''''''''
            ' Get the web defs in the table.
            Dim customWebViewDefRecordList As IList(Of CustomWebViewDefRecord) = _
                RealtimeDB.DBMethods.LoadCustomWebViewDefRecords(Page.Trace, myErr)


            ' If the loader returns Nothing, the For Each throws, the catch block handles it, and
            ' the table stays empty.
            For Each defRecord As CustomWebViewDefRecord In customWebViewDefRecordList
                ' Records with no title are skipped entirely, so they get no view, edit or delete
                ' links.
                If Not String.IsNullOrEmpty(defRecord.Title) Then

                    Dim newRow As New TableRow()
                    ' The row is added to the table first and then filled with three cells: the
                    ' title link, the Edit link and the Delete link.
                    Me.myTable.Rows.Add(newRow)
                    Dim currentCell As TableCell = Nothing

                    ' The title is HTML-encoded because it becomes the text of the link.
                    currentCell = Me.CreateNewCellWithHyperlink(Server.HtmlEncode(defRecord.Title), _
                                                                String.Format("~/View.aspx?customguid={0}", _
                                                                              defRecord.RecordID), Color.Black)
                    newRow.Cells.Add(currentCell)

                    currentCell = Me.CreateNewCellWithHyperlink("Edit", _
                                                                String.Format("~/CustomViewEditor.aspx?customguid={0}", _
                                                                              defRecord.RecordID), Color.Black)
                    currentCell.Font.Size = New FontUnit(FontSize.Smaller)
                    newRow.Cells.Add(currentCell)

                    ' The Delete link points back to this page with delete set to the RecordID. On
                    ' load that shows the ConfirmDelete view rather than deleting at once.
                    currentCell = Me.CreateNewCellWithHyperlink("Delete", _
                                                                String.Format("~/CustomViewList.aspx?delete={0}", _
                                                                              defRecord.RecordID), Color.Red)
                    currentCell.Font.Size = New FontUnit(FontSize.Smaller)
                    newRow.Cells.Add(currentCell)

                End If

            Next

        Catch ex As Exception
            Trace.Warn("Exception", "RALTELIO-0014", ex)

        Finally
            ' Close the connection after
            ' executing the command.
            If Not connection Is Nothing Then
                connection.Close()
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Builds a cell that holds one hyperlink; when linkColor is Nothing, the link keeps its
    ''' default colour. View state is off for both the cell and the link because LoadViewList
    ''' rebuilds them on every load that shows the main view.
    ''' </summary>
    Private Function CreateNewCellWithHyperlink(ByVal theText As String, _
                                                ByVal url As String, _
                                                ByVal linkColor As Nullable(Of Color)) As TableCell

        Dim currentCell As New TableCell()
        currentCell.EnableViewState = False
        Dim currentHyperLink As New HyperLink()
        currentHyperLink.EnableViewState = False

        currentHyperLink.Text = theText
        currentHyperLink.NavigateUrl = url
        If linkColor.HasValue Then
            currentHyperLink.ForeColor = linkColor.GetValueOrDefault
        End If

        currentCell.Controls.Add(currentHyperLink)
        Return currentCell

    End Function

    ''' <summary>
    ''' Returns Nothing when the parameter is absent, and both callers treat that like an empty
    ''' string through IsNullOrEmpty.
    ''' </summary>
    Private Function GetWebViewIDToDeleteFromQueryString() As String
        Return Request.QueryString("delete")

    End Function

    Protected Sub DeleteButton_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles DeleteButton.Click

        ' The ID is taken from the URL of the confirmation page, not from a posted field, so the
        ' delete happens only while the URL still carries the delete parameter.
        Dim customGUIDToDelete As String = Me.GetWebViewIDToDeleteFromQueryString()
        If Not String.IsNullOrEmpty(customGUIDToDelete) Then
            RealtimeDB.DBMethods.DeleteCustomWebViewDefRecord(Page.Trace, _
                                                              customGUIDToDelete, Nothing)
        End If

        ' Redirecting without the delete parameter brings the user back to the main view with a
        ' freshly loaded list.
        Response.Redirect("~/CustomViewList.aspx")

    End Sub

    Protected Sub CancelButton_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles CancelButton.Click

        ' Cancel only redirects; nothing is deleted.
        Response.Redirect("~/CustomViewList.aspx")

    End Sub

End Class
