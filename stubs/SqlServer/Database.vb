' The SQL Server stand-in's data and stored procedures (see Program.vb). The data file's elements
' are the table rows: Lookup (user config lookups), UI (UI views), TagDef, Value (current tag
' values), MC, Alarm, and Message once the site writes one. A column is an attribute or a child
' element of the same name. A time may be given relative to the stand-in's start: "now",
' "now-00:05:00" or "now+1.00:00:00".
Imports System.Globalization

''' <summary>
''' Answers stored-procedure calls from an in-memory XML document. Execute holds the lock on the
''' root element, applies any due command messages, then dispatches on the lowercased procedure name
''' to a handler. Each handler filters row elements by site and parameters and returns a ResultSet
''' of named, typed columns and object-array rows. The constructor rewrites relative time attributes
''' to fixed stamps and gives each non-MC row that lacks a RecordID a new Guid, which the handlers
''' later parse. An unknown procedure name raises ProcedureException with number 2812.
''' </summary>
Public Enum ColumnType
    Text
    Int
    SmallInt
    DateTime
    Guid
    [Decimal]
End Enum

Public Class ResultSet
    Public Const DecimalScale As Byte = 6
    Public ReadOnly Columns As New List(Of (Name As String, Type As ColumnType))
    Public ReadOnly Rows As New List(Of Object())

    Public Sub New(ParamArray columns() As (Name As String, Type As ColumnType))
        Me.Columns.AddRange(columns)
    End Sub
End Class

Public Class ProcedureException
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class

Public Class Database

    ''' <summary>
    ''' How long a command waits for the data recorder.
    ''' </summary>
    Private Shared ReadOnly CommandDelay As TimeSpan = TimeSpan.FromSeconds(2)

    Private ReadOnly mData As XElement

    Public Sub New(data As XDocument, start As DateTime)
        mData = data.Root
        For Each attribute In mData.Descendants().Attributes()
            If attribute.Value = "now" OrElse attribute.Value.StartsWith("now-") OrElse attribute.Value.StartsWith("now+") Then attribute.Value = Stamp(RelativeTime(attribute.Value, start))
        Next
        For Each row In mData.Elements().Where(Function(e) e.Name <> "MC" AndAlso Field(e, "RecordID") Is Nothing)
            row.SetAttributeValue("RecordID", Guid.NewGuid())
        Next
    End Sub

    Private Shared Function RelativeTime(text As String, start As DateTime) As DateTime
        If text = "now" Then Return start
        Dim offset As TimeSpan = TimeSpan.Parse(text.Substring(4), CultureInfo.InvariantCulture)
        Return If(text(3) = "-"c, start - offset, start + offset)
    End Function

    Private Shared Function Stamp(time As DateTime) As String
        Return time.ToString("yyyy-MM-ddTHH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

#Region " Columns "

    Private Shared Function Field(row As XElement, name As String) As String
        Dim attribute As XAttribute = row.Attribute(name)
        If attribute IsNot Nothing Then Return attribute.Value
        Dim element As XElement = row.Element(name)
        Return If(element Is Nothing, Nothing, element.Value)
    End Function

    Private Shared Sub SetField(row As XElement, name As String, value As String)
        row.SetAttributeValue(name, Nothing)
        row.SetElementValue(name, value)
    End Sub

    Private Shared Function Same(a As String, b As String) As Boolean
        Return String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function IntField(row As XElement, name As String) As Object
        Dim text As String = Field(row, name)
        Return If(String.IsNullOrEmpty(text), Nothing, CObj(Integer.Parse(text, CultureInfo.InvariantCulture)))
    End Function

    Private Shared Function TimeField(row As XElement, name As String) As Object
        Dim text As String = Field(row, name)
        Return If(String.IsNullOrEmpty(text), Nothing, CObj(DateTime.Parse(text, CultureInfo.InvariantCulture)))
    End Function

    Private Shared Function GuidField(row As XElement) As Guid
        Return Guid.Parse(Field(row, "RecordID"))
    End Function

    Private Function Rows(table As String, siteID As Object) As IEnumerable(Of XElement)
        Return mData.Elements(table).Where(Function(r) Same(Field(r, "SiteID"), CStr(siteID)))
    End Function

    ''' <summary>
    ''' A comma-separated list parameter, Nothing when it has no value (no filter).
    ''' </summary>
    Private Shared Function List(p As Dictionary(Of String, Object), name As String) As HashSet(Of String)
        If Not p.ContainsKey(name) Then Return Nothing
        Return New HashSet(Of String)(CStr(p(name)).Split(","c).Select(Function(s) s.Trim()), StringComparer.OrdinalIgnoreCase)
    End Function

    Private Shared Function Value(p As Dictionary(Of String, Object), name As String) As Object
        Dim result As Object = Nothing
        p.TryGetValue(name, result)
        Return result
    End Function

