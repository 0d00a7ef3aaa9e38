' Holds a heading and a summary text as two independent string properties with no checks; each
' stays Nothing until it is set.
Namespace Common.Bus
Public Class SBWizardSummaryItem
    Private prHeadText As String
    Public Property HeadText() As String
        Get
            Return prHeadText
        End Get
        Set(ByVal Value As String)
            prHeadText = Value
        End Set
    End Property
    Private prSummaryText As String
    Public Property SummaryText() As String
        Get
            Return prSummaryText
        End Get
        Set(ByVal Value As String)
            prSummaryText = Value
        End Set
    End Property
End Class

End Namespace
