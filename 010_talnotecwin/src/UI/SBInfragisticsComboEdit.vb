' Binds Infragistics UltraComboEditor controls to DataTable data and selects values in them.
' FillInfragisticsSingleSelectCombo may append a placeholder row to the caller's table, then sets
' the value and display members, the editing style and the data source in that order, and then
' tries the requested selection, falling back to the first item. The shorter overload supplies
' editable and sorted as defaults. SelectValueIfExistFromInfraCombo sets a value only after
' finding an item that carries it, and the placeholder text is exposed so callers can match it.
Imports System.Data
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports talnotec.Common.Bus

Namespace UI

Public Class SBInfragisticsComboEdit

    ''' <summary>
    ''' Walks the items in list order and stops at the first whose DataValue equals vValue by
    ''' Equals, so the type matters: a boxed Integer 5 does not match a Long 5. When nothing
    ''' matches, the loop ends and the function returns the Boolean default, False, leaving the
    ''' combo's value untouched.
    ''' </summary>
    Public Shared Function SelectValueIfExistFromInfraCombo(ByVal voCombo As UltraComboEditor _
                                                        , ByVal vValue As Object) As Boolean

        Dim moEnum As Infragistics.Win.ValueListItemEnumerator = voCombo.Items.GetEnumerator

        While moEnum.MoveNext
            If moEnum.Current.DataValue.Equals(vValue) Then
                voCombo.Value = vValue
                Return True
            End If
        End While

    End Function

    ''' <summary>
    ''' Returns the same resource string that the fill method writes as the placeholder row's
    ''' display text.
    ''' </summary>
    Public Shared ReadOnly Property FillInfagisticsSingleSelectComboNotSelectedText As String
        Get
            Return My.Resources.UIString.String8
        End Get
    End Property

    Public Shared Function FillInfragisticsSingleSelectCombo(ByVal voCombo As UltraComboEditor _
                                                        , ByVal voDT As DataTable _
                                                        , ByVal vDataTextColumnName As String _
                                                        , ByVal vDataValueColumnName As String _
                                                        , ByVal vHideColumnNameList As String() _
                                                        , ByVal vAddNotSelectedValue As Boolean _
                                                        , ByVal vNotSelectedValue As Object _
                                                        , ByVal vSelectedValue As Object _
                                                        , ByVal vCanEdit As Boolean _
                                                        , ByVal vSortByDataTextColumn As Boolean _
                                                        ) As SBFunctionResult(Of Boolean)

        Dim moTmpDR As DataRow
        Dim moRes As New SBFunctionResult(Of Boolean)

        Try

            ' The placeholder row is added to the caller's DataTable itself, so it remains after
            ' the call, and a second fill on the same table adds another one.
            If vAddNotSelectedValue Then
                moTmpDR = voDT.NewRow
                moTmpDR.Item(vDataValueColumnName) = vNotSelectedValue
                moTmpDR.Item(vDataTextColumnName) = My.Resources.UIString.String8
                voDT.Rows.Add(moTmpDR)
            End If

            ' Sorting goes through DefaultView, which is what the binding shows. With sorting on,
            ' the placeholder is ordered by its text among the other rows instead of staying last,
            ' where Rows.Add put it.
            If vSortByDataTextColumn Then
                voDT.DefaultView.Sort = vDataTextColumnName
            End If

            voCombo.ValueMember = vDataValueColumnName
            voCombo.DisplayMember = vDataTextColumnName

            voCombo.DisplayStyle = EmbeddableElementDisplayStyle.Office2007

            ' DropDown lets the user type free text, while DropDownList limits the choice to list
            ' items.
            If vCanEdit Then
                voCombo.DropDownStyle = DropDownStyle.DropDown
            Else
                voCombo.DropDownStyle = DropDownStyle.DropDownList
            End If

            voCombo.AutoCompleteMode = AutoCompleteMode.Suggest

            ' The members are set before binding, so the items are built from the right value and
            ' text columns.
            voCombo.DataSource = voDT

            voCombo.Value = vSelectedValue

            ' If assigning vSelectedValue left Value as Nothing, the first item is selected,
            ' unless the request itself was Nothing or an empty string. For example,
            ' vSelectedValue 42 with no row for 42 selects index 0, the first row of the sorted
            ' view; a request of "" leaves the combo empty.
            If IsNothing(voCombo.Value) And Not IsNothing(vSelectedValue) Then
                If Not vSelectedValue.Equals("") Then
                    If voCombo.Items.Count > 0 Then
                        voCombo.SelectedIndex = 0
                    End If
                End If
            End If

            ' ReturnValue becomes True only when every step ran. On an exception the error is
            ' recorded in SBErr instead, and any placeholder row already added stays in the table.
            moRes.ReturnValue = True
        Catch ex As Exception
            moRes.SBErr.SetError(ex)
        End Try

        moTmpDR = Nothing

        Return moRes


    End Function

    ''' <summary>
    ''' Passes True for both vCanEdit and vSortByDataTextColumn, so combos filled through this
    ''' overload are editable and sorted by their text.
    ''' </summary>
    Public Shared Function FillInfragisticsSingleSelectCombo(ByVal voCombo As UltraComboEditor _
                                                        , ByVal voDT As DataTable _
                                                        , ByVal vDataTextColumnName As String _
                                                        , ByVal vDataValueColumnName As String _
                                                        , ByVal vHideColumnNameList As String() _
                                                        , ByVal vAddNotSelectedValue As Boolean _
                                                        , ByVal vNotSelectedValue As Object _
                                                        , ByVal vSelectedValue As Object _
                                                        ) As SBFunctionResult(Of Boolean)


        Return FillInfragisticsSingleSelectCombo(voCombo _
                                        , voDT _
                                        , vDataTextColumnName _
                                        , vDataValueColumnName _
                                        , vHideColumnNameList _
                                        , vAddNotSelectedValue _
                                        , vNotSelectedValue _
                                        , vSelectedValue _
                                        , True _
                                        , True _
                                        )


    End Function

End Class

End Namespace
