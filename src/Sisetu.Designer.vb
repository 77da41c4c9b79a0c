<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sisetu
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
        Me.Label21 = New System.Windows.Forms.Label
        Me.SyukuL = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LVL1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Kakuhi1 = New System.Windows.Forms.Label
        Me.Ijihi1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Made1 = New System.Windows.Forms.Label
        Me.Made2 = New System.Windows.Forms.Label
        Me.Ijihi2 = New System.Windows.Forms.Label
        Me.Kakuhi2 = New System.Windows.Forms.Label
        Me.LVL2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.KouteiL = New System.Windows.Forms.Label
        Me.Made3 = New System.Windows.Forms.Label
        Me.Ijihi3 = New System.Windows.Forms.Label
        Me.Kakuhi3 = New System.Windows.Forms.Label
        Me.LVL3 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.BuenL = New System.Windows.Forms.Label
        Me.Made4 = New System.Windows.Forms.Label
        Me.Ijihi4 = New System.Windows.Forms.Label
        Me.Kakuhi4 = New System.Windows.Forms.Label
        Me.LVL4 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.MaenL = New System.Windows.Forms.Label
        Me.Made5 = New System.Windows.Forms.Label
        Me.Ijihi5 = New System.Windows.Forms.Label
        Me.Kakuhi5 = New System.Windows.Forms.Label
        Me.LVL5 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.MomeiL = New System.Windows.Forms.Label
        Me.Made6 = New System.Windows.Forms.Label
        Me.Ijihi6 = New System.Windows.Forms.Label
        Me.Kakuhi6 = New System.Windows.Forms.Label
        Me.LVL6 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.BukenL = New System.Windows.Forms.Label
        Me.Made7 = New System.Windows.Forms.Label
        Me.Ijihi7 = New System.Windows.Forms.Label
        Me.Kakuhi7 = New System.Windows.Forms.Label
        Me.LVL7 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.MakenL = New System.Windows.Forms.Label
        Me.Made8 = New System.Windows.Forms.Label
        Me.Ijihi8 = New System.Windows.Forms.Label
        Me.Kakuhi8 = New System.Windows.Forms.Label
        Me.LVL8 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.ImuL = New System.Windows.Forms.Label
        Me.help = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Ryosyo = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.ZSikin = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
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
        Me.Label21.Text = "请选择想扩张的设施"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SyukuL
        '
        Me.SyukuL.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SyukuL.ForeColor = System.Drawing.Color.White
        Me.SyukuL.Location = New System.Drawing.Point(42, 85)
        Me.SyukuL.Name = "SyukuL"
        Me.SyukuL.Size = New System.Drawing.Size(169, 23)
        Me.SyukuL.TabIndex = 74
        Me.SyukuL.Tag = "ST0"
        Me.SyukuL.Text = "校舎宿舎"
        Me.SyukuL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(217, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 23)
        Me.Label2.TabIndex = 75
        Me.Label2.Tag = "ST0"
        Me.Label2.Text = "ＬＶ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LVL1
        '
        Me.LVL1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LVL1.ForeColor = System.Drawing.Color.White
        Me.LVL1.Location = New System.Drawing.Point(265, 85)
        Me.LVL1.Name = "LVL1"
        Me.LVL1.Size = New System.Drawing.Size(59, 23)
        Me.LVL1.TabIndex = 76
        Me.LVL1.Tag = "ST0"
        Me.LVL1.Text = "1"
        Me.LVL1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(330, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 23)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "扩张费用"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(485, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 23)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "维持费用"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kakuhi1
        '
        Me.Kakuhi1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakuhi1.ForeColor = System.Drawing.Color.White
        Me.Kakuhi1.Location = New System.Drawing.Point(330, 85)
        Me.Kakuhi1.Name = "Kakuhi1"
        Me.Kakuhi1.Size = New System.Drawing.Size(108, 23)
        Me.Kakuhi1.TabIndex = 79
        Me.Kakuhi1.Tag = "ST0"
        Me.Kakuhi1.Text = "5000"
        Me.Kakuhi1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ijihi1
        '
        Me.Ijihi1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ijihi1.ForeColor = System.Drawing.Color.White
        Me.Ijihi1.Location = New System.Drawing.Point(485, 85)
        Me.Ijihi1.Name = "Ijihi1"
        Me.Ijihi1.Size = New System.Drawing.Size(108, 23)
        Me.Ijihi1.TabIndex = 80
        Me.Ijihi1.Tag = "ST0"
        Me.Ijihi1.Text = "0"
        Me.Ijihi1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(644, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 23)
        Me.Label8.TabIndex = 81
        Me.Label8.Text = "到完成为止"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Made1
        '
        Me.Made1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Made1.ForeColor = System.Drawing.Color.White
        Me.Made1.Location = New System.Drawing.Point(644, 85)
        Me.Made1.Name = "Made1"
        Me.Made1.Size = New System.Drawing.Size(108, 23)
        Me.Made1.TabIndex = 82
        Me.Made1.Tag = "ST0"
        Me.Made1.Text = "6个月"
        Me.Made1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Made2
        '
        Me.Made2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Made2.ForeColor = System.Drawing.Color.White
        Me.Made2.Location = New System.Drawing.Point(644, 126)
        Me.Made2.Name = "Made2"
        Me.Made2.Size = New System.Drawing.Size(108, 23)
        Me.Made2.TabIndex = 88
        Me.Made2.Tag = "ST1"
        Me.Made2.Text = "3个月"
        Me.Made2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ijihi2
        '
        Me.Ijihi2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ijihi2.ForeColor = System.Drawing.Color.White
        Me.Ijihi2.Location = New System.Drawing.Point(485, 126)
        Me.Ijihi2.Name = "Ijihi2"
        Me.Ijihi2.Size = New System.Drawing.Size(108, 23)
        Me.Ijihi2.TabIndex = 87
        Me.Ijihi2.Tag = "ST1"
        Me.Ijihi2.Text = "0"
        Me.Ijihi2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Kakuhi2
        '
        Me.Kakuhi2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakuhi2.ForeColor = System.Drawing.Color.White
        Me.Kakuhi2.Location = New System.Drawing.Point(330, 126)
        Me.Kakuhi2.Name = "Kakuhi2"
        Me.Kakuhi2.Size = New System.Drawing.Size(108, 23)
        Me.Kakuhi2.TabIndex = 86
        Me.Kakuhi2.Tag = "ST1"
        Me.Kakuhi2.Text = "3000"
        Me.Kakuhi2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LVL2
        '
        Me.LVL2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LVL2.ForeColor = System.Drawing.Color.White
        Me.LVL2.Location = New System.Drawing.Point(265, 126)
        Me.LVL2.Name = "LVL2"
        Me.LVL2.Size = New System.Drawing.Size(59, 23)
        Me.LVL2.TabIndex = 85
        Me.LVL2.Tag = "ST1"
        Me.LVL2.Text = "1"
        Me.LVL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(217, 126)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 23)
        Me.Label14.TabIndex = 84
        Me.Label14.Tag = "ST1"
        Me.Label14.Text = "ＬＶ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KouteiL
        '
        Me.KouteiL.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KouteiL.ForeColor = System.Drawing.Color.White
        Me.KouteiL.Location = New System.Drawing.Point(42, 126)
        Me.KouteiL.Name = "KouteiL"
        Me.KouteiL.Size = New System.Drawing.Size(169, 23)
        Me.KouteiL.TabIndex = 83
        Me.KouteiL.Tag = "ST1"
        Me.KouteiL.Text = "校庭"
        Me.KouteiL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Made3
        '
        Me.Made3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Made3.ForeColor = System.Drawing.Color.White
        Me.Made3.Location = New System.Drawing.Point(644, 167)
        Me.Made3.Name = "Made3"
        Me.Made3.Size = New System.Drawing.Size(108, 23)
        Me.Made3.TabIndex = 94
        Me.Made3.Tag = "ST2"
        Me.Made3.Text = "3个月"
        Me.Made3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ijihi3
        '
        Me.Ijihi3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ijihi3.ForeColor = System.Drawing.Color.White
        Me.Ijihi3.Location = New System.Drawing.Point(485, 167)
        Me.Ijihi3.Name = "Ijihi3"
        Me.Ijihi3.Size = New System.Drawing.Size(108, 23)
        Me.Ijihi3.TabIndex = 93
        Me.Ijihi3.Tag = "ST2"
        Me.Ijihi3.Text = "0"
        Me.Ijihi3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Kakuhi3
        '
        Me.Kakuhi3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakuhi3.ForeColor = System.Drawing.Color.White
        Me.Kakuhi3.Location = New System.Drawing.Point(330, 167)
        Me.Kakuhi3.Name = "Kakuhi3"
        Me.Kakuhi3.Size = New System.Drawing.Size(108, 23)
        Me.Kakuhi3.TabIndex = 92
        Me.Kakuhi3.Tag = "ST2"
        Me.Kakuhi3.Text = "4000"
        Me.Kakuhi3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LVL3
        '
        Me.LVL3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LVL3.ForeColor = System.Drawing.Color.White
        Me.LVL3.Location = New System.Drawing.Point(265, 167)
        Me.LVL3.Name = "LVL3"
        Me.LVL3.Size = New System.Drawing.Size(59, 23)
        Me.LVL3.TabIndex = 91
        Me.LVL3.Tag = "ST2"
        Me.LVL3.Text = "1"
        Me.LVL3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(217, 167)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 23)
        Me.Label20.TabIndex = 90
        Me.Label20.Tag = "ST2"
        Me.Label20.Text = "ＬＶ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BuenL
        '
        Me.BuenL.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BuenL.ForeColor = System.Drawing.Color.White
        Me.BuenL.Location = New System.Drawing.Point(42, 167)
        Me.BuenL.Name = "BuenL"
        Me.BuenL.Size = New System.Drawing.Size(169, 23)
        Me.BuenL.TabIndex = 89
        Me.BuenL.Tag = "ST2"
        Me.BuenL.Text = "武术演习场"
        Me.BuenL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Made4
        '
        Me.Made4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Made4.ForeColor = System.Drawing.Color.White
        Me.Made4.Location = New System.Drawing.Point(644, 208)
        Me.Made4.Name = "Made4"
        Me.Made4.Size = New System.Drawing.Size(108, 23)
        Me.Made4.TabIndex = 100
        Me.Made4.Tag = "ST3"
        Me.Made4.Text = "3个月"
        Me.Made4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ijihi4
        '
        Me.Ijihi4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ijihi4.ForeColor = System.Drawing.Color.White
        Me.Ijihi4.Location = New System.Drawing.Point(485, 208)
        Me.Ijihi4.Name = "Ijihi4"
        Me.Ijihi4.Size = New System.Drawing.Size(108, 23)
        Me.Ijihi4.TabIndex = 99
        Me.Ijihi4.Tag = "ST3"
        Me.Ijihi4.Text = "0"
        Me.Ijihi4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Kakuhi4
        '
        Me.Kakuhi4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakuhi4.ForeColor = System.Drawing.Color.White
        Me.Kakuhi4.Location = New System.Drawing.Point(330, 208)
        Me.Kakuhi4.Name = "Kakuhi4"
        Me.Kakuhi4.Size = New System.Drawing.Size(108, 23)
        Me.Kakuhi4.TabIndex = 98
        Me.Kakuhi4.Tag = "ST3"
        Me.Kakuhi4.Text = "4000"
        Me.Kakuhi4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LVL4
        '
        Me.LVL4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LVL4.ForeColor = System.Drawing.Color.White
        Me.LVL4.Location = New System.Drawing.Point(265, 208)
        Me.LVL4.Name = "LVL4"
        Me.LVL4.Size = New System.Drawing.Size(59, 23)
        Me.LVL4.TabIndex = 97
        Me.LVL4.Tag = "ST3"
        Me.LVL4.Text = "1"
        Me.LVL4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(217, 208)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 23)
        Me.Label27.TabIndex = 96
        Me.Label27.Tag = "ST3"
        Me.Label27.Text = "ＬＶ"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MaenL
        '
        Me.MaenL.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaenL.ForeColor = System.Drawing.Color.White
        Me.MaenL.Location = New System.Drawing.Point(42, 208)
        Me.MaenL.Name = "MaenL"
        Me.MaenL.Size = New System.Drawing.Size(169, 23)
        Me.MaenL.TabIndex = 95
        Me.MaenL.Tag = "ST3"
        Me.MaenL.Text = "魔术演习场"
        Me.MaenL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Made5
        '
        Me.Made5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Made5.ForeColor = System.Drawing.Color.White
        Me.Made5.Location = New System.Drawing.Point(644, 249)
        Me.Made5.Name = "Made5"
        Me.Made5.Size = New System.Drawing.Size(108, 23)
        Me.Made5.TabIndex = 106
        Me.Made5.Tag = "ST4"
        Me.Made5.Text = "4个月"
        Me.Made5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ijihi5
        '
        Me.Ijihi5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ijihi5.ForeColor = System.Drawing.Color.White
        Me.Ijihi5.Location = New System.Drawing.Point(485, 249)
        Me.Ijihi5.Name = "Ijihi5"
        Me.Ijihi5.Size = New System.Drawing.Size(108, 23)
        Me.Ijihi5.TabIndex = 105
        Me.Ijihi5.Tag = "ST4"
        Me.Ijihi5.Text = "0"
        Me.Ijihi5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Kakuhi5
        '
        Me.Kakuhi5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakuhi5.ForeColor = System.Drawing.Color.White
        Me.Kakuhi5.Location = New System.Drawing.Point(330, 249)
        Me.Kakuhi5.Name = "Kakuhi5"
        Me.Kakuhi5.Size = New System.Drawing.Size(108, 23)
        Me.Kakuhi5.TabIndex = 104
        Me.Kakuhi5.Tag = "ST4"
        Me.Kakuhi5.Text = "4000"
        Me.Kakuhi5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LVL5
        '
        Me.LVL5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LVL5.ForeColor = System.Drawing.Color.White
        Me.LVL5.Location = New System.Drawing.Point(265, 249)
        Me.LVL5.Name = "LVL5"
        Me.LVL5.Size = New System.Drawing.Size(59, 23)
        Me.LVL5.TabIndex = 103
        Me.LVL5.Tag = "ST4"
        Me.LVL5.Text = "1"
        Me.LVL5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(217, 249)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(42, 23)
        Me.Label33.TabIndex = 102
        Me.Label33.Tag = "ST4"
        Me.Label33.Text = "ＬＶ"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MomeiL
        '
        Me.MomeiL.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MomeiL.ForeColor = System.Drawing.Color.White
        Me.MomeiL.Location = New System.Drawing.Point(42, 249)
        Me.MomeiL.Name = "MomeiL"
        Me.MomeiL.Size = New System.Drawing.Size(169, 23)
        Me.MomeiL.TabIndex = 101
        Me.MomeiL.Tag = "ST4"
        Me.MomeiL.Text = "模拟迷宫施设"
        Me.MomeiL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Made6
        '
        Me.Made6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Made6.ForeColor = System.Drawing.Color.White
        Me.Made6.Location = New System.Drawing.Point(644, 290)
        Me.Made6.Name = "Made6"
        Me.Made6.Size = New System.Drawing.Size(108, 23)
        Me.Made6.TabIndex = 112
        Me.Made6.Tag = "ST5"
        Me.Made6.Text = "2个月"
        Me.Made6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ijihi6
        '
        Me.Ijihi6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ijihi6.ForeColor = System.Drawing.Color.White
        Me.Ijihi6.Location = New System.Drawing.Point(485, 290)
        Me.Ijihi6.Name = "Ijihi6"
        Me.Ijihi6.Size = New System.Drawing.Size(108, 23)
        Me.Ijihi6.TabIndex = 111
        Me.Ijihi6.Tag = "ST5"
        Me.Ijihi6.Text = "0"
        Me.Ijihi6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Kakuhi6
        '
        Me.Kakuhi6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakuhi6.ForeColor = System.Drawing.Color.White
        Me.Kakuhi6.Location = New System.Drawing.Point(330, 290)
        Me.Kakuhi6.Name = "Kakuhi6"
        Me.Kakuhi6.Size = New System.Drawing.Size(108, 23)
        Me.Kakuhi6.TabIndex = 110
        Me.Kakuhi6.Tag = "ST5"
        Me.Kakuhi6.Text = "10000"
        Me.Kakuhi6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LVL6
        '
        Me.LVL6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LVL6.ForeColor = System.Drawing.Color.White
        Me.LVL6.Location = New System.Drawing.Point(265, 290)
        Me.LVL6.Name = "LVL6"
        Me.LVL6.Size = New System.Drawing.Size(59, 23)
        Me.LVL6.TabIndex = 109
        Me.LVL6.Tag = "ST5"
        Me.LVL6.Text = "1"
        Me.LVL6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(217, 290)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(42, 23)
        Me.Label39.TabIndex = 108
        Me.Label39.Tag = "ST5"
        Me.Label39.Text = "ＬＶ"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BukenL
        '
        Me.BukenL.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BukenL.ForeColor = System.Drawing.Color.White
        Me.BukenL.Location = New System.Drawing.Point(42, 290)
        Me.BukenL.Name = "BukenL"
        Me.BukenL.Size = New System.Drawing.Size(169, 23)
        Me.BukenL.TabIndex = 107
        Me.BukenL.Tag = "ST5"
        Me.BukenL.Text = "武装研究室"
        Me.BukenL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Made7
        '
        Me.Made7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Made7.ForeColor = System.Drawing.Color.White
        Me.Made7.Location = New System.Drawing.Point(644, 331)
        Me.Made7.Name = "Made7"
        Me.Made7.Size = New System.Drawing.Size(108, 23)
        Me.Made7.TabIndex = 118
        Me.Made7.Tag = "ST6"
        Me.Made7.Text = "2个月"
        Me.Made7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ijihi7
        '
        Me.Ijihi7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ijihi7.ForeColor = System.Drawing.Color.White
        Me.Ijihi7.Location = New System.Drawing.Point(485, 331)
        Me.Ijihi7.Name = "Ijihi7"
        Me.Ijihi7.Size = New System.Drawing.Size(108, 23)
        Me.Ijihi7.TabIndex = 117
        Me.Ijihi7.Tag = "ST6"
        Me.Ijihi7.Text = "0"
        Me.Ijihi7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Kakuhi7
        '
        Me.Kakuhi7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakuhi7.ForeColor = System.Drawing.Color.White
        Me.Kakuhi7.Location = New System.Drawing.Point(330, 331)
        Me.Kakuhi7.Name = "Kakuhi7"
        Me.Kakuhi7.Size = New System.Drawing.Size(108, 23)
        Me.Kakuhi7.TabIndex = 116
        Me.Kakuhi7.Tag = "ST6"
        Me.Kakuhi7.Text = "10000"
        Me.Kakuhi7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LVL7
        '
        Me.LVL7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LVL7.ForeColor = System.Drawing.Color.White
        Me.LVL7.Location = New System.Drawing.Point(265, 331)
        Me.LVL7.Name = "LVL7"
        Me.LVL7.Size = New System.Drawing.Size(59, 23)
        Me.LVL7.TabIndex = 115
        Me.LVL7.Tag = "ST6"
        Me.LVL7.Text = "1"
        Me.LVL7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(217, 331)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(42, 23)
        Me.Label45.TabIndex = 114
        Me.Label45.Tag = "ST6"
        Me.Label45.Text = "ＬＶ"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MakenL
        '
        Me.MakenL.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MakenL.ForeColor = System.Drawing.Color.White
        Me.MakenL.Location = New System.Drawing.Point(42, 331)
        Me.MakenL.Name = "MakenL"
        Me.MakenL.Size = New System.Drawing.Size(169, 23)
        Me.MakenL.TabIndex = 113
        Me.MakenL.Tag = "ST6"
        Me.MakenL.Text = "魔术研究室"
        Me.MakenL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Made8
        '
        Me.Made8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Made8.ForeColor = System.Drawing.Color.White
        Me.Made8.Location = New System.Drawing.Point(644, 372)
        Me.Made8.Name = "Made8"
        Me.Made8.Size = New System.Drawing.Size(108, 23)
        Me.Made8.TabIndex = 124
        Me.Made8.Tag = "ST7"
        Me.Made8.Text = "2个月"
        Me.Made8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ijihi8
        '
        Me.Ijihi8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ijihi8.ForeColor = System.Drawing.Color.White
        Me.Ijihi8.Location = New System.Drawing.Point(485, 372)
        Me.Ijihi8.Name = "Ijihi8"
        Me.Ijihi8.Size = New System.Drawing.Size(108, 23)
        Me.Ijihi8.TabIndex = 123
        Me.Ijihi8.Tag = "ST7"
        Me.Ijihi8.Text = "0"
        Me.Ijihi8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Kakuhi8
        '
        Me.Kakuhi8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakuhi8.ForeColor = System.Drawing.Color.White
        Me.Kakuhi8.Location = New System.Drawing.Point(330, 372)
        Me.Kakuhi8.Name = "Kakuhi8"
        Me.Kakuhi8.Size = New System.Drawing.Size(108, 23)
        Me.Kakuhi8.TabIndex = 122
        Me.Kakuhi8.Tag = "ST7"
        Me.Kakuhi8.Text = "7000"
        Me.Kakuhi8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LVL8
        '
        Me.LVL8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LVL8.ForeColor = System.Drawing.Color.White
        Me.LVL8.Location = New System.Drawing.Point(265, 372)
        Me.LVL8.Name = "LVL8"
        Me.LVL8.Size = New System.Drawing.Size(59, 23)
        Me.LVL8.TabIndex = 121
        Me.LVL8.Tag = "ST7"
        Me.LVL8.Text = "1"
        Me.LVL8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(217, 372)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(42, 23)
        Me.Label51.TabIndex = 120
        Me.Label51.Tag = "ST7"
        Me.Label51.Text = "ＬＶ"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImuL
        '
        Me.ImuL.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ImuL.ForeColor = System.Drawing.Color.White
        Me.ImuL.Location = New System.Drawing.Point(42, 372)
        Me.ImuL.Name = "ImuL"
        Me.ImuL.Size = New System.Drawing.Size(169, 23)
        Me.ImuL.TabIndex = 119
        Me.ImuL.Tag = "ST7"
        Me.ImuL.Text = "医务室"
        Me.ImuL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(12, 450)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.Size = New System.Drawing.Size(525, 103)
        Me.help.TabIndex = 137
        Me.help.Text = "光标移动到各种设施上面," & vbCrLf & "各设施的说明就会弹出"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(564, 466)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 5)
        Me.Label53.TabIndex = 139
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(575, 483)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(166, 39)
        Me.Ryosyo.TabIndex = 142
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(747, 467)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 70)
        Me.Label55.TabIndex = 141
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(564, 466)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(5, 70)
        Me.Label56.TabIndex = 140
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(564, 534)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 5)
        Me.Label57.TabIndex = 138
        '
        'ZSikin
        '
        Me.ZSikin.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ZSikin.ForeColor = System.Drawing.Color.White
        Me.ZSikin.Location = New System.Drawing.Point(539, 412)
        Me.ZSikin.Name = "ZSikin"
        Me.ZSikin.Size = New System.Drawing.Size(213, 23)
        Me.ZSikin.TabIndex = 144
        Me.ZSikin.Text = "0"
        Me.ZSikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(381, 412)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(152, 23)
        Me.Label59.TabIndex = 143
        Me.Label59.Text = "现在的资金"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MidiTimer
        '
        '
        'Sisetu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.ZSikin)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.Made8)
        Me.Controls.Add(Me.Ijihi8)
        Me.Controls.Add(Me.Kakuhi8)
        Me.Controls.Add(Me.LVL8)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.ImuL)
        Me.Controls.Add(Me.Made7)
        Me.Controls.Add(Me.Ijihi7)
        Me.Controls.Add(Me.Kakuhi7)
        Me.Controls.Add(Me.LVL7)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.MakenL)
        Me.Controls.Add(Me.Made6)
        Me.Controls.Add(Me.Ijihi6)
        Me.Controls.Add(Me.Kakuhi6)
        Me.Controls.Add(Me.LVL6)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.BukenL)
        Me.Controls.Add(Me.Made5)
        Me.Controls.Add(Me.Ijihi5)
        Me.Controls.Add(Me.Kakuhi5)
        Me.Controls.Add(Me.LVL5)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.MomeiL)
        Me.Controls.Add(Me.Made4)
        Me.Controls.Add(Me.Ijihi4)
        Me.Controls.Add(Me.Kakuhi4)
        Me.Controls.Add(Me.LVL4)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.MaenL)
        Me.Controls.Add(Me.Made3)
        Me.Controls.Add(Me.Ijihi3)
        Me.Controls.Add(Me.Kakuhi3)
        Me.Controls.Add(Me.LVL3)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.BuenL)
        Me.Controls.Add(Me.Made2)
        Me.Controls.Add(Me.Ijihi2)
        Me.Controls.Add(Me.Kakuhi2)
        Me.Controls.Add(Me.LVL2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.KouteiL)
        Me.Controls.Add(Me.Made1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Ijihi1)
        Me.Controls.Add(Me.Kakuhi1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LVL1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SyukuL)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Sisetu"
        Me.Text = "学校施设扩张"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents SyukuL As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LVL1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Kakuhi1 As System.Windows.Forms.Label
    Friend WithEvents Ijihi1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Made1 As System.Windows.Forms.Label
    Friend WithEvents Made2 As System.Windows.Forms.Label
    Friend WithEvents Ijihi2 As System.Windows.Forms.Label
    Friend WithEvents Kakuhi2 As System.Windows.Forms.Label
    Friend WithEvents LVL2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents KouteiL As System.Windows.Forms.Label
    Friend WithEvents Made3 As System.Windows.Forms.Label
    Friend WithEvents Ijihi3 As System.Windows.Forms.Label
    Friend WithEvents Kakuhi3 As System.Windows.Forms.Label
    Friend WithEvents LVL3 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents BuenL As System.Windows.Forms.Label
    Friend WithEvents Made4 As System.Windows.Forms.Label
    Friend WithEvents Ijihi4 As System.Windows.Forms.Label
    Friend WithEvents Kakuhi4 As System.Windows.Forms.Label
    Friend WithEvents LVL4 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents MaenL As System.Windows.Forms.Label
    Friend WithEvents Made5 As System.Windows.Forms.Label
    Friend WithEvents Ijihi5 As System.Windows.Forms.Label
    Friend WithEvents Kakuhi5 As System.Windows.Forms.Label
    Friend WithEvents LVL5 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents MomeiL As System.Windows.Forms.Label
    Friend WithEvents Made6 As System.Windows.Forms.Label
    Friend WithEvents Ijihi6 As System.Windows.Forms.Label
    Friend WithEvents Kakuhi6 As System.Windows.Forms.Label
    Friend WithEvents LVL6 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents BukenL As System.Windows.Forms.Label
    Friend WithEvents Made7 As System.Windows.Forms.Label
    Friend WithEvents Ijihi7 As System.Windows.Forms.Label
    Friend WithEvents Kakuhi7 As System.Windows.Forms.Label
    Friend WithEvents LVL7 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents MakenL As System.Windows.Forms.Label
    Friend WithEvents Made8 As System.Windows.Forms.Label
    Friend WithEvents Ijihi8 As System.Windows.Forms.Label
    Friend WithEvents Kakuhi8 As System.Windows.Forms.Label
    Friend WithEvents LVL8 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents ImuL As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ZSikin As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
End Class
