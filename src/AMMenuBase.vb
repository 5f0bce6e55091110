' Holds one menu row's fields in memory and moves them to and from the database through stored
' procedures, opening a fresh connection for every call. Load copies one row into the fields. Save
' picks Insert or Update from IsNew, and both send blank or whitespace-only strings as DBNull
' through SetNullValue. The shared members Existe, GetAllAMMenu and Remove work by MenuID alone
' and need no instance. The constructor starts IsNew as False, so a caller building a new menu has
' to set IsNew to True before Save, or Save runs the update procedure instead.
Imports Microsoft.Data.SqlClient


''' <summary>
''' Base for one menu entry. Every database call goes through a stored procedure. Every failure
''' is logged. Existe, Load and Remove then rethrow it; the others turn it into False or Nothing,
''' so their callers cannot tell "no data" apart from "call failed".
''' </summary>
Public MustInherit Class AMMenuBase

    ''' <summary>
    ''' One logger is shared by all instances and subclasses. Its name is fixed to AMMenuBase, so
    ''' entries written from a derived class still carry this type's name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(AMMenuBase))

    Private _MenuID As String
    Public Property MenuID() As String
        Get
            Return _MenuID
        End Get
        Set(value As String)
            _MenuID = value
        End Set
    End Property

    Private _MenuCode As String
    Public Property MenuCode() As String
        Get
            Return _MenuCode
        End Get
        Set(value As String)
            _MenuCode = value
        End Set
    End Property

    Private _MenuName As String
    Public Property MenuName() As String
        Get
            Return _MenuName
        End Get
        Set(value As String)
            _MenuName = value
        End Set
    End Property

    Private _MenuType As String
    Public Property MenuType() As String
        Get
            Return _MenuType
        End Get
        Set(value As String)
            _MenuType = value
        End Set
    End Property

    Private _FormName As String
    Public Property FormName() As String
        Get
            Return _FormName
        End Get
        Set(value As String)
            _FormName = value
        End Set
    End Property

    Private _ListName As String
    Public Property ListName() As String
        Get
            Return _ListName
        End Get
        Set(value As String)
            _ListName = value
        End Set
    End Property

    Private _Status As String
    Public Property Status() As String
        Get
            Return _Status
        End Get
        Set(value As String)
            _Status = value
        End Set
    End Property

    ''' <summary>
    ''' Load reads this column with GetInt16, so the column must come back as a 16-bit integer. Any
    ''' other type makes the cast throw, and Load then logs and rethrows.
    ''' </summary>
    Private _ListNo As Int16
    Public Property ListNo() As Int16
        Get
            Return _ListNo
        End Get
        Set(value As Int16)
            _ListNo = value
        End Set
    End Property

    ''' <summary>
    ''' Only Save reads this flag, and Load never changes it, so loading a row does not mark the
    ''' object as existing.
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

    ''' <summary>
    ''' Empty strings here reach Insert and Update as DBNull, except MenuID, which is always passed
    ''' as it stands. A fresh object saved untouched therefore sends an empty-string MenuID with
    ''' NULL in every other text column and 0 for ListNo.
    ''' </summary>
    Public Sub New()
        MenuID = String.Empty
        MenuCode = String.Empty
        MenuName = String.Empty
        MenuType = String.Empty
        FormName = String.Empty
        ListName = String.Empty
        Status = String.Empty
        ListNo = 0
        IsNew = False
    End Sub

    ''' <summary>
    ''' Returns False when the menu is absent. A failed query is logged and rethrown. A Nothing
    ''' scalar converts to 0 and gives False.
    ''' </summary>
    Public Shared Function Existe(ByVal MenuID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMExistsAMMenu", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@MenuID", MenuID)
                    ' ExecuteScalar returns the first column of the first row. Any positive value,
                    ' such as 1 or 3, gives True. A DBNull scalar cannot be converted and throws,
                    ' so it is logged and rethrown like a failed query.
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result table, keyed on MenuID so callers can look rows up with Rows.Find.
    ''' If no result set comes back, or the MenuID values hold duplicates or nulls, the key
    ''' assignment or table access throws and the method returns Nothing.
    ''' </summary>
    Public Shared Function GetAllAMMenu() As DataTable
        Dim dt As DataTable

        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMGetAllAMMenu", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    dt = ds.Tables(0)
                    ' Setting the key adds a unique constraint, so two rows with the same MenuID
                    ' make this line throw rather than return a table.
                    dt.PrimaryKey = {dt.Columns("MenuID")}
                End Using
            End Using
            Return dt
        Catch ex As Exception
            log.Error("GetAllAMMenu", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' If no row matches, every field keeps its earlier value and the caller gets no signal, so
    ''' checking Existe first is the only way to tell. MenuID is read with no null check, so a NULL
    ''' MenuID throws, and the exception is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal MenuID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMGetAMMenu", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@MenuID", MenuID)
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        ' Only the first row is read. Any further rows the procedure returns are
                        ' ignored.
                        If dr.Read() Then
                            Me.MenuID = dr.GetString(dr.GetOrdinal("MenuID"))
                            Me.MenuCode = If(dr.IsDBNull(dr.GetOrdinal("MenuCode")), String.Empty, dr.GetString(dr.GetOrdinal("MenuCode")))
                            Me.MenuName = If(dr.IsDBNull(dr.GetOrdinal("MenuName")), String.Empty, dr.GetString(dr.GetOrdinal("MenuName")))
                            Me.MenuType = If(dr.IsDBNull(dr.GetOrdinal("MenuType")), String.Empty, dr.GetString(dr.GetOrdinal("MenuType")))
                            Me.FormName = If(dr.IsDBNull(dr.GetOrdinal("FormName")), String.Empty, dr.GetString(dr.GetOrdinal("FormName")))
                            Me.ListName = If(dr.IsDBNull(dr.GetOrdinal("ListName")), String.Empty, dr.GetString(dr.GetOrdinal("ListName")))
                            Me.Status = If(dr.IsDBNull(dr.GetOrdinal("Status")), String.Empty, dr.GetString(dr.GetOrdinal("Status")))
                            Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), 0S, dr.GetInt16(dr.GetOrdinal("ListNo")))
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
    ''' A successful insert clears IsNew, so a later Save on the same object runs the update.
    ''' </summary>
    Public Function Save() As Boolean
        If IsNew Then
            Dim ok As Boolean = Insert()
            If ok Then IsNew = False
            Return ok
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Private, so it is reached only through Save. A failure is logged and returned as False,
    ''' which leaves IsNew True, and the next Save tries the insert again.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMAddAMMenu", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@MenuID", _MenuID)
                    ' IsNullOrWhiteSpace treats Nothing, "" and "   " alike, so a whitespace-only
                    ' value can never be stored. Other values go through untrimmed, so " A " is
                    ' written with its spaces.
                    cmd.Parameters.AddWithValue("@MenuCode", SetNullValue(String.IsNullOrWhiteSpace(_MenuCode), _MenuCode))
                    cmd.Parameters.AddWithValue("@MenuName", SetNullValue(String.IsNullOrWhiteSpace(_MenuName), _MenuName))
                    cmd.Parameters.AddWithValue("@MenuType", SetNullValue(String.IsNullOrWhiteSpace(_MenuType), _MenuType))
                    cmd.Parameters.AddWithValue("@FormName", SetNullValue(String.IsNullOrWhiteSpace(_FormName), _FormName))
                    cmd.Parameters.AddWithValue("@ListName", SetNullValue(String.IsNullOrWhiteSpace(_ListName), _ListName))
                    cmd.Parameters.AddWithValue("@Status", SetNullValue(String.IsNullOrWhiteSpace(_Status), _Status))
                    ' ListNo is always sent as a number. Zero is not turned into NULL the way
                    ' empty strings are.
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)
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
    ''' Public, so it can be called directly and bypass IsNew. It sends the same parameter set as
    ''' Insert, with MenuID naming the row. It returns True whenever the procedure runs without
    ''' error, even if no row matched.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMUpdateAMMenu", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@MenuID", _MenuID)
                    cmd.Parameters.AddWithValue("@MenuCode", SetNullValue(String.IsNullOrWhiteSpace(_MenuCode), _MenuCode))
                    cmd.Parameters.AddWithValue("@MenuName", SetNullValue(String.IsNullOrWhiteSpace(_MenuName), _MenuName))
                    cmd.Parameters.AddWithValue("@MenuType", SetNullValue(String.IsNullOrWhiteSpace(_MenuType), _MenuType))
                    cmd.Parameters.AddWithValue("@FormName", SetNullValue(String.IsNullOrWhiteSpace(_FormName), _FormName))
                    cmd.Parameters.AddWithValue("@ListName", SetNullValue(String.IsNullOrWhiteSpace(_ListName), _ListName))
                    cmd.Parameters.AddWithValue("@Status", SetNullValue(String.IsNullOrWhiteSpace(_Status), _Status))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)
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
    ''' Gives no sign of whether a row was deleted. A failed call is logged and rethrown.
    ''' </summary>
    Public Shared Sub Remove(ByVal MenuID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMDeleteAMMenu", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@MenuID", MenuID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Uses no instance state. It only swaps in DBNull.Value when the flag is set and otherwise
    ''' returns the value unchanged.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

End Class
