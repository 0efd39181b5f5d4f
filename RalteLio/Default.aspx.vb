Imports System.Web.UI

Imports System.Web.UI.WebControls

Imports RalteLio.RealtimeDB

Partial Public Class _Default
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' The error label is cleared first so that only messages from this request appear. The
    ''' facility name, the view list and the site ID then each append to it in that order.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.ErrorMsgLabel.Visible = False
        Me.ErrorMsgLabel.Text = Nothing

        ' Load the facility name.
        LoadFacilityName()

        ' Load the view list
        LoadViewList()

        ' The placeholder text is kept only if GetSiteID throws. The exception is swallowed so the
        ' rest of the page still loads.
        Dim siteID As String = "(SiteID)"
        Try
            siteID = RalteLio.RealtimeDB.DBMethods.GetSiteID()

            ' Display the SiteID while debugging
            AddErrorMsg(siteID)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub LoadViewList()
        ' Error string for any errors.
        Dim myErr As String = Nothing

        ' Pick up all the web views.
        Try
            ' myErr is passed to each load, and any non-empty text it returns is appended to the
            ' error label by AddErrorMsg. Nothing or empty text adds nothing.
            Dim uiViewRecordList As IList(Of UIViewRecord) = _
                RealtimeDB.DBMethods.LoadUIViewRecords(Page.Trace, _
                                                       RealtimeDB.DBMethods.UIViewLoadOptions.ID_Title_URL_Only, _
                                                       myErr)
            AddErrorMsg(myErr)

            Dim customWebViewDefRecordList As IList(Of CustomWebViewDefRecord) = _
                RealtimeDB.DBMethods.LoadCustomWebViewDefRecords(Page.Trace, myErr)
            AddErrorMsg(myErr)

            ' viewCount counts every record in both lists, including those with no name or title,
            ' so it can exceed the number of links built. The column split below is based on this
            ' count.
            Dim viewCount As Integer = 0
            If uiViewRecordList IsNot Nothing Then
                viewCount += uiViewRecordList.Count
            End If

            If customWebViewDefRecordList IsNot Nothing Then
                viewCount += customWebViewDefRecordList.Count
            End If

            ' UI views are added first and custom views after them, which sets the display order.
            Dim linkList As New List(Of OneLink)

            Dim firstUIView As Boolean = False
            If uiViewRecordList IsNot Nothing Then
                For Each viewDefRecord As UIViewRecord In uiViewRecordList
                    If Not String.IsNullOrEmpty(viewDefRecord.ItemName) Then
                        ' UI views link by ItemID with uiviewid, and custom views link by RecordID
                        ' with customguid. Both go to View.aspx.
                        Dim url As String = String.Format("~/View.aspx?uiviewid={0}", viewDefRecord.ItemID)
                        Dim oneLink As New OneLink()
                        oneLink.Title = viewDefRecord.ItemName
                        oneLink.URL = url
                        linkList.Add(oneLink)

                    End If
                Next
            End If

            If firstUIView Then
                literalViewsAndLinks.Text = "Views &amp; Links"
            End If

            If customWebViewDefRecordList IsNot Nothing Then
                For Each defRecord As CustomWebViewDefRecord In customWebViewDefRecordList
                    If Not String.IsNullOrEmpty(defRecord.Title) Then
                        Dim oneLink As New OneLink()
                        oneLink.Title = defRecord.Title
                        oneLink.URL = String.Format("~/View.aspx?customguid={0}", defRecord.RecordID)
                        linkList.Add(oneLink)

                    End If
                Next
            End If

            Dim targetPlaceHolder As PlaceHolder = Nothing
            Dim placeHolder1 As PlaceHolder = _
                CType(Me.form1.FindControl("uiViewListPlaceholder1"), PlaceHolder)
            Dim placeHolder2 As PlaceHolder = CType(Me.form1.FindControl("uiViewListPlaceholder2"), PlaceHolder)

            Dim columnCounter As Integer = 0
            Dim firstColumn As Boolean = True
            For Each oneLink As OneLink In linkList
                columnCounter += 1

                ' With fewer than 12 views, all links go to the first placeholder. Otherwise the
                ' first (viewCount+1)\2 links go to the first placeholder; for example, viewCount
                ' 13 puts links 1 to 7 in placeholder1 and links 8 to 13 in placeholder2.
                If columnCounter <= ((viewCount + 1) \ 2) OrElse viewCount < 12 Then
                    targetPlaceHolder = placeHolder1
                Else
                    ' The first link of the second column sets firstColumn again so that no line
                    ' break comes before it. In effect, firstColumn marks the first link in the
                    ' current placeholder.
                    If columnCounter = ((viewCount + 1) \ 2) + 1 Then
                        firstColumn = True
                    End If

                    targetPlaceHolder = placeHolder2
                End If

                ' Line breaks go only between links, never before the first link of each
                ' placeholder.
                If Not firstColumn Then
                    targetPlaceHolder.Controls.Add(New LiteralControl("<br />"))
                End If

                Dim link As New HyperLink()
                ' The title is encoded here because it becomes the link text.
                link.Text = Server.HtmlEncode(oneLink.Title)
                link.NavigateUrl = oneLink.URL
                targetPlaceHolder.Controls.Add(link)

                firstColumn = False
            Next

        Catch ex As Exception
            ' Any failure is logged and one general message is shown. Links already added to the
            ' placeholders stay there.
            Trace.Warn("Exception", "RALTELIO-0015", ex)
            Me.AddErrorMsg("Can't load view list.")

        End Try

    End Sub

    Private Sub LoadFacilityName()

        Dim defaultFacilityName As String = "{facility name}"

        ' Error string for any errors.
        Dim myErr As String = Nothing

        Try
            ' Reads the facility name from the UserConfig lookup table. A missing record or an
            ' empty value falls back to the literal default text.
            Dim recordSet As RealtimeDB.LookupRecord = RealtimeDB.DBMethods.LoadLookupRecord(Page.Trace, DBMethods.LookupTable.UserConfig, "C5LOOKUP", DBConstants.FacilityNameLookupItemName, myErr)
            AddErrorMsg(myErr)
            Dim facilityName As String
            If recordSet Is Nothing OrElse String.IsNullOrEmpty(recordSet.ItemValue) Then
                facilityName = defaultFacilityName
            Else
                facilityName = recordSet.ItemValue
            End If
            lblFacilityName.Text = facilityName
        Catch ex As Exception
            Trace.Warn("Exception", "RALTELIO-0036", ex)
            Me.AddErrorMsg("Can't load facility name.")
        End Try

    End Sub


    ''' <summary>
    ''' Adds error messages to the view's error label
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <remarks></remarks>
    Protected Sub AddErrorMsg(ByVal msg As String)
        ' Messages are joined with a line break tag, because the label's text is rendered as HTML.
        If Not String.IsNullOrEmpty(msg) Then
            If Not String.IsNullOrEmpty(ErrorMsgLabel.Text) Then
                ErrorMsgLabel.Text &= "<br />"
            End If
            ErrorMsgLabel.Text &= msg
            ErrorMsgLabel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Visibility is set once more just before rendering, so the label shows only when some message
    ''' was added during the request.
    ''' </summary>
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PreRender
        ' Handles PreRender event
        ErrorMsgLabel.Visible = Not String.IsNullOrEmpty(ErrorMsgLabel.Text)
    End Sub

    ''' <summary>
    ''' Holds the title and URL of one link, so both kinds of record can be merged into one list
    ''' before layout.
    ''' </summary>
    Private Class OneLink
        Public Title As String
        Public [URL] As String
    End Class
End Class
