Public Class StartTests

    <Fact>
    Public Sub SubMainOpensTheOutlineAndLessonOne()
        Dim sOld As String = GetSetting(g_myAppConsts.AppName, "Database", "Location", "")
        SaveSetting(g_myAppConsts.AppName, "Database", "Location", MakeDatabase())
        Dim sRoots As String = "", sLesson As String = ""
        Try
            OnOwnThread(Sub()
                            WhenShown(Function(f) TypeOf f Is frmMain AndAlso CType(f, frmMain).Label1.Text = "1", _
                                      Sub(f)
                                          Dim fMain As frmMain = CType(f, frmMain)
                                          sRoots = String.Join("|", fMain.oTv.Nodes.Cast(Of TreeNode).Select(Function(tn) tn.Text & tn.Nodes.Count))
                                          sLesson = fMain.labTaskName.Text & "|" & fMain.GroupBox2.Text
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
    Public Sub AboutOpensAndClosesOnItsButton()
        Dim f As frmMain = StartMain()
        Dim sName As String = Nothing
        WhenShown(Function(x) TypeOf x Is frmAbout, Sub(x)
                                                         sName = CType(x, frmAbout).labName.Text
                                                         ClickButton(x, "确定")
                                                     End Sub)
        Click(f, "btnA")
        Assert.Equal(g_myAppConsts.MsgCaption, sName)
        Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(x) TypeOf x Is frmAbout))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SavingTheNotesSaysSo()
        Dim f As frmMain = StartMain()
        f.oTv.SelectedNode = FindNode(f.oTv.Nodes, 2)
        Dim sMessage As String = Nothing
        WhenShown(Function(x) TypeOf x Is frmDemo, Sub(x)
                                                        sMessage = CType(x, frmDemo).labMessage.Text
                                                        ClickButton(x, "确定")
                                                    End Sub)
        Click(f, "btnSave")
        Assert.Equal("保存完毕！", sMessage)
        f.Dispose()
    End Sub
End Class
