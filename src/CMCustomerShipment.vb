' Wraps the stored procedures for shipment rows: it makes a new GUID key, counts rows, returns a
' search table keyed on ShipmentID, checks whether a shipment is in use, and deletes a customer's
' shipments. Each database method opens its own connection and command inside Using blocks, so
' calls share no connection state and can be made in any order. Errors are written through the log
' field reached as CMCustomerShipmentBase.log.
Imports log4net
Imports Microsoft.Data.SqlClient

''' <summary>
''' Static helpers for shipment rows. Each method logs its exceptions; RemoveByCustID then rethrows,
''' the others return a default (True for UsedShipmentID) instead of throwing.
''' </summary>
Public Class CMCustomerShipment
    Inherits CMCustomerShipmentBase

    Public Shared Function NewID() As String
        ' The key is built locally from a random GUID in its default hyphenated form, for example
        ' 8-4-4-4-12 hex digits, with no database round trip to check for clashes.
        NewID = System.Guid.NewGuid().ToString()
    End Function

    Public Shared Function RowCount() As Integer
        Try

            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMRowCountCMCustomerShipment", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    ' ExecuteScalar returns the first column of the first row, or Nothing if the
                    ' procedure returns no row, and Convert.ToInt32 turns Nothing into 0.
                    RowCount = Convert.ToInt32(oCmd.ExecuteScalar())

                End Using
            End Using
        Catch ex As Exception
            CMCustomerShipmentBase.log.Error("RowCount", ex)
            ' A failure therefore looks the same as an empty table; only the log tells the two
            ' apart.
            Return 0
        End Try
    End Function

    Public Shared Function GetAllCMCustomerShipmentSearch() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMGetAllCMCustomerShipmentSearch", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    Dim tb As New DataTable
                    Using da As New SqlDataAdapter(oCmd)
                        da.Fill(tb)
                    End Using
                    ' The key lets callers use Rows.Find by ShipmentID. If the result holds
                    ' duplicate ShipmentID values, setting the key throws, and the method then
                    ' returns Nothing.
                    tb.PrimaryKey = New DataColumn() {tb.Columns("ShipmentID")}
                    Return tb
                End Using
            End Using
        Catch ex As Exception
            CMCustomerShipmentBase.log.Error("GetAllCMCustomerShipmentSearch", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' False means unused or a null output value; a failed call gives True. The output can be
    ''' read only after ExecuteNonQuery.
    ''' </summary>
    Public Shared Function UsedShipmentID(ByVal ShipmentID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMUsedCMCustomerShipment", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    oCmd.Parameters.AddWithValue("@ShipmentID", ShipmentID)
                    ' The flag comes back as a count. Any positive value means used: 3 gives True,
                    ' 0 gives False.
                    oCmd.Parameters.Add("@HaveUsed", System.Data.SqlDbType.BigInt).Direction = ParameterDirection.Output

                    oCmd.ExecuteNonQuery()
                    Dim value As Object = oCmd.Parameters.Item("@HaveUsed").Value
                    If (value IsNot DBNull.Value) Then
                        Return Convert.ToInt64(value) > 0

                    Else
                        Return False

                    End If
                End Using
            End Using
        Catch ex As Exception
            CMCustomerShipmentBase.log.Error("UsedShipmentID", ex)
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Failures are logged and rethrown. The caller cannot tell whether anything was deleted.
    ''' </summary>
    Public Shared Sub RemoveByCustID(ByVal CustID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMDeleteCMCustomerShipment_ByCustID", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    oCmd.Parameters.AddWithValue("@CustID", CustID)
                    oCmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            CMCustomerShipmentBase.log.Error("RemoveByCustID", ex)
            Throw
        End Try
    End Sub


End Class
