Partial Class DelegationDataSet
End Class
