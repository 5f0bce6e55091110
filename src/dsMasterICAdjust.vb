Partial Class dsMasterICAdjust
    Partial Class PrintFormDataTable
    End Class

End Class
