' Stand-in for SQL Server, for the tests and the example: the console program.
' Usage: SqlServer [--port 14330] [--database PATH] script-or-folder...
Module Program
    Function Main(args As String()) As Integer
        ' SQL Server listens on port 1433 by default; here the default is 14330.
        Dim port = 14330, database As String = Nothing, scripts As New List(Of String)
        Dim i = 0
        While i < args.Length
            Select Case args(i)
                Case "--port" : i += 1 : port = Integer.Parse(args(i))
                Case "--database" : i += 1 : database = args(i)
                Case Else : scripts.Add(args(i))
            End Select
            i += 1
        End While
        Dim server As SqlServerStandIn
        Try
            server = New SqlServerStandIn(database)
            server.LoadScripts(scripts.ToArray())
            Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1,{server.Start(port)}")
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function
End Module
