''' <summary>
''' Declares a public class that has no members of its own here.
''' </summary>
Public Class Form_msgBox

End Class
