Namespace Common.Bus.Extensions

    Public Module SBBindingListExtensions

        ''' <summary>
        ''' Moves voItem out of this list and adds it at the end of voTarget.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension()>
        Public Sub MoveToOtherList(Of T)(ByVal voSource As System.ComponentModel.BindingList(Of T), ByVal voTarget As System.ComponentModel.BindingList(Of T), ByVal voItem As T)
            voSource.Remove(voItem)
            voTarget.Add(voItem)
        End Sub

    End Module

End Namespace
