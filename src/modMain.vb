''' <summary>
''' The program's globals and its start: Sub Main reads the database location, creates the data
''' services and runs the main form.
''' </summary>
Module modMain

    Public Class AppConsts
        Public ReadOnly AppName As String = "自学成才"
        Public ReadOnly MsgCaption As String = "自学成才-软件技能训练平台"
        ' Indexes into frmMain's ImageList4; image 0 is the icon of the root nodes.
        Public ReadOnly ImageIndexBranch As Integer = 1
        Public ReadOnly SelectedImageIndexBranch As Integer = 2
        Public ReadOnly ImageIndexLeaf As Integer = 3
        Public ReadOnly SelectedImageIndexLeaf As Integer = 3
    End Class

    Public g_myAppConsts As New AppConsts
    Public g_sDbLocation As String
    Public CDataSvcs As CDataServices
    ''' <summary>The uid of the lesson that ShowRecord shows last.</summary>
    Public g_ID As Integer
    ''' <summary>True when frmAddNode closed with a new outline item.</summary>
    Public g_bOk As Boolean

    Public Sub Main()
        g_sDbLocation = GetSetting(g_myAppConsts.AppName, "Database", "Location", _
                                   My.Application.Info.DirectoryPath & "\data\course.mdb")
        CDataSvcs = New CDataServices()
        Application.Run(New frmMain)
    End Sub

End Module
