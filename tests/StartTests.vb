''' <summary>The start, the exit and the toolbar's dialogs.</summary>
Public Class StartTests

    <Fact>
    Public Sub SubMainOpensTheOutlineAndLessonOne()
        ' The stored location is kept so the Finally can restore it. If there was none,
        ' GetSetting's default gives "" and the key is deleted again.
        Dim sOld As String = GetSetting(g_myAppConsts.AppName, "Database", "Location", "")
        SaveSetting(g_myAppConsts.AppName, "Database", "Location", MakeDatabase())
        Dim sRoots As String = "", sLesson As String = ""
        Try
            ' Main runs a message loop of its own, so it runs on a separate STA thread. The checks
            ' are made only after the thread has ended.
            OnOwnThread(Sub()
                            ' The form is answered only once Label1 reads "1", the same change
                            ' StartMain waits for.
                            WhenShown(Function(f) TypeOf f Is frmMain AndAlso CType(f, frmMain).Label1.Text = "1", _
                                      Sub(f)
                                          Dim fMain As frmMain = CType(f, frmMain)
                                          ' Each root is written as its text followed by its child
                                          ' count, for example "C# 程序设计3".
                                          sRoots = String.Join("|", fMain.oTv.Nodes.Cast(Of TreeNode).Select(Function(tn) tn.Text & tn.Nodes.Count))
                                          sLesson = fMain.labTaskName.Text & "|" & fMain.GroupBox2.Text
                                          ' Closing the main form ends the loop Main runs, which
                                          ' lets the thread finish.
                                          fMain.Close()
                                      End Sub)
                            modMain.Main()
                        End Sub)
        Finally
            If sOld = "" Then
                DeleteSetting(g_myAppConsts.AppName, "Database", "Location")
            Else
                SaveSetting(g_myAppConsts.AppName, "Database", "Location", sOld)
            End If
        End Try
        Assert.Equal("C# 程序设计3|VB.NET 窗体编程2", sRoots)
        Assert.Equal("C# 程序设计入门|C# 程序设计", sLesson)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' Starting at -1 means that if the count is never read, the assertion fails rather than
        ' passes.
        Dim iOpen As Integer = -1
        ' The exit runs on its own thread because Application.Exit ends every later message loop
        ' on the thread that calls it.
        OnOwnThread(Sub()
                        Dim f As frmMain = StartMain()
                        Click(f, "btnClose")
                        ' Once btnClose has run, no form of that thread may still be open.
                        iOpen = Application.OpenForms.Count
                    End Sub)
        Assert.Equal(0, iOpen)
    End Sub

    <Fact>
    Public Sub ExpandAllIsEnabledAndSaveFollowsTheSelection()
        Dim f As frmMain = StartMain()
        Assert.True(f.btnExpandAll.Enabled)
        ' Save is expected to be off until a node is selected, and off again once the reload
        ' clears the selection.
        Assert.False(f.btnSave.Enabled)
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 2)
        Assert.True(f.btnSave.Enabled)
        Click(f, "btnReload")
        Assert.True(f.btnExpandAll.Enabled)
        Assert.False(f.btnSave.Enabled)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AboutOpensAndClosesOnItsButton()
        Dim f As frmMain = StartMain()
        Dim sName As String = Nothing
        WhenShown(Function(x) TypeOf x Is frmAbout, Sub(x)
                                                         sName = CType(x, frmAbout).labName.Text
                                                         ClickButton(x, "确定")
                                                     End Sub)
        Click(f, "btnA")
        ' The About form is expected to show the program's message caption as its name, and to be
        ' closed by its 确定 button.
        Assert.Equal(g_myAppConsts.MsgCaption, sName)
        Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(x) TypeOf x Is frmAbout))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpPage()
        Dim f As frmMain = StartMain()
        Click(f, "btnHelp")
        ' Single requires exactly one frmHelp to be open. Click has already returned with it open,
        ' so the test disposes it itself.
        Dim fHelp As frmHelp = Application.OpenForms.OfType(Of frmHelp).Single()
        Assert.True(fHelp.Visible)
        Assert.True(File.Exists(Path.Combine(Environment.CurrentDirectory, "help.mht")))
        fHelp.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub FaqWizardWalksItsStepsAndCloses()
        Dim f As frmMain = StartMain()
        Dim sLast As String = "", sBack As String = ""
        WhenShown(Function(x) TypeOf x Is frmFAQ, _
                  Sub(x)
                      Dim fFaq As frmFAQ = CType(x, frmFAQ)
                      ' Nine Next clicks are expected to reach FinishStep1 and its Label10.
                      For i As Integer = 1 To 9
                          ClickButton(fFaq, "下一步 >")
                      Next
                      sLast = fFaq.FinishStep1.Visible & "|" & fFaq.Label10.Visible
                      ' Back from the finish step should show IntermediateStep8 and hide the
                      ' finish step. Next then returns to the finish step, whose 结束 closes the
                      ' wizard.
                      ClickButton(fFaq, "< 上一步")
                      sBack = fFaq.IntermediateStep8.Visible & "|" & fFaq.FinishStep1.Visible
                      ClickButton(fFaq, "下一步 >")
                      ClickButton(fFaq, "结束")
                  End Sub)
        Click(f, "btnFAQ")
        Assert.Equal("True|True", sLast)
        Assert.Equal("True|False", sBack)
        Assert.False(Application.OpenForms.OfType(Of frmFAQ).Any(Function(x) x.Visible))

        ' The wizard is opened a second time and left through 退出 this time, which must also hide
        ' it.
        WhenShown(Function(x) TypeOf x Is frmFAQ AndAlso x.Visible, Sub(x) ClickButton(x, "退出"))
        Click(f, "btnFAQ")
        Assert.False(Application.OpenForms.OfType(Of frmFAQ).Any(Function(x) x.Visible))
        f.Dispose()
    End Sub
End Class
