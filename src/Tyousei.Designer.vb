<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tyousei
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
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.KyouKM = New System.Windows.Forms.Label
        Me.KyouKS = New System.Windows.Forms.Label
        Me.KyouKR = New System.Windows.Forms.Label
        Me.KyouKY = New System.Windows.Forms.Label
        Me.KyouKN = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.KyouM = New System.Windows.Forms.Label
        Me.KyouS = New System.Windows.Forms.Label
        Me.KyouR = New System.Windows.Forms.Label
        Me.KyouY = New System.Windows.Forms.Label
        Me.KyouN = New System.Windows.Forms.Label
        Me.KanYouM = New System.Windows.Forms.Label
        Me.KanYouS = New System.Windows.Forms.Label
        Me.KanYouR = New System.Windows.Forms.Label
        Me.KanYouY = New System.Windows.Forms.Label
        Me.KanYouN = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Kakunin = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(12, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(769, 39)
        Me.Label24.TabIndex = 65
        Me.Label24.Text = "現在派往他国的救助、救护要求一览"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(52, 330)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 23)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "魔人国"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(52, 278)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 23)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "神龙国"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(52, 226)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 23)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "竜人国"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(52, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 23)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "妖精国"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(52, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 23)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "人間国"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KyouKM
        '
        Me.KyouKM.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouKM.ForeColor = System.Drawing.Color.White
        Me.KyouKM.Location = New System.Drawing.Point(298, 330)
        Me.KyouKM.Name = "KyouKM"
        Me.KyouKM.Size = New System.Drawing.Size(108, 23)
        Me.KyouKM.TabIndex = 117
        Me.KyouKM.Text = "0"
        Me.KyouKM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KyouKS
        '
        Me.KyouKS.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouKS.ForeColor = System.Drawing.Color.White
        Me.KyouKS.Location = New System.Drawing.Point(298, 278)
        Me.KyouKS.Name = "KyouKS"
        Me.KyouKS.Size = New System.Drawing.Size(108, 23)
        Me.KyouKS.TabIndex = 116
        Me.KyouKS.Text = "0"
        Me.KyouKS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KyouKR
        '
        Me.KyouKR.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouKR.ForeColor = System.Drawing.Color.White
        Me.KyouKR.Location = New System.Drawing.Point(298, 226)
        Me.KyouKR.Name = "KyouKR"
        Me.KyouKR.Size = New System.Drawing.Size(108, 23)
        Me.KyouKR.TabIndex = 115
        Me.KyouKR.Text = "0"
        Me.KyouKR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KyouKY
        '
        Me.KyouKY.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouKY.ForeColor = System.Drawing.Color.White
        Me.KyouKY.Location = New System.Drawing.Point(298, 174)
        Me.KyouKY.Name = "KyouKY"
        Me.KyouKY.Size = New System.Drawing.Size(108, 23)
        Me.KyouKY.TabIndex = 114
        Me.KyouKY.Text = "0"
        Me.KyouKY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KyouKN
        '
        Me.KyouKN.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouKN.ForeColor = System.Drawing.Color.White
        Me.KyouKN.Location = New System.Drawing.Point(298, 122)
        Me.KyouKN.Name = "KyouKN"
        Me.KyouKN.Size = New System.Drawing.Size(108, 23)
        Me.KyouKN.TabIndex = 113
        Me.KyouKN.Text = "0"
        Me.KyouKN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(160, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(275, 23)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "本层有无援助申请"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(462, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(275, 23)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "看护要请の有无"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KyouM
        '
        Me.KyouM.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouM.ForeColor = System.Drawing.Color.White
        Me.KyouM.Location = New System.Drawing.Point(184, 330)
        Me.KyouM.Name = "KyouM"
        Me.KyouM.Size = New System.Drawing.Size(108, 23)
        Me.KyouM.TabIndex = 123
        Me.KyouM.Text = "无"
        Me.KyouM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KyouS
        '
        Me.KyouS.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouS.ForeColor = System.Drawing.Color.White
        Me.KyouS.Location = New System.Drawing.Point(184, 278)
        Me.KyouS.Name = "KyouS"
        Me.KyouS.Size = New System.Drawing.Size(108, 23)
        Me.KyouS.TabIndex = 122
        Me.KyouS.Text = "无"
        Me.KyouS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KyouR
        '
        Me.KyouR.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouR.ForeColor = System.Drawing.Color.White
        Me.KyouR.Location = New System.Drawing.Point(184, 226)
        Me.KyouR.Name = "KyouR"
        Me.KyouR.Size = New System.Drawing.Size(108, 23)
        Me.KyouR.TabIndex = 121
        Me.KyouR.Text = "无"
        Me.KyouR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KyouY
        '
        Me.KyouY.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouY.ForeColor = System.Drawing.Color.White
        Me.KyouY.Location = New System.Drawing.Point(184, 174)
        Me.KyouY.Name = "KyouY"
        Me.KyouY.Size = New System.Drawing.Size(108, 23)
        Me.KyouY.TabIndex = 120
        Me.KyouY.Text = "无"
        Me.KyouY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KyouN
        '
        Me.KyouN.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyouN.ForeColor = System.Drawing.Color.White
        Me.KyouN.Location = New System.Drawing.Point(184, 122)
        Me.KyouN.Name = "KyouN"
        Me.KyouN.Size = New System.Drawing.Size(108, 23)
        Me.KyouN.TabIndex = 119
        Me.KyouN.Text = "无"
        Me.KyouN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KanYouM
        '
        Me.KanYouM.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KanYouM.ForeColor = System.Drawing.Color.White
        Me.KanYouM.Location = New System.Drawing.Point(548, 330)
        Me.KanYouM.Name = "KanYouM"
        Me.KanYouM.Size = New System.Drawing.Size(108, 23)
        Me.KanYouM.TabIndex = 128
        Me.KanYouM.Text = "无"
        Me.KanYouM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KanYouS
        '
        Me.KanYouS.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KanYouS.ForeColor = System.Drawing.Color.White
        Me.KanYouS.Location = New System.Drawing.Point(548, 278)
        Me.KanYouS.Name = "KanYouS"
        Me.KanYouS.Size = New System.Drawing.Size(108, 23)
        Me.KanYouS.TabIndex = 127
        Me.KanYouS.Text = "无"
        Me.KanYouS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KanYouR
        '
        Me.KanYouR.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KanYouR.ForeColor = System.Drawing.Color.White
        Me.KanYouR.Location = New System.Drawing.Point(548, 226)
        Me.KanYouR.Name = "KanYouR"
        Me.KanYouR.Size = New System.Drawing.Size(108, 23)
        Me.KanYouR.TabIndex = 126
        Me.KanYouR.Text = "无"
        Me.KanYouR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KanYouY
        '
        Me.KanYouY.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KanYouY.ForeColor = System.Drawing.Color.White
        Me.KanYouY.Location = New System.Drawing.Point(548, 174)
        Me.KanYouY.Name = "KanYouY"
        Me.KanYouY.Size = New System.Drawing.Size(108, 23)
        Me.KanYouY.TabIndex = 125
        Me.KanYouY.Text = "无"
        Me.KanYouY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KanYouN
        '
        Me.KanYouN.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KanYouN.ForeColor = System.Drawing.Color.White
        Me.KanYouN.Location = New System.Drawing.Point(548, 122)
        Me.KanYouN.Name = "KanYouN"
        Me.KanYouN.Size = New System.Drawing.Size(108, 23)
        Me.KanYouN.TabIndex = 124
        Me.KanYouN.Text = "无"
        Me.KanYouN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(412, 330)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 23)
        Me.Label18.TabIndex = 133
        Me.Label18.Text = "层"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(412, 278)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(108, 23)
        Me.Label19.TabIndex = 132
        Me.Label19.Text = "层"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(412, 226)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(108, 23)
        Me.Label20.TabIndex = 131
        Me.Label20.Text = "层"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(412, 174)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 23)
        Me.Label21.TabIndex = 130
        Me.Label21.Text = "层"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(412, 122)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(108, 23)
        Me.Label22.TabIndex = 129
        Me.Label22.Text = "层"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(570, 435)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 5)
        Me.Label53.TabIndex = 154
        '
        'Kakunin
        '
        Me.Kakunin.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakunin.ForeColor = System.Drawing.Color.White
        Me.Kakunin.Location = New System.Drawing.Point(581, 452)
        Me.Kakunin.Name = "Kakunin"
        Me.Kakunin.Size = New System.Drawing.Size(166, 39)
        Me.Kakunin.TabIndex = 157
        Me.Kakunin.Text = "核实"
        Me.Kakunin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(753, 436)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 70)
        Me.Label55.TabIndex = 156
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(570, 435)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(5, 70)
        Me.Label56.TabIndex = 155
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(570, 503)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 5)
        Me.Label57.TabIndex = 153
        '
        'MidiTimer
        '
        '
        'Tyousei
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Kakunin)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.KanYouM)
        Me.Controls.Add(Me.KanYouS)
        Me.Controls.Add(Me.KanYouR)
        Me.Controls.Add(Me.KanYouY)
        Me.Controls.Add(Me.KanYouN)
        Me.Controls.Add(Me.KyouM)
        Me.Controls.Add(Me.KyouS)
        Me.Controls.Add(Me.KyouR)
        Me.Controls.Add(Me.KyouY)
        Me.Controls.Add(Me.KyouN)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.KyouKM)
        Me.Controls.Add(Me.KyouKS)
        Me.Controls.Add(Me.KyouKR)
        Me.Controls.Add(Me.KyouKY)
        Me.Controls.Add(Me.KyouKN)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label24)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Tyousei"
        Me.Text = "他国要请一览"
        Me.ResumeLayout(False)
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents KyouKM As System.Windows.Forms.Label
    Friend WithEvents KyouKS As System.Windows.Forms.Label
    Friend WithEvents KyouKR As System.Windows.Forms.Label
    Friend WithEvents KyouKY As System.Windows.Forms.Label
    Friend WithEvents KyouKN As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents KyouM As System.Windows.Forms.Label
    Friend WithEvents KyouS As System.Windows.Forms.Label
    Friend WithEvents KyouR As System.Windows.Forms.Label
    Friend WithEvents KyouY As System.Windows.Forms.Label
    Friend WithEvents KyouN As System.Windows.Forms.Label
    Friend WithEvents KanYouM As System.Windows.Forms.Label
    Friend WithEvents KanYouS As System.Windows.Forms.Label
    Friend WithEvents KanYouR As System.Windows.Forms.Label
    Friend WithEvents KanYouY As System.Windows.Forms.Label
    Friend WithEvents KanYouN As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Kakunin As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
End Class
