Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The UI texts of talnotec.report8.gridprint.ultrawingrid (My/UIString.resx), embedded as talnotec.report8.gridprint.ultrawingrid.UIString.resources.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module UIString

        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("talnotec.report8.gridprint.ultrawingrid.UIString", GetType(UIString).Assembly)

        Friend ReadOnly Property FunctionTotalPageCount() As String
            Get
                Return ResourceManager.GetString("FunctionTotalPageCount")
            End Get
        End Property

        Friend ReadOnly Property FunctionRunningPageNumbering() As String
            Get
                Return ResourceManager.GetString("FunctionRunningPageNumbering")
            End Get
        End Property

        Friend ReadOnly Property FunctionTotalGroupCount() As String
            Get
                Return ResourceManager.GetString("FunctionTotalGroupCount")
            End Get
        End Property

        Friend ReadOnly Property FunctionRunningGroupNumbering() As String
            Get
                Return ResourceManager.GetString("FunctionRunningGroupNumbering")
            End Get
        End Property

        Friend ReadOnly Property FunctionTotalRowCount() As String
            Get
                Return ResourceManager.GetString("FunctionTotalRowCount")
            End Get
        End Property

        Friend ReadOnly Property FunctionRunningRowNumbering() As String
            Get
                Return ResourceManager.GetString("FunctionRunningRowNumbering")
            End Get
        End Property

        Friend ReadOnly Property FunctionTotalRowsInGroupFooter() As String
            Get
                Return ResourceManager.GetString("FunctionTotalRowsInGroupFooter")
            End Get
        End Property

        Friend ReadOnly Property FunctionTotalRowsInGroupHeader() As String
            Get
                Return ResourceManager.GetString("FunctionTotalRowsInGroupHeader")
            End Get
        End Property

    End Module

End Namespace
