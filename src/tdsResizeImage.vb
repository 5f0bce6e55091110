Partial Class tdsResizeImage

End Class
