Partial Class tdsICProductDT
End Class
