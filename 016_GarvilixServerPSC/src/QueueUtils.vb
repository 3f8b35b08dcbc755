' Keeps a culture built from a fixed locale identifier and a one-unit sleep-time constant.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.Globalization

Public Class QueueUtils

    Private ci As New CultureInfo(1033)

    Private Const INCREMENTALSLEEPTIME As Integer = 1

End Class
