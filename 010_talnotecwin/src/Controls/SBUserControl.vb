Namespace Controls

    ''' <summary>
    ''' The UserControl base of the library's own controls (SBToolBar2); it adds nothing to UserControl.
    ''' </summary>
    Public Class SBUserControl
        Inherits UserControl
    End Class

End Namespace
