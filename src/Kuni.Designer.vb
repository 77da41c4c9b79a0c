<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kuni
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kuni))
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ningenkoku = New System.Windows.Forms.RadioButton()
        Me.youseikoku = New System.Windows.Forms.RadioButton()
        Me.ryuujinnkoku = New System.Windows.Forms.RadioButton()
        Me.sinnryuukoku = New System.Windows.Forms.RadioButton()
        Me.majinnkoku = New System.Windows.Forms.RadioButton()
        Me.help = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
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
        Me.Label21.Text = "请选择玩家所担任的国家"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ningenkoku
        '
        Me.ningenkoku.AutoSize = True
        Me.ningenkoku.Checked = True
        Me.ningenkoku.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ningenkoku.ForeColor = System.Drawing.Color.White
        Me.ningenkoku.Location = New System.Drawing.Point(76, 64)
        Me.ningenkoku.Name = "ningenkoku"
        Me.ningenkoku.Size = New System.Drawing.Size(100, 28)
        Me.ningenkoku.TabIndex = 74
        Me.ningenkoku.TabStop = True
        Me.ningenkoku.Text = "人間国"
        Me.ningenkoku.UseVisualStyleBackColor = True
        '
        'youseikoku
        '
        Me.youseikoku.AutoSize = True
        Me.youseikoku.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.youseikoku.ForeColor = System.Drawing.Color.White
        Me.youseikoku.Location = New System.Drawing.Point(203, 64)
        Me.youseikoku.Name = "youseikoku"
        Me.youseikoku.Size = New System.Drawing.Size(100, 28)
        Me.youseikoku.TabIndex = 75
        Me.youseikoku.Text = "妖精国"
        Me.youseikoku.UseVisualStyleBackColor = True
        '
        'ryuujinnkoku
        '
        Me.ryuujinnkoku.AutoSize = True
        Me.ryuujinnkoku.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ryuujinnkoku.ForeColor = System.Drawing.Color.White
        Me.ryuujinnkoku.Location = New System.Drawing.Point(330, 64)
        Me.ryuujinnkoku.Name = "ryuujinnkoku"
        Me.ryuujinnkoku.Size = New System.Drawing.Size(100, 28)
        Me.ryuujinnkoku.TabIndex = 76
        Me.ryuujinnkoku.Text = "竜人国"
        Me.ryuujinnkoku.UseVisualStyleBackColor = True
        '
        'sinnryuukoku
        '
        Me.sinnryuukoku.AutoSize = True
        Me.sinnryuukoku.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sinnryuukoku.ForeColor = System.Drawing.Color.White
        Me.sinnryuukoku.Location = New System.Drawing.Point(457, 64)
        Me.sinnryuukoku.Name = "sinnryuukoku"
        Me.sinnryuukoku.Size = New System.Drawing.Size(100, 28)
        Me.sinnryuukoku.TabIndex = 77
        Me.sinnryuukoku.Text = "神龙国"
        Me.sinnryuukoku.UseVisualStyleBackColor = True
        '
        'majinnkoku
        '
        Me.majinnkoku.AutoSize = True
        Me.majinnkoku.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.majinnkoku.ForeColor = System.Drawing.Color.White
        Me.majinnkoku.Location = New System.Drawing.Point(584, 64)
        Me.majinnkoku.Name = "majinnkoku"
        Me.majinnkoku.Size = New System.Drawing.Size(100, 28)
        Me.majinnkoku.TabIndex = 78
        Me.majinnkoku.Text = "魔人国"
        Me.majinnkoku.UseVisualStyleBackColor = True
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(76, 120)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.Size = New System.Drawing.Size(608, 103)
        Me.help.TabIndex = 80
        Me.help.Text = "光标移动到各个国家，即可显示出各个国家的特征。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "因为国家的不同初始能力值也不同。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "此外，加入该国的勇者又以该国种族为主。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "除此之外没有什么不同"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 256)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(768, 23)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "简单说明一下这个游戏"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(76, 292)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(608, 159)
        Me.TextBox1.TabIndex = 82
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(452, 486)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(139, 39)
        Me.Label40.TabIndex = 120
        Me.Label40.Text = "开始"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(443, 471)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(326, 5)
        Me.Label18.TabIndex = 116
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(611, 486)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(147, 39)
        Me.Label19.TabIndex = 119
        Me.Label19.Text = "返回"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(764, 471)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(5, 70)
        Me.Label20.TabIndex = 118
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(441, 471)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(5, 70)
        Me.Label22.TabIndex = 117
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(443, 539)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(326, 5)
        Me.Label23.TabIndex = 115
        '
        'MidiTimer
        '
        '
        'Kuni
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.majinnkoku)
        Me.Controls.Add(Me.sinnryuukoku)
        Me.Controls.Add(Me.ryuujinnkoku)
        Me.Controls.Add(Me.youseikoku)
        Me.Controls.Add(Me.ningenkoku)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Kuni"
        Me.Text = "据点国选択"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ningenkoku As System.Windows.Forms.RadioButton
    Friend WithEvents youseikoku As System.Windows.Forms.RadioButton
    Friend WithEvents ryuujinnkoku As System.Windows.Forms.RadioButton
    Friend WithEvents sinnryuukoku As System.Windows.Forms.RadioButton
    Friend WithEvents majinnkoku As System.Windows.Forms.RadioButton
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
End Class
