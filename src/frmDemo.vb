''' <summary>
''' Shows a short message, such as 保存完毕！, and closes on its OK button.
''' </summary>
Public Class frmDemo

    Public Sub New(ByVal sMessage As String)
        InitializeComponent()
        labMessage.Text = sMessage
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
