' Holds one product-color record and moves it to and from the database through stored procedures,
' using a new connection for each call. Load fills the properties from a single row, and Save
' picks Insert or Update by IsNew. The constructor leaves IsNew False, so before saving a new
' record the caller must set IsNew to True and supply ColorID. On the way out, SetNullValue turns
' blank strings into DBNull, and on the way in Load turns NULL back into String.Empty or the
' constructor's sentinel date, so an empty value survives the round trip. Existe, Load and Remove
' log and rethrow errors, Insert and Update log and return False, and GetAllCMProductColor returns
' Nothing.
#Region "Imports"

Imports Microsoft.Data.SqlClient
Imports System.Data.SqlTypes
Imports DatabaseUtilities

#End Region

<Serializable()> _
Public MustInherit Class CMProductColorBase

#Region "Variables"

    Private _ColorID As String
    Private _ColorCode As String
    Private _ColorName As String
    Private _ColorNameEng As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As DateTime
    Private _ModifyBy As String
    Private _ModifyDate As DateTime

    ''' <summary>
    ''' _IsNew makes Save choose Insert over Update. In the code shown, only Save and the
    ''' constructor set it, and Load leaves it alone.
    ''' </summary>
    Private _IsNew As Boolean

    ''' <summary>
    ''' The logger is Shared and Protected, so the static methods of CMProductColor log through this
    ''' same logger, and their entries carry the CMProductColorBase type name. As a Shared field it
    ''' is not part of an instance's serialized state.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMProductColorBase))

#End Region

