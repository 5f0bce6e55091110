' Holds one transfer record in memory and moves it to and from the database through stored
' procedures. The constructor defaults every property to empty strings, zero or 1 January 1900.
' Load copies the first matching row onto the properties, and Save sends them back, choosing
' Insert or Update by the IsNew flag; Load never changes that flag, and a successful Insert clears
' it. Before writing, SetNullValue turns whitespace strings, zero amounts and any date flagged by
' DatabaseUtilities.DateIsNullOrEmpty into DBNull, and Load turns NULLs back into the defaults.
' Shared members check, list and delete rows by TFID without an instance, and Existe, Load and
' Remove rethrow while the write methods return False.
Imports System.Data
Imports Microsoft.Data.SqlClient

Public MustInherit Class CQTransferBase
    ''' <summary>
    ''' A single logger named for CQTransferBase is shared by every instance and every derived
    ''' class, so all their errors are logged under this type's name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CQTransferBase))

    Public Property TFID() As String
        Get
            Return _TFID
        End Get
        Set(ByVal Value As String)
            _TFID = Value
        End Set
    End Property
    Private _TFID As String

    Public Property TFDate() As DateTime
        Get
            Return _TFDate
        End Get
        Set(ByVal Value As DateTime)
            _TFDate = Value
        End Set
    End Property
    Private _TFDate As DateTime

    ''' <summary>
    ''' Like the other string fields, a blank or whitespace-only value is saved as NULL and loaded
    ''' back as String.Empty, so "  " comes back as "".
    ''' </summary>
    Public Property DocID() As String
        Get
            Return _DocID
        End Get
        Set(ByVal Value As String)
            _DocID = Value
        End Set
    End Property
    Private _DocID As String

    Public Property CustID() As String
        Get
            Return _CustID
        End Get
        Set(ByVal Value As String)
            _CustID = Value
        End Set
    End Property
    Private _CustID As String

    Public Property VendorID() As String
        Get
            Return _VendorID
        End Get
        Set(ByVal Value As String)
            _VendorID = Value
        End Set
    End Property
    Private _VendorID As String

    Public Property BookID() As String
        Get
            Return _BookID
        End Get
        Set(ByVal Value As String)
            _BookID = Value
        End Set
    End Property
    Private _BookID As String

    Public Property BankID() As String
        Get
            Return _BankID
        End Get
        Set(ByVal Value As String)
            _BankID = Value
        End Set
    End Property
    Private _BankID As String

    Public Property BranchName() As String
        Get
            Return _BranchName
        End Get
        Set(ByVal Value As String)
            _BranchName = Value
        End Set
    End Property
    Private _BranchName As String

    ''' <summary>
    ''' Insert and Update write a zero Total as NULL, and Load reads NULL back as zero, so zero and
    ''' NULL cannot be told apart after a round trip.
    ''' </summary>
    Public Property Total() As Decimal
        Get
            Return _Total
        End Get
        Set(ByVal Value As Decimal)
            _Total = Value
        End Set
    End Property
    Private _Total As Decimal

    Public Property Fee() As Decimal
        Get
            Return _Fee
        End Get
        Set(ByVal Value As Decimal)
            _Fee = Value
        End Set
    End Property
    Private _Fee As Decimal

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property
    Private _Remark As String

    ''' <summary>
    ''' ListNo is always sent as its own value, so zero is stored as 0, unlike Total and Fee. Load
    ''' reads it with GetInt16, which needs a smallint column.
    ''' </summary>
    Public Property ListNo() As Int16
        Get
            Return _ListNo
        End Get
        Set(ByVal Value As Int16)
            _ListNo = Value
        End Set
    End Property
    Private _ListNo As Int16

    ''' <summary>
    ''' IsNew is not sent to the database; it only steers Save between Insert and Update. The
    ''' constructor sets it to False, so a new object is saved as an update unless the caller sets
    ''' the flag to True first.
    ''' </summary>
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal Value As Boolean)
            _IsNew = Value
        End Set
    End Property
    Private _IsNew As Boolean


    ''' <summary>
    ''' These defaults match what Load uses for NULL columns, including 1 January 1900 for TFDate. A
    ''' freshly built object therefore looks the same as one loaded from a row whose other columns
    ''' are all NULL.
    ''' </summary>
    Public Sub New()
        TFID = String.Empty
        TFDate = New DateTime(1900, 1, 1)
        DocID = String.Empty
        CustID = String.Empty
        VendorID = String.Empty
        BookID = String.Empty
        BankID = String.Empty
        BranchName = String.Empty
        Total = Decimal.Zero
        Fee = Decimal.Zero
        Remark = String.Empty
        ListNo = 0
        IsNew = False
    End Sub

    ''' <summary>
    ''' Checks to see if a CQTransfer with a given TFID Exists.
    ''' </summary>
    ''' <returns>True or False</returns>
    Public Shared Function Existe(TFID As String) As Boolean

        ' False means that no match was found. A failed call is logged and rethrown.
        Try

            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CQExistsCQTransfer", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TFID", TFID)

                    ' If no row comes back, ExecuteScalar returns Nothing and Convert.ToInt32
                    ' turns that into 0, giving False. A DBNull result throws instead, which is
                    ' logged and rethrown.
                    Return (Convert.ToInt32(cmd.ExecuteScalar) > 0)
                End Using

            End Using

        Catch e As Exception
            log.Error("Existe", e)
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns back all CQTransfer.
    ''' </summary>
    ''' <returns>A DataTable with all CQTransfer</returns>
    Public Shared Function GetAllCQTransfer() As DataTable

        ' The result is filled into a DataSet and Tables(0) is taken from it. If the procedure
        ' returns no result set, that index throws and the method returns Nothing. It also returns
        ' Nothing when the TFID key cannot be set because values repeat.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CQGetAllCQTransfer", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim myDataSet As New DataSet
                    Using myDataAdapter As New SqlDataAdapter(cmd)
                        myDataAdapter.Fill(myDataSet)
                    End Using

                    Dim myDataTable As DataTable = myDataSet.Tables(0)
                    myDataTable.PrimaryKey = New DataColumn() {myDataTable.Columns("TFID")}

                    Return (myDataTable)
                End Using
            End Using

        Catch e As Exception
            log.Error("GetAllCQTransfer", e)
            Return (Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Fills the class with the first CQTransfer with the given TFID.
    ''' </summary>
    Public Overridable Sub Load(TFID As String)

        ' Errors are logged and rethrown. After a failure the object may be partly filled, or
        ' may still hold its earlier values.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CQGetCQTransfer", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TFID", TFID)

                    ' Only the first row is read. If no row comes back, the object keeps every
                    ' value it had before, and nothing signals that no record was found.
                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        If (reader.Read()) Then
                            ' TFID is the only column read without a NULL check. GetString,
                            ' GetDateTime, GetDecimal and GetInt16 do not convert types, so each
                            ' column must already have the matching SQL type or the read throws.
                            Me.TFID = reader.GetString(reader.GetOrdinal("TFID"))
                            ' DateTime.Parse("01/01/1900") gives 1 January 1900 whether the
                            ' culture reads the day or the month first, which matches the
                            ' constructor default.
                            Me.TFDate = If(reader.IsDBNull(reader.GetOrdinal("TFDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("TFDate")))
                            Me.DocID = If(reader.IsDBNull(reader.GetOrdinal("DocID")), String.Empty, reader.GetString(reader.GetOrdinal("DocID")))
                            Me.CustID = If(reader.IsDBNull(reader.GetOrdinal("CustID")), String.Empty, reader.GetString(reader.GetOrdinal("CustID")))
                            Me.VendorID = If(reader.IsDBNull(reader.GetOrdinal("VendorID")), String.Empty, reader.GetString(reader.GetOrdinal("VendorID")))
                            Me.BookID = If(reader.IsDBNull(reader.GetOrdinal("BookID")), String.Empty, reader.GetString(reader.GetOrdinal("BookID")))
                            Me.BankID = If(reader.IsDBNull(reader.GetOrdinal("BankID")), String.Empty, reader.GetString(reader.GetOrdinal("BankID")))
                            Me.BranchName = If(reader.IsDBNull(reader.GetOrdinal("BranchName")), String.Empty, reader.GetString(reader.GetOrdinal("BranchName")))
                            Me.Total = If(reader.IsDBNull(reader.GetOrdinal("Total")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("Total")))
                            Me.Fee = If(reader.IsDBNull(reader.GetOrdinal("Fee")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("Fee")))
                            Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            Me.ListNo = If(reader.IsDBNull(reader.GetOrdinal("ListNo")), CShort(0), reader.GetInt16(reader.GetOrdinal("ListNo")))
                        End If
                    End Using
                End Using

            End Using

        Catch e As Exception
            log.Error("Load", e)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Save/Update the CQTransfer.
    ''' </summary>
    ''' <returns>Returns True if saved successfully.</returns>
    Public Function Save() As Boolean
        ' A successful insert clears IsNew, so later saves become updates.
        If (IsNew) Then
            ' A failed insert leaves IsNew True, so the next Save tries to insert again. Update
            ' never touches the flag.
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            Return (Update())
        End If
    End Function

    ''' <summary>
    ''' Adds a record to the database.
    ''' </summary>
    ''' <returns>True or False</returns>
    Private Function Insert() As Boolean

        ' Insert is reached only through Save. True means only that ExecuteNonQuery ran without
        ' throwing, because the number of affected rows is not checked. Any exception is logged
        ' and gives False.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CQAddCQTransfer", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TFID", _TFID)
                    ' Each value is replaced by DBNull when its test is True. TFID and ListNo have
                    ' no test and are always sent as they are.
                    cmd.Parameters.AddWithValue("@TFDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TFDate), _TFDate))
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    cmd.Parameters.AddWithValue("@CustID", SetNullValue(String.IsNullOrWhiteSpace(_CustID), _CustID))
                    cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    cmd.Parameters.AddWithValue("@BookID", SetNullValue(String.IsNullOrWhiteSpace(_BookID), _BookID))
                    cmd.Parameters.AddWithValue("@BankID", SetNullValue(String.IsNullOrWhiteSpace(_BankID), _BankID))
                    cmd.Parameters.AddWithValue("@BranchName", SetNullValue(String.IsNullOrWhiteSpace(_BranchName), _BranchName))
                    ' Decimal equality ignores scale, so 0.00 equals Decimal.Zero, and any zero
                    ' amount is stored as NULL whatever its scale.
                    cmd.Parameters.AddWithValue("@Total", SetNullValue(_Total = Decimal.Zero, _Total))
                    cmd.Parameters.AddWithValue("@Fee", SetNullValue(_Fee = Decimal.Zero, _Fee))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)

                    cmd.ExecuteNonQuery()
                End Using

            End Using
            Return (True)
        Catch e As Exception
            log.Error("Insert", e)
            Return (False)
        End Try

    End Function

    ''' <summary>
    ''' Updates a record in the database.
    ''' </summary>
    ''' <returns>True or False</returns>
    Public Function Update() As Boolean

        ' Update is Public, so callers can write without going through Save, and it leaves IsNew
        ' alone. Its parameter list mirrors Insert, so a column added to one must be added to the
        ' other. It returns True even when no row has this TFID, because the affected-row count is
        ' ignored.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CQUpdateCQTransfer", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TFID", _TFID)
                    cmd.Parameters.AddWithValue("@TFDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TFDate), _TFDate))
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    cmd.Parameters.AddWithValue("@CustID", SetNullValue(String.IsNullOrWhiteSpace(_CustID), _CustID))
                    cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
                    cmd.Parameters.AddWithValue("@BookID", SetNullValue(String.IsNullOrWhiteSpace(_BookID), _BookID))
                    cmd.Parameters.AddWithValue("@BankID", SetNullValue(String.IsNullOrWhiteSpace(_BankID), _BankID))
                    cmd.Parameters.AddWithValue("@BranchName", SetNullValue(String.IsNullOrWhiteSpace(_BranchName), _BranchName))
                    cmd.Parameters.AddWithValue("@Total", SetNullValue(_Total = Decimal.Zero, _Total))
                    cmd.Parameters.AddWithValue("@Fee", SetNullValue(_Fee = Decimal.Zero, _Fee))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)

                    cmd.ExecuteNonQuery()
                End Using

            End Using
            Return (True)
        Catch e As Exception
            log.Error("Update", e)
            Return (False)
        End Try

    End Function

    Public Shared Sub Remove(TFID As String)

        ' Errors are logged and rethrown, so the caller can tell when the delete failed.
        Try

            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CQDeleteCQTransfer", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TFID", TFID)

                    ' The affected-row count is discarded, so deleting a TFID that does not exist
                    ' completes without an error.
                    cmd.ExecuteNonQuery()
                End Using

            End Using

        Catch e As Exception
            log.Error("Remove", e)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Replaces a value with DBNull.Value if a condition is met.
    ''' </summary>
    ''' <param name="isNullValue">Specifies whether or not to replace value with DBNull.Value</param>
    ''' <param name="value">Original value</param>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

End Class
