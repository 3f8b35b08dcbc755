Partial Class CustomFieldDataSet
    Partial Public Class CustomFieldsDataTable
    End Class

End Class
