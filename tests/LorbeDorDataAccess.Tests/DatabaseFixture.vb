Imports System.IO
Imports SqlServerStub

' Tests share one database and compare row counts before and after: run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts one SQL Server stand-in for the whole test run, in-process on a free loopback port, with
''' every script of src/Database loaded, and points DatabaseUtilities.ConnectionString at it.
''' A script that does not load fails every test that uses the fixture.
''' </summary>
Public Class DatabaseFixture

    Private Shared ReadOnly Server As New Lazy(Of SqlServerStandIn)(AddressOf StartServer)

    Public Sub New()
        Dim unused = Server.Value
    End Sub

    Private Shared Function StartServer() As SqlServerStandIn
        Dim dir = AppContext.BaseDirectory
        While Not Directory.Exists(Path.Combine(dir, "src", "Database"))
            dir = Path.GetDirectoryName(dir)
        End While
        Dim s As New SqlServerStandIn()
        s.LoadScripts(Path.Combine(dir, "src", "Database"))
        Dim port = s.Start(0)
        DatabaseUtilities.ConnectionString = $"Server=127.0.0.1,{port};Database=LorbeDor;User ID=sa;Password=any;Encrypt=False"
        Return s
    End Function

    ''' <summary>Runs a test's own statement on tables that have no class in this library; values go in as @p0, @p1...</summary>
    Public Shared Sub Execute(sql As String, ParamArray values() As Object)
        Using cn As New Microsoft.Data.SqlClient.SqlConnection(DatabaseUtilities.ConnectionString)
            cn.Open()
            Using cmd As New Microsoft.Data.SqlClient.SqlCommand(sql, cn)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>A fresh key for a test's own records.</summary>
    Public Shared Function NewKey() As String
        Return Guid.NewGuid.ToString()
    End Function

End Class
