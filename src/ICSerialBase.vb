' Maps one serial-number row, keyed by DTID, between stored procedures and fields mirroring its
' columns, with DocID and DTIDRef carried as plain text. Shared members test for, list and delete
' rows by key, while Load fills an instance and Save writes it back, choosing Insert or Update
' from IsNew. Blank strings are sent as NULL and read back as empty strings, and a NULL expiry
' date loads as 1 January 1900, the same value the constructor sets. Each call opens and disposes
' its own connection.
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net

Public MustInherit Class ICSerialBase

  ''' <summary>
  ''' Also the logger the derived ICSerial writes to, because it inherits this shared field.
  ''' </summary>
  Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(ICSerialBase))

#Region "Member variables"

  Private _DTID As String
  Private _DocID As String
  Private _DTIDRef As String
  Private _SerialNo As String
  ''' <summary>
  ''' Date is a value type and cannot hold Nothing, so the constructor and Load both use 1 January
  ''' 1900 when there is no stored date.
  ''' </summary>
  Private _ExpireDate As Date
  Private _Remark As String
  ''' <summary>
  ''' A Short, read with GetInt16 in Load; AddWithValue sends it as smallint.
  ''' </summary>
  Private _ListNo As Short
  Private _IsNew As Boolean

#End Region

#Region "Properties"

  Public Property DTID As String
    Get
      Return _DTID
    End Get
    Set(ByVal value As String)
      _DTID = value
    End Set
  End Property

  Public Property DocID As String
    Get
      Return _DocID
    End Get
    Set(ByVal value As String)
      _DocID = value
    End Set
  End Property

  Public Property DTIDRef As String
    Get
      Return _DTIDRef
    End Get
    Set(ByVal value As String)
      _DTIDRef = value
    End Set
  End Property

  Public Property SerialNo As String
    Get
      Return _SerialNo
    End Get
    Set(ByVal value As String)
      _SerialNo = value
    End Set
  End Property

  Public Property ExpireDate As Date
    Get
      Return _ExpireDate
    End Get
    Set(ByVal value As Date)
      _ExpireDate = value
    End Set
  End Property

  Public Property Remark As String
    Get
      Return _Remark
    End Get
    Set(ByVal value As String)
      _Remark = value
    End Set
  End Property

  Public Property ListNo As Short
    Get
      Return _ListNo
    End Get
    Set(ByVal value As Short)
      _ListNo = value
    End Set
  End Property

  Public Property IsNew As Boolean
    Get
      Return _IsNew
    End Get
    Set(ByVal value As Boolean)
      _IsNew = value
    End Set
  End Property

#End Region

#Region "Constructor"

  ''' <summary>
  ''' IsNew starts False, so set it to True on a new serial before Save, or Save runs the update
  ''' procedure instead of the insert.
  ''' </summary>
  Public Sub New()

    DTID = String.Empty
    DocID = String.Empty
    DTIDRef = String.Empty
    SerialNo = String.Empty
    ExpireDate = New Date(1900, 1, 1)
    Remark = String.Empty
    ListNo = 0
    IsNew = False

  End Sub

#End Region

