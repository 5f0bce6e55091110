' Stand-in for SQL Server, for the tests and the example: what the T-SQL engine (TSqlEngine)
' hands the TDS side (SqlServerStandIn) for one request.

''' <summary>One parameter of an RPC call or of sp_executesql, as the client sent it.</summary>
Public Class SqlParam
    ''' <summary>Name with its leading @ (as sent; may be empty for a positional parameter).</summary>
    Public Name As String
    ''' <summary>String, Integer, Short, Byte, Long, Boolean, Decimal, Double, Date, Byte(), Guid or DBNull.Value.</summary>
    Public Value As Object
    Public IsOutput As Boolean
End Class

''' <summary>One result set: column names, T-SQL type names and rows of .NET values.</summary>
Public Class ResultSet
    Public ReadOnly Columns As New List(Of ResultColumn)
    ''' <summary>Each value matches its column's type (Integer, Long, Short, Byte, Boolean, Decimal, Double, Date, String, Byte()) or is DBNull.Value.</summary>
    Public ReadOnly Rows As New List(Of Object())
End Class

Public Class ResultColumn
    Public Name As String
    ''' <summary>Lower-case: int, bigint, smallint, tinyint, bit, decimal(p,s), float, datetime, nvarchar, varbinary.</summary>
    Public TypeName As String
End Class

''' <summary>A statement's outcome: a result set, or the rows it touched (RowCount -1 when it counts none).</summary>
Public Class ResultItem
    Public ResultSet As ResultSet
    Public RowCount As Integer = -1
End Class

''' <summary>All that one batch, procedure call or sp_executesql produced, in order.</summary>
Public Class ExecResult
    Public ReadOnly Items As New List(Of ResultItem)
    Public ReturnStatus As Integer
    ''' <summary>Final values of the OUTPUT parameters, keyed by name with @ (case-insensitive).</summary>
    Public ReadOnly OutputValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Nothing when all went well; else the message that SqlClient raises as a SqlException.</summary>
    Public ErrorMessage As String
End Class
