<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Enjyo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Nyuko = New System.Windows.Forms.Label
        Me.Yyuko = New System.Windows.Forms.Label
        Me.Ryuko = New System.Windows.Forms.Label
        Me.Syuko = New System.Windows.Forms.Label
        Me.Myuko = New System.Windows.Forms.Label
        Me.Mmeisei = New System.Windows.Forms.Label
        Me.Smeisei = New System.Windows.Forms.Label
        Me.Rmeisei = New System.Windows.Forms.Label
        Me.Ymeisei = New System.Windows.Forms.Label
        Me.Nmeisei = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Mgakuhyou = New System.Windows.Forms.Label
        Me.Sgakuhyou = New System.Windows.Forms.Label
        Me.Rgakuhyou = New System.Windows.Forms.Label
        Me.Ygakuhyou = New System.Windows.Forms.Label
        Me.Ngakuhyou = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Ryosyo = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.ZSikin = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.EnjyoK = New System.Windows.Forms.Label
        Me.Nenjyo = New System.Windows.Forms.CheckBox
        Me.Yenjyo = New System.Windows.Forms.CheckBox
        Me.Renjyo = New System.Windows.Forms.CheckBox
        Me.Senjyo = New System.Windows.Forms.CheckBox
        Me.Menjyo = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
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
        Me.Label21.TabIndex = 74
        Me.Label21.Text = "请确认受助国家的名字和金额"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(52, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 23)
        Me.Label4.TabIndex = 78
        Me.Label4.Text = "人間国"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(52, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 23)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "妖精国"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(52, 226)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 23)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "竜人国"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(52, 278)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 23)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "神龙国"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(52, 330)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 23)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "魔人国"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(145, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 23)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "友好度"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(587, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 23)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "援助必要金额"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nyuko
        '
        Me.Nyuko.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nyuko.ForeColor = System.Drawing.Color.White
        Me.Nyuko.Location = New System.Drawing.Point(173, 122)
        Me.Nyuko.Name = "Nyuko"
        Me.Nyuko.Size = New System.Drawing.Size(56, 23)
        Me.Nyuko.TabIndex = 86
        Me.Nyuko.Text = "0"
        Me.Nyuko.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Yyuko
        '
        Me.Yyuko.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Yyuko.ForeColor = System.Drawing.Color.White
        Me.Yyuko.Location = New System.Drawing.Point(173, 174)
        Me.Yyuko.Name = "Yyuko"
        Me.Yyuko.Size = New System.Drawing.Size(56, 23)
        Me.Yyuko.TabIndex = 88
        Me.Yyuko.Text = "0"
        Me.Yyuko.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ryuko
        '
        Me.Ryuko.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryuko.ForeColor = System.Drawing.Color.White
        Me.Ryuko.Location = New System.Drawing.Point(173, 226)
        Me.Ryuko.Name = "Ryuko"
        Me.Ryuko.Size = New System.Drawing.Size(56, 23)
        Me.Ryuko.TabIndex = 90
        Me.Ryuko.Text = "0"
        Me.Ryuko.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Syuko
        '
        Me.Syuko.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Syuko.ForeColor = System.Drawing.Color.White
        Me.Syuko.Location = New System.Drawing.Point(173, 278)
        Me.Syuko.Name = "Syuko"
        Me.Syuko.Size = New System.Drawing.Size(56, 23)
        Me.Syuko.TabIndex = 92
        Me.Syuko.Text = "0"
        Me.Syuko.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Myuko
        '
        Me.Myuko.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Myuko.ForeColor = System.Drawing.Color.White
        Me.Myuko.Location = New System.Drawing.Point(173, 330)
        Me.Myuko.Name = "Myuko"
        Me.Myuko.Size = New System.Drawing.Size(56, 23)
        Me.Myuko.TabIndex = 94
        Me.Myuko.Text = "0"
        Me.Myuko.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mmeisei
        '
        Me.Mmeisei.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mmeisei.ForeColor = System.Drawing.Color.White
        Me.Mmeisei.Location = New System.Drawing.Point(276, 330)
        Me.Mmeisei.Name = "Mmeisei"
        Me.Mmeisei.Size = New System.Drawing.Size(108, 23)
        Me.Mmeisei.TabIndex = 100
        Me.Mmeisei.Text = "0"
        Me.Mmeisei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Smeisei
        '
        Me.Smeisei.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Smeisei.ForeColor = System.Drawing.Color.White
        Me.Smeisei.Location = New System.Drawing.Point(276, 278)
        Me.Smeisei.Name = "Smeisei"
        Me.Smeisei.Size = New System.Drawing.Size(108, 23)
        Me.Smeisei.TabIndex = 99
        Me.Smeisei.Text = "0"
        Me.Smeisei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rmeisei
        '
        Me.Rmeisei.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rmeisei.ForeColor = System.Drawing.Color.White
        Me.Rmeisei.Location = New System.Drawing.Point(276, 226)
        Me.Rmeisei.Name = "Rmeisei"
        Me.Rmeisei.Size = New System.Drawing.Size(108, 23)
        Me.Rmeisei.TabIndex = 98
        Me.Rmeisei.Text = "0"
        Me.Rmeisei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ymeisei
        '
        Me.Ymeisei.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ymeisei.ForeColor = System.Drawing.Color.White
        Me.Ymeisei.Location = New System.Drawing.Point(276, 174)
        Me.Ymeisei.Name = "Ymeisei"
        Me.Ymeisei.Size = New System.Drawing.Size(108, 23)
        Me.Ymeisei.TabIndex = 97
        Me.Ymeisei.Text = "0"
        Me.Ymeisei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Nmeisei
        '
        Me.Nmeisei.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nmeisei.ForeColor = System.Drawing.Color.White
        Me.Nmeisei.Location = New System.Drawing.Point(276, 122)
        Me.Nmeisei.Name = "Nmeisei"
        Me.Nmeisei.Size = New System.Drawing.Size(108, 23)
        Me.Nmeisei.TabIndex = 96
        Me.Nmeisei.Text = "0"
        Me.Nmeisei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(276, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(108, 23)
        Me.Label24.TabIndex = 95
        Me.Label24.Text = "名声"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mgakuhyou
        '
        Me.Mgakuhyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mgakuhyou.ForeColor = System.Drawing.Color.White
        Me.Mgakuhyou.Location = New System.Drawing.Point(421, 330)
        Me.Mgakuhyou.Name = "Mgakuhyou"
        Me.Mgakuhyou.Size = New System.Drawing.Size(108, 23)
        Me.Mgakuhyou.TabIndex = 106
        Me.Mgakuhyou.Text = "0"
        Me.Mgakuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sgakuhyou
        '
        Me.Sgakuhyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sgakuhyou.ForeColor = System.Drawing.Color.White
        Me.Sgakuhyou.Location = New System.Drawing.Point(421, 278)
        Me.Sgakuhyou.Name = "Sgakuhyou"
        Me.Sgakuhyou.Size = New System.Drawing.Size(108, 23)
        Me.Sgakuhyou.TabIndex = 105
        Me.Sgakuhyou.Text = "0"
        Me.Sgakuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rgakuhyou
        '
        Me.Rgakuhyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rgakuhyou.ForeColor = System.Drawing.Color.White
        Me.Rgakuhyou.Location = New System.Drawing.Point(421, 226)
        Me.Rgakuhyou.Name = "Rgakuhyou"
        Me.Rgakuhyou.Size = New System.Drawing.Size(108, 23)
        Me.Rgakuhyou.TabIndex = 104
        Me.Rgakuhyou.Text = "0"
        Me.Rgakuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ygakuhyou
        '
        Me.Ygakuhyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ygakuhyou.ForeColor = System.Drawing.Color.White
        Me.Ygakuhyou.Location = New System.Drawing.Point(421, 174)
        Me.Ygakuhyou.Name = "Ygakuhyou"
        Me.Ygakuhyou.Size = New System.Drawing.Size(108, 23)
        Me.Ygakuhyou.TabIndex = 103
        Me.Ygakuhyou.Text = "0"
        Me.Ygakuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ngakuhyou
        '
        Me.Ngakuhyou.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ngakuhyou.ForeColor = System.Drawing.Color.White
        Me.Ngakuhyou.Location = New System.Drawing.Point(421, 122)
        Me.Ngakuhyou.Name = "Ngakuhyou"
        Me.Ngakuhyou.Size = New System.Drawing.Size(108, 23)
        Me.Ngakuhyou.TabIndex = 102
        Me.Ngakuhyou.Text = "0"
        Me.Ngakuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(421, 80)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(111, 23)
        Me.Label30.TabIndex = 101
        Me.Label30.Text = "学校评価"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(365, 384)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 23)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "援助金总计"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(565, 445)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 5)
        Me.Label53.TabIndex = 144
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(576, 462)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(166, 39)
        Me.Ryosyo.TabIndex = 147
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(748, 446)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 70)
        Me.Label55.TabIndex = 146
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(565, 445)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(5, 70)
        Me.Label56.TabIndex = 145
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(565, 513)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 5)
        Me.Label57.TabIndex = 143
        '
        'ZSikin
        '
        Me.ZSikin.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ZSikin.ForeColor = System.Drawing.Color.White
        Me.ZSikin.Location = New System.Drawing.Point(210, 471)
        Me.ZSikin.Name = "ZSikin"
        Me.ZSikin.Size = New System.Drawing.Size(213, 23)
        Me.ZSikin.TabIndex = 149
        Me.ZSikin.Text = "0"
        Me.ZSikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(52, 471)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(152, 23)
        Me.Label59.TabIndex = 148
        Me.Label59.Text = "现在的资金"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EnjyoK
        '
        Me.EnjyoK.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EnjyoK.ForeColor = System.Drawing.Color.White
        Me.EnjyoK.Location = New System.Drawing.Point(504, 384)
        Me.EnjyoK.Name = "EnjyoK"
        Me.EnjyoK.Size = New System.Drawing.Size(213, 23)
        Me.EnjyoK.TabIndex = 150
        Me.EnjyoK.Text = "0"
        Me.EnjyoK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Nenjyo
        '
        Me.Nenjyo.AutoSize = True
        Me.Nenjyo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nenjyo.ForeColor = System.Drawing.Color.White
        Me.Nenjyo.Location = New System.Drawing.Point(591, 122)
        Me.Nenjyo.Name = "Nenjyo"
        Me.Nenjyo.Size = New System.Drawing.Size(38, 23)
        Me.Nenjyo.TabIndex = 151
        Me.Nenjyo.Text = "0"
        Me.Nenjyo.UseVisualStyleBackColor = True
        '
        'Yenjyo
        '
        Me.Yenjyo.AutoSize = True
        Me.Yenjyo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Yenjyo.ForeColor = System.Drawing.Color.White
        Me.Yenjyo.Location = New System.Drawing.Point(591, 177)
        Me.Yenjyo.Name = "Yenjyo"
        Me.Yenjyo.Size = New System.Drawing.Size(38, 23)
        Me.Yenjyo.TabIndex = 152
        Me.Yenjyo.Text = "0"
        Me.Yenjyo.UseVisualStyleBackColor = True
        '
        'Renjyo
        '
        Me.Renjyo.AutoSize = True
        Me.Renjyo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Renjyo.ForeColor = System.Drawing.Color.White
        Me.Renjyo.Location = New System.Drawing.Point(591, 229)
        Me.Renjyo.Name = "Renjyo"
        Me.Renjyo.Size = New System.Drawing.Size(38, 23)
        Me.Renjyo.TabIndex = 153
        Me.Renjyo.Text = "0"
        Me.Renjyo.UseVisualStyleBackColor = True
        '
        'Senjyo
        '
        Me.Senjyo.AutoSize = True
        Me.Senjyo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Senjyo.ForeColor = System.Drawing.Color.White
        Me.Senjyo.Location = New System.Drawing.Point(591, 281)
        Me.Senjyo.Name = "Senjyo"
        Me.Senjyo.Size = New System.Drawing.Size(38, 23)
        Me.Senjyo.TabIndex = 154
        Me.Senjyo.Text = "0"
        Me.Senjyo.UseVisualStyleBackColor = True
        '
        'Menjyo
        '
        Me.Menjyo.AutoSize = True
        Me.Menjyo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Menjyo.ForeColor = System.Drawing.Color.White
        Me.Menjyo.Location = New System.Drawing.Point(591, 333)
        Me.Menjyo.Name = "Menjyo"
        Me.Menjyo.Size = New System.Drawing.Size(38, 23)
        Me.Menjyo.TabIndex = 155
        Me.Menjyo.Text = "0"
        Me.Menjyo.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(12, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(768, 23)
        Me.Label9.TabIndex = 156
        Me.Label9.Text = "（援助金会因有好度的而发生变化）"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MidiTimer
        '
        '
        'Enjyo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Menjyo)
        Me.Controls.Add(Me.Senjyo)
        Me.Controls.Add(Me.Renjyo)
        Me.Controls.Add(Me.Yenjyo)
        Me.Controls.Add(Me.Nenjyo)
        Me.Controls.Add(Me.EnjyoK)
        Me.Controls.Add(Me.ZSikin)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Mgakuhyou)
        Me.Controls.Add(Me.Sgakuhyou)
        Me.Controls.Add(Me.Rgakuhyou)
        Me.Controls.Add(Me.Ygakuhyou)
        Me.Controls.Add(Me.Ngakuhyou)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Mmeisei)
        Me.Controls.Add(Me.Smeisei)
        Me.Controls.Add(Me.Rmeisei)
        Me.Controls.Add(Me.Ymeisei)
        Me.Controls.Add(Me.Nmeisei)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Myuko)
        Me.Controls.Add(Me.Syuko)
        Me.Controls.Add(Me.Ryuko)
        Me.Controls.Add(Me.Yyuko)
        Me.Controls.Add(Me.Nyuko)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Enjyo"
        Me.Text = "援助金检讨"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Nyuko As System.Windows.Forms.Label
    Friend WithEvents Yyuko As System.Windows.Forms.Label
    Friend WithEvents Ryuko As System.Windows.Forms.Label
    Friend WithEvents Syuko As System.Windows.Forms.Label
    Friend WithEvents Myuko As System.Windows.Forms.Label
    Friend WithEvents Mmeisei As System.Windows.Forms.Label
    Friend WithEvents Smeisei As System.Windows.Forms.Label
    Friend WithEvents Rmeisei As System.Windows.Forms.Label
    Friend WithEvents Ymeisei As System.Windows.Forms.Label
    Friend WithEvents Nmeisei As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Mgakuhyou As System.Windows.Forms.Label
    Friend WithEvents Sgakuhyou As System.Windows.Forms.Label
    Friend WithEvents Rgakuhyou As System.Windows.Forms.Label
    Friend WithEvents Ygakuhyou As System.Windows.Forms.Label
    Friend WithEvents Ngakuhyou As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ZSikin As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents EnjyoK As System.Windows.Forms.Label
    Friend WithEvents Nenjyo As System.Windows.Forms.CheckBox
    Friend WithEvents Yenjyo As System.Windows.Forms.CheckBox
    Friend WithEvents Renjyo As System.Windows.Forms.CheckBox
    Friend WithEvents Senjyo As System.Windows.Forms.CheckBox
    Friend WithEvents Menjyo As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
End Class
