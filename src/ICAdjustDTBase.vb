Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Clase abstracta; contiene la base de las propiedades y de los métodos de la tabla ICAdjustDT.
''' </summary>
Public MustInherit Class ICAdjustDTBase
    ''' <summary>
    ''' Every method logs failures through this shared logger. Existe, Load and Remove then rethrow
    ''' them; the others swallow them, so their callers only see False or Nothing.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(ICAdjustDTBase))

#Region "Properties"

    Public Property DTID() As String
    Public Property DocID() As String
    Public Property ProductID() As String
    Public Property ProductName() As String
    Public Property UnitID() As String
    Public Property WHID() As String
    Public Property ShelfID() As String
    Public Property AmtQty() As Decimal
    Public Property AmtPrice() As Decimal
    Public Property AmtTotal() As Decimal
    Public Property ListNo() As Integer
    Public Property IsNew() As Boolean

#End Region

    ''' <summary>
    ''' Crear la instancia de la clase
    ''' </summary>
    Public Sub New()
        ' Empty strings and zeros are the same values Save turns into NULL, so an untouched
        ' field is stored as NULL.
        DTID = String.Empty
        DocID = String.Empty
        ProductID = String.Empty
        ProductName = String.Empty
        UnitID = String.Empty
        WHID = String.Empty
        ShelfID = String.Empty
        AmtQty = Decimal.Zero
        AmtPrice = Decimal.Zero
        AmtTotal = Decimal.Zero
        ListNo = 0
        IsNew = False
    End Sub

    ''' <summary>
    ''' Comprueba si ya existe la fila en la tabla ICAdjustDT
    ''' </summary>
    ''' <returns>True si ya existe y false en caso contrario.</returns>
    Public Shared Function Existe(ByVal DTID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICExistsICAdjustDT", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.AddWithValue("@DTID", DTID)

                    ' Any count above zero means the row exists. Errors are logged and
                    ' rethrown, so False means the row is absent.
                    Dim exists As Integer = Convert.ToInt32(comm.ExecuteScalar())
                    Return exists > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Obtiene todas las filas de la tabla ICAdjustDT
    ''' </summary>
    ''' <returns>Una  instancia DataTable con todos los datos de la tabla ICAdjustDT.</returns>
    Public Shared Function GetAllICAdjustDT() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICGetAllICAdjustDT", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet
                    Using adapter As New SqlDataAdapter(comm)
                        adapter.Fill(ds)
                    End Using

                    ' If the procedure returns no result set, this throws and the method
                    ' returns Nothing.
                    Dim dt As DataTable = ds.Tables(0)

                    'Add the primary key
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllICAdjustDT", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Obtiene todos los datos de la tabla ICAdjustDT en la instancia de clase.
    ''' </summary>
    Public Overridable Sub Load(ByVal DTID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICGetICAdjustDT", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.AddWithValue("@DTID", DTID)

                    Using reader As SqlDataReader = comm.ExecuteReader()
                        ' Only the first row is read. If there is none, every property keeps
                        ' its previous value and nothing is logged.
                        If reader.Read() Then
                            ' DTID has no DBNull check. A NULL key throws here, and the error
                            ' is logged and rethrown.
                            Me.DTID = reader.GetString(reader.GetOrdinal("DTID"))
                            Me.DocID = If(reader.IsDBNull(reader.GetOrdinal("DocID")), String.Empty, reader.GetString(reader.GetOrdinal("DocID")))
                            Me.ProductID = If(reader.IsDBNull(reader.GetOrdinal("ProductID")), String.Empty, reader.GetString(reader.GetOrdinal("ProductID")))
                            Me.ProductName = If(reader.IsDBNull(reader.GetOrdinal("ProductName")), String.Empty, reader.GetString(reader.GetOrdinal("ProductName")))
                            Me.UnitID = If(reader.IsDBNull(reader.GetOrdinal("UnitID")), String.Empty, reader.GetString(reader.GetOrdinal("UnitID")))
                            Me.WHID = If(reader.IsDBNull(reader.GetOrdinal("WHID")), String.Empty, reader.GetString(reader.GetOrdinal("WHID")))
                            Me.ShelfID = If(reader.IsDBNull(reader.GetOrdinal("ShelfID")), String.Empty, reader.GetString(reader.GetOrdinal("ShelfID")))
                            Me.AmtQty = If(reader.IsDBNull(reader.GetOrdinal("AmtQty")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("AmtQty")))
                            Me.AmtPrice = If(reader.IsDBNull(reader.GetOrdinal("AmtPrice")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("AmtPrice")))
                            Me.AmtTotal = If(reader.IsDBNull(reader.GetOrdinal("AmtTotal")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("AmtTotal")))
                            Me.ListNo = If(reader.IsDBNull(reader.GetOrdinal("ListNo")), 0, reader.GetInt32(reader.GetOrdinal("ListNo")))

                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On failure, fields already assigned above keep their new values.
            log.Error("Load", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Inserta o modifica una fila en la tabla ICAdjustDT dependiendo de la propiedad IsNew.
    ''' </summary>
    ''' <returns>True en caso de éxito y false en caso contrario.</returns>
    Public Function Save() As Boolean
        ' IsNew defaults to False and Load never sets it, so a fresh instance is updated
        ' rather than inserted unless IsNew is set to True first.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Inserta en la tabla ICAdjustDT una nueva fila.
    ''' </summary>
    ''' <returns>True si se ha realizado con éxito y false en caso contrario.</returns>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICAddICAdjustDT", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    ' DTID and ListNo are always sent as they are, even when empty or zero.
                    comm.Parameters.AddWithValue("@DTID", _DTID)
                    ' Blank or whitespace-only text is sent as NULL, matching Load, which
                    ' turns NULL back into String.Empty.
                    comm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    comm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    comm.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    comm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    comm.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
                    comm.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
                    ' A zero quantity, price or total is stored as NULL, and Load reads NULL
                    ' back as zero, so zero survives the round trip. For example, AmtQty 0 is
                    ' sent as DBNull and AmtQty 5 is sent as 5.
                    comm.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = 0, _AmtQty))
                    comm.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = 0, _AmtPrice))
                    comm.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = 0, _AmtTotal))
                    comm.Parameters.AddWithValue("@ListNo", _ListNo)

                    ' The rows-affected count is ignored, so True means only that the
                    ' procedure ran without error. An update whose DTID matches no row still
                    ' returns True.
                    comm.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Actualiza la fila en la tabla ICAdjustDT.
    ''' </summary>
    ''' <returns>True si se ha realizado con éxito y false en caso contrario.</returns>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICUpdateICAdjustDT", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    ' This parameter list must stay in step with Insert, since both write the
                    ' same columns.
                    comm.Parameters.AddWithValue("@DTID", _DTID)
                    comm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    comm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    comm.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    comm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    comm.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
                    comm.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
                    comm.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = 0, _AmtQty))
                    comm.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = 0, _AmtPrice))
                    comm.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = 0, _AmtTotal))
                    comm.Parameters.AddWithValue("@ListNo", _ListNo)

                    comm.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Trata la inserción de nulos.
    ''' </summary>
    ''' <param name="isNullValue">Condición para insertar null en la base de datos.</param>
    ''' <param name="value">Valor del parámetro.</param>
    ''' <returns>Un objeto DBNull en caso de aceptarse la condición y el valor original en caso contrario.</returns>
    ''' <remarks>El objeto devuelto se utiliza al añadir el valor del parámetro Add.</remarks>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        ' The returned value is passed directly to AddWithValue, so DBNull.Value becomes SQL
        ' NULL.
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

    ''' <summary>
    ''' Borra una fila de la tabla ICAdjustDT.
    ''' </summary>
    Public Shared Sub Remove(ByVal DTID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICDeleteICAdjustDT", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.AddWithValue("@DTID", DTID)

                    comm.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            ' The error is logged and rethrown, so the caller is told the delete failed.
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

End Class
