' Maps one POS option record, keyed by OptionID, between SQL Server stored procedures and an
' object of settings properties. The shared methods work by key alone: Existe checks presence,
' GetAllPOSOption returns the procedure's first result set as a DataTable keyed on OptionID, and
' Remove deletes. An instance is filled by Load or by setting its properties, and then Save routes
' to Insert or Update according to IsNew, which the caller must set to True for a record not yet
' stored. Each call opens and disposes its own connection from DatabaseUtilities.ConnectionString,
' and Insert and Update send blank strings as database nulls through SetNullValue. Existe, Load
' and Remove raise errors after logging them, while GetAllPOSOption, Insert and Update log errors
' and return Nothing or False.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Data
Imports log4net
Imports Microsoft.Data.SqlClient

''' <summary>
''' MustInherit, so objects exist only as subclasses, which inherit the data access and may override
''' Load.
''' </summary>
Public MustInherit Class POSOptionBase

    ''' <summary>
    ''' One shared logger, named after this base type, serves every subclass, so log entries from
    ''' subclasses also appear under POSOptionBase.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(POSOptionBase))
    ''' <summary>
    ''' Gives every field a non-null starting value, so Insert or Update can run on a fresh object
    ''' without a null reference in the string checks.
    ''' </summary>
    Public Sub New()
        Me.OptionID = String.Empty
        Me.DisplayYear = String.Empty
        Me.DisplayLang = String.Empty
        Me.VatType = String.Empty
        Me.VatRate = Decimal.Zero
        Me.DecimalQty = 0
        Me.DecimalPrice = 0
        Me.RoundingMethod = 0
        Me.AcceptCreditCard = String.Empty
        Me.AcceptCheque = String.Empty
        Me.AcceptVoucher = String.Empty
        Me.ShowEmployee = String.Empty
        Me.ShowCustomer = String.Empty
        ' ShowRemark alone defaults to "N". Load turns a null ShowRemark column into String.Empty,
        ' so a loaded object and a new one can differ here.
        Me.ShowRemark = "N"
        Me.AllowSaleBelowCost = String.Empty
        Me.AllowEditPrice = String.Empty
        Me.TouchMode = String.Empty
        Me.ModifyBy = String.Empty
        ' 1900-01-01 is the same value Load uses for a null ModifyDate column, so both paths give
        ' one placeholder date.
        Me.ModifyDate = New Date(1900, 1, 1)
        ' A new object counts as existing, so Save calls Update unless the caller sets IsNew to
        ' True first.
        Me.IsNew = False
    End Sub

    Private _OptionID As String

    Public Property OptionID() As String
        Get
            Return _OptionID
        End Get
        Set(ByVal Value As String)
            _OptionID = Value
        End Set
    End Property

    Private _DisplayYear As String

    Public Property DisplayYear() As String
        Get
            Return _DisplayYear
        End Get
        Set(ByVal Value As String)
            _DisplayYear = Value
        End Set
    End Property

    Private _DisplayLang As String

    Public Property DisplayLang() As String
        Get
            Return _DisplayLang
        End Get
        Set(ByVal Value As String)
            _DisplayLang = Value
        End Set
    End Property

    Private _VatType As String

    Public Property VatType() As String
        Get
            Return _VatType
        End Get
        Set(ByVal Value As String)
            _VatType = Value
        End Set
    End Property

    Private _VatRate As Decimal

    Public Property VatRate() As Decimal
        Get
            Return _VatRate
        End Get
        Set(ByVal Value As Decimal)
            _VatRate = Value
        End Set
    End Property

    Private _DecimalQty As Integer

    Public Property DecimalQty() As Integer
        Get
            Return _DecimalQty
        End Get
        Set(ByVal Value As Integer)
            _DecimalQty = Value
        End Set
    End Property

    Private _DecimalPrice As Integer

    Public Property DecimalPrice() As Integer
        Get
            Return _DecimalPrice
        End Get
        Set(ByVal Value As Integer)
            _DecimalPrice = Value
        End Set
    End Property

    Private _RoundingMethod As Integer

    Public Property RoundingMethod() As Integer
        Get
            Return _RoundingMethod
        End Get
        Set(ByVal Value As Integer)
            _RoundingMethod = Value
        End Set
    End Property

    Private _AcceptCreditCard As String

    Public Property AcceptCreditCard() As String
        Get
            Return _AcceptCreditCard
        End Get
        Set(ByVal Value As String)
            _AcceptCreditCard = Value
        End Set
    End Property

    Private _AcceptCheque As String

    Public Property AcceptCheque() As String
        Get
            Return _AcceptCheque
        End Get
        Set(ByVal Value As String)
            _AcceptCheque = Value
        End Set
    End Property

    Private _AcceptVoucher As String

    Public Property AcceptVoucher() As String
        Get
            Return _AcceptVoucher
        End Get
        Set(ByVal Value As String)
            _AcceptVoucher = Value
        End Set
    End Property

    Private _ShowEmployee As String

    Public Property ShowEmployee() As String
        Get
            Return _ShowEmployee
        End Get
        Set(ByVal Value As String)
            _ShowEmployee = Value
        End Set
    End Property

    Private _ShowCustomer As String

    Public Property ShowCustomer() As String
        Get
            Return _ShowCustomer
        End Get
        Set(ByVal Value As String)
            _ShowCustomer = Value
        End Set
    End Property

    Private _ShowRemark As String

    Public Property ShowRemark() As String
        Get
            Return _ShowRemark
        End Get
        Set(ByVal Value As String)
            _ShowRemark = Value
        End Set
    End Property

    Private _AllowSaleBelowCost As String

    Public Property AllowSaleBelowCost() As String
        Get
            Return _AllowSaleBelowCost
        End Get
        Set(ByVal Value As String)
            _AllowSaleBelowCost = Value
        End Set
    End Property

    Private _AllowEditPrice As String

    Public Property AllowEditPrice() As String
        Get
            Return _AllowEditPrice
        End Get
        Set(ByVal Value As String)
            _AllowEditPrice = Value
        End Set
    End Property

    Private _TouchMode As String

    Public Property TouchMode() As String
        Get
            Return _TouchMode
        End Get
        Set(ByVal Value As String)
            _TouchMode = Value
        End Set
    End Property

    Private _ModifyBy As String

    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(ByVal Value As String)
            _ModifyBy = Value
        End Set
    End Property

    Private _ModifyDate As Date

    Public Property ModifyDate() As Date
        Get
            Return _ModifyDate
        End Get
        Set(ByVal Value As Date)
            _ModifyDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Only Save reads IsNew. Load does not touch it, and a successful Insert through Save clears
    ''' it.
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

    ''' <summary>
    ''' Returns True when the POSExistsPOSOption procedure's first result converts to an integer
    ''' above zero.
    ''' </summary>
    Public Shared Function Existe(ByVal OptionID As String) As Boolean

        Try

            Using sqlConn As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlConn.Open()
                Using sqlCmd As SqlCommand = New SqlCommand("POSExistsPOSOption", sqlConn)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@OptionID", OptionID)
                    ' ExecuteScalar gives Nothing when the procedure returns no rows, and
                    ' Convert.ToInt32 turns Nothing into 0, so an empty result reads as not
                    ' existing.
                    Return Convert.ToInt32(sqlCmd.ExecuteScalar()) > 0
                End Using
            End Using

        Catch e As Exception
            log.Error("Existe", e)
            ' Any failure is logged and raised to the caller, so a connection error is not
            ' mistaken for a record that does not exist.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing on any failure, so callers must check for Nothing before using the table.
    ''' </summary>
    Public Shared Function GetAllPOSOption() As DataTable

        Try

            Using sqlConn As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlConn.Open()
                Using sqlCmd As SqlCommand = New SqlCommand("POSGetAllPOSOption", sqlConn)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    ' Only the first table of the DataSet is used, so any later result sets from
                    ' the procedure are dropped.
                    Dim dsObj As DataSet = New DataSet()
                    Using da As New SqlDataAdapter(sqlCmd)
                        da.Fill(dsObj)
                    End Using

                    Dim dt As DataTable

                    dt = dsObj.Tables(0)
                    ' Setting the primary key lets callers use Rows.Find with an OptionID.
                    ' Duplicate or null OptionID values make this assignment throw, which the
                    ' Catch turns into a Nothing result.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("OptionID")}
                    Return dt
                End Using
            End Using

        Catch e As Exception
            log.Error("GetAllPOSOption", e)
            ' Unlike Existe and Load, this method hides the error from the caller apart from the
            ' log entry.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Fills this object from the first row returned by POSGetPOSOption. When no row comes back,
    ''' nothing is assigned and no error is raised, so every field keeps its earlier value.
    ''' </summary>
    Public Overridable Sub Load(ByVal OptionID As String)

        Try

            Using sqlConn As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlConn.Open()
                Using sqlCmd As SqlCommand = New SqlCommand("POSGetPOSOption", sqlConn)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@OptionID", OptionID)
                    Using sqlReader As SqlDataReader = sqlCmd.ExecuteReader()
                        ' Only one row is read, so any further rows for the same OptionID are
                        ' ignored.
                        If sqlReader.Read() Then
                            ' OptionID is read without a DBNull check, so a null key column throws
                            ' here before any other field is assigned.
                            Me.OptionID = sqlReader.GetString(sqlReader.GetOrdinal("OptionID"))
                            ' Each nullable column falls back to the constructor's default for its
                            ' type. For example, a null DisplayYear becomes String.Empty rather
                            ' than Nothing.
                            Me.DisplayYear = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("DisplayYear")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("DisplayYear")))
                            Me.DisplayLang = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("DisplayLang")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("DisplayLang")))
                            Me.VatType = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("VatType")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("VatType")))
                            ' GetDecimal and the GetInt32 calls below need the column to have
                            ' exactly that SQL type. A column of another numeric type throws an
                            ' InvalidCastException, which is logged and raised.
                            Me.VatRate = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("VatRate")), Decimal.Zero, sqlReader.GetDecimal(sqlReader.GetOrdinal("VatRate")))
                            Me.DecimalQty = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("DecimalQty")), 0, sqlReader.GetInt32(sqlReader.GetOrdinal("DecimalQty")))
                            Me.DecimalPrice = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("DecimalPrice")), 0, sqlReader.GetInt32(sqlReader.GetOrdinal("DecimalPrice")))
                            Me.RoundingMethod = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("RoundingMethod")), 0, sqlReader.GetInt32(sqlReader.GetOrdinal("RoundingMethod")))
                            Me.AcceptCreditCard = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("AcceptCreditCard")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("AcceptCreditCard")))
                            Me.AcceptCheque = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("AcceptCheque")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("AcceptCheque")))
                            Me.AcceptVoucher = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("AcceptVoucher")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("AcceptVoucher")))
                            Me.ShowEmployee = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ShowEmployee")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ShowEmployee")))
                            Me.ShowCustomer = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ShowCustomer")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ShowCustomer")))
                            ' String.Empty here differs from the constructor's "N" default for
                            ' ShowRemark.
                            Me.ShowRemark = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ShowRemark")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ShowRemark")))
                            Me.AllowSaleBelowCost = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("AllowSaleBelowCost")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("AllowSaleBelowCost")))
                            Me.AllowEditPrice = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("AllowEditPrice")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("AllowEditPrice")))
                            Me.TouchMode = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("TouchMode")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("TouchMode")))
                            Me.ModifyBy = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ModifyBy")), String.Empty, sqlReader.GetString(sqlReader.GetOrdinal("ModifyBy")))
                            ' "01/01/1900" reads as the same date whether the culture puts the day
                            ' or the month first, so the fallback matches the constructor's New
                            ' Date(1900, 1, 1).
                            Me.ModifyDate = If(sqlReader.IsDBNull(sqlReader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), sqlReader.GetDateTime(sqlReader.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using

        Catch e As Exception
            ' Errors are logged and raised to the caller. Fields assigned before the failing
            ' column keep their new values, and later fields keep their old ones.
            log.Error("Load", e)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' IsNew picks the procedure: True calls Insert, False calls Update. The constructor sets IsNew
    ''' to False and a successful insert clears it, so a second Save on that object calls Update.
    ''' </summary>
    Public Function Save() As Boolean

        ' IsNew is cleared only after Insert returns True, so a failed insert leaves the object
        ' marked new and a retry calls Insert again.
        If Me.IsNew Then
            If Insert() Then
                Me.IsNew = False
                Return True
            End If
            ' Insert has already logged the error. Returning False keeps the Boolean contract that
            ' Update also follows.
            Return False
        Else
            Return Update()
        End If

    End Function

    ''' <summary>
    ''' Private, so the only route to an insert is Save with IsNew set to True.
    ''' </summary>
    Private Function Insert() As Boolean

        Try

            Using sqlConn As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlConn.Open()
                Using sqlCmd As SqlCommand = New SqlCommand("POSAddPOSOption", sqlConn)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    ' OptionID is sent as it is, with no blank-to-null mapping, because it is the
                    ' record key.
                    sqlCmd.Parameters.AddWithValue("@OptionID", Me._OptionID)
                    ' A string that is empty or only whitespace goes to the database as null. For
                    ' example, "  " is sent as DBNull, while "Y" is sent as "Y". The same rule
                    ' applies to every string parameter below except OptionID.
                    sqlCmd.Parameters.AddWithValue("@DisplayYear", SetNullValue(String.IsNullOrWhiteSpace(Me._DisplayYear), Me._DisplayYear))
                    sqlCmd.Parameters.AddWithValue("@DisplayLang", SetNullValue(String.IsNullOrWhiteSpace(Me._DisplayLang), Me._DisplayLang))
                    sqlCmd.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(Me._VatType), Me._VatType))
                    ' Numeric settings are always sent as values, so a zero is stored as 0, never
                    ' as null.
                    sqlCmd.Parameters.AddWithValue("@VatRate", Me._VatRate)
                    sqlCmd.Parameters.AddWithValue("@DecimalQty", Me._DecimalQty)
                    sqlCmd.Parameters.AddWithValue("@DecimalPrice", Me._DecimalPrice)
                    sqlCmd.Parameters.AddWithValue("@RoundingMethod", Me._RoundingMethod)
                    sqlCmd.Parameters.AddWithValue("@AcceptCreditCard", SetNullValue(String.IsNullOrWhiteSpace(Me._AcceptCreditCard), Me._AcceptCreditCard))
                    sqlCmd.Parameters.AddWithValue("@AcceptCheque", SetNullValue(String.IsNullOrWhiteSpace(Me._AcceptCheque), Me._AcceptCheque))
                    sqlCmd.Parameters.AddWithValue("@AcceptVoucher", SetNullValue(String.IsNullOrWhiteSpace(Me._AcceptVoucher), Me._AcceptVoucher))
                    sqlCmd.Parameters.AddWithValue("@ShowEmployee", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowEmployee), Me._ShowEmployee))
                    sqlCmd.Parameters.AddWithValue("@ShowCustomer", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowCustomer), Me._ShowCustomer))
                    sqlCmd.Parameters.AddWithValue("@ShowRemark", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowRemark), Me._ShowRemark))
                    sqlCmd.Parameters.AddWithValue("@AllowSaleBelowCost", SetNullValue(String.IsNullOrWhiteSpace(Me._AllowSaleBelowCost), Me._AllowSaleBelowCost))
                    sqlCmd.Parameters.AddWithValue("@AllowEditPrice", SetNullValue(String.IsNullOrWhiteSpace(Me._AllowEditPrice), Me._AllowEditPrice))
                    sqlCmd.Parameters.AddWithValue("@TouchMode", SetNullValue(String.IsNullOrWhiteSpace(Me._TouchMode), Me._TouchMode))
                    sqlCmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    ' DatabaseUtilities.DateIsNullOrEmpty decides whether the date is written as
                    ' null. Its result is passed to SetNullValue the same way as the string
                    ' checks.
                    sqlCmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
                    Call sqlCmd.ExecuteNonQuery()
                End Using
            End Using
            ' True only means the procedure ran without an exception. The number of affected rows
            ' is not checked.
            Return True
        Catch e As Exception
            log.Error("Insert", e)
            ' Failures are logged and reported as False, so Save can leave IsNew set.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Public, so callers can bypass Save and update directly. This never changes IsNew.
    ''' </summary>
    Public Function Update() As Boolean

        Try

            Using sqlConn As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlConn.Open()
                Using sqlCmd As SqlCommand = New SqlCommand("POSUpdatePOSOption", sqlConn)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    ' The parameter list matches Insert's one for one, so a column added to one
                    ' procedure also has to be added to the other method.
                    sqlCmd.Parameters.AddWithValue("@OptionID", Me._OptionID)
                    sqlCmd.Parameters.AddWithValue("@DisplayYear", SetNullValue(String.IsNullOrWhiteSpace(Me._DisplayYear), Me._DisplayYear))
                    sqlCmd.Parameters.AddWithValue("@DisplayLang", SetNullValue(String.IsNullOrWhiteSpace(Me._DisplayLang), Me._DisplayLang))
                    sqlCmd.Parameters.AddWithValue("@VatType", SetNullValue(String.IsNullOrWhiteSpace(Me._VatType), Me._VatType))
                    sqlCmd.Parameters.AddWithValue("@VatRate", Me._VatRate)
                    sqlCmd.Parameters.AddWithValue("@DecimalQty", Me._DecimalQty)
                    sqlCmd.Parameters.AddWithValue("@DecimalPrice", Me._DecimalPrice)
                    sqlCmd.Parameters.AddWithValue("@RoundingMethod", Me._RoundingMethod)
                    sqlCmd.Parameters.AddWithValue("@AcceptCreditCard", SetNullValue(String.IsNullOrWhiteSpace(Me._AcceptCreditCard), Me._AcceptCreditCard))
                    sqlCmd.Parameters.AddWithValue("@AcceptCheque", SetNullValue(String.IsNullOrWhiteSpace(Me._AcceptCheque), Me._AcceptCheque))
                    sqlCmd.Parameters.AddWithValue("@AcceptVoucher", SetNullValue(String.IsNullOrWhiteSpace(Me._AcceptVoucher), Me._AcceptVoucher))
                    sqlCmd.Parameters.AddWithValue("@ShowEmployee", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowEmployee), Me._ShowEmployee))
                    sqlCmd.Parameters.AddWithValue("@ShowCustomer", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowCustomer), Me._ShowCustomer))
                    sqlCmd.Parameters.AddWithValue("@ShowRemark", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowRemark), Me._ShowRemark))
                    sqlCmd.Parameters.AddWithValue("@AllowSaleBelowCost", SetNullValue(String.IsNullOrWhiteSpace(Me._AllowSaleBelowCost), Me._AllowSaleBelowCost))
                    sqlCmd.Parameters.AddWithValue("@AllowEditPrice", SetNullValue(String.IsNullOrWhiteSpace(Me._AllowEditPrice), Me._AllowEditPrice))
                    sqlCmd.Parameters.AddWithValue("@TouchMode", SetNullValue(String.IsNullOrWhiteSpace(Me._TouchMode), Me._TouchMode))
                    sqlCmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    sqlCmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
                    Call sqlCmd.ExecuteNonQuery()
                End Using
            End Using
            ' As with Insert, True is returned even when no row has the given OptionID, because
            ' ExecuteNonQuery's row count is ignored.
            Return True
        Catch e As Exception
            log.Error("Update", e)
            ' Logged and reported as False, the same contract as Insert, so Save's result covers
            ' both paths.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Remove gives no result, so a failed delete is logged and raised to the caller.
    ''' </summary>
    Public Shared Sub Remove(ByVal OptionID As String)

        ' Works on the key alone, so Remove needs no loaded object and does not change any
        ' instance's IsNew.
        Try

            Using sqlConn As New SqlConnection(DatabaseUtilities.ConnectionString)
                sqlConn.Open()
                Using sqlCmd As SqlCommand = New SqlCommand("POSDeletePOSOption", sqlConn)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    ' The OptionID is passed unchanged, so a blank key is sent as an empty string,
                    ' not as null.
                    sqlCmd.Parameters.AddWithValue("@OptionID", OptionID)
                    Call sqlCmd.ExecuteNonQuery()
                End Using
            End Using

        Catch e As Exception
            ' Errors are logged and raised, but a missing OptionID cannot be told apart from a
            ' successful delete.
            log.Error("Remove", e)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Maps a value to DBNull.Value when the flag is set, and otherwise returns it unchanged as an
    ''' Object. Both arguments are evaluated before the call, so the value expression always runs.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            ' DBNull.Value, not Nothing, is needed because ADO.NET sends a parameter whose value
            ' is Nothing as missing rather than as SQL NULL.
            Return DBNull.Value
        End If
        Return value
    End Function

End Class
