' Stand-in for the SQL Server that RalteLio's RealtimeDB.DBMethods calls. It is not SQL Server: it
' speaks the part of TDS that Mono's SqlClient uses (PRELOGIN without encryption, LOGIN7, RPC calls
' of stored procedures) and runs the site's stored procedures (Database.vb) over data held in
' memory, loaded at start from an XML data file. Writes last while it runs.
'
'   dotnet SqlServer.dll <Web.config> <data file>
'
' It listens on 127.0.0.1 on each port that Web.config's connection strings name.
Imports System.Data.Common
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

    Function Main(args As String()) As Integer
        If args.Length <> 2 Then
            Console.Error.WriteLine("usage: SqlServer <Web.config> <data file>")
            Return 2
        End If
        Dim db As New Database(XDocument.Load(args(1)), DateTime.Now)
        Dim listeners As New List(Of TcpListener)
        For Each port In ConfiguredPorts(XDocument.Load(args(0)))
            Dim listener As New TcpListener(IPAddress.Loopback, port)
            listener.Start()
            listeners.Add(listener)
            Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:{0}", port)
        Next
        For Each listener In listeners
            Dim serving As New Thread(Sub() Accept(listener, db)) With {.IsBackground = True}
            serving.Start()
        Next
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

    ''' <summary>
    ''' The ports of the connection strings' data sources, such as 14333 of "127.0.0.1,14333".
    ''' </summary>
    Function ConfiguredPorts(webConfig As XDocument) As IEnumerable(Of Integer)
        Dim ports As New SortedSet(Of Integer)
        For Each add In webConfig.Root.Element("connectionStrings").Elements("add")
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = add.@connectionString}
            Dim source As String = CStr(builder("Data Source"))
            Dim comma As Integer = source.IndexOf(","c)
            ports.Add(If(comma < 0, 1433, Integer.Parse(source.Substring(comma + 1).Trim())))
        Next
        Return ports
    End Function

    Sub Accept(listener As TcpListener, db As Database)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New Thread(Sub() TdsSession.Serve(client, db)) With {.IsBackground = True}
            session.Start()
        Loop
    End Sub

End Module
