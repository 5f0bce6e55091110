' Extends the payment detail base type with creation of new keys and a delete of every detail row
' that belongs to one document.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient


Public Class POPaymentDT
    Inherits POPaymentDTBase

    ''' <summary>
    ''' Returns a new GUID in its 36-character hyphenated text form, for use as a DTID.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString()
    End Function

    ''' <summary>
    ''' Deletes every payment line of one document. Failures are logged and rethrown to the caller.
    ''' </summary>
    Public Shared Sub RemoveByDocID(ByVal DocID As String)

        Try

            ' Opens its own connection, so this delete does not share a transaction with any other
            ' call.
            Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As SqlCommand = New _
                    SqlCommand("PODeletePOPaymentDT_ByDocID", conn)

                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.AddWithValue("@DocID", DocID)
                    comm.ExecuteNonQuery()

                End Using
            End Using

        Catch ex As Exception
            log.Error("RemoveByDocID", ex)
            Throw
        End Try

    End Sub


End Class
