Partial Class dsInventario
End Class
