Option Strict On
Option Explicit On

Namespace Common.Bus

Public Class SBString

    ''' <summary>
    ''' When the flag is True, the separator is skipped if string1 already ends with it, so a/ and b
    ''' give a/b. When the flag is False, the separator is always inserted, giving a//b.
    ''' </summary>
    Public Shared Function CombineStringWithSeparator(ByVal string1 As String, ByVal string2 As String, ByVal separator As String, Optional ByVal addSeparatorIfAlreadyExists As Boolean = True) As String
        If (addSeparatorIfAlreadyExists) Then
            If (string1.EndsWith(separator)) Then Return String1 & String2
            Return String1 & separator & String2
        Else
            Return string1 & separator & string2
        End If
    End Function

    ''' <summary>
    ''' This method goes throught given string and changes letters "vFind(i)" to "vReplace(i)" one letter at the time.
    ''' </summary>
    Public Shared Function ReplaceLetters(ByVal vText As String,
                                          ByVal vFind() As Char,
                                          ByVal vReplace() As Char) As String
        Dim lcTemp As String = vText
        ' Pairs are applied in sequence, so later pairs also rewrite earlier output: find {a,b}
        ' with replace {b,c} turns ab into cc. vReplace must be at least as long as vFind.
        For i As Integer = 0 To vFind.Length - 1
            lcTemp = lcTemp.Replace(vFind(i), vReplace(i))
        Next
        Return lcTemp
    End Function

End Class

End Namespace
