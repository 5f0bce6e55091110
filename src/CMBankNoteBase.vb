' Maps one denomination row between stored procedures and typed auto-properties, and keeps shared
' key-based calls apart from instance calls that carry a record's state. Load fills the properties
' from one row and substitutes empty strings, an empty byte array, 0 and 1900-01-01 for NULL
' columns. Save sends the same properties back through Insert or Update, chosen by IsNew, which
' defaults to False, so a caller must set IsNew to True before the first Save of a new record.
' Both writes turn blank strings, empty images and a zero value into DBNull, so those values are
' stored as NULL.
Imports Microsoft.Data.SqlClient

''' <summary>
''' Base for a denomination record. Shared members check, list and delete records; instance members
''' load and save one record. Every database call catches its own exceptions and logs them.
''' Existe, Load and Remove then rethrow them; the others return a fallback value, so their callers
''' cannot tell a failure from an empty or negative result.
''' </summary>
Public MustInherit Class CMBankNoteBase
    ''' <summary>
    ''' The logger is keyed to CMBankNoteBase, so entries written by derived classes through this
    ''' field appear under the base type's name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMBankNoteBase))

    ''' <summary>
    ''' Returns False when no record matches; a failed call is logged and rethrown. An empty scalar
    ''' converts to 0 and so counts as absent.
    ''' </summary>
    Public Shared Function Existe(ByVal BankNoteID As String) As Boolean
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMExistsCMBankNote", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@BankNoteID", BankNoteID)
                    ' A DBNull scalar makes Convert.ToInt32 throw, and that exception is logged
                    ' and rethrown like a connection failure.
                    Dim result As Integer = Convert.ToInt32(m.ExecuteScalar())
                    Return (result > 0)
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Fills a DataSet and takes its first table, then keys it on BankNoteID so callers can use
    ''' Rows.Find. A missing result set or duplicate IDs throw while building the key, and the
    ''' method then returns Nothing, so callers must check for Nothing.
    ''' </summary>
    Public Shared Function GetAllCMBankNote() As DataTable
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMGetAllCMBankNote", c)
                    m.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(m)
                        da.Fill(ds)
                    End Using
                    Dim dt = ds.Tables(0)
                    dt.PrimaryKey = New DataColumn() {dt.Columns("BankNoteID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMBankNote", ex)
            Return Nothing
        End Try
    End Function

    Public Property BankNoteID() As String = String.Empty

    Public Property BankNoteCode() As String = String.Empty
    Public Property BankNoteName() As String = String.Empty
    Public Property BankNoteNameEng() As String = String.Empty
    ''' <summary>
    ''' This defaults to an empty array, not Nothing, and Insert and Update send both an empty array
    ''' and Nothing as NULL.
    ''' </summary>
    Public Property BankNoteImage() As Byte() = New Byte(-1) {}
    ''' <summary>
    ''' A value of 0 is saved as NULL, and Load turns NULL back into 0, so zero round-trips but is
    ''' never stored as 0.
    ''' </summary>
    Public Property BankNoteValue() As Decimal = 0
    Public Property Remark() As String = String.Empty
    Public Property CreateBy() As String = String.Empty
    ''' <summary>
    ''' This matches the fallback Load uses for a NULL CreateDate, so an unsaved object and a loaded
    ''' NULL date look the same.
    ''' </summary>
    Public Property CreateDate() As DateTime = New DateTime(1900, 1, 1)
    Public Property ModifyBy() As String = String.Empty
    Public Property ModifyDate() As DateTime = New DateTime(1900, 1, 1)


    ''' <summary>
    ''' If no row matches, every property keeps its previous value. Errors are logged and rethrown,
    ''' so the caller can tell a miss from a failure.
    ''' </summary>
    Public Overridable Sub Load(ByVal BankNoteID As String)
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMGetCMBankNote", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@BankNoteID", BankNoteID)
                    Using dr As SqlDataReader = m.ExecuteReader()
                        If dr.Read() Then
                            ' The key column is read without a DBNull check, so a NULL key throws
                            ' here, and the exception is logged and rethrown.
                            Me.BankNoteID = dr.GetString(dr.GetOrdinal("BankNoteID"))
                            BankNoteCode = If(dr.IsDBNull(dr.GetOrdinal("BankNoteCode")), String.Empty, dr.GetString(dr.GetOrdinal("BankNoteCode")))
                            BankNoteName = If(dr.IsDBNull(dr.GetOrdinal("BankNoteName")), String.Empty, dr.GetString(dr.GetOrdinal("BankNoteName")))
                            BankNoteNameEng = If(dr.IsDBNull(dr.GetOrdinal("BankNoteNameEng")), String.Empty, dr.GetString(dr.GetOrdinal("BankNoteNameEng")))
                            ' TryCast yields Nothing if the column does not hold a byte array, so
                            ' BankNoteImage can end up Nothing despite its empty-array default.
                            BankNoteImage = If(dr.IsDBNull(dr.GetOrdinal("BankNoteImage")), New Byte(-1) {}, TryCast(dr("BankNoteImage"), Byte()))
                            BankNoteValue = If(dr.IsDBNull(dr.GetOrdinal("BankNoteValue")), 0, dr.GetDecimal(dr.GetOrdinal("BankNoteValue")))
                            Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            ' "01/01/1900" reads as 1 January 1900 whether the current culture
                            ' puts the day or the month first, so DateTime.Parse gives the same
                            ' default everywhere.
                            CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
                            ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
                            ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))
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
    ''' Example: with IsNew set to True and a successful Insert, IsNew becomes False and the next
    ''' Save runs Update. A failed Insert returns False and leaves IsNew True, so a retry inserts
    ''' again.
    ''' </summary>
    Public Function Save() As Boolean
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Nothing here sets this to True, so Save updates unless the caller flags the object as new.
    ''' </summary>
    Public Property IsNew() As Boolean = False

    ''' <summary>
    ''' Returns True once ExecuteNonQuery completes, without checking the rows affected. Any
    ''' exception is logged and turned into False, so the cause is only in the log.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMAddCMBankNote", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@BankNoteID", _BankNoteID)
                    ' SetNullValue sends NULL for Nothing, empty or whitespace-only text. For
                    ' example, a Remark of "  " is stored as NULL, not as spaces.
                    m.Parameters.AddWithValue("@BankNoteCode", SetNullValue(String.IsNullOrWhiteSpace(_BankNoteCode), _BankNoteCode))
                    m.Parameters.AddWithValue("@BankNoteName", SetNullValue(String.IsNullOrWhiteSpace(_BankNoteName), _BankNoteName))
                    m.Parameters.AddWithValue("@BankNoteNameEng", SetNullValue(String.IsNullOrWhiteSpace(_BankNoteNameEng), _BankNoteNameEng))
                    ' The parameter is added with an explicit SqlDbType.Image, so its type does
                    ' not depend on whether the value is a byte array or DBNull.
                    m.Parameters.Add("@BankNoteImage", SqlDbType.Image).Value = If(((_BankNoteImage IsNot Nothing) AndAlso (_BankNoteImage.Length > 0)), _BankNoteImage, DBNull.Value)
                    m.Parameters.AddWithValue("@BankNoteValue", SetNullValue(_BankNoteValue = 0, _BankNoteValue))
                    m.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    m.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' Whether a date goes as NULL is decided by
                    ' DatabaseUtilities.DateIsNullOrEmpty, so a change there changes what both
                    ' writes store.
                    m.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    m.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    m.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    m.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Update is public, so callers can call it directly and bypass Save and IsNew. It returns True
    ''' even when no row has this BankNoteID, because the affected-row count is not checked.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMUpdateCMBankNote", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@BankNoteID", _BankNoteID)
                    m.Parameters.AddWithValue("@BankNoteCode", SetNullValue(String.IsNullOrWhiteSpace(_BankNoteCode), _BankNoteCode))
                    m.Parameters.AddWithValue("@BankNoteName", SetNullValue(String.IsNullOrWhiteSpace(_BankNoteName), _BankNoteName))
                    m.Parameters.AddWithValue("@BankNoteNameEng", SetNullValue(String.IsNullOrWhiteSpace(_BankNoteNameEng), _BankNoteNameEng))
                    m.Parameters.Add("@BankNoteImage", SqlDbType.Image).Value = If(((_BankNoteImage IsNot Nothing) AndAlso (_BankNoteImage.Length > 0)), _BankNoteImage, DBNull.Value)
                    m.Parameters.AddWithValue("@BankNoteValue", SetNullValue(_BankNoteValue = 0, _BankNoteValue))
                    m.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    m.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    m.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    m.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    m.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    m.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns nothing. Errors are logged and rethrown, so the caller can tell a failed delete.
    ''' </summary>
    Public Shared Sub Remove(ByVal BankNoteID As String)
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMDeleteCMBankNote", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@BankNoteID", BankNoteID)
                    m.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Both arguments are evaluated before the call, so the value is computed even when DBNull is
    ''' returned in its place.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        Return If(isNullValue, DBNull.Value, value)
    End Function

End Class
