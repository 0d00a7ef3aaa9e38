Imports talnotec.win.Controls

Public Partial Class SBToolBar2
    Inherits SBUserControl

End Class
