' Stand-in for SQL Server, for the tests and the example: runs the T-SQL subset that the library
' and src/Database/*.sql use on SQLite (Microsoft.Data.Sqlite). One connection; callers serialise.
Public Class TSqlEngine

    ''' <summary>databasePath Nothing or empty: an in-memory database; else a SQLite file.</summary>
    Public Sub New(Optional databasePath As String = Nothing)
        Throw New NotImplementedException()
    End Sub

    ''' <summary>Runs a script: batches split by lines holding only GO; CREATE TABLE/VIEW/INDEX are made,
    ''' CREATE PROCEDURE is stored. Throws (with the script position) when a batch fails.</summary>
    Public Sub LoadScript(text As String)
        Throw New NotImplementedException()
    End Sub

    ''' <summary>A SQLBatch: T-SQL text without parameters.</summary>
    Public Function ExecuteBatch(sql As String) As ExecResult
        Throw New NotImplementedException()
    End Function

    ''' <summary>sp_executesql: T-SQL text with its parameters bound by name.</summary>
    Public Function ExecuteSql(sql As String, params As List(Of SqlParam)) As ExecResult
        Throw New NotImplementedException()
    End Function

    ''' <summary>An RPC call of a stored procedure by name (dbo. and [] allowed).</summary>
    Public Function ExecuteProcedure(name As String, params As List(Of SqlParam)) As ExecResult
        Throw New NotImplementedException()
    End Function

End Class
