''' <summary>
''' Declares an empty public class that has no members, state or behavior.
''' </summary>
Public Class DesignerPlaceholder

End Class
