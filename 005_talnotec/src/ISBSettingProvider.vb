''' <summary>
''' Contract for typed settings addressed by section and key, with a default value for reads and a
''' separate save step.
''' </summary>
Public Interface ISBSettingProvider
    Function GetValue(Of mytype)(vSection As String, vKey As String, vDefault As mytype) As mytype
    Function SetValue(Of mytype)(vSection As String, vKey As String, vValue As mytype) As Boolean
    Function SaveSettings() As Boolean
End Interface
