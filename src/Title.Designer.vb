<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Title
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Loadgame = New System.Windows.Forms.Label()
        Me.Newgame = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.G2midi = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Matti = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Oura = New System.Windows.Forms.LinkLabel()
        Me.Torbeto = New System.Windows.Forms.LinkLabel()
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 54)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(768, 154)
        Me.Label21.TabIndex = 74
        Me.Label21.Text = "勇者百年计划"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(275, 448)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(290, 5)
        Me.Label10.TabIndex = 103
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(275, 291)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(290, 5)
        Me.Label16.TabIndex = 102
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(563, 291)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(5, 162)
        Me.Label17.TabIndex = 101
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(275, 296)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(5, 157)
        Me.Label18.TabIndex = 100
        '
        'Loadgame
        '
        Me.Loadgame.Font = New System.Drawing.Font("ＭＳ ゴシック", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Loadgame.ForeColor = System.Drawing.Color.White
        Me.Loadgame.Location = New System.Drawing.Point(286, 391)
        Me.Loadgame.Name = "Loadgame"
        Me.Loadgame.Size = New System.Drawing.Size(271, 48)
        Me.Loadgame.TabIndex = 99
        Me.Loadgame.Text = "继续"
        Me.Loadgame.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Newgame
        '
        Me.Newgame.Font = New System.Drawing.Font("ＭＳ ゴシック", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Newgame.ForeColor = System.Drawing.Color.White
        Me.Newgame.Location = New System.Drawing.Point(286, 306)
        Me.Newgame.Name = "Newgame"
        Me.Newgame.Size = New System.Drawing.Size(271, 48)
        Me.Newgame.TabIndex = 98
        Me.Newgame.Text = "开始"
        Me.Newgame.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(692, 185)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 23)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "Ver1.72"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(602, 538)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 105
        Me.Label1.Text = "作者　やまだ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(254, 463)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 23)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "乐曲素材提供"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'G2midi
        '
        Me.G2midi.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.G2midi.AutoSize = True
        Me.G2midi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.G2midi.LinkColor = System.Drawing.Color.Cyan
        Me.G2midi.Location = New System.Drawing.Point(402, 467)
        Me.G2midi.Name = "G2midi"
        Me.G2midi.Size = New System.Drawing.Size(82, 16)
        Me.G2midi.TabIndex = 107
        Me.G2midi.TabStop = True
        Me.G2midi.Text = "Ｇ２－ＭＩＤＩ"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(490, 463)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 23)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "样"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(210, 486)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(186, 23)
        Me.Label4.TabIndex = 109
        Me.Label4.Text = "效果音素材提供"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(525, 486)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 23)
        Me.Label5.TabIndex = 111
        Me.Label5.Text = "样"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Matti
        '
        Me.Matti.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Matti.AutoSize = True
        Me.Matti.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Matti.LinkColor = System.Drawing.Color.Cyan
        Me.Matti.Location = New System.Drawing.Point(402, 490)
        Me.Matti.Name = "Matti"
        Me.Matti.Size = New System.Drawing.Size(119, 16)
        Me.Matti.TabIndex = 110
        Me.Matti.TabStop = True
        Me.Matti.Text = "ザ?マッチメイカァズ"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(226, 509)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(170, 23)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "ランダムキャラ名提供"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(512, 509)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 23)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "样"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Oura
        '
        Me.Oura.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Oura.AutoSize = True
        Me.Oura.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Oura.LinkColor = System.Drawing.Color.Cyan
        Me.Oura.Location = New System.Drawing.Point(402, 513)
        Me.Oura.Name = "Oura"
        Me.Oura.Size = New System.Drawing.Size(104, 16)
        Me.Oura.TabIndex = 113
        Me.Oura.TabStop = True
        Me.Oura.Text = "欧罗巴人名录"
        '
        'Torbeto
        '
        Me.Torbeto.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Torbeto.AutoSize = True
        Me.Torbeto.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Torbeto.LinkColor = System.Drawing.Color.Cyan
        Me.Torbeto.Location = New System.Drawing.Point(704, 541)
        Me.Torbeto.Name = "Torbeto"
        Me.Torbeto.Size = New System.Drawing.Size(76, 16)
        Me.Torbeto.TabIndex = 115
        Me.Torbeto.TabStop = True
        Me.Torbeto.Text = "作者サイト"
        '
        'MidiTimer
        '
        '
        'Title
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Torbeto)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Oura)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Matti)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.G2midi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Loadgame)
        Me.Controls.Add(Me.Newgame)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Title"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "勇者百年计划"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Loadgame As System.Windows.Forms.Label
    Friend WithEvents Newgame As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents G2midi As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Matti As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Oura As System.Windows.Forms.LinkLabel
    Friend WithEvents Torbeto As System.Windows.Forms.LinkLabel
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
End Class
