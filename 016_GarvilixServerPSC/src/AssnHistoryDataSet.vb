Partial Class AssnHistoryDataSet
End Class
