''' <summary>
''' Checks that DatabaseUtilities.DateIsNullOrEmpty counts the minimum date and each listed
''' placeholder midnight as empty, but not one second later and not an ordinary date.
''' </summary>
Public Class BuildTests

    <Fact>
    Public Sub DateIsNullOrEmpty_CountsMinValueAndPlaceholderDatesOnly()
        For Each empty In {Date.MinValue, New Date(1357, 1, 1), New Date(2443, 1, 1), New Date(1900, 1, 1)}
            Assert.True(DatabaseUtilities.DateIsNullOrEmpty(empty), empty.ToString("o"))
        Next
        Assert.False(DatabaseUtilities.DateIsNullOrEmpty(New Date(1900, 1, 1, 0, 0, 1)))
        Assert.False(DatabaseUtilities.DateIsNullOrEmpty(New Date(2026, 12, 15)))
    End Sub

End Class
