' Builds the default page: it shows the facility name from a lookup record and lists UI views and
' custom web views as hyperlinks in one or two placeholder columns. Every database error message
' and caught exception goes through AddErrorMsg into a single label. Page_Load clears that label
' before loading anything, so only this request's messages are shown. PreRender then decides the
' label's final visibility from its text.
Imports RalteLio
Imports RalteLio.RealtimeDB.DBMethods
Imports RalteLio.RealtimeDB
Imports System.Web.UI
Imports System.Web.UI.WebControls


Partial Class _Default
    Inherits System.Web.UI.Page

    Private Class OneLink
        Public Title As String
        Public URL As String
    End Class

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ErrorMsgLabel.Visible = False
        ErrorMsgLabel.Text = Nothing

        LoadFacilityName()
        LoadViewList()

        Dim sSiteID As String = "(SiteID)"
        Try

            ' The site ID is passed through AddErrorMsg, so a non-empty ID appears in the message
            ' label. Any exception from GetSiteID is ignored and the page still renders.
            sSiteID = GetSiteID()
            AddErrorMsg(sSiteID)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub LoadViewList()
        Dim dbErrMsg As String = Nothing

        Try
            ' The same dbErrMsg variable is reused by both loads, so each message is reported
            ' right after its call, before the next call can overwrite it.
            Dim ViewRecords As IList(Of UIViewRecord) = LoadUIViewRecords(Page.Trace, DBMethods.UIViewLoadOptions.ID_Title_URL_Only, dbErrMsg)
            AddErrorMsg(dbErrMsg)
            Dim CustomWebViewRecords As IList(Of CustomWebViewDefRecord) = LoadCustomWebViewDefRecords(Page.Trace, dbErrMsg)
            AddErrorMsg(dbErrMsg)

            '
            ' Build list of links
            '
            Dim iViewCount As Integer = 0
            ' The column split uses this record count, which includes records later skipped for an
            ' empty title.
            If (ViewRecords IsNot Nothing) Then iViewCount += ViewRecords.Count
            If (CustomWebViewRecords IsNot Nothing) Then iViewCount += CustomWebViewRecords.Count

            Dim Links As New List(Of OneLink)

            Dim bFirst As Boolean = False

            If (ViewRecords IsNot Nothing) Then
                For Each UIView In ViewRecords

                    If Not String.IsNullOrEmpty(UIView.ItemName) Then
                        Dim URL As String = String.Format("~/View.aspx?uiviewid={0}", UIView.ItemID)

                        Dim OneLink As New OneLink With {.Title = UIView.ItemName, .URL = URL}
                        Links.Add(OneLink)

                    End If
                Next
            End If

            If bFirst Then
                literalViewsAndLinks.Text = "Views &amp; Links"
            End If

            If (CustomWebViewRecords IsNot Nothing) Then
                For Each CV In CustomWebViewRecords

                    If Not String.IsNullOrEmpty(CV.Title) Then
                        Dim OneLink As New OneLink With {.Title = CV.Title, .URL = String.Format("~/View.aspx?customguid={0}", CV.RecordID)}
                        Links.Add(OneLink)
                    End If
                Next
            End If

            Dim pPlaceHolder As PlaceHolder = Nothing
            Dim pPlaceHolder1 As PlaceHolder = form1.FindControl("uiViewListPlaceholder1")
            Dim pPlaceHolder2 As PlaceHolder = form1.FindControl("uiViewListPlaceholder2")
            Dim iPlaceCount As Integer = 0
            Dim bFirstInColumn As Boolean = True

            For Each OneLink In Links

                ' This is the 1-based position of the current link among the links actually added.
                iPlaceCount += 1

                '
                ' Below 12 views use one column, otherwise put the first half in the first column and the rest in the second
                '
                If (iPlaceCount <= ((iViewCount + 1) \ 2)) OrElse (iViewCount < 12) Then
                    ' With 13 records, (13+1)\2 = 7, so links 1 to 7 go to the first placeholder
                    ' and links 8 onward go to the second. With fewer than 12 records, every link
                    ' goes to the first placeholder.
                    pPlaceHolder = pPlaceHolder1
                Else
                    If (iPlaceCount = (((iViewCount + 1) \ 2) + 1)) Then
                        ' The first link of the second column gets no leading line break.
                        bFirstInColumn = True
                    End If
                    pPlaceHolder = pPlaceHolder2
                End If

                If Not bFirstInColumn Then
                    ' A line break separates each link from the previous one in the same column.
                    pPlaceHolder.Controls.Add(New LiteralControl("<br />"))
                End If

                '
                ' Add the link
                '
                Dim ViewLink As New HyperLink
                ' The title is HTML-encoded before being used as the link text.
                ViewLink.Text = Server.HtmlEncode(OneLink.Title)
                ViewLink.NavigateUrl = OneLink.URL
                pPlaceHolder.Controls.Add(ViewLink)

                bFirstInColumn = False
            Next

        Catch ex As Exception
            ' The exception is traced under its code, while the user sees only a generic message.
            ' Links added before the failure stay on the page.
            Trace.Warn("Exception", "RALTELIO-0015", ex)

            AddErrorMsg("Can't load view list.")
        End Try
    End Sub

    Private Sub LoadFacilityName()
        ' This default text is shown when the lookup record is missing or its value is empty.
        Dim sFacilityName As String = "{facility name}"
        Dim dbErrMsg As String = Nothing

        Try
            Dim lr As LookupRecord = DBMethods.LoadLookupRecord(Page.Trace, DBMethods.LookupTable.UserConfig, "C5LOOKUP", DBConstants.FacilityNameLookupItemName, dbErrMsg)
            AddErrorMsg(dbErrMsg)
            If lr IsNot Nothing AndAlso Not String.IsNullOrEmpty(lr.ItemValue) Then
                sFacilityName = lr.ItemValue
            End If
            lblFacilityName.Text = sFacilityName

        Catch ex As Exception
            Trace.Warn("Exception", "RALTELIO-0036", ex)

            AddErrorMsg("Can't load facility name.")
        End Try
    End Sub

    Protected Sub AddErrorMsg(ByVal msg As String)

        ' Null or empty messages are ignored. Other messages are appended with a line break after
        ' any earlier text, and the label is made visible.
        If Not String.IsNullOrEmpty(msg) Then
            If Not String.IsNullOrEmpty(ErrorMsgLabel.Text) Then
                ErrorMsgLabel.Text += "<br />"
            End If
            ErrorMsgLabel.Text += msg
            ErrorMsgLabel.Visible = True
        End If
    End Sub

    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PreRender
        ErrorMsgLabel.Visible = Not String.IsNullOrEmpty(ErrorMsgLabel.Text)
    End Sub

End Class
