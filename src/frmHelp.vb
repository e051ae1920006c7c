''' <summary>
''' Declares frmHelp as a public class that adds no members or behaviour of its own.
''' </summary>
Public Class frmHelp

End Class