#Region "Properties"

    Public Property ColorID() As String
        Get
            Return _ColorID
        End Get
        Set(value As String)
            _ColorID = value
        End Set
    End Property

    Public Property ColorCode() As String
        Get
            Return _ColorCode
        End Get
        Set(value As String)
            _ColorCode = value
        End Set
    End Property

    Public Property ColorName() As String
        Get
            Return _ColorName
        End Get
        Set(value As String)
            _ColorName = value
        End Set
    End Property

    Public Property ColorNameEng() As String
        Get
            Return _ColorNameEng
        End Get
        Set(value As String)
            _ColorNameEng = value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(value As String)
            _Remark = value
        End Set
    End Property

    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(value As String)
            _CreateBy = value
        End Set
    End Property

    Public Property CreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(value As DateTime)
            _CreateDate = value
        End Set
    End Property

    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(value As String)
            _ModifyBy = value
        End Set
    End Property

    Public Property ModifyDate() As DateTime
        Get
            Return _ModifyDate
        End Get
        Set(value As DateTime)
            _ModifyDate = value
        End Set
    End Property

    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(value As Boolean)
            _IsNew = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Every string starts at String.Empty and both dates start at a fixed sentinel, the same
    ''' values Load uses for NULL columns. The blank strings are written back as DBNull by Insert
    ''' and Update.
    ''' </summary>
    Public Sub New()

        ColorID = String.Empty
        ColorCode = String.Empty
        ColorName = String.Empty
        ColorNameEng = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        CreateDate = New DateTime(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New DateTime(1900, 1, 1)

        ' IsNew starts False, so Save on a freshly constructed object runs Update unless the
        ' caller sets IsNew to True first.
        IsNew = False
    End Sub


#Region "Functions"


    ''' <summary>
    ''' Returns False when no record exists. Errors are logged and rethrown.
    ''' </summary>
    Public Shared Function Existe(ByVal ColorID As String) As Boolean

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMExistsCMProductColor", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@ColorID", ColorID)

                    ' When no row comes back the result is Nothing, which converts to 0 and
                    ' returns False. A DBNull result makes Convert.ToInt32 throw, and that error
                    ' is logged and rethrown like any other.
                    Return (Convert.ToInt32(cmd.ExecuteScalar) > 0)
                End Using

            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try

    End Function


    Public Shared Function GetAllCMProductColor() As DataTable

        Try
            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMGetAllCMProductColor", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using

                    ' Filling a DataSet adds one table per result set and only the first is used.
                    ' If no result set comes back, Tables(0) throws and the method returns
                    ' Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' Keying the table on ColorID supports Rows.Find. A repeated ColorID makes
                    ' this assignment throw, which also gives Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("ColorID")}

                    Return dt
                End Using

            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductColor", ex)
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' If no row matches, every property keeps its previous value and nothing signals the miss.
    ''' Errors are logged and rethrown. IsNew is not changed.
    ''' </summary>
    Public Overridable Sub Load(ByVal ColorID As String)

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMGetCMProductColor", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@ColorID", ColorID)

                    Using reader As SqlDataReader = cmd.ExecuteReader()

                        ' Only the first row is read, and any further rows are ignored.
                        If (reader.Read()) Then
                            ' ColorID is read with no DBNull check, so a NULL key throws, and the
                            ' error is logged and rethrown.
                            Me.ColorID = reader.GetString(reader.GetOrdinal("ColorID"))
                            ' Each nullable column is checked by ordinal first because GetString
                            ' and GetDateTime throw on NULL. NULL maps to String.Empty, the same
                            ' blank that Insert and Update turn back into DBNull.
                            ColorCode = If(reader.IsDBNull(reader.GetOrdinal("ColorCode")), String.Empty, reader.GetString(reader.GetOrdinal("ColorCode")))
                            ColorName = If(reader.IsDBNull(reader.GetOrdinal("ColorName")), String.Empty, reader.GetString(reader.GetOrdinal("ColorName")))
                            ColorNameEng = If(reader.IsDBNull(reader.GetOrdinal("ColorNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("ColorNameEng")))
                            Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' A NULL date falls back to the constructor's sentinel. The parsed
                            ' text reads the same in day-first and month-first cultures, so
                            ' Date.Parse gives the same value either way.
                            CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
                            ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
                            ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))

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
    ''' A successful insert clears IsNew, so calling Save again on a new object runs Update.
    ''' </summary>
    Public Function Save() As Boolean

        ' On a failed insert IsNew stays True, so a retried Save attempts Insert again rather than
        ' Update.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            ' Update's result is passed through unchanged, and IsNew is not touched on this path.
            Return Update()
        End If

    End Function


    Private Function Insert() As Boolean

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMAddCMProductColor", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' These parameter names must match those of the stored procedure. The nine
                    ' values are the same set that Update sends.
                    cmd.Parameters.AddWithValue("@ColorID", Me._ColorID)
                    ' For example, a ColorCode of three spaces makes IsNullOrWhiteSpace True, so
                    ' DBNull is sent and the column stores NULL, which Load later reads back as
                    ' String.Empty. Non-blank text is sent as it is, untrimmed.
                    cmd.Parameters.AddWithValue("@ColorCode", SetNullValue(String.IsNullOrWhiteSpace(Me._ColorCode), Me._ColorCode))
                    cmd.Parameters.AddWithValue("@ColorName", SetNullValue(String.IsNullOrWhiteSpace(Me._ColorName), Me._ColorName))
                    cmd.Parameters.AddWithValue("@ColorNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._ColorNameEng), Me._ColorNameEng))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    ' DateIsNullOrEmpty decides whether a date goes as DBNull; otherwise the
                    ' DateTime is sent as set.
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

                    cmd.ExecuteNonQuery()
                End Using

            End Using

            ' True only means no exception was thrown, because the row count from ExecuteNonQuery
            ' is not checked.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Update is Public, unlike Insert, so callers can run it directly without going through IsNew.
    ''' It sends the same nine values, keyed by _ColorID.
    ''' </summary>
    Public Function Update() As Boolean

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMUpdateCMProductColor", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@ColorID", Me._ColorID)
                    cmd.Parameters.AddWithValue("@ColorCode", SetNullValue(String.IsNullOrWhiteSpace(Me._ColorCode), Me._ColorCode))
                    cmd.Parameters.AddWithValue("@ColorName", SetNullValue(String.IsNullOrWhiteSpace(Me._ColorName), Me._ColorName))
                    cmd.Parameters.AddWithValue("@ColorNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._ColorNameEng), Me._ColorNameEng))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

                    cmd.ExecuteNonQuery()
                End Using

            End Using

            ' The affected-row count is discarded, so an ID that matches no row still returns
            ' True.
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' No result is returned; errors are logged and rethrown, so a caller can tell when the
    ''' delete failed.
    ''' </summary>
    Public Shared Sub Remove(ByVal ColorID As String)

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMDeleteCMProductColor", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@ColorID", ColorID)

                    ' The affected-row count is ignored, so removing an ID that has no row
                    ' completes without an error.
                    cmd.ExecuteNonQuery()
                End Using

            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Both arguments are evaluated before the call, so the value is always passed in. When
    ''' isNullValue is True the value is replaced by DBNull.Value, which AddWithValue sends as SQL
    ''' NULL.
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
