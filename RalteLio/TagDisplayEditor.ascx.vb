' Wraps a TagDisplay, MyTagDisplay, in a MultiView whose view 0 shows the display and view 1 holds
' an edit form for tag, title and font sizes. BeginEdit copies the display's current values into
' the edit controls and opens view 1. EndEdit writes them back and returns to view 0, while
' CancelEdit just returns, discarding the form. The tag dropdown is filled on first edit from
' RealtimeDB, with a "(none)" row of ID 0 in front, and the ITagDisplay members forward to
' MyTagDisplay so callers can treat the editor as a display.
Imports System.Web.UI.WebControls

Partial Public Class TagDisplayEditor
    Inherits System.Web.UI.UserControl
    Implements ITagDisplay

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' nothing to do
    End Sub

    Protected Sub Display_EditButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Display_EditButton.Click
        BeginEdit()
    End Sub


    ''' <summary>
    ''' Index 1 is the edit form opened by BeginEdit; EndEdit and CancelEdit set it back to 0.
    ''' </summary>
    Public ReadOnly Property IsInEditMode() As Boolean
        Get
            Return MyMultiview.ActiveViewIndex = 1
        End Get
    End Property

    Sub BeginEdit()

        If Edit_TagDropdownlist IsNot Nothing Then
            ' The database is read only when the dropdown has no items, so later edits reuse the
            ' list already bound.
            If Edit_TagDropdownlist.Items.Count = 0 Then
                LoadTagList()
            End If
        End If

        ' ID 0 selects index 0, the "(none)" row from LoadTagList; otherwise the item whose value
        ' equals the ID is selected, and if none matches, the previous selection is left as it
        ' was.
        If MyTagDisplay.CedarRealtimeTagID = 0 Then
            Edit_TagDropdownlist.SelectedIndex = 0
        Else
            For Each item As ListItem In Edit_TagDropdownlist.Items
                If CDbl(item.Value) = MyTagDisplay.CedarRealtimeTagID Then
                    Edit_TagDropdownlist.SelectedValue = item.Value
                    Exit For
                End If
            Next
        End If

        ' Font sizes arrive as FontUnit text from TagDisplay, e.g. "12pt", or empty when none is
        ' set, and go back through FontUnit parsing on EndEdit.
        Edit_TitleTextbox.Text = MyTagDisplay.Title
        Edit_TitleFontSize.Text = MyTagDisplay.TitleFontSize
        Edit_ValueFontSize.Text = MyTagDisplay.ValueFontSize
        MyMultiview.ActiveViewIndex = 1
    End Sub

    Protected Sub Edit_OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Edit_OkButton.Click
        EndEdit()
    End Sub

    Sub EndEdit()
        ' Picking "(none)" stores 0. TagDisplay keeps its previous font size when the text cannot
        ' be parsed, so a bad entry here is traced rather than raised.
        MyTagDisplay.CedarRealtimeTagID = CInt(Edit_TagDropdownlist.SelectedItem.Value)
        MyTagDisplay.Title = Edit_TitleTextbox.Text
        MyTagDisplay.TitleFontSize = Edit_TitleFontSize.Text
        MyTagDisplay.ValueFontSize = Edit_ValueFontSize.Text
        MyMultiview.ActiveViewIndex = 0
    End Sub

    Protected Sub ClickCancel(ByVal sender As Object, ByVal e As EventArgs) Handles Edit_CancelButton.Click
        CancelEdit()
    End Sub

    Sub CancelEdit()
        MyMultiview.ActiveViewIndex = 0
    End Sub

    Protected Sub Edit_TagDropdownlist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit_TagDropdownlist.SelectedIndexChanged
        ' Choosing a tag replaces any typed title with the tag's description; choosing "(none)"
        ' puts the text "(none)" in the title box.
        If Page.IsPostBack Then
            Edit_TitleTextbox.Text = Edit_TagDropdownlist.SelectedItem.Text
        End If
    End Sub

    Protected Sub LoadTagList()
        Dim tdef As RealtimeDB.TagDefRecord
        Dim tlist As IList(Of RealtimeDB.TagDefRecord) = _
                RealtimeDB.DBMethods.LoadAllTagDefRecords(MyBase.Page.Trace, Nothing)
        ' The sentinel row goes in at position 0 so dropdown index 0 means tag ID 0, matching
        ' BeginEdit and EndEdit; this needs the returned list to accept Insert.
        tdef = New RealtimeDB.TagDefRecord
        tdef.TagID = 0
        tdef.TagDesc = "(none)"
        tlist.Insert(0, tdef)

        Me.Edit_TagDropdownlist.DataSource = tlist
        Me.Edit_TagDropdownlist.DataValueField = "TagID"
        Me.Edit_TagDropdownlist.DataTextField = "TagDesc"
        Me.Edit_TagDropdownlist.DataBind()

    End Sub


    ''' <summary>
    ''' Hides only the font size inputs; EndEdit still copies both font size texts whether or not
    ''' the panel is visible.
    ''' </summary>
    Public Property FontSizesVisible() As Boolean
        Get
            Return Edit_FontSizePanel.Visible
        End Get
        Set(ByVal value As Boolean)
            Edit_FontSizePanel.Visible = value
        End Set
    End Property


    Public Property CedarRealtimeTagID() As Integer Implements ITagDisplay.CedarRealtimeTagID
        Get
            Return MyTagDisplay.CedarRealtimeTagID
        End Get
        Set(ByVal value As Integer)
            ' Only the display is updated, not the dropdown; the dropdown picks up the new ID on
            ' the next BeginEdit.
            MyTagDisplay.CedarRealtimeTagID = value
        End Set
    End Property

    Public Property Title() As String Implements ITagDisplay.Title
        Get
            Return MyTagDisplay.Title
        End Get
        Set(ByVal value As String)
            ' Edit_TitleTextbox is left alone, so an open edit shows the earlier title until
            ' BeginEdit runs again.
            MyTagDisplay.Title = value
        End Set
    End Property

    Public Property TitleFontSize() As String Implements ITagDisplay.TitleFontSize
        Get
            Return MyTagDisplay.TitleFontSize
        End Get
        Set(ByVal value As String)
            ' The edit textbox is updated along with the display, so an open edit shows the new
            ' size and EndEdit writes it back rather than the earlier text.
            Edit_TitleFontSize.Text = value
            MyTagDisplay.TitleFontSize = value
        End Set
    End Property

    ''' <summary>
    ''' The remaining members forward unchanged; they have no edit control, so BeginEdit, EndEdit
    ''' and CancelEdit leave them as they are.
    ''' </summary>
    Public Property ValueText() As String Implements ITagDisplay.ValueText
        Get
            Return MyTagDisplay.ValueText
        End Get
        Set(ByVal value As String)
            MyTagDisplay.ValueText = value
        End Set
    End Property


    Public Property ValueFontSize() As String Implements ITagDisplay.ValueFontSize
        Get
            Return MyTagDisplay.ValueFontSize
        End Get
        Set(ByVal value As String)
            Edit_ValueFontSize.Text = value
            MyTagDisplay.ValueFontSize = value
        End Set
    End Property

    Public Property MCText() As String Implements ITagDisplay.MCText
        Get
            Return MyTagDisplay.MCText
        End Get
        Set(ByVal value As String)
            MyTagDisplay.MCText = value
        End Set
    End Property

    Public Property MCToolTip() As String Implements ITagDisplay.MCToolTip
        Get
            Return MyTagDisplay.MCToolTip
        End Get
        Set(ByVal value As String)
            MyTagDisplay.MCToolTip = value
        End Set
    End Property

    Public Property HtmlBackcolor() As String Implements ITagDisplay.HtmlBackcolor
        Get
            Return MyTagDisplay.HtmlBackcolor
        End Get
        Set(ByVal value As String)
            MyTagDisplay.HtmlBackcolor = value
        End Set
    End Property

    Public Property HtmlForecolor() As String Implements ITagDisplay.HtmlForecolor
        Get
            Return MyTagDisplay.HtmlForecolor
        End Get
        Set(ByVal value As String)
            MyTagDisplay.HtmlForecolor = value
        End Set
    End Property

    Public Property LastUpdateText() As String Implements ITagDisplay.LastUpdateText
        Get
            Return MyTagDisplay.LastUpdateText
        End Get
        Set(ByVal value As String)
            MyTagDisplay.LastUpdateText = value
        End Set
    End Property

    Public Property IsLastUpdateOutdated() As Boolean Implements ITagDisplay.IsLastUpdateOutdated
        Get
            Return MyTagDisplay.IsLastUpdateOutdated
        End Get
        Set(ByVal value As Boolean)
            MyTagDisplay.IsLastUpdateOutdated = value
        End Set
    End Property

    Public Property ErrorMsgText() As String Implements ITagDisplay.ErrorMsgText
        Get
            Return MyTagDisplay.ErrorMsgText
        End Get
        Set(ByVal value As String)
            MyTagDisplay.ErrorMsgText = value
        End Set
    End Property


End Class
