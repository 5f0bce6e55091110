' Maps one database-version row, a key and a version string, to properties and stores it through
' stored procedures, one per operation. Each method opens and disposes its own connection. Load
' fills the two properties from a row, and Save uses IsNew to pick the private Insert or the
' public Update, with a blank DBVersion sent as DBNull through SetNullValue. The shared Existe,
' GetAllCMVersion and Remove work by VerID without an instance, and CMVersion builds on this
' class.
Option Strict On
Option Explicit On

Imports System
Imports System.Text
Imports System.Data
Imports Microsoft.Data.SqlClient

''' <summary>
''' Data access for database-version records through stored procedures. Failures are logged;
''' Existe, Load and Remove rethrow them, the others report them as False or Nothing.
''' </summary>
Public MustInherit Class CMVersionBase

    ''' <summary>
    ''' Protected so that CMVersion's GetDBVersion logs through it; entries carry the CMVersionBase
    ''' type name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMVersionBase))

#Region "Properties"

	Private _VerID As String
	Public Property VerID() As String
		Get
			Return _VerID
		End Get
		Set(ByVal Value As String)
			_VerID = Value
		End Set
	End Property

    Private _DBVersion As String
    Public Property DBVersion() As String
        Get
            Return _DBVersion
        End Get
        Set(ByVal Value As String)
            _DBVersion = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and Load never sets it, so a record to be inserted needs IsNew set to True
    ''' before Save; only a successful insert through Save clears it.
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

#Region "Constructors"
    Public Sub New()
        VerID = String.Empty
        DBVersion = String.empty
		IsNew = false
    End Sub
#End Region

#Region "Existe"
    ''' <summary>
    ''' False means that no row matches; a failed call is logged and rethrown.
    ''' </summary>
    Public Shared Function Existe(ByVal VerID As String) As Boolean
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using cmd As New SqlCommand("CMExistsCMVersion", c)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@VerID", VerID)
                    ' When the procedure returns no rows, ExecuteScalar gives Nothing, which
                    ' converts to 0 and so to False.
                    Dim iCount As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                    Return iCount > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function
#End Region

#Region "GetAll...()"
	Public Shared Function GetAllCMVersion() As DataTable
		Try
			Using c as New SqlConnection(DatabaseUtilities.ConnectionString)
				c.Open()
				Using cmd As New SqlCommand("CMGetAllCMVersion", c)
					cmd.CommandType = CommandType.StoredProcedure
					Dim ds As New DataSet()
					Using da As New SqlDataAdapter(cmd)
						da.Fill(ds)
					End Using
					Dim dt As DataTable = ds.Tables(0)
					' VerID becomes the primary key so Rows.Find works on the result; duplicate
					' VerID values make this assignment throw, and the method then returns
					' Nothing.
					dt.PrimaryKey = New DataColumn() {dt.Columns("VerID")}
					Return dt
				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllCMVersion", ex)
			Return Nothing
		End Try
	End Function
#End Region


#Region "Load(ByVal VerID As String)"	    
    ''' <summary>
    ''' Only the first row is read. With no match, VerID and DBVersion keep their previous
    ''' values; an error is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal VerID As String)
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using cmd As New SqlCommand("CMGetCMVersion", c)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@VerID", VerID)
                    Using r As SqlDataReader = cmd.ExecuteReader()
                        If r.Read() Then
						    ' Me is required because the VerID parameter hides the property. A
						    ' NULL DBVersion becomes an empty string, which Insert and Update send
						    ' back as DBNull, so blank and NULL round-trip alike.
						    Me.VerID = r.GetString(r.GetOrdinal("VerID"))
							DBVersion = If(r.IsDBNull(r.GetOrdinal("DBVersion")), String.Empty, r.GetString(r.GetOrdinal("DBVersion")))
						End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub
#End Region

#Region "Save()"
    ''' <summary>
    ''' IsNew is set to False after a successful insert, so a later Save runs Update.
    ''' </summary>
    Public Function Save() As Boolean
        If IsNew Then
            ' If the insert fails IsNew stays True, so calling Save again inserts again instead of
            ' updating.
            Dim ok As Boolean = Insert()
            If ok Then IsNew = False
            Return ok
        Else
            Return Update()
        End If
    End Function
#End Region

#Region "Insert"
	Private Function Insert() As Boolean
		Try
			Using c as New SqlConnection(DatabaseUtilities.ConnectionString)
				c.Open()
				Using cmd As New SqlCommand("CMAddCMVersion", c)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@VerID", _VerID)
					' A DBVersion of only spaces, such as two blanks, counts as blank and is
					' stored as NULL.
					cmd.Parameters.AddWithValue("@DBVersion", SetNullValue(String.IsNullOrWhiteSpace(_DBVersion), _DBVersion))

					cmd.ExecuteNonQuery()
				End Using
			End Using
			Return True
		Catch ex As Exception
			log.Error("Insert", ex)
			Return False
		End Try
	End Function
#End Region

#Region "Update()"
    Public Function Update() As Boolean
        Try
            Using c as New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using cmd As New SqlCommand("CMUpdateCMVersion", c)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@VerID", _VerID)
                    cmd.Parameters.AddWithValue("@DBVersion", SetNullValue(String.IsNullOrWhiteSpace(_DBVersion), _DBVersion))

                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' True only reports that no exception was raised; the number of affected rows is not
            ' used.
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function
#End Region

#Region "Remove(...)"
	''' <summary>
	''' Errors are logged and rethrown to the caller.
	''' </summary>
	Public Shared Sub Remove(ByVal VerID As String)
		Try
			Using c as New SqlConnection(DatabaseUtilities.ConnectionString)
				c.Open()
				Using cmd As New SqlCommand("CMDeleteCMVersion", c)
					cmd.CommandType = CommandType.StoredProcedure
					' Works on the key alone and leaves any loaded instance unchanged.
					cmd.Parameters.AddWithValue("@VerID", VerID)
					cmd.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub
#End Region

#Region "Support Methods"
    ''' <summary>
    ''' Returns DBNull.Value when the flag is set, otherwise the value itself, so AddWithValue
    ''' infers the parameter type from it.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        Return (If(isNullValue, DBNull.Value, value))
    End Function
#End Region

End Class
