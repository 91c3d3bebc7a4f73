Partial Class DataSet3
End Class
