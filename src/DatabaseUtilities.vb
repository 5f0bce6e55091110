''' <summary>
''' Holds the single connection string that every voucher query opens with, and treats a date as
''' empty when it equals Date.MinValue or one of three fixed 1 January dates.
''' </summary>
Public Module DatabaseUtilities


	Private _ConnectionString As String
	Public Property ConnectionString() As String
		Get
			Return _ConnectionString
		End Get
		Set(ByVal value As String)
			_ConnectionString = value
		End Set
	End Property

	Public Function DateIsNullOrEmpty(ByVal targetDate As Date) As Boolean

		Dim listOfDates As List(Of Date) = New List(Of Date) From {
			Date.MinValue,
			Date.Parse("01/01/1357"),
			Date.Parse("01/01/2443"),
			Date.Parse("01/01/1900")
		}

		Return IsDBNull(targetDate) OrElse listOfDates.Contains(targetDate)
	End Function


End Module
