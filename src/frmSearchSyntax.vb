''' <summary>
''' Declares the public class frmSearchSyntax; this declaration adds no members or behavior.
''' </summary>
Public Class frmSearchSyntax

End Class
