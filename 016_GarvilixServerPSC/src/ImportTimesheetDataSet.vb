Partial Class ImportTimesheetDataSet
End Class