#End Region

    ''' <summary>
    ''' Runs one stored procedure. Returns its result set, or Nothing for one that returns none.
    ''' </summary>
    Public Function Execute(procedure As String, p As Dictionary(Of String, Object)) As ResultSet
        SyncLock mData
            CarryOutCommands()
            Select Case procedure.ToLowerInvariant()
                Case "csp_getcurrentui" : Return GetCurrentUI(p)
                Case "csp_getuserconfiglookup" : Return GetUserConfigLookup(p)
                Case "csp_getuserconfiglookup2" : Return GetUserConfigLookup2(p)
                Case "csp_updateuserconfigentry" : Return UpdateUserConfigEntry(p)
                Case "csp_deleteuserconfigentry"
                    mData.Elements("Lookup").Where(Function(r) GuidField(r).Equals(Value(p, "recordID"))).Remove()
                    Return Nothing
                Case "csp_getuitagdef" : Return GetUITagDef(p)
                Case "csp_getcurrentdatarounded" : Return GetCurrentDataRounded(p)
                Case "csp_insertmessage"
                    InsertMessage(p)
                    Return Nothing
                Case "csp_getalarms" : Return GetAlarms(p)
                Case Else
                    Throw New ProcedureException(2812, String.Format("Could not find stored procedure '{0}'.", procedure))
            End Select
        End SyncLock
    End Function

    Private Function GetCurrentUI(p As Dictionary(Of String, Object)) As ResultSet
        Dim result As New ResultSet(("SiteID", ColumnType.Text), ("UIClass", ColumnType.Text), ("ItemID", ColumnType.Text),
                                    ("ItemName", ColumnType.Text), ("XValue", ColumnType.Text), ("ModDate", ColumnType.DateTime),
                                    ("RecordID", ColumnType.Guid))
        Dim itemIDs As HashSet(Of String) = List(p, "itemIDs")
        For Each row In Rows("UI", Value(p, "siteID"))
            If Same(Field(row, "UIClass"), CStr(Value(p, "uiClass"))) AndAlso (itemIDs Is Nothing OrElse itemIDs.Contains(Field(row, "ItemID"))) Then
                result.Rows.Add({Field(row, "SiteID"), Field(row, "UIClass"), Field(row, "ItemID"), Field(row, "ItemName"),
                                 Field(row, "XValue"), TimeField(row, "ModDate"), GuidField(row)})
            End If
        Next
        Return result
    End Function

    Private Function GetUserConfigLookup(p As Dictionary(Of String, Object)) As ResultSet
        Dim result As New ResultSet(("RecordID", ColumnType.Guid), ("ItemName", ColumnType.Text), ("value", ColumnType.Text), ("comment", ColumnType.Text))
        Dim itemName As Object = Value(p, "itemName")
        For Each row In Rows("Lookup", Value(p, "siteID"))
            If Same(Field(row, "ConfigClass"), CStr(Value(p, "configClass"))) AndAlso (itemName Is Nothing OrElse Same(Field(row, "ItemName"), CStr(itemName))) Then
                result.Rows.Add({GuidField(row), Field(row, "ItemName"), Field(row, "Value"), Field(row, "Comment")})
            End If
        Next
        Return result
    End Function

    Private Function GetUserConfigLookup2(p As Dictionary(Of String, Object)) As ResultSet
        Dim result As New ResultSet(("RecordID", ColumnType.Guid), ("ItemName", ColumnType.Text), ("value", ColumnType.Text))
        For Each row In mData.Elements("Lookup").Where(Function(r) GuidField(r).Equals(Value(p, "recordID")))
            result.Rows.Add({GuidField(row), Field(row, "ItemName"), Field(row, "Value")})
        Next
        Return result
    End Function

    ''' <summary>
    ''' @xValue is "&lt;ItemName&gt;…&lt;/ItemName&gt;&lt;Value&gt;…&lt;/Value&gt;". Updates the record, or adds
    ''' one (with a new ID when @recordID has no value); returns the record's ID.
    ''' </summary>
    Private Function UpdateUserConfigEntry(p As Dictionary(Of String, Object)) As ResultSet
        Dim entry As XElement = XElement.Parse("<Entry>" & CStr(Value(p, "xValue")) & "</Entry>")
        Dim recordID As Guid = If(p.ContainsKey("recordID"), CType(p("recordID"), Guid), Guid.NewGuid())
        Dim row As XElement = mData.Elements("Lookup").FirstOrDefault(Function(r) GuidField(r) = recordID)
        If row Is Nothing Then
            row = New XElement("Lookup", New XAttribute("RecordID", recordID))
            mData.Add(row)
        End If
        row.SetAttributeValue("SiteID", Value(p, "siteID"))
        row.SetAttributeValue("ConfigClass", Value(p, "configClass"))
        SetField(row, "ItemName", CStr(entry.Element("ItemName")))
        SetField(row, "Value", CStr(entry.Element("Value")))
        Dim result As New ResultSet(("RecordID", ColumnType.Guid))
        result.Rows.Add({recordID})
        Return result
    End Function

    Private Function GetUITagDef(p As Dictionary(Of String, Object)) As ResultSet
        Dim result As New ResultSet(("SiteID", ColumnType.Text), ("TagID", ColumnType.Int), ("IntervalType", ColumnType.Text),
                                    ("TagDesc", ColumnType.Text), ("EU", ColumnType.Text), ("Precision", ColumnType.SmallInt))
        For Each row In Rows("TagDef", Value(p, "siteID"))
            result.Rows.Add({Field(row, "SiteID"), IntField(row, "TagID"), Field(row, "IntervalType"),
                             Field(row, "TagDesc"), Field(row, "EU"), IntField(row, "Precision")})
        Next
        Return result
    End Function

    ''' <summary>
    ''' Current values of the listed tags (all when @tagIDs has no value) that have a definition,
    ''' rounded to the tag's precision, with the definition's interval and the MC's names and colours.
    ''' </summary>
    Private Function GetCurrentDataRounded(p As Dictionary(Of String, Object)) As ResultSet
        Dim result As New ResultSet(("SiteID", ColumnType.Text), ("TagID", ColumnType.Int), ("IntervalType", ColumnType.Text),
                                    ("TStamp", ColumnType.DateTime), ("Value", ColumnType.Decimal), ("MC", ColumnType.SmallInt),
                                    ("Precision", ColumnType.SmallInt), ("MCHtmlBackcolor", ColumnType.Text), ("MCHtmlForecolor", ColumnType.Text),
                                    ("MCShortName", ColumnType.Text), ("MCLongName", ColumnType.Text))
        Dim siteID As Object = Value(p, "siteID")
        Dim tagIDs As HashSet(Of String) = List(p, "tagIDs")
        For Each current In Rows("Value", siteID)
            Dim tagID As String = Field(current, "TagID")
            Dim definition As XElement = Rows("TagDef", siteID).FirstOrDefault(Function(d) Field(d, "TagID") = tagID)
            If definition Is Nothing OrElse (tagIDs IsNot Nothing AndAlso Not tagIDs.Contains(tagID)) Then Continue For
            Dim precision As Object = IntField(definition, "Precision")
            Dim amount As Object = Nothing
            If Not String.IsNullOrEmpty(Field(current, "Value")) Then
                amount = Decimal.Parse(Field(current, "Value"), CultureInfo.InvariantCulture)
                If precision IsNot Nothing Then amount = Math.Round(CDec(amount), CInt(precision), MidpointRounding.AwayFromZero)
            End If
            Dim mc As Object = IntField(current, "MC")
            Dim mcRow As XElement = mData.Elements("MC").FirstOrDefault(Function(m) mc IsNot Nothing AndAlso IntField(m, "Number").Equals(mc))
            Dim mcField = Function(name As String) If(mcRow Is Nothing, Nothing, Field(mcRow, name))
            result.Rows.Add({Field(current, "SiteID"), CInt(tagID), Field(definition, "IntervalType"), TimeField(current, "TStamp"), amount, mc,
                             precision, mcField("HtmlBackcolor"), mcField("HtmlForecolor"), mcField("ShortName"), mcField("LongName")})
        Next
        Return result
    End Function

    ''' <summary>
    ''' Stores the message. The data recorder reads the C5DRCOMMAND messages a moment later (see
    ''' CarryOutCommands).
    ''' </summary>
    Private Sub InsertMessage(p As Dictionary(Of String, Object))
        Dim message As New XElement("Message",
                                    New XAttribute("RecordID", Guid.NewGuid()),
                                    New XAttribute("TStamp", Stamp(DateTime.Now)),
                                    New XAttribute("State", If(Value(p, "state"), "NEW")),
                                    New XElement("MsgXValue", Value(p, "msgXValue")))
        For Each name In {"siteID", "msgClass", "source", "destination", "recordSource"}
            If p.ContainsKey(name) Then message.SetAttributeValue(Char.ToUpperInvariant(name(0)) & name.Substring(1), p(name))
        Next
        mData.Add(message)
    End Sub

    ''' <summary>
    ''' Does what the data recorder does with the new C5DRCOMMAND messages once they are
    ''' CommandDelay old: an AckAlarms command acknowledges each listed alarm ("{guid},{guid}") by
    ''' the command's user.
    ''' </summary>
    Private Sub CarryOutCommands()
        Dim due As DateTime = DateTime.Now - CommandDelay
        For Each message In mData.Elements("Message").Where(Function(m) m.@State = "NEW" AndAlso Same(m.@MsgClass, "C5DRCOMMAND") AndAlso CDate(TimeField(m, "TStamp")) <= due).ToList()
            message.SetAttributeValue("State", "DONE")
            Dim command As XElement = XElement.Parse(Field(message, "MsgXValue"))
            If command.Name <> "Command" OrElse command.@action <> "AckAlarms" Then Continue For
            Dim ids As New HashSet(Of String)(command.@alarmIDs.Split(","c).Select(Function(s) s.Trim().Trim("{"c, "}"c)), StringComparer.OrdinalIgnoreCase)
            Dim ack As String = New XElement("By", command.@user).ToString(SaveOptions.DisableFormatting)
            For Each alarm In Rows("Alarm", message.@SiteID).Where(Function(a) ids.Contains(Field(a, "RecordID")))
                SetField(alarm, "XAckData", Field(alarm, "XAckData") & ack)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Alarms active at some time between @firstDate and @lastDate (now when it has no value), of
    ''' the included severities and categories (all when @alarmCategories has no value).
    ''' </summary>
    Private Function GetAlarms(p As Dictionary(Of String, Object)) As ResultSet
        Dim result As New ResultSet(("RecordID", ColumnType.Guid), ("SiteID", ColumnType.Text), ("Category", ColumnType.Text),
                                    ("Severity", ColumnType.Int), ("AlarmMsg", ColumnType.Text), ("ActiveDate", ColumnType.DateTime),
                                    ("InactiveDate", ColumnType.DateTime), ("XAckData", ColumnType.Text))
        Dim firstDate As DateTime = If(CType(Value(p, "firstDate"), DateTime?), DateTime.MinValue)
        Dim lastDate As DateTime = If(CType(Value(p, "lastDate"), DateTime?), DateTime.Now)
        Dim categories As HashSet(Of String) = List(p, "alarmCategories")
        ' Severity numbers: 1 log only, 2 info, 3 warning, 4 serious.
        Dim included As New HashSet(Of Integer)
        For Each flag In {("includeLogOnlySeverity", 1), ("includeInfoSeverity", 2), ("includeWarningSeverity", 3), ("includeSeriousSeverity", 4)}
            If CBool(If(Value(p, flag.Item1), False)) Then included.Add(flag.Item2)
        Next
        Dim alarms = Rows("Alarm", Value(p, "siteID")).Where(
            Function(a) CDate(TimeField(a, "ActiveDate")) <= lastDate AndAlso
                        (TimeField(a, "InactiveDate") Is Nothing OrElse CDate(TimeField(a, "InactiveDate")) >= firstDate) AndAlso
                        included.Contains(CInt(IntField(a, "Severity"))) AndAlso
                        (categories Is Nothing OrElse categories.Contains(Field(a, "Category")))).
            OrderBy(Function(a) CDate(TimeField(a, "ActiveDate"))).ToList()
        If CBool(If(Value(p, "useDescendingOrder"), False)) Then alarms.Reverse()
        For Each alarm In alarms
            result.Rows.Add({GuidField(alarm), Field(alarm, "SiteID"), Field(alarm, "Category"), IntField(alarm, "Severity"), Field(alarm, "AlarmMsg"),
                             TimeField(alarm, "ActiveDate"), TimeField(alarm, "InactiveDate"), Field(alarm, "XAckData")})
        Next
        Return result
    End Function

End Class
