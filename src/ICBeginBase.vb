' Maps one header row of a document table to properties and moves it to and from SQL Server
' through stored procedures. Each call opens and disposes its own connection. Load fills the
' properties from a DocID. Save sends them through Insert or Update according to IsNew. The shared
' Existe, GetAllICBegin and Remove work by DocID without an instance. Blank strings, a zero Total
' and dates flagged by DatabaseUtilities.DateIsNullOrEmpty are written as NULL, and Load turns
' NULLs back into the property defaults. Every failure is logged; Existe, Load and Remove rethrow,
' while Insert, Update and GetAllICBegin report failure through their return value.
Imports log4net
Imports Microsoft.Data.SqlClient

''' <summary>
''' MustInherit, so objects come only from derived classes, which may override Load and reach the
''' shared members and logger.
''' </summary>
Public MustInherit Class ICBeginBase

#Region "Variables and Properties Declaration"
   
    ''' <summary>
    ''' DocID is the key passed to every stored procedure; it is sent as given, never replaced by
    ''' NULL.
    ''' </summary>
    Public Property DocID As String = String.Empty
    Public Property DocCode As String = String.Empty
    ''' <summary>
    ''' Dates default to 1 January 1900, the same value Load substitutes for a NULL column, so after
    ''' a load an unset date and a NULL date look alike.
    ''' </summary>
    Public Property DocDate As DateTime = New DateTime(1900, 1, 1)
    Public Property DeptID As String = String.Empty
    Public Property ProjectID As String = String.Empty
    ''' <summary>
    ''' A Total of zero is saved as NULL and read back as zero, so 0 round-trips, but the table
    ''' cannot tell a zero total from a missing one.
    ''' </summary>
    Public Property Total As Decimal = Decimal.Zero
    Public Property Remark As String = String.Empty
    Public Property CreateBy As String = String.Empty
    Public Property CreateDate As DateTime = New DateTime(1900, 1, 1)
    Public Property ModifyBy As String = String.Empty
    Public Property ModifyDate As DateTime = New DateTime(1900, 1, 1)

    ''' <summary>
    ''' Save reads this flag to choose between insert and update. A successful insert clears it;
    ''' otherwise the caller must set it before Save.
    ''' </summary>
    Public Property IsNew As Boolean = False
    ''' <summary>
    ''' One logger, named after ICBeginBase, is shared by all instances and, being Protected, by
    ''' derived classes.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(ICBeginBase))

#End Region

#Region "Shared Methods"

    ''' <summary>
    ''' Returns False when no document matches. A failed query is logged and rethrown, so False
    ''' means the DocID is free.
    ''' </summary>
    Public Shared Function Existe(DocID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                ' The Using blocks dispose the command and connection even when the Return inside
                ' them leaves early.
                Using cmd As New SqlCommand("ICExistsICBegin", cn)

                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DocID", DocID)

                    ' A null scalar converts to 0 and gives False. A DBNull scalar throws here, is
                    ' logged, and is rethrown.
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0

                End Using

            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            ' Throw without an argument keeps the original stack trace for the caller.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing instead of throwing on any failure, so callers must check the result before
    ''' use.
    ''' </summary>
    Public Shared Function GetAllICBegin() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("ICGetAllICBegin", cn)

                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    Dim MyDataSet As New DataSet()

                    Using MyDataAdapter As New SqlDataAdapter(cmd)
                        MyDataAdapter.Fill(MyDataSet)
                    End Using

                    ' Tables(0) is the first result set; if the procedure returns none, this
                    ' throws and the method returns Nothing.
                    Dim dt As DataTable = MyDataSet.Tables(0)
                    ' The key on DocID lets callers use Rows.Find(docId); if the result holds
                    ' duplicate DocIDs, setting the key throws and the call yields Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}

                    Return dt

                End Using

            End Using
        Catch ex As Exception
            log.Error("GetAllICBegin", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads only the first row. If no row matches, every property keeps its earlier value. Errors
    ''' are logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(DocID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
       
                Using cmd As New SqlCommand("ICGetICBegin", cn)

                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DocID", DocID)

                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        ' Each column is found by name through GetOrdinal, so a renamed or missing
                        ' column throws, which is logged and rethrown.
                        If dr.Read() Then
                            ' DocID has no DBNull check and is assigned first, so a NULL here
                            ' throws before any property changes.
                            Me.DocID = dr.GetString(dr.GetOrdinal("DocID"))
                            Me.DocCode = If(dr.IsDBNull(dr.GetOrdinal("DocCode")), String.Empty, dr.GetString(dr.GetOrdinal("DocCode")))
                            ' Read as month/day or as day/month, 01/01/1900 gives 1 January 1900,
                            ' matching the property defaults.
                            Me.DocDate = If(dr.IsDBNull(dr.GetOrdinal("DocDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("DocDate")))
                            Me.DeptID = If(dr.IsDBNull(dr.GetOrdinal("DeptID")), String.Empty, dr.GetString(dr.GetOrdinal("DeptID")))
                            Me.ProjectID = If(dr.IsDBNull(dr.GetOrdinal("ProjectID")), String.Empty, dr.GetString(dr.GetOrdinal("ProjectID")))
                            Me.Total = If(dr.IsDBNull(dr.GetOrdinal("Total")), Decimal.Zero, dr.GetDecimal(dr.GetOrdinal("Total")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            Me.CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            Me.CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))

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
    ''' Example: a new object with IsNew = True goes to Insert; on success IsNew becomes False, so
    ''' the next Save goes to Update. If Insert fails, IsNew stays True and the next Save tries to
    ''' insert again.
    ''' </summary>
    Public Function Save() As Boolean

        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            Return Update()
        End If

    End Function


    ''' <summary>
    ''' Private, so inserts happen only through Save, which keeps IsNew in step with the result.
    ''' </summary>
    Private Function Insert() As Boolean
        'insert a new record by invoking ICAddICBegin stored procedure

        Try

            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("ICAddICBegin", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    ' The underscore names are the backing fields VB creates for the
                    ' auto-properties, so they hold the same values as the properties.
                    cmd.Parameters.AddWithValue("@DocID", Me._DocID)
                    ' SetNullValue sends DBNull whenever its test holds; for example, Remark = "
                    ' " is stored as NULL, and Load later returns String.Empty.
                    cmd.Parameters.AddWithValue("@DocCode", SetNullValue((String.IsNullOrWhiteSpace(Me._DocCode)), Me._DocCode))
                    cmd.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._DocDate), Me._DocDate))
                    cmd.Parameters.AddWithValue("@DeptID", SetNullValue((String.IsNullOrWhiteSpace(Me._DeptID)), Me._DeptID))
                    cmd.Parameters.AddWithValue("@ProjectID", SetNullValue((String.IsNullOrWhiteSpace(Me._ProjectID)), Me._ProjectID))
                    cmd.Parameters.AddWithValue("@Total", SetNullValue((Me._Total = Decimal.Zero), Me._Total))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue((String.IsNullOrWhiteSpace(Me._Remark)), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue((String.IsNullOrWhiteSpace(Me._CreateBy)), Me._CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue((String.IsNullOrWhiteSpace(Me._ModifyBy)), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

                    ' The affected-row count is discarded, so True means only that no exception
                    ' occurred.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True

            ' success exit
        Catch ex As Exception
            ' A failure returns False instead of throwing, which Save relies on to leave IsNew
            ' set.
            log.Error("Insert", ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Public, so callers can update directly without IsNew; it sends the same eleven parameters as
    ''' Insert, CreateBy and CreateDate included.
    ''' </summary>
    Public Function Update() As Boolean
        'update a existing record by invoking ICUpdateICBegin stored procedure

        Try

            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("ICUpdateICBegin", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DocID", Me._DocID)
                    cmd.Parameters.AddWithValue("@DocCode", SetNullValue((String.IsNullOrWhiteSpace(Me._DocCode)), Me._DocCode))
                    cmd.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._DocDate), Me._DocDate))
                    cmd.Parameters.AddWithValue("@DeptID", SetNullValue((String.IsNullOrWhiteSpace(Me._DeptID)), Me._DeptID))
                    cmd.Parameters.AddWithValue("@ProjectID", SetNullValue((String.IsNullOrWhiteSpace(Me._ProjectID)), Me._ProjectID))
                    cmd.Parameters.AddWithValue("@Total", SetNullValue((Me._Total = Decimal.Zero), Me._Total))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue((String.IsNullOrWhiteSpace(Me._Remark)), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue((String.IsNullOrWhiteSpace(Me._CreateBy)), Me._CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue((String.IsNullOrWhiteSpace(Me._ModifyBy)), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

                    ' As in Insert, the row count is ignored, so a DocID that matches no row still
                    ' returns True unless the procedure raises an error.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True

            ' success exit
        Catch ex As Exception
            ' Logged and reported as False rather than rethrown, unlike Load and Remove.
            log.Error("Update", ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Deletes only the header row through ICDeleteICBegin. Detail lines are removed separately by
    ''' ICBeginDT.RemoveByDocID. Errors are logged and rethrown.
    ''' </summary>
    Public Shared Sub Remove(DocID As String)
        Try

            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("ICDeleteICBegin", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DocID", DocID)

                    cmd.ExecuteNonQuery()
                End Using
            End Using

            ' success exit
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns DBNull.Value when the flag is set, else the value itself; taking Object lets
    ''' strings, decimals and dates share one helper.
    ''' </summary>
    Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
        If (isNullValue) Then Return DBNull.Value Else Return value
    End Function

#End Region

End Class
