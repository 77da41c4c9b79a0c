<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gyouji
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
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Nyugaku = New System.Windows.Forms.CheckBox()
        Me.Jizen = New System.Windows.Forms.CheckBox()
        Me.Senkyo = New System.Windows.Forms.CheckBox()
        Me.Ensoku = New System.Windows.Forms.CheckBox()
        Me.ButaiC = New System.Windows.Forms.CheckBox()
        Me.Tyukan = New System.Windows.Forms.CheckBox()
        Me.Rinkan = New System.Windows.Forms.CheckBox()
        Me.Ryokou = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Kimatu = New System.Windows.Forms.CheckBox()
        Me.GakutaiC = New System.Windows.Forms.CheckBox()
        Me.JitaiC = New System.Windows.Forms.CheckBox()
        Me.MataiC = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Kaihou = New System.Windows.Forms.CheckBox()
        Me.TaiketuC = New System.Windows.Forms.CheckBox()
        Me.Itiniti = New System.Windows.Forms.CheckBox()
        Me.Kimo = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Ghiyou = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Ryosyo = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.help = New System.Windows.Forms.TextBox()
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
        Me.Label21.TabIndex = 76
        Me.Label21.Text = "请确认你要做的事情"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(30, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 23)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "1月"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(201, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 23)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "2月"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(372, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 23)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "3月"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(543, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 23)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "4月"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Nyugaku
        '
        Me.Nyugaku.AutoSize = True
        Me.Nyugaku.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nyugaku.ForeColor = System.Drawing.Color.White
        Me.Nyugaku.Location = New System.Drawing.Point(34, 100)
        Me.Nyugaku.Name = "Nyugaku"
        Me.Nyugaku.Size = New System.Drawing.Size(85, 23)
        Me.Nyugaku.TabIndex = 82
        Me.Nyugaku.Tag = "0"
        Me.Nyugaku.Text = "入学式"
        Me.Nyugaku.UseVisualStyleBackColor = True
        '
        'Jizen
        '
        Me.Jizen.AutoSize = True
        Me.Jizen.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Jizen.ForeColor = System.Drawing.Color.White
        Me.Jizen.Location = New System.Drawing.Point(376, 100)
        Me.Jizen.Name = "Jizen"
        Me.Jizen.Size = New System.Drawing.Size(142, 23)
        Me.Jizen.TabIndex = 83
        Me.Jizen.Tag = "2"
        Me.Jizen.Text = "慈善清扫活动"
        Me.Jizen.UseVisualStyleBackColor = True
        '
        'Senkyo
        '
        Me.Senkyo.AutoSize = True
        Me.Senkyo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Senkyo.ForeColor = System.Drawing.Color.White
        Me.Senkyo.Location = New System.Drawing.Point(205, 100)
        Me.Senkyo.Name = "Senkyo"
        Me.Senkyo.Size = New System.Drawing.Size(123, 23)
        Me.Senkyo.TabIndex = 84
        Me.Senkyo.Tag = "1"
        Me.Senkyo.Text = "勇学会选举"
        Me.Senkyo.UseVisualStyleBackColor = True
        '
        'Ensoku
        '
        Me.Ensoku.AutoSize = True
        Me.Ensoku.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ensoku.ForeColor = System.Drawing.Color.White
        Me.Ensoku.Location = New System.Drawing.Point(547, 100)
        Me.Ensoku.Name = "Ensoku"
        Me.Ensoku.Size = New System.Drawing.Size(101, 23)
        Me.Ensoku.TabIndex = 85
        Me.Ensoku.Tag = "3"
        Me.Ensoku.Text = "春游"
        Me.Ensoku.UseVisualStyleBackColor = True
        '
        'ButaiC
        '
        Me.ButaiC.AutoSize = True
        Me.ButaiC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButaiC.ForeColor = System.Drawing.Color.White
        Me.ButaiC.Location = New System.Drawing.Point(547, 182)
        Me.ButaiC.Name = "ButaiC"
        Me.ButaiC.Size = New System.Drawing.Size(142, 23)
        Me.ButaiC.TabIndex = 93
        Me.ButaiC.Tag = "10"
        Me.ButaiC.Text = "校内武术大赛"
        Me.ButaiC.UseVisualStyleBackColor = True
        '
        'Tyukan
        '
        Me.Tyukan.AutoSize = True
        Me.Tyukan.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tyukan.ForeColor = System.Drawing.Color.White
        Me.Tyukan.Location = New System.Drawing.Point(376, 182)
        Me.Tyukan.Name = "Tyukan"
        Me.Tyukan.Size = New System.Drawing.Size(104, 23)
        Me.Tyukan.TabIndex = 92
        Me.Tyukan.Tag = "8"
        Me.Tyukan.Text = "中间试验"
        Me.Tyukan.UseVisualStyleBackColor = True
        '
        'Rinkan
        '
        Me.Rinkan.AutoSize = True
        Me.Rinkan.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rinkan.ForeColor = System.Drawing.Color.White
        Me.Rinkan.Location = New System.Drawing.Point(205, 182)
        Me.Rinkan.Name = "Rinkan"
        Me.Rinkan.Size = New System.Drawing.Size(104, 23)
        Me.Rinkan.TabIndex = 91
        Me.Rinkan.Tag = "6"
        Me.Rinkan.Text = "林间学校"
        Me.Rinkan.UseVisualStyleBackColor = True
        '
        'Ryokou
        '
        Me.Ryokou.AutoSize = True
        Me.Ryokou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryokou.ForeColor = System.Drawing.Color.White
        Me.Ryokou.Location = New System.Drawing.Point(34, 182)
        Me.Ryokou.Name = "Ryokou"
        Me.Ryokou.Size = New System.Drawing.Size(104, 23)
        Me.Ryokou.TabIndex = 90
        Me.Ryokou.Tag = "4"
        Me.Ryokou.Text = "修学旅行"
        Me.Ryokou.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(543, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 23)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "8月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(372, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(165, 23)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "7月"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(201, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(165, 23)
        Me.Label7.TabIndex = 87
        Me.Label7.Text = "6月"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(30, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(165, 23)
        Me.Label8.TabIndex = 86
        Me.Label8.Text = "5月"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kimatu
        '
        Me.Kimatu.AutoSize = True
        Me.Kimatu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kimatu.ForeColor = System.Drawing.Color.White
        Me.Kimatu.Location = New System.Drawing.Point(547, 292)
        Me.Kimatu.Name = "Kimatu"
        Me.Kimatu.Size = New System.Drawing.Size(104, 23)
        Me.Kimatu.TabIndex = 101
        Me.Kimatu.Tag = "14"
        Me.Kimatu.Text = "期末试验"
        Me.Kimatu.UseVisualStyleBackColor = True
        '
        'GakutaiC
        '
        Me.GakutaiC.AutoSize = True
        Me.GakutaiC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GakutaiC.ForeColor = System.Drawing.Color.White
        Me.GakutaiC.Location = New System.Drawing.Point(376, 292)
        Me.GakutaiC.Name = "GakutaiC"
        Me.GakutaiC.Size = New System.Drawing.Size(161, 23)
        Me.GakutaiC.TabIndex = 100
        Me.GakutaiC.Tag = "13"
        Me.GakutaiC.Text = "合同勇学生大会"
        Me.GakutaiC.UseVisualStyleBackColor = True
        '
        'JitaiC
        '
        Me.JitaiC.AutoSize = True
        Me.JitaiC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JitaiC.ForeColor = System.Drawing.Color.White
        Me.JitaiC.Location = New System.Drawing.Point(205, 292)
        Me.JitaiC.Name = "JitaiC"
        Me.JitaiC.Size = New System.Drawing.Size(161, 23)
        Me.JitaiC.TabIndex = 99
        Me.JitaiC.Tag = "12"
        Me.JitaiC.Text = "校内竞走大赛"
        Me.JitaiC.UseVisualStyleBackColor = True
        '
        'MataiC
        '
        Me.MataiC.AutoSize = True
        Me.MataiC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MataiC.ForeColor = System.Drawing.Color.White
        Me.MataiC.Location = New System.Drawing.Point(34, 292)
        Me.MataiC.Name = "MataiC"
        Me.MataiC.Size = New System.Drawing.Size(142, 23)
        Me.MataiC.TabIndex = 98
        Me.MataiC.Tag = "11"
        Me.MataiC.Text = "校内魔法大赛"
        Me.MataiC.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(543, 252)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(165, 23)
        Me.Label9.TabIndex = 97
        Me.Label9.Text = "12月"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(372, 252)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(165, 23)
        Me.Label10.TabIndex = 96
        Me.Label10.Text = "11月"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(201, 252)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(165, 23)
        Me.Label11.TabIndex = 95
        Me.Label11.Text = "10月"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(30, 252)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(165, 23)
        Me.Label12.TabIndex = 94
        Me.Label12.Text = "9月"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kaihou
        '
        Me.Kaihou.AutoSize = True
        Me.Kaihou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kaihou.ForeColor = System.Drawing.Color.White
        Me.Kaihou.Location = New System.Drawing.Point(376, 211)
        Me.Kaihou.Name = "Kaihou"
        Me.Kaihou.Size = New System.Drawing.Size(180, 23)
        Me.Kaihou.TabIndex = 102
        Me.Kaihou.Tag = "9"
        Me.Kaihou.Text = "学校一般开放实施"
        Me.Kaihou.UseVisualStyleBackColor = True
        '
        'TaiketuC
        '
        Me.TaiketuC.AutoSize = True
        Me.TaiketuC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TaiketuC.ForeColor = System.Drawing.Color.White
        Me.TaiketuC.Location = New System.Drawing.Point(547, 321)
        Me.TaiketuC.Name = "TaiketuC"
        Me.TaiketuC.Size = New System.Drawing.Size(199, 23)
        Me.TaiketuC.TabIndex = 103
        Me.TaiketuC.Tag = "15"
        Me.TaiketuC.Text = "现役选拔对学生选拔"
        Me.TaiketuC.UseVisualStyleBackColor = True
        '
        'Itiniti
        '
        Me.Itiniti.AutoSize = True
        Me.Itiniti.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Itiniti.ForeColor = System.Drawing.Color.White
        Me.Itiniti.Location = New System.Drawing.Point(34, 211)
        Me.Itiniti.Name = "Itiniti"
        Me.Itiniti.Size = New System.Drawing.Size(142, 23)
        Me.Itiniti.TabIndex = 104
        Me.Itiniti.Tag = "5"
        Me.Itiniti.Text = "一日迷宫体验"
        Me.Itiniti.UseVisualStyleBackColor = True
        '
        'Kimo
        '
        Me.Kimo.AutoSize = True
        Me.Kimo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kimo.ForeColor = System.Drawing.Color.White
        Me.Kimo.Location = New System.Drawing.Point(205, 211)
        Me.Kimo.Name = "Kimo"
        Me.Kimo.Size = New System.Drawing.Size(118, 23)
        Me.Kimo.TabIndex = 105
        Me.Kimo.Tag = "7"
        Me.Kimo.Text = "试胆大会"
        Me.Kimo.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(102, 371)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(247, 23)
        Me.Label13.TabIndex = 128
        Me.Label13.Text = "运行这些行事，每年得花"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ghiyou
        '
        Me.Ghiyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ghiyou.ForeColor = System.Drawing.Color.White
        Me.Ghiyou.Location = New System.Drawing.Point(355, 371)
        Me.Ghiyou.Name = "Ghiyou"
        Me.Ghiyou.Size = New System.Drawing.Size(120, 23)
        Me.Ghiyou.TabIndex = 129
        Me.Ghiyou.Text = "0"
        Me.Ghiyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(481, 371)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(180, 23)
        Me.Label15.TabIndex = 130
        Me.Label15.Text = "费用花费"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(552, 426)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(188, 5)
        Me.Label16.TabIndex = 132
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(563, 443)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(166, 39)
        Me.Ryosyo.TabIndex = 135
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(735, 427)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(5, 70)
        Me.Label18.TabIndex = 134
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(552, 426)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(5, 70)
        Me.Label19.TabIndex = 133
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(552, 494)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(188, 5)
        Me.Label20.TabIndex = 131
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(12, 426)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.Size = New System.Drawing.Size(525, 103)
        Me.help.TabIndex = 136
        Me.help.Text = "鼠标光标对准各行事，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "该活动的说明就显示在这里"
        '
        'MidiTimer
        '
        '
        'Gyouji
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Ghiyou)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Kimo)
        Me.Controls.Add(Me.Itiniti)
        Me.Controls.Add(Me.TaiketuC)
        Me.Controls.Add(Me.Kaihou)
        Me.Controls.Add(Me.Kimatu)
        Me.Controls.Add(Me.GakutaiC)
        Me.Controls.Add(Me.JitaiC)
        Me.Controls.Add(Me.MataiC)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ButaiC)
        Me.Controls.Add(Me.Tyukan)
        Me.Controls.Add(Me.Rinkan)
        Me.Controls.Add(Me.Ryokou)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Ensoku)
        Me.Controls.Add(Me.Senkyo)
        Me.Controls.Add(Me.Jizen)
        Me.Controls.Add(Me.Nyugaku)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Gyouji"
        Me.Text = "学校行事设置"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Nyugaku As System.Windows.Forms.CheckBox
    Friend WithEvents Jizen As System.Windows.Forms.CheckBox
    Friend WithEvents Senkyo As System.Windows.Forms.CheckBox
    Friend WithEvents Ensoku As System.Windows.Forms.CheckBox
    Friend WithEvents ButaiC As System.Windows.Forms.CheckBox
    Friend WithEvents Tyukan As System.Windows.Forms.CheckBox
    Friend WithEvents Rinkan As System.Windows.Forms.CheckBox
    Friend WithEvents Ryokou As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Kimatu As System.Windows.Forms.CheckBox
    Friend WithEvents GakutaiC As System.Windows.Forms.CheckBox
    Friend WithEvents JitaiC As System.Windows.Forms.CheckBox
    Friend WithEvents MataiC As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Kaihou As System.Windows.Forms.CheckBox
    Friend WithEvents TaiketuC As System.Windows.Forms.CheckBox
    Friend WithEvents Itiniti As System.Windows.Forms.CheckBox
    Friend WithEvents Kimo As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Ghiyou As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
End Class
