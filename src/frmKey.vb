Public Class frmKey

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The form is shown modally, so Close only hides it and keeps it alive for the caller to
        ' read; under Mono, Hide would leave the main window disabled.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reapplied on every activation so the text stays read-only.
    ''' </summary>
    Private Sub frmKey_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        rtfKey.Toolbar.Visible = False
        rtfKey.RichTextBox.ReadOnly = True
        rtfKey.RichTextBox.ShortcutsEnabled = False
        txtAvi.Visible = False
    End Sub

    Private Sub frmKey_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
