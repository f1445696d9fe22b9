Partial Class DataSet7
End Class
