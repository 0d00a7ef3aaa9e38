' Sorts a .NET type into three groups (numeric, character, string and date; Image; Boolean) by
' exact Type identity.
Imports System
Imports System.Drawing
Public Class clsBGridPrint_Tools
    Public Shared Function IsTextBox(ByVal vType As Type) As Boolean
        ' Or does not short-circuit, so every test runs; repeated types change nothing. Enums and
        ' Nullable(Of T) return False.
        IsTextBox = _
            vType Is GetType(Int32) Or vType Is GetType(Double) Or vType Is GetType(Int16) Or vType Is GetType(String) Or vType Is GetType(Decimal) Or _
            vType Is GetType(Byte) Or vType Is GetType(Single) Or vType Is GetType(Char) Or vType Is GetType(String) Or vType Is GetType(SByte) Or _
            vType Is GetType(Int64) Or vType Is GetType(DateTime) Or vType Is GetType(Int16) Or vType Is GetType(Int32) Or vType Is GetType(Int64) Or _
            vType Is GetType(UInt16) Or vType Is GetType(UInt32) Or vType Is GetType(UInt64) Or vType Is GetType(UInt32) Or vType Is GetType(UInt16) Or _
            vType Is GetType(UInt64) Or vType Is GetType(DateTime)
    End Function
    Public Shared Function IsImage(ByVal vType As Type) As Boolean
        ' A Bitmap type returns False, since Bitmap is a distinct Type.
        IsImage = vType Is GetType(Image)
    End Function
    Public Shared Function IsCheckBox(ByVal vType As Type) As Boolean
        ' Nullable(Of Boolean) does not match.
        IsCheckBox = vType Is GetType(Boolean)
    End Function
End Class
