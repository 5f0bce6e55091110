Partial Class tdsCQTransfer

    Partial Public Class TransDataTable

    End Class

End Class
