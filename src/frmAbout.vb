''' <summary>
''' Shows the program's name and version.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        labName.Text = g_myAppConsts.MsgCaption
        labVersion.Text = "版本 " & My.Application.Info.Version.ToString
    End Sub
End Class
