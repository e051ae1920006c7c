''' <summary>
''' Asks for a user name and a new password; the caller reads both after OK.
''' </summary>
Public Class frmPassword

End Class
