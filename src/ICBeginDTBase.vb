' Maps one row of an opening-stock detail table to fields and moves it to and from the database
' through stored procedures. A caller builds an object, fills it by hand or with Load by DTID,
' then calls Save, which picks Insert or Update from IsNew. Existe, Remove and GetAllICBeginDT
' work by key or on the whole table without an instance. Insert and Update share SetNullValue to
' send blank strings and zero amounts as NULL, and Load turns NULL back into empty strings and
' zero. As a result, blank and zero values survive a save and reload.
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient
Imports System.ComponentModel
Imports log4net

''' <summary>
''' Base for one detail line of an opening-stock document. Every database call opens its own
''' connection and logs its errors. Existe, Load and Remove then rethrow them; the others swallow
''' them, so their callers learn of a failure only from the return value.
''' </summary>
Public MustInherit Class ICBeginDTBase

  ''' <summary>
  ''' Protected Shared, so every instance and every subclass writes through this one logger, named
  ''' after ICBeginDTBase.
  ''' </summary>
  Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(ICBeginDTBase))

  ''' <summary>
  ''' Key of the row; Load, Insert, Update, Remove and Existe all find the row through it.
  ''' </summary>
  Private _DTID As String
  Private _DocID As String
  Private _ProductID As String
  Private _ProductName As String
  Private _UnitID As String
  Private _WHID As String
  Private _ShelfID As String
  Private _AmtQty As Decimal
  Private _AmtPrice As Decimal
  ''' <summary>
  ''' Stored as given; nothing in this class computes it from AmtQty and AmtPrice.
  ''' </summary>
  Private _AmtTotal As Decimal
  Private _ListNo As Integer
  ''' <summary>
  ''' Never read from or written to the database; it only steers Save.
  ''' </summary>
  Private _IsNew As Boolean

  Public Property DTID() As String
     Get
        Return _DTID
     End Get
     Set(ByVal Value As String)
        _DTID = Value
     End Set
  End Property

  Public Property DocID() As String
     Get
        Return _DocID
     End Get
     Set(ByVal Value As String)
        _DocID = Value
     End Set
  End Property

  Public Property ProductID() As String
     Get
        Return _ProductID
     End Get
     Set(ByVal Value As String)
        _ProductID = Value
     End Set
  End Property

  Public Property ProductName() As String
     Get
        Return _ProductName
     End Get
     Set(ByVal Value As String)
        _ProductName = Value
     End Set
  End Property

  Public Property UnitID() As String
     Get
        Return _UnitID
     End Get
     Set(ByVal Value As String)
        _UnitID = Value
     End Set
  End Property

  Public Property WHID() As String
     Get
        Return _WHID
     End Get
     Set(ByVal Value As String)
        _WHID = Value
     End Set
  End Property

  Public Property ShelfID() As String
     Get
        Return _ShelfID
     End Get
     Set(ByVal Value As String)
        _ShelfID = Value
     End Set
  End Property

  Public Property AmtQty() As Decimal
     Get
        Return _AmtQty
     End Get
     Set(ByVal Value As Decimal)
        _AmtQty = Value
     End Set
  End Property

  Public Property AmtPrice() As Decimal
     Get
        Return _AmtPrice
     End Get
     Set(ByVal Value As Decimal)
        _AmtPrice = Value
     End Set
  End Property

  Public Property AmtTotal() As Decimal
     Get
        Return _AmtTotal
     End Get
     Set(ByVal Value As Decimal)
        _AmtTotal = Value
     End Set
  End Property

  Public Property ListNo() As Integer
     Get
        Return _ListNo
     End Get
     Set(ByVal Value As Integer)
        _ListNo = Value
     End Set
  End Property

  Public Property IsNew() As Boolean
     Get
        Return _IsNew
     End Get
     Set(ByVal Value As Boolean)
        _IsNew = Value
     End Set
  End Property

  ''' <summary>
  ''' Strings start empty rather than Nothing, so an untouched field is sent as NULL. IsNew starts
  ''' False, so a fresh object saves as an update unless the caller sets IsNew to True first.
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

  ''' <summary>
  ''' Returns False when no row matches. A failed call is logged and rethrown, so a False result
  ''' means the DTID is free.
  ''' </summary>
  Public Shared Function Existe(ByVal DTID As String) As Boolean
      Try
        Using cn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
           cn.Open()
           Using cm As SqlCommand = New SqlCommand("ICExistsICBeginDT", cn)
              cm.CommandType = CommandType.StoredProcedure
              cm.Parameters.AddWithValue("@DTID", DTID)
              ' Convert.ToInt32 turns a missing scalar (Nothing) into 0, so an empty result reads
              ' as False, while a DBNull scalar throws and is rethrown.
              Return (Convert.ToInt32(cm.ExecuteScalar()) > 0)
           End Using
        End Using
      Catch ex As Exception
        log.Error("Existe", ex)
        Throw
      End Try
  End Function

  Public Shared Function GetAllICBeginDT() As DataTable
      Try
        Using cn As SqlConnection =  New SqlConnection(DatabaseUtilities.ConnectionString)
           cn.Open()
           Using cm As SqlCommand = new SqlCommand("ICGetAllICBeginDT", cn)
              cm.CommandType = CommandType.StoredProcedure
              Dim ds As DataSet = New DataSet()
              Using da As SqlDataAdapter = new SqlDataAdapter(cm)
                  da.Fill(ds)
              End Using
              ' Takes only the first result set; if the procedure returns none, the indexer throws
              ' and the method returns Nothing.
              Dim dt As DataTable = ds.Tables(0)
              ' Keys the table on DTID so callers can use Rows.Find. Duplicate or NULL DTID values
              ' make this assignment throw, which also ends in Nothing.
              dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")}
              Return dt
           End Using
        End Using
      Catch ex As Exception
        log.Error("GetAllICBeginDT", ex)
        Return Nothing
      End Try
  End Function

  ''' <summary>
  ''' Leaves the current field values untouched when no row matches, so a caller cannot tell
  ''' "not found" from "loaded" by the object alone. A failed read is logged and rethrown.
  ''' </summary>
  Public Overridable Sub Load(ByVal DTID As String)
      Try
        Using cn As SqlConnection =  New SqlConnection(DatabaseUtilities.ConnectionString)
           cn.Open()
           Using cm As SqlCommand = new SqlCommand("ICGetICBeginDT", cn)
              cm.CommandType = CommandType.StoredProcedure
              cm.Parameters.AddWithValue("@DTID", DTID)
              Using dr As SqlDataReader  = cm.ExecuteReader()
                 ' Only the first matching row is read; any further rows are ignored.
                 If (dr.Read()) Then
                        ' DTID has no DBNull check, so a NULL key throws and is rethrown.
                        ' GetString, GetDecimal and GetInt32 also throw if a column's SQL type
                        ' does not match.
                        Me.DTID = dr.GetString(dr.GetOrdinal("DTID"))
                        ' NULL maps to the same empty string or zero that the constructor sets, so
                        ' a NULL column and a never-set field look alike.
                        _DocID = If((dr.IsDBNull(dr.GetOrdinal("DocID"))), String.Empty, dr.GetString(dr.GetOrdinal("DocID")))
                        _ProductID = If((dr.IsDBNull(dr.GetOrdinal("ProductID"))), String.Empty, dr.GetString(dr.GetOrdinal("ProductID")))
                        _ProductName = If((dr.IsDBNull(dr.GetOrdinal("ProductName"))), String.Empty, dr.GetString(dr.GetOrdinal("ProductName")))
                        _UnitID = If((dr.IsDBNull(dr.GetOrdinal("UnitID"))), String.Empty, dr.GetString(dr.GetOrdinal("UnitID")))
                        _WHID = If((dr.IsDBNull(dr.GetOrdinal("WHID"))), String.Empty, dr.GetString(dr.GetOrdinal("WHID")))
                        _ShelfID = If((dr.IsDBNull(dr.GetOrdinal("ShelfID"))), String.Empty, dr.GetString(dr.GetOrdinal("ShelfID")))
                        _AmtQty = If((dr.IsDBNull(dr.GetOrdinal("AmtQty"))), 0D, dr.GetDecimal(dr.GetOrdinal("AmtQty")))
                        _AmtPrice = If((dr.IsDBNull(dr.GetOrdinal("AmtPrice"))), 0D, dr.GetDecimal(dr.GetOrdinal("AmtPrice")))
                        _AmtTotal = If((dr.IsDBNull(dr.GetOrdinal("AmtTotal"))), 0D, dr.GetDecimal(dr.GetOrdinal("AmtTotal")))
                        ' IsNew is left as it was, so an object built with the constructor and
                        ' then loaded will save as an update.
                        _ListNo = If((dr.IsDBNull(dr.GetOrdinal("ListNo"))), 0, dr.GetInt32(dr.GetOrdinal("ListNo")))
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
  ''' IsNew alone picks insert or update. A successful insert clears IsNew, so a later Save
  ''' runs an update.
  ''' </summary>
  Public Function Save() As Boolean
      ' Example: a new object with IsNew True saves through Insert; on success IsNew becomes False
      ' and a second Save goes to Update. If the insert fails, IsNew stays True, so a retry
      ' inserts again.
      If (IsNew) Then
         Dim inserted As Boolean = Insert()
         If inserted Then IsNew = False
         Return inserted
      Else
         Return (Update())
      End If
  End Function

  Private Function Insert() As Boolean
      Try
         Using cn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
            cn.Open()
            Using cm As SqlCommand = new SqlCommand("ICAddICBeginDT", cn)
               cm.CommandType = CommandType.StoredProcedure
                   ' The key is passed as is, without the blank-to-NULL mapping the other strings
                   ' get.
                   cm.Parameters.AddWithValue("@DTID", _DTID)

                   ' Whitespace-only text also counts as blank, so "  " is stored as NULL and
                   ' reloads as an empty string.
                   cm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))

                   cm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))

                   cm.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))

                   cm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))

                   cm.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))

                   cm.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))

                   ' A zero amount is sent as NULL, and Load reads NULL back as 0D, so zero
                   ' survives the round trip. Negative amounts are sent unchanged.
                   cm.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = 0D, _AmtQty))

                   cm.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = 0D, _AmtPrice))

                   cm.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = 0D, _AmtTotal))

                   ' ListNo is always sent as a number, even 0, unlike the amounts.
                   cm.Parameters.AddWithValue("@ListNo", _ListNo)

               cm.ExecuteNonQuery()
            End Using
         End Using
         ' True means only that no exception occurred; the affected-row count is discarded, so a
         ' statement that touches no row still returns True.
         Return True
      Catch ex As Exception
        log.Error("Insert", ex)
         ' Any exception, a failed connection included, becomes False; the cause is only in the
         ' log.
         Return False
      End Try
  End Function

  Public Function Update() As Boolean
      Try
         Using cn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
            cn.Open()
            Using cm As SqlCommand = new SqlCommand("ICUpdateICBeginDT", cn)
               cm.CommandType = CommandType.StoredProcedure
                   ' Sends the same eleven parameters with the same NULL rules as Insert, so both
                   ' lists must change together when a column is added.
                   cm.Parameters.AddWithValue("@DTID", _DTID)

                   cm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))

                   cm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))

                   cm.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))

                   cm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))

                   cm.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))

                   cm.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))

                   cm.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = 0D, _AmtQty))

                   cm.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = 0D, _AmtPrice))

                   cm.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = 0D, _AmtTotal))

                   cm.Parameters.AddWithValue("@ListNo", _ListNo)

               cm.ExecuteNonQuery()
            End Using
         End Using
         Return True
      Catch ex As Exception
        log.Error("Update", ex)
         Return False
      End Try
  End Function

  ''' <summary>
  ''' Reports neither success nor the number of rows deleted. Failures are logged and rethrown.
  ''' </summary>
  Public Shared Sub Remove(ByVal DTID As String)
      Try
        Using cn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
           cn.Open()
           Using cm As SqlCommand = New SqlCommand("ICDeleteICBeginDT", cn)
              cm.CommandType = CommandType.StoredProcedure
                ' A DTID that matches no row raises nothing here.
                cm.Parameters.AddWithValue("@DTID", DTID)

                cm.ExecuteNonQuery()
           End Using
        End Using
      Catch ex As Exception
        log.Error("Remove", ex)
        Throw
      End Try
  End Sub

  ''' <summary>
  ''' The caller computes the blank test, so one helper serves both strings (whitespace test) and
  ''' decimals (zero test). Any other value is returned unchanged, and AddWithValue infers the SQL
  ''' type from it.
  ''' </summary>
  Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
      If isNullValue Then
          Return DBNull.Value
      End If
      Return value
  End Function
End Class
