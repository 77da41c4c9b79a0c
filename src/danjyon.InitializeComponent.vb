Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

#Region "决定了编译器"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Senkyo = New System.Windows.Forms.TabControl
        Me.ZentaiTab = New System.Windows.Forms.TabPage
        Me.Bu5Panel = New System.Windows.Forms.Panel
        Me.Bulabel5 = New System.Windows.Forms.Label
        Me.Bu5help = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Bu5Status = New System.Windows.Forms.Label
        Me.Bu5kai = New System.Windows.Forms.Label
        Me.Bu5Siki = New System.Windows.Forms.Label
        Me.Bu5Huno = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Bu5Jyu = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Bu5Kei = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Bu4Panel = New System.Windows.Forms.Panel
        Me.Bulabel4 = New System.Windows.Forms.Label
        Me.Bu4help = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Bu4Status = New System.Windows.Forms.Label
        Me.Bu4kai = New System.Windows.Forms.Label
        Me.Bu4Siki = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Bu4Kei = New System.Windows.Forms.Label
        Me.Bu4Jyu = New System.Windows.Forms.Label
        Me.Bu4Huno = New System.Windows.Forms.Label
        Me.Bu3Panel = New System.Windows.Forms.Panel
        Me.Bu3help = New System.Windows.Forms.TextBox
        Me.Bulabel3 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Bu3Status = New System.Windows.Forms.Label
        Me.Bu3kai = New System.Windows.Forms.Label
        Me.Bu3Siki = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Bu3Kei = New System.Windows.Forms.Label
        Me.Bu3Jyu = New System.Windows.Forms.Label
        Me.Bu3Huno = New System.Windows.Forms.Label
        Me.Bu2Panel = New System.Windows.Forms.Panel
        Me.Bulabel2 = New System.Windows.Forms.Label
        Me.Bu2help = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Bu2Status = New System.Windows.Forms.Label
        Me.Bu2kai = New System.Windows.Forms.Label
        Me.Bu2Siki = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Bu2kei = New System.Windows.Forms.Label
        Me.Bu2jyu = New System.Windows.Forms.Label
        Me.Bu2Huno = New System.Windows.Forms.Label
        Me.Bu1Panel = New System.Windows.Forms.Panel
        Me.Bulabel1 = New System.Windows.Forms.Label
        Me.Bu1help = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Bu1Status = New System.Windows.Forms.Label
        Me.Bu1kai = New System.Windows.Forms.Label
        Me.Bu1Siki = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Bu1Kei = New System.Windows.Forms.Label
        Me.Bu1jyu = New System.Windows.Forms.Label
        Me.Bu1Huno = New System.Windows.Forms.Label
        Me.Butai1Tab = New System.Windows.Forms.TabPage
        Me.Bu1Mahyou = New System.Windows.Forms.Label
        Me.Bu1Buhyou = New System.Windows.Forms.Label
        Me.Bu1Sikin = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Bu1SK12 = New System.Windows.Forms.Label
        Me.Bu1SK11 = New System.Windows.Forms.Label
        Me.Bu1SK10 = New System.Windows.Forms.Label
        Me.Bu1SK9 = New System.Windows.Forms.Label
        Me.Bu1SK8 = New System.Windows.Forms.Label
        Me.Bu1SK7 = New System.Windows.Forms.Label
        Me.Bu1SK4 = New System.Windows.Forms.Label
        Me.Bu1SK3 = New System.Windows.Forms.Label
        Me.Bu1SK6 = New System.Windows.Forms.Label
        Me.Bu1SK5 = New System.Windows.Forms.Label
        Me.Bu1SK2 = New System.Windows.Forms.Label
        Me.Bu1SK1 = New System.Windows.Forms.Label
        Me.Bu1KaiS = New System.Windows.Forms.Label
        Me.Bu1helpS = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Bu1StatusS = New System.Windows.Forms.Label
        Me.Bu1SikiS = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Bu1K1 = New System.Windows.Forms.Label
        Me.Bu1K2 = New System.Windows.Forms.Label
        Me.Bu1T2 = New System.Windows.Forms.Label
        Me.Bu1T1 = New System.Windows.Forms.Label
        Me.Bu1Z2 = New System.Windows.Forms.Label
        Me.Bu1Z1 = New System.Windows.Forms.Label
        Me.Butai2Tab = New System.Windows.Forms.TabPage
        Me.Bu2Mahyou = New System.Windows.Forms.Label
        Me.Bu2Buhyou = New System.Windows.Forms.Label
        Me.Bu2Sikin = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Bu2SK12 = New System.Windows.Forms.Label
        Me.Bu2SK11 = New System.Windows.Forms.Label
        Me.Bu2SK10 = New System.Windows.Forms.Label
        Me.Bu2SK9 = New System.Windows.Forms.Label
        Me.Bu2SK8 = New System.Windows.Forms.Label
        Me.Bu2SK7 = New System.Windows.Forms.Label
        Me.Bu2SK4 = New System.Windows.Forms.Label
        Me.Bu2SK3 = New System.Windows.Forms.Label
        Me.Bu2SK6 = New System.Windows.Forms.Label
        Me.Bu2SK5 = New System.Windows.Forms.Label
        Me.Bu2SK2 = New System.Windows.Forms.Label
        Me.Bu2SK1 = New System.Windows.Forms.Label
        Me.Bu2kaiS = New System.Windows.Forms.Label
        Me.Bu2helpS = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Bu2StatusS = New System.Windows.Forms.Label
        Me.Bu2SikiS = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Bu2K1 = New System.Windows.Forms.Label
        Me.Bu2K2 = New System.Windows.Forms.Label
        Me.Bu2T2 = New System.Windows.Forms.Label
        Me.Bu2T1 = New System.Windows.Forms.Label
        Me.Bu2Z2 = New System.Windows.Forms.Label
        Me.Bu2Z1 = New System.Windows.Forms.Label
        Me.Butai3Tab = New System.Windows.Forms.TabPage
        Me.Bu3Mahyou = New System.Windows.Forms.Label
        Me.Bu3Buhyou = New System.Windows.Forms.Label
        Me.Bu3Sikin = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Bu3SK12 = New System.Windows.Forms.Label
        Me.Bu3SK11 = New System.Windows.Forms.Label
        Me.Bu3SK10 = New System.Windows.Forms.Label
        Me.Bu3SK9 = New System.Windows.Forms.Label
        Me.Bu3SK8 = New System.Windows.Forms.Label
        Me.Bu3SK7 = New System.Windows.Forms.Label
        Me.Bu3SK4 = New System.Windows.Forms.Label
        Me.Bu3SK3 = New System.Windows.Forms.Label
        Me.Bu3SK6 = New System.Windows.Forms.Label
        Me.Bu3SK5 = New System.Windows.Forms.Label
        Me.Bu3SK2 = New System.Windows.Forms.Label
        Me.Bu3SK1 = New System.Windows.Forms.Label
        Me.Bu3kaiS = New System.Windows.Forms.Label
        Me.Bu3helpS = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Bu3StatusS = New System.Windows.Forms.Label
        Me.Bu3SikiS = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Bu3K1 = New System.Windows.Forms.Label
        Me.Bu3K2 = New System.Windows.Forms.Label
        Me.Bu3T2 = New System.Windows.Forms.Label
        Me.Bu3T1 = New System.Windows.Forms.Label
        Me.Bu3Z2 = New System.Windows.Forms.Label
        Me.Bu3Z1 = New System.Windows.Forms.Label
        Me.Butai4Tab = New System.Windows.Forms.TabPage
        Me.Bu4Mahyou = New System.Windows.Forms.Label
        Me.Bu4Buhyou = New System.Windows.Forms.Label
        Me.Bu4Sikin = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Bu4SK12 = New System.Windows.Forms.Label
        Me.Bu4SK11 = New System.Windows.Forms.Label
        Me.Bu4SK10 = New System.Windows.Forms.Label
        Me.Bu4SK9 = New System.Windows.Forms.Label
        Me.Bu4SK8 = New System.Windows.Forms.Label
        Me.Bu4SK7 = New System.Windows.Forms.Label
        Me.Bu4SK4 = New System.Windows.Forms.Label
        Me.Bu4SK3 = New System.Windows.Forms.Label
        Me.Bu4SK6 = New System.Windows.Forms.Label
        Me.Bu4SK5 = New System.Windows.Forms.Label
        Me.Bu4SK2 = New System.Windows.Forms.Label
        Me.Bu4SK1 = New System.Windows.Forms.Label
        Me.Bu4kaiS = New System.Windows.Forms.Label
        Me.Bu4helpS = New System.Windows.Forms.TextBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Bu4StatusS = New System.Windows.Forms.Label
        Me.Bu4SikiS = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Bu4K1 = New System.Windows.Forms.Label
        Me.Bu4K2 = New System.Windows.Forms.Label
        Me.Bu4T2 = New System.Windows.Forms.Label
        Me.Bu4T1 = New System.Windows.Forms.Label
        Me.Bu4Z2 = New System.Windows.Forms.Label
        Me.Bu4Z1 = New System.Windows.Forms.Label
        Me.Butai5Tab = New System.Windows.Forms.TabPage
        Me.Bu5Mahyou = New System.Windows.Forms.Label
        Me.Bu5Buhyou = New System.Windows.Forms.Label
        Me.Bu5Sikin = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.Bu5SK12 = New System.Windows.Forms.Label
        Me.Bu5SK11 = New System.Windows.Forms.Label
        Me.Bu5SK10 = New System.Windows.Forms.Label
        Me.Bu5SK9 = New System.Windows.Forms.Label
        Me.Bu5SK8 = New System.Windows.Forms.Label
        Me.Bu5SK7 = New System.Windows.Forms.Label
        Me.Bu5SK4 = New System.Windows.Forms.Label
        Me.Bu5SK3 = New System.Windows.Forms.Label
        Me.Bu5SK6 = New System.Windows.Forms.Label
        Me.Bu5SK5 = New System.Windows.Forms.Label
        Me.Bu5SK2 = New System.Windows.Forms.Label
        Me.Bu5SK1 = New System.Windows.Forms.Label
        Me.Bu5kaiS = New System.Windows.Forms.Label
        Me.Bu5helpS = New System.Windows.Forms.TextBox
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Bu5StatusS = New System.Windows.Forms.Label
        Me.Bu5SikiS = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Bu5K1 = New System.Windows.Forms.Label
        Me.Bu5K2 = New System.Windows.Forms.Label
        Me.Bu5T2 = New System.Windows.Forms.Label
        Me.Bu5T1 = New System.Windows.Forms.Label
        Me.Bu5Z2 = New System.Windows.Forms.Label
        Me.Bu5Z1 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.KyugoStatus = New System.Windows.Forms.Label
        Me.YuugekiStatus = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Kakunin = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.KeikaBar = New System.Windows.Forms.Label
        Me.SMahyou = New System.Windows.Forms.Label
        Me.Sbuhyou = New System.Windows.Forms.Label
        Me.SSikin = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.helpT = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MidiSC = New System.Windows.Forms.ComboBox
        Me.Speed = New System.Windows.Forms.GroupBox
        Me.Speed1 = New System.Windows.Forms.RadioButton
        Me.Speed300 = New System.Windows.Forms.RadioButton
        Me.Speed1000 = New System.Windows.Forms.RadioButton
        Me.Speed3000 = New System.Windows.Forms.RadioButton
        Me.Senkyo.SuspendLayout()
        Me.ZentaiTab.SuspendLayout()
        Me.Bu5Panel.SuspendLayout()
        Me.Bu4Panel.SuspendLayout()
        Me.Bu3Panel.SuspendLayout()
        Me.Bu2Panel.SuspendLayout()
        Me.Bu1Panel.SuspendLayout()
        Me.Butai1Tab.SuspendLayout()
        Me.Butai2Tab.SuspendLayout()
        Me.Butai3Tab.SuspendLayout()
        Me.Butai4Tab.SuspendLayout()
        Me.Butai5Tab.SuspendLayout()
        Me.Speed.SuspendLayout()
        Me.SuspendLayout()
        '
        'Senkyo
        '
        Me.Senkyo.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Senkyo.Controls.Add(Me.ZentaiTab)
        Me.Senkyo.Controls.Add(Me.Butai1Tab)
        Me.Senkyo.Controls.Add(Me.Butai2Tab)
        Me.Senkyo.Controls.Add(Me.Butai3Tab)
        Me.Senkyo.Controls.Add(Me.Butai4Tab)
        Me.Senkyo.Controls.Add(Me.Butai5Tab)
        Me.Senkyo.Dock = System.Windows.Forms.DockStyle.Top
        Me.Senkyo.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Senkyo.Location = New System.Drawing.Point(0, 0)
        Me.Senkyo.Name = "Senkyo"
        Me.Senkyo.SelectedIndex = 0
        Me.Senkyo.Size = New System.Drawing.Size(792, 333)
        Me.Senkyo.TabIndex = 2
        '
        'ZentaiTab
        '
        Me.ZentaiTab.BackColor = System.Drawing.Color.Black
        Me.ZentaiTab.Controls.Add(Me.Bu5Panel)
        Me.ZentaiTab.Controls.Add(Me.Bu4Panel)
        Me.ZentaiTab.Controls.Add(Me.Bu3Panel)
        Me.ZentaiTab.Controls.Add(Me.Bu2Panel)
        Me.ZentaiTab.Controls.Add(Me.Bu1Panel)
        Me.ZentaiTab.Location = New System.Drawing.Point(4, 36)
        Me.ZentaiTab.Name = "ZentaiTab"
        Me.ZentaiTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ZentaiTab.Size = New System.Drawing.Size(784, 293)
        Me.ZentaiTab.TabIndex = 0
        Me.ZentaiTab.Text = "全体战况报告"
        Me.ZentaiTab.UseVisualStyleBackColor = True
        '
        'Bu5Panel
        '
        Me.Bu5Panel.Controls.Add(Me.Bulabel5)
        Me.Bu5Panel.Controls.Add(Me.Bu5help)
        Me.Bu5Panel.Controls.Add(Me.Label61)
        Me.Bu5Panel.Controls.Add(Me.Bu5Status)
        Me.Bu5Panel.Controls.Add(Me.Bu5kai)
        Me.Bu5Panel.Controls.Add(Me.Bu5Siki)
        Me.Bu5Panel.Controls.Add(Me.Bu5Huno)
        Me.Bu5Panel.Controls.Add(Me.Label58)
        Me.Bu5Panel.Controls.Add(Me.Bu5Jyu)
        Me.Bu5Panel.Controls.Add(Me.Label57)
        Me.Bu5Panel.Controls.Add(Me.Bu5Kei)
        Me.Bu5Panel.Controls.Add(Me.Label56)
        Me.Bu5Panel.Location = New System.Drawing.Point(3, 234)
        Me.Bu5Panel.Margin = New System.Windows.Forms.Padding(5)
        Me.Bu5Panel.Name = "Bu5Panel"
        Me.Bu5Panel.Size = New System.Drawing.Size(775, 47)
        Me.Bu5Panel.TabIndex = 55
        '
        'Bulabel5
        '
        Me.Bulabel5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bulabel5.ForeColor = System.Drawing.Color.White
        Me.Bulabel5.Location = New System.Drawing.Point(3, 0)
        Me.Bulabel5.Name = "Bulabel5"
        Me.Bulabel5.Size = New System.Drawing.Size(78, 25)
        Me.Bulabel5.TabIndex = 16
        Me.Bulabel5.Text = "部队５"
        Me.Bulabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5help
        '
        Me.Bu5help.BackColor = System.Drawing.Color.White
        Me.Bu5help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5help.Location = New System.Drawing.Point(87, 2)
        Me.Bu5help.Multiline = True
        Me.Bu5help.Name = "Bu5help"
        Me.Bu5help.ReadOnly = True
        Me.Bu5help.Size = New System.Drawing.Size(401, 45)
        Me.Bu5help.TabIndex = 0
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(494, 3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(71, 23)
        Me.Label61.TabIndex = 88
        Me.Label61.Text = "士气"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5Status
        '
        Me.Bu5Status.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Status.ForeColor = System.Drawing.Color.Yellow
        Me.Bu5Status.Location = New System.Drawing.Point(494, 26)
        Me.Bu5Status.Name = "Bu5Status"
        Me.Bu5Status.Size = New System.Drawing.Size(71, 23)
        Me.Bu5Status.TabIndex = 89
        Me.Bu5Status.Text = "探索中"
        Me.Bu5Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5kai
        '
        Me.Bu5kai.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5kai.ForeColor = System.Drawing.Color.White
        Me.Bu5kai.Location = New System.Drawing.Point(-2, 26)
        Me.Bu5kai.Name = "Bu5kai"
        Me.Bu5kai.Size = New System.Drawing.Size(83, 23)
        Me.Bu5kai.TabIndex = 101
        Me.Bu5kai.Text = "1阶"
        Me.Bu5kai.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu5Siki
        '
        Me.Bu5Siki.BackColor = System.Drawing.Color.Cyan
        Me.Bu5Siki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Siki.ForeColor = System.Drawing.Color.Black
        Me.Bu5Siki.Location = New System.Drawing.Point(568, 7)
        Me.Bu5Siki.Name = "Bu5Siki"
        Me.Bu5Siki.Size = New System.Drawing.Size(200, 15)
        Me.Bu5Siki.TabIndex = 90
        Me.Bu5Siki.Text = "100"
        '
        'Bu5Huno
        '
        Me.Bu5Huno.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Huno.ForeColor = System.Drawing.Color.White
        Me.Bu5Huno.Location = New System.Drawing.Point(748, 26)
        Me.Bu5Huno.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu5Huno.Name = "Bu5Huno"
        Me.Bu5Huno.Size = New System.Drawing.Size(18, 23)
        Me.Bu5Huno.TabIndex = 96
        Me.Bu5Huno.Text = "0"
        Me.Bu5Huno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(567, 26)
        Me.Label58.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(47, 23)
        Me.Label58.TabIndex = 91
        Me.Label58.Text = "轻伤"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5Jyu
        '
        Me.Bu5Jyu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Jyu.ForeColor = System.Drawing.Color.White
        Me.Bu5Jyu.Location = New System.Drawing.Point(677, 26)
        Me.Bu5Jyu.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu5Jyu.Name = "Bu5Jyu"
        Me.Bu5Jyu.Size = New System.Drawing.Size(18, 23)
        Me.Bu5Jyu.TabIndex = 95
        Me.Bu5Jyu.Text = "0"
        Me.Bu5Jyu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(631, 26)
        Me.Label57.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(47, 23)
        Me.Label57.TabIndex = 92
        Me.Label57.Text = "重伤"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5Kei
        '
        Me.Bu5Kei.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Kei.ForeColor = System.Drawing.Color.White
        Me.Bu5Kei.Location = New System.Drawing.Point(611, 26)
        Me.Bu5Kei.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu5Kei.Name = "Bu5Kei"
        Me.Bu5Kei.Size = New System.Drawing.Size(18, 23)
        Me.Bu5Kei.TabIndex = 94
        Me.Bu5Kei.Text = "0"
        Me.Bu5Kei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(699, 26)
        Me.Label56.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(47, 23)
        Me.Label56.TabIndex = 93
        Me.Label56.Text = "战不"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4Panel
        '
        Me.Bu4Panel.Controls.Add(Me.Bulabel4)
        Me.Bu4Panel.Controls.Add(Me.Bu4help)
        Me.Bu4Panel.Controls.Add(Me.Label52)
        Me.Bu4Panel.Controls.Add(Me.Bu4Status)
        Me.Bu4Panel.Controls.Add(Me.Bu4kai)
        Me.Bu4Panel.Controls.Add(Me.Bu4Siki)
        Me.Bu4Panel.Controls.Add(Me.Label49)
        Me.Bu4Panel.Controls.Add(Me.Label48)
        Me.Bu4Panel.Controls.Add(Me.Label47)
        Me.Bu4Panel.Controls.Add(Me.Bu4Kei)
        Me.Bu4Panel.Controls.Add(Me.Bu4Jyu)
        Me.Bu4Panel.Controls.Add(Me.Bu4Huno)
        Me.Bu4Panel.Location = New System.Drawing.Point(3, 179)
        Me.Bu4Panel.Margin = New System.Windows.Forms.Padding(5)
        Me.Bu4Panel.Name = "Bu4Panel"
        Me.Bu4Panel.Size = New System.Drawing.Size(775, 47)
        Me.Bu4Panel.TabIndex = 55
        '
        'Bulabel4
        '
        Me.Bulabel4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bulabel4.ForeColor = System.Drawing.Color.White
        Me.Bulabel4.Location = New System.Drawing.Point(3, -3)
        Me.Bulabel4.Name = "Bulabel4"
        Me.Bulabel4.Size = New System.Drawing.Size(78, 25)
        Me.Bulabel4.TabIndex = 15
        Me.Bulabel4.Text = "部队４"
        Me.Bulabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4help
        '
        Me.Bu4help.BackColor = System.Drawing.Color.White
        Me.Bu4help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4help.Location = New System.Drawing.Point(87, -1)
        Me.Bu4help.Multiline = True
        Me.Bu4help.Name = "Bu4help"
        Me.Bu4help.ReadOnly = True
        Me.Bu4help.Size = New System.Drawing.Size(401, 45)
        Me.Bu4help.TabIndex = 0
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(494, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(71, 23)
        Me.Label52.TabIndex = 78
        Me.Label52.Text = "士气"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4Status
        '
        Me.Bu4Status.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Status.ForeColor = System.Drawing.Color.Yellow
        Me.Bu4Status.Location = New System.Drawing.Point(494, 23)
        Me.Bu4Status.Name = "Bu4Status"
        Me.Bu4Status.Size = New System.Drawing.Size(71, 23)
        Me.Bu4Status.TabIndex = 79
        Me.Bu4Status.Text = "探索中"
        Me.Bu4Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4kai
        '
        Me.Bu4kai.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4kai.ForeColor = System.Drawing.Color.White
        Me.Bu4kai.Location = New System.Drawing.Point(-2, 23)
        Me.Bu4kai.Name = "Bu4kai"
        Me.Bu4kai.Size = New System.Drawing.Size(83, 23)
        Me.Bu4kai.TabIndex = 100
        Me.Bu4kai.Text = "1阶"
        Me.Bu4kai.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu4Siki
        '
        Me.Bu4Siki.BackColor = System.Drawing.Color.Cyan
        Me.Bu4Siki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Siki.ForeColor = System.Drawing.Color.Black
        Me.Bu4Siki.Location = New System.Drawing.Point(568, 4)
        Me.Bu4Siki.Name = "Bu4Siki"
        Me.Bu4Siki.Size = New System.Drawing.Size(200, 15)
        Me.Bu4Siki.TabIndex = 80
        Me.Bu4Siki.Text = "100"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(567, 23)
        Me.Label49.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(47, 23)
        Me.Label49.TabIndex = 81
        Me.Label49.Text = "轻伤"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(631, 23)
        Me.Label48.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(47, 23)
        Me.Label48.TabIndex = 82
        Me.Label48.Text = "重伤"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(699, 23)
        Me.Label47.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(47, 23)
        Me.Label47.TabIndex = 83
        Me.Label47.Text = "战不"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4Kei
        '
        Me.Bu4Kei.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Kei.ForeColor = System.Drawing.Color.White
        Me.Bu4Kei.Location = New System.Drawing.Point(611, 23)
        Me.Bu4Kei.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu4Kei.Name = "Bu4Kei"
        Me.Bu4Kei.Size = New System.Drawing.Size(18, 23)
        Me.Bu4Kei.TabIndex = 84
        Me.Bu4Kei.Text = "0"
        Me.Bu4Kei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4Jyu
        '
        Me.Bu4Jyu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Jyu.ForeColor = System.Drawing.Color.White
        Me.Bu4Jyu.Location = New System.Drawing.Point(677, 23)
        Me.Bu4Jyu.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu4Jyu.Name = "Bu4Jyu"
        Me.Bu4Jyu.Size = New System.Drawing.Size(18, 23)
        Me.Bu4Jyu.TabIndex = 85
        Me.Bu4Jyu.Text = "0"
        Me.Bu4Jyu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4Huno
        '
        Me.Bu4Huno.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Huno.ForeColor = System.Drawing.Color.White
        Me.Bu4Huno.Location = New System.Drawing.Point(748, 23)
        Me.Bu4Huno.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu4Huno.Name = "Bu4Huno"
        Me.Bu4Huno.Size = New System.Drawing.Size(18, 23)
        Me.Bu4Huno.TabIndex = 86
        Me.Bu4Huno.Text = "0"
        Me.Bu4Huno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3Panel
        '
        Me.Bu3Panel.Controls.Add(Me.Bu3help)
        Me.Bu3Panel.Controls.Add(Me.Bulabel3)
        Me.Bu3Panel.Controls.Add(Me.Label43)
        Me.Bu3Panel.Controls.Add(Me.Bu3Status)
        Me.Bu3Panel.Controls.Add(Me.Bu3kai)
        Me.Bu3Panel.Controls.Add(Me.Bu3Siki)
        Me.Bu3Panel.Controls.Add(Me.Label39)
        Me.Bu3Panel.Controls.Add(Me.Label38)
        Me.Bu3Panel.Controls.Add(Me.Label37)
        Me.Bu3Panel.Controls.Add(Me.Bu3Kei)
        Me.Bu3Panel.Controls.Add(Me.Bu3Jyu)
        Me.Bu3Panel.Controls.Add(Me.Bu3Huno)
        Me.Bu3Panel.Location = New System.Drawing.Point(3, 120)
        Me.Bu3Panel.Margin = New System.Windows.Forms.Padding(5)
        Me.Bu3Panel.Name = "Bu3Panel"
        Me.Bu3Panel.Size = New System.Drawing.Size(775, 47)
        Me.Bu3Panel.TabIndex = 54
        '
        'Bu3help
        '
        Me.Bu3help.BackColor = System.Drawing.Color.White
        Me.Bu3help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3help.Location = New System.Drawing.Point(87, 2)
        Me.Bu3help.Multiline = True
        Me.Bu3help.Name = "Bu3help"
        Me.Bu3help.ReadOnly = True
        Me.Bu3help.Size = New System.Drawing.Size(401, 45)
        Me.Bu3help.TabIndex = 0
        '
        'Bulabel3
        '
        Me.Bulabel3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bulabel3.ForeColor = System.Drawing.Color.White
        Me.Bulabel3.Location = New System.Drawing.Point(3, 0)
        Me.Bulabel3.Name = "Bulabel3"
        Me.Bulabel3.Size = New System.Drawing.Size(78, 25)
        Me.Bulabel3.TabIndex = 14
        Me.Bulabel3.Text = "部队３"
        Me.Bulabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(494, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(71, 23)
        Me.Label43.TabIndex = 68
        Me.Label43.Text = "士气"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3Status
        '
        Me.Bu3Status.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Status.ForeColor = System.Drawing.Color.Yellow
        Me.Bu3Status.Location = New System.Drawing.Point(494, 26)
        Me.Bu3Status.Name = "Bu3Status"
        Me.Bu3Status.Size = New System.Drawing.Size(71, 23)
        Me.Bu3Status.TabIndex = 69
        Me.Bu3Status.Text = "探索中"
        Me.Bu3Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3kai
        '
        Me.Bu3kai.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3kai.ForeColor = System.Drawing.Color.White
        Me.Bu3kai.Location = New System.Drawing.Point(-2, 26)
        Me.Bu3kai.Name = "Bu3kai"
        Me.Bu3kai.Size = New System.Drawing.Size(83, 23)
        Me.Bu3kai.TabIndex = 99
        Me.Bu3kai.Text = "1阶"
        Me.Bu3kai.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu3Siki
        '
        Me.Bu3Siki.BackColor = System.Drawing.Color.Cyan
        Me.Bu3Siki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Siki.ForeColor = System.Drawing.Color.Black
        Me.Bu3Siki.Location = New System.Drawing.Point(568, 7)
        Me.Bu3Siki.Name = "Bu3Siki"
        Me.Bu3Siki.Size = New System.Drawing.Size(200, 15)
        Me.Bu3Siki.TabIndex = 70
        Me.Bu3Siki.Text = "100"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(567, 26)
        Me.Label39.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(47, 23)
        Me.Label39.TabIndex = 71
        Me.Label39.Text = "轻伤"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(631, 26)
        Me.Label38.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(47, 23)
        Me.Label38.TabIndex = 72
        Me.Label38.Text = "重伤"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(699, 26)
        Me.Label37.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(47, 23)
        Me.Label37.TabIndex = 73
        Me.Label37.Text = "战不"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3Kei
        '
        Me.Bu3Kei.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Kei.ForeColor = System.Drawing.Color.White
        Me.Bu3Kei.Location = New System.Drawing.Point(611, 26)
        Me.Bu3Kei.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu3Kei.Name = "Bu3Kei"
        Me.Bu3Kei.Size = New System.Drawing.Size(18, 23)
        Me.Bu3Kei.TabIndex = 74
        Me.Bu3Kei.Text = "0"
        Me.Bu3Kei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3Jyu
        '
        Me.Bu3Jyu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Jyu.ForeColor = System.Drawing.Color.White
        Me.Bu3Jyu.Location = New System.Drawing.Point(677, 26)
        Me.Bu3Jyu.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu3Jyu.Name = "Bu3Jyu"
        Me.Bu3Jyu.Size = New System.Drawing.Size(18, 23)
        Me.Bu3Jyu.TabIndex = 75
        Me.Bu3Jyu.Text = "0"
        Me.Bu3Jyu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3Huno
        '
        Me.Bu3Huno.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Huno.ForeColor = System.Drawing.Color.White
        Me.Bu3Huno.Location = New System.Drawing.Point(748, 26)
        Me.Bu3Huno.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu3Huno.Name = "Bu3Huno"
        Me.Bu3Huno.Size = New System.Drawing.Size(18, 23)
        Me.Bu3Huno.TabIndex = 76
        Me.Bu3Huno.Text = "0"
        Me.Bu3Huno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2Panel
        '
        Me.Bu2Panel.Controls.Add(Me.Bulabel2)
        Me.Bu2Panel.Controls.Add(Me.Bu2help)
        Me.Bu2Panel.Controls.Add(Me.Label33)
        Me.Bu2Panel.Controls.Add(Me.Bu2Status)
        Me.Bu2Panel.Controls.Add(Me.Bu2kai)
        Me.Bu2Panel.Controls.Add(Me.Bu2Siki)
        Me.Bu2Panel.Controls.Add(Me.Label30)
        Me.Bu2Panel.Controls.Add(Me.Label29)
        Me.Bu2Panel.Controls.Add(Me.Label28)
        Me.Bu2Panel.Controls.Add(Me.Bu2kei)
        Me.Bu2Panel.Controls.Add(Me.Bu2jyu)
        Me.Bu2Panel.Controls.Add(Me.Bu2Huno)
        Me.Bu2Panel.Location = New System.Drawing.Point(3, 64)
        Me.Bu2Panel.Margin = New System.Windows.Forms.Padding(5)
        Me.Bu2Panel.Name = "Bu2Panel"
        Me.Bu2Panel.Size = New System.Drawing.Size(775, 47)
        Me.Bu2Panel.TabIndex = 54
        '
        'Bulabel2
        '
        Me.Bulabel2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bulabel2.ForeColor = System.Drawing.Color.White
        Me.Bulabel2.Location = New System.Drawing.Point(3, 0)
        Me.Bulabel2.Name = "Bulabel2"
        Me.Bulabel2.Size = New System.Drawing.Size(78, 25)
        Me.Bulabel2.TabIndex = 13
        Me.Bulabel2.Text = "部队２"
        Me.Bulabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2help
        '
        Me.Bu2help.BackColor = System.Drawing.Color.White
        Me.Bu2help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2help.Location = New System.Drawing.Point(87, 2)
        Me.Bu2help.Multiline = True
        Me.Bu2help.Name = "Bu2help"
        Me.Bu2help.ReadOnly = True
        Me.Bu2help.Size = New System.Drawing.Size(401, 45)
        Me.Bu2help.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(494, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 23)
        Me.Label33.TabIndex = 58
        Me.Label33.Text = "士气"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2Status
        '
        Me.Bu2Status.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2Status.ForeColor = System.Drawing.Color.Yellow
        Me.Bu2Status.Location = New System.Drawing.Point(494, 26)
        Me.Bu2Status.Name = "Bu2Status"
        Me.Bu2Status.Size = New System.Drawing.Size(71, 23)
        Me.Bu2Status.TabIndex = 59
        Me.Bu2Status.Text = "探索中"
        Me.Bu2Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2kai
        '
        Me.Bu2kai.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2kai.ForeColor = System.Drawing.Color.White
        Me.Bu2kai.Location = New System.Drawing.Point(-2, 26)
        Me.Bu2kai.Name = "Bu2kai"
        Me.Bu2kai.Size = New System.Drawing.Size(83, 23)
        Me.Bu2kai.TabIndex = 98
        Me.Bu2kai.Text = "1阶"
        Me.Bu2kai.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu2Siki
        '
        Me.Bu2Siki.BackColor = System.Drawing.Color.Cyan
        Me.Bu2Siki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2Siki.ForeColor = System.Drawing.Color.Black
        Me.Bu2Siki.Location = New System.Drawing.Point(568, 7)
        Me.Bu2Siki.Name = "Bu2Siki"
        Me.Bu2Siki.Size = New System.Drawing.Size(200, 15)
        Me.Bu2Siki.TabIndex = 60
        Me.Bu2Siki.Text = "100"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(567, 26)
        Me.Label30.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(47, 23)
        Me.Label30.TabIndex = 61
        Me.Label30.Text = "轻伤"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(631, 26)
        Me.Label29.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(47, 23)
        Me.Label29.TabIndex = 62
        Me.Label29.Text = "重伤"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(699, 26)
        Me.Label28.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 23)
        Me.Label28.TabIndex = 63
        Me.Label28.Text = "战不"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2kei
        '
        Me.Bu2kei.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2kei.ForeColor = System.Drawing.Color.White
        Me.Bu2kei.Location = New System.Drawing.Point(611, 26)
        Me.Bu2kei.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu2kei.Name = "Bu2kei"
        Me.Bu2kei.Size = New System.Drawing.Size(18, 23)
        Me.Bu2kei.TabIndex = 64
        Me.Bu2kei.Text = "0"
        Me.Bu2kei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2jyu
        '
        Me.Bu2jyu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2jyu.ForeColor = System.Drawing.Color.White
        Me.Bu2jyu.Location = New System.Drawing.Point(677, 26)
        Me.Bu2jyu.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu2jyu.Name = "Bu2jyu"
        Me.Bu2jyu.Size = New System.Drawing.Size(18, 23)
        Me.Bu2jyu.TabIndex = 65
        Me.Bu2jyu.Text = "0"
        Me.Bu2jyu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2Huno
        '
        Me.Bu2Huno.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2Huno.ForeColor = System.Drawing.Color.White
        Me.Bu2Huno.Location = New System.Drawing.Point(748, 26)
        Me.Bu2Huno.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu2Huno.Name = "Bu2Huno"
        Me.Bu2Huno.Size = New System.Drawing.Size(18, 23)
        Me.Bu2Huno.TabIndex = 66
        Me.Bu2Huno.Text = "0"
        Me.Bu2Huno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1Panel
        '
        Me.Bu1Panel.Controls.Add(Me.Bulabel1)
        Me.Bu1Panel.Controls.Add(Me.Bu1help)
        Me.Bu1Panel.Controls.Add(Me.Label11)
        Me.Bu1Panel.Controls.Add(Me.Bu1Status)
        Me.Bu1Panel.Controls.Add(Me.Bu1kai)
        Me.Bu1Panel.Controls.Add(Me.Bu1Siki)
        Me.Bu1Panel.Controls.Add(Me.Label19)
        Me.Bu1Panel.Controls.Add(Me.Label20)
        Me.Bu1Panel.Controls.Add(Me.Label22)
        Me.Bu1Panel.Controls.Add(Me.Bu1Kei)
        Me.Bu1Panel.Controls.Add(Me.Bu1jyu)
        Me.Bu1Panel.Controls.Add(Me.Bu1Huno)
        Me.Bu1Panel.Location = New System.Drawing.Point(3, 8)
        Me.Bu1Panel.Name = "Bu1Panel"
        Me.Bu1Panel.Size = New System.Drawing.Size(775, 47)
        Me.Bu1Panel.TabIndex = 54
        '
        'Bulabel1
        '
        Me.Bulabel1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bulabel1.ForeColor = System.Drawing.Color.White
        Me.Bulabel1.Location = New System.Drawing.Point(3, 0)
        Me.Bulabel1.Name = "Bulabel1"
        Me.Bulabel1.Size = New System.Drawing.Size(78, 25)
        Me.Bulabel1.TabIndex = 12
        Me.Bulabel1.Text = "部队１"
        Me.Bulabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1help
        '
        Me.Bu1help.BackColor = System.Drawing.Color.White
        Me.Bu1help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1help.Location = New System.Drawing.Point(87, 2)
        Me.Bu1help.Multiline = True
        Me.Bu1help.Name = "Bu1help"
        Me.Bu1help.ReadOnly = True
        Me.Bu1help.Size = New System.Drawing.Size(401, 45)
        Me.Bu1help.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(494, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 23)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "士气"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1Status
        '
        Me.Bu1Status.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1Status.ForeColor = System.Drawing.Color.Yellow
        Me.Bu1Status.Location = New System.Drawing.Point(494, 27)
        Me.Bu1Status.Name = "Bu1Status"
        Me.Bu1Status.Size = New System.Drawing.Size(71, 23)
        Me.Bu1Status.TabIndex = 47
        Me.Bu1Status.Text = "探索中"
        Me.Bu1Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1kai
        '
        Me.Bu1kai.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1kai.ForeColor = System.Drawing.Color.White
        Me.Bu1kai.Location = New System.Drawing.Point(-2, 27)
        Me.Bu1kai.Name = "Bu1kai"
        Me.Bu1kai.Size = New System.Drawing.Size(83, 23)
        Me.Bu1kai.TabIndex = 97
        Me.Bu1kai.Text = "1阶"
        Me.Bu1kai.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu1Siki
        '
        Me.Bu1Siki.BackColor = System.Drawing.Color.Cyan
        Me.Bu1Siki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1Siki.ForeColor = System.Drawing.Color.Black
        Me.Bu1Siki.Location = New System.Drawing.Point(568, 8)
        Me.Bu1Siki.Name = "Bu1Siki"
        Me.Bu1Siki.Size = New System.Drawing.Size(200, 15)
        Me.Bu1Siki.TabIndex = 50
        Me.Bu1Siki.Text = "100"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(567, 27)
        Me.Label19.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 23)
        Me.Label19.TabIndex = 51
        Me.Label19.Text = "轻伤"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(631, 27)
        Me.Label20.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 23)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "重伤"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(699, 27)
        Me.Label22.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 23)
        Me.Label22.TabIndex = 53
        Me.Label22.Text = "战不"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1Kei
        '
        Me.Bu1Kei.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1Kei.ForeColor = System.Drawing.Color.White
        Me.Bu1Kei.Location = New System.Drawing.Point(611, 27)
        Me.Bu1Kei.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu1Kei.Name = "Bu1Kei"
        Me.Bu1Kei.Size = New System.Drawing.Size(18, 23)
        Me.Bu1Kei.TabIndex = 54
        Me.Bu1Kei.Text = "0"
        Me.Bu1Kei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1jyu
        '
        Me.Bu1jyu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1jyu.ForeColor = System.Drawing.Color.White
        Me.Bu1jyu.Location = New System.Drawing.Point(677, 27)
        Me.Bu1jyu.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu1jyu.Name = "Bu1jyu"
        Me.Bu1jyu.Size = New System.Drawing.Size(18, 23)
        Me.Bu1jyu.TabIndex = 55
        Me.Bu1jyu.Text = "0"
        Me.Bu1jyu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1Huno
        '
        Me.Bu1Huno.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1Huno.ForeColor = System.Drawing.Color.White
        Me.Bu1Huno.Location = New System.Drawing.Point(748, 27)
        Me.Bu1Huno.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Bu1Huno.Name = "Bu1Huno"
        Me.Bu1Huno.Size = New System.Drawing.Size(18, 23)
        Me.Bu1Huno.TabIndex = 56
        Me.Bu1Huno.Text = "0"
        Me.Bu1Huno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Butai1Tab
        '
        Me.Butai1Tab.BackColor = System.Drawing.Color.Black
        Me.Butai1Tab.Controls.Add(Me.Bu1Mahyou)
        Me.Butai1Tab.Controls.Add(Me.Bu1Buhyou)
        Me.Butai1Tab.Controls.Add(Me.Bu1Sikin)
        Me.Butai1Tab.Controls.Add(Me.Label96)
        Me.Butai1Tab.Controls.Add(Me.Label95)
        Me.Butai1Tab.Controls.Add(Me.Label94)
        Me.Butai1Tab.Controls.Add(Me.Label93)
        Me.Butai1Tab.Controls.Add(Me.Label92)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK12)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK11)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK10)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK9)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK8)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK7)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK4)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK3)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK6)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK5)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK2)
        Me.Butai1Tab.Controls.Add(Me.Bu1SK1)
        Me.Butai1Tab.Controls.Add(Me.Bu1KaiS)
        Me.Butai1Tab.Controls.Add(Me.Bu1helpS)
        Me.Butai1Tab.Controls.Add(Me.Label81)
        Me.Butai1Tab.Controls.Add(Me.Label80)
        Me.Butai1Tab.Controls.Add(Me.Bu1StatusS)
        Me.Butai1Tab.Controls.Add(Me.Bu1SikiS)
        Me.Butai1Tab.Controls.Add(Me.Label78)
        Me.Butai1Tab.Controls.Add(Me.Label76)
        Me.Butai1Tab.Controls.Add(Me.Bu1K1)
        Me.Butai1Tab.Controls.Add(Me.Bu1K2)
        Me.Butai1Tab.Controls.Add(Me.Bu1T2)
        Me.Butai1Tab.Controls.Add(Me.Bu1T1)
        Me.Butai1Tab.Controls.Add(Me.Bu1Z2)
        Me.Butai1Tab.Controls.Add(Me.Bu1Z1)
        Me.Butai1Tab.Location = New System.Drawing.Point(4, 36)
        Me.Butai1Tab.Name = "Butai1Tab"
        Me.Butai1Tab.Padding = New System.Windows.Forms.Padding(3)
        Me.Butai1Tab.Size = New System.Drawing.Size(784, 293)
        Me.Butai1Tab.TabIndex = 1
        Me.Butai1Tab.Text = "部队1"
        Me.Butai1Tab.UseVisualStyleBackColor = True
        '
        'Bu1Mahyou
        '
        Me.Bu1Mahyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1Mahyou.ForeColor = System.Drawing.Color.White
        Me.Bu1Mahyou.Location = New System.Drawing.Point(502, 107)
        Me.Bu1Mahyou.Name = "Bu1Mahyou"
        Me.Bu1Mahyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu1Mahyou.TabIndex = 118
        Me.Bu1Mahyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu1Buhyou
        '
        Me.Bu1Buhyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1Buhyou.ForeColor = System.Drawing.Color.White
        Me.Bu1Buhyou.Location = New System.Drawing.Point(502, 84)
        Me.Bu1Buhyou.Name = "Bu1Buhyou"
        Me.Bu1Buhyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu1Buhyou.TabIndex = 117
        Me.Bu1Buhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu1Sikin
        '
        Me.Bu1Sikin.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1Sikin.ForeColor = System.Drawing.Color.White
        Me.Bu1Sikin.Location = New System.Drawing.Point(502, 61)
        Me.Bu1Sikin.Name = "Bu1Sikin"
        Me.Bu1Sikin.Size = New System.Drawing.Size(120, 23)
        Me.Bu1Sikin.TabIndex = 116
        Me.Bu1Sikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Location = New System.Drawing.Point(408, 107)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(88, 23)
        Me.Label96.TabIndex = 115
        Me.Label96.Text = "魔术评価"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(408, 84)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(88, 23)
        Me.Label95.TabIndex = 114
        Me.Label95.Text = "武装评価"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Location = New System.Drawing.Point(408, 61)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(88, 23)
        Me.Label94.TabIndex = 113
        Me.Label94.Text = "资金"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Location = New System.Drawing.Point(327, 61)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(88, 23)
        Me.Label93.TabIndex = 112
        Me.Label93.Text = "获得物"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Location = New System.Drawing.Point(14, 5)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(86, 23)
        Me.Label92.TabIndex = 111
        Me.Label92.Text = "队列"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK12
        '
        Me.Bu1SK12.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK12.ForeColor = System.Drawing.Color.White
        Me.Bu1SK12.Location = New System.Drawing.Point(228, 258)
        Me.Bu1SK12.Name = "Bu1SK12"
        Me.Bu1SK12.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK12.TabIndex = 110
        Me.Bu1SK12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK11
        '
        Me.Bu1SK11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK11.ForeColor = System.Drawing.Color.White
        Me.Bu1SK11.Location = New System.Drawing.Point(228, 235)
        Me.Bu1SK11.Name = "Bu1SK11"
        Me.Bu1SK11.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK11.TabIndex = 109
        Me.Bu1SK11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK10
        '
        Me.Bu1SK10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK10.ForeColor = System.Drawing.Color.White
        Me.Bu1SK10.Location = New System.Drawing.Point(228, 212)
        Me.Bu1SK10.Name = "Bu1SK10"
        Me.Bu1SK10.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK10.TabIndex = 108
        Me.Bu1SK10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK9
        '
        Me.Bu1SK9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK9.ForeColor = System.Drawing.Color.White
        Me.Bu1SK9.Location = New System.Drawing.Point(228, 189)
        Me.Bu1SK9.Name = "Bu1SK9"
        Me.Bu1SK9.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK9.TabIndex = 107
        Me.Bu1SK9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK8
        '
        Me.Bu1SK8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK8.ForeColor = System.Drawing.Color.White
        Me.Bu1SK8.Location = New System.Drawing.Point(121, 258)
        Me.Bu1SK8.Name = "Bu1SK8"
        Me.Bu1SK8.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK8.TabIndex = 106
        Me.Bu1SK8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK7
        '
        Me.Bu1SK7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK7.ForeColor = System.Drawing.Color.White
        Me.Bu1SK7.Location = New System.Drawing.Point(121, 235)
        Me.Bu1SK7.Name = "Bu1SK7"
        Me.Bu1SK7.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK7.TabIndex = 105
        Me.Bu1SK7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK4
        '
        Me.Bu1SK4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK4.ForeColor = System.Drawing.Color.White
        Me.Bu1SK4.Location = New System.Drawing.Point(14, 258)
        Me.Bu1SK4.Name = "Bu1SK4"
        Me.Bu1SK4.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK4.TabIndex = 104
        Me.Bu1SK4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK3
        '
        Me.Bu1SK3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK3.ForeColor = System.Drawing.Color.White
        Me.Bu1SK3.Location = New System.Drawing.Point(14, 235)
        Me.Bu1SK3.Name = "Bu1SK3"
        Me.Bu1SK3.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK3.TabIndex = 103
        Me.Bu1SK3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK6
        '
        Me.Bu1SK6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK6.ForeColor = System.Drawing.Color.White
        Me.Bu1SK6.Location = New System.Drawing.Point(121, 212)
        Me.Bu1SK6.Name = "Bu1SK6"
        Me.Bu1SK6.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK6.TabIndex = 102
        Me.Bu1SK6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK5
        '
        Me.Bu1SK5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK5.ForeColor = System.Drawing.Color.White
        Me.Bu1SK5.Location = New System.Drawing.Point(121, 189)
        Me.Bu1SK5.Name = "Bu1SK5"
        Me.Bu1SK5.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK5.TabIndex = 101
        Me.Bu1SK5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK2
        '
        Me.Bu1SK2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK2.ForeColor = System.Drawing.Color.White
        Me.Bu1SK2.Location = New System.Drawing.Point(14, 212)
        Me.Bu1SK2.Name = "Bu1SK2"
        Me.Bu1SK2.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK2.TabIndex = 100
        Me.Bu1SK2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1SK1
        '
        Me.Bu1SK1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SK1.ForeColor = System.Drawing.Color.White
        Me.Bu1SK1.Location = New System.Drawing.Point(14, 189)
        Me.Bu1SK1.Name = "Bu1SK1"
        Me.Bu1SK1.Size = New System.Drawing.Size(101, 23)
        Me.Bu1SK1.TabIndex = 99
        Me.Bu1SK1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu1KaiS
        '
        Me.Bu1KaiS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1KaiS.ForeColor = System.Drawing.Color.White
        Me.Bu1KaiS.Location = New System.Drawing.Point(331, 5)
        Me.Bu1KaiS.Name = "Bu1KaiS"
        Me.Bu1KaiS.Size = New System.Drawing.Size(84, 23)
        Me.Bu1KaiS.TabIndex = 98
        Me.Bu1KaiS.Text = "1阶"
        Me.Bu1KaiS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu1helpS
        '
        Me.Bu1helpS.BackColor = System.Drawing.Color.White
        Me.Bu1helpS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1helpS.Location = New System.Drawing.Point(338, 160)
        Me.Bu1helpS.Multiline = True
        Me.Bu1helpS.Name = "Bu1helpS"
        Me.Bu1helpS.ReadOnly = True
        Me.Bu1helpS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bu1helpS.Size = New System.Drawing.Size(438, 130)
        Me.Bu1helpS.TabIndex = 84
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(327, 134)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(88, 23)
        Me.Label81.TabIndex = 83
        Me.Label81.Text = "探索记录"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(421, 5)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(88, 23)
        Me.Label80.TabIndex = 82
        Me.Label80.Text = "部队状态"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1StatusS
        '
        Me.Bu1StatusS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1StatusS.ForeColor = System.Drawing.Color.White
        Me.Bu1StatusS.Location = New System.Drawing.Point(515, 5)
        Me.Bu1StatusS.Name = "Bu1StatusS"
        Me.Bu1StatusS.Size = New System.Drawing.Size(71, 23)
        Me.Bu1StatusS.TabIndex = 81
        Me.Bu1StatusS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1SikiS
        '
        Me.Bu1SikiS.BackColor = System.Drawing.Color.Cyan
        Me.Bu1SikiS.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1SikiS.ForeColor = System.Drawing.Color.Black
        Me.Bu1SikiS.Location = New System.Drawing.Point(422, 42)
        Me.Bu1SikiS.Name = "Bu1SikiS"
        Me.Bu1SikiS.Size = New System.Drawing.Size(0, 15)
        Me.Bu1SikiS.TabIndex = 80
        Me.Bu1SikiS.Text = " 100"
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(327, 38)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(88, 23)
        Me.Label78.TabIndex = 79
        Me.Label78.Text = "士气"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(3, 156)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(86, 23)
        Me.Label76.TabIndex = 70
        Me.Label76.Text = "集团战术"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu1K1
        '
        Me.Bu1K1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1K1.ForeColor = System.Drawing.Color.White
        Me.Bu1K1.Location = New System.Drawing.Point(8, 104)
        Me.Bu1K1.Name = "Bu1K1"
        Me.Bu1K1.Size = New System.Drawing.Size(133, 23)
        Me.Bu1K1.TabIndex = 62
        Me.Bu1K1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1K2
        '
        Me.Bu1K2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1K2.ForeColor = System.Drawing.Color.White
        Me.Bu1K2.Location = New System.Drawing.Point(156, 104)
        Me.Bu1K2.Name = "Bu1K2"
        Me.Bu1K2.Size = New System.Drawing.Size(133, 23)
        Me.Bu1K2.TabIndex = 61
        Me.Bu1K2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1T2
        '
        Me.Bu1T2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1T2.ForeColor = System.Drawing.Color.White
        Me.Bu1T2.Location = New System.Drawing.Point(156, 71)
        Me.Bu1T2.Name = "Bu1T2"
        Me.Bu1T2.Size = New System.Drawing.Size(133, 23)
        Me.Bu1T2.TabIndex = 60
        Me.Bu1T2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1T1
        '
        Me.Bu1T1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1T1.ForeColor = System.Drawing.Color.White
        Me.Bu1T1.Location = New System.Drawing.Point(8, 71)
        Me.Bu1T1.Name = "Bu1T1"
        Me.Bu1T1.Size = New System.Drawing.Size(133, 23)
        Me.Bu1T1.TabIndex = 59
        Me.Bu1T1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1Z2
        '
        Me.Bu1Z2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1Z2.ForeColor = System.Drawing.Color.White
        Me.Bu1Z2.Location = New System.Drawing.Point(156, 38)
        Me.Bu1Z2.Name = "Bu1Z2"
        Me.Bu1Z2.Size = New System.Drawing.Size(133, 23)
        Me.Bu1Z2.TabIndex = 58
        Me.Bu1Z2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu1Z1
        '
        Me.Bu1Z1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu1Z1.ForeColor = System.Drawing.Color.White
        Me.Bu1Z1.Location = New System.Drawing.Point(8, 38)
        Me.Bu1Z1.Name = "Bu1Z1"
        Me.Bu1Z1.Size = New System.Drawing.Size(133, 23)
        Me.Bu1Z1.TabIndex = 57
        Me.Bu1Z1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Butai2Tab
        '
        Me.Butai2Tab.BackColor = System.Drawing.Color.Black
        Me.Butai2Tab.Controls.Add(Me.Bu2Mahyou)
        Me.Butai2Tab.Controls.Add(Me.Bu2Buhyou)
        Me.Butai2Tab.Controls.Add(Me.Bu2Sikin)
        Me.Butai2Tab.Controls.Add(Me.Label24)
        Me.Butai2Tab.Controls.Add(Me.Label25)
        Me.Butai2Tab.Controls.Add(Me.Label26)
        Me.Butai2Tab.Controls.Add(Me.Label27)
        Me.Butai2Tab.Controls.Add(Me.Label31)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK12)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK11)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK10)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK9)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK8)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK7)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK4)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK3)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK6)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK5)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK2)
        Me.Butai2Tab.Controls.Add(Me.Bu2SK1)
        Me.Butai2Tab.Controls.Add(Me.Bu2kaiS)
        Me.Butai2Tab.Controls.Add(Me.Bu2helpS)
        Me.Butai2Tab.Controls.Add(Me.Label54)
        Me.Butai2Tab.Controls.Add(Me.Label55)
        Me.Butai2Tab.Controls.Add(Me.Bu2StatusS)
        Me.Butai2Tab.Controls.Add(Me.Bu2SikiS)
        Me.Butai2Tab.Controls.Add(Me.Label62)
        Me.Butai2Tab.Controls.Add(Me.Label63)
        Me.Butai2Tab.Controls.Add(Me.Bu2K1)
        Me.Butai2Tab.Controls.Add(Me.Bu2K2)
        Me.Butai2Tab.Controls.Add(Me.Bu2T2)
        Me.Butai2Tab.Controls.Add(Me.Bu2T1)
        Me.Butai2Tab.Controls.Add(Me.Bu2Z2)
        Me.Butai2Tab.Controls.Add(Me.Bu2Z1)
        Me.Butai2Tab.Location = New System.Drawing.Point(4, 36)
        Me.Butai2Tab.Name = "Butai2Tab"
        Me.Butai2Tab.Size = New System.Drawing.Size(784, 293)
        Me.Butai2Tab.TabIndex = 2
        Me.Butai2Tab.Text = "部队2"
        Me.Butai2Tab.UseVisualStyleBackColor = True
        '
        'Bu2Mahyou
        '
        Me.Bu2Mahyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2Mahyou.ForeColor = System.Drawing.Color.White
        Me.Bu2Mahyou.Location = New System.Drawing.Point(502, 107)
        Me.Bu2Mahyou.Name = "Bu2Mahyou"
        Me.Bu2Mahyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu2Mahyou.TabIndex = 152
        Me.Bu2Mahyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu2Buhyou
        '
        Me.Bu2Buhyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2Buhyou.ForeColor = System.Drawing.Color.White
        Me.Bu2Buhyou.Location = New System.Drawing.Point(502, 84)
        Me.Bu2Buhyou.Name = "Bu2Buhyou"
        Me.Bu2Buhyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu2Buhyou.TabIndex = 151
        Me.Bu2Buhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu2Sikin
        '
        Me.Bu2Sikin.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2Sikin.ForeColor = System.Drawing.Color.White
        Me.Bu2Sikin.Location = New System.Drawing.Point(502, 61)
        Me.Bu2Sikin.Name = "Bu2Sikin"
        Me.Bu2Sikin.Size = New System.Drawing.Size(120, 23)
        Me.Bu2Sikin.TabIndex = 150
        Me.Bu2Sikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(408, 107)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 23)
        Me.Label24.TabIndex = 149
        Me.Label24.Text = "魔术评価"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(408, 84)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 23)
        Me.Label25.TabIndex = 148
        Me.Label25.Text = "武装评価"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(408, 61)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 23)
        Me.Label26.TabIndex = 147
        Me.Label26.Text = "资金"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(327, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 23)
        Me.Label27.TabIndex = 146
        Me.Label27.Text = "获得物"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(14, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(86, 23)
        Me.Label31.TabIndex = 145
        Me.Label31.Text = "队列"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK12
        '
        Me.Bu2SK12.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK12.ForeColor = System.Drawing.Color.White
        Me.Bu2SK12.Location = New System.Drawing.Point(228, 258)
        Me.Bu2SK12.Name = "Bu2SK12"
        Me.Bu2SK12.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK12.TabIndex = 144
        Me.Bu2SK12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK11
        '
        Me.Bu2SK11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK11.ForeColor = System.Drawing.Color.White
        Me.Bu2SK11.Location = New System.Drawing.Point(228, 235)
        Me.Bu2SK11.Name = "Bu2SK11"
        Me.Bu2SK11.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK11.TabIndex = 143
        Me.Bu2SK11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK10
        '
        Me.Bu2SK10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK10.ForeColor = System.Drawing.Color.White
        Me.Bu2SK10.Location = New System.Drawing.Point(228, 212)
        Me.Bu2SK10.Name = "Bu2SK10"
        Me.Bu2SK10.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK10.TabIndex = 142
        Me.Bu2SK10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK9
        '
        Me.Bu2SK9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK9.ForeColor = System.Drawing.Color.White
        Me.Bu2SK9.Location = New System.Drawing.Point(228, 189)
        Me.Bu2SK9.Name = "Bu2SK9"
        Me.Bu2SK9.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK9.TabIndex = 141
        Me.Bu2SK9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK8
        '
        Me.Bu2SK8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK8.ForeColor = System.Drawing.Color.White
        Me.Bu2SK8.Location = New System.Drawing.Point(121, 258)
        Me.Bu2SK8.Name = "Bu2SK8"
        Me.Bu2SK8.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK8.TabIndex = 140
        Me.Bu2SK8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK7
        '
        Me.Bu2SK7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK7.ForeColor = System.Drawing.Color.White
        Me.Bu2SK7.Location = New System.Drawing.Point(121, 235)
        Me.Bu2SK7.Name = "Bu2SK7"
        Me.Bu2SK7.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK7.TabIndex = 139
        Me.Bu2SK7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK4
        '
        Me.Bu2SK4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK4.ForeColor = System.Drawing.Color.White
        Me.Bu2SK4.Location = New System.Drawing.Point(14, 258)
        Me.Bu2SK4.Name = "Bu2SK4"
        Me.Bu2SK4.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK4.TabIndex = 138
        Me.Bu2SK4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK3
        '
        Me.Bu2SK3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK3.ForeColor = System.Drawing.Color.White
        Me.Bu2SK3.Location = New System.Drawing.Point(14, 235)
        Me.Bu2SK3.Name = "Bu2SK3"
        Me.Bu2SK3.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK3.TabIndex = 137
        Me.Bu2SK3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK6
        '
        Me.Bu2SK6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK6.ForeColor = System.Drawing.Color.White
        Me.Bu2SK6.Location = New System.Drawing.Point(121, 212)
        Me.Bu2SK6.Name = "Bu2SK6"
        Me.Bu2SK6.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK6.TabIndex = 136
        Me.Bu2SK6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK5
        '
        Me.Bu2SK5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK5.ForeColor = System.Drawing.Color.White
        Me.Bu2SK5.Location = New System.Drawing.Point(121, 189)
        Me.Bu2SK5.Name = "Bu2SK5"
        Me.Bu2SK5.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK5.TabIndex = 135
        Me.Bu2SK5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK2
        '
        Me.Bu2SK2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK2.ForeColor = System.Drawing.Color.White
        Me.Bu2SK2.Location = New System.Drawing.Point(14, 212)
        Me.Bu2SK2.Name = "Bu2SK2"
        Me.Bu2SK2.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK2.TabIndex = 134
        Me.Bu2SK2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2SK1
        '
        Me.Bu2SK1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SK1.ForeColor = System.Drawing.Color.White
        Me.Bu2SK1.Location = New System.Drawing.Point(14, 189)
        Me.Bu2SK1.Name = "Bu2SK1"
        Me.Bu2SK1.Size = New System.Drawing.Size(101, 23)
        Me.Bu2SK1.TabIndex = 133
        Me.Bu2SK1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu2kaiS
        '
        Me.Bu2kaiS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2kaiS.ForeColor = System.Drawing.Color.White
        Me.Bu2kaiS.Location = New System.Drawing.Point(331, 5)
        Me.Bu2kaiS.Name = "Bu2kaiS"
        Me.Bu2kaiS.Size = New System.Drawing.Size(84, 23)
        Me.Bu2kaiS.TabIndex = 132
        Me.Bu2kaiS.Text = "1阶"
        Me.Bu2kaiS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu2helpS
        '
        Me.Bu2helpS.BackColor = System.Drawing.Color.White
        Me.Bu2helpS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2helpS.Location = New System.Drawing.Point(338, 160)
        Me.Bu2helpS.Multiline = True
        Me.Bu2helpS.Name = "Bu2helpS"
        Me.Bu2helpS.ReadOnly = True
        Me.Bu2helpS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bu2helpS.Size = New System.Drawing.Size(438, 130)
        Me.Bu2helpS.TabIndex = 131
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(327, 134)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(88, 23)
        Me.Label54.TabIndex = 130
        Me.Label54.Text = "探索记录"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(421, 5)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(88, 23)
        Me.Label55.TabIndex = 129
        Me.Label55.Text = "部队状态"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2StatusS
        '
        Me.Bu2StatusS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2StatusS.ForeColor = System.Drawing.Color.White
        Me.Bu2StatusS.Location = New System.Drawing.Point(515, 5)
        Me.Bu2StatusS.Name = "Bu2StatusS"
        Me.Bu2StatusS.Size = New System.Drawing.Size(71, 23)
        Me.Bu2StatusS.TabIndex = 128
        Me.Bu2StatusS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2SikiS
        '
        Me.Bu2SikiS.BackColor = System.Drawing.Color.Cyan
        Me.Bu2SikiS.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2SikiS.ForeColor = System.Drawing.Color.Black
        Me.Bu2SikiS.Location = New System.Drawing.Point(422, 42)
        Me.Bu2SikiS.Name = "Bu2SikiS"
        Me.Bu2SikiS.Size = New System.Drawing.Size(0, 15)
        Me.Bu2SikiS.TabIndex = 127
        Me.Bu2SikiS.Text = " 100"
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(327, 38)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(88, 23)
        Me.Label62.TabIndex = 126
        Me.Label62.Text = "士气"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(3, 156)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(86, 23)
        Me.Label63.TabIndex = 125
        Me.Label63.Text = "集团战术"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu2K1
        '
        Me.Bu2K1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2K1.ForeColor = System.Drawing.Color.White
        Me.Bu2K1.Location = New System.Drawing.Point(8, 104)
        Me.Bu2K1.Name = "Bu2K1"
        Me.Bu2K1.Size = New System.Drawing.Size(133, 23)
        Me.Bu2K1.TabIndex = 124
        Me.Bu2K1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2K2
        '
        Me.Bu2K2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2K2.ForeColor = System.Drawing.Color.White
        Me.Bu2K2.Location = New System.Drawing.Point(156, 104)
        Me.Bu2K2.Name = "Bu2K2"
        Me.Bu2K2.Size = New System.Drawing.Size(133, 23)
        Me.Bu2K2.TabIndex = 123
        Me.Bu2K2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2T2
        '
        Me.Bu2T2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2T2.ForeColor = System.Drawing.Color.White
        Me.Bu2T2.Location = New System.Drawing.Point(156, 71)
        Me.Bu2T2.Name = "Bu2T2"
        Me.Bu2T2.Size = New System.Drawing.Size(133, 23)
        Me.Bu2T2.TabIndex = 122
        Me.Bu2T2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2T1
        '
        Me.Bu2T1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2T1.ForeColor = System.Drawing.Color.White
        Me.Bu2T1.Location = New System.Drawing.Point(8, 71)
        Me.Bu2T1.Name = "Bu2T1"
        Me.Bu2T1.Size = New System.Drawing.Size(133, 23)
        Me.Bu2T1.TabIndex = 121
        Me.Bu2T1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2Z2
        '
        Me.Bu2Z2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2Z2.ForeColor = System.Drawing.Color.White
        Me.Bu2Z2.Location = New System.Drawing.Point(156, 38)
        Me.Bu2Z2.Name = "Bu2Z2"
        Me.Bu2Z2.Size = New System.Drawing.Size(133, 23)
        Me.Bu2Z2.TabIndex = 120
        Me.Bu2Z2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu2Z1
        '
        Me.Bu2Z1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu2Z1.ForeColor = System.Drawing.Color.White
        Me.Bu2Z1.Location = New System.Drawing.Point(8, 38)
        Me.Bu2Z1.Name = "Bu2Z1"
        Me.Bu2Z1.Size = New System.Drawing.Size(133, 23)
        Me.Bu2Z1.TabIndex = 119
        Me.Bu2Z1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Butai3Tab
        '
        Me.Butai3Tab.BackColor = System.Drawing.Color.Black
        Me.Butai3Tab.Controls.Add(Me.Bu3Mahyou)
        Me.Butai3Tab.Controls.Add(Me.Bu3Buhyou)
        Me.Butai3Tab.Controls.Add(Me.Bu3Sikin)
        Me.Butai3Tab.Controls.Add(Me.Label73)
        Me.Butai3Tab.Controls.Add(Me.Label74)
        Me.Butai3Tab.Controls.Add(Me.Label75)
        Me.Butai3Tab.Controls.Add(Me.Label77)
        Me.Butai3Tab.Controls.Add(Me.Label79)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK12)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK11)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK10)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK9)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK8)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK7)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK4)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK3)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK6)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK5)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK2)
        Me.Butai3Tab.Controls.Add(Me.Bu3SK1)
        Me.Butai3Tab.Controls.Add(Me.Bu3kaiS)
        Me.Butai3Tab.Controls.Add(Me.Bu3helpS)
        Me.Butai3Tab.Controls.Add(Me.Label100)
        Me.Butai3Tab.Controls.Add(Me.Label101)
        Me.Butai3Tab.Controls.Add(Me.Bu3StatusS)
        Me.Butai3Tab.Controls.Add(Me.Bu3SikiS)
        Me.Butai3Tab.Controls.Add(Me.Label104)
        Me.Butai3Tab.Controls.Add(Me.Label105)
        Me.Butai3Tab.Controls.Add(Me.Bu3K1)
        Me.Butai3Tab.Controls.Add(Me.Bu3K2)
        Me.Butai3Tab.Controls.Add(Me.Bu3T2)
        Me.Butai3Tab.Controls.Add(Me.Bu3T1)
        Me.Butai3Tab.Controls.Add(Me.Bu3Z2)
        Me.Butai3Tab.Controls.Add(Me.Bu3Z1)
        Me.Butai3Tab.Location = New System.Drawing.Point(4, 36)
        Me.Butai3Tab.Name = "Butai3Tab"
        Me.Butai3Tab.Size = New System.Drawing.Size(784, 293)
        Me.Butai3Tab.TabIndex = 3
        Me.Butai3Tab.Text = "部队3"
        Me.Butai3Tab.UseVisualStyleBackColor = True
        '
        'Bu3Mahyou
        '
        Me.Bu3Mahyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Mahyou.ForeColor = System.Drawing.Color.White
        Me.Bu3Mahyou.Location = New System.Drawing.Point(502, 107)
        Me.Bu3Mahyou.Name = "Bu3Mahyou"
        Me.Bu3Mahyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu3Mahyou.TabIndex = 152
        Me.Bu3Mahyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu3Buhyou
        '
        Me.Bu3Buhyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Buhyou.ForeColor = System.Drawing.Color.White
        Me.Bu3Buhyou.Location = New System.Drawing.Point(502, 84)
        Me.Bu3Buhyou.Name = "Bu3Buhyou"
        Me.Bu3Buhyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu3Buhyou.TabIndex = 151
        Me.Bu3Buhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu3Sikin
        '
        Me.Bu3Sikin.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Sikin.ForeColor = System.Drawing.Color.White
        Me.Bu3Sikin.Location = New System.Drawing.Point(502, 61)
        Me.Bu3Sikin.Name = "Bu3Sikin"
        Me.Bu3Sikin.Size = New System.Drawing.Size(120, 23)
        Me.Bu3Sikin.TabIndex = 150
        Me.Bu3Sikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(408, 107)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(88, 23)
        Me.Label73.TabIndex = 149
        Me.Label73.Text = "魔术评価"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(408, 84)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(88, 23)
        Me.Label74.TabIndex = 148
        Me.Label74.Text = "武装评価"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(408, 61)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(88, 23)
        Me.Label75.TabIndex = 147
        Me.Label75.Text = "资金"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(327, 61)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(88, 23)
        Me.Label77.TabIndex = 146
        Me.Label77.Text = "获得物"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(14, 5)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(86, 23)
        Me.Label79.TabIndex = 145
        Me.Label79.Text = "队列"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK12
        '
        Me.Bu3SK12.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK12.ForeColor = System.Drawing.Color.White
        Me.Bu3SK12.Location = New System.Drawing.Point(228, 258)
        Me.Bu3SK12.Name = "Bu3SK12"
        Me.Bu3SK12.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK12.TabIndex = 144
        Me.Bu3SK12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK11
        '
        Me.Bu3SK11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK11.ForeColor = System.Drawing.Color.White
        Me.Bu3SK11.Location = New System.Drawing.Point(228, 235)
        Me.Bu3SK11.Name = "Bu3SK11"
        Me.Bu3SK11.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK11.TabIndex = 143
        Me.Bu3SK11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK10
        '
        Me.Bu3SK10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK10.ForeColor = System.Drawing.Color.White
        Me.Bu3SK10.Location = New System.Drawing.Point(228, 212)
        Me.Bu3SK10.Name = "Bu3SK10"
        Me.Bu3SK10.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK10.TabIndex = 142
        Me.Bu3SK10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK9
        '
        Me.Bu3SK9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK9.ForeColor = System.Drawing.Color.White
        Me.Bu3SK9.Location = New System.Drawing.Point(228, 189)
        Me.Bu3SK9.Name = "Bu3SK9"
        Me.Bu3SK9.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK9.TabIndex = 141
        Me.Bu3SK9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK8
        '
        Me.Bu3SK8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK8.ForeColor = System.Drawing.Color.White
        Me.Bu3SK8.Location = New System.Drawing.Point(121, 258)
        Me.Bu3SK8.Name = "Bu3SK8"
        Me.Bu3SK8.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK8.TabIndex = 140
        Me.Bu3SK8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK7
        '
        Me.Bu3SK7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK7.ForeColor = System.Drawing.Color.White
        Me.Bu3SK7.Location = New System.Drawing.Point(121, 235)
        Me.Bu3SK7.Name = "Bu3SK7"
        Me.Bu3SK7.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK7.TabIndex = 139
        Me.Bu3SK7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK4
        '
        Me.Bu3SK4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK4.ForeColor = System.Drawing.Color.White
        Me.Bu3SK4.Location = New System.Drawing.Point(14, 258)
        Me.Bu3SK4.Name = "Bu3SK4"
        Me.Bu3SK4.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK4.TabIndex = 138
        Me.Bu3SK4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK3
        '
        Me.Bu3SK3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK3.ForeColor = System.Drawing.Color.White
        Me.Bu3SK3.Location = New System.Drawing.Point(14, 235)
        Me.Bu3SK3.Name = "Bu3SK3"
        Me.Bu3SK3.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK3.TabIndex = 137
        Me.Bu3SK3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK6
        '
        Me.Bu3SK6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK6.ForeColor = System.Drawing.Color.White
        Me.Bu3SK6.Location = New System.Drawing.Point(121, 212)
        Me.Bu3SK6.Name = "Bu3SK6"
        Me.Bu3SK6.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK6.TabIndex = 136
        Me.Bu3SK6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK5
        '
        Me.Bu3SK5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK5.ForeColor = System.Drawing.Color.White
        Me.Bu3SK5.Location = New System.Drawing.Point(121, 189)
        Me.Bu3SK5.Name = "Bu3SK5"
        Me.Bu3SK5.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK5.TabIndex = 135
        Me.Bu3SK5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK2
        '
        Me.Bu3SK2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK2.ForeColor = System.Drawing.Color.White
        Me.Bu3SK2.Location = New System.Drawing.Point(14, 212)
        Me.Bu3SK2.Name = "Bu3SK2"
        Me.Bu3SK2.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK2.TabIndex = 134
        Me.Bu3SK2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3SK1
        '
        Me.Bu3SK1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SK1.ForeColor = System.Drawing.Color.White
        Me.Bu3SK1.Location = New System.Drawing.Point(14, 189)
        Me.Bu3SK1.Name = "Bu3SK1"
        Me.Bu3SK1.Size = New System.Drawing.Size(101, 23)
        Me.Bu3SK1.TabIndex = 133
        Me.Bu3SK1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu3kaiS
        '
        Me.Bu3kaiS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3kaiS.ForeColor = System.Drawing.Color.White
        Me.Bu3kaiS.Location = New System.Drawing.Point(331, 5)
        Me.Bu3kaiS.Name = "Bu3kaiS"
        Me.Bu3kaiS.Size = New System.Drawing.Size(84, 23)
        Me.Bu3kaiS.TabIndex = 132
        Me.Bu3kaiS.Text = "1阶"
        Me.Bu3kaiS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu3helpS
        '
        Me.Bu3helpS.BackColor = System.Drawing.Color.White
        Me.Bu3helpS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3helpS.Location = New System.Drawing.Point(338, 160)
        Me.Bu3helpS.Multiline = True
        Me.Bu3helpS.Name = "Bu3helpS"
        Me.Bu3helpS.ReadOnly = True
        Me.Bu3helpS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bu3helpS.Size = New System.Drawing.Size(438, 130)
        Me.Bu3helpS.TabIndex = 131
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Location = New System.Drawing.Point(327, 134)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(88, 23)
        Me.Label100.TabIndex = 130
        Me.Label100.Text = "探索记录"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Location = New System.Drawing.Point(421, 5)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(88, 23)
        Me.Label101.TabIndex = 129
        Me.Label101.Text = "部队状态"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3StatusS
        '
        Me.Bu3StatusS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3StatusS.ForeColor = System.Drawing.Color.White
        Me.Bu3StatusS.Location = New System.Drawing.Point(515, 5)
        Me.Bu3StatusS.Name = "Bu3StatusS"
        Me.Bu3StatusS.Size = New System.Drawing.Size(71, 23)
        Me.Bu3StatusS.TabIndex = 128
        Me.Bu3StatusS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3SikiS
        '
        Me.Bu3SikiS.BackColor = System.Drawing.Color.Cyan
        Me.Bu3SikiS.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3SikiS.ForeColor = System.Drawing.Color.Black
        Me.Bu3SikiS.Location = New System.Drawing.Point(422, 42)
        Me.Bu3SikiS.Name = "Bu3SikiS"
        Me.Bu3SikiS.Size = New System.Drawing.Size(0, 15)
        Me.Bu3SikiS.TabIndex = 127
        Me.Bu3SikiS.Text = " 100"
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Location = New System.Drawing.Point(327, 38)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(88, 23)
        Me.Label104.TabIndex = 126
        Me.Label104.Text = "士气"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.White
        Me.Label105.Location = New System.Drawing.Point(3, 156)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(86, 23)
        Me.Label105.TabIndex = 125
        Me.Label105.Text = "集团战术"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu3K1
        '
        Me.Bu3K1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3K1.ForeColor = System.Drawing.Color.White
        Me.Bu3K1.Location = New System.Drawing.Point(8, 104)
        Me.Bu3K1.Name = "Bu3K1"
        Me.Bu3K1.Size = New System.Drawing.Size(133, 23)
        Me.Bu3K1.TabIndex = 124
        Me.Bu3K1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3K2
        '
        Me.Bu3K2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3K2.ForeColor = System.Drawing.Color.White
        Me.Bu3K2.Location = New System.Drawing.Point(156, 104)
        Me.Bu3K2.Name = "Bu3K2"
        Me.Bu3K2.Size = New System.Drawing.Size(133, 23)
        Me.Bu3K2.TabIndex = 123
        Me.Bu3K2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3T2
        '
        Me.Bu3T2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3T2.ForeColor = System.Drawing.Color.White
        Me.Bu3T2.Location = New System.Drawing.Point(156, 71)
        Me.Bu3T2.Name = "Bu3T2"
        Me.Bu3T2.Size = New System.Drawing.Size(133, 23)
        Me.Bu3T2.TabIndex = 122
        Me.Bu3T2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3T1
        '
        Me.Bu3T1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3T1.ForeColor = System.Drawing.Color.White
        Me.Bu3T1.Location = New System.Drawing.Point(8, 71)
        Me.Bu3T1.Name = "Bu3T1"
        Me.Bu3T1.Size = New System.Drawing.Size(133, 23)
        Me.Bu3T1.TabIndex = 121
        Me.Bu3T1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3Z2
        '
        Me.Bu3Z2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Z2.ForeColor = System.Drawing.Color.White
        Me.Bu3Z2.Location = New System.Drawing.Point(156, 38)
        Me.Bu3Z2.Name = "Bu3Z2"
        Me.Bu3Z2.Size = New System.Drawing.Size(133, 23)
        Me.Bu3Z2.TabIndex = 120
        Me.Bu3Z2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu3Z1
        '
        Me.Bu3Z1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu3Z1.ForeColor = System.Drawing.Color.White
        Me.Bu3Z1.Location = New System.Drawing.Point(8, 38)
        Me.Bu3Z1.Name = "Bu3Z1"
        Me.Bu3Z1.Size = New System.Drawing.Size(133, 23)
        Me.Bu3Z1.TabIndex = 119
        Me.Bu3Z1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Butai4Tab
        '
        Me.Butai4Tab.BackColor = System.Drawing.Color.Black
        Me.Butai4Tab.Controls.Add(Me.Bu4Mahyou)
        Me.Butai4Tab.Controls.Add(Me.Bu4Buhyou)
        Me.Butai4Tab.Controls.Add(Me.Bu4Sikin)
        Me.Butai4Tab.Controls.Add(Me.Label115)
        Me.Butai4Tab.Controls.Add(Me.Label116)
        Me.Butai4Tab.Controls.Add(Me.Label117)
        Me.Butai4Tab.Controls.Add(Me.Label118)
        Me.Butai4Tab.Controls.Add(Me.Label119)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK12)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK11)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK10)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK9)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK8)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK7)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK4)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK3)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK6)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK5)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK2)
        Me.Butai4Tab.Controls.Add(Me.Bu4SK1)
        Me.Butai4Tab.Controls.Add(Me.Bu4kaiS)
        Me.Butai4Tab.Controls.Add(Me.Bu4helpS)
        Me.Butai4Tab.Controls.Add(Me.Label133)
        Me.Butai4Tab.Controls.Add(Me.Label134)
        Me.Butai4Tab.Controls.Add(Me.Bu4StatusS)
        Me.Butai4Tab.Controls.Add(Me.Bu4SikiS)
        Me.Butai4Tab.Controls.Add(Me.Label137)
        Me.Butai4Tab.Controls.Add(Me.Label138)
        Me.Butai4Tab.Controls.Add(Me.Bu4K1)
        Me.Butai4Tab.Controls.Add(Me.Bu4K2)
        Me.Butai4Tab.Controls.Add(Me.Bu4T2)
        Me.Butai4Tab.Controls.Add(Me.Bu4T1)
        Me.Butai4Tab.Controls.Add(Me.Bu4Z2)
        Me.Butai4Tab.Controls.Add(Me.Bu4Z1)
        Me.Butai4Tab.Location = New System.Drawing.Point(4, 36)
        Me.Butai4Tab.Name = "Butai4Tab"
        Me.Butai4Tab.Size = New System.Drawing.Size(784, 293)
        Me.Butai4Tab.TabIndex = 4
        Me.Butai4Tab.Text = "部队4"
        Me.Butai4Tab.UseVisualStyleBackColor = True
        '
        'Bu4Mahyou
        '
        Me.Bu4Mahyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Mahyou.ForeColor = System.Drawing.Color.White
        Me.Bu4Mahyou.Location = New System.Drawing.Point(502, 107)
        Me.Bu4Mahyou.Name = "Bu4Mahyou"
        Me.Bu4Mahyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu4Mahyou.TabIndex = 152
        Me.Bu4Mahyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu4Buhyou
        '
        Me.Bu4Buhyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Buhyou.ForeColor = System.Drawing.Color.White
        Me.Bu4Buhyou.Location = New System.Drawing.Point(502, 84)
        Me.Bu4Buhyou.Name = "Bu4Buhyou"
        Me.Bu4Buhyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu4Buhyou.TabIndex = 151
        Me.Bu4Buhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu4Sikin
        '
        Me.Bu4Sikin.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Sikin.ForeColor = System.Drawing.Color.White
        Me.Bu4Sikin.Location = New System.Drawing.Point(502, 61)
        Me.Bu4Sikin.Name = "Bu4Sikin"
        Me.Bu4Sikin.Size = New System.Drawing.Size(120, 23)
        Me.Bu4Sikin.TabIndex = 150
        Me.Bu4Sikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label115
        '
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.White
        Me.Label115.Location = New System.Drawing.Point(408, 107)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(88, 23)
        Me.Label115.TabIndex = 149
        Me.Label115.Text = "魔术评価"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Location = New System.Drawing.Point(408, 84)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(88, 23)
        Me.Label116.TabIndex = 148
        Me.Label116.Text = "武装评価"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Location = New System.Drawing.Point(408, 61)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(88, 23)
        Me.Label117.TabIndex = 147
        Me.Label117.Text = "资金"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Location = New System.Drawing.Point(327, 61)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(88, 23)
        Me.Label118.TabIndex = 146
        Me.Label118.Text = "获得物"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Location = New System.Drawing.Point(14, 5)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(86, 23)
        Me.Label119.TabIndex = 145
        Me.Label119.Text = "队列"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK12
        '
        Me.Bu4SK12.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK12.ForeColor = System.Drawing.Color.White
        Me.Bu4SK12.Location = New System.Drawing.Point(228, 258)
        Me.Bu4SK12.Name = "Bu4SK12"
        Me.Bu4SK12.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK12.TabIndex = 144
        Me.Bu4SK12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK11
        '
        Me.Bu4SK11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK11.ForeColor = System.Drawing.Color.White
        Me.Bu4SK11.Location = New System.Drawing.Point(228, 235)
        Me.Bu4SK11.Name = "Bu4SK11"
        Me.Bu4SK11.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK11.TabIndex = 143
        Me.Bu4SK11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK10
        '
        Me.Bu4SK10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK10.ForeColor = System.Drawing.Color.White
        Me.Bu4SK10.Location = New System.Drawing.Point(228, 212)
        Me.Bu4SK10.Name = "Bu4SK10"
        Me.Bu4SK10.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK10.TabIndex = 142
        Me.Bu4SK10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK9
        '
        Me.Bu4SK9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK9.ForeColor = System.Drawing.Color.White
        Me.Bu4SK9.Location = New System.Drawing.Point(228, 189)
        Me.Bu4SK9.Name = "Bu4SK9"
        Me.Bu4SK9.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK9.TabIndex = 141
        Me.Bu4SK9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK8
        '
        Me.Bu4SK8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK8.ForeColor = System.Drawing.Color.White
        Me.Bu4SK8.Location = New System.Drawing.Point(121, 258)
        Me.Bu4SK8.Name = "Bu4SK8"
        Me.Bu4SK8.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK8.TabIndex = 140
        Me.Bu4SK8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK7
        '
        Me.Bu4SK7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK7.ForeColor = System.Drawing.Color.White
        Me.Bu4SK7.Location = New System.Drawing.Point(121, 235)
        Me.Bu4SK7.Name = "Bu4SK7"
        Me.Bu4SK7.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK7.TabIndex = 139
        Me.Bu4SK7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK4
        '
        Me.Bu4SK4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK4.ForeColor = System.Drawing.Color.White
        Me.Bu4SK4.Location = New System.Drawing.Point(14, 258)
        Me.Bu4SK4.Name = "Bu4SK4"
        Me.Bu4SK4.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK4.TabIndex = 138
        Me.Bu4SK4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK3
        '
        Me.Bu4SK3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK3.ForeColor = System.Drawing.Color.White
        Me.Bu4SK3.Location = New System.Drawing.Point(14, 235)
        Me.Bu4SK3.Name = "Bu4SK3"
        Me.Bu4SK3.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK3.TabIndex = 137
        Me.Bu4SK3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK6
        '
        Me.Bu4SK6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK6.ForeColor = System.Drawing.Color.White
        Me.Bu4SK6.Location = New System.Drawing.Point(121, 212)
        Me.Bu4SK6.Name = "Bu4SK6"
        Me.Bu4SK6.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK6.TabIndex = 136
        Me.Bu4SK6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK5
        '
        Me.Bu4SK5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK5.ForeColor = System.Drawing.Color.White
        Me.Bu4SK5.Location = New System.Drawing.Point(121, 189)
        Me.Bu4SK5.Name = "Bu4SK5"
        Me.Bu4SK5.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK5.TabIndex = 135
        Me.Bu4SK5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK2
        '
        Me.Bu4SK2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK2.ForeColor = System.Drawing.Color.White
        Me.Bu4SK2.Location = New System.Drawing.Point(14, 212)
        Me.Bu4SK2.Name = "Bu4SK2"
        Me.Bu4SK2.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK2.TabIndex = 134
        Me.Bu4SK2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4SK1
        '
        Me.Bu4SK1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SK1.ForeColor = System.Drawing.Color.White
        Me.Bu4SK1.Location = New System.Drawing.Point(14, 189)
        Me.Bu4SK1.Name = "Bu4SK1"
        Me.Bu4SK1.Size = New System.Drawing.Size(101, 23)
        Me.Bu4SK1.TabIndex = 133
        Me.Bu4SK1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu4kaiS
        '
        Me.Bu4kaiS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4kaiS.ForeColor = System.Drawing.Color.White
        Me.Bu4kaiS.Location = New System.Drawing.Point(331, 5)
        Me.Bu4kaiS.Name = "Bu4kaiS"
        Me.Bu4kaiS.Size = New System.Drawing.Size(84, 23)
        Me.Bu4kaiS.TabIndex = 132
        Me.Bu4kaiS.Text = "1阶"
        Me.Bu4kaiS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu4helpS
        '
        Me.Bu4helpS.BackColor = System.Drawing.Color.White
        Me.Bu4helpS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4helpS.Location = New System.Drawing.Point(338, 160)
        Me.Bu4helpS.Multiline = True
        Me.Bu4helpS.Name = "Bu4helpS"
        Me.Bu4helpS.ReadOnly = True
        Me.Bu4helpS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bu4helpS.Size = New System.Drawing.Size(438, 130)
        Me.Bu4helpS.TabIndex = 131
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Location = New System.Drawing.Point(327, 134)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(88, 23)
        Me.Label133.TabIndex = 130
        Me.Label133.Text = "探索记录"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Location = New System.Drawing.Point(421, 5)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(88, 23)
        Me.Label134.TabIndex = 129
        Me.Label134.Text = "部队状态"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4StatusS
        '
        Me.Bu4StatusS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4StatusS.ForeColor = System.Drawing.Color.White
        Me.Bu4StatusS.Location = New System.Drawing.Point(515, 5)
        Me.Bu4StatusS.Name = "Bu4StatusS"
        Me.Bu4StatusS.Size = New System.Drawing.Size(71, 23)
        Me.Bu4StatusS.TabIndex = 128
        Me.Bu4StatusS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4SikiS
        '
        Me.Bu4SikiS.BackColor = System.Drawing.Color.Cyan
        Me.Bu4SikiS.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4SikiS.ForeColor = System.Drawing.Color.Black
        Me.Bu4SikiS.Location = New System.Drawing.Point(422, 42)
        Me.Bu4SikiS.Name = "Bu4SikiS"
        Me.Bu4SikiS.Size = New System.Drawing.Size(0, 15)
        Me.Bu4SikiS.TabIndex = 127
        Me.Bu4SikiS.Text = " 100"
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Location = New System.Drawing.Point(327, 38)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(88, 23)
        Me.Label137.TabIndex = 126
        Me.Label137.Text = "士气"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Location = New System.Drawing.Point(3, 156)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(86, 23)
        Me.Label138.TabIndex = 125
        Me.Label138.Text = "集团战术"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu4K1
        '
        Me.Bu4K1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4K1.ForeColor = System.Drawing.Color.White
        Me.Bu4K1.Location = New System.Drawing.Point(8, 104)
        Me.Bu4K1.Name = "Bu4K1"
        Me.Bu4K1.Size = New System.Drawing.Size(133, 23)
        Me.Bu4K1.TabIndex = 124
        Me.Bu4K1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4K2
        '
        Me.Bu4K2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4K2.ForeColor = System.Drawing.Color.White
        Me.Bu4K2.Location = New System.Drawing.Point(156, 104)
        Me.Bu4K2.Name = "Bu4K2"
        Me.Bu4K2.Size = New System.Drawing.Size(133, 23)
        Me.Bu4K2.TabIndex = 123
        Me.Bu4K2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4T2
        '
        Me.Bu4T2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4T2.ForeColor = System.Drawing.Color.White
        Me.Bu4T2.Location = New System.Drawing.Point(156, 71)
        Me.Bu4T2.Name = "Bu4T2"
        Me.Bu4T2.Size = New System.Drawing.Size(133, 23)
        Me.Bu4T2.TabIndex = 122
        Me.Bu4T2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4T1
        '
        Me.Bu4T1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4T1.ForeColor = System.Drawing.Color.White
        Me.Bu4T1.Location = New System.Drawing.Point(8, 71)
        Me.Bu4T1.Name = "Bu4T1"
        Me.Bu4T1.Size = New System.Drawing.Size(133, 23)
        Me.Bu4T1.TabIndex = 121
        Me.Bu4T1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4Z2
        '
        Me.Bu4Z2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Z2.ForeColor = System.Drawing.Color.White
        Me.Bu4Z2.Location = New System.Drawing.Point(156, 38)
        Me.Bu4Z2.Name = "Bu4Z2"
        Me.Bu4Z2.Size = New System.Drawing.Size(133, 23)
        Me.Bu4Z2.TabIndex = 120
        Me.Bu4Z2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu4Z1
        '
        Me.Bu4Z1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu4Z1.ForeColor = System.Drawing.Color.White
        Me.Bu4Z1.Location = New System.Drawing.Point(8, 38)
        Me.Bu4Z1.Name = "Bu4Z1"
        Me.Bu4Z1.Size = New System.Drawing.Size(133, 23)
        Me.Bu4Z1.TabIndex = 119
        Me.Bu4Z1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Butai5Tab
        '
        Me.Butai5Tab.BackColor = System.Drawing.Color.Black
        Me.Butai5Tab.Controls.Add(Me.Bu5Mahyou)
        Me.Butai5Tab.Controls.Add(Me.Bu5Buhyou)
        Me.Butai5Tab.Controls.Add(Me.Bu5Sikin)
        Me.Butai5Tab.Controls.Add(Me.Label148)
        Me.Butai5Tab.Controls.Add(Me.Label149)
        Me.Butai5Tab.Controls.Add(Me.Label150)
        Me.Butai5Tab.Controls.Add(Me.Label151)
        Me.Butai5Tab.Controls.Add(Me.Label152)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK12)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK11)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK10)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK9)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK8)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK7)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK4)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK3)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK6)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK5)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK2)
        Me.Butai5Tab.Controls.Add(Me.Bu5SK1)
        Me.Butai5Tab.Controls.Add(Me.Bu5kaiS)
        Me.Butai5Tab.Controls.Add(Me.Bu5helpS)
        Me.Butai5Tab.Controls.Add(Me.Label166)
        Me.Butai5Tab.Controls.Add(Me.Label167)
        Me.Butai5Tab.Controls.Add(Me.Bu5StatusS)
        Me.Butai5Tab.Controls.Add(Me.Bu5SikiS)
        Me.Butai5Tab.Controls.Add(Me.Label170)
        Me.Butai5Tab.Controls.Add(Me.Label171)
        Me.Butai5Tab.Controls.Add(Me.Bu5K1)
        Me.Butai5Tab.Controls.Add(Me.Bu5K2)
        Me.Butai5Tab.Controls.Add(Me.Bu5T2)
        Me.Butai5Tab.Controls.Add(Me.Bu5T1)
        Me.Butai5Tab.Controls.Add(Me.Bu5Z2)
        Me.Butai5Tab.Controls.Add(Me.Bu5Z1)
        Me.Butai5Tab.Location = New System.Drawing.Point(4, 36)
        Me.Butai5Tab.Name = "Butai5Tab"
        Me.Butai5Tab.Size = New System.Drawing.Size(784, 293)
        Me.Butai5Tab.TabIndex = 5
        Me.Butai5Tab.Text = "部队5"
        Me.Butai5Tab.UseVisualStyleBackColor = True
        '
        'Bu5Mahyou
        '
        Me.Bu5Mahyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Mahyou.ForeColor = System.Drawing.Color.White
        Me.Bu5Mahyou.Location = New System.Drawing.Point(502, 107)
        Me.Bu5Mahyou.Name = "Bu5Mahyou"
        Me.Bu5Mahyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu5Mahyou.TabIndex = 152
        Me.Bu5Mahyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu5Buhyou
        '
        Me.Bu5Buhyou.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Buhyou.ForeColor = System.Drawing.Color.White
        Me.Bu5Buhyou.Location = New System.Drawing.Point(502, 84)
        Me.Bu5Buhyou.Name = "Bu5Buhyou"
        Me.Bu5Buhyou.Size = New System.Drawing.Size(120, 23)
        Me.Bu5Buhyou.TabIndex = 151
        Me.Bu5Buhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu5Sikin
        '
        Me.Bu5Sikin.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Sikin.ForeColor = System.Drawing.Color.White
        Me.Bu5Sikin.Location = New System.Drawing.Point(502, 61)
        Me.Bu5Sikin.Name = "Bu5Sikin"
        Me.Bu5Sikin.Size = New System.Drawing.Size(120, 23)
        Me.Bu5Sikin.TabIndex = 150
        Me.Bu5Sikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Location = New System.Drawing.Point(408, 107)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(88, 23)
        Me.Label148.TabIndex = 149
        Me.Label148.Text = "魔术评価"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.White
        Me.Label149.Location = New System.Drawing.Point(408, 84)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(88, 23)
        Me.Label149.TabIndex = 148
        Me.Label149.Text = "武装评価"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Me.Label150.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.White
        Me.Label150.Location = New System.Drawing.Point(408, 61)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(88, 23)
        Me.Label150.TabIndex = 147
        Me.Label150.Text = "资金"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.White
        Me.Label151.Location = New System.Drawing.Point(327, 61)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(88, 23)
        Me.Label151.TabIndex = 146
        Me.Label151.Text = "获得物"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.White
        Me.Label152.Location = New System.Drawing.Point(14, 5)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(86, 23)
        Me.Label152.TabIndex = 145
        Me.Label152.Text = "队列"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK12
        '
        Me.Bu5SK12.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK12.ForeColor = System.Drawing.Color.White
        Me.Bu5SK12.Location = New System.Drawing.Point(228, 258)
        Me.Bu5SK12.Name = "Bu5SK12"
        Me.Bu5SK12.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK12.TabIndex = 144
        Me.Bu5SK12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK11
        '
        Me.Bu5SK11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK11.ForeColor = System.Drawing.Color.White
        Me.Bu5SK11.Location = New System.Drawing.Point(228, 235)
        Me.Bu5SK11.Name = "Bu5SK11"
        Me.Bu5SK11.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK11.TabIndex = 143
        Me.Bu5SK11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK10
        '
        Me.Bu5SK10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK10.ForeColor = System.Drawing.Color.White
        Me.Bu5SK10.Location = New System.Drawing.Point(228, 212)
        Me.Bu5SK10.Name = "Bu5SK10"
        Me.Bu5SK10.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK10.TabIndex = 142
        Me.Bu5SK10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK9
        '
        Me.Bu5SK9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK9.ForeColor = System.Drawing.Color.White
        Me.Bu5SK9.Location = New System.Drawing.Point(228, 189)
        Me.Bu5SK9.Name = "Bu5SK9"
        Me.Bu5SK9.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK9.TabIndex = 141
        Me.Bu5SK9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK8
        '
        Me.Bu5SK8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK8.ForeColor = System.Drawing.Color.White
        Me.Bu5SK8.Location = New System.Drawing.Point(121, 258)
        Me.Bu5SK8.Name = "Bu5SK8"
        Me.Bu5SK8.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK8.TabIndex = 140
        Me.Bu5SK8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK7
        '
        Me.Bu5SK7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK7.ForeColor = System.Drawing.Color.White
        Me.Bu5SK7.Location = New System.Drawing.Point(121, 235)
        Me.Bu5SK7.Name = "Bu5SK7"
        Me.Bu5SK7.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK7.TabIndex = 139
        Me.Bu5SK7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK4
        '
        Me.Bu5SK4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK4.ForeColor = System.Drawing.Color.White
        Me.Bu5SK4.Location = New System.Drawing.Point(14, 258)
        Me.Bu5SK4.Name = "Bu5SK4"
        Me.Bu5SK4.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK4.TabIndex = 138
        Me.Bu5SK4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK3
        '
        Me.Bu5SK3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK3.ForeColor = System.Drawing.Color.White
        Me.Bu5SK3.Location = New System.Drawing.Point(14, 235)
        Me.Bu5SK3.Name = "Bu5SK3"
        Me.Bu5SK3.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK3.TabIndex = 137
        Me.Bu5SK3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK6
        '
        Me.Bu5SK6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK6.ForeColor = System.Drawing.Color.White
        Me.Bu5SK6.Location = New System.Drawing.Point(121, 212)
        Me.Bu5SK6.Name = "Bu5SK6"
        Me.Bu5SK6.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK6.TabIndex = 136
        Me.Bu5SK6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK5
        '
        Me.Bu5SK5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK5.ForeColor = System.Drawing.Color.White
        Me.Bu5SK5.Location = New System.Drawing.Point(121, 189)
        Me.Bu5SK5.Name = "Bu5SK5"
        Me.Bu5SK5.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK5.TabIndex = 135
        Me.Bu5SK5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK2
        '
        Me.Bu5SK2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK2.ForeColor = System.Drawing.Color.White
        Me.Bu5SK2.Location = New System.Drawing.Point(14, 212)
        Me.Bu5SK2.Name = "Bu5SK2"
        Me.Bu5SK2.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK2.TabIndex = 134
        Me.Bu5SK2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5SK1
        '
        Me.Bu5SK1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SK1.ForeColor = System.Drawing.Color.White
        Me.Bu5SK1.Location = New System.Drawing.Point(14, 189)
        Me.Bu5SK1.Name = "Bu5SK1"
        Me.Bu5SK1.Size = New System.Drawing.Size(101, 23)
        Me.Bu5SK1.TabIndex = 133
        Me.Bu5SK1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bu5kaiS
        '
        Me.Bu5kaiS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5kaiS.ForeColor = System.Drawing.Color.White
        Me.Bu5kaiS.Location = New System.Drawing.Point(331, 5)
        Me.Bu5kaiS.Name = "Bu5kaiS"
        Me.Bu5kaiS.Size = New System.Drawing.Size(84, 23)
        Me.Bu5kaiS.TabIndex = 132
        Me.Bu5kaiS.Text = "1阶"
        Me.Bu5kaiS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu5helpS
        '
        Me.Bu5helpS.BackColor = System.Drawing.Color.White
        Me.Bu5helpS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5helpS.Location = New System.Drawing.Point(338, 160)
        Me.Bu5helpS.Multiline = True
        Me.Bu5helpS.Name = "Bu5helpS"
        Me.Bu5helpS.ReadOnly = True
        Me.Bu5helpS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bu5helpS.Size = New System.Drawing.Size(438, 130)
        Me.Bu5helpS.TabIndex = 131
        '
        'Label166
        '
        Me.Label166.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.White
        Me.Label166.Location = New System.Drawing.Point(327, 134)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(88, 23)
        Me.Label166.TabIndex = 130
        Me.Label166.Text = "探索记录"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.White
        Me.Label167.Location = New System.Drawing.Point(421, 5)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(88, 23)
        Me.Label167.TabIndex = 129
        Me.Label167.Text = "部队状态"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5StatusS
        '
        Me.Bu5StatusS.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5StatusS.ForeColor = System.Drawing.Color.White
        Me.Bu5StatusS.Location = New System.Drawing.Point(515, 5)
        Me.Bu5StatusS.Name = "Bu5StatusS"
        Me.Bu5StatusS.Size = New System.Drawing.Size(71, 23)
        Me.Bu5StatusS.TabIndex = 128
        Me.Bu5StatusS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5SikiS
        '
        Me.Bu5SikiS.BackColor = System.Drawing.Color.Cyan
        Me.Bu5SikiS.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5SikiS.ForeColor = System.Drawing.Color.Black
        Me.Bu5SikiS.Location = New System.Drawing.Point(422, 42)
        Me.Bu5SikiS.Name = "Bu5SikiS"
        Me.Bu5SikiS.Size = New System.Drawing.Size(0, 15)
        Me.Bu5SikiS.TabIndex = 127
        Me.Bu5SikiS.Text = " 100"
        '
        'Label170
        '
        Me.Label170.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label170.ForeColor = System.Drawing.Color.White
        Me.Label170.Location = New System.Drawing.Point(327, 38)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(88, 23)
        Me.Label170.TabIndex = 126
        Me.Label170.Text = "士气"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label171
        '
        Me.Label171.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.White
        Me.Label171.Location = New System.Drawing.Point(3, 156)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(86, 23)
        Me.Label171.TabIndex = 125
        Me.Label171.Text = "集团战术"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Bu5K1
        '
        Me.Bu5K1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5K1.ForeColor = System.Drawing.Color.White
        Me.Bu5K1.Location = New System.Drawing.Point(8, 104)
        Me.Bu5K1.Name = "Bu5K1"
        Me.Bu5K1.Size = New System.Drawing.Size(133, 23)
        Me.Bu5K1.TabIndex = 124
        Me.Bu5K1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5K2
        '
        Me.Bu5K2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5K2.ForeColor = System.Drawing.Color.White
        Me.Bu5K2.Location = New System.Drawing.Point(156, 104)
        Me.Bu5K2.Name = "Bu5K2"
        Me.Bu5K2.Size = New System.Drawing.Size(133, 23)
        Me.Bu5K2.TabIndex = 123
        Me.Bu5K2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5T2
        '
        Me.Bu5T2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5T2.ForeColor = System.Drawing.Color.White
        Me.Bu5T2.Location = New System.Drawing.Point(156, 71)
        Me.Bu5T2.Name = "Bu5T2"
        Me.Bu5T2.Size = New System.Drawing.Size(133, 23)
        Me.Bu5T2.TabIndex = 122
        Me.Bu5T2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5T1
        '
        Me.Bu5T1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5T1.ForeColor = System.Drawing.Color.White
        Me.Bu5T1.Location = New System.Drawing.Point(8, 71)
        Me.Bu5T1.Name = "Bu5T1"
        Me.Bu5T1.Size = New System.Drawing.Size(133, 23)
        Me.Bu5T1.TabIndex = 121
        Me.Bu5T1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5Z2
        '
        Me.Bu5Z2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Z2.ForeColor = System.Drawing.Color.White
        Me.Bu5Z2.Location = New System.Drawing.Point(156, 38)
        Me.Bu5Z2.Name = "Bu5Z2"
        Me.Bu5Z2.Size = New System.Drawing.Size(133, 23)
        Me.Bu5Z2.TabIndex = 120
        Me.Bu5Z2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bu5Z1
        '
        Me.Bu5Z1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bu5Z1.ForeColor = System.Drawing.Color.White
        Me.Bu5Z1.Location = New System.Drawing.Point(8, 38)
        Me.Bu5Z1.Name = "Bu5Z1"
        Me.Bu5Z1.Size = New System.Drawing.Size(133, 23)
        Me.Bu5Z1.TabIndex = 119
        Me.Bu5Z1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 339)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(170, 23)
        Me.Label21.TabIndex = 31
        Me.Label21.Text = "救护队状况"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KyugoStatus
        '
        Me.KyugoStatus.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KyugoStatus.ForeColor = System.Drawing.Color.White
        Me.KyugoStatus.Location = New System.Drawing.Point(188, 339)
        Me.KyugoStatus.Name = "KyugoStatus"
        Me.KyugoStatus.Size = New System.Drawing.Size(144, 23)
        Me.KyugoStatus.TabIndex = 32
        Me.KyugoStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YuugekiStatus
        '
        Me.YuugekiStatus.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YuugekiStatus.ForeColor = System.Drawing.Color.White
        Me.YuugekiStatus.Location = New System.Drawing.Point(188, 376)
        Me.YuugekiStatus.Name = "YuugekiStatus"
        Me.YuugekiStatus.Size = New System.Drawing.Size(144, 23)
        Me.YuugekiStatus.TabIndex = 34
        Me.YuugekiStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 376)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 23)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "游击队状况"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(576, 490)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(188, 5)
        Me.Label13.TabIndex = 38
        '
        'Kakunin
        '
        Me.Kakunin.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakunin.ForeColor = System.Drawing.Color.White
        Me.Kakunin.Location = New System.Drawing.Point(587, 508)
        Me.Kakunin.Name = "Kakunin"
        Me.Kakunin.Size = New System.Drawing.Size(166, 39)
        Me.Kakunin.TabIndex = 1
        Me.Kakunin.Text = "进行中"
        Me.Kakunin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(759, 491)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(5, 70)
        Me.Label16.TabIndex = 40
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(576, 490)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(5, 70)
        Me.Label15.TabIndex = 39
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(576, 558)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(188, 5)
        Me.Label14.TabIndex = 37
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 490)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(452, 23)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "时间经过状况"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Red
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(12, 516)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(500, 19)
        Me.Label5.TabIndex = 52
        '
        'KeikaBar
        '
        Me.KeikaBar.BackColor = System.Drawing.Color.Lime
        Me.KeikaBar.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeikaBar.ForeColor = System.Drawing.Color.Black
        Me.KeikaBar.Location = New System.Drawing.Point(12, 516)
        Me.KeikaBar.Name = "KeikaBar"
        Me.KeikaBar.Size = New System.Drawing.Size(500, 19)
        Me.KeikaBar.TabIndex = 53
        '
        'SMahyou
        '
        Me.SMahyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SMahyou.ForeColor = System.Drawing.Color.White
        Me.SMahyou.Location = New System.Drawing.Point(587, 385)
        Me.SMahyou.Name = "SMahyou"
        Me.SMahyou.Size = New System.Drawing.Size(201, 23)
        Me.SMahyou.TabIndex = 125
        Me.SMahyou.Text = "0"
        Me.SMahyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sbuhyou
        '
        Me.Sbuhyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sbuhyou.ForeColor = System.Drawing.Color.White
        Me.Sbuhyou.Location = New System.Drawing.Point(587, 362)
        Me.Sbuhyou.Name = "Sbuhyou"
        Me.Sbuhyou.Size = New System.Drawing.Size(201, 23)
        Me.Sbuhyou.TabIndex = 124
        Me.Sbuhyou.Text = "0"
        Me.Sbuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SSikin
        '
        Me.SSikin.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSikin.ForeColor = System.Drawing.Color.White
        Me.SSikin.Location = New System.Drawing.Point(587, 339)
        Me.SSikin.Name = "SSikin"
        Me.SSikin.Size = New System.Drawing.Size(201, 23)
        Me.SSikin.TabIndex = 123
        Me.SSikin.Text = "0"
        Me.SSikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(460, 385)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(121, 23)
        Me.Label12.TabIndex = 122
        Me.Label12.Text = "魔术评価"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(460, 362)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(121, 23)
        Me.Label17.TabIndex = 121
        Me.Label17.Text = "武装评価"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(460, 339)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(121, 23)
        Me.Label18.TabIndex = 120
        Me.Label18.Text = "资金"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(338, 339)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(108, 23)
        Me.Label23.TabIndex = 119
        Me.Label23.Text = "总获得物"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer
        '
        Me.Timer.Interval = 800
        '
        'helpT
        '
        Me.helpT.AutoSize = True
        Me.helpT.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.helpT.ForeColor = System.Drawing.Color.Cyan
        Me.helpT.Location = New System.Drawing.Point(10, 487)
        Me.helpT.Name = "helpT"
        Me.helpT.Size = New System.Drawing.Size(539, 48)
        Me.helpT.TabIndex = 128
        Me.helpT.Text = "在全体战况报告画面中点击（部队（番号））、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "可以看到对于现在探索的阶层以及下达撤退命令"
        Me.helpT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.helpT.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(469, 418)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 23)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "演奏乐曲选択"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'MidiSC
        '
        Me.MidiSC.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MidiSC.FormattingEnabled = True
        Me.MidiSC.Items.AddRange(New Object() {"参考文献（默认）", "Samurai Battle", "螺旋之塔", "机械式咒言游戏", "Dignified eagle", "无"})
        Me.MidiSC.Location = New System.Drawing.Point(472, 444)
        Me.MidiSC.Name = "MidiSC"
        Me.MidiSC.Size = New System.Drawing.Size(247, 23)
        Me.MidiSC.TabIndex = 129
        Me.MidiSC.Text = "演奏选择的歌曲"
        '
        'Speed
        '
        Me.Speed.Controls.Add(Me.Speed1)
        Me.Speed.Controls.Add(Me.Speed300)
        Me.Speed.Controls.Add(Me.Speed1000)
        Me.Speed.Controls.Add(Me.Speed3000)
        Me.Speed.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Speed.ForeColor = System.Drawing.Color.White
        Me.Speed.Location = New System.Drawing.Point(16, 418)
        Me.Speed.Name = "Speed"
        Me.Speed.Size = New System.Drawing.Size(303, 60)
        Me.Speed.TabIndex = 130
        Me.Speed.TabStop = False
        Me.Speed.Text = "进行速度设置"
        '
        'Speed1
        '
        Me.Speed1.AutoSize = True
        Me.Speed1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Speed1.ForeColor = System.Drawing.Color.White
        Me.Speed1.Location = New System.Drawing.Point(213, 27)
        Me.Speed1.Name = "Speed1"
        Me.Speed1.Size = New System.Drawing.Size(84, 23)
        Me.Speed1.TabIndex = 3
        Me.Speed1.Text = "最高速"
        Me.Speed1.UseVisualStyleBackColor = True
        '
        'Speed300
        '
        Me.Speed300.AutoSize = True
        Me.Speed300.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Speed300.ForeColor = System.Drawing.Color.White
        Me.Speed300.Location = New System.Drawing.Point(145, 27)
        Me.Speed300.Name = "Speed300"
        Me.Speed300.Size = New System.Drawing.Size(62, 23)
        Me.Speed300.TabIndex = 2
        Me.Speed300.Text = "快速"
        Me.Speed300.UseVisualStyleBackColor = True
        '
        'Speed1000
        '
        Me.Speed1000.AutoSize = True
        Me.Speed1000.Checked = True
        Me.Speed1000.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Speed1000.ForeColor = System.Drawing.Color.White
        Me.Speed1000.Location = New System.Drawing.Point(74, 27)
        Me.Speed1000.Name = "Speed1000"
        Me.Speed1000.Size = New System.Drawing.Size(65, 23)
        Me.Speed1000.TabIndex = 0
        Me.Speed1000.TabStop = True
        Me.Speed1000.Text = "普通"
        Me.Speed1000.UseVisualStyleBackColor = True
        '
        'Speed3000
        '
        Me.Speed3000.AutoSize = True
        Me.Speed3000.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Speed3000.ForeColor = System.Drawing.Color.White
        Me.Speed3000.Location = New System.Drawing.Point(6, 27)
        Me.Speed3000.Name = "Speed3000"
        Me.Speed3000.Size = New System.Drawing.Size(62, 23)
        Me.Speed3000.TabIndex = 1
        Me.Speed3000.Text = "缓慢"
        Me.Speed3000.UseVisualStyleBackColor = True
        '
        'danjyon
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MidiSC)
        Me.Controls.Add(Me.Speed)
        Me.Controls.Add(Me.helpT)
        Me.Controls.Add(Me.SMahyou)
        Me.Controls.Add(Me.Sbuhyou)
        Me.Controls.Add(Me.SSikin)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.KeikaBar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Kakunin)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.YuugekiStatus)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.KyugoStatus)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Senkyo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "danjyon"
        Me.Text = "迷宫探索"
        Me.Senkyo.ResumeLayout(False)
        Me.ZentaiTab.ResumeLayout(False)
        Me.Bu5Panel.ResumeLayout(False)
        Me.Bu5Panel.PerformLayout()
        Me.Bu4Panel.ResumeLayout(False)
        Me.Bu4Panel.PerformLayout()
        Me.Bu3Panel.ResumeLayout(False)
        Me.Bu3Panel.PerformLayout()
        Me.Bu2Panel.ResumeLayout(False)
        Me.Bu2Panel.PerformLayout()
        Me.Bu1Panel.ResumeLayout(False)
        Me.Bu1Panel.PerformLayout()
        Me.Butai1Tab.ResumeLayout(False)
        Me.Butai1Tab.PerformLayout()
        Me.Butai2Tab.ResumeLayout(False)
        Me.Butai2Tab.PerformLayout()
        Me.Butai3Tab.ResumeLayout(False)
        Me.Butai3Tab.PerformLayout()
        Me.Butai4Tab.ResumeLayout(False)
        Me.Butai4Tab.PerformLayout()
        Me.Butai5Tab.ResumeLayout(False)
        Me.Butai5Tab.PerformLayout()
        Me.Speed.ResumeLayout(False)
        Me.Speed.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
#End Region

End Class
