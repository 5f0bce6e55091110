' Stand-in for SQL Server, for the tests and the example: the console program.
' Usage: SqlServer [--port 14330] [--database PATH] script-or-folder...
Module Program
    Sub Main(args As String())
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
        Dim server As New SqlServerStandIn(database)
        server.LoadScripts(scripts.ToArray())
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1,{server.Start(port)}")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
