''' <summary>Showing a lesson, saving its notes, and the panes of the 学习内容 and 学习笔记 tabs.</summary>
Public Class LessonTests

    ''' <summary>
    ''' StartMain builds a new database from course.sql on every call, so the UPDATE below changes
    ''' only this test's copy. The moved demo.rtf is shared with later tests, which is why the
    ''' Finally puts it back.
    ''' </summary>
    <Fact>
    Public Sub SelectingALessonShowsIt()
        Dim f As frmMain = StartMain()
        Using oConn As New SqliteConnection("Data Source=" & g_sDbLocation & ";Version=3")
            oConn.Open()
            ' Blanking the name of record 4 lets the test check what a null sName gives. GroupBox2
            ' is expected to show a single space, while labTaskName still shows the lesson's
            ' title.
            Using oCmd As New SqliteCommand("UPDATE CourseX SET sName = NULL WHERE uid = 4", oConn)
                oCmd.ExecuteNonQuery()
            End Using
        End Using
        ' Setting SelectedNode from code is expected to load the lesson as a user's selection
        ' does. FindNode matches on the node's Tag as a string, so 4 finds the record with uid 4.
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 4)
        Assert.Equal("第三课 循环语句", f.labTaskName.Text)
        Assert.Equal(" ", f.GroupBox2.Text)
        Assert.Contains("for (int i = 1;", f.rtfTask.RichTextBox.Text)
        Assert.Contains("技术说明", f.rtfTech.RichTextBox.Text)
        Assert.Contains("技术说明", f.rtfTemp.RichTextBox.Text)
        ' Or does not short-circuit on Booleans, so both players are read. Neither may be visible
        ' for a lesson without media.
        Assert.False(f.AxWindowsMediaPlayer1.Visible Or f.AxWindowsMediaPlayer2.Visible)

        ' Lesson 3 is expected to show the placeholder text in rtfTask, its name in GroupBox2, and
        ' its video in the first player only.
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 3)
        Assert.Equal("此处 无内容.", f.rtfTask.RichTextBox.Text)
        Assert.Equal("条件语句", f.GroupBox2.Text)
        Assert.True(f.AxWindowsMediaPlayer1.Visible)
        Assert.Equal("video/if.avi", f.AxWindowsMediaPlayer1.URL)
        Assert.False(f.AxWindowsMediaPlayer2.Visible)

        ' A lesson with no saved notes whose demo.rtf is missing says why it is not shown.
        File.Move("data/demo.rtf", "data/demo.rtf.gone")
        Try
            ' The answer is armed before the selection. If the message box is modal, the selection
            ' only returns once the timer inside its loop has clicked OK.
            Dim sMessage As Func(Of String) = AnswerMessage("OK")
            f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 2)
            ' The function reads the text captured while the box was open. It stays Nothing if no
            ' box appeared.
            Assert.Contains("demo.rtf", sMessage())
        Finally
            File.Move("data/demo.rtf.gone", "data/demo.rtf")
        End Try
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SavingTheNotesWritesTheRecord()
        Dim f As frmMain = StartMain()
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 2)
        f.rtfTask.RichTextBox.Text = "学习任务：if (a) { 输出 }"
        f.rtfTemp.RichTextBox.Text = "我的笔记"
        f.txtMedia_B.Text = "video/int.avi"
        ' frmDemo is answered by a timer armed before the click, because Click does not return
        ' while that form is waiting.
        Dim sMessage As Func(Of String) = AnswerDemo()
        Click(f, "btnSave")
        Assert.Equal("保存完毕！", sMessage())

        ' The reload rereads the database. Selecting lesson 3 and then lesson 2 makes lesson 2
        ' load from its saved record rather than from the edited boxes.
        Click(f, "btnReload")
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 3)
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 2)
        ' Trim compares only the text itself, not whitespace around it after the rich text round
        ' trip.
        Assert.Equal("学习任务：if (a) { 输出 }", f.rtfTask.RichTextBox.Text.Trim())
        Assert.Equal("我的笔记", f.rtfTemp.RichTextBox.Text.Trim())
        ' The path typed into txtMedia_B is expected back as the second player's URL.
        Assert.True(f.AxWindowsMediaPlayer2.Visible)
        Assert.Equal("video/int.avi", f.AxWindowsMediaPlayer2.URL)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AFailedSaveShowsTheErrorText()
        Dim f As frmMain = StartMain()
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 2)
        ' With the database file moved away the save cannot succeed. The file is not restored,
        ' since the next StartMain makes a new one.
        File.Move(g_sDbLocation, g_sDbLocation & ".gone")
        Dim sMessage As Func(Of String) = AnswerDemo()
        Click(f, "btnSave")
        ' The expected text is the fixed message frmDemo shows after a failed save, even though
        ' the cause here is a missing file.
        Assert.Equal("内存过低，或者内容太多，请重新保存内容！", sMessage())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub MoreNotesShowsTheNotesAndTheMedia()
        Dim f As frmMain = StartMain()
        Dim sShown As String = ""
        ' WhenShown answers frmKey from inside its modal loop: the handler records what the form
        ' shows, then presses 关闭.
        WhenShown(Function(x) TypeOf x Is frmKey, _
                  Sub(x)
                      Dim fKey As frmKey = CType(x, frmKey)
                      ' Booleans joined with & become "True" or "False". A row height of 10 goes
                      ' with the hidden player for the first lesson.
                      sShown = fKey.rtfKey.RichTextBox.Text.Contains("技术说明") & "|" & fKey.AxWindowsMediaPlayer1.Visible & "|" & fKey.TableLayoutPanel1.RowStyles(1).Height
                      ClickButton(fKey, "关闭")
                  End Sub)
        f.btnKey.PerformClick()
        Assert.Equal("True|False|10", sShown)
        ' After frmKey closes, the main form is expected to be enabled again.
        Assert.True(f.Enabled)

        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 3)
        ' A second WhenShown is needed because the first timer disposed itself after answering
        ' once.
        WhenShown(Function(x) TypeOf x Is frmKey, _
                  Sub(x)
                      Dim fKey As frmKey = CType(x, frmKey)
                      sShown = fKey.AxWindowsMediaPlayer1.Visible & "|" & fKey.AxWindowsMediaPlayer1.URL
                      ClickButton(fKey, "关闭")
                  End Sub)
        f.btnKey.PerformClick()
        Assert.Equal("True|video/if-key.avi", sShown)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub CtrlCInTheTechnicalNotesCopiesTheSelection()
        Dim f As frmMain = StartMain()
        ' Putting "before" on the clipboard first means a copy left over from earlier cannot
        ' satisfy the check.
        Clipboard.SetText("before")
        f.rtfTech.RichTextBox.Select(0, 4)
        ' Invoking the protected OnKeyDown by reflection raises the box's KeyDown handlers with
        ' the KeyData of Ctrl+C, without a real keystroke.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(f.rtfTech.RichTextBox, New Object() {New KeyEventArgs(Keys.Control Or Keys.C)})
        ' The first four characters of the technical notes are 技术说明, the four that Select(0, 4)
        ' took.
        Assert.Equal("技术说明", Clipboard.GetText())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub EnteringAPlayerAsksForFullScreen()
        Dim f As frmMain = StartMain()
        ' Lesson 3 is chosen because it is the one that shows the first player with a video.
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 3)
        f.AxWindowsMediaPlayer1.Focus()
        ' DoEvents lets the focus messages be handled before fullScreen is read.
        Application.DoEvents()
        Assert.True(f.AxWindowsMediaPlayer1.fullScreen)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TheNotesToolbarFormatsAndStamps()
        Dim f As frmMain = StartMain()
        ' The notes tab is selected first so that rtfTemp and its toolbar are on screen.
        f.FaTabStrip1.SelectedItem = f.FaTabStripItem3
        Dim oBox As RichTextBox = f.rtfTemp.RichTextBox
        oBox.Select(0, 4)
        f.rtfTemp.Toolbar.Items.Cast(Of ToolStripItem).First(Function(x) x.Text = "粗体").PerformClick()
        Assert.True(oBox.SelectionFont.Bold)
        ' With the caret at the end, the stamp is expected to be appended after the text. It
        ' should end with today's date in the en-US long pattern (weekday, month name, day and
        ' year).
        oBox.Select(oBox.TextLength, 0)
        f.rtfTemp.Toolbar.Items.Cast(Of ToolStripItem).First(Function(x) x.Text = "图章").PerformClick()
        Assert.EndsWith(Date.Now.ToString("D", Globalization.CultureInfo.GetCultureInfo("en-US")), oBox.Text.TrimEnd())
        f.Dispose()
    End Sub
End Class
