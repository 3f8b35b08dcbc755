''' <summary>
''' A server setting as name and value, as the web method ServerSettingsRead hands it to the clients.
''' </summary>
Public Class ServerSetting

    Public Property Name As String

    Public Property Value As String

End Class
