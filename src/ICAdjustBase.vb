' Maps one adjustment document header to its database row through stored procedures, opening and
' closing one connection per call from DatabaseUtilities.ConnectionString. Shared methods check,
' list and delete rows by DocID without an instance. An instance is filled by Load and written
' back by Save, which picks Insert or Update from the IsNew flag. Blank strings, a zero Total and
' dates that DatabaseUtilities.DateIsNullOrEmpty reports empty are sent as NULL, and Load turns
' NULLs back into the constructor's defaults. Each database method logs its failures: Existe, Load
' and Remove rethrow, GetAllICAdjust returns Nothing, and Insert and Update return False.
Imports Microsoft.Data.SqlClient

Public MustInherit Class ICAdjustBase

  ''' <summary>
  ''' Shared with subclasses. The logger is named after ICAdjustBase, so entries written from a
  ''' subclass appear under the base class name.
  ''' </summary>
  Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(ICAdjustBase))

#Region " Constructor "

  ''' <summary>
  ''' Sets the same defaults Load uses for NULL columns: empty strings, zero and 1 January 1900. A
  ''' fresh object and one loaded from a row whose other columns are all NULL therefore hold the
  ''' same values apart from DocID.
  ''' </summary>
  Public Sub New()
    DocID = String.Empty
    DocCode = String.Empty
    DocDate = New Date(1900, 1, 1)
    DeptID = String.Empty
    ProjectID = String.Empty
    Total = 0
    Remark = String.Empty
    CreateBy = String.Empty
    CreateDate = New Date(1900, 1, 1)
    ModifyBy = String.Empty
    ModifyDate = New Date(1900, 1, 1)
    IsNew = False
  End Sub

#End Region

#Region " Methods "

  ''' <summary>
  ''' Asks ICExistsICAdjust for a scalar and treats any positive number as found. If the procedure
  ''' returns no row, ExecuteScalar gives Nothing and Convert.ToInt32 turns it into 0, so the result
  ''' is False. A value of 2 still returns True.
  ''' </summary>
  Public Shared Function Existe(ByVal DocID As String) As Boolean
    Try
      Using myConnection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        myConnection.Open()

        Using myCommand As SqlCommand = New SqlCommand("ICExistsICAdjust", myConnection)
          myCommand.CommandType = CommandType.StoredProcedure

          myCommand.Parameters.AddWithValue("@DocID", DocID)
          Dim output = myCommand.ExecuteScalar()
          Return Convert.ToInt32(output) > 0
        End Using
      End Using
    Catch ex As Exception
      log.Error("Existe", ex)
      ' A failure is rethrown, so callers can tell a missing document from a database
      ' error.
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Fills a DataSet and returns only its first table, keyed on DocID so callers can look rows up
  ''' with Rows.Find. If the procedure returns no result set, indexing Tables(0) throws. If two rows
  ''' share a DocID, setting the key throws. Either error is logged and Nothing is returned instead
  ''' of an exception.
  ''' </summary>
  Public Shared Function GetAllICAdjust() As DataTable
    Try
      Using myConnection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        myConnection.Open()
        Using myCommand As SqlCommand = New SqlCommand("ICGetAllICAdjust", myConnection)
          myCommand.CommandType = CommandType.StoredProcedure

          Dim result = New DataSet()
          Using myAdapter As SqlDataAdapter = New SqlDataAdapter(myCommand)
            myAdapter.Fill(result)
          End Using

          Dim dt As DataTable = result.Tables(0)
          dt.PrimaryKey = {dt.Columns("DocID")}

          Return dt
        End Using
      End Using
    Catch ex As Exception
      log.Error("GetAllICAdjust", ex)
      Return Nothing
    End Try
  End Function

  ''' <summary>
  ''' Copies the first row returned for DocID into the fields and ignores any further rows. When no
  ''' row comes back nothing changes, so the object keeps its previous values and gives no sign the
  ''' document was missing. IsNew is never touched here, so a freshly loaded object stays False and
  ''' Save will update.
  ''' </summary>
  Public Overridable Sub Load(ByVal DocID As String)
    Try
      Using myConnection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        myConnection.Open()
        Using myCommand As SqlCommand = New SqlCommand("ICGetICAdjust", myConnection)
          myCommand.CommandType = CommandType.StoredProcedure

          myCommand.Parameters.AddWithValue("@DocID", DocID)
          Using myReader As SqlDataReader = myCommand.ExecuteReader
            If myReader.Read Then
              ' DocID is read without the NULL check the other columns get, so a NULL here throws
              ' and is rethrown below.
              Me._DocID = myReader.GetString(myReader.GetOrdinal("DocID"))

              Me._DocCode = If(myReader.IsDBNull(myReader.GetOrdinal("DocCode")), String.Empty, myReader.GetString(myReader.GetOrdinal("DocCode")))
              ' "01/01/1900" parses to 1 January 1900 whether the culture reads day or month
              ' first, which matches the constructor's default.
              Me._DocDate = If(myReader.IsDBNull(myReader.GetOrdinal("DocDate")), Date.Parse("01/01/1900"), myReader.GetDateTime(myReader.GetOrdinal("DocDate")))
              Me._DeptID = If(myReader.IsDBNull(myReader.GetOrdinal("DeptID")), String.Empty, myReader.GetString(myReader.GetOrdinal("DeptID")))
              Me._ProjectID = If(myReader.IsDBNull(myReader.GetOrdinal("ProjectID")), String.Empty, myReader.GetString(myReader.GetOrdinal("ProjectID")))
              ' If widens the literal 0 to Decimal, so a NULL Total loads as zero.
              Me._Total = If(myReader.IsDBNull(myReader.GetOrdinal("Total")), 0, myReader.GetDecimal(myReader.GetOrdinal("Total")))
              Me._Remark = If(myReader.IsDBNull(myReader.GetOrdinal("Remark")), String.Empty, myReader.GetString(myReader.GetOrdinal("Remark")))
              Me._CreateBy = If(myReader.IsDBNull(myReader.GetOrdinal("CreateBy")), String.Empty, myReader.GetString(myReader.GetOrdinal("CreateBy")))
              Me._CreateDate = If(myReader.IsDBNull(myReader.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), myReader.GetDateTime(myReader.GetOrdinal("CreateDate")))
              Me._ModifyBy = If(myReader.IsDBNull(myReader.GetOrdinal("ModifyBy")), String.Empty, myReader.GetString(myReader.GetOrdinal("ModifyBy")))
              Me._ModifyDate = If(myReader.IsDBNull(myReader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), myReader.GetDateTime(myReader.GetOrdinal("ModifyDate")))

            End If
          End Using
        End Using
      End Using
    Catch ex As Exception
      ' Errors are logged and rethrown. A failure partway through the row leaves the earlier
      ' properties updated and the rest unchanged.
      log.Error("Load", ex)
      Throw
    End Try
  End Sub

  Public Function Save() As Boolean
    ' The constructor leaves IsNew False, so a new document must set IsNew to True before saving
    ' or it reaches Update instead of Insert. A successful Insert clears the flag, so a second
    ' Save updates.
    If _IsNew Then
      Dim inserted As Boolean = Insert()
      If inserted Then _IsNew = False
      Return inserted
    Else
      ' Update is public and may also be called directly, which skips the IsNew check.
      Return Update()
    End If
  End Function

  ''' <summary>
  ''' Sends every field to ICAddICAdjust. DocID is passed as it stands, and the rest go through
  ''' SetNullValue. True only means no exception was raised, since the affected row count is not
  ''' checked. Any error from the connection or the procedure is logged and reported as False, and
  ''' Save then leaves IsNew True.
  ''' </summary>
  Private Function Insert() As Boolean
    Try
      Using myConnection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        myConnection.Open()
        Using myCommand As SqlCommand = New SqlCommand("ICAddICAdjust", myConnection)
          myCommand.CommandType = CommandType.StoredProcedure

          myCommand.Parameters.AddWithValue("@DocID", _DocID)
          ' Whitespace-only text is stored as NULL, so a DocCode of three spaces comes back from
          ' Load as an empty string.
          myCommand.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
          myCommand.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
          myCommand.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
          myCommand.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
          ' A zero Total is written as NULL and Load reads NULL back as 0. Zero therefore survives
          ' the round trip, but the column cannot tell zero from unset.
          myCommand.Parameters.AddWithValue("@Total", SetNullValue(_Total = 0, _Total))
          myCommand.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
          myCommand.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
          myCommand.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
          myCommand.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
          myCommand.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
          myCommand.ExecuteNonQuery()
        End Using
      End Using

      Return True
    Catch ex As Exception
      log.Error("Insert", ex)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Uses the same parameter mapping as Insert, so a new field must be added to both lists. As with
  ''' Insert, True means only that nothing threw, because the affected row count is not checked.
  ''' </summary>
  Public Function Update() As Boolean
    Try
      Using myConnection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        myConnection.Open()
        Using myCommand As SqlCommand = New SqlCommand("ICUpdateICAdjust", myConnection)
          myCommand.CommandType = CommandType.StoredProcedure

          myCommand.Parameters.AddWithValue("@DocID", _DocID)
          myCommand.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
          myCommand.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
          myCommand.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
          myCommand.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
          myCommand.Parameters.AddWithValue("@Total", SetNullValue(_Total = 0, _Total))
          myCommand.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
          myCommand.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
          myCommand.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
          myCommand.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
          myCommand.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
          myCommand.ExecuteNonQuery()
        End Using
      End Using

      Return True
    Catch ex As Exception
      log.Error("Update", ex)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Runs only ICDeleteICAdjust for the given DocID. ICAdjustDT.RemoveByDocID is a separate call
  ''' for the detail lines under the same DocID.
  ''' </summary>
  Public Shared Sub Remove(ByVal DocID As String)
    Try
      Using myConnection As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        myConnection.Open()
        Using myCommand As SqlCommand = New SqlCommand("ICDeleteICAdjust", myConnection)
          myCommand.CommandType = CommandType.StoredProcedure

          myCommand.Parameters.AddWithValue("@DocID", DocID)

          myCommand.ExecuteNonQuery()
        End Using
      End Using
    Catch ex As Exception
      ' A failure is logged and rethrown to the caller.
      log.Error("Remove", ex)
      Throw
    End Try
  End Sub

