Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The UI texts of talnotec.report8.win (My/UIString.resx), embedded as talnotec.report8.win.UIString.resources.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module UIString

        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("talnotec.report8.win.UIString", GetType(UIString).Assembly)

        Friend ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1")
            End Get
        End Property

        Friend ReadOnly Property String2() As String
            Get
                Return ResourceManager.GetString("String2")
            End Get
        End Property

        Friend ReadOnly Property WString2() As String
            Get
                Return ResourceManager.GetString("WString2")
            End Get
        End Property

        Friend ReadOnly Property WString3() As String
            Get
                Return ResourceManager.GetString("WString3")
            End Get
        End Property

        Friend ReadOnly Property WString4() As String
            Get
                Return ResourceManager.GetString("WString4")
            End Get
        End Property

        Friend ReadOnly Property WString5() As String
            Get
                Return ResourceManager.GetString("WString5")
            End Get
        End Property

        Friend ReadOnly Property WString6() As String
            Get
                Return ResourceManager.GetString("WString6")
            End Get
        End Property

        Friend ReadOnly Property WString11() As String
            Get
                Return ResourceManager.GetString("WString11")
            End Get
        End Property

        Friend ReadOnly Property WString12() As String
            Get
                Return ResourceManager.GetString("WString12")
            End Get
        End Property

        Friend ReadOnly Property WString13() As String
            Get
                Return ResourceManager.GetString("WString13")
            End Get
        End Property

    End Module

End Namespace
