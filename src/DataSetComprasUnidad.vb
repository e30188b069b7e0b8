Partial Class DataSetComprasUnidad
End Class
