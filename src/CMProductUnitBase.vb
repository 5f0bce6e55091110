' Maps one unit-of-measure row to an object through stored procedures. Every call opens its own
' SqlConnection from DatabaseUtilities.ConnectionString and disposes it before returning. The
' shared members work by UnitID without an instance, while Load fills the current instance and
' Save sends it to Insert or Update according to IsNew. Insert and Update send the same ten
' parameters, and SetNullValue turns blank strings, and dates that
' DatabaseUtilities.DateIsNullOrEmpty flags, into DBNull. Load does the reverse, turning database
' nulls into empty strings, zero or 1 January 1900.
Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Holds one product unit of measure and its audit fields. Every database call here catches its
''' own exceptions and logs them. Existe, Load and Remove then rethrow; the other calls see
''' failures only as return values.
''' </summary>
Public MustInherit Class CMProductUnitBase
    Public Property UnitID As String
    Public Property UnitCode As String
    Public Property UnitName As String
    Public Property UnitNameEng As String
    Public Property UnitRatio As Decimal
    Public Property Remark As String
    Public Property CreateBy As String
    Public Property CreateDate As Date
    Public Property ModifyBy As String
    Public Property ModifyDate As Date
    ''' <summary>
    ''' Decides whether Save inserts or updates. It starts False and Load never sets it, so a new
    ''' record must have IsNew set to True before Save, or Save goes to Update.
    ''' </summary>
    Public Property IsNew As Boolean
    ''' <summary>
    ''' Shared by every instance and by derived classes; each catch block in this class logs under
    ''' its own method name before rethrowing or returning its fallback.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMProductUnitBase))

    ''' <summary>
    ''' Strings start as empty rather than Nothing, so the IsNullOrWhiteSpace checks in Insert and
    ''' Update never meet a null. Both dates start at 1 January 1900, the same value Load uses for a
    ''' null date column.
    ''' </summary>
    Public Sub New()
        Me.UnitID = String.Empty
        Me.UnitCode = String.Empty
        Me.UnitName = String.Empty
        Me.UnitNameEng = String.Empty
        Me.UnitRatio = 0
        Me.Remark = String.Empty
        Me.CreateBy = String.Empty
        Me.CreateDate = New Date(1900, 1, 1)
        Me.ModifyBy = String.Empty
        Me.ModifyDate = New Date(1900, 1, 1)
        Me.IsNew = False
    End Sub

#Region " Shared Methods "

    Public Shared Function Existe(ByVal UnitID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductUnit", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@UnitID", UnitID)
                    ' ExecuteScalar returns Nothing when the procedure yields no rows;
                    ' Convert.ToInt32 turns that into 0, giving False. A DBNull result cannot be
                    ' converted, so it throws and is rethrown below.
                    Return (Convert.ToInt32(cmd.ExecuteScalar) > 0)
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns all CMProductUnit records.
    ''' </summary>
    Public Shared Function GetAllCMProductUnit() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetAllCMProductUnit", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet()
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    ' Only the first result set is returned; if the procedure returns none,
                    ' Tables(0) throws and the caller gets Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' The key lets callers look up a row with Rows.Find; duplicate or null UnitID
                    ' values make this assignment throw, which also returns Nothing.
                    dt.PrimaryKey = {dt.Columns("UnitID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductUnit", ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region " Fill "

    ''' <summary>
    ''' Gets the data for a single CMProductUnit and fills this instance with that data.
    ''' </summary>
    Public Overridable Sub Load(ByVal UnitID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetCMProductUnit", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@UnitID", UnitID)

                    Using dr As SqlDataReader = cmd.ExecuteReader
                        ' When no row matches, the block is skipped and the instance keeps
                        ' whatever values it already had, with no error raised.
                        If dr.Read() Then
                            ' UnitID is cast without a null check, so a null key column throws
                            ' InvalidCastException, which reaches the caller through the rethrow.
                            Me.UnitID = DirectCast(dr("UnitID"), String)
                            Me.UnitCode = If(dr.IsDBNull(dr.GetOrdinal("UnitCode")), String.Empty, dr.GetString(dr.GetOrdinal("UnitCode")))
                            Me.UnitName = If(dr.IsDBNull(dr.GetOrdinal("UnitName")), String.Empty, dr.GetString(dr.GetOrdinal("UnitName")))
                            Me.UnitNameEng = If(dr.IsDBNull(dr.GetOrdinal("UnitNameEng")), String.Empty, dr.GetString(dr.GetOrdinal("UnitNameEng")))
                            Me.UnitRatio = If(dr.IsDBNull(dr.GetOrdinal("UnitRatio")), 0, dr.GetDecimal(dr.GetOrdinal("UnitRatio")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            Me.CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            ' A null date becomes 1 January 1900, matching the constructor;
                            ' "01/01/1900" parses to the same date whether the culture puts the
                            ' day or the month first.
                            Me.CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub

#End Region

#Region " Save "

    ''' <summary>
    ''' Saves the CMProductUnit, performing either an Update or Insert.
    ''' </summary>
    Public Function Save() As Boolean
        ' IsNew is cleared only after a successful insert, so a failed insert leaves it True and
        ' the next Save tries the insert again rather than updating a row that was never written.
        If Me.IsNew Then
            Dim inserted As Boolean = Me.Insert()
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Me.Update()
        End If
    End Function

    ''' <summary>
    ''' Reads the auto-property backing fields (_UnitID and the rest), which hold the same values as
    ''' the properties. Returns True once ExecuteNonQuery completes without an exception; the
    ''' rows-affected count is not read.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMAddCMProductUnit", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@UnitID", Me._UnitID)
                    ' Example: a UnitCode of "   " is sent as DBNull, while " KG" is sent
                    ' unchanged, leading space included, because nothing here trims.
                    cmd.Parameters.AddWithValue("@UnitCode", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitCode), Me._UnitCode))
                    cmd.Parameters.AddWithValue("@UnitName", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitName), Me._UnitName))
                    cmd.Parameters.AddWithValue("@UnitNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitNameEng), Me._UnitNameEng))
                    ' UnitRatio always has a value and is sent as is, so 0 is stored as 0, not as
                    ' null.
                    cmd.Parameters.AddWithValue("@UnitRatio", Me._UnitRatio)
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the same parameters as Insert, CreateBy and CreateDate included, so whatever the
    ''' instance holds for those fields goes out on every update. Only an exception makes it return
    ''' False: a UnitID that matches no row still gives True. Being public, it can also be called
    ''' directly, bypassing IsNew.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMUpdateCMProductUnit", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@UnitID", Me._UnitID)
                    cmd.Parameters.AddWithValue("@UnitCode", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitCode), Me._UnitCode))
                    cmd.Parameters.AddWithValue("@UnitName", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitName), Me._UnitName))
                    cmd.Parameters.AddWithValue("@UnitNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitNameEng), Me._UnitNameEng))
                    cmd.Parameters.AddWithValue("@UnitRatio", Me._UnitRatio)
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

#End Region

#Region "Delete"

    ''' <summary>
    ''' Errors are logged and rethrown, so the caller learns that a delete failed.
    ''' </summary>
    Public Shared Sub Remove(ByVal UnitID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMDeleteCMProductUnit", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The affected-row count is not read, so what happens when deleting a UnitID
                    ' that does not exist depends on the procedure alone.
                    cmd.Parameters.AddWithValue("@UnitID", UnitID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Turns a test the caller has already evaluated into DBNull.Value, which SqlClient sends as
    ''' SQL NULL. A parameter whose Value is Nothing would instead count as not supplied.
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
