Imports talnotec.Common.Bus

Friend Class clsBUnitConverter_PrinterInch
    Inherits SBUnitConverter

    Public Sub New()
        MyBase.New()
        Me.UnitList.Add("10ofmm", 1)
        Me.UnitList.Add("100ofinc", 2.54)
        ' The base is tenths of a millimetre: one inch equals 254 of them, a hundredth of an inch 2.54.
        Me.UnitList.Add("inc", 254)
    End Sub
End Class
