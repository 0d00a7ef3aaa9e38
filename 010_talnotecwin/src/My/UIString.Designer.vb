Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The UI texts of talnotec.win (My/UIString.resx), embedded as talnotec.win.UIString.resources.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module UIString

        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("talnotec.win.UIString", GetType(UIString).Assembly)

        Friend ReadOnly Property String8() As String
            Get
                Return ResourceManager.GetString("String8")
            End Get
        End Property

        Friend ReadOnly Property WString1() As String
            Get
                Return ResourceManager.GetString("WString1")
            End Get
        End Property

        Friend ReadOnly Property WString7() As String
            Get
                Return ResourceManager.GetString("WString7")
            End Get
        End Property

        Friend ReadOnly Property WString8() As String
            Get
                Return ResourceManager.GetString("WString8")
            End Get
        End Property

        Friend ReadOnly Property WString9() As String
            Get
                Return ResourceManager.GetString("WString9")
            End Get
        End Property

        Friend ReadOnly Property WString10() As String
            Get
                Return ResourceManager.GetString("WString10")
            End Get
        End Property

        Friend ReadOnly Property cmdYes() As String
            Get
                Return ResourceManager.GetString("cmdYes")
            End Get
        End Property

        Friend ReadOnly Property cmdOk() As String
            Get
                Return ResourceManager.GetString("cmdOk")
            End Get
        End Property

        Friend ReadOnly Property cmdCancel() As String
            Get
                Return ResourceManager.GetString("cmdCancel")
            End Get
        End Property

        Friend ReadOnly Property cmdNo() As String
            Get
                Return ResourceManager.GetString("cmdNo")
            End Get
        End Property

    End Module
End Namespace
