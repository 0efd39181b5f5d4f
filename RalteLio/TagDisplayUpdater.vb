Imports RalteLio.RealtimeDB

''' <summary>
''' Collection of static methods to help update things displaying real-time tag values.
''' </summary>
''' <remarks>
''' This class is useful for screens that update one or more tag display areas by pulling
''' real-time data as opposed to receiving server push updates.
''' </remarks>
Public Class TagDisplayUpdater
    Private Sub New()
        'prevent instantiation
    End Sub
    ''' <summary>
    ''' Updates all the display properties for the given tags that are in the DB (realtime) for other diagnostic pages.  It
    ''' uses the datasource for all queries to be consistent with how everything pulls realtime for browser rendering 
    ''' other than server push
    ''' </summary>
    ''' <param name="trace"></param>
    ''' <param name="tdList">If this list references any realtime tagids, their corresponding values will be set</param>
    ''' <param name="foundOutdatedTag">True if the display text for any tag is flagged as outdated (based on the realtime value timestamp)</param>
    ''' <remarks>
    ''' RALTELIO-0034
    ''' </remarks>
    Public Shared Sub UpdateTagDisplays(ByVal trace As System.Web.TraceContext, ByVal tdList As IList(Of ITagDisplay), ByRef foundOutdatedTag As Boolean)
        ' Cleared before the Try so that an early return or a caught exception leaves False, not
        ' the caller's previous value.
        foundOutdatedTag = False
        Try
            'build list of the tags to be queried
            Dim tagids As New List(Of Integer)
            For Each td As ITagDisplay In tdList
                ' A tag ID of 0 means no real-time tag. Duplicate IDs are not removed before the
                ' query.
                If td.CedarRealtimeTagID <> 0 Then
                    tagids.Add(td.CedarRealtimeTagID)
                End If
                'reset values text on ALL items (even not realtime tagids, must set value and status 
                '   to nulls so its cleared out from a prior set of display results
                td.ValueText = Nothing
                td.MCText = Nothing
                td.MCToolTip = Nothing
                td.LastUpdateText = Nothing
                td.ErrorMsgText = Nothing
                td.IsLastUpdateOutdated = False
            Next
            ' Covers an empty list and a list where every tag ID is 0. No query is issued, and the
            ' cleared texts stay as they are.
            If tagids.Count = 0 Then
                Return  'done, nothing to display
            End If
            'issue query and fill in the values into the passed in displays
            Dim dict As IDictionary(Of Integer, CurrentVMCRecord) = DBMethods.LoadCurrentVMC(trace, tagids, Nothing)
            For Each td As ITagDisplay In tdList
                If td.CedarRealtimeTagID <> 0 Then
                    Dim vmcrec As CurrentVMCRecord = Nothing
                    ' A tag the query did not return shows "???" with its colours cleared.
                    If dict.TryGetValue(td.CedarRealtimeTagID, vmcrec) Then
                        td.ValueText = vmcrec.ValueFormatted
                        'RALTELIO-0010 text for mc ONLY, tooltip has mc number
                        If vmcrec.MC Is Nothing OrElse vmcrec.MC = 0 Then
                            td.MCText = Nothing
                        Else
                            td.MCText = vmcrec.MCShortName    'required real time datasource to update the vmc short name with the number
                            td.MCToolTip = String.Format("MC {0}: {1}", vmcrec.MC, vmcrec.MCLongName)
                        End If
                        td.HtmlBackcolor = vmcrec.MCHtmlBackcolor
                        td.HtmlForecolor = vmcrec.MCHtmlForecolor
                        td.LastUpdateText = vmcrec.TStamp.ToString()
                        ' Math.Abs makes a timestamp ahead of the server clock count as age too,
                        ' so a reading 200 s in the future is judged the same as one 200 s old.
                        Dim tstampsecs As Long = Math.Abs(DateDiff(DateInterval.Second, vmcrec.TStamp, Date.Now()))
                        Dim thresholdsecs As Long
                        ' Each interval type allows about two update periods plus a buffer. For
                        ' example, "5m" gives 60 * 10 + 30 = 630 s, and any other or missing type
                        ' gives 90 s.
                        Select Case vmcrec.IntervalType
                            Case "1s"
                                thresholdsecs = 60 * 1 + 15  'rare rt tag updates so in secs
                            Case "1m"
                                thresholdsecs = 60 * 2 + 30  'typically once a minute
                            Case "1h"
                                thresholdsecs = 60 * 120 + 180  'about once an hour...
                            Case "3m"
                                thresholdsecs = 60 * 6 + 30  'every 6 minutes (in example)
                            Case "5m"
                                thresholdsecs = 60 * 10 + 30  'every 10 minutes
                            Case "6m"
                                thresholdsecs = 60 * 12 + 30  'every 12 minutes
                            Case "15m"
                                thresholdsecs = 60 * 30 + 30  'every 30 minutes (in example)
                            Case Else
                                thresholdsecs = 60 * 1 + 30   'unrecognized intervals or no update interval, check every minute +30 sec buffer
                        End Select
                        ' The comparison is >=, so a reading exactly at the threshold is already
                        ' outdated. With "1m", a reading 150 s old gives 150 >= 150 and is
                        ' flagged.
                        td.IsLastUpdateOutdated = tstampsecs >= thresholdsecs
                        If td.IsLastUpdateOutdated Then
                            foundOutdatedTag = True
                        End If
                    Else
                        td.ValueText = "???"
                        td.MCText = Nothing
                        td.HtmlBackcolor = Nothing
                        td.HtmlForecolor = Nothing
                    End If
                End If
            Next
        Catch ex As Exception
            If trace IsNot Nothing Then trace.Warn("Exception", "RALTELIO-0034", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Swaps all the display properties between the two given objects using classic swap algorithm
    ''' (temp = a; a = b; b = temp).
    ''' </summary>
    ''' <param name="td1">Will end up with the properties of the 2nd parameter</param>
    ''' <param name="td2">Will end up with the properties of the 1st parameter</param>
    ''' <remarks>
    ''' <example> Sort a displayed list of tags by whatever criteria then do a bubble sort swapping pairs of items
    ''' to acheive the order.
    ''' </example>
    ''' </remarks>
    Public Shared Sub SwapTagDisplayProperties(ByVal td1 As ITagDisplay, ByVal td2 As ITagDisplay)
        ' The tag ID moves with the display texts, so a later UpdateTagDisplays refills each entry
        ' for the tag it now shows.
        Dim temp As Integer = td1.CedarRealtimeTagID
        td1.CedarRealtimeTagID = td2.CedarRealtimeTagID
        td2.CedarRealtimeTagID = temp
        'swap the values (generics)
        Dim tempstr As String = td1.ErrorMsgText
        td1.ErrorMsgText = td2.ErrorMsgText
        td2.ErrorMsgText = tempstr
        tempstr = td1.HtmlBackcolor
        td1.HtmlBackcolor = td2.HtmlBackcolor
        td2.HtmlBackcolor = tempstr
        tempstr = td1.HtmlForecolor
        td1.HtmlForecolor = td2.HtmlForecolor
        td2.HtmlForecolor = tempstr
        tempstr = td1.LastUpdateText
        td1.LastUpdateText = td2.LastUpdateText
        td2.LastUpdateText = tempstr
        tempstr = td1.MCText
        td1.MCText = td2.MCText
        td2.MCText = tempstr
        tempstr = td1.MCToolTip
        td1.MCToolTip = td2.MCToolTip
        td2.MCToolTip = tempstr
        tempstr = td1.Title
        td1.Title = td2.Title
        td2.Title = tempstr
        tempstr = td1.TitleFontSize
        td1.TitleFontSize = td2.TitleFontSize
        td2.TitleFontSize = tempstr
        tempstr = td1.ValueFontSize
        td1.ValueFontSize = td2.ValueFontSize
        td2.ValueFontSize = tempstr
        tempstr = td1.ValueText
        td1.ValueText = td2.ValueText
        td2.ValueText = tempstr
        Dim tempbool As Boolean = td1.IsLastUpdateOutdated
        td1.IsLastUpdateOutdated = td2.IsLastUpdateOutdated
        td2.IsLastUpdateOutdated = tempbool
    End Sub
End Class
