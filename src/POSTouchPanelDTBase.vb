Imports Microsoft.Data.SqlClient
Imports System.Data

''' <summary>
''' Base for one touch-panel button row, keyed by DTID. Every method opens its own connection
''' and catches all exceptions. Existe, Load and Remove log an error and throw it again; the
''' others log it and return a default instead of throwing.
''' </summary>
Public MustInherit Class POSTouchPanelDTBase


#Region "Definitions (Type script = MustInherit Class POSTouchPanelDTBase)"

    ''' <summary>
    ''' Shared by all instances and subclasses, so every entry is logged under this base type's
    ''' name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(POSTouchPanelDTBase))

    'Start Class Private Properties'
    Private _DTID As String
    Private _CategoryID As String
    Private _ProductID As String
    Private _ListNo As Integer
    'Start Class Private Properties'

    Private _IsNew As Boolean
    'End Class Private Properties'

    'Start Class Public Property'
    Public Property DTID() As String
        Get
            Return Me._DTID
        End Get
        Set(ByVal Value As String)
            Me._DTID = Value
        End Set
    End Property
    Public Property CategoryID() As String
        Get
            Return Me._CategoryID
        End Get
        Set(ByVal Value As String)
            Me._CategoryID = Value
        End Set
    End Property
    Public Property ProductID() As String
        Get
            Return Me._ProductID
        End Get
        Set(ByVal Value As String)
            Me._ProductID = Value
        End Set
    End Property
    Public Property ListNo() As Integer
        Get
            Return Me._ListNo
        End Get
        Set(ByVal Value As Integer)
            Me._ListNo = Value
        End Set
    End Property
    'Start Class Public Property'

    Public Property IsNew() As Boolean
        Get
            Return Me._IsNew
        End Get
        Set(ByVal Value As Boolean)
            Me._IsNew = Value
        End Set
    End Property
    'End Class Public Property'

#End Region

#Region "Constructors (Type script = MustInherit Class POSTouchPanelDTBase)"

    ''' <summary>
    ''' A new instance has IsNew False, so Save would run Update. Set IsNew to True before
    ''' saving a record that is not yet in the database.
    ''' </summary>
    Public Sub New()
        Me.DTID = String.Empty
        Me.CategoryID = String.Empty
        Me.ProductID = String.Empty
        Me.ListNo = 0
        Me.IsNew = False
    End Sub

#End Region

#Region "Shared Methods (Type script = MustInherit Class POSTouchPanelDTBase)"


    ''' <summary>
    ''' ExecuteScalar returns Nothing when the procedure yields no row, which converts to 0 and
    ''' gives False. A failed call is logged and thrown again, so False means the DTID is unused.
    ''' </summary>
    Public Overloads Shared Function Existe(ByVal DTID As String) As Boolean
        Dim result As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSExistsPOSTouchPanelDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)

                    result = Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        Finally
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Returns Nothing on any failure. That includes a DTID column holding duplicates or nulls,
    ''' because setting the primary key then throws. Callers must check for Nothing.
    ''' </summary>
    Public Overloads Shared Function GetAllPOSTouchPanelDT() As DataTable
        Dim result As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSGetAllPOSTouchPanelDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    Dim dt As DataTable = ds.Tables(0)
                    ' The key lets callers look rows up with Rows.Find by DTID.
                    dt.PrimaryKey = {dt.Columns("DTID")}
                    result = dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOSTouchPanelDT", ex)
            result = Nothing
        Finally
        End Try

        Return result
    End Function

#End Region

    ''' <summary>
    ''' Fields change only when a row comes back. If none does, the object keeps its earlier
    ''' values and the caller is not told; a failed call is logged and thrown again. Fields are
    ''' assigned one at a time, so a type error part way leaves the earlier ones already changed.
    ''' </summary>
    Public Overridable Sub Load(ByVal DTID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSGetPOSTouchPanelDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        If dr.Read Then
                            ' DTID is read without a null check, so a NULL key throws here and
                            ' is logged and thrown again.
                            Me.DTID = dr.GetString(dr.GetOrdinal("DTID"))
                            Me.CategoryID = If(dr.IsDBNull(dr.GetOrdinal("CategoryID")), String.Empty, dr.GetString(dr.GetOrdinal("CategoryID")))
                            Me.ProductID = If(dr.IsDBNull(dr.GetOrdinal("ProductID")), String.Empty, dr.GetString(dr.GetOrdinal("ProductID")))
                            Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), 0, dr.GetInt32(dr.GetOrdinal("ListNo")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' A successful insert clears IsNew, so a second Save on the same object runs Update.
    ''' </summary>
    Public Function Save() As Boolean
        Dim result As Boolean
        If Me.IsNew Then
            result = Insert()
            If result Then Me.IsNew = False
        Else
            result = Update()
        End If
        Return result
    End Function

    Private Function Insert() As Boolean
        Dim result As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSAddPOSTouchPanelDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DTID", Me._DTID)
                    ' Blank or whitespace-only text is stored as NULL. Load turns NULL back
                    ' into an empty string.
                    cmd.Parameters.AddWithValue("@CategoryID", SetNullValue(String.IsNullOrWhiteSpace(Me._CategoryID), Me._CategoryID))
                    cmd.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductID), Me._ProductID))
                    ' ListNo is always sent as is, so 0 is stored as 0, not NULL.
                    cmd.Parameters.AddWithValue("@ListNo", Me._ListNo)

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            result = True
        Catch ex As Exception
            log.Error("Insert", ex)
            result = False
        Finally
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Returns True whenever the procedure ran, whatever number of rows it changed.
    ''' </summary>
    Public Function Update() As Boolean
        Dim result As Boolean

        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSUpdatePOSTouchPanelDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DTID", Me._DTID)
                    cmd.Parameters.AddWithValue("@CategoryID", SetNullValue(String.IsNullOrWhiteSpace(Me._CategoryID), Me._CategoryID))
                    cmd.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductID), Me._ProductID))
                    cmd.Parameters.AddWithValue("@ListNo", Me._ListNo)

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            result = True
        Catch ex As Exception
            log.Error("Update", ex)
            result = False
        Finally
        End Try

        Return result
    End Function


    ''' <summary>
    ''' Failures are logged and thrown again, so the caller learns the delete failed.
    ''' </summary>
    Public Overloads Shared Sub Remove(ByVal DTID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSDeletePOSTouchPanelDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)

                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' The caller passes the emptiness test separately, so one helper serves any value type.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

End Class
