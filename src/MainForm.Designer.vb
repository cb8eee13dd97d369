<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.TextBoxResult = New System.Windows.Forms.TextBox()
        Me.TextBoxNumber1 = New System.Windows.Forms.TextBox()
        Me.TextBoxNumber2 = New System.Windows.Forms.TextBox()
        Me.ListBoxResult = New System.Windows.Forms.ListBox()
        Me.Submit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BNSetting = New System.Windows.Forms.Button()
        Me.BNStart = New System.Windows.Forms.Button()
        Me.TimerTest = New System.Windows.Forms.Timer(Me.components)
        Me.LableEqual = New System.Windows.Forms.Label()
        Me.LabelMethod = New System.Windows.Forms.Label()
        Me.Labeltime = New System.Windows.Forms.Label()
        Me.LabelLevelCount = New System.Windows.Forms.Label()
        Me.LabelRightCount = New System.Windows.Forms.Label()
        Me.labelDoCount = New System.Windows.Forms.Label()
        Me.LabelRightRate = New System.Windows.Forms.Label()
        Me.BNFinish = New System.Windows.Forms.Button()
        Me.group1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.group1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxResult
        '
        Me.TextBoxResult.Enabled = False
        Me.TextBoxResult.Font = New System.Drawing.Font("宋体", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxResult.Location = New System.Drawing.Point(504, 68)
        Me.TextBoxResult.MaxLength = 3
        Me.TextBoxResult.Name = "TextBoxResult"
        Me.TextBoxResult.Size = New System.Drawing.Size(105, 71)
        Me.TextBoxResult.TabIndex = 0
        Me.TextBoxResult.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNumber1
        '
        Me.TextBoxNumber1.BackColor = System.Drawing.Color.White
        Me.TextBoxNumber1.Font = New System.Drawing.Font("宋体", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxNumber1.Location = New System.Drawing.Point(129, 69)
        Me.TextBoxNumber1.MaxLength = 3
        Me.TextBoxNumber1.Name = "TextBoxNumber1"
        Me.TextBoxNumber1.ReadOnly = True
        Me.TextBoxNumber1.Size = New System.Drawing.Size(122, 71)
        Me.TextBoxNumber1.TabIndex = 0
        Me.TextBoxNumber1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxNumber2
        '
        Me.TextBoxNumber2.BackColor = System.Drawing.Color.White
        Me.TextBoxNumber2.Font = New System.Drawing.Font("宋体", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxNumber2.Location = New System.Drawing.Point(308, 69)
        Me.TextBoxNumber2.MaxLength = 3
        Me.TextBoxNumber2.Name = "TextBoxNumber2"
        Me.TextBoxNumber2.ReadOnly = True
        Me.TextBoxNumber2.Size = New System.Drawing.Size(119, 71)
        Me.TextBoxNumber2.TabIndex = 0
        Me.TextBoxNumber2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListBoxResult
        '
        Me.ListBoxResult.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBoxResult.FormattingEnabled = True
        Me.ListBoxResult.ItemHeight = 33
        Me.ListBoxResult.Location = New System.Drawing.Point(129, 156)
        Me.ListBoxResult.Name = "ListBoxResult"
        Me.ListBoxResult.Size = New System.Drawing.Size(578, 235)
        Me.ListBoxResult.TabIndex = 1
        '
        'Submit
        '
        Me.Submit.Enabled = False
        Me.Submit.Font = New System.Drawing.Font("楷体_GB2312", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Submit.Location = New System.Drawing.Point(615, 68)
        Me.Submit.Name = "Submit"
        Me.Submit.Size = New System.Drawing.Size(92, 71)
        Me.Submit.TabIndex = 2
        Me.Submit.Text = "确定"
        Me.Submit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(125, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "用时:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(383, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "剩余题量"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(132, 406)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "正确题目"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(564, 405)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "正确率"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(355, 406)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "已做题"
        '
        'BNSetting
        '
        Me.BNSetting.Font = New System.Drawing.Font("楷体_GB2312", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BNSetting.Location = New System.Drawing.Point(13, 24)
        Me.BNSetting.Name = "BNSetting"
        Me.BNSetting.Size = New System.Drawing.Size(93, 54)
        Me.BNSetting.TabIndex = 4
        Me.BNSetting.Text = "设置"
        Me.BNSetting.UseVisualStyleBackColor = True
        '
        'BNStart
        '
        Me.BNStart.Font = New System.Drawing.Font("楷体_GB2312", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BNStart.Location = New System.Drawing.Point(13, 84)
        Me.BNStart.Name = "BNStart"
        Me.BNStart.Size = New System.Drawing.Size(93, 56)
        Me.BNStart.TabIndex = 4
        Me.BNStart.Text = "开始"
        Me.BNStart.UseVisualStyleBackColor = True
        '
        'TimerTest
        '
        Me.TimerTest.Interval = 1000
        '
        'LableEqual
        '
        Me.LableEqual.AutoSize = True
        Me.LableEqual.BackColor = System.Drawing.Color.White
        Me.LableEqual.Font = New System.Drawing.Font("宋体", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LableEqual.Location = New System.Drawing.Point(433, 84)
        Me.LableEqual.Name = "LableEqual"
        Me.LableEqual.Size = New System.Drawing.Size(69, 48)
        Me.LableEqual.TabIndex = 3
        Me.LableEqual.Text = "＝"
        '
        'LabelMethod
        '
        Me.LabelMethod.AutoSize = True
        Me.LabelMethod.BackColor = System.Drawing.Color.White
        Me.LabelMethod.Font = New System.Drawing.Font("宋体", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelMethod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMethod.Location = New System.Drawing.Point(248, 84)
        Me.LabelMethod.Name = "LabelMethod"
        Me.LabelMethod.Size = New System.Drawing.Size(69, 48)
        Me.LabelMethod.TabIndex = 3
        Me.LabelMethod.Text = "＋"
        Me.LabelMethod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeltime
        '
        Me.Labeltime.AutoSize = True
        Me.Labeltime.BackColor = System.Drawing.Color.White
        Me.Labeltime.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Labeltime.ForeColor = System.Drawing.Color.Red
        Me.Labeltime.Location = New System.Drawing.Point(190, 20)
        Me.Labeltime.Name = "Labeltime"
        Me.Labeltime.Size = New System.Drawing.Size(97, 20)
        Me.Labeltime.TabIndex = 3
        Me.Labeltime.Text = "00:00:00"
        '
        'LabelLevelCount
        '
        Me.LabelLevelCount.AutoSize = True
        Me.LabelLevelCount.BackColor = System.Drawing.Color.Transparent
        Me.LabelLevelCount.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelLevelCount.ForeColor = System.Drawing.Color.Red
        Me.LabelLevelCount.Location = New System.Drawing.Point(491, 20)
        Me.LabelLevelCount.Name = "LabelLevelCount"
        Me.LabelLevelCount.Size = New System.Drawing.Size(42, 20)
        Me.LabelLevelCount.TabIndex = 3
        Me.LabelLevelCount.Text = "100"
        '
        'LabelRightCount
        '
        Me.LabelRightCount.AutoSize = True
        Me.LabelRightCount.BackColor = System.Drawing.Color.Transparent
        Me.LabelRightCount.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelRightCount.ForeColor = System.Drawing.Color.Red
        Me.LabelRightCount.Location = New System.Drawing.Point(231, 406)
        Me.LabelRightCount.Name = "LabelRightCount"
        Me.LabelRightCount.Size = New System.Drawing.Size(20, 20)
        Me.LabelRightCount.TabIndex = 3
        Me.LabelRightCount.Text = "0"
        '
        'labelDoCount
        '
        Me.labelDoCount.AutoSize = True
        Me.labelDoCount.BackColor = System.Drawing.Color.Transparent
        Me.labelDoCount.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labelDoCount.ForeColor = System.Drawing.Color.Red
        Me.labelDoCount.Location = New System.Drawing.Point(437, 406)
        Me.labelDoCount.Name = "labelDoCount"
        Me.labelDoCount.Size = New System.Drawing.Size(20, 20)
        Me.labelDoCount.TabIndex = 3
        Me.labelDoCount.Text = "0"
        '
        'LabelRightRate
        '
        Me.LabelRightRate.AutoSize = True
        Me.LabelRightRate.BackColor = System.Drawing.Color.Transparent
        Me.LabelRightRate.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelRightRate.ForeColor = System.Drawing.Color.Red
        Me.LabelRightRate.Location = New System.Drawing.Point(642, 406)
        Me.LabelRightRate.Name = "LabelRightRate"
        Me.LabelRightRate.Size = New System.Drawing.Size(20, 20)
        Me.LabelRightRate.TabIndex = 3
        Me.LabelRightRate.Text = "0"
        '
        'BNFinish
        '
        Me.BNFinish.Enabled = False
        Me.BNFinish.Font = New System.Drawing.Font("楷体_GB2312", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BNFinish.Location = New System.Drawing.Point(13, 146)
        Me.BNFinish.Name = "BNFinish"
        Me.BNFinish.Size = New System.Drawing.Size(93, 56)
        Me.BNFinish.TabIndex = 4
        Me.BNFinish.Text = "完成"
        Me.BNFinish.UseVisualStyleBackColor = True
        '
        'group1
        '
        Me.group1.BackColor = System.Drawing.Color.White
        Me.group1.Controls.Add(Me.LinkLabel3)
        Me.group1.Controls.Add(Me.LinkLabel2)
        Me.group1.Controls.Add(Me.LinkLabel1)
        Me.group1.Controls.Add(Me.Label6)
        Me.group1.Location = New System.Drawing.Point(12, 208)
        Me.group1.Name = "group1"
        Me.group1.Size = New System.Drawing.Size(111, 218)
        Me.group1.TabIndex = 5
        Me.group1.TabStop = False
        Me.group1.Text = "说明"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(24, 197)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel3.TabIndex = 1
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "给我发信"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(24, 175)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(47, 12)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "QQ 在线"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(24, 154)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "我的博客"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Location = New System.Drawing.Point(11, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 129)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "    本程序旨在为身边几个小辈以及未来的孩子编写的，虽没什么技术含量，但借此希望他们学习进步，健康快乐；为快速答题，按回车即自动点击确定"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("宋体", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(18, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(601, 247)
        Me.Label7.TabIndex = 3
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(955, 435)
        Me.Controls.Add(Me.TextBoxNumber1)
        Me.Controls.Add(Me.TextBoxNumber2)
        Me.Controls.Add(Me.group1)
        Me.Controls.Add(Me.BNFinish)
        Me.Controls.Add(Me.BNStart)
        Me.Controls.Add(Me.BNSetting)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelLevelCount)
        Me.Controls.Add(Me.LabelRightRate)
        Me.Controls.Add(Me.labelDoCount)
        Me.Controls.Add(Me.LabelRightCount)
        Me.Controls.Add(Me.Labeltime)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Submit)
        Me.Controls.Add(Me.ListBoxResult)
        Me.Controls.Add(Me.TextBoxResult)
        Me.Controls.Add(Me.LabelMethod)
        Me.Controls.Add(Me.LableEqual)
        Me.Controls.Add(Me.Label7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数学四则运算测试"
        Me.group1.ResumeLayout(False)
        Me.group1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxResult As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxResult As System.Windows.Forms.ListBox
    Friend WithEvents Submit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BNSetting As System.Windows.Forms.Button
    Friend WithEvents BNStart As System.Windows.Forms.Button
    Friend WithEvents TimerTest As System.Windows.Forms.Timer
    Friend WithEvents LableEqual As System.Windows.Forms.Label
    Friend WithEvents LabelMethod As System.Windows.Forms.Label
    Friend WithEvents Labeltime As System.Windows.Forms.Label
    Friend WithEvents LabelLevelCount As System.Windows.Forms.Label
    Friend WithEvents LabelRightCount As System.Windows.Forms.Label
    Friend WithEvents labelDoCount As System.Windows.Forms.Label
    Friend WithEvents LabelRightRate As System.Windows.Forms.Label
    Friend WithEvents BNFinish As System.Windows.Forms.Button
    Friend WithEvents group1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
