<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFAQ
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFAQ))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.WizardControl1 = New WizardBase.WizardControl
        Me.StartStep1 = New WizardBase.StartStep
        Me.IntermediateStep1 = New WizardBase.IntermediateStep
        Me.Label1 = New System.Windows.Forms.Label
        Me.IntermediateStep2 = New WizardBase.IntermediateStep
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.IntermediateStep3 = New WizardBase.IntermediateStep
        Me.Label4 = New System.Windows.Forms.Label
        Me.IntermediateStep4 = New WizardBase.IntermediateStep
        Me.Label5 = New System.Windows.Forms.Label
        Me.IntermediateStep5 = New WizardBase.IntermediateStep
        Me.Label6 = New System.Windows.Forms.Label
        Me.IntermediateStep6 = New WizardBase.IntermediateStep
        Me.Label7 = New System.Windows.Forms.Label
        Me.IntermediateStep7 = New WizardBase.IntermediateStep
        Me.Label8 = New System.Windows.Forms.Label
        Me.IntermediateStep8 = New WizardBase.IntermediateStep
        Me.Label9 = New System.Windows.Forms.Label
        Me.FinishStep1 = New WizardBase.FinishStep
        Me.Label10 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.IntermediateStep1.SuspendLayout()
        Me.IntermediateStep2.SuspendLayout()
        Me.IntermediateStep3.SuspendLayout()
        Me.IntermediateStep4.SuspendLayout()
        Me.IntermediateStep5.SuspendLayout()
        Me.IntermediateStep6.SuspendLayout()
        Me.IntermediateStep7.SuspendLayout()
        Me.IntermediateStep8.SuspendLayout()
        Me.FinishStep1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.WizardControl1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.46231!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(559, 398)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'WizardControl1
        '
        Me.WizardControl1.BackButtonEnabled = False
        Me.WizardControl1.BackButtonText = "< 上一步"
        Me.WizardControl1.BackButtonVisible = True
        Me.WizardControl1.CancelButtonEnabled = True
        Me.WizardControl1.CancelButtonText = "退出"
        Me.WizardControl1.CancelButtonVisible = True
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishButtonText = "结束"
        Me.WizardControl1.HelpButtonEnabled = False
        Me.WizardControl1.HelpButtonText = "帮助"
        Me.WizardControl1.HelpButtonVisible = True
        Me.WizardControl1.Location = New System.Drawing.Point(3, 3)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextButtonEnabled = True
        Me.WizardControl1.NextButtonText = "下一步 >"
        Me.WizardControl1.NextButtonVisible = True
        Me.WizardControl1.Size = New System.Drawing.Size(553, 392)
        Me.WizardControl1.WizardSteps.Add(Me.StartStep1)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep1)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep2)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep3)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep4)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep5)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep6)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep7)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep8)
        Me.WizardControl1.WizardSteps.Add(Me.FinishStep1)
        '
        'StartStep1
        '
        Me.StartStep1.BindingImage = CType(resources.GetObject("StartStep1.BindingImage"), System.Drawing.Image)
        Me.StartStep1.Icon = CType(resources.GetObject("StartStep1.Icon"), System.Drawing.Image)
        Me.StartStep1.Name = "StartStep1"
        Me.StartStep1.Subtitle = "本向导将指导您对学习中的问题进行分析，并给出指导性意见和建议，请您仔细阅读每" & _
            "个步骤中的提示。"
        Me.StartStep1.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.StartStep1.Title = "欢迎使用【要点指导】向导"
        Me.StartStep1.TitleFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        '
        'IntermediateStep1
        '
        Me.IntermediateStep1.BackColor = System.Drawing.Color.White
        Me.IntermediateStep1.BindingImage = CType(resources.GetObject("IntermediateStep1.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep1.Controls.Add(Me.Label1)
        Me.IntermediateStep1.Name = "IntermediateStep1"
        Me.IntermediateStep1.Subtitle = "这里将提示您编程过程中经常遇到的问题，在后续步骤中将给予指导和解答。"
        Me.IntermediateStep1.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep1.Title = "编程过程中经常遇到的问题"
        Me.IntermediateStep1.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(108, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 208)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "请您注意以下问题：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1、【关键字的正确性】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2、【标识符或变量的正确性】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3、【表达式及语句块的正确性】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4、【系统类库使用的正确性】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5、【语法格式及规范的正确性】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6、【数据存储及格式的正确性】"
        '
        'IntermediateStep2
        '
        Me.IntermediateStep2.BackColor = System.Drawing.Color.White
        Me.IntermediateStep2.BindingImage = CType(resources.GetObject("IntermediateStep2.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep2.Controls.Add(Me.Label3)
        Me.IntermediateStep2.Controls.Add(Me.Label2)
        Me.IntermediateStep2.Name = "IntermediateStep2"
        Me.IntermediateStep2.Subtitle = "检查编程语言要求的关键字的内容"
        Me.IntermediateStep2.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep2.Title = "关键字的正确性."
        Me.IntermediateStep2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(95, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 48)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "string" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "System"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(48, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(483, 62)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "【关键字】是语言中固定的单词形式，不能拼写错误，包括大小写也要保持规定的格式。" & _
            "如果拼写错误，开发工具系统将提示您""无法找到或者没有定义""等信息。请注意颜色为蓝色的单词是否输入错误。例如：" & _
            ""
        '
        'IntermediateStep3
        '
        Me.IntermediateStep3.BackColor = System.Drawing.Color.White
        Me.IntermediateStep3.BindingImage = CType(resources.GetObject("IntermediateStep3.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep3.Controls.Add(Me.Label4)
        Me.IntermediateStep3.Name = "IntermediateStep3"
        Me.IntermediateStep3.Subtitle = "有关标识符或者自定义变量的检查"
        Me.IntermediateStep3.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep3.Title = "标识符或变量的正确性"
        Me.IntermediateStep3.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(65, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(454, 205)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'IntermediateStep4
        '
        Me.IntermediateStep4.BackColor = System.Drawing.Color.White
        Me.IntermediateStep4.BindingImage = CType(resources.GetObject("IntermediateStep4.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep4.Controls.Add(Me.Label5)
        Me.IntermediateStep4.Name = "IntermediateStep4"
        Me.IntermediateStep4.Subtitle = "有关表达式或语句块的常见问题"
        Me.IntermediateStep4.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep4.Title = "表达式及语句块的正确性"
        Me.IntermediateStep4.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(65, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(450, 198)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "表达式或语句块的错误主要是不符合语言规定的语法格式要求，也就是常说的语法定义规则。比如：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for(int i=0;i<100;i++)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "......" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "要求 for 后面有一个括号，其中输入循环条件，然后通过 { 和 } 把要循环执行的语句括起来，如" & _
            "果您丢失了括号 ( ) 或者 { }，则会出现错误。"
        '
        'IntermediateStep5
        '
        Me.IntermediateStep5.BackColor = System.Drawing.Color.White
        Me.IntermediateStep5.BindingImage = CType(resources.GetObject("IntermediateStep5.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep5.Controls.Add(Me.Label6)
        Me.IntermediateStep5.Name = "IntermediateStep5"
        Me.IntermediateStep5.Subtitle = "有关使用系统类库函数的问题"
        Me.IntermediateStep5.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep5.Title = "系统类库使用的正确性"
        Me.IntermediateStep5.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(44, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(474, 219)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "系统类库是系统提供的现成的命令和语句，不但要拼写正确，还要注意语法格式和使用的方法。" & _
            "如果使用不当，开发工具同样无法找到这个类库，也就无法理解你的意思了。比如：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有一个系统函数 sum(x,y)，用来计算 x,y 的和。该函数在系统类库 System.math 中，则在使用前" & _
            "，必须指明您要使用这个类库，可以根据具体语言中使用类库的语法命令来导入这个类库，然后再使用。"
        '
        'IntermediateStep6
        '
        Me.IntermediateStep6.BackColor = System.Drawing.Color.White
        Me.IntermediateStep6.BindingImage = CType(resources.GetObject("IntermediateStep6.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep6.Controls.Add(Me.Label7)
        Me.IntermediateStep6.Name = "IntermediateStep6"
        Me.IntermediateStep6.Subtitle = "有关语法格式的规定问题"
        Me.IntermediateStep6.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep6.Title = "语法格式及规范的正确性"
        Me.IntermediateStep6.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(65, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(459, 221)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'IntermediateStep7
        '
        Me.IntermediateStep7.BackColor = System.Drawing.Color.White
        Me.IntermediateStep7.BindingImage = CType(resources.GetObject("IntermediateStep7.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep7.Controls.Add(Me.Label8)
        Me.IntermediateStep7.Name = "IntermediateStep7"
        Me.IntermediateStep7.Subtitle = "有关数据库、文件等存储的问题"
        Me.IntermediateStep7.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep7.Title = "数据存储及格式的正确性"
        Me.IntermediateStep7.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(58, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(466, 234)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'IntermediateStep8
        '
        Me.IntermediateStep8.BackColor = System.Drawing.Color.White
        Me.IntermediateStep8.BindingImage = CType(resources.GetObject("IntermediateStep8.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep8.Controls.Add(Me.Label9)
        Me.IntermediateStep8.Name = "IntermediateStep8"
        Me.IntermediateStep8.Subtitle = "关于单词符号等拼写方法的问题"
        Me.IntermediateStep8.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep8.Title = "中文与英文的问题"
        Me.IntermediateStep8.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(57, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(458, 234)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "非常重要的问题是，您编写的代码尽量不要用中文汉字，虽然这是允许的，但不便于复杂系" & _
            "统的开发。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "另外，要特别注意标点符号问题，代码中的所有标点符号都是英文格式的，不允许中文格式的" & _
            "标点符号的出现，比如：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ( ) 不能写成 （）；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ' 不能写成 ’；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    " & _
            """"" 不能写成 """"；" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    string 不能写成 ｓｔｒｉｎｇ；"
        '
        'FinishStep1
        '
        Me.FinishStep1.BackgroundImage = CType(resources.GetObject("FinishStep1.BackgroundImage"), System.Drawing.Image)
        Me.FinishStep1.Controls.Add(Me.Label10)
        Me.FinishStep1.Name = "FinishStep1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("楷体_GB2312", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(124, 182)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(282, 20)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "更多内容请看学习系统的课程"
        '
        'frmFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.login_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(583, 422)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFAQ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "要领指导"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.IntermediateStep1.ResumeLayout(False)
        Me.IntermediateStep1.PerformLayout()
        Me.IntermediateStep2.ResumeLayout(False)
        Me.IntermediateStep2.PerformLayout()
        Me.IntermediateStep3.ResumeLayout(False)
        Me.IntermediateStep4.ResumeLayout(False)
        Me.IntermediateStep5.ResumeLayout(False)
        Me.IntermediateStep6.ResumeLayout(False)
        Me.IntermediateStep7.ResumeLayout(False)
        Me.IntermediateStep8.ResumeLayout(False)
        Me.FinishStep1.ResumeLayout(False)
        Me.FinishStep1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents WizardControl1 As WizardBase.WizardControl
    Friend WithEvents StartStep1 As WizardBase.StartStep
    Friend WithEvents IntermediateStep1 As WizardBase.IntermediateStep
    Friend WithEvents FinishStep1 As WizardBase.FinishStep
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IntermediateStep2 As WizardBase.IntermediateStep
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents IntermediateStep3 As WizardBase.IntermediateStep
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents IntermediateStep4 As WizardBase.IntermediateStep
    Friend WithEvents IntermediateStep5 As WizardBase.IntermediateStep
    Friend WithEvents IntermediateStep6 As WizardBase.IntermediateStep
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents IntermediateStep7 As WizardBase.IntermediateStep
    Friend WithEvents IntermediateStep8 As WizardBase.IntermediateStep
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
