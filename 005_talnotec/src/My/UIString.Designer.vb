Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The strings of UIString.resx: messages of the file helpers and size texts.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module UIString

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("talnotec.UIString", GetType(UIString).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property DirectoryNoAccessRights() As String
            Get
                Return ResourceManager.GetString("DirectoryNoAccessRights", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DirectoryNotExist() As String
            Get
                Return ResourceManager.GetString("DirectoryNotExist", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FileNameEmpty() As String
            Get
                Return ResourceManager.GetString("FileNameEmpty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FileNameIllegal() As String
            Get
                Return ResourceManager.GetString("FileNameIllegal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FileNameTooLong() As String
            Get
                Return ResourceManager.GetString("FileNameTooLong", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FileNoAccessRights() As String
            Get
                Return ResourceManager.GetString("FileNoAccessRights", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FileNotExist() As String
            Get
                Return ResourceManager.GetString("FileNotExist", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SString1() As String
            Get
                Return ResourceManager.GetString("SString1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String2() As String
            Get
                Return ResourceManager.GetString("String2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String3() As String
            Get
                Return ResourceManager.GetString("String3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String4() As String
            Get
                Return ResourceManager.GetString("String4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String5() As String
            Get
                Return ResourceManager.GetString("String5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String6() As String
            Get
                Return ResourceManager.GetString("String6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String9() As String
            Get
                Return ResourceManager.GetString("String9", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
