Imports System.Globalization
Imports System.Text
Imports System.Xml

''' <summary>
''' A field of an assignment that a status update changes: its PSI property id (PID), the name
''' shown in logs and the format of its value.
''' </summary>
Public Class PidDisplayItem

    ''' <summary>
    ''' Both properties are read-only, so an item never changes after construction and can be shared
    ''' by every change of its kind.
    ''' </summary>
    Public Sub New(pid As Integer, name As String, format As ProjDataFormat)
        Me.Pid = pid
        Me.Name = name
        Me.Format = format
    End Sub

    ''' <summary>
    ''' GetCurrentXmlAsString writes this number, in invariant culture, into the PID attribute of
    ''' each Change or PeriodChange element.
    ''' </summary>
    Public ReadOnly Property Pid As Integer

    ''' <summary>
    ''' ToString puts this text before the value on each log line. It never reaches the XML.
    ''' </summary>
    Public ReadOnly Property Name As String

    Public ReadOnly Property Format As ProjDataFormat
End Class

''' <summary>
''' Collects the changes of one status update and writes them as the ChangeList XML that
''' Statusing.UpdateStatus takes: one Proj element per project, one Assn element per assignment,
''' and per change a Change element (whole assignment) or a PeriodChange element (Start to End).
''' </summary>
Public Class ChangeListWrapper

    Public Shared ReadOnly ActualWork As New PidDisplayItem(251658250, "Actual Work", ProjDataFormat.Work)
    Public Shared ReadOnly RemainingWork As New PidDisplayItem(251658248, "Remaining Work", ProjDataFormat.Work)
    Public Shared ReadOnly UpdateNeeded As New PidDisplayItem(251658362, "Update Needed", ProjDataFormat.YesNo)

    ''' <summary>
    ''' One pending change as the caller passed it. Start and End are kept even when IsPeriod is
    ''' false, but only period output reads them.
    ''' </summary>
    Private Class ChangeEntry
        Public ProjGuid As Guid
        Public AssnGuid As Guid
        Public ProjName As String
        Public TaskName As String
        Public Item As PidDisplayItem
        Public Value As String
        Public MarkEdited As Boolean
        Public IsPeriod As Boolean
        Public Start As Date
        Public [End] As Date
    End Class

    ''' <summary>
    ''' Only ToString reads this flag, passing it to TraceLog for the project and task names. The
    ''' XML carries GUIDs whatever its value.
    ''' </summary>
    Private ReadOnly _logSensitiveData As Boolean
    ''' <summary>
    ''' Changes are kept in the order they were added. Nothing clears or merges the list, so each
    ''' render shows every change so far, and a duplicate change is written twice.
    ''' </summary>
    Private ReadOnly _changes As New List(Of ChangeEntry)

    Public Sub New(logSensitiveData As Boolean)
        _logSensitiveData = logSensitiveData
    End Sub

    ''' <summary>
    ''' XmlConvert writes the Decimal without regard to culture, for example 7.5 as "7.5" even where
    ''' the comma is the decimal sign.
    ''' </summary>
    Public Sub AddActualWorkChange(abo As datasetAbos.AbosRow, markEdited As Boolean, value As Decimal, isPeriod As Boolean, start As Date, [end] As Date)
        AddChange(abo, ActualWork, XmlConvert.ToString(value), markEdited, isPeriod, start, [end])
    End Sub

    Public Sub AddRemainingWorkChange(abo As datasetAbos.AbosRow, markEdited As Boolean, value As Decimal, isPeriod As Boolean, start As Date, [end] As Date)
        AddChange(abo, RemainingWork, XmlConvert.ToString(value), markEdited, isPeriod, start, [end])
    End Sub

    ''' <summary>
    ''' For callers that hold GUIDs and names instead of an AbosRow. The value is an Integer here,
    ''' so 480 becomes "480".
    ''' </summary>
    Public Sub AddRemainingWorkChange(assnGuid As Guid, projGuid As Guid, taskName As String, projName As String, markEdited As Boolean, value As Integer, isPeriod As Boolean, start As Date, [end] As Date)
        AddChange(assnGuid, projGuid, taskName, projName, RemainingWork, XmlConvert.ToString(value), markEdited, isPeriod, start, [end])
    End Sub

    Public Sub AddUpdateNeededChange(abo As datasetAbos.AbosRow, markEdited As Boolean, value As Boolean, isPeriod As Boolean, start As Date, [end] As Date)
        AddChange(abo, UpdateNeeded, XmlConvert.ToString(value), markEdited, isPeriod, start, [end])
    End Sub

    ''' <summary>
    ''' A null project GUID becomes Guid.Empty, so all such changes share one Proj element. A null
    ''' project name becomes an empty string for the log.
    ''' </summary>
    Private Sub AddChange(abo As datasetAbos.AbosRow, item As PidDisplayItem, value As String, markEdited As Boolean, isPeriod As Boolean, start As Date, [end] As Date)
        AddChange(abo.AssnGUID, If(abo.IsProjGUIDNull, Guid.Empty, abo.ProjGUID), abo.TaskName,
                  If(abo.IsProjectNameNull, String.Empty, abo.ProjectName), item, value, markEdited, isPeriod, start, [end])
    End Sub

    Private Sub AddChange(assnGuid As Guid, projGuid As Guid, taskName As String, projName As String, item As PidDisplayItem, value As String, markEdited As Boolean, isPeriod As Boolean, start As Date, [end] As Date)
        _changes.Add(New ChangeEntry With {.AssnGuid = assnGuid, .ProjGuid = projGuid, .TaskName = taskName, .ProjName = projName,
                     .Item = item, .Value = value, .MarkEdited = markEdited, .IsPeriod = isPeriod, .Start = start, .End = [end]})
    End Sub

    ''' <summary>The ChangeList XML; without the XML declaration when omitXmlDeclaration is set.</summary>
    Public Function GetCurrentXmlAsString(omitXmlDeclaration As Boolean) As String
        ' Each call builds a new document from the whole list. With no changes, the result is just
        ' an empty Changes element.
        Dim doc As New XmlDocument()
        If Not omitXmlDeclaration Then
            doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
        End If
        Dim root As XmlElement = doc.CreateElement("Changes")
        doc.AppendChild(root)
        ' GroupBy keeps the order of first appearance. Changes added as P1/A1, P2/B1, P1/A1 give
        ' Proj P1 with one Assn holding both A1 changes in that order, then Proj P2.
        For Each proj In _changes.GroupBy(Function(c) c.ProjGuid)
            Dim projElement As XmlElement = doc.CreateElement("Proj")
            projElement.SetAttribute("ID", proj.Key.ToString())
            root.AppendChild(projElement)
            ' Assignments are grouped only inside their project, so one assignment GUID under two
            ' project GUIDs yields two Assn elements.
            For Each assn In proj.GroupBy(Function(c) c.AssnGuid)
                Dim assnElement As XmlElement = doc.CreateElement("Assn")
                assnElement.SetAttribute("ID", assn.Key.ToString())
                projElement.AppendChild(assnElement)
                For Each change In assn
                    Dim changeElement As XmlElement = doc.CreateElement(If(change.IsPeriod, "PeriodChange", "Change"))
                    changeElement.SetAttribute("PID", change.Item.Pid.ToString(CultureInfo.InvariantCulture))
                    If change.IsPeriod Then
                        ' The format has no fraction and no offset, so the date's Kind is dropped
                        ' and any part below one second is cut off.
                        changeElement.SetAttribute("Start", XmlConvert.ToString(change.Start, "yyyy-MM-ddTHH:mm:ss"))
                        changeElement.SetAttribute("End", XmlConvert.ToString(change.End, "yyyy-MM-ddTHH:mm:ss"))
                    End If
                    ' Edited is written only when MarkEdited is set. An unedited change carries no
                    ' Edited attribute at all.
                    If change.MarkEdited Then
                        changeElement.SetAttribute("Edited", "true")
                    End If
                    ' InnerText escapes the value, which the Add methods have already turned into
                    ' an XML-format string.
                    changeElement.InnerText = change.Value
                    assnElement.AppendChild(changeElement)
                Next
            Next
        Next
        Return doc.OuterXml
    End Function

    ''' <summary>One line per change, for the log; names only when sensitive data may be logged.</summary>
    Public Overrides Function ToString() As String
        Dim text As New StringBuilder()
        For Each change In _changes
            text.AppendFormat("{0} / {1}: {2} = {3}",
                              TraceLog.GetSensitiveDataString(change.ProjName, change.ProjGuid.ToString(), _logSensitiveData),
                              TraceLog.GetSensitiveDataString(change.TaskName, change.AssnGuid.ToString(), _logSensitiveData),
                              change.Item.Name, change.Value)
            If change.IsPeriod Then
                ' Unlike the XML, the log uses the current culture's general date-time format.
                text.AppendFormat(" ({0:g} - {1:g})", change.Start, change.End)
            End If
            ' Every change ends with a line break. An empty list gives an empty string.
            text.AppendLine()
        Next
        Return text.ToString()
    End Function
End Class
