''' <summary>
''' Contract for objects that copy their values to and from a settings provider under one section.
''' </summary>
Public Interface ISBSettingUtilizer
    Sub WriteValuesToSettings(voSettingsProvider As ISBSettingProvider, vSection As String)
    Sub ReadValuesFromSettings(voSettingsProvider As ISBSettingProvider, vSection As String)
End Interface
