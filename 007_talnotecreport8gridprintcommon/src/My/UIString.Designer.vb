Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The UI texts of talnotec.report8.gridprint.common (My/UIString.resx), embedded as talnotec.report8.gridprint.common.UIString.resources.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module UIString

        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("talnotec.report8.gridprint.common.UIString", GetType(UIString).Assembly)

        Friend ReadOnly Property DetailName() As String
            Get
                Return ResourceManager.GetString("DetailName")
            End Get
        End Property

        Friend ReadOnly Property ReportHeaderName() As String
            Get
                Return ResourceManager.GetString("ReportHeaderName")
            End Get
        End Property

        Friend ReadOnly Property ReportFooterName() As String
            Get
                Return ResourceManager.GetString("ReportFooterName")
            End Get
        End Property

        Friend ReadOnly Property PageHeaderName() As String
            Get
                Return ResourceManager.GetString("PageHeaderName")
            End Get
        End Property

        Friend ReadOnly Property PageFooterName() As String
            Get
                Return ResourceManager.GetString("PageFooterName")
            End Get
        End Property

        Friend ReadOnly Property GroupHeaderName() As String
            Get
                Return ResourceManager.GetString("GroupHeaderName")
            End Get
        End Property

        Friend ReadOnly Property GroupFooterName() As String
            Get
                Return ResourceManager.GetString("GroupFooterName")
            End Get
        End Property

        Friend ReadOnly Property TextBoxName() As String
            Get
                Return ResourceManager.GetString("TextBoxName")
            End Get
        End Property

        Friend ReadOnly Property LabelName() As String
            Get
                Return ResourceManager.GetString("LabelName")
            End Get
        End Property

        Friend ReadOnly Property CheckBoxName() As String
            Get
                Return ResourceManager.GetString("CheckBoxName")
            End Get
        End Property

        Friend ReadOnly Property PictureName() As String
            Get
                Return ResourceManager.GetString("PictureName")
            End Get
        End Property

        Friend ReadOnly Property SubReportName() As String
            Get
                Return ResourceManager.GetString("SubReportName")
            End Get
        End Property

        Friend ReadOnly Property SubReportReportName() As String
            Get
                Return ResourceManager.GetString("SubReportReportName")
            End Get
        End Property

    End Module

End Namespace
