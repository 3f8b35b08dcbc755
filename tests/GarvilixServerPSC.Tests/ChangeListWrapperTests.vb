Imports System.Xml.Linq

''' <summary>
''' The ChangeList XML that Statusing.UpdateStatus takes, as the connector writes it.
''' </summary>
Public Class ChangeListWrapperTests

    ''' <summary>
    ''' Builds a row from a new datasetAbos without adding it to the table. Only the two GUIDs and
    ''' the task name are set, which is all the change list needs to group its changes by project
    ''' and assignment.
    ''' </summary>
    Private Shared Function Abo(projGuid As Guid, assnGuid As Guid) As datasetAbos.AbosRow
        Dim abos As New datasetAbos
        Dim row = abos.Abos.NewAbosRow
        row.ProjGUID = projGuid
        row.AssnGUID = assnGuid
        row.TaskName = "Design review"
        Return row
    End Function

    <Fact>
    Public Sub GetCurrentXmlAsString_GroupsTheChangesByProjectAndAssignment()
        Dim project As Guid = Guid.NewGuid
        Dim first = Abo(project, Guid.NewGuid)
        Dim second = Abo(project, Guid.NewGuid)
        Dim changes As New ChangeListWrapper(False)
        changes.AddActualWorkChange(first, True, 240000D, True, New Date(2026, 12, 9), New Date(2026, 12, 10))
        changes.AddRemainingWorkChange(first, False, 60000D, False, Date.MinValue, Date.MaxValue)
        changes.AddUpdateNeededChange(second, False, True, False, Date.MinValue, Date.MaxValue)

        Dim xml = XElement.Parse(changes.GetCurrentXmlAsString(True))

        Dim proj = Assert.Single(xml.Elements("Proj"))
        Assert.Equal(project.ToString(), proj.Attribute("ID").Value)
        Dim assignments = proj.Elements("Assn").ToList()
        ' Both assignments share the project GUID, so they sit under the single Proj element, in
        ' the order their changes were added.
        Assert.Equal({first.AssnGUID.ToString(), second.AssnGUID.ToString()}, assignments.Select(Function(a) a.Attribute("ID").Value))
        Dim period = assignments(0).Element("PeriodChange")
        Assert.Equal("251658250", period.Attribute("PID").Value)
        Assert.Equal("2026-12-09T00:00:00", period.Attribute("Start").Value)
        Assert.Equal("2026-12-10T00:00:00", period.Attribute("End").Value)
        Assert.Equal("true", period.Attribute("Edited").Value)
        Assert.Equal("240000", period.Value)
        Dim remaining = assignments(0).Element("Change")
        Assert.Equal("251658248", remaining.Attribute("PID").Value)
        Assert.Null(remaining.Attribute("Start"))
        Assert.Equal("60000", remaining.Value)
        Assert.Equal("true", assignments(1).Element("Change").Value)
    End Sub
End Class
