' Stand-in for RichTextBoxExtended, an outside control: a RichTextBox under a toolbar whose
' buttons open, save and format the text.
Namespace RichTextBoxExtended

    Public Enum StampActions
        EditedBy
        EnglishDate
    End Enum

    ''' <summary>
    ''' Mono's RichTextBox writes a character past ASCII in its Rtf as \' and the character's hex
    ''' code (\'5B66), which RTF reads as a one-byte escape, and drops such a character that stands
    ''' as it is in an RTF string it is given. This Rtf passes every such character as \uN? both ways.
    ''' In text that holds a backslash or a brace, Mono also doubles the backslash of some of those
    ''' escapes (\\'8F93) and leaves some braces bare; the getter reads the first as the character
    ''' and escapes the second, since the body Mono writes holds no groups.
    ''' </summary>
    Public Class UnicodeRichTextBox
        Inherits RichTextBox

        Public Shadows Property Rtf() As String
            Get
                Dim sRtf As String = MyBase.Rtf
                ' The getter pairs each \' escape in Mono's RTF with the next character of Text
                ' above 127, so it needs Mono to write those escapes in the order of Text; Hex
                ' gives uppercase digits with no padding, as in \'5B66 for code 23398.
                Dim colWide As New Queue(Of Char)(Text.Where(Function(c) AscW(c) > 127))
                Dim iBody As Integer = sRtf.IndexOf("\pard")
                Dim iEnd As Integer = sRtf.LastIndexOf("}"c)
                Dim sb As New StringBuilder()
                Dim i As Integer = 0
                Do While i < sRtf.Length
                    Dim sHex As String = If(colWide.Count = 0, Nothing, "\'" & Hex(AscW(colWide.Peek())))
                    ' iDouble is 1 where Mono doubled the backslash (\\'8F93), so the escape is
                    ' matched one character on and both backslashes are dropped along with it.
                    Dim iDouble As Integer = If(String.CompareOrdinal(sRtf, i, "\\", 0, 2) = 0, 1, 0)
                    If sHex IsNot Nothing AndAlso String.CompareOrdinal(sRtf, i + iDouble, sHex, 0, sHex.Length) = 0 Then
                        sb.Append(colWide.Dequeue())
                        i += iDouble + sHex.Length
                    Else
                        ' A backslash takes the next character with it; a brace left on its own in the body is text.
                        Dim iTake As Integer = Math.Min(If(sRtf(i) = "\"c, 2, 1), sRtf.Length - i)
                        ' Only braces after the first \pard and before the last brace are escaped,
                        ' so the header's groups and the closing brace of the document stay as
                        ' RTF.
                        If (sRtf(i) = "{"c OrElse sRtf(i) = "}"c) AndAlso i > iBody AndAlso i < iEnd Then sb.Append("\"c)
                        sb.Append(sRtf, i, iTake)
                        i += iTake
                    End If
                Loop
                Return Escape(sb.ToString())
            End Get
            Set(ByVal value As String)
                MyBase.Rtf = Escape(value)
            End Set
        End Property

        Private Shared Function Escape(ByVal sRtf As String) As String
            Dim sb As New StringBuilder()
            For Each c As Char In sRtf
                Dim iCode As Integer = AscW(c)
                sb.Append(If(iCode > 127, "\u" & If(iCode > 32767, iCode - 65536, iCode) & "?", c))
            Next
            Return sb.ToString()
        End Function
    End Class

    Public Class RichTextBoxExtended
        Inherits UserControl

        Private ReadOnly m_colButtons As New Dictionary(Of String, ToolStripButton)

        Public Sub New()
            RichTextBox = New UnicodeRichTextBox()
            RichTextBox.Dock = DockStyle.Fill
            Toolbar = New ToolStrip()
            Toolbar.Dock = DockStyle.Top
            Toolbar.GripStyle = ToolStripGripStyle.Hidden
            Controls.Add(RichTextBox)
            Controls.Add(Toolbar)
            AddButton("Open", "打开", AddressOf OpenFile)
            AddButton("Save", "保存", AddressOf SaveFile)
            AddButton("Cut", "剪切", Sub() RichTextBox.Cut())
            AddButton("Copy", "复制", Sub() RichTextBox.Copy())
            AddButton("Paste", "粘贴", Sub() RichTextBox.Paste())
            AddButton("Undo", "撤销", Sub() RichTextBox.Undo())
            AddButton("Redo", "重做", Sub() RichTextBox.Redo())
            AddButton("Bold", "粗体", Sub() ToggleStyle(FontStyle.Bold))
            AddButton("Italic", "斜体", Sub() ToggleStyle(FontStyle.Italic))
            AddButton("Underline", "下划线", Sub() ToggleStyle(FontStyle.Underline))
            AddButton("Strikeout", "删除线", Sub() ToggleStyle(FontStyle.Strikeout))
            AddButton("LeftJustify", "左对齐", Sub() RichTextBox.SelectionAlignment = HorizontalAlignment.Left)
            AddButton("CenterJustify", "居中", Sub() RichTextBox.SelectionAlignment = HorizontalAlignment.Center)
            AddButton("RightJustify", "右对齐", Sub() RichTextBox.SelectionAlignment = HorizontalAlignment.Right)
            AddButton("Bullet", "项目符号", Sub() RichTextBox.SelectionBullet = Not RichTextBox.SelectionBullet)
            AddButton("Colors", "颜色", AddressOf PickColor)
            AddButton("Font", "字体", AddressOf PickFont)
            AddButton("Stamp", "图章", AddressOf InsertStamp)
            ' A key pressed in the text is this control's own KeyDown too.
            AddHandler RichTextBox.KeyDown, Sub(sender As Object, e As KeyEventArgs) OnKeyDown(e)
        End Sub

        Public ReadOnly Property RichTextBox() As UnicodeRichTextBox
        Public ReadOnly Property Toolbar() As ToolStrip
        Public Property StampAction() As StampActions
        Public Property StampColor() As Color = Color.Blue

        Private Sub AddButton(ByVal sName As String, ByVal sText As String, ByVal oAction As Action)
            Dim btn As New ToolStripButton(sText)
            btn.Name = "btn" & sName
            AddHandler btn.Click, Sub() oAction()
            m_colButtons(sName) = btn
            Toolbar.Items.Add(btn)
        End Sub

        Private Sub ShowButton(ByVal sName As String, ByVal bShow As Boolean)
            m_colButtons(sName).Visible = bShow
        End Sub

        Private Sub ToggleStyle(ByVal eStyle As FontStyle)
            Dim oFont As Font = RichTextBox.SelectionFont
            If oFont Is Nothing Then oFont = RichTextBox.Font
            RichTextBox.SelectionFont = New Font(oFont, oFont.Style Xor eStyle)
        End Sub

        Private Sub OpenFile()
            Using dlg As New OpenFileDialog()
                dlg.Filter = "RTF (*.rtf)|*.rtf|*.*|*.*"
                If dlg.ShowDialog() = DialogResult.OK Then RichTextBox.Rtf = File.ReadAllText(dlg.FileName)
            End Using
        End Sub

        Private Sub SaveFile()
            Using dlg As New SaveFileDialog()
                dlg.Filter = "RTF (*.rtf)|*.rtf"
                If dlg.ShowDialog() = DialogResult.OK Then File.WriteAllText(dlg.FileName, RichTextBox.Rtf)
            End Using
        End Sub

        Private Sub PickColor()
            Using dlg As New ColorDialog()
                dlg.Color = RichTextBox.SelectionColor
                If dlg.ShowDialog() = DialogResult.OK Then RichTextBox.SelectionColor = dlg.Color
            End Using
        End Sub

        Private Sub PickFont()
            Using dlg As New FontDialog()
                dlg.Font = RichTextBox.SelectionFont
                If dlg.ShowDialog() = DialogResult.OK Then RichTextBox.SelectionFont = dlg.Font
            End Using
        End Sub

        ''' <summary>Inserts what StampAction names at the caret, in StampColor.</summary>
        Private Sub InsertStamp()
            Dim dtNow As Date = Date.Now
            Dim sStamp As String
            If StampAction = StampActions.EditedBy Then
                sStamp = "Edited by " & Environment.UserName & " on " & dtNow.ToString(Globalization.CultureInfo.GetCultureInfo("en-US"))
            Else
                sStamp = dtNow.ToString("D", Globalization.CultureInfo.GetCultureInfo("en-US"))
            End If
            RichTextBox.SelectionColor = StampColor
            RichTextBox.SelectedText = sStamp
        End Sub

        Public Property DetectURLs() As Boolean
            Get
                Return RichTextBox.DetectUrls
            End Get
            Set(ByVal value As Boolean)
                RichTextBox.DetectUrls = value
            End Set
        End Property

        Public Property AcceptsTab() As Boolean
            Get
                Return RichTextBox.AcceptsTab
            End Get
            Set(ByVal value As Boolean)
                RichTextBox.AcceptsTab = value
            End Set
        End Property

        Public Property AutoWordSelection() As Boolean
            Get
                Return RichTextBox.AutoWordSelection
            End Get
            Set(ByVal value As Boolean)
                RichTextBox.AutoWordSelection = value
            End Set
        End Property

        Public WriteOnly Property ShowOpen() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Open", value)
            End Set
        End Property

        Public WriteOnly Property ShowSave() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Save", value)
            End Set
        End Property

        Public WriteOnly Property ShowCut() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Cut", value)
            End Set
        End Property

        Public WriteOnly Property ShowCopy() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Copy", value)
            End Set
        End Property

        Public WriteOnly Property ShowPaste() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Paste", value)
            End Set
        End Property

        Public WriteOnly Property ShowUndo() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Undo", value)
            End Set
        End Property

        Public WriteOnly Property ShowRedo() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Redo", value)
            End Set
        End Property

        Public WriteOnly Property ShowBold() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Bold", value)
            End Set
        End Property

        Public WriteOnly Property ShowItalic() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Italic", value)
            End Set
        End Property

        Public WriteOnly Property ShowUnderline() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Underline", value)
            End Set
        End Property

        Public WriteOnly Property ShowStrikeout() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Strikeout", value)
            End Set
        End Property

        Public WriteOnly Property ShowLeftJustify() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("LeftJustify", value)
            End Set
        End Property

        Public WriteOnly Property ShowCenterJustify() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("CenterJustify", value)
            End Set
        End Property

        Public WriteOnly Property ShowRightJustify() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("RightJustify", value)
            End Set
        End Property

        Public WriteOnly Property ShowBullet() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Bullet", value)
            End Set
        End Property

        Public WriteOnly Property ShowColors() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Colors", value)
            End Set
        End Property

        Public WriteOnly Property ShowFont() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Font", value)
            End Set
        End Property

        Public WriteOnly Property ShowStamp() As Boolean
            Set(ByVal value As Boolean)
                ShowButton("Stamp", value)
            End Set
        End Property
    End Class

End Namespace
