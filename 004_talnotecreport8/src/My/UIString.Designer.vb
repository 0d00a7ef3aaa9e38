Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The UI texts of talnotec.report8 (My/UIString.resx), embedded as talnotec.report8.UIString.resources.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module UIString

        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("talnotec.report8.UIString", GetType(UIString).Assembly)

        ''' <summary>{0} is the file's name.</summary>
        Friend ReadOnly Property FileNotExist() As String
            Get
                Return ResourceManager.GetString("FileNotExist")
            End Get
        End Property

    End Module

End Namespace
