' Holds one product size row in memory and moves it to and from the database through stored
' procedures, each call opening and disposing its own connection. Load fills the fields from the
' first returned row. Save sends them back through Insert or Update, depending on the IsNew flag.
' The shared Existe, GetAllCMProductSize and Remove work by SizeID without an instance. Insert and
' Update send blank strings as NULL through SetNullValue, while Load turns NULL columns back into
' empty strings and 1 January 1900. Save only inserts when the caller has set IsNew to True first.
Imports Microsoft.VisualBasic
Imports Microsoft.Data.SqlClient
Imports System.Text
Imports System.Data

''' <summary>
''' Base for a product size record. It holds the columns, and loads, saves and removes them
''' through stored procedures. Every database failure is logged. Existe, Load and Remove then
''' rethrow; the other methods return False or Nothing, so callers cannot tell a failure from an
''' empty result.
''' </summary>
Public MustInherit Class CMProductSizeBase

    ''' <summary>
    ''' Insert and Update read these backing fields directly rather than through the properties,
    ''' while the constructor and Load write them through the properties.
    ''' </summary>
    Private _SizeID As String
    Private _SizeCode As String
    Private _SizeName As String
    Private _SizeNameEng As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As Date
    Private _ModifyBy As String
    Private _ModifyDate As Date

    ''' <summary>
    ''' Chooses between Insert and Update in Save. The constructor sets it to False and Load leaves
    ''' it unchanged, so a caller creating a new record must set IsNew to True before calling Save.
    ''' </summary>
    Private _IsNew As Boolean


    Public Property SizeID() As String
        Get
            Return _SizeID
        End Get
        Set(ByVal value As String)
            _SizeID = value
        End Set
    End Property

    Public Property SizeCode() As String
        Get
            Return _SizeCode
        End Get
        Set(ByVal value As String)
            _SizeCode = value
        End Set
    End Property

    Public Property SizeName() As String
        Get
            Return _SizeName
        End Get
        Set(ByVal value As String)
            _SizeName = value
        End Set
    End Property

    Public Property SizeNameEng() As String
        Get
            Return _SizeNameEng
        End Get
        Set(ByVal value As String)
            _SizeNameEng = value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal value As String)
            _Remark = value
        End Set
    End Property

    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(ByVal value As String)
            _CreateBy = value
        End Set
    End Property

    Public Property CreateDate() As Date
        Get
            Return _CreateDate
        End Get
        Set(ByVal value As Date)
            _CreateDate = value
        End Set
    End Property

    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(ByVal value As String)
            _ModifyBy = value
        End Set
    End Property

    Public Property ModifyDate() As Date
        Get
            Return _ModifyDate
        End Get
        Set(ByVal value As Date)
            _ModifyDate = value
        End Set
    End Property

    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal value As Boolean)
            _IsNew = value
        End Set
    End Property

    ''' <summary>
    ''' Starts every string as empty and both dates at 1 January 1900, the same values Load gives
    ''' NULL columns, so a fresh object and a loaded row full of NULLs hold identical values.
    ''' </summary>
    Public Sub New()
        Me.SizeID = String.Empty
        Me.SizeCode = String.Empty
        Me.SizeName = String.Empty
        Me.SizeNameEng = String.Empty
        Me.Remark = String.Empty
        Me.CreateBy = String.Empty
        Me.CreateDate = New Date(1900, 1, 1)
        Me.ModifyBy = String.Empty
        Me.ModifyDate = New Date(1900, 1, 1)
        Me.IsNew = False
    End Sub

    ''' <summary>
    ''' A single shared logger named after this base type is used by every method in the class;
    ''' being Protected, it is also reachable from derived classes.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMProductSizeBase))

    ''' <summary>
    ''' True only when the procedure returns a count above zero. A connection or procedure
    ''' failure is logged and rethrown.
    ''' </summary>
    Public Shared Function Existe(ByVal SizeID As String) As Boolean
        Try

            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()
                Using cmdGet As New SqlCommand("CMExistsCMProductSize", ConnectionDB)

                    cmdGet.CommandType = CommandType.StoredProcedure

                    cmdGet.Parameters.AddWithValue("@SizeID", SizeID)

                    ' When no row comes back, ExecuteScalar gives Nothing and Convert.ToInt32
                    ' turns that into 0, so the result is False. A NULL count throws, which is
                    ' logged and rethrown.
                    Return Convert.ToInt32(cmdGet.ExecuteScalar()) > 0
                End Using
            End Using

        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result set with SizeID as its primary key, so callers can look rows up
    ''' with Rows.Find. Setting the key throws if SizeID holds duplicates or NULLs, and a procedure
    ''' that returns no result set makes Tables(0) throw; in either case the error is logged and
    ''' Nothing is returned.
    ''' </summary>
    Public Shared Function GetAllCMProductSize() As DataTable
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()

                Using cmdGet As New SqlCommand("CMGetAllCMProductSize", ConnectionDB)
                    cmdGet.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet

                    Using da As New SqlDataAdapter(cmdGet)
                        da.Fill(ds)
                    End Using

                    Dim dt As DataTable = ds.Tables(0)
                    dt.PrimaryKey = New DataColumn() {dt.Columns("SizeID")}
                    Return dt
                End Using
            End Using

        Catch ex As Exception
            log.Error("GetAllCMProductSize", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads only the first row the procedure returns. When no row comes back nothing is assigned,
    ''' so the object keeps whatever values it already had and the caller gets no signal; any
    ''' database or cast error is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal SizeID As String)
        Try

            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()

                Using cmdGet As New SqlCommand("CMGetCMProductSize", ConnectionDB)
                    cmdGet.CommandType = CommandType.StoredProcedure
                    cmdGet.Parameters.AddWithValue("@SizeID", SizeID)

                    Using dr As SqlDataReader = cmdGet.ExecuteReader()
                        If dr.Read() Then
                            ' SizeID is cast without a NULL check, so a NULL SizeID raises an
                            ' InvalidCastException that the Catch logs and rethrows; the other
                            ' columns fall back to empty text or 1 January 1900.
                            Me.SizeID = DirectCast(dr("SizeID"), String)
                            Me.SizeCode = If(dr.IsDBNull(dr.GetOrdinal("SizeCode")), String.Empty, dr.GetString(dr.GetOrdinal("SizeCode")))
                            Me.SizeName = If(dr.IsDBNull(dr.GetOrdinal("SizeName")), String.Empty, dr.GetString(dr.GetOrdinal("SizeName")))
                            Me.SizeNameEng = If(dr.IsDBNull(dr.GetOrdinal("SizeNameEng")), String.Empty, dr.GetString(dr.GetOrdinal("SizeNameEng")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            Me.CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            ' The literal 01/01/1900 reads as 1 January 1900 whether the current
                            ' culture puts the day or the month first, which matches the
                            ' constructor default.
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

    ' Updates or Inserts the current object to the database.
    Public Function Save() As Boolean
        ' IsNew is cleared after a successful insert, so the next Save runs Update.
        If Me.IsNew Then
            ' Insert reports failure as False rather than throwing, so after a failed insert IsNew
            ' stays True and the next Save tries the insert again.
            Dim inserted As Boolean = Insert()
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            ' Update runs whenever IsNew is False, which includes a freshly constructed object
            ' whose IsNew was never set.
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Sends every field as a parameter of the add procedure. Strings that are Nothing, empty or
    ''' only whitespace go as NULL, so "   " is stored as NULL while " M " is stored untrimmed.
    ''' Whether a date goes as NULL is decided by DatabaseUtilities.DateIsNullOrEmpty, and SizeID is
    ''' passed as is with no NULL mapping.
    ''' </summary>
    Private Function Insert() As Boolean
        Try

            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()

                Using cmdAdd As New SqlCommand("CMAddCMProductSize", ConnectionDB)
                    cmdAdd.CommandType = CommandType.StoredProcedure

                    cmdAdd.Parameters.AddWithValue("@SizeID", Me._SizeID)
                    cmdAdd.Parameters.AddWithValue("@SizeCode", SetNullValue(String.IsNullOrWhiteSpace(Me._SizeCode), Me._SizeCode))
                    cmdAdd.Parameters.AddWithValue("@SizeName", SetNullValue(String.IsNullOrWhiteSpace(Me._SizeName), Me._SizeName))
                    cmdAdd.Parameters.AddWithValue("@SizeNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._SizeNameEng), Me._SizeNameEng))
                    cmdAdd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmdAdd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    cmdAdd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmdAdd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmdAdd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

                    ' The affected-row count is not read, so True means only that the procedure
                    ' ran without an exception; any error is logged and reported as False.
                    cmdAdd.ExecuteNonQuery()
                End Using
            End Using

            Return True

        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Being Public, it can be called directly, bypassing Save and IsNew. It sends the same
    ''' parameter set as Insert, with the same blank-to-NULL mapping, to the update procedure.
    ''' </summary>
    Public Function Update() As Boolean
        Try

            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()

                Using cmdUpdate As New SqlCommand("CMUpdateCMProductSize", ConnectionDB)
                    cmdUpdate.CommandType = CommandType.StoredProcedure

                    cmdUpdate.Parameters.AddWithValue("@SizeID", Me._SizeID)
                    cmdUpdate.Parameters.AddWithValue("@SizeCode", SetNullValue(String.IsNullOrWhiteSpace(Me._SizeCode), Me._SizeCode))
                    cmdUpdate.Parameters.AddWithValue("@SizeName", SetNullValue(String.IsNullOrWhiteSpace(Me._SizeName), Me._SizeName))
                    cmdUpdate.Parameters.AddWithValue("@SizeNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._SizeNameEng), Me._SizeNameEng))
                    cmdUpdate.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmdUpdate.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    cmdUpdate.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmdUpdate.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmdUpdate.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

                    ' As with Insert, the row count is ignored, so an update that matches no
                    ' SizeID still returns True.
                    cmdUpdate.ExecuteNonQuery()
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
    Public Shared Sub Remove(ByVal SizeID As String)
        Try

            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()

                Using cmdDelete As New SqlCommand("CMDeleteCMProductSize", ConnectionDB)
                    cmdDelete.CommandType = CommandType.StoredProcedure
                    cmdDelete.Parameters.AddWithValue("@SizeID", SizeID)
                    ' The affected-row count is not checked, so removing a SizeID that has no row
                    ' completes without error unless the procedure itself raises one.
                    cmdDelete.ExecuteNonQuery()
                End Using
            End Using

        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns DBNull.Value when the caller's test is True and the value unchanged otherwise;
    ''' taking and returning Object lets one helper serve both strings and dates. For example,
    ''' (True, "x") gives DBNull.Value and (False, "x") gives "x".
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        End If
        Return value
    End Function

End Class
