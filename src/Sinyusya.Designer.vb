<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sinyusya
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NenreiC = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SyuzokuC = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NouC = New System.Windows.Forms.ComboBox()
        Me.SKC = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.help = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Ryosyo = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Modoru = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(768, 23)
        Me.Label21.TabIndex = 73
        Me.Label21.Text = "新勇者的探索方针"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 23)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "年齢"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NenreiC
        '
        Me.NenreiC.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NenreiC.FormattingEnabled = True
        Me.NenreiC.Items.AddRange(New Object() {"不指定", "勇者学生", "勇者新人", "勇者老将"})
        Me.NenreiC.Location = New System.Drawing.Point(79, 62)
        Me.NenreiC.Name = "NenreiC"
        Me.NenreiC.Size = New System.Drawing.Size(145, 24)
        Me.NenreiC.TabIndex = 75
        Me.NenreiC.Text = "不指定"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(248, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 23)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "种族"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SyuzokuC
        '
        Me.SyuzokuC.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SyuzokuC.FormattingEnabled = True
        Me.SyuzokuC.Items.AddRange(New Object() {"不指定", "人间", "妖精", "龙人", "神龙", "魔人"})
        Me.SyuzokuC.Location = New System.Drawing.Point(315, 62)
        Me.SyuzokuC.Name = "SyuzokuC"
        Me.SyuzokuC.Size = New System.Drawing.Size(145, 24)
        Me.SyuzokuC.TabIndex = 77
        Me.SyuzokuC.Text = "不指定"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 23)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "重视"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(193, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(185, 23)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "的重视探索"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NouC
        '
        Me.NouC.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NouC.FormattingEnabled = True
        Me.NouC.Items.AddRange(New Object() {"不指定", "总合能力", "近接能力", "探索能力", "魔术能力"})
        Me.NouC.Location = New System.Drawing.Point(42, 149)
        Me.NouC.Name = "NouC"
        Me.NouC.Size = New System.Drawing.Size(145, 24)
        Me.NouC.TabIndex = 80
        Me.NouC.Text = "不指定"
        '
        'SKC
        '
        Me.SKC.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SKC.FormattingEnabled = True
        Me.SKC.Items.AddRange(New Object() {"不指定", "乾坤一掷", "连击", "铁壁", "一闪", "隐身", "千里眼", "开锭", "魔力觉醒", "精致咏唱", "魔术障壁", "勇者的本能", "医療知識"})
        Me.SKC.Location = New System.Drawing.Point(42, 193)
        Me.SKC.MaxDropDownItems = 20
        Me.SKC.Name = "SKC"
        Me.SKC.Size = New System.Drawing.Size(145, 24)
        Me.SKC.TabIndex = 81
        Me.SKC.Text = "不指定"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(193, 194)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 23)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "技能必须有"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(42, 264)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.Size = New System.Drawing.Size(544, 87)
        Me.help.TabIndex = 84
        Me.help.Text = "种族设定、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "这里是探索相关的说明。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "点击「了承」、就以" & _
            "这个条件进行探索、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "下个月会对发现的勇者进行报告"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(30, 238)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(393, 23)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "相关者帮助"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(447, 413)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(139, 39)
        Me.Ryosyo.TabIndex = 120
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(438, 398)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(326, 5)
        Me.Label18.TabIndex = 116
        '
        'Modoru
        '
        Me.Modoru.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Modoru.ForeColor = System.Drawing.Color.White
        Me.Modoru.Location = New System.Drawing.Point(606, 413)
        Me.Modoru.Name = "Modoru"
        Me.Modoru.Size = New System.Drawing.Size(147, 39)
        Me.Modoru.TabIndex = 119
        Me.Modoru.Text = "返回"
        Me.Modoru.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(759, 398)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(5, 70)
        Me.Label20.TabIndex = 118
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(436, 398)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(5, 70)
        Me.Label22.TabIndex = 117
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(438, 466)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(326, 5)
        Me.Label23.TabIndex = 115
        '
        'MidiTimer
        '
        '
        'Sinyusya
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Modoru)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.SKC)
        Me.Controls.Add(Me.NouC)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SyuzokuC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NenreiC)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Sinyusya"
        Me.Text = "新勇者探索"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NenreiC As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SyuzokuC As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NouC As System.Windows.Forms.ComboBox
    Friend WithEvents SKC As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Modoru As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
End Class
