' Holds one product-category row in memory and moves it to and from the database through stored
' procedures. Load fills the properties from one row, and Save sends them back by inserting or
' updating according to IsNew. The shared methods check, list and delete rows by ID without
' needing an instance. Insert and Update send blank strings, a zero ListNo, an empty image and
' dates flagged by DatabaseUtilities.DateIsNullOrEmpty as NULL. Load maps NULL in every column
' except CategoryID back to empty strings, 0, an empty array or 1900-01-01. Each call opens and
' disposes its own connection.
Option Strict On
Option Explicit On
Option Infer Off

Imports Microsoft.Data.SqlClient

''' <summary>
''' Base for a category record. Every method catches its own exceptions and logs them. Existe, Load
''' and Remove then rethrow; the others return a default, so callers see failure only through it.
''' </summary>
Public MustInherit Class CMProductCategoryBase

    ''' <summary>
    ''' The derived class uses this same logger, so every log entry from either class goes under the
    ''' base type's logger name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMProductCategoryBase))

    ''' <summary>
    ''' New records start with IsNew False, so a caller creating a row must set IsNew to True before
    ''' Save, or Save will run Update instead of Insert. Dates start at 1900-01-01, the same value
    ''' Load uses for NULL dates.
    ''' </summary>
    Public Sub New()
        Me.CategoryID = String.Empty
        Me.CategoryCode = String.Empty
        Me.CategoryName = String.Empty
        Me.CategoryNameEng = String.Empty
        Me.CategoryImage = New Byte() {}
        Me.IsShowScreen = String.Empty
        Me.ListNo = 0
        Me.Remark = String.Empty
        Me.CreateBy = String.Empty
        Me.CreateDate = New Date(1900, 1, 1)
        Me.ModifyBy = String.Empty
        Me.ModifyDate = New Date(1900, 1, 1)
        Me.IsNew = False
    End Sub
