Partial Class tdsPOPaymentDT
    Partial Class PaymentDTDataTable

    End Class

End Class
