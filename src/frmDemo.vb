''' <summary>
''' Shows a short message, such as 保存完毕！; its OK button's DialogResult closes it.
''' </summary>
Public Class frmDemo

    Public Sub New(ByVal sMessage As String)
        InitializeComponent()
        labMessage.Text = sMessage
    End Sub
End Class