'=========== Public Properties ==========
    Public Property CategoryID As String

    ''' <summary>
    ''' Each auto-property has a hidden backing field named with a leading underscore, such as
    ''' _CategoryCode. Insert and Update read these fields directly, which gives the same values as
    ''' the properties.
    ''' </summary>
    Public Property CategoryCode As String

    Public Property CategoryName As String

    Public Property CategoryNameEng As String

    ''' <summary>
    ''' Defaults to an empty array, and Insert and Update send an empty or Nothing array as NULL.
    ''' </summary>
    Public Property CategoryImage As Byte()

    Public Property IsShowScreen As String

    ''' <summary>
    ''' A value of 0 is saved as NULL, and Load turns a NULL back into 0.
    ''' </summary>
    Public Property ListNo As Integer

    Public Property Remark As String

    Public Property CreateBy As String

    Public Property CreateDate As DateTime

    Public Property ModifyBy As String

    Public Property ModifyDate As DateTime


    ''' <summary>
    ''' Save uses this flag to choose Insert over Update. Only a successful insert sets it back to
    ''' False, and Load never changes it.
    ''' </summary>
    Public Property IsNew As Boolean

    ''' <summary>
    ''' True when the procedure's scalar is above zero. A missing row returns False; a failed query
    ''' is logged and rethrown. No row gives Nothing, which converts to 0; a DBNull scalar throws.
    ''' </summary>
    Public Shared Function Existe(ByVal CategoryID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductCategory", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    Public Shared Function GetAllCMProductCategory() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetAllCMProductCategory", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The result is filled through a DataSet and read from its first table. If the
                    ' procedure returns no result set, Tables(0) throws and the catch returns
                    ' Nothing.
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    Dim dt As DataTable = ds.Tables(0)
                    ' Keying on CategoryID lets callers use Rows.Find. Duplicate or NULL IDs make
                    ' this assignment throw, and the method then also returns Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("CategoryID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductCategory", ex)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' If no row matches, every property keeps its current value and the caller cannot tell this
    ''' from success. An error partway through leaves the earlier fields loaded and the later ones
    ''' unchanged; it is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal CategoryID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetCMProductCategory", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)
                    ' Only the first row is read, and any further rows are ignored.
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        If dr.Read Then
                            ' CategoryID has no NULL check. A NULL ID makes GetString throw before
                            ' any field is changed, and the error is logged and rethrown.
                            Me.CategoryID = dr.GetString(dr.GetOrdinal("CategoryID"))
                            Me.CategoryCode = If(dr.IsDBNull(dr.GetOrdinal("CategoryCode")), String.Empty, dr.GetString(dr.GetOrdinal("CategoryCode")))
                            Me.CategoryName = If(dr.IsDBNull(dr.GetOrdinal("CategoryName")), String.Empty, dr.GetString(dr.GetOrdinal("CategoryName")))
                            Me.CategoryNameEng = If(dr.IsDBNull(dr.GetOrdinal("CategoryNameEng")), String.Empty, dr.GetString(dr.GetOrdinal("CategoryNameEng")))
                            ' TryCast gives Nothing instead of throwing when the column is not a
                            ' byte array. So CategoryImage can end up Nothing, even though a NULL
                            ' column maps to an empty array.
                            Me.CategoryImage = If(dr.IsDBNull(dr.GetOrdinal("CategoryImage")), New Byte() {}, TryCast(dr.Item("CategoryImage"), Byte()))
                            Me.IsShowScreen = If(dr.IsDBNull(dr.GetOrdinal("IsShowScreen")), String.Empty, dr.GetString(dr.GetOrdinal("IsShowScreen")))
                            ' GetInt32 needs an int column, and any other numeric type throws
                            ' InvalidCastException here.
                            Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), 0, dr.GetInt32(dr.GetOrdinal("ListNo")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            Me.CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            ' Day and month are both 1, so the string parses to 1900-01-01
                            ' whichever day-month order the current culture uses.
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

    Public Function Save() As Boolean
        If Me.IsNew Then
            ' The flag is cleared only on success, so after a failed insert the next Save tries an
            ' insert again.
            Dim inserted As Boolean = Insert()
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            ' True from Update means the procedure ran without error. The affected-row count is
            ' not checked, so an ID that matches no row still returns True.
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Whitespace-only text such as "  " is sent as NULL, while " A " is sent untrimmed. CategoryID
    ''' is passed as it is, with no NULL mapping.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMAddCMProductCategory", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", _CategoryID)
                    cmd.Parameters.AddWithValue("@CategoryCode", SetNullValue(String.IsNullOrWhiteSpace(_CategoryCode), _CategoryCode))
                    cmd.Parameters.AddWithValue("@CategoryName", SetNullValue(String.IsNullOrWhiteSpace(_CategoryName), _CategoryName))
                    cmd.Parameters.AddWithValue("@CategoryNameEng", SetNullValue(String.IsNullOrWhiteSpace(_CategoryNameEng), _CategoryNameEng))
                    ' The image parameter is typed explicitly as Image rather than inferred by
                    ' AddWithValue, so a DBNull value is still sent with that type.
                    cmd.Parameters.Add("@CategoryImage", SqlDbType.Image).Value = If(_CategoryImage Is Nothing OrElse _CategoryImage.Length = 0, DBNull.Value, CType(_CategoryImage, Object))
                    cmd.Parameters.AddWithValue("@IsShowScreen", SetNullValue(String.IsNullOrWhiteSpace(_IsShowScreen), _IsShowScreen))
                    ' When _ListNo is 0 the flag is True and NULL is sent. When it is 5, the boxed
                    ' 5 is sent.
                    cmd.Parameters.AddWithValue("@ListNo", SetNullValue(_ListNo = 0, _ListNo))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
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
    ''' Update sends the same parameters with the same NULL mapping as Insert, so a column added to
    ''' one must also be added to the other. The method is public, so a caller can run it directly
    ''' whatever IsNew holds.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMUpdateCMProductCategory", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", _CategoryID)
                    cmd.Parameters.AddWithValue("@CategoryCode", SetNullValue(String.IsNullOrWhiteSpace(_CategoryCode), _CategoryCode))
                    cmd.Parameters.AddWithValue("@CategoryName", SetNullValue(String.IsNullOrWhiteSpace(_CategoryName), _CategoryName))
                    cmd.Parameters.AddWithValue("@CategoryNameEng", SetNullValue(String.IsNullOrWhiteSpace(_CategoryNameEng), _CategoryNameEng))
                    cmd.Parameters.Add("@CategoryImage", SqlDbType.Image).Value = If(_CategoryImage Is Nothing OrElse _CategoryImage.Length = 0, DBNull.Value, CType(_CategoryImage, Object))
                    cmd.Parameters.AddWithValue("@IsShowScreen", SetNullValue(String.IsNullOrWhiteSpace(_IsShowScreen), _IsShowScreen))
                    cmd.Parameters.AddWithValue("@ListNo", SetNullValue(_ListNo = 0, _ListNo))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Errors are logged and rethrown, so the caller can tell when the delete failed.
    ''' </summary>
    Public Shared Sub Remove(ByVal CategoryID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMDeleteCMProductCategory", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)
                    ' The affected-row count is not read, so this returns the same way whether or
                    ' not a row was deleted.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Both arguments are evaluated before the call, so the value is computed even when DBNull is
    ''' returned. A value type such as ListNo or a date is boxed into Object.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        End If
        Return value
    End Function

End Class
