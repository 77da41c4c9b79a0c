Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.syutugeki = New System.Windows.Forms.Label()
        Me.Jinji = New System.Windows.Forms.Label()
        Me.Gakko = New System.Windows.Forms.Label()
        Me.Gaiko = New System.Windows.Forms.Label()
        Me.Save = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MenuPanel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Sinkou = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MenuPanel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SubMenu5 = New System.Windows.Forms.Label()
        Me.SubMenu4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SubMenu3 = New System.Windows.Forms.Label()
        Me.SubMenu1 = New System.Windows.Forms.Label()
        Me.SubMenu2 = New System.Windows.Forms.Label()
        Me.help = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tuki = New System.Windows.Forms.Label()
        Me.Nen = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.SikinLabel = New System.Windows.Forms.Label()
        Me.Ijihi = New System.Windows.Forms.Label()
        Me.Meisei = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Busouhyou = New System.Windows.Forms.Label()
        Me.Majyutuhyou = New System.Windows.Forms.Label()
        Me.Gakuhyou = New System.Windows.Forms.Label()
        Me.WakuMax = New System.Windows.Forms.Label()
        Me.Waku = New System.Windows.Forms.Label()
        Me.Ninmu = New System.Windows.Forms.Label()
        Me.Taiki = New System.Windows.Forms.Label()
        Me.Gakusei = New System.Windows.Forms.Label()
        Me.KuniL = New System.Windows.Forms.Label()
        Me.Ryugakutyu = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Ukeire = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MidiSC = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Honin = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.MenuPanel1.SuspendLayout()
        Me.MenuPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(5, 334)
        Me.Label1.TabIndex = 0
        '
        'syutugeki
        '
        Me.syutugeki.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.syutugeki.ForeColor = System.Drawing.Color.White
        Me.syutugeki.Location = New System.Drawing.Point(19, 39)
        Me.syutugeki.Name = "syutugeki"
        Me.syutugeki.Size = New System.Drawing.Size(166, 39)
        Me.syutugeki.TabIndex = 1
        Me.syutugeki.Text = "编成?出击"
        Me.syutugeki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Jinji
        '
        Me.Jinji.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Jinji.ForeColor = System.Drawing.Color.White
        Me.Jinji.Location = New System.Drawing.Point(19, 100)
        Me.Jinji.Name = "Jinji"
        Me.Jinji.Size = New System.Drawing.Size(166, 39)
        Me.Jinji.TabIndex = 2
        Me.Jinji.Text = "人事"
        Me.Jinji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gakko
        '
        Me.Gakko.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gakko.ForeColor = System.Drawing.Color.White
        Me.Gakko.Location = New System.Drawing.Point(19, 161)
        Me.Gakko.Name = "Gakko"
        Me.Gakko.Size = New System.Drawing.Size(166, 39)
        Me.Gakko.TabIndex = 3
        Me.Gakko.Text = "学校施设"
        Me.Gakko.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Gaiko
        '
        Me.Gaiko.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gaiko.ForeColor = System.Drawing.Color.White
        Me.Gaiko.Location = New System.Drawing.Point(19, 222)
        Me.Gaiko.Name = "Gaiko"
        Me.Gaiko.Size = New System.Drawing.Size(166, 39)
        Me.Gaiko.TabIndex = 4
        Me.Gaiko.Text = "外交・情报"
        Me.Gaiko.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Save
        '
        Me.Save.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Save.ForeColor = System.Drawing.Color.White
        Me.Save.Location = New System.Drawing.Point(19, 283)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(166, 39)
        Me.Save.TabIndex = 5
        Me.Save.Text = "记录.终了"
        Me.Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(191, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(5, 334)
        Me.Label7.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(188, 5)
        Me.Label8.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(8, 344)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(188, 5)
        Me.Label9.TabIndex = 8
        '
        'MenuPanel1
        '
        Me.MenuPanel1.Controls.Add(Me.Label13)
        Me.MenuPanel1.Controls.Add(Me.Sinkou)
        Me.MenuPanel1.Controls.Add(Me.Label16)
        Me.MenuPanel1.Controls.Add(Me.Label15)
        Me.MenuPanel1.Controls.Add(Me.Label14)
        Me.MenuPanel1.Controls.Add(Me.Label9)
        Me.MenuPanel1.Controls.Add(Me.Label8)
        Me.MenuPanel1.Controls.Add(Me.Label7)
        Me.MenuPanel1.Controls.Add(Me.Save)
        Me.MenuPanel1.Controls.Add(Me.Gaiko)
        Me.MenuPanel1.Controls.Add(Me.Gakko)
        Me.MenuPanel1.Controls.Add(Me.Jinji)
        Me.MenuPanel1.Controls.Add(Me.syutugeki)
        Me.MenuPanel1.Controls.Add(Me.Label1)
        Me.MenuPanel1.Controls.Add(Me.MenuPanel2)
        Me.MenuPanel1.Location = New System.Drawing.Point(4, 52)
        Me.MenuPanel1.Name = "MenuPanel1"
        Me.MenuPanel1.Size = New System.Drawing.Size(403, 357)
        Me.MenuPanel1.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(208, 275)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(188, 5)
        Me.Label13.TabIndex = 20
        '
        'Sinkou
        '
        Me.Sinkou.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sinkou.ForeColor = System.Drawing.Color.White
        Me.Sinkou.Location = New System.Drawing.Point(219, 293)
        Me.Sinkou.Name = "Sinkou"
        Me.Sinkou.Size = New System.Drawing.Size(166, 39)
        Me.Sinkou.TabIndex = 23
        Me.Sinkou.Text = "日程进行"
        Me.Sinkou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(391, 276)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(5, 70)
        Me.Label16.TabIndex = 22
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(208, 275)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(5, 70)
        Me.Label15.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(208, 343)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(188, 5)
        Me.Label14.TabIndex = 20
        '
        'MenuPanel2
        '
        Me.MenuPanel2.Controls.Add(Me.Label10)
        Me.MenuPanel2.Controls.Add(Me.Label11)
        Me.MenuPanel2.Controls.Add(Me.Label12)
        Me.MenuPanel2.Controls.Add(Me.SubMenu5)
        Me.MenuPanel2.Controls.Add(Me.SubMenu4)
        Me.MenuPanel2.Controls.Add(Me.Label18)
        Me.MenuPanel2.Controls.Add(Me.SubMenu3)
        Me.MenuPanel2.Controls.Add(Me.SubMenu1)
        Me.MenuPanel2.Controls.Add(Me.SubMenu2)
        Me.MenuPanel2.Location = New System.Drawing.Point(205, 12)
        Me.MenuPanel2.Name = "MenuPanel2"
        Me.MenuPanel2.Size = New System.Drawing.Size(197, 249)
        Me.MenuPanel2.TabIndex = 19
        Me.MenuPanel2.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(3, 241)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(188, 5)
        Me.Label10.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(3, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(188, 5)
        Me.Label11.TabIndex = 17
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(186, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(5, 233)
        Me.Label12.TabIndex = 16
        '
        'SubMenu5
        '
        Me.SubMenu5.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SubMenu5.ForeColor = System.Drawing.Color.White
        Me.SubMenu5.Location = New System.Drawing.Point(14, 188)
        Me.SubMenu5.Name = "SubMenu5"
        Me.SubMenu5.Size = New System.Drawing.Size(166, 25)
        Me.SubMenu5.TabIndex = 15
        Me.SubMenu5.Text = "紧急看护派遣"
        Me.SubMenu5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SubMenu4
        '
        Me.SubMenu4.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SubMenu4.ForeColor = System.Drawing.Color.White
        Me.SubMenu4.Location = New System.Drawing.Point(14, 151)
        Me.SubMenu4.Name = "SubMenu4"
        Me.SubMenu4.Size = New System.Drawing.Size(166, 25)
        Me.SubMenu4.TabIndex = 14
        Me.SubMenu4.Text = "紧急看护要请"
        Me.SubMenu4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(3, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(5, 228)
        Me.Label18.TabIndex = 10
        '
        'SubMenu3
        '
        Me.SubMenu3.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SubMenu3.ForeColor = System.Drawing.Color.White
        Me.SubMenu3.Location = New System.Drawing.Point(14, 114)
        Me.SubMenu3.Name = "SubMenu3"
        Me.SubMenu3.Size = New System.Drawing.Size(166, 25)
        Me.SubMenu3.TabIndex = 13
        Me.SubMenu3.Text = "紧急救助"
        Me.SubMenu3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SubMenu1
        '
        Me.SubMenu1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SubMenu1.ForeColor = System.Drawing.Color.White
        Me.SubMenu1.Location = New System.Drawing.Point(14, 40)
        Me.SubMenu1.Name = "SubMenu1"
        Me.SubMenu1.Size = New System.Drawing.Size(166, 25)
        Me.SubMenu1.TabIndex = 11
        Me.SubMenu1.Text = "探索部队编成"
        Me.SubMenu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SubMenu2
        '
        Me.SubMenu2.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SubMenu2.ForeColor = System.Drawing.Color.White
        Me.SubMenu2.Location = New System.Drawing.Point(14, 77)
        Me.SubMenu2.Name = "SubMenu2"
        Me.SubMenu2.Size = New System.Drawing.Size(166, 25)
        Me.SubMenu2.TabIndex = 12
        Me.SubMenu2.Text = "补助部队编成"
        Me.SubMenu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(8, 412)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.Size = New System.Drawing.Size(776, 148)
        Me.help.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(168, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 39)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "年"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(252, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 39)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "月"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tuki
        '
        Me.Tuki.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tuki.ForeColor = System.Drawing.Color.White
        Me.Tuki.Location = New System.Drawing.Point(204, 10)
        Me.Tuki.Name = "Tuki"
        Me.Tuki.Size = New System.Drawing.Size(42, 39)
        Me.Tuki.TabIndex = 25
        Me.Tuki.Text = "1"
        Me.Tuki.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Nen
        '
        Me.Nen.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nen.ForeColor = System.Drawing.Color.White
        Me.Nen.Location = New System.Drawing.Point(12, 10)
        Me.Nen.Name = "Nen"
        Me.Nen.Size = New System.Drawing.Size(150, 39)
        Me.Nen.TabIndex = 26
        Me.Nen.Text = "1"
        Me.Nen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(413, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(152, 23)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "资金"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(413, 141)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(152, 23)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "名声"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(413, 91)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(152, 23)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "施設維持費"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SikinLabel
        '
        Me.SikinLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SikinLabel.ForeColor = System.Drawing.Color.White
        Me.SikinLabel.Location = New System.Drawing.Point(571, 64)
        Me.SikinLabel.Name = "SikinLabel"
        Me.SikinLabel.Size = New System.Drawing.Size(213, 23)
        Me.SikinLabel.TabIndex = 30
        Me.SikinLabel.Text = "0"
        Me.SikinLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ijihi
        '
        Me.Ijihi.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ijihi.ForeColor = System.Drawing.Color.White
        Me.Ijihi.Location = New System.Drawing.Point(571, 91)
        Me.Ijihi.Name = "Ijihi"
        Me.Ijihi.Size = New System.Drawing.Size(213, 23)
        Me.Ijihi.TabIndex = 31
        Me.Ijihi.Text = "0"
        Me.Ijihi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Meisei
        '
        Me.Meisei.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Meisei.ForeColor = System.Drawing.Color.White
        Me.Meisei.Location = New System.Drawing.Point(571, 141)
        Me.Meisei.Name = "Meisei"
        Me.Meisei.Size = New System.Drawing.Size(213, 23)
        Me.Meisei.TabIndex = 32
        Me.Meisei.Text = "0"
        Me.Meisei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(413, 252)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(152, 23)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "学校评価"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(413, 178)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(152, 23)
        Me.Label27.TabIndex = 34
        Me.Label27.Text = "武装评価"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(413, 215)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(152, 23)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "魔术评価"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(413, 289)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(152, 23)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "勇者 勇学生"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(413, 320)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(115, 23)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = "探索中"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(413, 374)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(115, 23)
        Me.Label31.TabIndex = 38
        Me.Label31.Text = "待机?休养中"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(594, 320)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(107, 23)
        Me.Label32.TabIndex = 39
        Me.Label32.Text = "自国勇学生"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Busouhyou
        '
        Me.Busouhyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Busouhyou.ForeColor = System.Drawing.Color.White
        Me.Busouhyou.Location = New System.Drawing.Point(571, 178)
        Me.Busouhyou.Name = "Busouhyou"
        Me.Busouhyou.Size = New System.Drawing.Size(213, 23)
        Me.Busouhyou.TabIndex = 40
        Me.Busouhyou.Text = "0"
        Me.Busouhyou.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Majyutuhyou
        '
        Me.Majyutuhyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Majyutuhyou.ForeColor = System.Drawing.Color.White
        Me.Majyutuhyou.Location = New System.Drawing.Point(571, 215)
        Me.Majyutuhyou.Name = "Majyutuhyou"
        Me.Majyutuhyou.Size = New System.Drawing.Size(213, 23)
        Me.Majyutuhyou.TabIndex = 41
        Me.Majyutuhyou.Text = "0"
        Me.Majyutuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gakuhyou
        '
        Me.Gakuhyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gakuhyou.ForeColor = System.Drawing.Color.White
        Me.Gakuhyou.Location = New System.Drawing.Point(571, 252)
        Me.Gakuhyou.Name = "Gakuhyou"
        Me.Gakuhyou.Size = New System.Drawing.Size(213, 23)
        Me.Gakuhyou.TabIndex = 42
        Me.Gakuhyou.Text = "0"
        Me.Gakuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WakuMax
        '
        Me.WakuMax.BackColor = System.Drawing.Color.Black
        Me.WakuMax.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WakuMax.ForeColor = System.Drawing.Color.White
        Me.WakuMax.Location = New System.Drawing.Point(571, 289)
        Me.WakuMax.Name = "WakuMax"
        Me.WakuMax.Size = New System.Drawing.Size(55, 23)
        Me.WakuMax.TabIndex = 43
        Me.WakuMax.Text = "120"
        Me.WakuMax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Waku
        '
        Me.Waku.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Waku.ForeColor = System.Drawing.Color.White
        Me.Waku.Location = New System.Drawing.Point(662, 289)
        Me.Waku.Margin = New System.Windows.Forms.Padding(0)
        Me.Waku.Name = "Waku"
        Me.Waku.Size = New System.Drawing.Size(71, 23)
        Me.Waku.TabIndex = 44
        Me.Waku.Text = "10"
        Me.Waku.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ninmu
        '
        Me.Ninmu.AutoSize = True
        Me.Ninmu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ninmu.ForeColor = System.Drawing.Color.White
        Me.Ninmu.Location = New System.Drawing.Point(539, 322)
        Me.Ninmu.Name = "Ninmu"
        Me.Ninmu.Size = New System.Drawing.Size(39, 19)
        Me.Ninmu.TabIndex = 45
        Me.Ninmu.Text = "100"
        Me.Ninmu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Taiki
        '
        Me.Taiki.AutoSize = True
        Me.Taiki.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Taiki.ForeColor = System.Drawing.Color.White
        Me.Taiki.Location = New System.Drawing.Point(539, 376)
        Me.Taiki.Name = "Taiki"
        Me.Taiki.Size = New System.Drawing.Size(39, 19)
        Me.Taiki.TabIndex = 46
        Me.Taiki.Text = "100"
        Me.Taiki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gakusei
        '
        Me.Gakusei.AutoSize = True
        Me.Gakusei.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gakusei.ForeColor = System.Drawing.Color.White
        Me.Gakusei.Location = New System.Drawing.Point(707, 322)
        Me.Gakusei.Name = "Gakusei"
        Me.Gakusei.Size = New System.Drawing.Size(39, 19)
        Me.Gakusei.TabIndex = 47
        Me.Gakusei.Text = "100"
        Me.Gakusei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KuniL
        '
        Me.KuniL.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KuniL.ForeColor = System.Drawing.Color.White
        Me.KuniL.Location = New System.Drawing.Point(566, 19)
        Me.KuniL.Name = "KuniL"
        Me.KuniL.Size = New System.Drawing.Size(152, 23)
        Me.KuniL.TabIndex = 48
        Me.KuniL.Text = "人間国"
        Me.KuniL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ryugakutyu
        '
        Me.Ryugakutyu.AutoSize = True
        Me.Ryugakutyu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryugakutyu.ForeColor = System.Drawing.Color.White
        Me.Ryugakutyu.Location = New System.Drawing.Point(707, 349)
        Me.Ryugakutyu.Name = "Ryugakutyu"
        Me.Ryugakutyu.Size = New System.Drawing.Size(19, 19)
        Me.Ryugakutyu.TabIndex = 50
        Me.Ryugakutyu.Text = "0"
        Me.Ryugakutyu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(594, 347)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(107, 23)
        Me.Label43.TabIndex = 49
        Me.Label43.Text = "留学中"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ukeire
        '
        Me.Ukeire.AutoSize = True
        Me.Ukeire.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ukeire.ForeColor = System.Drawing.Color.White
        Me.Ukeire.Location = New System.Drawing.Point(707, 376)
        Me.Ukeire.Name = "Ukeire"
        Me.Ukeire.Size = New System.Drawing.Size(19, 19)
        Me.Ukeire.TabIndex = 52
        Me.Ukeire.Text = "0"
        Me.Ukeire.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(594, 374)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(107, 23)
        Me.Label45.TabIndex = 51
        Me.Label45.Text = "接收留学生"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(632, 290)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 23)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "/"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MidiSC
        '
        Me.MidiSC.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MidiSC.FormattingEnabled = True
        Me.MidiSC.Items.AddRange(New Object() {"空と风が出会う场所（人间国デフォルト曲）", "在日照的森林（妖精国之曲）", "祈愿之炎（龙人国之曲）", "神的呼吸（神龙国之曲）", "梦见遥远之光（魔人国之曲）", "遥远的梦想都市", "稀有的舞蹈家", "无"})
        Me.MidiSC.Location = New System.Drawing.Point(290, 25)
        Me.MidiSC.Name = "MidiSC"
        Me.MidiSC.Size = New System.Drawing.Size(247, 23)
        Me.MidiSC.TabIndex = 71
        Me.MidiSC.Text = "演奏选择的歌曲"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(287, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 23)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "演奏乐曲选択"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Honin
        '
        Me.Honin.AutoSize = True
        Me.Honin.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Honin.ForeColor = System.Drawing.Color.White
        Me.Honin.Location = New System.Drawing.Point(539, 349)
        Me.Honin.Name = "Honin"
        Me.Honin.Size = New System.Drawing.Size(39, 19)
        Me.Honin.TabIndex = 76
        Me.Honin.Text = "100"
        Me.Honin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(413, 347)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(115, 23)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "补助任务中"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Honin)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MidiSC)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Ukeire)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Ryugakutyu)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.KuniL)
        Me.Controls.Add(Me.Gakusei)
        Me.Controls.Add(Me.Taiki)
        Me.Controls.Add(Me.Ninmu)
        Me.Controls.Add(Me.Waku)
        Me.Controls.Add(Me.WakuMax)
        Me.Controls.Add(Me.Gakuhyou)
        Me.Controls.Add(Me.Majyutuhyou)
        Me.Controls.Add(Me.Busouhyou)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Meisei)
        Me.Controls.Add(Me.Ijihi)
        Me.Controls.Add(Me.SikinLabel)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Nen)
        Me.Controls.Add(Me.Tuki)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.MenuPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "勇者百年计划"
        Me.MenuPanel1.ResumeLayout(False)
        Me.MenuPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

        Call ldr.ResourceLoader.load_resources(Me)
    End Sub

#End Region

End Class
