Imports System.Text.RegularExpressions
Imports talnotec.Common.Bus

Partial Public Class SBDB
    ' https://codereview.stackexchange.com/questions/4616/building-a-strong-password-suggestion-algorithm
    '' Tarkastaa, onko salasana tarpeeksi vahva.
    '' Vaatimus:
    '' 6 - 15 merkkiä pitkä.
    '' "!","#","%",".","=" ja "-" sallittu.
    '' Ei saa koostua pelkistä numeroista eikä pelkistä kirjaimista ja merkeistä "!","#","%","=","-".
    Private Const PasswordRegex As String = "(?!^[0-9]*$)(?!^[a-zA-Z!#%=-]*$)^([a-zA-Z0-9!#%.=-]{6,15})$"

    ''' <summary>
    ''' Matches each character other than letters, digits, åäöÅÄÖ, '.' and '-', and
    ''' RemoveInvalidUserIDChars deletes those matches.
    ''' </summary>
    Private Const DBUserRegex As String = "[^A-Za-z0-9åäöÅÄÖ.-]"

    ''' <summary>
    ''' Poistetaan tietokannan nimessä olevat epäkelvot merkit.
    ''' </summary>
    ''' <param name="vOrginalName">String, joka käydään läpi.</param>
    ''' <returns>Korjattu tuote.</returns>
    Public Shared Function RemoveInvalidDBNameChars(vOrginalName As String) As String
        ' Unlike user IDs, database names also lose '.' and '-'.
        Return Regex.Replace(vOrginalName, "[^A-Za-z0-9åäöÅÄÖ]", String.Empty)
    End Function

    ''' <summary>
    ''' Poistetaan käyttäjätunnuksessa olevat epäkelvot merkit.
    ''' </summary>
    ''' <param name="vOrginalUserID">String, joka käydään läpi.</param>
    ''' <returns>Korjattu tuote.</returns>
    Public Shared Function RemoveInvalidUserIDChars(vOrginalUserID As String) As String
        Return Regex.Replace(vOrginalUserID, DBUserRegex, String.Empty)
    End Function

    Public Shared Function IsValidPassword(vPassword As String) As Boolean
        ' Example: "abc123" passes, "123456" and "abcdef" fail, and "abcde." passes because
        ' '.' is outside the letters-only lookahead.
        Return Regex.IsMatch(vPassword, PasswordRegex)
    End Function
End Class
