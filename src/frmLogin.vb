''' <summary>
''' Shows the database location and lets the user set another one into g_sDbLocation; Cancel
''' leaves it.
''' </summary>
Public Class frmLogin

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtLocation.Text = g_sDbLocation
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        g_sDbLocation = Trim(txtLocation.Text)
    End Sub
End Class
