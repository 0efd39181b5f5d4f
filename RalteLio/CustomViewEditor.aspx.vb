' Code-behind for a page that edits one custom web view definition, made of a title and a tag
' table stored as XML. On the first request, a customguid query-string value picks the record to
' load, and without one the editor starts empty. Save and Cancel each switch MultiView1 to a
' confirmation view instead of acting at once. Confirming a save writes the record under the
' query-string ID and the configured SiteID, then redirects either home or back into the editor.
' Confirming a cancel redirects home.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports RalteLio.RealtimeDB

Public Class CustomViewEditor
    Inherits System.Web.UI.Page

#Region " Private types "
    ''' <summary>
    ''' Values follow the order of the views in MultiView1.
    ''' </summary>
    Public Enum ActiveIndex
        Editor = 0
        ConfirmSave = 1
        ConfirmCancel = 2
    End Enum
#End Region

#Region " Page load, Load from database "
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Loading only on the first request keeps a postback from overwriting the user's unsaved
        ' edits with the stored record.
        If Not Me.Page.IsPostBack Then
            MultiView1.ActiveViewIndex = ActiveIndex.Editor
            Dim guid As String = GetCustomWebViewGuidFromQueryString()
            If Not String.IsNullOrEmpty(guid) Then
                LoadFromDatabase(guid)
            End If
        End If
    End Sub

    ''' <summary>
    ''' If the load throws, the failure is only traced and the function returns False, its default
    ''' Boolean value, and the editor keeps what it showed.
    ''' </summary>
    Private Function LoadFromDatabase(ByVal viewGuid As String) As Boolean
        Try
            Dim customViewRecord = DBMethods.LoadCustomWebViewDefRecord(Me.Page.Trace, viewGuid, Nothing)
            TitleTextBox.Text = customViewRecord.Title
            TagTableEditor1.DeserializeFromXML(customViewRecord.XValue)
            Return True
        Catch ex As Exception
            Trace.Warn("Exception", String.Format("RALTELIO-0026; View={0}", viewGuid), ex)
        End Try
    End Function
#End Region

#Region " Save Button handlers "
    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' OkAll runs before the confirmation view is shown, so its effect on the tag table is in
        ' place before SaveToDatabase serializes it.
        TagTableEditor1.OkAll()
        MultiView1.ActiveViewIndex = ActiveIndex.ConfirmSave
    End Sub

    Protected Sub ConfirmSaveNoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfirmSaveNoButton.Click
        MultiView1.ActiveViewIndex = ActiveIndex.Editor
    End Sub

    ''' <summary>
    ''' If the save fails, the user stays in the editor with the current edits.
    ''' </summary>
    Protected Sub ConfirmSaveYes1Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfirmSaveYes1Button.Click
        Dim newRecID = SaveToDatabase()
        ' The editor view is set first so that, when the save returns Nothing and no redirect
        ' happens, the page comes back showing the edits.
        MultiView1.ActiveViewIndex = ActiveIndex.Editor
        If Not String.IsNullOrEmpty(newRecID) Then
            Response.Redirect("~/Default.aspx")
        End If
    End Sub

    Protected Sub ConfirmSaveYes2Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfirmSaveYes2Button.Click
        Dim recID = GetCustomWebViewGuidFromQueryString()
        Dim newRecID = SaveToDatabase()
        MultiView1.ActiveViewIndex = ActiveIndex.Editor
        If Not String.IsNullOrEmpty(newRecID) Then
            ' Reopening the editor with the returned ID lets the user keep working on the record
            ' just saved.
            Response.Redirect(String.Format("~/CustomViewEditor.aspx?customguid={0}", newRecID))
        End If
    End Sub

    Private Function SaveToDatabase() As String
        Dim customRecord As CustomWebViewDefRecord
        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim xval As String = TagTableEditor1.SerializeToXML()
            Dim recID As String = GetCustomWebViewGuidFromQueryString()
            Dim title As String = TitleTextBox.Text
            ' An empty title box is saved as "new custom view".
            If String.IsNullOrEmpty(title) Then title = "new custom view"
            customRecord = New CustomWebViewDefRecord With {.RecordID = recID, .SiteID = siteID, .ConfigClass = "C5LOOKUP-CUSTOMWEBVIEWDEF", .Title = title, .XValue = xval}
            ' A False result from the write returns Nothing, the same signal the callers get from
            ' an exception.
            If Not DBMethods.WriteCustomWebViewDefRecord(Me.Page.Trace, customRecord, Nothing) Then Return Nothing
            ' The ID is read from the record after the write, so it is whatever RecordID holds at
            ' that point.
            Return customRecord.RecordID
        Catch ex As Exception
            Trace.Warn("Exception", "RALTELIO-0027", ex)
            ' Any failure, including a failed write or a missing SiteID setting, yields Nothing.
            ' Callers treat that as "not saved".
            Return Nothing
        End Try
    End Function
#End Region

#Region " Cancel Button handlers "
    Protected Sub GoHomeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoHomeButton.Click
        ' Routing through CancelButton_Click means that going home also asks for confirmation
        ' first.
        CancelButton_Click(sender, e)
    End Sub

    Protected Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        MultiView1.ActiveViewIndex = ActiveIndex.ConfirmCancel
    End Sub

    Protected Sub ConfirmCancelYesButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfirmCancelYesButton.Click
        MultiView1.ActiveViewIndex = ActiveIndex.Editor
        Response.Redirect("~/Default.aspx")
    End Sub

    Protected Sub ConfirmCancelNoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfirmCancelNoButton.Click
        MultiView1.ActiveViewIndex = ActiveIndex.Editor
    End Sub
#End Region

#Region " Utilities "
    Private Function GetCustomWebViewGuidFromQueryString() As String
        ' Returns Nothing when the query string has no customguid, which Page_Load treats as a new
        ' view with nothing to load.
        Return Request.QueryString("customguid")
    End Function
#End Region

End Class
