' Stand-in for SQL Server, for the tests and the example: listens on 127.0.0.1 and speaks the
' part of TDS that Microsoft.Data.SqlClient uses, handing every request to TSqlEngine.
Public Class SqlServerStandIn

    Public ReadOnly Property Engine As TSqlEngine

    Public Sub New(Optional databasePath As String = Nothing)
        Engine = New TSqlEngine(databasePath)
    End Sub

    ''' <summary>Each path: a folder (all its *.sql in name order) or one script. Throws when a script fails.</summary>
    Public Sub LoadScripts(ParamArray paths() As String)
        Throw New NotImplementedException()
    End Sub

    ''' <summary>Listens on 127.0.0.1 at port (0: a free one) and returns the port.</summary>
    Public Function Start(port As Integer) As Integer
        Throw New NotImplementedException()
    End Function

    Public Sub [Stop]()
        Throw New NotImplementedException()
    End Sub

End Class
