''' <summary>
''' Shows a wizard control as a form; the Cancel and Finish buttons both just close the window, and
''' loading does nothing extra.
''' </summary>
Public Class frmFAQ
    ''' <summary>
    ''' InitializeComponent must run first so the wizard control exists before its button events are
    ''' handled.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmFAQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub WizardControl1_CancelButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardControl1.CancelButtonClick
        Me.Close()
    End Sub

    Private Sub WizardControl1_FinishButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardControl1.FinishButtonClick
        Me.Close()
    End Sub
End Class
