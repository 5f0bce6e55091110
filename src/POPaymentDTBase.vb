' Maps one payment detail row to fields and moves it to and from SQL Server, with one stored
' procedure for each operation. Load fills the fields from the row keyed by DTID. Save sends the
' fields back and picks an insert or an update from the IsNew flag, which the caller must set to
' True for a row not yet stored. Every method opens and disposes its own connection, so no two
' calls share a transaction. Existe, Load and Remove log errors and rethrow them, Insert and
' Update log and return False, and GetAllPOPaymentDT logs and returns Nothing.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient

Imports log4net
Imports log4net.Config

Public MustInherit Class POPaymentDTBase

    ''' <summary>
    ''' Shared by every instance and by the derived POPaymentDT, which logs under the name of this
    ''' base type.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(POPaymentDTBase))

#Region "Constructor"

    ''' <summary>
    ''' Starts as a blank row with empty strings, zero amounts and IsNew False. DTID must be
    ''' assigned and IsNew set to True before the first Save, or Save takes the update path.
    ''' </summary>
    Public Sub New()

#Region "Initialize Field"

        _DTID = String.Empty
        _DocID = String.Empty
        _DocIDDT = String.Empty
        _AmtRemain = 0
        _AmtPayment = 0
        _ListNo = 0
        _IsNew = False

#End Region

    End Sub

#End Region

#Region "Method"

    ''' <summary>
    ''' Any positive scalar, such as 1 or 3, gives True. The result goes through Convert.ToInt32, so
    ''' a non-numeric result throws and is logged and rethrown.
    ''' </summary>
    Public Shared Function Existe(ByVal DTID As String) As Boolean

        Try

            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New SqlCommand("POExistsPOPaymentDT", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.AddWithValue("@DTID", DTID)

                    ' When no row comes back, Nothing converts to 0 and gives False. Errors are
                    ' logged and rethrown, so False means "absent".
                    Return Convert.ToInt32(comm.ExecuteScalar()) > 0
                End Using
            End Using

        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try

    End Function

    Public Shared Function GetAllPOPaymentDT() As DataTable

        Try

            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New SqlCommand("POGetAllPOPaymentDT", conn)

                    comm.CommandType = CommandType.StoredProcedure

                    Dim ds As DataSet = New DataSet()

                    Using da As SqlDataAdapter = New SqlDataAdapter(comm)
                        da.Fill(ds)
                    End Using

                    ' Only the first result set returned by the procedure is used.
                    Dim dt As DataTable = ds.Tables(0)
                    ' Keying the table on DTID lets callers look up a row with Rows.Find.
                    ' Duplicate DTID values would make this assignment throw, and that exception
                    ' ends in a Nothing return.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")}
                    Return dt

                End Using
            End Using

        Catch ex As Exception
            log.Error("GetAllPOPaymentDT", ex)
            ' Callers must test for Nothing, because errors are not rethrown here.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' If no row matches, the fields keep their previous values, so a caller cannot tell a miss
    ''' from success. Errors are logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal DTID As String)

        Try

            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New SqlCommand("POGetPOPaymentDT", conn)

                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.AddWithValue("@DTID", DTID)

                    Using reader As SqlDataReader = comm.ExecuteReader()
                        If reader.Read Then
                            ' DTID is read without a DBNull check, so a NULL DTID throws here and
                            ' is logged and rethrown.
                            Me._DTID = reader.GetString(reader.GetOrdinal("DTID"))
                            Me._DocID = If(reader.IsDBNull(reader.GetOrdinal("DocID")), String.Empty, reader.GetString(reader.GetOrdinal("DocID")))
                            Me._DocIDDT = If(reader.IsDBNull(reader.GetOrdinal("DocIDDT")), String.Empty, reader.GetString(reader.GetOrdinal("DocIDDT")))
                            ' A NULL amount reads back as 0, which matches Insert and Update,
                            ' since they store a 0 amount as NULL.
                            Me._AmtRemain = If(reader.IsDBNull(reader.GetOrdinal("AmtRemain")), 0, reader.GetDecimal(reader.GetOrdinal("AmtRemain")))
                            Me._AmtPayment = If(reader.IsDBNull(reader.GetOrdinal("AmtPayment")), 0, reader.GetDecimal(reader.GetOrdinal("AmtPayment")))
                            ' GetInt16 needs a smallint column to match the Short field, and any
                            ' other column type throws and is logged and rethrown.
                            Me._ListNo = If(reader.IsDBNull(reader.GetOrdinal("ListNo")), 0S, reader.GetInt16(reader.GetOrdinal("ListNo")))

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
    ''' Example: a fresh object with IsNew True calls Insert. On success IsNew becomes False, so a
    ''' second Save updates the same DTID. If Insert fails, IsNew stays True and the next Save tries
    ''' the insert again.
    ''' </summary>
    Public Function Save() As Boolean
        If _IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then _IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    Private Function Insert() As Boolean
        Try

            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New SqlCommand("POAddPOPaymentDT", conn)

                    comm.CommandType = CommandType.StoredProcedure

                    ' DTID is sent unchanged, so an empty DTID reaches the procedure as an empty
                    ' string, not as NULL.
                    comm.Parameters.AddWithValue("@DTID", Me._DTID)
                    ' Blank or whitespace-only strings become NULL, so "  " is stored as NULL.
                    comm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                    comm.Parameters.AddWithValue("@DocIDDT", SetNullValue(String.IsNullOrWhiteSpace(Me._DocIDDT), Me._DocIDDT))
                    ' A zero amount is stored as NULL. AmtRemain 0 sends DBNull, and 150.75 sends
                    ' 150.75.
                    comm.Parameters.AddWithValue("@AmtRemain", SetNullValue(Me._AmtRemain = 0, Me._AmtRemain))
                    comm.Parameters.AddWithValue("@AmtPayment", SetNullValue(Me._AmtPayment = 0, Me._AmtPayment))
                    ' ListNo is never turned into NULL, so 0 is stored as 0.
                    comm.Parameters.AddWithValue("@ListNo", Me._ListNo)
                    comm.ExecuteNonQuery()
                End Using
            End Using
            ' True means only that the procedure ran without an exception.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            ' Failure is logged and reported only through False. The exception is not rethrown.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Public, so a caller can update without going through Save. IsNew is neither read nor changed
    ''' here.
    ''' </summary>
    Public Function Update() As Boolean
        Try

            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New SqlCommand("POUpdatePOPaymentDT", conn)

                    comm.CommandType = CommandType.StoredProcedure

                    ' Uses the same NULL mapping as Insert, so a field cleared to blank or zero is
                    ' written as NULL.
                    comm.Parameters.AddWithValue("@DTID", Me._DTID)
                    comm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                    comm.Parameters.AddWithValue("@DocIDDT", SetNullValue(String.IsNullOrWhiteSpace(Me._DocIDDT), Me._DocIDDT))
                    comm.Parameters.AddWithValue("@AmtRemain", SetNullValue(Me._AmtRemain = 0, Me._AmtRemain))
                    comm.Parameters.AddWithValue("@AmtPayment", SetNullValue(Me._AmtPayment = 0, Me._AmtPayment))
                    comm.Parameters.AddWithValue("@ListNo", Me._ListNo)
                    comm.ExecuteNonQuery()
                End Using
            End Using

            ' The row count from ExecuteNonQuery is not checked, so True is returned even when no
            ' row has this DTID.
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Errors are logged and rethrown, so the caller gets a signal of failure.
    ''' </summary>
    Public Shared Sub Remove(ByVal DTID As String)

        Try

            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New SqlCommand("PODeletePOPaymentDT", conn)

                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.AddWithValue("@DTID", DTID)

                    ' Deletes by DTID only. ExecuteNonQuery raises no error when no row matches.
                    comm.ExecuteNonQuery()

                End Using
            End Using

        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Turns a value chosen as empty into DBNull.Value so that the parameter carries SQL NULL.
    ''' Other values pass through unchanged.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        Return If(isNullValue, DBNull.Value, value)
    End Function

