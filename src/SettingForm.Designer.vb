<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingForm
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
        Me.CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.LabelMaxCount = New System.Windows.Forms.Label()
        Me.TextBoxMaxCount = New System.Windows.Forms.TextBox()
        Me.LabelBits = New System.Windows.Forms.Label()
        Me.ComboBoxBits = New System.Windows.Forms.ComboBox()
        Me.CheckBoxLimit = New System.Windows.Forms.CheckBox()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.TextBoxTime = New System.Windows.Forms.TextBox()
        Me.BNOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CheckBox0
        '
        Me.CheckBox0.AutoSize = True
        Me.CheckBox0.Location = New System.Drawing.Point(20, 20)
        Me.CheckBox0.Name = "CheckBox0"
        Me.CheckBox0.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox0.TabIndex = 0
        Me.CheckBox0.Text = "加法＋"
        Me.CheckBox0.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(90, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "减法－"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(160, 20)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "乘法×"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(230, 20)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "除法÷"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'LabelMaxCount
        '
        Me.LabelMaxCount.AutoSize = True
        Me.LabelMaxCount.Location = New System.Drawing.Point(18, 56)
        Me.LabelMaxCount.Name = "LabelMaxCount"
        Me.LabelMaxCount.Size = New System.Drawing.Size(41, 12)
        Me.LabelMaxCount.TabIndex = 4
        Me.LabelMaxCount.Text = "题量:"
        '
        'TextBoxMaxCount
        '
        Me.TextBoxMaxCount.Location = New System.Drawing.Point(100, 52)
        Me.TextBoxMaxCount.Name = "TextBoxMaxCount"
        Me.TextBoxMaxCount.Size = New System.Drawing.Size(80, 21)
        Me.TextBoxMaxCount.TabIndex = 5
        '
        'LabelBits
        '
        Me.LabelBits.AutoSize = True
        Me.LabelBits.Location = New System.Drawing.Point(18, 88)
        Me.LabelBits.Name = "LabelBits"
        Me.LabelBits.Size = New System.Drawing.Size(41, 12)
        Me.LabelBits.TabIndex = 6
        Me.LabelBits.Text = "位数:"
        '
        'ComboBoxBits
        '
        Me.ComboBoxBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBits.FormattingEnabled = True
        Me.ComboBoxBits.Items.AddRange(New Object() {"一位数 (1-9)", "两位数 (10-99)", "三位数 (100-999)", "0-998"})
        Me.ComboBoxBits.Location = New System.Drawing.Point(100, 84)
        Me.ComboBoxBits.Name = "ComboBoxBits"
        Me.ComboBoxBits.Size = New System.Drawing.Size(140, 20)
        Me.ComboBoxBits.TabIndex = 7
        '
        'CheckBoxLimit
        '
        Me.CheckBoxLimit.AutoSize = True
        Me.CheckBoxLimit.Location = New System.Drawing.Point(20, 120)
        Me.CheckBoxLimit.Name = "CheckBoxLimit"
        Me.CheckBoxLimit.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxLimit.TabIndex = 8
        Me.CheckBoxLimit.Text = "限时"
        Me.CheckBoxLimit.UseVisualStyleBackColor = True
        '
        'LabelTime
        '
        Me.LabelTime.AutoSize = True
        Me.LabelTime.Location = New System.Drawing.Point(18, 150)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(77, 12)
        Me.LabelTime.TabIndex = 9
        Me.LabelTime.Text = "时间(分钟):"
        '
        'TextBoxTime
        '
        Me.TextBoxTime.Location = New System.Drawing.Point(100, 146)
        Me.TextBoxTime.Name = "TextBoxTime"
        Me.TextBoxTime.Size = New System.Drawing.Size(80, 21)
        Me.TextBoxTime.TabIndex = 10
        '
        'BNOK
        '
        Me.BNOK.Location = New System.Drawing.Point(110, 184)
        Me.BNOK.Name = "BNOK"
        Me.BNOK.Size = New System.Drawing.Size(90, 30)
        Me.BNOK.TabIndex = 11
        Me.BNOK.Text = "确定"
        Me.BNOK.UseVisualStyleBackColor = True
        '
        'SettingForm
        '
        Me.AcceptButton = Me.BNOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 230)
        Me.Controls.Add(Me.CheckBox0)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.LabelMaxCount)
        Me.Controls.Add(Me.TextBoxMaxCount)
        Me.Controls.Add(Me.LabelBits)
        Me.Controls.Add(Me.ComboBoxBits)
        Me.Controls.Add(Me.CheckBoxLimit)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.TextBoxTime)
        Me.Controls.Add(Me.BNOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "设置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox0 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMaxCount As System.Windows.Forms.Label
    Friend WithEvents TextBoxMaxCount As System.Windows.Forms.TextBox
    Friend WithEvents LabelBits As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBits As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxLimit As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents TextBoxTime As System.Windows.Forms.TextBox
    Friend WithEvents BNOK As System.Windows.Forms.Button

End Class
