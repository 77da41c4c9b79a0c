<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Omoide
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Yname = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Ysyu = New System.Windows.Forms.Label
        Me.Skip = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Kakunin = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GOT = New System.Windows.Forms.Label
        Me.GO1 = New System.Windows.Forms.Label
        Me.GO2 = New System.Windows.Forms.Label
        Me.GO3 = New System.Windows.Forms.Label
        Me.GO4 = New System.Windows.Forms.Label
        Me.YOT = New System.Windows.Forms.Label
        Me.YO1 = New System.Windows.Forms.Label
        Me.YO2 = New System.Windows.Forms.Label
        Me.YO3 = New System.Windows.Forms.Label
        Me.YO4 = New System.Windows.Forms.Label
        Me.YO6 = New System.Windows.Forms.Label
        Me.YO7 = New System.Windows.Forms.Label
        Me.YO5 = New System.Windows.Forms.Label
        Me.help = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Yname
        '
        Me.Yname.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Yname.ForeColor = System.Drawing.Color.White
        Me.Yname.Location = New System.Drawing.Point(125, 23)
        Me.Yname.Name = "Yname"
        Me.Yname.Size = New System.Drawing.Size(238, 23)
        Me.Yname.TabIndex = 77
        Me.Yname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(60, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 23)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "勇者"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(408, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 23)
        Me.Label2.TabIndex = 79
        Me.Label2.Text = "种族"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ysyu
        '
        Me.Ysyu.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ysyu.ForeColor = System.Drawing.Color.White
        Me.Ysyu.Location = New System.Drawing.Point(473, 23)
        Me.Ysyu.Name = "Ysyu"
        Me.Ysyu.Size = New System.Drawing.Size(59, 23)
        Me.Ysyu.TabIndex = 80
        Me.Ysyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Skip
        '
        Me.Skip.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Skip.ForeColor = System.Drawing.Color.White
        Me.Skip.Location = New System.Drawing.Point(460, 490)
        Me.Skip.Name = "Skip"
        Me.Skip.Size = New System.Drawing.Size(139, 39)
        Me.Skip.TabIndex = 138
        Me.Skip.Text = "快速"
        Me.Skip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(451, 475)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(326, 5)
        Me.Label18.TabIndex = 134
        '
        'Kakunin
        '
        Me.Kakunin.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakunin.ForeColor = System.Drawing.Color.White
        Me.Kakunin.Location = New System.Drawing.Point(619, 490)
        Me.Kakunin.Name = "Kakunin"
        Me.Kakunin.Size = New System.Drawing.Size(147, 39)
        Me.Kakunin.TabIndex = 137
        Me.Kakunin.Text = "核实"
        Me.Kakunin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(772, 475)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(5, 70)
        Me.Label20.TabIndex = 136
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(449, 475)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(5, 70)
        Me.Label22.TabIndex = 135
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(451, 543)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(326, 5)
        Me.Label23.TabIndex = 133
        '
        'GOT
        '
        Me.GOT.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GOT.ForeColor = System.Drawing.Color.White
        Me.GOT.Location = New System.Drawing.Point(60, 64)
        Me.GOT.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.GOT.Name = "GOT"
        Me.GOT.Size = New System.Drawing.Size(501, 23)
        Me.GOT.TabIndex = 139
        Me.GOT.Text = "─　勇学生时代的足迹　─"
        Me.GOT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GO1
        '
        Me.GO1.AutoSize = True
        Me.GO1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GO1.ForeColor = System.Drawing.Color.White
        Me.GO1.Location = New System.Drawing.Point(86, 91)
        Me.GO1.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.GO1.Name = "GO1"
        Me.GO1.Size = New System.Drawing.Size(219, 19)
        Me.GO1.TabIndex = 140
        Me.GO1.Text = "─　学生时代回忆　─"
        Me.GO1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GO2
        '
        Me.GO2.AutoSize = True
        Me.GO2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GO2.ForeColor = System.Drawing.Color.White
        Me.GO2.Location = New System.Drawing.Point(86, 118)
        Me.GO2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.GO2.Name = "GO2"
        Me.GO2.Size = New System.Drawing.Size(219, 19)
        Me.GO2.TabIndex = 141
        Me.GO2.Text = "─　学生时代回忆　─"
        Me.GO2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GO3
        '
        Me.GO3.AutoSize = True
        Me.GO3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GO3.ForeColor = System.Drawing.Color.White
        Me.GO3.Location = New System.Drawing.Point(86, 145)
        Me.GO3.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.GO3.Name = "GO3"
        Me.GO3.Size = New System.Drawing.Size(219, 19)
        Me.GO3.TabIndex = 142
        Me.GO3.Text = "─　学生时代回忆　─"
        Me.GO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GO4
        '
        Me.GO4.AutoSize = True
        Me.GO4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GO4.ForeColor = System.Drawing.Color.White
        Me.GO4.Location = New System.Drawing.Point(86, 172)
        Me.GO4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.GO4.Name = "GO4"
        Me.GO4.Size = New System.Drawing.Size(219, 19)
        Me.GO4.TabIndex = 143
        Me.GO4.Text = "─　学生时代回忆　─"
        Me.GO4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YOT
        '
        Me.YOT.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YOT.ForeColor = System.Drawing.Color.White
        Me.YOT.Location = New System.Drawing.Point(60, 199)
        Me.YOT.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.YOT.Name = "YOT"
        Me.YOT.Size = New System.Drawing.Size(501, 23)
        Me.YOT.TabIndex = 144
        Me.YOT.Text = "─　勇者时代的足迹　─"
        Me.YOT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YO1
        '
        Me.YO1.AutoSize = True
        Me.YO1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YO1.ForeColor = System.Drawing.Color.White
        Me.YO1.Location = New System.Drawing.Point(86, 226)
        Me.YO1.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.YO1.Name = "YO1"
        Me.YO1.Size = New System.Drawing.Size(288, 19)
        Me.YO1.TabIndex = 146
        Me.YO1.Text = "已经通过的层数延伸至0层了"
        Me.YO1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YO2
        '
        Me.YO2.AutoSize = True
        Me.YO2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YO2.ForeColor = System.Drawing.Color.White
        Me.YO2.Location = New System.Drawing.Point(86, 253)
        Me.YO2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.YO2.Name = "YO2"
        Me.YO2.Size = New System.Drawing.Size(340, 19)
        Me.YO2.TabIndex = 149
        Me.YO2.Text = "最深的迷宫层数为99999层"
        Me.YO2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YO3
        '
        Me.YO3.AutoSize = True
        Me.YO3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YO3.ForeColor = System.Drawing.Color.White
        Me.YO3.Location = New System.Drawing.Point(86, 280)
        Me.YO3.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.YO3.Name = "YO3"
        Me.YO3.Size = New System.Drawing.Size(401, 19)
        Me.YO3.TabIndex = 152
        Me.YO3.Text = "作为救护队0年0月、作为游击队０年０月经过了"
        Me.YO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YO4
        '
        Me.YO4.AutoSize = True
        Me.YO4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YO4.ForeColor = System.Drawing.Color.White
        Me.YO4.Location = New System.Drawing.Point(86, 307)
        Me.YO4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.YO4.Name = "YO4"
        Me.YO4.Size = New System.Drawing.Size(306, 19)
        Me.YO4.TabIndex = 162
        Me.YO4.Text = "作为教师执教0年0月"
        Me.YO4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YO6
        '
        Me.YO6.AutoSize = True
        Me.YO6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YO6.ForeColor = System.Drawing.Color.White
        Me.YO6.Location = New System.Drawing.Point(86, 377)
        Me.YO6.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.YO6.Name = "YO6"
        Me.YO6.Size = New System.Drawing.Size(577, 19)
        Me.YO6.TabIndex = 171
        Me.YO6.Text = "““我小时候的梦想，就是成为一名勇者…（看不见的某人在说话）””"
        Me.YO6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YO7
        '
        Me.YO7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YO7.ForeColor = System.Drawing.Color.White
        Me.YO7.Location = New System.Drawing.Point(86, 417)
        Me.YO7.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.YO7.Name = "YO7"
        Me.YO7.Size = New System.Drawing.Size(548, 23)
        Me.YO7.TabIndex = 172
        Me.YO7.Text = "　―　勇者百年計画　―"
        Me.YO7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'YO5
        '
        Me.YO5.AutoSize = True
        Me.YO5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YO5.ForeColor = System.Drawing.Color.White
        Me.YO5.Location = New System.Drawing.Point(86, 334)
        Me.YO5.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.YO5.Name = "YO5"
        Me.YO5.Size = New System.Drawing.Size(563, 19)
        Me.YO5.TabIndex = 173
        Me.YO5.Text = "00000开始走上这条勇者之路，历经0年"
        Me.YO5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(4, 475)
        Me.help.Margin = New System.Windows.Forms.Padding(0)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.help.Size = New System.Drawing.Size(442, 82)
        Me.help.TabIndex = 174
        Me.help.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(1, 452)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(377, 16)
        Me.Label4.TabIndex = 175
        Me.Label4.Text = "复制粘贴用（注：请把你的sim卡等有效信息复制粘贴到这里）"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'Timer
        '
        Me.Timer.Interval = 70
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(462, 452)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(223, 16)
        Me.Label3.TabIndex = 176
        Me.Label3.Text = "点击确认将跳过"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Omoide
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.YO5)
        Me.Controls.Add(Me.YO7)
        Me.Controls.Add(Me.YO6)
        Me.Controls.Add(Me.YO1)
        Me.Controls.Add(Me.YO4)
        Me.Controls.Add(Me.YO3)
        Me.Controls.Add(Me.YO2)
        Me.Controls.Add(Me.YOT)
        Me.Controls.Add(Me.GO4)
        Me.Controls.Add(Me.GO3)
        Me.Controls.Add(Me.GO2)
        Me.Controls.Add(Me.GO1)
        Me.Controls.Add(Me.GOT)
        Me.Controls.Add(Me.Skip)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Kakunin)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Ysyu)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Yname)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Omoide"
        Me.Text = "勇者足迹"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Yname As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ysyu As System.Windows.Forms.Label
    Friend WithEvents Skip As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Kakunin As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GOT As System.Windows.Forms.Label
    Friend WithEvents GO1 As System.Windows.Forms.Label
    Friend WithEvents GO2 As System.Windows.Forms.Label
    Friend WithEvents GO3 As System.Windows.Forms.Label
    Friend WithEvents GO4 As System.Windows.Forms.Label
    Friend WithEvents YOT As System.Windows.Forms.Label
    Friend WithEvents YO1 As System.Windows.Forms.Label
    Friend WithEvents YO2 As System.Windows.Forms.Label
    Friend WithEvents YO3 As System.Windows.Forms.Label
    Friend WithEvents YO4 As System.Windows.Forms.Label
    Friend WithEvents YO6 As System.Windows.Forms.Label
    Friend WithEvents YO7 As System.Windows.Forms.Label
    Friend WithEvents YO5 As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
