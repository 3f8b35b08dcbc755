''' <summary>
''' Kind of name of an assignee sent by the client ("My Linked Tasks" - "Assign to").
''' </summary>
Public Enum NameHint
    WindowsAccount = 0
    LegacyExchangeDistinguishedName = 1
End Enum

''' <summary>
''' A user or distribution list abos are assigned to.
''' </summary>
Public Class Assignee

    Public Property Name As String

    Public Property NameHint As NameHint

End Class

''' <summary>
''' Request of a client to copy abos to other users (web method AssignAbos).
''' </summary>
Public Class AssignAboRequest

    Public Property AboGuids As List(Of Guid)

    Public Property Assignees As List(Of Assignee)

End Class
