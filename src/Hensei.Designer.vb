Partial Class Hensei
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Z1 = New System.Windows.Forms.Label()
        Me.Z2 = New System.Windows.Forms.Label()
        Me.T1 = New System.Windows.Forms.Label()
        Me.T2 = New System.Windows.Forms.Label()
        Me.K2 = New System.Windows.Forms.Label()
        Me.K1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.KinBar = New System.Windows.Forms.Label()
        Me.MaBar = New System.Windows.Forms.Label()
        Me.TanBar = New System.Windows.Forms.Label()
        Me.SSK1 = New System.Windows.Forms.Label()
        Me.Clist = New System.Windows.Forms.ListView()
        Me.CNamae = New System.Windows.Forms.ColumnHeader()
        Me.CStatus = New System.Windows.Forms.ColumnHeader()
        Me.CSyu = New System.Windows.Forms.ColumnHeader()
        Me.CKinsetu = New System.Windows.Forms.ColumnHeader()
        Me.CBinsyo = New System.Windows.Forms.ColumnHeader()
        Me.CSyutyu = New System.Windows.Forms.ColumnHeader()
        Me.CMaryoku = New System.Windows.Forms.ColumnHeader()
        Me.CEisyo = New System.Windows.Forms.ColumnHeader()
        Me.CSeisin = New System.Windows.Forms.ColumnHeader()
        Me.CSkill1 = New System.Windows.Forms.ColumnHeader()
        Me.CSkill2 = New System.Windows.Forms.ColumnHeader()
        Me.CSkill3 = New System.Windows.Forms.ColumnHeader()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.modoru = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.SSK2 = New System.Windows.Forms.Label()
        Me.SSK6 = New System.Windows.Forms.Label()
        Me.SSK5 = New System.Windows.Forms.Label()
        Me.SSK8 = New System.Windows.Forms.Label()
        Me.SSK7 = New System.Windows.Forms.Label()
        Me.SSK4 = New System.Windows.Forms.Label()
        Me.SSK3 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.JidoHen = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Kaisan = New System.Windows.Forms.Label()
        Me.Henkaku = New System.Windows.Forms.Label()
        Me.SSK12 = New System.Windows.Forms.Label()
        Me.SSK11 = New System.Windows.Forms.Label()
        Me.SSK10 = New System.Windows.Forms.Label()
        Me.SSK9 = New System.Windows.Forms.Label()
        Me.SG10 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SG100 = New System.Windows.Forms.RadioButton()
        Me.SG1000 = New System.Windows.Forms.RadioButton()
        Me.SG10000 = New System.Windows.Forms.RadioButton()
        Me.SG100000 = New System.Windows.Forms.RadioButton()
        Me.SG1000000 = New System.Windows.Forms.RadioButton()
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SaiC = New System.Windows.Forms.CheckBox()
        Me.HTouroku = New System.Windows.Forms.ComboBox()
        Me.HSave = New System.Windows.Forms.Button()
        Me.HLoad = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(106, 24)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "勇者编成"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Z1
        '
        Me.Z1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Z1.ForeColor = System.Drawing.Color.White
        Me.Z1.Location = New System.Drawing.Point(12, 115)
        Me.Z1.Name = "Z1"
        Me.Z1.Size = New System.Drawing.Size(133, 23)
        Me.Z1.TabIndex = 38
        Me.Z1.Tag = "Henlabel"
        Me.Z1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Z2
        '
        Me.Z2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Z2.ForeColor = System.Drawing.Color.White
        Me.Z2.Location = New System.Drawing.Point(160, 117)
        Me.Z2.Name = "Z2"
        Me.Z2.Size = New System.Drawing.Size(133, 23)
        Me.Z2.TabIndex = 39
        Me.Z2.Tag = "Henlabel"
        Me.Z2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T1
        '
        Me.T1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T1.ForeColor = System.Drawing.Color.White
        Me.T1.Location = New System.Drawing.Point(12, 181)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(133, 23)
        Me.T1.TabIndex = 40
        Me.T1.Tag = "Henlabel"
        Me.T1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T2
        '
        Me.T2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T2.ForeColor = System.Drawing.Color.White
        Me.T2.Location = New System.Drawing.Point(160, 181)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(133, 23)
        Me.T2.TabIndex = 41
        Me.T2.Tag = "Henlabel"
        Me.T2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'K2
        '
        Me.K2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.K2.ForeColor = System.Drawing.Color.White
        Me.K2.Location = New System.Drawing.Point(160, 248)
        Me.K2.Name = "K2"
        Me.K2.Size = New System.Drawing.Size(133, 23)
        Me.K2.TabIndex = 42
        Me.K2.Tag = "Henlabel"
        Me.K2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'K1
        '
        Me.K1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.K1.ForeColor = System.Drawing.Color.White
        Me.K1.Location = New System.Drawing.Point(11, 248)
        Me.K1.Name = "K1"
        Me.K1.Size = New System.Drawing.Size(133, 23)
        Me.K1.TabIndex = 43
        Me.K1.Tag = "Henlabel"
        Me.K1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(394, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(386, 23)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "战力分析"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(311, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 23)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "近接战斗"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(311, 149)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 23)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "魔术战力"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(311, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 23)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "探索技能"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(311, 181)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 23)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "集团战术"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KinBar
        '
        Me.KinBar.BackColor = System.Drawing.Color.HotPink
        Me.KinBar.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KinBar.ForeColor = System.Drawing.Color.Black
        Me.KinBar.Location = New System.Drawing.Point(403, 93)
        Me.KinBar.Name = "KinBar"
        Me.KinBar.Size = New System.Drawing.Size(380, 19)
        Me.KinBar.TabIndex = 49
        Me.KinBar.Text = "0"
        '
        'MaBar
        '
        Me.MaBar.BackColor = System.Drawing.Color.Yellow
        Me.MaBar.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaBar.ForeColor = System.Drawing.Color.Black
        Me.MaBar.Location = New System.Drawing.Point(403, 151)
        Me.MaBar.Name = "MaBar"
        Me.MaBar.Size = New System.Drawing.Size(100, 19)
        Me.MaBar.TabIndex = 50
        Me.MaBar.Text = "0"
        '
        'TanBar
        '
        Me.TanBar.BackColor = System.Drawing.Color.Lime
        Me.TanBar.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TanBar.ForeColor = System.Drawing.Color.Black
        Me.TanBar.Location = New System.Drawing.Point(403, 121)
        Me.TanBar.Name = "TanBar"
        Me.TanBar.Size = New System.Drawing.Size(100, 19)
        Me.TanBar.TabIndex = 51
        Me.TanBar.Text = "0"
        '
        'SSK1
        '
        Me.SSK1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK1.ForeColor = System.Drawing.Color.White
        Me.SSK1.Location = New System.Drawing.Point(403, 181)
        Me.SSK1.Name = "SSK1"
        Me.SSK1.Size = New System.Drawing.Size(101, 23)
        Me.SSK1.TabIndex = 52
        Me.SSK1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clist
        '
        Me.Clist.BackColor = System.Drawing.Color.Black
        Me.Clist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CNamae, Me.CStatus, Me.CSyu, Me.CKinsetu, Me.CBinsyo, Me.CSyutyu, Me.CMaryoku, Me.CEisyo, Me.CSeisin, Me.CSkill1, Me.CSkill2, Me.CSkill3})
        Me.Clist.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Clist.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Clist.ForeColor = System.Drawing.Color.White
        Me.Clist.FullRowSelect = True
        ListViewGroup1.Header = "ListViewGroup"
        ListViewGroup1.Name = "ListViewGroup1"
        Me.Clist.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1})
        Me.Clist.HideSelection = False
        Me.Clist.LabelWrap = False
        Me.Clist.Location = New System.Drawing.Point(0, 371)
        Me.Clist.MultiSelect = False
        Me.Clist.Name = "Clist"
        Me.Clist.ShowGroups = False
        Me.Clist.Size = New System.Drawing.Size(792, 195)
        Me.Clist.TabIndex = 53
        Me.Clist.UseCompatibleStateImageBehavior = False
        Me.Clist.View = System.Windows.Forms.View.Details
        '
        'CNamae
        '
        Me.CNamae.Text = "名前"
        Me.CNamae.Width = 140
        '
        'CStatus
        '
        Me.CStatus.Text = "状态"
        Me.CStatus.Width = 72
        '
        'CSyu
        '
        Me.CSyu.Text = "种族"
        Me.CSyu.Width = 54
        '
        'CKinsetu
        '
        Me.CKinsetu.Text = "近接"
        Me.CKinsetu.Width = 44
        '
        'CBinsyo
        '
        Me.CBinsyo.Text = "敏捷"
        Me.CBinsyo.Width = 44
        '
        'CSyutyu
        '
        Me.CSyutyu.Text = "集中"
        Me.CSyutyu.Width = 44
        '
        'CMaryoku
        '
        Me.CMaryoku.Text = "魔力"
        Me.CMaryoku.Width = 44
        '
        'CEisyo
        '
        Me.CEisyo.Text = "咏唱"
        Me.CEisyo.Width = 44
        '
        'CSeisin
        '
        Me.CSeisin.Text = "精神"
        Me.CSeisin.Width = 44
        '
        'CSkill1
        '
        Me.CSkill1.Text = "技能１"
        Me.CSkill1.Width = 80
        '
        'CSkill2
        '
        Me.CSkill2.Text = "技能２"
        Me.CSkill2.Width = 80
        '
        'CSkill3
        '
        Me.CSkill3.Text = "技能３"
        Me.CSkill3.Width = 80
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(12, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(281, 23)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "前卫"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(12, 148)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(281, 23)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = "中卫"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(12, 213)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(281, 23)
        Me.Label17.TabIndex = 56
        Me.Label17.Text = "后卫"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(499, 288)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(279, 5)
        Me.Label18.TabIndex = 58
        '
        'modoru
        '
        Me.modoru.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.modoru.ForeColor = System.Drawing.Color.White
        Me.modoru.Location = New System.Drawing.Point(645, 303)
        Me.modoru.Name = "modoru"
        Me.modoru.Size = New System.Drawing.Size(122, 39)
        Me.modoru.TabIndex = 61
        Me.modoru.Text = "返回"
        Me.modoru.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(773, 288)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(5, 70)
        Me.Label20.TabIndex = 60
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(499, 288)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(5, 70)
        Me.Label22.TabIndex = 59
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(499, 356)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(279, 5)
        Me.Label23.TabIndex = 57
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(11, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(769, 39)
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "从下面的列表选择要编成的勇者，请选择配置的位置"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK2
        '
        Me.SSK2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK2.ForeColor = System.Drawing.Color.White
        Me.SSK2.Location = New System.Drawing.Point(403, 204)
        Me.SSK2.Name = "SSK2"
        Me.SSK2.Size = New System.Drawing.Size(101, 23)
        Me.SSK2.TabIndex = 63
        Me.SSK2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK6
        '
        Me.SSK6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK6.ForeColor = System.Drawing.Color.White
        Me.SSK6.Location = New System.Drawing.Point(510, 204)
        Me.SSK6.Name = "SSK6"
        Me.SSK6.Size = New System.Drawing.Size(101, 23)
        Me.SSK6.TabIndex = 65
        Me.SSK6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK5
        '
        Me.SSK5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK5.ForeColor = System.Drawing.Color.White
        Me.SSK5.Location = New System.Drawing.Point(510, 181)
        Me.SSK5.Name = "SSK5"
        Me.SSK5.Size = New System.Drawing.Size(101, 23)
        Me.SSK5.TabIndex = 64
        Me.SSK5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK8
        '
        Me.SSK8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK8.ForeColor = System.Drawing.Color.White
        Me.SSK8.Location = New System.Drawing.Point(510, 250)
        Me.SSK8.Name = "SSK8"
        Me.SSK8.Size = New System.Drawing.Size(101, 23)
        Me.SSK8.TabIndex = 69
        Me.SSK8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK7
        '
        Me.SSK7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK7.ForeColor = System.Drawing.Color.White
        Me.SSK7.Location = New System.Drawing.Point(510, 227)
        Me.SSK7.Name = "SSK7"
        Me.SSK7.Size = New System.Drawing.Size(101, 23)
        Me.SSK7.TabIndex = 68
        Me.SSK7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK4
        '
        Me.SSK4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK4.ForeColor = System.Drawing.Color.White
        Me.SSK4.Location = New System.Drawing.Point(403, 250)
        Me.SSK4.Name = "SSK4"
        Me.SSK4.Size = New System.Drawing.Size(101, 23)
        Me.SSK4.TabIndex = 67
        Me.SSK4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK3
        '
        Me.SSK3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK3.ForeColor = System.Drawing.Color.White
        Me.SSK3.Location = New System.Drawing.Point(403, 227)
        Me.SSK3.Name = "SSK3"
        Me.SSK3.Size = New System.Drawing.Size(101, 23)
        Me.SSK3.TabIndex = 66
        Me.SSK3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(10, 288)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(279, 5)
        Me.Label34.TabIndex = 72
        '
        'JidoHen
        '
        Me.JidoHen.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JidoHen.ForeColor = System.Drawing.Color.White
        Me.JidoHen.Location = New System.Drawing.Point(21, 300)
        Me.JidoHen.Name = "JidoHen"
        Me.JidoHen.Size = New System.Drawing.Size(99, 23)
        Me.JidoHen.TabIndex = 75
        Me.JidoHen.Text = "自动编成"
        Me.JidoHen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(284, 288)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(5, 47)
        Me.Label36.TabIndex = 74
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(10, 288)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(5, 47)
        Me.Label37.TabIndex = 73
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(10, 330)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(279, 5)
        Me.Label38.TabIndex = 71
        '
        'Kaisan
        '
        Me.Kaisan.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kaisan.ForeColor = System.Drawing.Color.White
        Me.Kaisan.Location = New System.Drawing.Point(179, 300)
        Me.Kaisan.Name = "Kaisan"
        Me.Kaisan.Size = New System.Drawing.Size(99, 23)
        Me.Kaisan.TabIndex = 76
        Me.Kaisan.Text = "部队解散"
        Me.Kaisan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Henkaku
        '
        Me.Henkaku.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Henkaku.ForeColor = System.Drawing.Color.White
        Me.Henkaku.Location = New System.Drawing.Point(510, 303)
        Me.Henkaku.Name = "Henkaku"
        Me.Henkaku.Size = New System.Drawing.Size(122, 39)
        Me.Henkaku.TabIndex = 77
        Me.Henkaku.Text = "编成确定"
        Me.Henkaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSK12
        '
        Me.SSK12.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK12.ForeColor = System.Drawing.Color.White
        Me.SSK12.Location = New System.Drawing.Point(617, 250)
        Me.SSK12.Name = "SSK12"
        Me.SSK12.Size = New System.Drawing.Size(101, 23)
        Me.SSK12.TabIndex = 81
        Me.SSK12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK11
        '
        Me.SSK11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK11.ForeColor = System.Drawing.Color.White
        Me.SSK11.Location = New System.Drawing.Point(617, 227)
        Me.SSK11.Name = "SSK11"
        Me.SSK11.Size = New System.Drawing.Size(101, 23)
        Me.SSK11.TabIndex = 80
        Me.SSK11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK10
        '
        Me.SSK10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK10.ForeColor = System.Drawing.Color.White
        Me.SSK10.Location = New System.Drawing.Point(617, 204)
        Me.SSK10.Name = "SSK10"
        Me.SSK10.Size = New System.Drawing.Size(101, 23)
        Me.SSK10.TabIndex = 79
        Me.SSK10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSK9
        '
        Me.SSK9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSK9.ForeColor = System.Drawing.Color.White
        Me.SSK9.Location = New System.Drawing.Point(617, 181)
        Me.SSK9.Name = "SSK9"
        Me.SSK9.Size = New System.Drawing.Size(101, 23)
        Me.SSK9.TabIndex = 78
        Me.SSK9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SG10
        '
        Me.SG10.AutoSize = True
        Me.SG10.Checked = True
        Me.SG10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SG10.ForeColor = System.Drawing.Color.White
        Me.SG10.Location = New System.Drawing.Point(298, 300)
        Me.SG10.Name = "SG10"
        Me.SG10.Size = New System.Drawing.Size(58, 20)
        Me.SG10.TabIndex = 82
        Me.SG10.TabStop = True
        Me.SG10.Text = "1/10"
        Me.SG10.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(295, 281)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 23)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "战力分析图表"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SG100
        '
        Me.SG100.AutoSize = True
        Me.SG100.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SG100.ForeColor = System.Drawing.Color.White
        Me.SG100.Location = New System.Drawing.Point(362, 300)
        Me.SG100.Name = "SG100"
        Me.SG100.Size = New System.Drawing.Size(66, 20)
        Me.SG100.TabIndex = 84
        Me.SG100.Text = "1/100"
        Me.SG100.UseVisualStyleBackColor = True
        '
        'SG1000
        '
        Me.SG1000.AutoSize = True
        Me.SG1000.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SG1000.ForeColor = System.Drawing.Color.White
        Me.SG1000.Location = New System.Drawing.Point(298, 322)
        Me.SG1000.Name = "SG1000"
        Me.SG1000.Size = New System.Drawing.Size(74, 20)
        Me.SG1000.TabIndex = 85
        Me.SG1000.Text = "1/1000"
        Me.SG1000.UseVisualStyleBackColor = True
        '
        'SG10000
        '
        Me.SG10000.AutoSize = True
        Me.SG10000.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SG10000.ForeColor = System.Drawing.Color.White
        Me.SG10000.Location = New System.Drawing.Point(378, 322)
        Me.SG10000.Name = "SG10000"
        Me.SG10000.Size = New System.Drawing.Size(82, 20)
        Me.SG10000.TabIndex = 86
        Me.SG10000.Text = "1/10000"
        Me.SG10000.UseVisualStyleBackColor = True
        '
        'SG100000
        '
        Me.SG100000.AutoSize = True
        Me.SG100000.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SG100000.ForeColor = System.Drawing.Color.White
        Me.SG100000.Location = New System.Drawing.Point(298, 342)
        Me.SG100000.Name = "SG100000"
        Me.SG100000.Size = New System.Drawing.Size(90, 20)
        Me.SG100000.TabIndex = 87
        Me.SG100000.Text = "1/100000"
        Me.SG100000.UseVisualStyleBackColor = True
        '
        'SG1000000
        '
        Me.SG1000000.AutoSize = True
        Me.SG1000000.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SG1000000.ForeColor = System.Drawing.Color.White
        Me.SG1000000.Location = New System.Drawing.Point(394, 342)
        Me.SG1000000.Name = "SG1000000"
        Me.SG1000000.Size = New System.Drawing.Size(98, 20)
        Me.SG1000000.TabIndex = 88
        Me.SG1000000.Text = "1/1000000"
        Me.SG1000000.UseVisualStyleBackColor = True
        '
        'SaiC
        '
        Me.SaiC.AutoSize = True
        Me.SaiC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SaiC.ForeColor = System.Drawing.Color.White
        Me.SaiC.Location = New System.Drawing.Point(12, 342)
        Me.SaiC.Name = "SaiC"
        Me.SaiC.Size = New System.Drawing.Size(196, 23)
        Me.SaiC.TabIndex = 216
        Me.SaiC.Text = "能力到达极限的勇者除外"
        Me.SaiC.UseVisualStyleBackColor = True
        '
        'HTouroku
        '
        Me.HTouroku.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HTouroku.FormattingEnabled = True
        Me.HTouroku.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.HTouroku.Location = New System.Drawing.Point(124, 51)
        Me.HTouroku.Name = "HTouroku"
        Me.HTouroku.Size = New System.Drawing.Size(38, 27)
        Me.HTouroku.TabIndex = 217
        Me.HTouroku.Text = "0"
        '
        'HSave
        '
        Me.HSave.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.HSave.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HSave.Location = New System.Drawing.Point(168, 51)
        Me.HSave.Name = "HSave"
        Me.HSave.Size = New System.Drawing.Size(48, 25)
        Me.HSave.TabIndex = 218
        Me.HSave.Text = "登录"
        Me.HSave.UseVisualStyleBackColor = False
        '
        'HLoad
        '
        Me.HLoad.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.HLoad.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HLoad.Location = New System.Drawing.Point(222, 51)
        Me.HLoad.Name = "HLoad"
        Me.HLoad.Size = New System.Drawing.Size(48, 25)
        Me.HLoad.TabIndex = 219
        Me.HLoad.Text = "呼出"
        Me.HLoad.UseVisualStyleBackColor = False
        '
        'Hensei
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.HLoad)
        Me.Controls.Add(Me.HSave)
        Me.Controls.Add(Me.HTouroku)
        Me.Controls.Add(Me.SaiC)
        Me.Controls.Add(Me.SG1000000)
        Me.Controls.Add(Me.SG100000)
        Me.Controls.Add(Me.SG10000)
        Me.Controls.Add(Me.SG1000)
        Me.Controls.Add(Me.SG100)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SG10)
        Me.Controls.Add(Me.SSK12)
        Me.Controls.Add(Me.SSK11)
        Me.Controls.Add(Me.SSK10)
        Me.Controls.Add(Me.SSK9)
        Me.Controls.Add(Me.Henkaku)
        Me.Controls.Add(Me.Kaisan)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.JidoHen)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.SSK8)
        Me.Controls.Add(Me.SSK7)
        Me.Controls.Add(Me.SSK4)
        Me.Controls.Add(Me.SSK3)
        Me.Controls.Add(Me.SSK6)
        Me.Controls.Add(Me.SSK5)
        Me.Controls.Add(Me.SSK2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.modoru)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Clist)
        Me.Controls.Add(Me.SSK1)
        Me.Controls.Add(Me.TanBar)
        Me.Controls.Add(Me.MaBar)
        Me.Controls.Add(Me.KinBar)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.K1)
        Me.Controls.Add(Me.K2)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.Z2)
        Me.Controls.Add(Me.Z1)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Hensei"
        Me.Text = "探索部队编成"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
End Class
