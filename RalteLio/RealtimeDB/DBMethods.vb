' Wraps SQL Server stored-procedure calls that load and save site-scoped records: UI view XML,
' custom web view definitions, tag definitions, current tag values, lookup entries, UI command
' messages and alarms. Each public method reads the site ID from My.Settings and a connection
' string from web.config (Cedar5RealtimeDB, Cedar5ConfigDB or Cedar5AlarmsDB). It then sends typed
' parameters and maps reader columns by position into record objects, skipping rows whose required
' columns are NULL. The methods share no mutable state beyond the constants below, so no call
' order is needed. Column positions are the contract with each procedure's result set, so
' reordering a procedure's output means changing the matching reader indexes here.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports System.Data.SqlTypes
Imports System.Web
Imports System.Web.Configuration
Imports System.Xml

Namespace RealtimeDB
''' <summary>
''' Every method opens and closes its own SqlConnection per call. None of them throws for database
''' or conversion errors. Each clears errMsg on entry, then on failure sets it to a numbered
''' "RALTELIO-" code plus the exception chain and writes a trace warning. List loaders then return
''' whatever was collected before the failure. Single-record loaders return Nothing.
''' </summary>
Public Class DBMethods

    Public Const cConfigClass_Lookup As String = "C5LOOKUP"
    Public Const cConfigClass_CustomWebViewDef As String = "C5LOOKUP-CUSTOMWEBVIEWDEF"

    Public Const cUIClass_UIViewXml As String = "C5UIVIEWXML"

    ''' <summary>
    ''' The other methods read My.Settings("SiteID") inside their own Try and report a missing
    ''' setting as their RALTELIO error. This one instead returns Nothing when the setting is not
    ''' defined or its value is Nothing.
    ''' </summary>
    Public Shared Function GetSiteID() As String
        Try
            Return My.Settings.Item("SiteID").ToString
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#Region " UIViewXML Table "

    ''' <summary>
    ''' Fetches one UI view by item ID and maps only the first row the procedure returns; further
    ''' rows are ignored. If that row lacks a required column or has a column of the wrong type,
    ''' LoadUIView1Record gives Nothing. This method then returns Nothing with errMsg still Nothing,
    ''' the same result as when no row comes back.
    ''' </summary>
    Public Shared Function LoadUIViewRecord( _
                ByVal trace As System.Web.TraceContext, _
                ByVal itemID As String, _
                Optional ByRef errMsg As String = Nothing) As UIViewRecord

        errMsg = Nothing
        Dim record As UIViewRecord = Nothing
        Dim dbConn As SqlConnection = Nothing
        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5RealtimeDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim cmd As New SqlCommand("csp_GetCurrentUI", dbConn)
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@siteID", SqlDbType.VarChar, 10)
                .Value = siteID
            End With

            With cmd.Parameters.Add("@uiClass", SqlDbType.VarChar, 50)
                .Value = cUIClass_UIViewXml
            End With

            ' A size of -1 makes this nvarchar(max), so itemID is sent whole with no length cut.
            With cmd.Parameters.Add("@itemIDs", SqlDbType.NVarChar, -1)
                .Value = itemID
            End With

            Dim myReader As SqlDataReader = cmd.ExecuteReader

            If myReader.Read() Then
                record = LoadUIView1Record(myReader)
            End If
            myReader.Close()

        Catch ex As Exception
            errMsg = "RALTELIO-0017: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0017", ex)
        Finally
            ' The Finally close runs on success and on error. On the error path it is the only
            ' cleanup, because the reader's Close above is skipped when an exception is thrown
            ' first.
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

        Return record

    End Function

    ''' <summary>
    ''' Joins the messages of the exception and of each inner exception, outermost first and one per
    ''' line, by recursing down InnerException until it is Nothing. Example: an outer "Open failed"
    ''' wrapping "Login failed" gives "Open failed" &amp; vbNewLine &amp; "Login failed".
    ''' </summary>
    Private Shared Function GetExceptionMsg(ByVal ex As Exception) As String
        Dim msg As String = ex.Message
        If ex.InnerException IsNot Nothing Then
            msg = msg & vbNewLine & GetExceptionMsg(ex.InnerException)
        End If
        Return msg
    End Function

    ''' <summary>
    ''' Maps the reader's current row into a UIViewRecord without advancing the reader; both UI view
    ''' loaders call it once per row. Columns 0, 1, 2 and 5 must be non-NULL or the result is
    ''' Nothing. Any exception, such as a NULL in column 3 or a column of unexpected type, is
    ''' swallowed here and also gives Nothing, so the caller sees a skipped row rather than an
    ''' error.
    ''' </summary>
    Private Shared Function LoadUIView1Record(ByVal myReader As SqlDataReader) As UIViewRecord
        Dim record As UIViewRecord = Nothing
        Try
            If Not myReader.IsDBNull(0) AndAlso _
                        Not myReader.IsDBNull(1) AndAlso _
                        Not myReader.IsDBNull(2) AndAlso _
                        Not myReader.IsDBNull(5) Then
                record = New UIViewRecord
                ' Column order: 0 site ID, 1 UI class, 2 item ID, 3 item name, 4 XML value, 5
                ' modification date, 6 record GUID.
                record.SiteID = myReader.GetString(0)
                record.UIClass = myReader.GetString(1)
                record.ItemID = myReader.GetString(2)
                record.ItemName = myReader.GetString(3)
                If Not myReader.IsDBNull(4) Then
                    record.XValue = myReader.GetString(4)
                End If
                If myReader.IsDBNull(5) Then
                    record.ModDate = Nothing
                Else
                    record.ModDate = myReader.GetDateTime(5)
                End If
                If Not myReader.IsDBNull(6) Then
                    ' The GUID is kept as text in Guid.ToString's default hyphenated form, the
                    ' same form the other loaders store in RecordID.
                    record.RecordID = myReader.GetGuid(6).ToString
                End If
            End If
        Catch ex As Exception
            record = Nothing
        End Try
        Return record
    End Function

    Public Enum UIViewLoadOptions
        AllFields
        ID_Title_URL_Only
    End Enum

    Public Shared Function LoadUIViewRecords( _
                ByVal trace As System.Web.TraceContext, _
                Optional ByVal options As UIViewLoadOptions = UIViewLoadOptions.AllFields, _
                Optional ByRef errMsg As String = Nothing) As IList(Of UIViewRecord)

        errMsg = Nothing
        Dim recordList As New List(Of UIViewRecord)
        Dim dbConn As SqlConnection = Nothing
        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5RealtimeDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim cmd As New SqlCommand("csp_GetCurrentUI", dbConn)
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@siteID", SqlDbType.VarChar, 10)
                .Value = siteID
            End With

            With cmd.Parameters.Add("@uiClass", SqlDbType.VarChar, 50)
                .Value = cUIClass_UIViewXml
            End With

            With cmd.Parameters.Add("@itemIDs", SqlDbType.NVarChar, -1)
            End With

            Dim myReader As SqlDataReader = cmd.ExecuteReader
            While myReader.Read()
                Dim record As UIViewRecord = Nothing
                record = LoadUIView1Record(myReader)
                If record IsNot Nothing Then
                    recordList.Add(record)
                End If
            End While
            myReader.Close()

        Catch ex As Exception
            errMsg = "RALTELIO-0018: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0018", ex)
        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

        Return recordList

    End Function

#End Region

#Region " Custom Web View Definition "

    ''' <summary>
    ''' Fetches one custom view definition by its record GUID through csp_GetUserConfigLookup2,
    ''' sending only the GUID. SiteID and ConfigClass on the returned record come from the settings
    ''' and the constant, not from the row. Only the first row is read, and a NULL GUID in its
    ''' column 0 leaves the result Nothing.
    ''' </summary>
    Public Shared Function LoadCustomWebViewDefRecord( _
                ByVal trace As System.Web.TraceContext, _
                ByVal viewGuid As String, _
                Optional ByRef errMsg As String = Nothing) As CustomWebViewDefRecord

        errMsg = Nothing
        Dim record As CustomWebViewDefRecord = Nothing
        Dim dbConn As SqlConnection = Nothing
        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5ConfigDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim cmd As New SqlCommand("csp_GetUserConfigLookup2", dbConn)
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@recordID", SqlDbType.UniqueIdentifier)
                ' New Guid throws for Nothing or a non-GUID string. This is caught and reported as
                ' RALTELIO-0019, and the method returns Nothing.
                .Value = New Guid(viewGuid)
            End With

            Dim myReader As SqlDataReader = cmd.ExecuteReader
            If myReader.Read Then
                If Not myReader.IsDBNull(0) Then
                    record = New CustomWebViewDefRecord
                    record.RecordID = myReader.GetGuid(0).ToString
                    record.SiteID = siteID
                    record.ConfigClass = DBMethods.cConfigClass_CustomWebViewDef
                    If Not myReader.IsDBNull(1) Then
                        record.Title = myReader.GetString(1)
                    End If
                    If Not myReader.IsDBNull(2) Then
                        record.XValue = myReader.GetString(2)
                    End If
                End If
            End If
            myReader.Close()

        Catch ex As Exception
            errMsg = "RALTELIO-0019: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0019", ex)
        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

        Return record

    End Function

    Public Shared Function LoadCustomWebViewDefRecords( _
                ByVal trace As System.Web.TraceContext, _
                Optional ByRef errMsg As String = Nothing) As IList(Of CustomWebViewDefRecord)

        errMsg = Nothing
        Dim recordList As New List(Of CustomWebViewDefRecord)
        Dim dbConn As SqlConnection = Nothing
        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5ConfigDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim cmd As New SqlCommand("csp_GetUserConfigLookup", dbConn)
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@siteID", SqlDbType.VarChar, 10)
                .Value = siteID
            End With

            With cmd.Parameters.Add("@configClass", SqlDbType.VarChar, 50)
                .Value = cConfigClass_CustomWebViewDef
            End With

            With cmd.Parameters.Add("@itemName", SqlDbType.VarChar, 200)
            End With

            Dim myReader As SqlDataReader = cmd.ExecuteReader
            While myReader.Read()
                ' And evaluates both IsDBNull calls; a NULL in either column skips the row.
                If Not myReader.IsDBNull(0) And Not myReader.IsDBNull(1) Then
                    Dim record As CustomWebViewDefRecord
                    record = New CustomWebViewDefRecord
                    record.RecordID = myReader.GetGuid(0).ToString
                    record.SiteID = siteID
                    record.ConfigClass = DBMethods.cConfigClass_CustomWebViewDef
                    If Not myReader.IsDBNull(1) Then
                        record.Title = myReader.GetString(1)
                    End If
                    If Not myReader.IsDBNull(2) Then
                        record.XValue = myReader.GetString(2)
                    End If
                    recordList.Add(record)
                End If
            End While
            myReader.Close()

        Catch ex As Exception
            errMsg = "RALTELIO-0020: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0020", ex)
        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

        Return recordList

    End Function

    ''' <summary>
    ''' Saves a custom view definition. Title and XValue are first serialized into an XML fragment,
    ''' then sent with the record's GUID, the configured site ID and record.ConfigClass. The GUID
    ''' that the procedure returns in column 0 of its first row is written back into
    ''' record.RecordID.
    ''' </summary>
    Public Shared Function WriteCustomWebViewDefRecord( _
                ByVal trace As System.Web.TraceContext, _
                ByVal record As CustomWebViewDefRecord, _
                Optional ByRef errMsg As String = Nothing) As Boolean

        errMsg = Nothing
        Dim dbConn As SqlConnection = Nothing

        Try
            Dim sb As New System.Text.StringBuilder
            ' Fragment conformance lets the writer emit two sibling top-level elements, ItemName
            ' and Value, which a document-level writer would reject.
            Dim xws As New XmlWriterSettings With {.ConformanceLevel = ConformanceLevel.Fragment, .OmitXmlDeclaration = True}
            Dim xw As XmlWriter = XmlWriter.Create(sb, xws)
            xw.WriteElementString("ItemName", record.Title)
            xw.WriteStartElement("Value")
            ' XValue goes in as CDATA so any markup inside it stays as text. XmlWriter rejects
            ' CDATA text containing "]]>", so such a value ends in RALTELIO-0021 and False. Example:
            ' Title "Pumps" with XValue "<a/>" gives
            ' <ItemName>Pumps</ItemName><Value><![CDATA[<a/>]]></Value>.
            xw.WriteCData(record.XValue)
            xw.WriteFullEndElement()
            ' Close flushes the writer's buffered output into sb, so sb must only be read after
            ' this line.
            xw.Close()
            Dim xValue As String = sb.ToString

            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5ConfigDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim cmd As New SqlCommand("csp_UpdateUserConfigEntry", dbConn)
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@recordID", SqlDbType.UniqueIdentifier)
                ' An empty or Nothing RecordID leaves @recordID without a value, so no GUID is
                ' sent. A non-empty value that is not a GUID throws and ends in RALTELIO-0021.
                If Not String.IsNullOrEmpty(record.RecordID) Then
                    .Value = New Guid(record.RecordID)
                End If
            End With

            With cmd.Parameters.Add("@siteID", SqlDbType.VarChar, 10)
                .Value = siteID
            End With

            With cmd.Parameters.Add("@configClass", SqlDbType.VarChar, 50)
                .Value = record.ConfigClass
            End With

            With cmd.Parameters.Add("@xValue", SqlDbType.Xml)
                .Value = xValue
            End With

            Dim myReader As SqlDataReader = cmd.ExecuteReader

            If myReader.Read Then
                If Not myReader.IsDBNull(0) Then
                    record.RecordID = myReader.GetGuid(0).ToString
                End If
            End If
            ' The reader is closed and the result returned inside the Try, so the Finally still
            ' closes the connection on this success path.
            myReader.Close()
            ' Returns True whenever the record ends up with an ID. Example: a record that already
            ' had a GUID gets True even if the procedure returns no row. A record with an empty
            ' RecordID gets True only when a non-NULL GUID comes back.
            Return Not String.IsNullOrEmpty(record.RecordID)

        Catch ex As Exception
            errMsg = "RALTELIO-0021: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0021", ex)
        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

        ' Reached only after the Catch, since the Try returns on success; the Finally has closed
        ' the connection before this runs.
        Return False

    End Function

    ''' <summary>
    ''' Removes a configuration entry through csp_DeleteUserConfigEntry. No site ID or class is
    ''' sent, so the GUID is the only input the procedure receives.
    ''' </summary>
    Public Shared Function DeleteCustomWebViewDefRecord( _
                ByVal trace As System.Web.TraceContext, _
                ByVal recordID As String, _
                Optional ByRef errMsg As String = Nothing) As Boolean

        errMsg = Nothing
        Dim dbConn As SqlConnection = Nothing

        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5ConfigDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim cmd As New SqlCommand("csp_DeleteUserConfigEntry", dbConn)
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@recordID", SqlDbType.UniqueIdentifier)
                ' A malformed recordID fails here before anything is deleted, giving RALTELIO-0022
                ' and False.
                .Value = New Guid(recordID)
            End With

            cmd.ExecuteNonQuery()
            ' True means only that the procedure ran without error. The affected-row count from
            ' ExecuteNonQuery is discarded, so a GUID that matches nothing also gives True.
            Return True

        Catch ex As Exception
            errMsg = "RALTELIO-0022: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0022", ex)
            Return False

        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

    End Function

#End Region

#Region " Tag Definitions "

    ''' <summary>
    ''' Loads all tag definitions for the site from csp_GetUITagDef. Columns 0 to 3 (site, tag ID,
    ''' interval type, description) are required; EU in column 4 and precision in column 5 are
    ''' optional. The typed getters need exact column types: column 1 must be int and column 5
    ''' smallint. Otherwise the cast throws, the loop stops, RALTELIO-0023 is set and the list holds
    ''' only the earlier rows.
    ''' </summary>
    Public Shared Function LoadAllTagDefRecords( _
               ByVal trace As System.Web.TraceContext, _
               Optional ByRef errMsg As String = Nothing) As IList(Of TagDefRecord)

        errMsg = Nothing
        Dim recordList As New List(Of TagDefRecord)
        Dim dbConn As SqlConnection = Nothing

        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5RealtimeDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim cmd As New SqlCommand("csp_GetUITagDef", dbConn)
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@siteID", SqlDbType.VarChar, 10)
                .Value = siteID
            End With

            Dim myReader As SqlDataReader = cmd.ExecuteReader
            While myReader.Read()
                If Not myReader.IsDBNull(0) AndAlso _
                   Not myReader.IsDBNull(1) AndAlso _
                   Not myReader.IsDBNull(2) AndAlso _
                   Not myReader.IsDBNull(3) Then
                    Dim record As New TagDefRecord
                    record.SiteID = myReader.GetString(0)
                    record.TagID = myReader.GetInt32(1)
                    record.IntervalType = myReader.GetString(2)
                    record.TagDesc = myReader.GetString(3)
                    If Not myReader.IsDBNull(4) Then
                        record.EU = myReader.GetString(4)
                    End If
                    If Not myReader.IsDBNull(5) Then
                        record.Precision = myReader.GetInt16(5)
                    End If
                    recordList.Add(record)
                End If
            End While
            myReader.Close()

        Catch ex As Exception
            errMsg = "RALTELIO-0023: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0023", ex)
        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

        Return recordList

    End Function

