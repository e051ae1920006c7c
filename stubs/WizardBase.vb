' Stand-in for WizardBase, an outside wizard control: one step shows at a time over a row of
' Help, Back, Next/Finish and Cancel buttons.

Namespace WizardBase

    Public Class WizardControl
        Inherits UserControl

        Private ReadOnly m_oButtons As New FlowLayoutPanel()
        Private ReadOnly m_btnHelp As New Button()
        Private ReadOnly m_btnBack As New Button()
        Private ReadOnly m_btnNext As New Button()
        Private ReadOnly m_btnCancel As New Button()
        Private m_sNextText As String = "Next >"
        Private m_iStep As Integer

        Public Event CancelButtonClick As EventHandler
        Public Event FinishButtonClick As EventHandler

        Public Sub New()
            WizardSteps = New WizardStepCollection(Me)
            m_oButtons.Dock = DockStyle.Bottom
            m_oButtons.FlowDirection = FlowDirection.RightToLeft
            m_oButtons.Height = 34
            m_oButtons.Controls.AddRange(New Control() {m_btnCancel, m_btnNext, m_btnBack, m_btnHelp})
            Controls.Add(m_oButtons)
            AddHandler m_btnBack.Click, Sub() ShowStep(m_iStep - 1)
            AddHandler m_btnNext.Click, AddressOf NextClicked
            AddHandler m_btnCancel.Click, Sub() RaiseEvent CancelButtonClick(Me, EventArgs.Empty)
            FinishButtonText = "Finish"
        End Sub

        Public ReadOnly Property WizardSteps() As WizardStepCollection

        Public Property FinishButtonText() As String

        Public Property BackButtonText() As String
            Get
                Return m_btnBack.Text
            End Get
            Set(ByVal value As String)
                m_btnBack.Text = value
            End Set
        End Property

        Public Property NextButtonText() As String
            Get
                Return m_sNextText
            End Get
            Set(ByVal value As String)
                m_sNextText = value
                ShowStep(m_iStep)
            End Set
        End Property

        Public Property CancelButtonText() As String
            Get
                Return m_btnCancel.Text
            End Get
            Set(ByVal value As String)
                m_btnCancel.Text = value
            End Set
        End Property

        Public Property HelpButtonText() As String
            Get
                Return m_btnHelp.Text
            End Get
            Set(ByVal value As String)
                m_btnHelp.Text = value
            End Set
        End Property

        Public Property BackButtonEnabled() As Boolean
            Get
                Return m_btnBack.Enabled
            End Get
            Set(ByVal value As Boolean)
                m_btnBack.Enabled = value
            End Set
        End Property

        Public Property NextButtonEnabled() As Boolean
            Get
                Return m_btnNext.Enabled
            End Get
            Set(ByVal value As Boolean)
                m_btnNext.Enabled = value
            End Set
        End Property

        Public Property CancelButtonEnabled() As Boolean
            Get
                Return m_btnCancel.Enabled
            End Get
            Set(ByVal value As Boolean)
                m_btnCancel.Enabled = value
            End Set
        End Property

        Public Property HelpButtonEnabled() As Boolean
            Get
                Return m_btnHelp.Enabled
            End Get
            Set(ByVal value As Boolean)
                m_btnHelp.Enabled = value
            End Set
        End Property

        Public Property BackButtonVisible() As Boolean
            Get
                Return m_btnBack.Visible
            End Get
            Set(ByVal value As Boolean)
                m_btnBack.Visible = value
            End Set
        End Property

        Public Property NextButtonVisible() As Boolean
            Get
                Return m_btnNext.Visible
            End Get
            Set(ByVal value As Boolean)
                m_btnNext.Visible = value
            End Set
        End Property

        Public Property CancelButtonVisible() As Boolean
            Get
                Return m_btnCancel.Visible
            End Get
            Set(ByVal value As Boolean)
                m_btnCancel.Visible = value
            End Set
        End Property

        Public Property HelpButtonVisible() As Boolean
            Get
                Return m_btnHelp.Visible
            End Get
            Set(ByVal value As Boolean)
                m_btnHelp.Visible = value
            End Set
        End Property

        ''' <summary>Shows the step at iStep alone; Back works past the first step, Next turns to Finish on the last.</summary>
        Friend Sub ShowStep(ByVal iStep As Integer)
            m_iStep = iStep
            For i As Integer = 0 To WizardSteps.Count - 1
                WizardSteps(i).Visible = (i = iStep)
            Next
            m_btnBack.Enabled = iStep > 0
            m_btnNext.Text = IIf(iStep = WizardSteps.Count - 1, FinishButtonText, m_sNextText)
        End Sub

        Private Sub NextClicked(ByVal sender As Object, ByVal e As EventArgs)
            If m_iStep < WizardSteps.Count - 1 Then
                ShowStep(m_iStep + 1)
            Else
                RaiseEvent FinishButtonClick(Me, EventArgs.Empty)
            End If
        End Sub
    End Class

    Public Class WizardStepCollection
        Inherits Collection(Of WizardStep)

        Private ReadOnly m_oOwner As WizardControl

        Friend Sub New(ByVal oOwner As WizardControl)
            m_oOwner = oOwner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As WizardStep)
            MyBase.InsertItem(index, item)
            item.Dock = DockStyle.Fill
            m_oOwner.Controls.Add(item)
            item.BringToFront()
            m_oOwner.ShowStep(0)
        End Sub
    End Class

    ''' <summary>A page of the wizard: its title and subtitle over its own controls.</summary>
    Public Class WizardStep
        Inherits Panel

        Public Sub New()
            BackgroundImageLayout = ImageLayout.Stretch
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Title() As String = ""
        Public Property Subtitle() As String = ""
        Public Property TitleFont() As Font = New Font("Microsoft Sans Serif", 11.25!, FontStyle.Bold)
        Public Property SubtitleFont() As Font = New Font("Microsoft Sans Serif", 8.25!)
        Public Property BindingImage() As Image

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = 12
            If Not BindingImage Is Nothing Then
                e.Graphics.DrawImage(BindingImage, 0, 0, BindingImage.Width, Height)
                x += BindingImage.Width
            End If
            TextRenderer.DrawText(e.Graphics, Title, TitleFont, New Point(x, 12), ForeColor)
            TextRenderer.DrawText(e.Graphics, Subtitle, SubtitleFont, _
                                  New Rectangle(x + 12, 40, Width - x - 24, 40), ForeColor, TextFormatFlags.WordBreak)
        End Sub
    End Class

    Public Class StartStep
        Inherits WizardStep

        Public Property Icon() As Image

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not Icon Is Nothing Then
                e.Graphics.DrawImage(Icon, Width - Icon.Width - 12, 12)
            End If
        End Sub
    End Class

    Public Class IntermediateStep
        Inherits WizardStep
    End Class

    Public Class FinishStep
        Inherits WizardStep
    End Class

End Namespace
