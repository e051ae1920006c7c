''' <summary>
''' Starts the program on a fresh course database and answers its dialogs. The tests run on one
''' UI thread, one after another.
''' </summary>
Module TestHelpers

    ''' <summary>A new database file made from the shipped course.sql.</summary>
    Function MakeDatabase() As String
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "course-" & Guid.NewGuid().ToString("N") & ".mdb")
        Using oConn As New SqliteConnection("Data Source=" & sFile & ";Version=3")
            oConn.Open()
            Using oCmd As New SqliteCommand(File.ReadAllText("course.sql"), oConn)
                oCmd.ExecuteNonQuery()
            End Using
        End Using
        Return sFile
    End Function

    ''' <summary>Joins the data services and frmMain as Sub Main does, and waits for the first Activated.</summary>
    Function StartMain() As frmMain
        g_sDbLocation = MakeDatabase()
        CDataSvcs = New CDataServices()
        Dim f As New frmMain
        f.Show()
        WaitFor(Function() f.oTv.Nodes.Count > 0 AndAlso f.Label1.Text <> "Label1")
        Return f
    End Function

    Sub WaitFor(ByVal bCondition As Func(Of Boolean))
        Dim oWatch As Stopwatch = Stopwatch.StartNew()
        While Not bCondition()
            If oWatch.ElapsedMilliseconds > 10000 Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>When a form that fits appears, hands it to answer (from inside its modal loop).</summary>
    Sub WhenShown(ByVal bFits As Func(Of Form, Boolean), ByVal answer As Action(Of Form))
        Dim oTimer As New Timer()
        oTimer.Interval = 50
        AddHandler oTimer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If f.Visible AndAlso bFits(f) Then
                                            oTimer.Dispose()
                                            answer(f)
                                            Exit For
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
    End Sub

    ''' <summary>Answers the next message box with the button of that text and gives back its text.</summary>
    Function AnswerMessage(ByVal sButton As String) As Func(Of String)
        Dim sMessage As String = Nothing
        WhenShown(Function(f) f.GetType().Name = "MessageBoxForm", _
                  Sub(f)
                      sMessage = CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                      ClickButton(f, sButton)
                  End Sub)
        Return Function() sMessage
    End Function

    ''' <summary>Answers the next frmDemo with its OK button and gives back its message.</summary>
    Function AnswerDemo() As Func(Of String)
        Dim sMessage As String = Nothing
        WhenShown(Function(f) TypeOf f Is frmDemo, Sub(f)
                                                        sMessage = CType(f, frmDemo).labMessage.Text
                                                        ClickButton(f, "确定")
                                                    End Sub)
        Return Function() sMessage
    End Function

    ''' <summary>Types sText into the next InputBox and answers OK.</summary>
    Sub AnswerInput(ByVal sText As String)
        WhenShown(Function(f) f.GetType() Is GetType(Form) AndAlso f.Controls.OfType(Of TextBox).Any(), _
                  Sub(f)
                      f.Controls.OfType(Of TextBox).First().Text = sText
                      ClickButton(f, "OK")
                  End Sub)
    End Sub

    ''' <summary>Drags tnSource onto tnTarget (Nothing: onto empty space) through frmMain's drag handlers.</summary>
    Sub Drop(ByVal f As frmMain, ByVal tnSource As TreeNode, ByVal tnTarget As TreeNode)
        GetType(frmMain).GetField("m_tnSource", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, tnSource)
        Dim ptTarget As Drawing.Point = f.oTv.PointToScreen(If(tnTarget Is Nothing, New Drawing.Point(5, f.oTv.Height - 5), _
                                                                 New Drawing.Point(tnTarget.Bounds.X + 5, tnTarget.Bounds.Y + 5)))
        f.oTv_DragDrop(f.oTv, New DragEventArgs(New DataObject(tnSource), 0, ptTarget.X, ptTarget.Y, DragDropEffects.Move, DragDropEffects.Move))
    End Sub

    Sub ClickButton(ByVal oParent As Control, ByVal sText As String)
        For Each c As Control In oParent.Controls.Cast(Of Control)().ToArray()
            If TypeOf c Is Button AndAlso c.Text = sText Then
                CType(c, Button).PerformClick()
                Return
            End If
            ClickButton(c, sText)
        Next
    End Sub

    Function FindNode(ByVal oNodes As TreeNodeCollection, ByVal oUid As Object) As TreeNode
        For Each tn As TreeNode In oNodes
            If Not tn.Tag Is Nothing AndAlso tn.Tag.ToString = oUid.ToString Then Return tn
            Dim tnFound As TreeNode = FindNode(tn.Nodes, oUid)
            If Not tnFound Is Nothing Then Return tnFound
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs a start or an exit on a thread of its own: Application.Exit ends every later message
    ''' loop of the thread that called it.
    ''' </summary>
    Sub OnOwnThread(ByVal oAction As Threading.ThreadStart)
        Dim oError As Exception = Nothing
        Dim oThread As New Threading.Thread(Sub()
                                                Try
                                                    oAction()
                                                Catch ex As Exception
                                                    oError = ex
                                                End Try
                                            End Sub)
        oThread.SetApartmentState(Threading.ApartmentState.STA)
        oThread.Start()
        oThread.Join()
        If Not oError Is Nothing Then Throw New Exception(oError.Message, oError)
    End Sub

    ''' <summary>Clicks a toolbar button as the mouse does: the toolbar's ItemClicked, then the button's Click.</summary>
    Sub Click(ByVal f As frmMain, ByVal sItem As String)
        Dim oItem As ToolStripItem = f.ToolBar1.Items(sItem)
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(f.ToolBar1, New Object() {New ToolStripItemClickedEventArgs(oItem)})
        oItem.PerformClick()
        Application.DoEvents()
    End Sub

End Module
