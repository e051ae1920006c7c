' Stand-in for AxWMPLib.AxWindowsMediaPlayer, the ActiveX wrapper of Windows Media Player: a
' device with no COM here. It plays nothing; it shows the URL it was given and keeps its settings.

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private m_sURL As String = ""

        Public Sub New()
            BackColor = Color.Black
            ForeColor = Color.White
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        Public Property OcxState() As AxHost.State

        Public Property fullScreen() As Boolean

        Public Property URL() As String
            Get
                Return m_sURL
            End Get
            Set(ByVal value As String)
                m_sURL = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            TextRenderer.DrawText(e.Graphics, "[" & m_sURL & "]", Font, ClientRectangle, ForeColor, _
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