#Region "Shared methods"

  ''' <summary>
  ''' Returns False for a missing row. Any failure is logged and rethrown.
  ''' </summary>
  Public Shared Function Existe(ByVal DTID As String) As Boolean

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICExistsICSerial", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DTID", DTID)
          ' Any positive scalar gives True, and a Nothing scalar converts to 0 and gives False.
          Return (Convert.ToInt32(command.ExecuteScalar) > 0)
        End Using
      End Using
    Catch ex As Exception
      log.Error("Existe", ex)
      Throw
    End Try

  End Function

  Public Shared Function GetAllICSerial() As DataTable

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICGetAllICSerial", connection)
          command.CommandType = CommandType.StoredProcedure
          Dim ds As New DataSet()
          Using adapter As New SqlDataAdapter(command)
            adapter.Fill(ds)
          End Using
          Dim tb As DataTable = ds.Tables(0)
          ' Keying on DTID enables Rows.Find. Duplicate or null DTID values make this throw, and
          ' the method then logs and returns Nothing.
          tb.PrimaryKey = New DataColumn() {tb.Columns("DTID")}
          Return tb
        End Using
      End Using
    Catch ex As Exception
      log.Error("GetAllICSerial", ex)
      ' Failures are swallowed here, unlike in Existe and Load, so callers must check for Nothing.
      Return Nothing
    End Try

  End Function

#End Region

#Region "Public methods"

  Public Overridable Sub Load(ByVal DTID As String)

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICGetICSerial", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DTID", DTID)
          Using reader As SqlDataReader = command.ExecuteReader
            ' With no matching row, nothing is assigned and no error is raised, so the object
            ' keeps its earlier values.
            If reader.Read() Then
              Me.DTID = reader.GetString(reader.GetOrdinal("DTID"))
              Me.DocID = If(reader.IsDBNull(reader.GetOrdinal("DocID")), String.Empty, reader.GetString(reader.GetOrdinal("DocID")))
              Me.DTIDRef = If(reader.IsDBNull(reader.GetOrdinal("DTIDRef")), String.Empty, reader.GetString(reader.GetOrdinal("DTIDRef")))
              Me.SerialNo = If(reader.IsDBNull(reader.GetOrdinal("SerialNo")), String.Empty, reader.GetString(reader.GetOrdinal("SerialNo")))
              ' Day-first and month-first parsing of this string both give 1 January 1900, so the
              ' fallback matches the constructor default whatever the current culture.
              Me.ExpireDate = If(reader.IsDBNull(reader.GetOrdinal("ExpireDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ExpireDate")))
              Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
              ' GetInt16 needs a smallint column. A wider integer type throws and is logged and
              ' rethrown, leaving ListNo unchanged.
              Me.ListNo = If(reader.IsDBNull(reader.GetOrdinal("ListNo")), 0S, reader.GetInt16(reader.GetOrdinal("ListNo")))
            End If
          End Using
        End Using
      End Using
    Catch ex As Exception
      log.Error("Load", ex)
      Throw
    End Try

  End Sub

  ''' <summary>
  ''' IsNew clears only after Insert succeeds, so a failed insert leaves it True and the next Save
  ''' tries the insert again. Neither path throws, because Insert and Update log and return False.
  ''' </summary>
  Public Function Save() As Boolean

    If Me.IsNew Then
      If Not Me.Insert Then Return False
      Me.IsNew = False
      Return True
    Else
      Return Me.Update
    End If

  End Function

#End Region

#Region "Private methods"

  Private Function Insert() As Boolean

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICAddICSerial", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DTID", _DTID)
          command.Parameters.AddWithValue("@DocID", Me.SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
          command.Parameters.AddWithValue("@DTIDRef", Me.SetNullValue(String.IsNullOrWhiteSpace(_DTIDRef), _DTIDRef))
          command.Parameters.AddWithValue("@SerialNo", Me.SetNullValue(String.IsNullOrWhiteSpace(_SerialNo), _SerialNo))
          command.Parameters.AddWithValue("@ExpireDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ExpireDate), _ExpireDate))
          command.Parameters.AddWithValue("@Remark", Me.SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
          ' ListNo is sent as it is, so 0 is stored as 0, not NULL.
          command.Parameters.AddWithValue("@ListNo", _ListNo)
          command.ExecuteNonQuery()
        End Using
      End Using
      Return True
    Catch ex As Exception
      log.Error("Insert", ex)
      Return False
    End Try

  End Function

  ''' <summary>
  ''' Sends the same parameters as Insert. True means only that no exception occurred, since the
  ''' affected row count is ignored.
  ''' </summary>
  Public Function Update() As Boolean

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICUpdateICSerial", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DTID", _DTID)
          command.Parameters.AddWithValue("@DocID", Me.SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
          command.Parameters.AddWithValue("@DTIDRef", Me.SetNullValue(String.IsNullOrWhiteSpace(_DTIDRef), _DTIDRef))
          command.Parameters.AddWithValue("@SerialNo", Me.SetNullValue(String.IsNullOrWhiteSpace(_SerialNo), _SerialNo))
          command.Parameters.AddWithValue("@ExpireDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ExpireDate), _ExpireDate))
          command.Parameters.AddWithValue("@Remark", Me.SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
          command.Parameters.AddWithValue("@ListNo", _ListNo)
          command.ExecuteNonQuery()
        End Using
      End Using
      Return True
    Catch ex As Exception
      log.Error("Update", ex)
      Return False
    End Try

  End Function

  ''' <summary>
  ''' Errors are logged and rethrown, so callers are told when the delete fails.
  ''' </summary>
  Public Shared Sub Remove(ByVal DTID As String)

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        ' Deletes a single serial by key, whereas ICSerial.RemoveByDocID deletes every serial of a
        ' document.
        Using command As New SqlCommand("ICDeleteICSerial", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DTID", DTID)
          command.ExecuteNonQuery()
        End Using
      End Using
    Catch ex As Exception
      log.Error("Remove", ex)
      Throw
    End Try

  End Sub

  ''' <summary>
  ''' True yields DBNull.Value, so the column is stored as NULL, and False passes the value through.
  ''' For example, a Remark of " " becomes NULL while "ok" is sent as written.
  ''' </summary>
  Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
    If isNullValue Then
      Return DBNull.Value
    Else
      Return value
    End If
  End Function

#End Region

End Class
