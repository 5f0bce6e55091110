' Keeps one money-transfer row in memory and moves it to and from the database through stored
' procedures. A caller builds a POSTransferMoney, sets its fields and IsNew, then calls Save,
' which picks Insert or Update. Load fills an existing object from a row by ID. The shared Existe
' and Remove act by key, and GetAllPOSTransferMoney returns the procedure's rows as a table; none
' of these needs an instance. Blank strings and a zero Amount are written as NULL, and Load reads
' NULL back as empty or zero, so an empty field survives a save and reload unchanged.
Imports Microsoft.Data.SqlClient
Imports System.Data


''' <summary>
''' Concrete type for the MustInherit base. Its empty constructor still runs the base constructor,
''' so a new instance starts with empty strings, zeros and IsNew False.
''' </summary>
Public Class POSTransferMoney
    Inherits POSTransferMoneyBase

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The GUID is only returned. The caller must assign it to ID and set IsNew to True for Save to
    ''' insert.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString
    End Function

End Class

''' <summary>
''' Base for one money-transfer row, keyed by ID. Every method opens its own connection and
''' catches all exceptions. Existe, Load and Remove log an error and throw it again; the others
''' log it and return a default instead of throwing.
''' </summary>
Public MustInherit Class POSTransferMoneyBase

#Region "Definitions (Type script = MustInherit Class POSTransferMoneyBase)"

    ''' <summary>
    ''' The logger is named from the base type, so entries from POSTransferMoney instances appear
    ''' under POSTransferMoneyBase.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(POSTransferMoneyBase))

    'Start Class Private Properties'
    Private _ID As String
    Private _DocID As String
    Private _BookID As String
    Private _PromptPay As String
    ''' <summary>
    ''' Insert and Update send zero as NULL, and Load turns NULL back into zero.
    ''' </summary>
    Private _Amount As Decimal
    Private _Remark As String
    ''' <summary>
    ''' Unlike the other fields, ListNo is always sent as its value, zero included.
    ''' </summary>
    Private _ListNo As Integer
    'Start Class Private Properties'

    Private _IsNew As Boolean
    'End Class Private Properties'

    'Start Class Public Property'
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As String)
            Me._ID = Value
        End Set
    End Property
    Public Property DocID() As String
        Get
            Return Me._DocID
        End Get
        Set(ByVal Value As String)
            Me._DocID = Value
        End Set
    End Property
    Public Property BookID() As String
        Get
            Return Me._BookID
        End Get
        Set(ByVal Value As String)
            Me._BookID = Value
        End Set
    End Property
    Public Property PromptPay() As String
        Get
            Return Me._PromptPay
        End Get
        Set(ByVal Value As String)
            Me._PromptPay = Value
        End Set
    End Property
    Public Property Amount() As Decimal
        Get
            Return Me._Amount
        End Get
        Set(ByVal Value As Decimal)
            Me._Amount = Value
        End Set
    End Property
    Public Property Remark() As String
        Get
            Return Me._Remark
        End Get
        Set(ByVal Value As String)
            Me._Remark = Value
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
            ' Save reads this flag to choose between Insert and Update. Nothing in this class sets
            ' it to True.
            Return Me._IsNew
        End Get
        Set(ByVal Value As Boolean)
            Me._IsNew = Value
        End Set
    End Property
    'End Class Public Property'

#End Region

#Region "Constructors (Type script = MustInherit Class POSTransferMoneyBase)"

    ''' <summary>
    ''' These defaults match what Load assigns for NULL columns. A fresh object and one loaded from
    ''' a row whose other columns are all NULL hold the same values apart from ID.
    ''' </summary>
    Public Sub New()
        Me.ID = String.Empty
        Me.DocID = String.Empty
        Me.BookID = String.Empty
        Me.PromptPay = String.Empty
        Me.Amount = 0
        Me.Remark = String.Empty
        Me.ListNo = 0
        Me.IsNew = False
    End Sub

#End Region

#Region "Shared Methods (Type script = MustInherit Class POSTransferMoneyBase)"


    ''' <summary>
    ''' A missing row gives Nothing from ExecuteScalar, which converts to 0 and returns False. A
    ''' failed call is logged and thrown again, so False means the ID is free.
    ''' </summary>
    Public Overloads Shared Function Existe(ByVal ID As String) As Boolean
        Dim result As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSExistsPOSTransferMoney", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@ID", ID)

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

    Public Overloads Shared Function GetAllPOSTransferMoney() As DataTable
        Dim result As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSGetAllPOSTransferMoney", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    ' If the procedure returns no result set, Tables(0) throws, and the catch
                    ' turns that into Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' The key on ID supports Rows.Find. Repeated or NULL IDs make this assignment
                    ' throw and the method return Nothing.
                    dt.PrimaryKey = {dt.Columns("ID")}
                    result = dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOSTransferMoney", ex)
            result = Nothing
        Finally
        End Try

        Return result
    End Function

#End Region

    ''' <summary>
    ''' Fields change only when a row is found. With no row, earlier values stay and nothing
    ''' reports it; a failure is logged and thrown again. A type error part way leaves the
    ''' fields already assigned changed.
    ''' </summary>
    Public Overridable Sub Load(ByVal ID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSGetPOSTransferMoney", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@ID", ID)
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        ' Only the first row is read; any further rows are ignored.
                        If dr.Read Then
                            ' ID is read without a null check, so a NULL key throws and is
                            ' logged and thrown again.
                            Me.ID = dr.GetString(dr.GetOrdinal("ID"))
                            Me.DocID = If(dr.IsDBNull(dr.GetOrdinal("DocID")), String.Empty, dr.GetString(dr.GetOrdinal("DocID")))
                            Me.BookID = If(dr.IsDBNull(dr.GetOrdinal("BookID")), String.Empty, dr.GetString(dr.GetOrdinal("BookID")))
                            Me.PromptPay = If(dr.IsDBNull(dr.GetOrdinal("PromptPay")), String.Empty, dr.GetString(dr.GetOrdinal("PromptPay")))
                            ' The If operator widens the literal 0 to Decimal here, so a NULL
                            ' Amount loads as 0D.
                            Me.Amount = If(dr.IsDBNull(dr.GetOrdinal("Amount")), 0, dr.GetDecimal(dr.GetOrdinal("Amount")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            ' GetInt32 does no conversion, so ListNo must come back as an int
                            ' column or the read throws.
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
    ''' A successful insert resets IsNew, so a second Save on the same object calls Update.
    ''' </summary>
    Public Function Save() As Boolean
        Dim result As Boolean
        If Me.IsNew Then
            result = Insert()
            If result Then Me.IsNew = False
        Else
            ' Update also runs for an object that was never inserted, since IsNew starts False.
            result = Update()
        End If
        Return result
    End Function

    Private Function Insert() As Boolean
        Dim result As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSAddPOSTransferMoney", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' ID is sent as it stands, so an empty ID is passed as an empty string, not as
                    ' NULL like the other text fields.
                    cmd.Parameters.AddWithValue("@ID", Me._ID)
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                    cmd.Parameters.AddWithValue("@BookID", SetNullValue(String.IsNullOrWhiteSpace(Me._BookID), Me._BookID))
                    cmd.Parameters.AddWithValue("@PromptPay", SetNullValue(String.IsNullOrWhiteSpace(Me._PromptPay), Me._PromptPay))
                    ' For example, an Amount of 0 sends NULL, while 150.50 or -20 is sent as
                    ' given; only exact zero is replaced.
                    cmd.Parameters.AddWithValue("@Amount", SetNullValue(Me._Amount = 0, Me._Amount))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@ListNo", Me._ListNo)

                    ' The affected-row count is not read, so reaching the next line means only
                    ' that the procedure ran without an error.
                    cmd.ExecuteNonQuery()
                End Using
            End Using

            result = True
        Catch ex As Exception
            log.Error("Insert", ex)
            ' Save sees False and leaves IsNew set, so a later Save tries Insert again.
            result = False
        Finally
        End Try

        Return result
    End Function

    Public Function Update() As Boolean
        Dim result As Boolean

        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSUpdatePOSTransferMoney", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' The parameter list mirrors Insert, with the same NULL rules, so a new column
                    ' must be added to both.
                    cmd.Parameters.AddWithValue("@ID", Me._ID)
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                    cmd.Parameters.AddWithValue("@BookID", SetNullValue(String.IsNullOrWhiteSpace(Me._BookID), Me._BookID))
                    cmd.Parameters.AddWithValue("@PromptPay", SetNullValue(String.IsNullOrWhiteSpace(Me._PromptPay), Me._PromptPay))
                    cmd.Parameters.AddWithValue("@Amount", SetNullValue(Me._Amount = 0, Me._Amount))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@ListNo", Me._ListNo)

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            ' True means the procedure completed. An ID that matches no row still gives True
            ' because the affected-row count is not checked.
            result = True
        Catch ex As Exception
            log.Error("Update", ex)
            result = False
        Finally
        End Try

        Return result
    End Function


    ''' <summary>
    ''' Failures are logged and thrown again, so the caller can tell the delete failed.
    ''' </summary>
    Public Overloads Shared Sub Remove(ByVal ID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSDeletePOSTransferMoney", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@ID", ID)

                    ' No row count is checked, so removing an ID that does not exist finishes
                    ' without an error.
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
    ''' DBNull.Value is returned rather than Nothing because SqlClient treats a parameter whose
    ''' value is Nothing as not supplied, while DBNull sends SQL NULL. The value is passed through
    ''' as Object, so AddWithValue infers the SQL type from its runtime type.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

End Class