#End Region

#Region " Lookup Table "

    Public Shared Function LoadCurrentVMC(trace As System.Web.TraceContext, _
                         Optional tagIDList As IList(Of Integer) = Nothing, _
                         Optional ByRef errMsg As String = Nothing) _
                                    As IDictionary(Of Integer, CurrentVMCRecord)
        errMsg = Nothing
        Dim tagDict As New Dictionary(Of Integer, CurrentVMCRecord)
        Dim dbConn As SqlConnection = Nothing
        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5RealtimeDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim sb As New System.Text.StringBuilder
            ' Example: tagIDList {5, 12, 40} builds "5,12,40". The comma flag puts a separator
            ' before every ID except the first, so there is no leading or trailing comma.
            If tagIDList IsNot Nothing AndAlso tagIDList.Count > 0 Then
                Dim comma As Boolean = False
                For Each tagID As Integer In tagIDList
                    If comma Then
                        sb.Append(",")
                    End If
                    sb.Append(tagID.ToString)
                    comma = True
                Next
            End If

            Dim cmd As New SqlCommand("csp_GetCurrentDataRounded", dbConn)
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@siteID", SqlDbType.VarChar, 10)
                .Value = siteID
            End With

            With cmd.Parameters.Add("@tagIDs", SqlDbType.NVarChar, -1)
                If tagIDList IsNot Nothing AndAlso tagIDList.Count > 0 Then
                    .Value = sb.ToString
                End If
            End With

            Dim myReader As SqlDataReader = cmd.ExecuteReader
            While myReader.Read()
                ' Columns 0 to 3 (site, tag ID, interval type, timestamp) are required. Columns 4
                ' to 10 are optional, and their fields are left unassigned when NULL; column 4
                ' must be a decimal type for GetDecimal.
                If Not myReader.IsDBNull(0) AndAlso _
                   Not myReader.IsDBNull(1) AndAlso _
                   Not myReader.IsDBNull(2) AndAlso _
                   Not myReader.IsDBNull(3) Then
                    Dim vmcData As New CurrentVMCRecord
                    vmcData.SiteID = myReader.GetString(0)
                    vmcData.TagID = myReader.GetInt32(1)
                    vmcData.IntervalType = myReader.GetString(2)
                    vmcData.TStamp = myReader.GetDateTime(3)
                    If Not myReader.IsDBNull(4) Then
                        vmcData.Value = myReader.GetDecimal(4)
                    End If
                    If Not myReader.IsDBNull(5) Then
                        ' GetValue with CInt accepts whatever numeric type column 5 has, where a
                        ' typed getter would demand one exact type. CInt rounds a fractional value
                        ' to the nearest even integer, so 2.5 becomes 2 and 3.5 becomes 4.
                        vmcData.MC = CInt(myReader.GetValue(5))
                    End If
                    If Not myReader.IsDBNull(6) Then
                        vmcData.Precision = myReader.GetInt16(6)
                    End If
                    If Not myReader.IsDBNull(7) Then
                        vmcData.MCHtmlBackcolor = myReader.GetString(7)
                    End If
                    If Not myReader.IsDBNull(8) Then
                        vmcData.MCHtmlForecolor = myReader.GetString(8)
                    End If
                    If Not myReader.IsDBNull(9) Then
                        vmcData.MCShortName = myReader.GetString(9)
                    End If
                    If Not myReader.IsDBNull(10) Then
                        vmcData.MCLongName = myReader.GetString(10)
                    End If
                    ' Keys are TagID alone. A second row with the same TagID makes Add throw,
                    ' which ends the read with RALTELIO-0024, and the dictionary returned holds only
                    ' the rows read before it.
                    tagDict.Add(vmcData.TagID, vmcData)
                End If
            End While
            myReader.Close()

        Catch ex As Exception
            errMsg = "RALTELIO-0024: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0024", ex)
        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

        Return tagDict

    End Function

    Public Enum LookupTable
        Config
        UserConfig
    End Enum
    ''' <summary>
    ''' Looks up a single entry by site, config class and item name. The table argument picks the
    ''' procedure: UserConfig keeps csp_GetUserConfigLookup, and Config switches CommandText to
    ''' csp_GetConfigLookup before any parameters are added. Both receive the same three parameters.
    ''' </summary>
    Public Shared Function LoadLookupRecord( _
                ByVal trace As System.Web.TraceContext, _
                ByVal table As LookupTable, _
                ByVal configClass As String, _
                ByVal itemName As String, _
                Optional ByRef errMsg As String = Nothing) As LookupRecord
        errMsg = Nothing
        Dim lookupRecord As LookupRecord = Nothing
        Dim dbConn As SqlConnection = Nothing
        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5ConfigDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()

            Dim cmd As New SqlCommand("csp_GetUserConfigLookup", dbConn)
            If table = LookupTable.Config Then
                cmd.CommandText = "csp_GetConfigLookup"
            End If
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@siteID", SqlDbType.VarChar, 10)
                .Value = siteID
            End With

            With cmd.Parameters.Add("@configClass", SqlDbType.VarChar, 50)
                .Value = configClass
            End With

            With cmd.Parameters.Add("@itemName", SqlDbType.VarChar, 200)
                .Value = itemName
            End With

            Dim myReader As SqlDataReader = cmd.ExecuteReader
            ' Only the first row is mapped. Column 0, the GUID, decides whether a record is built,
            ' and SiteID comes from the settings rather than from the row.
            If myReader.Read Then
                If Not myReader.IsDBNull(0) Then
                    lookupRecord = New LookupRecord
                    lookupRecord.SiteID = siteID
                    lookupRecord.RecordID = myReader.GetGuid(0).ToString
                    lookupRecord.ItemName = myReader.GetString(1)
                    If Not myReader.IsDBNull(2) Then
                        lookupRecord.ItemValue = myReader.GetString(2)
                    End If
                    If Not myReader.IsDBNull(3) Then
                        lookupRecord.ItemComment = myReader.GetString(3)
                    End If
                End If
            End If
            myReader.Close()

        Catch ex As Exception
            errMsg = "RALTELIO-0035: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0035", ex)
        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

        Return lookupRecord

    End Function

#End Region

#Region " UICommand Table "

    Public Shared Function WriteUICommandRecord( _
                ByVal trace As System.Web.TraceContext, _
                ByVal msgClass As String, _
                ByVal msgXValue As String, _
                ByVal recordSource As String, _
                Optional ByRef errMsg As String = Nothing) As Boolean

        errMsg = Nothing
        Dim dbConn As SqlConnection = Nothing

        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5RealtimeDB").ConnectionString
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim cmd As New SqlCommand("csp_InsertMessage", dbConn)

            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@siteID", SqlDbType.VarChar, 10)
                .Value = siteID
            End With

            With cmd.Parameters.Add("@msgClass", SqlDbType.VarChar, 50)
                .Value = msgClass
            End With

            ' The Xml parameter type has SQL Server parse msgXValue, so text that is not
            ' well-formed XML fails at execution and returns False with RALTELIO-0041.
            With cmd.Parameters.Add("@msgXValue", SqlDbType.Xml)
                .Value = msgXValue
            End With

            With cmd.Parameters.Add("@source", SqlDbType.VarChar, 50)
            End With

            With cmd.Parameters.Add("@destination", SqlDbType.VarChar, 50)
            End With

            With cmd.Parameters.Add("@state", SqlDbType.VarChar, 255)
            End With

            With cmd.Parameters.Add("@recordSource", SqlDbType.VarChar, 255)
                .Value = recordSource
            End With

            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            errMsg = "RALTELIO-0041: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0041", ex)
            Return False

        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

    End Function

#End Region

#Region " Alarms "

    ''' <summary>
    ''' Loads the site's alarms, passing a start time twelve hours back. Rows need a GUID in column
    ''' 0, a site in column 1 and an active date in column 5. Category, severity, message, inactive
    ''' date and XAckData are optional and stay unassigned when NULL.
    ''' </summary>
    Public Shared Function LoadAlarmRecords( _
               ByVal trace As System.Web.TraceContext, _
               Optional ByRef errMsg As String = Nothing) As IList(Of AlarmRecord)

        errMsg = Nothing
        Dim recordList As New List(Of AlarmRecord)
        Dim dbConn As SqlConnection = Nothing

        Try
            Dim siteID As String = My.Settings.Item("SiteID").ToString
            Dim cs As String = WebConfigurationManager.ConnectionStrings("Cedar5AlarmsDB").ConnectionString
            ' The start time is twelve hours before the server's local clock; for example, a call
            ' at 14:00 sends 02:00 the same day. It is turned into text here and handed to a
            ' DateTime parameter, which converts it when the command runs.
            Dim firstDate As String = CType(Now.AddHours(-12), String)
            dbConn = New SqlConnection(cs)
            dbConn.Open()
            Dim cmd As New SqlCommand("csp_GetAlarms", dbConn)
            cmd.CommandType = CommandType.StoredProcedure

            With cmd.Parameters.Add("@siteID", SqlDbType.VarChar, 10)
                .Value = siteID
            End With

            With cmd.Parameters.Add("@firstDate", SqlDbType.DateTime)
                .Value = firstDate
            End With

            ' @lastDate and @alarmCategories get no value and are not sent, so the only inputs
            ' passed are the start time and the flags below.
            With cmd.Parameters.Add("@lastDate", SqlDbType.DateTime)
            End With

            With cmd.Parameters.Add("@alarmCategories", SqlDbType.VarChar, -1)
            End With
            ' The flags ask for serious, warning and info severities, leave out log-only, and
            ' request descending order.
            With cmd.Parameters.Add("@includeSeriousSeverity", SqlDbType.Bit)
                .Value = 1
            End With
            With cmd.Parameters.Add("@includeWarningSeverity", SqlDbType.Bit)
                .Value = 1
            End With
            With cmd.Parameters.Add("@includeInfoSeverity", SqlDbType.Bit)
                .Value = 1
            End With
            With cmd.Parameters.Add("@includeLogOnlySeverity", SqlDbType.Bit)
                .Value = 0
            End With
            With cmd.Parameters.Add("@useDescendingOrder", SqlDbType.Bit)
                .Value = 1
            End With

            Dim myReader As SqlDataReader = cmd.ExecuteReader
            While myReader.Read()
                If Not myReader.IsDBNull(0) AndAlso _
                   Not myReader.IsDBNull(1) AndAlso _
                   Not myReader.IsDBNull(5) Then
                    Dim record As New AlarmRecord
                    record.RecordID = myReader.GetGuid(0).ToString
                    record.SiteID = myReader.GetString(1)
                    If Not myReader.IsDBNull(2) Then
                        record.Category = myReader.GetString(2)
                    End If
                    If Not myReader.IsDBNull(3) Then
                        ' CType to AlarmSeverity does not check the value against the enum's
                        ' members, so any int from column 3 is stored as is; the column must be
                        ' int for GetInt32.
                        record.Severity = CType(myReader.GetInt32(3), AlarmSeverity)
                    End If
                    If Not myReader.IsDBNull(4) Then
                        record.AlarmMsg = myReader.GetString(4)
                    End If
                    ' Column 5 was checked for NULL in the row guard above, so it is read without
                    ' another check; it must be a datetime column for GetDateTime.
                    record.ActiveDate = myReader.GetDateTime(5)
                    If Not myReader.IsDBNull(6) Then
                        record.InactiveDate = myReader.GetDateTime(6)
                    End If
                    If Not myReader.IsDBNull(7) Then
                        record.XAckData = myReader.GetString(7)
                    End If
                    recordList.Add(record)
                End If
            End While
            myReader.Close()

        Catch ex As Exception
            errMsg = "RALTELIO-0044: " & GetExceptionMsg(ex)
            trace.Warn("Exception", "RALTELIO-0044", ex)
        Finally
            If dbConn IsNot Nothing Then dbConn.Close()
        End Try

        Return recordList

    End Function

#End Region


End Class
End Namespace