#End Region

#Region " Helper Methods "

  ''' <summary>
  ''' Returns DBNull.Value when the caller's test is True and the value itself otherwise, which
  ''' keeps each parameter line to one expression. Each caller computes its own test, so each field
  ''' decides what counts as empty.
  ''' </summary>
  Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
    Return If(isNullValue, DBNull.Value, value)
  End Function

#End Region

#Region " Properties "

  Private _DocID As String
  Public Property DocID() As String
    Get
      Return _DocID
    End Get
    Set(value As String)
      _DocID = value
    End Set
  End Property

  Private _DocCode As String
  Public Property DocCode() As String
    Get
      Return _DocCode
    End Get
    Set(value As String)
      _DocCode = value
    End Set
  End Property

  Private _DocDate As Date
  Public Property DocDate() As Date
    Get
      Return _DocDate
    End Get
    Set(value As Date)
      _DocDate = value
    End Set
  End Property

  Private _DeptID As String
  Public Property DeptID() As String
    Get
      Return _DeptID
    End Get
    Set(value As String)
      _DeptID = value
    End Set
  End Property

  Private _ProjectID As String
  Public Property ProjectID() As String
    Get
      Return _ProjectID
    End Get
    Set(value As String)
      _ProjectID = value
    End Set
  End Property

  Private _Total As Decimal
  Public Property Total() As Decimal
    Get
      Return _Total
    End Get
    Set(value As Decimal)
      _Total = value
    End Set
  End Property

  Private _Remark As String
  Public Property Remark() As String
    Get
      Return _Remark
    End Get
    Set(value As String)
      _Remark = value
    End Set
  End Property

  Private _CreateBy As String
  Public Property CreateBy() As String
    Get
      Return _CreateBy
    End Get
    Set(value As String)
      _CreateBy = value
    End Set
  End Property

  Private _CreateDate As Date
  Public Property CreateDate() As Date
    Get
      Return _CreateDate
    End Get
    Set(value As Date)
      _CreateDate = value
    End Set
  End Property

  Private _ModifyBy As String
  Public Property ModifyBy() As String
    Get
      Return _ModifyBy
    End Get
    Set(value As String)
      _ModifyBy = value
    End Set
  End Property

  Private _ModifyDate As Date
  Public Property ModifyDate() As Date
    Get
      Return _ModifyDate
    End Get
    Set(value As Date)
      _ModifyDate = value
    End Set
  End Property

  ''' <summary>
  ''' Held only in memory. Load never sets it, and within this class only Save changes it, after a
  ''' successful Insert.
  ''' </summary>
  Private _IsNew As Boolean
  Public Property IsNew() As Boolean
    Get
      Return _IsNew
    End Get
    Set(value As Boolean)
      _IsNew = value
    End Set
  End Property

#End Region
End Class
