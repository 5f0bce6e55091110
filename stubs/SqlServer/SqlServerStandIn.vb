' Stand-in for SQL Server, for the tests and the example: listens on 127.0.0.1 and speaks the
' part of TDS that Microsoft.Data.SqlClient uses, handing every request to TSqlEngine.
Public Class SqlServerStandIn

    Public ReadOnly Property Engine As TSqlEngine

    Private _listener As TcpListener
    Private _acceptThread As Thread
    Private ReadOnly _connections As New List(Of TdsConnection)
    Private _nextSpid As Integer = 51
    Private _stopping As Boolean

    Public Sub New(Optional databasePath As String = Nothing)
        Engine = New TSqlEngine(databasePath)
    End Sub

    ''' <summary>Each path: a folder (all its *.sql in name order) or one script. Throws when a script fails.</summary>
    Public Sub LoadScripts(ParamArray paths() As String)
        For Each path In If(paths, Array.Empty(Of String)())
            Dim files As IEnumerable(Of String)
            If Directory.Exists(path) Then
                files = Directory.GetFiles(path, "*.sql").OrderBy(Function(f) IO.Path.GetFileName(f), StringComparer.Ordinal)
            ElseIf File.Exists(path) Then
                files = {path}
            Else
                Throw New FileNotFoundException($"No script or folder at {path}.", path)
            End If
            For Each script In files
                Dim text = File.ReadAllText(script, Encoding.UTF8)
                Try
                    Engine.LoadScript(text)
                Catch ex As Exception
                    Throw New InvalidOperationException($"Script {script} failed: {ex.Message}", ex)
                End Try
            Next
        Next
    End Sub

    ''' <summary>Listens on 127.0.0.1 at port (0: a free one) and returns the port.</summary>
    Public Function Start(port As Integer) As Integer
        _stopping = False
        ' Binds to the loopback address only, unlike SQL Server, which can also accept connections
        ' from other hosts.
        _listener = New TcpListener(IPAddress.Loopback, port)
        _listener.Start()
        _acceptThread = New Thread(AddressOf AcceptLoop) With {.IsBackground = True, .Name = "SqlServerStandIn accept"}
        _acceptThread.Start()
        Return CType(_listener.LocalEndpoint, IPEndPoint).Port
    End Function

    Private Sub AcceptLoop()
        Do
            Dim client As TcpClient
            Try
                client = _listener.AcceptTcpClient()
            Catch ex As ObjectDisposedException
                Return
            Catch ex As Exception
                If _stopping Then Return
                Continue Do
            End Try
            Dim connection As TdsConnection
            SyncLock _connections
                connection = New TdsConnection(client, Engine, _nextSpid)
                _nextSpid = If(_nextSpid >= 32000, 51, _nextSpid + 1)
                _connections.Add(connection)
            End SyncLock
            Dim worker As New Thread(Sub()
                                         Try
                                             connection.Run()
                                         Catch
                                         Finally
                                             SyncLock _connections
                                                 _connections.Remove(connection)
                                             End SyncLock
                                         End Try
                                     End Sub) With {.IsBackground = True, .Name = "SqlServerStandIn connection"}
            worker.Start()
        Loop
    End Sub

    ''' <summary>Stops listening and closes every open connection.</summary>
    Public Sub [Stop]()
        _stopping = True
        Try
            _listener?.Stop()
        Catch
        End Try
        SyncLock _connections
            For Each c In _connections
                c.Close()
            Next
            _connections.Clear()
        End SyncLock
    End Sub

End Class
