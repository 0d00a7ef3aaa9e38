Namespace My.Resources

    '''<summary>
    '''  Resource classes for the strings that SBInfragisticsLanguage passes to the customizers of Infragistics.Shared,
    '''  UltraWinCalcManager and UltraWinToolbars; their .resx files sit beside this file.
    '''</summary>
    Public Class InfragisticsShared
        Public Shared ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsShared", GetType(InfragisticsShared).Assembly)
    End Class

    Public Class InfragisticsWinCalcManager
        Public Shared ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinCalcManager", GetType(InfragisticsWinCalcManager).Assembly)
    End Class

    Public Class InfragisticsWinToolbarsManager
        Public Shared ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinToolbarsManager", GetType(InfragisticsWinToolbarsManager).Assembly)
    End Class

End Namespace
