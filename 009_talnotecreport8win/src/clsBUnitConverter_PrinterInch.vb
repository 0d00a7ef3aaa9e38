Imports talnotec.Common.Bus

Friend Class clsBUnitConverter_PrinterInch
    Inherits SBUnitConverter

    Public Sub New()
        MyBase.New()
        Me.UnitList.Add("10ofmm", 1)
        Me.UnitList.Add("100ofinc", 0.0254)
        ' The base is tenths of a millimetre, and one inch equals 254 of them.
        Me.UnitList.Add("inc", 254)
    End Sub
End Class
