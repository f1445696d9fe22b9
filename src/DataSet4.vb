Partial Class DataSet4


End Class
