''' <summary>
''' Extensions of the server settings (ConfigData.ConfigRow).
''' </summary>
Public Module ServerSettingsExtensions

    ''' <summary>
    ''' True when an alternative Exchange server is configured (ExchangeFrontendServerUrlAlternative set).
    ''' </summary>
    ''' <param name="serverSettings"></param>
    Public Function ExchangeServerAlternativeExists(serverSettings As ConfigData.ConfigRow) As Boolean
        Return Not serverSettings.IsExchangeFrontendServerUrlAlternativeNull() AndAlso
               Not String.IsNullOrWhiteSpace(serverSettings.ExchangeFrontendServerUrlAlternative)
    End Function

End Module
