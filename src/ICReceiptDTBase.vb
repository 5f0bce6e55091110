' Maps one receipt detail row, keyed by DTID, between a table reached only through stored
' procedures and an object whose properties mirror its columns. Shared members check whether a key
' exists, list every row as a DataTable keyed on DTID and delete by key, all without an instance.
' Instance members read a row into the fields with Load and write them back with Save, which picks
' Insert or Update from IsNew. Both writers turn blank strings and zero amounts into database
' NULLs through SetNullValue, and Load turns NULLs back into empty strings and zeros. Every call
' opens and disposes its own connection, so nothing is held between calls.
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net

Public MustInherit Class ICReceiptDTBase

  ''' <summary>
  ''' Shared by every instance and every subclass, so log entries carry this base type's name
  ''' whatever derived class made the call.
  ''' </summary>
  Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(ICReceiptDTBase))

#Region "Member variables"

  Private _DTID As String
  Private _DocID As String
  Private _ProductID As String
  Private _ProductName As String
  Private _UnitID As String
  Private _WHID As String
  Private _ShelfID As String
  Private _AmtQty As Decimal
  Private _AmtPrice As Decimal
  Private _AmtTotal As Decimal
  ''' <summary>
  ''' Always written as it is, so a ListNo of 0 is stored as 0 rather than NULL, unlike the amount
  ''' fields.
  ''' </summary>
  Private _ListNo As Integer
  ''' <summary>
  ''' Chooses between insert and update in Save, and is cleared only after a successful insert.
  ''' </summary>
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

  Public Property ProductID As String
    Get
      Return _ProductID
    End Get
    Set(ByVal value As String)
      _ProductID = value
    End Set
  End Property

  Public Property ProductName As String
    Get
      Return _ProductName
    End Get
    Set(ByVal value As String)
      _ProductName = value
    End Set
  End Property

  Public Property UnitID As String
    Get
      Return _UnitID
    End Get
    Set(ByVal value As String)
      _UnitID = value
    End Set
  End Property

  Public Property WHID As String
    Get
      Return _WHID
    End Get
    Set(ByVal value As String)
      _WHID = value
    End Set
  End Property

  Public Property ShelfID As String
    Get
      Return _ShelfID
    End Get
    Set(ByVal value As String)
      _ShelfID = value
    End Set
  End Property

  Public Property AmtQty As Decimal
    Get
      Return _AmtQty
    End Get
    Set(ByVal value As Decimal)
      _AmtQty = value
    End Set
  End Property

  Public Property AmtPrice As Decimal
    Get
      Return _AmtPrice
    End Get
    Set(ByVal value As Decimal)
      _AmtPrice = value
    End Set
  End Property

  Public Property AmtTotal As Decimal
    Get
      Return _AmtTotal
    End Get
    Set(ByVal value As Decimal)
      _AmtTotal = value
    End Set
  End Property

  Public Property ListNo As Integer
    Get
      Return _ListNo
    End Get
    Set(ByVal value As Integer)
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
  ''' Starts every field at its empty value and IsNew at False, so a caller building a new row must
  ''' set IsNew to True before Save, or Save runs the update procedure for a key that is not stored
  ''' yet.
  ''' </summary>
  Public Sub New()

    DTID = String.Empty
    DocID = String.Empty
    ProductID = String.Empty
    ProductName = String.Empty
    UnitID = String.Empty
    WHID = String.Empty
    ShelfID = String.Empty
    AmtQty = 0D
    AmtPrice = 0D
    AmtTotal = 0D
    ListNo = 0
    IsNew = False

  End Sub

#End Region

#Region "Shared methods"

  ''' <summary>
  ''' A Nothing scalar converts to 0 and gives False. Errors are logged and rethrown, so callers
  ''' can tell a missing row from a failed query.
  ''' </summary>
  Public Shared Function Existe(ByVal DTID As String) As Boolean

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICExistsICReceiptDT", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DTID", DTID)
          ' ExecuteScalar returns the first column of the first row, and any value above zero,
          ' such as 1 or 2, yields True.
          Return (Convert.ToInt32(command.ExecuteScalar) > 0)
        End Using
      End Using
    Catch ex As Exception
      log.Error("Existe", ex)
      Throw
    End Try

  End Function

  Public Shared Function GetAllICReceiptDT() As DataTable

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICGetAllICReceiptDT", connection)
          command.CommandType = CommandType.StoredProcedure
          Dim ds As New DataSet()
          Using adapter As New SqlDataAdapter(command)
            adapter.Fill(ds)
          End Using
          ' Fill creates one table per result set, and only the first is used; if the procedure
          ' returns none, this throws and the method returns Nothing.
          Dim tb As DataTable = ds.Tables(0)
          ' Keying the table on DTID lets callers use Rows.Find. If the result holds duplicate or
          ' null DTID values, setting the key throws and the method returns Nothing.
          tb.PrimaryKey = New DataColumn() {tb.Columns("DTID")}
          Return tb
        End Using
      End Using
    Catch ex As Exception
      log.Error("GetAllICReceiptDT", ex)
      ' Unlike Existe and Load, failures are swallowed here, so callers must check for Nothing
      ' rather than catch an exception.
      Return Nothing
    End Try

  End Function

#End Region

#Region "Public methods"

  ''' <summary>
  ''' If no row matches, Read returns False and every property keeps its earlier value with no
  ''' error, so Existe is the way to tell a miss from a hit.
  ''' </summary>
  Public Overridable Sub Load(ByVal DTID As String)

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICGetICReceiptDT", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DTID", DTID)
          Using reader As SqlDataReader = command.ExecuteReader
            If reader.Read() Then
              ' DTID has no null check. A null key makes GetString throw before anything is
              ' assigned, and the error is logged and rethrown.
              Me.DTID = reader.GetString(reader.GetOrdinal("DTID"))
              ' Each nullable text column falls back to String.Empty, matching the constructor
              ' defaults and the blanks that Insert and Update send as NULL.
              Me.DocID = If(reader.IsDBNull(reader.GetOrdinal("DocID")), String.Empty, reader.GetString(reader.GetOrdinal("DocID")))
              Me.ProductID = If(reader.IsDBNull(reader.GetOrdinal("ProductID")), String.Empty, reader.GetString(reader.GetOrdinal("ProductID")))
              Me.ProductName = If(reader.IsDBNull(reader.GetOrdinal("ProductName")), String.Empty, reader.GetString(reader.GetOrdinal("ProductName")))
              Me.UnitID = If(reader.IsDBNull(reader.GetOrdinal("UnitID")), String.Empty, reader.GetString(reader.GetOrdinal("UnitID")))
              Me.WHID = If(reader.IsDBNull(reader.GetOrdinal("WHID")), String.Empty, reader.GetString(reader.GetOrdinal("WHID")))
              Me.ShelfID = If(reader.IsDBNull(reader.GetOrdinal("ShelfID")), String.Empty, reader.GetString(reader.GetOrdinal("ShelfID")))
              ' The typed getters do not convert. The amounts must come back as decimal and ListNo
              ' as a 32-bit int, or an InvalidCastException is logged and rethrown and loading
              ' stops at that column.
              Me.AmtQty = If(reader.IsDBNull(reader.GetOrdinal("AmtQty")), 0D, reader.GetDecimal(reader.GetOrdinal("AmtQty")))
              Me.AmtPrice = If(reader.IsDBNull(reader.GetOrdinal("AmtPrice")), 0D, reader.GetDecimal(reader.GetOrdinal("AmtPrice")))
              Me.AmtTotal = If(reader.IsDBNull(reader.GetOrdinal("AmtTotal")), 0D, reader.GetDecimal(reader.GetOrdinal("AmtTotal")))
              Me.ListNo = If(reader.IsDBNull(reader.GetOrdinal("ListNo")), 0, reader.GetInt32(reader.GetOrdinal("ListNo")))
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
  ''' Returns the result of Insert or Update, which both log and return False instead of throwing.
  ''' IsNew becomes False only after a successful insert, so a failed insert is tried again as an
  ''' insert on the next Save, and later Saves of the same object run as updates.
  ''' </summary>
  Public Function Save() As Boolean

    If Me.IsNew Then
      Dim inserted As Boolean = Me.Insert
      If inserted Then Me.IsNew = False
      Return inserted
    Else
      Return Me.Update
    End If

  End Function

#End Region

#Region "Private methods"

  ''' <summary>
  ''' Sends every field to the add procedure. It returns True whenever no exception occurs, because
  ''' the affected row count from ExecuteNonQuery is not checked.
  ''' </summary>
  Private Function Insert() As Boolean

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICAddICReceiptDT", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DTID", _DTID)
          ' Whitespace-only text goes as NULL. A ShelfID of "  " reaches the database as NULL and
          ' comes back through Load as an empty string, not the original spaces.
          command.Parameters.AddWithValue("@DocID", Me.SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
          command.Parameters.AddWithValue("@ProductID", Me.SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
          command.Parameters.AddWithValue("@ProductName", Me.SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
          command.Parameters.AddWithValue("@UnitID", Me.SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
          command.Parameters.AddWithValue("@WHID", Me.SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
          command.Parameters.AddWithValue("@ShelfID", Me.SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
          ' Zero amounts go as NULL, so an AmtQty of 0 is stored as NULL and Load reads it back as
          ' 0D, while a value such as 2.5 is sent unchanged.
          command.Parameters.AddWithValue("@AmtQty", Me.SetNullValue(_AmtQty = Decimal.Zero, _AmtQty))
          command.Parameters.AddWithValue("@AmtPrice", Me.SetNullValue(_AmtPrice = Decimal.Zero, _AmtPrice))
          command.Parameters.AddWithValue("@AmtTotal", Me.SetNullValue(_AmtTotal = Decimal.Zero, _AmtTotal))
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
  ''' Sends the same parameters as Insert, keyed by _DTID. True means only that the call ran without
  ''' error, not that a row with that key existed.
  ''' </summary>
  Public Function Update() As Boolean

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using command As New SqlCommand("ICUpdateICReceiptDT", connection)
          command.CommandType = CommandType.StoredProcedure
          command.Parameters.AddWithValue("@DTID", _DTID)
          command.Parameters.AddWithValue("@DocID", Me.SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
          command.Parameters.AddWithValue("@ProductID", Me.SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
          command.Parameters.AddWithValue("@ProductName", Me.SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
          command.Parameters.AddWithValue("@UnitID", Me.SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
          command.Parameters.AddWithValue("@WHID", Me.SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
          command.Parameters.AddWithValue("@ShelfID", Me.SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
          command.Parameters.AddWithValue("@AmtQty", Me.SetNullValue(_AmtQty = Decimal.Zero, _AmtQty))
          command.Parameters.AddWithValue("@AmtPrice", Me.SetNullValue(_AmtPrice = Decimal.Zero, _AmtPrice))
          command.Parameters.AddWithValue("@AmtTotal", Me.SetNullValue(_AmtTotal = Decimal.Zero, _AmtTotal))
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
  ''' Failures are logged and rethrown to the caller.
  ''' </summary>
  Public Shared Sub Remove(ByVal DTID As String)

    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        ' The row count from ExecuteNonQuery is ignored, so a key with no row completes without
        ' error unless the procedure itself raises one.
        Using command As New SqlCommand("ICDeleteICReceiptDT", connection)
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
  ''' Turns the caller's emptiness test into a parameter value: True gives DBNull.Value, so the
  ''' column is written as NULL, and False passes the value through unchanged. AddWithValue then
  ''' infers the parameter type from whichever object is returned.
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
