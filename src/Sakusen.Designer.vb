<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sakusen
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
        Me.components = New System.ComponentModel.Container
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Totukai = New System.Windows.Forms.MaskedTextBox
        Me.Pura1T = New System.Windows.Forms.Button
        Me.Pura5T = New System.Windows.Forms.Button
        Me.Label = New System.Windows.Forms.Label
        Me.MokuhyoC = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BackGC = New System.Windows.Forms.CheckBox
        Me.TyuuMaC = New System.Windows.Forms.CheckBox
        Me.KakuMaC = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Pura5E = New System.Windows.Forms.Button
        Me.Pura1E = New System.Windows.Forms.Button
        Me.OwarikaiC = New System.Windows.Forms.MaskedTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Saiten = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.HSikiC = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.KSikiC = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.HunouOutC = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.JyuOutC = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Syutugeki = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Modoru = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ButaiNO = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Pura10T = New System.Windows.Forms.Button
        Me.Pura100T = New System.Windows.Forms.Button
        Me.Pura1000T = New System.Windows.Forms.Button
        Me.Pura10000T = New System.Windows.Forms.Button
        Me.Pura10000E = New System.Windows.Forms.Button
        Me.Pura1000E = New System.Windows.Forms.Button
        Me.Pura100E = New System.Windows.Forms.Button
        Me.Pura10E = New System.Windows.Forms.Button
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Risk = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 23)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "探索方针"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(90, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 19)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "階に転移中"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Totukai
        '
        Me.Totukai.AsciiOnly = True
        Me.Totukai.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Totukai.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Totukai.Location = New System.Drawing.Point(11, 41)
        Me.Totukai.Mask = "9999999999"
        Me.Totukai.Name = "Totukai"
        Me.Totukai.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Totukai.Size = New System.Drawing.Size(73, 28)
        Me.Totukai.TabIndex = 0
        Me.Totukai.Text = "199999"
        Me.Totukai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pura1T
        '
        Me.Pura1T.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura1T.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura1T.Location = New System.Drawing.Point(11, 78)
        Me.Pura1T.Name = "Pura1T"
        Me.Pura1T.Size = New System.Drawing.Size(37, 25)
        Me.Pura1T.TabIndex = 1
        Me.Pura1T.Text = "+1"
        Me.Pura1T.UseVisualStyleBackColor = False
        '
        'Pura5T
        '
        Me.Pura5T.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura5T.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura5T.Location = New System.Drawing.Point(54, 78)
        Me.Pura5T.Name = "Pura5T"
        Me.Pura5T.Size = New System.Drawing.Size(37, 25)
        Me.Pura5T.TabIndex = 2
        Me.Pura5T.Text = "+5"
        Me.Pura5T.UseVisualStyleBackColor = False
        '
        'Label
        '
        Me.Label.AutoSize = True
        Me.Label.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label.ForeColor = System.Drawing.Color.White
        Me.Label.Location = New System.Drawing.Point(191, 117)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(154, 19)
        Me.Label.TabIndex = 69
        Me.Label.Text = "为第一目标"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MokuhyoC
        '
        Me.MokuhyoC.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MokuhyoC.FormattingEnabled = True
        Me.MokuhyoC.Items.AddRange(New Object() {"实力向上", "财宝探求", "自国全灭部队救助", "他国全灭部队救助"})
        Me.MokuhyoC.Location = New System.Drawing.Point(11, 116)
        Me.MokuhyoC.Name = "MokuhyoC"
        Me.MokuhyoC.Size = New System.Drawing.Size(174, 24)
        Me.MokuhyoC.TabIndex = 7
        Me.MokuhyoC.Tag = ""
        Me.MokuhyoC.Text = "实力向上"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 421)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(281, 23)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "战斗方针"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BackGC
        '
        Me.BackGC.AutoSize = True
        Me.BackGC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BackGC.ForeColor = System.Drawing.Color.White
        Me.BackGC.Location = New System.Drawing.Point(27, 458)
        Me.BackGC.Name = "BackGC"
        Me.BackGC.Size = New System.Drawing.Size(587, 23)
        Me.BackGC.TabIndex = 10
        Me.BackGC.Text = "与前卫攻击相比，中卫，后卫的攻击不必这样紧迫"
        Me.BackGC.UseVisualStyleBackColor = True
        '
        'TyuuMaC
        '
        Me.TyuuMaC.AutoSize = True
        Me.TyuuMaC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TyuuMaC.ForeColor = System.Drawing.Color.White
        Me.TyuuMaC.Location = New System.Drawing.Point(27, 487)
        Me.TyuuMaC.Name = "TyuuMaC"
        Me.TyuuMaC.Size = New System.Drawing.Size(217, 23)
        Me.TyuuMaC.TabIndex = 11
        Me.TyuuMaC.Text = "中卫用魔术攻击"
        Me.TyuuMaC.UseVisualStyleBackColor = True
        '
        'KakuMaC
        '
        Me.KakuMaC.AutoSize = True
        Me.KakuMaC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KakuMaC.ForeColor = System.Drawing.Color.White
        Me.KakuMaC.Location = New System.Drawing.Point(27, 516)
        Me.KakuMaC.Name = "KakuMaC"
        Me.KakuMaC.Size = New System.Drawing.Size(350, 23)
        Me.KakuMaC.TabIndex = 12
        Me.KakuMaC.Text = "更重视魔术咏唱的命中威力"
        Me.KakuMaC.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 267)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 24)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "撤退判断"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pura5E
        '
        Me.Pura5E.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura5E.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura5E.Location = New System.Drawing.Point(54, 343)
        Me.Pura5E.Name = "Pura5E"
        Me.Pura5E.Size = New System.Drawing.Size(37, 25)
        Me.Pura5E.TabIndex = 15
        Me.Pura5E.Text = "+5"
        Me.Pura5E.UseVisualStyleBackColor = False
        '
        'Pura1E
        '
        Me.Pura1E.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura1E.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura1E.Location = New System.Drawing.Point(11, 343)
        Me.Pura1E.Name = "Pura1E"
        Me.Pura1E.Size = New System.Drawing.Size(37, 25)
        Me.Pura1E.TabIndex = 14
        Me.Pura1E.Text = "+1"
        Me.Pura1E.UseVisualStyleBackColor = False
        '
        'OwarikaiC
        '
        Me.OwarikaiC.AsciiOnly = True
        Me.OwarikaiC.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OwarikaiC.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.OwarikaiC.Location = New System.Drawing.Point(11, 306)
        Me.OwarikaiC.Mask = "9999999999"
        Me.OwarikaiC.Name = "OwarikaiC"
        Me.OwarikaiC.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OwarikaiC.Size = New System.Drawing.Size(73, 28)
        Me.OwarikaiC.TabIndex = 13
        Me.OwarikaiC.Text = "0"
        Me.OwarikaiC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(90, 309)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(295, 19)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "楼中发现转移装置后撤退"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(287, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(239, 23)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "（发现过的最深转移装置"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Saiten
        '
        Me.Saiten.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Saiten.ForeColor = System.Drawing.Color.White
        Me.Saiten.Location = New System.Drawing.Point(532, 44)
        Me.Saiten.Name = "Saiten"
        Me.Saiten.Size = New System.Drawing.Size(71, 23)
        Me.Saiten.TabIndex = 84
        Me.Saiten.Text = "100000"
        Me.Saiten.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(609, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 23)
        Me.Label10.TabIndex = 85
        Me.Label10.Text = "阶）"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HSikiC
        '
        Me.HSikiC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HSikiC.FormattingEnabled = True
        Me.HSikiC.Items.AddRange(New Object() {"100", "90", "80", "70", "60"})
        Me.HSikiC.Location = New System.Drawing.Point(342, 226)
        Me.HSikiC.Name = "HSikiC"
        Me.HSikiC.Size = New System.Drawing.Size(58, 27)
        Me.HSikiC.TabIndex = 9
        Me.HSikiC.Text = "100"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(406, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(219, 23)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "休息到恢复为止"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KSikiC
        '
        Me.KSikiC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KSikiC.FormatString = "N0"
        Me.KSikiC.FormattingEnabled = True
        Me.KSikiC.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.KSikiC.Items.AddRange(New Object() {"100", "90", "80", "60", "40"})
        Me.KSikiC.Location = New System.Drawing.Point(151, 226)
        Me.KSikiC.Name = "KSikiC"
        Me.KSikiC.Size = New System.Drawing.Size(58, 27)
        Me.KSikiC.TabIndex = 8
        Me.KSikiC.Text = "80"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 227)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 23)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "探索中士气"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(215, 227)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 23)
        Me.Label11.TabIndex = 90
        Me.Label11.Text = "不到"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(12, 382)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(121, 23)
        Me.Label12.TabIndex = 91
        Me.Label12.Text = "战斗不能者"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HunouOutC
        '
        Me.HunouOutC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HunouOutC.FormattingEnabled = True
        Me.HunouOutC.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.HunouOutC.Location = New System.Drawing.Point(139, 381)
        Me.HunouOutC.Name = "HunouOutC"
        Me.HunouOutC.Size = New System.Drawing.Size(38, 27)
        Me.HunouOutC.TabIndex = 20
        Me.HunouOutC.Text = "1"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(183, 382)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(217, 23)
        Me.Label13.TabIndex = 93
        Me.Label13.Text = "人以上、或者重伤者"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'JyuOutC
        '
        Me.JyuOutC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JyuOutC.FormattingEnabled = True
        Me.JyuOutC.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.JyuOutC.Location = New System.Drawing.Point(406, 381)
        Me.JyuOutC.Name = "JyuOutC"
        Me.JyuOutC.Size = New System.Drawing.Size(38, 27)
        Me.JyuOutC.TabIndex = 21
        Me.JyuOutC.Text = "1"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(450, 382)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(217, 23)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "人以上就撤退"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Syutugeki
        '
        Me.Syutugeki.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Syutugeki.ForeColor = System.Drawing.Color.White
        Me.Syutugeki.Location = New System.Drawing.Point(463, 502)
        Me.Syutugeki.Name = "Syutugeki"
        Me.Syutugeki.Size = New System.Drawing.Size(139, 39)
        Me.Syutugeki.TabIndex = 22
        Me.Syutugeki.Text = "出击"
        Me.Syutugeki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(454, 487)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(326, 5)
        Me.Label18.TabIndex = 98
        '
        'Modoru
        '
        Me.Modoru.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Modoru.ForeColor = System.Drawing.Color.White
        Me.Modoru.Location = New System.Drawing.Point(622, 502)
        Me.Modoru.Name = "Modoru"
        Me.Modoru.Size = New System.Drawing.Size(147, 39)
        Me.Modoru.TabIndex = 23
        Me.Modoru.Text = "返回"
        Me.Modoru.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(775, 487)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(5, 70)
        Me.Label20.TabIndex = 100
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(452, 487)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(5, 70)
        Me.Label22.TabIndex = 99
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(454, 555)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(326, 5)
        Me.Label23.TabIndex = 97
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(116, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(198, 23)
        Me.Label15.TabIndex = 103
        Me.Label15.Text = "（这个部队是““部队"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButaiNO
        '
        Me.ButaiNO.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButaiNO.ForeColor = System.Drawing.Color.White
        Me.ButaiNO.Location = New System.Drawing.Point(317, 9)
        Me.ButaiNO.Margin = New System.Windows.Forms.Padding(0)
        Me.ButaiNO.Name = "ButaiNO"
        Me.ButaiNO.Size = New System.Drawing.Size(18, 23)
        Me.ButaiNO.TabIndex = 104
        Me.ButaiNO.Text = "1"
        Me.ButaiNO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(338, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(188, 23)
        Me.Label17.TabIndex = 105
        Me.Label17.Text = "””变成了）"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pura10T
        '
        Me.Pura10T.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura10T.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura10T.Location = New System.Drawing.Point(97, 78)
        Me.Pura10T.Name = "Pura10T"
        Me.Pura10T.Size = New System.Drawing.Size(48, 25)
        Me.Pura10T.TabIndex = 3
        Me.Pura10T.Text = "+10"
        Me.Pura10T.UseVisualStyleBackColor = False
        '
        'Pura100T
        '
        Me.Pura100T.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura100T.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura100T.Location = New System.Drawing.Point(151, 78)
        Me.Pura100T.Name = "Pura100T"
        Me.Pura100T.Size = New System.Drawing.Size(58, 25)
        Me.Pura100T.TabIndex = 4
        Me.Pura100T.Text = "+100"
        Me.Pura100T.UseVisualStyleBackColor = False
        '
        'Pura1000T
        '
        Me.Pura1000T.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura1000T.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura1000T.Location = New System.Drawing.Point(215, 78)
        Me.Pura1000T.Name = "Pura1000T"
        Me.Pura1000T.Size = New System.Drawing.Size(67, 25)
        Me.Pura1000T.TabIndex = 5
        Me.Pura1000T.Text = "+1000"
        Me.Pura1000T.UseVisualStyleBackColor = False
        '
        'Pura10000T
        '
        Me.Pura10000T.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura10000T.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura10000T.Location = New System.Drawing.Point(288, 78)
        Me.Pura10000T.Name = "Pura10000T"
        Me.Pura10000T.Size = New System.Drawing.Size(77, 25)
        Me.Pura10000T.TabIndex = 6
        Me.Pura10000T.Text = "+10000"
        Me.Pura10000T.UseVisualStyleBackColor = False
        '
        'Pura10000E
        '
        Me.Pura10000E.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura10000E.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura10000E.Location = New System.Drawing.Point(288, 343)
        Me.Pura10000E.Name = "Pura10000E"
        Me.Pura10000E.Size = New System.Drawing.Size(77, 25)
        Me.Pura10000E.TabIndex = 19
        Me.Pura10000E.Text = "+10000"
        Me.Pura10000E.UseVisualStyleBackColor = False
        '
        'Pura1000E
        '
        Me.Pura1000E.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura1000E.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura1000E.Location = New System.Drawing.Point(215, 343)
        Me.Pura1000E.Name = "Pura1000E"
        Me.Pura1000E.Size = New System.Drawing.Size(67, 25)
        Me.Pura1000E.TabIndex = 18
        Me.Pura1000E.Text = "+1000"
        Me.Pura1000E.UseVisualStyleBackColor = False
        '
        'Pura100E
        '
        Me.Pura100E.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura100E.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura100E.Location = New System.Drawing.Point(151, 343)
        Me.Pura100E.Name = "Pura100E"
        Me.Pura100E.Size = New System.Drawing.Size(58, 25)
        Me.Pura100E.TabIndex = 17
        Me.Pura100E.Text = "+100"
        Me.Pura100E.UseVisualStyleBackColor = False
        '
        'Pura10E
        '
        Me.Pura10E.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Pura10E.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pura10E.Location = New System.Drawing.Point(97, 343)
        Me.Pura10E.Name = "Pura10E"
        Me.Pura10E.Size = New System.Drawing.Size(48, 25)
        Me.Pura10E.TabIndex = 16
        Me.Pura10E.Text = "+10"
        Me.Pura10E.UseVisualStyleBackColor = False
        '
        'MidiTimer
        '
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(371, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(359, 19)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "（右键单击按钮的数字为减。）"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(371, 343)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(359, 19)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "（右键单击按钮的数字为减。）"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 19)
        Me.Label1.TabIndex = 108
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Risk
        '
        Me.Risk.AutoSize = True
        Me.Risk.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Risk.ForeColor = System.Drawing.Color.White
        Me.Risk.Location = New System.Drawing.Point(124, 272)
        Me.Risk.Name = "Risk"
        Me.Risk.Size = New System.Drawing.Size(517, 19)
        Me.Risk.TabIndex = 109
        Me.Risk.Text = "100000阶：战斗危险度　☆☆☆☆☆　探索危险度　☆☆☆☆☆"
        Me.Risk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sakusen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Risk)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Pura10000E)
        Me.Controls.Add(Me.Pura1000E)
        Me.Controls.Add(Me.Pura100E)
        Me.Controls.Add(Me.Pura10E)
        Me.Controls.Add(Me.Pura10000T)
        Me.Controls.Add(Me.Pura1000T)
        Me.Controls.Add(Me.Pura100T)
        Me.Controls.Add(Me.Pura10T)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ButaiNO)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Syutugeki)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Modoru)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.JyuOutC)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.HunouOutC)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.KSikiC)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.HSikiC)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Saiten)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Pura5E)
        Me.Controls.Add(Me.Pura1E)
        Me.Controls.Add(Me.OwarikaiC)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.KakuMaC)
        Me.Controls.Add(Me.TyuuMaC)
        Me.Controls.Add(Me.BackGC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MokuhyoC)
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.Pura5T)
        Me.Controls.Add(Me.Pura1T)
        Me.Controls.Add(Me.Totukai)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Sakusen"
        Me.Text = "作战设置"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Totukai As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Pura1T As System.Windows.Forms.Button
    Friend WithEvents Pura5T As System.Windows.Forms.Button
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents MokuhyoC As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BackGC As System.Windows.Forms.CheckBox
    Friend WithEvents TyuuMaC As System.Windows.Forms.CheckBox
    Friend WithEvents KakuMaC As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pura5E As System.Windows.Forms.Button
    Friend WithEvents Pura1E As System.Windows.Forms.Button
    Friend WithEvents OwarikaiC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Saiten As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents HSikiC As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents KSikiC As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents HunouOutC As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents JyuOutC As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Syutugeki As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Modoru As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ButaiNO As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Pura10T As System.Windows.Forms.Button
    Friend WithEvents Pura100T As System.Windows.Forms.Button
    Friend WithEvents Pura1000T As System.Windows.Forms.Button
    Friend WithEvents Pura10000T As System.Windows.Forms.Button
    Friend WithEvents Pura10000E As System.Windows.Forms.Button
    Friend WithEvents Pura1000E As System.Windows.Forms.Button
    Friend WithEvents Pura100E As System.Windows.Forms.Button
    Friend WithEvents Pura10E As System.Windows.Forms.Button
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Risk As System.Windows.Forms.Label
End Class
