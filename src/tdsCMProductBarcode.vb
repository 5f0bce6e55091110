Partial Class tdsCMProductBarcode
End Class