#End Region

#Region "Properties"

    Private _DTID As String
    Public Property DTID() As String
        Get
            Return _DTID
        End Get
        Set(ByVal Value As String)
            _DTID = Value
        End Set
    End Property

    Private _DocID As String
    Public Property DocID() As String
        Get
            Return _DocID
        End Get
        Set(ByVal Value As String)
            _DocID = Value
        End Set
    End Property

    Private _DocIDDT As String
    Public Property DocIDDT() As String
        Get
            Return _DocIDDT
        End Get
        Set(ByVal Value As String)
            _DocIDDT = Value
        End Set
    End Property

    Private _AmtRemain As Decimal
    Public Property AmtRemain() As Decimal
        Get
            Return _AmtRemain
        End Get
        Set(ByVal Value As Decimal)
            _AmtRemain = Value
        End Set
    End Property

    Private _AmtPayment As Decimal
    Public Property AmtPayment() As Decimal
        Get
            Return _AmtPayment
        End Get
        Set(ByVal Value As Decimal)
            _AmtPayment = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared as Short to match the GetInt16 read in Load.
    ''' </summary>
    Private _ListNo As Short
    Public Property ListNo() As Short
        Get
            Return _ListNo
        End Get
        Set(ByVal Value As Short)
            _ListNo = Value
        End Set
    End Property

    ''' <summary>
    ''' Picks Insert or Update in Save. Only a successful Insert clears it.
    ''' </summary>
    Private _IsNew As Boolean
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal Value As Boolean)
            _IsNew = Value
        End Set
    End Property

#End Region

End Class
