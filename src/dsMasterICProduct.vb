Partial Class dsMasterICProduct

End Class
