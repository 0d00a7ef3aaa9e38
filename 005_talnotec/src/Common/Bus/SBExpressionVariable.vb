' Holds a named value with an optional VariantType; the constructor overloads let callers set the
' name, value and type together, or leave the later fields at their defaults.
Namespace Common.Bus
Public Class SBExpressionVariable
    Public Name As String
    Public VarType_Renamed As VariantType
    Public Value As Object

    Public Sub New()

    End Sub

    Public Sub New(ByVal vName As String)
        Name = vName
    End Sub

    Public Sub New(ByVal vName As String, ByVal vValue As Object)
        Name = vName
        Value = vValue
    End Sub

    Public Sub New(ByVal vName As String, ByVal vValue As Object, ByVal vVarType As VariantType)
        Name = vName
        Value = vValue
        VarType_Renamed = vVarType
    End Sub
End Class
End Namespace
