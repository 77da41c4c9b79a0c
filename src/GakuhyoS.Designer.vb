<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GakuhyoS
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
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Mkinri = New System.Windows.Forms.Label
        Me.Skinri = New System.Windows.Forms.Label
        Me.Rkinri = New System.Windows.Forms.Label
        Me.Ykinri = New System.Windows.Forms.Label
        Me.Nkinri = New System.Windows.Forms.Label
        Me.Mkinjitu = New System.Windows.Forms.Label
        Me.Skinjitu = New System.Windows.Forms.Label
        Me.Rkinjitu = New System.Windows.Forms.Label
        Me.Ykinjitu = New System.Windows.Forms.Label
        Me.Nkinjitu = New System.Windows.Forms.Label
        Me.Mmari = New System.Windows.Forms.Label
        Me.Smari = New System.Windows.Forms.Label
        Me.Rmari = New System.Windows.Forms.Label
        Me.Ymari = New System.Windows.Forms.Label
        Me.NMari = New System.Windows.Forms.Label
        Me.Mmajitu = New System.Windows.Forms.Label
        Me.Smajitu = New System.Windows.Forms.Label
        Me.Rmajitu = New System.Windows.Forms.Label
        Me.Ymajitu = New System.Windows.Forms.Label
        Me.Nmajitu = New System.Windows.Forms.Label
        Me.Mtan = New System.Windows.Forms.Label
        Me.Stan = New System.Windows.Forms.Label
        Me.Rtan = New System.Windows.Forms.Label
        Me.Ytan = New System.Windows.Forms.Label
        Me.Ntan = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Kakunin = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label9 = New System.Windows.Forms.Label
        Me.GHK5 = New System.Windows.Forms.Label
        Me.GHK4 = New System.Windows.Forms.Label
        Me.GHK3 = New System.Windows.Forms.Label
        Me.GHK2 = New System.Windows.Forms.Label
        Me.GHK1 = New System.Windows.Forms.Label
        Me.GH5 = New System.Windows.Forms.Label
        Me.GH4 = New System.Windows.Forms.Label
        Me.GH3 = New System.Windows.Forms.Label
        Me.GH2 = New System.Windows.Forms.Label
        Me.GH1 = New System.Windows.Forms.Label
        Me.GR5 = New System.Windows.Forms.Label
        Me.GR4 = New System.Windows.Forms.Label
        Me.GR3 = New System.Windows.Forms.Label
        Me.GR2 = New System.Windows.Forms.Label
        Me.GR1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(768, 23)
        Me.Label21.TabIndex = 75
        Me.Label21.Text = "各国学校的详细评价一览"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(28, 319)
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
        Me.Label3.Location = New System.Drawing.Point(28, 267)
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
        Me.Label2.Location = New System.Drawing.Point(28, 215)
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
        Me.Label1.Location = New System.Drawing.Point(28, 163)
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
        Me.Label4.Location = New System.Drawing.Point(28, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 23)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "人間国"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(370, 69)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(114, 23)
        Me.Label30.TabIndex = 105
        Me.Label30.Text = "魔术理论"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(250, 69)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(114, 23)
        Me.Label24.TabIndex = 104
        Me.Label24.Text = "近接实战"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(490, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 23)
        Me.Label7.TabIndex = 103
        Me.Label7.Text = "魔术实战"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(130, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 23)
        Me.Label6.TabIndex = 102
        Me.Label6.Text = "近接理论"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(610, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 23)
        Me.Label8.TabIndex = 106
        Me.Label8.Text = "迷宫探索学"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mkinri
        '
        Me.Mkinri.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkinri.ForeColor = System.Drawing.Color.White
        Me.Mkinri.Location = New System.Drawing.Point(136, 319)
        Me.Mkinri.Name = "Mkinri"
        Me.Mkinri.Size = New System.Drawing.Size(108, 23)
        Me.Mkinri.TabIndex = 111
        Me.Mkinri.Text = "0"
        Me.Mkinri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Skinri
        '
        Me.Skinri.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Skinri.ForeColor = System.Drawing.Color.White
        Me.Skinri.Location = New System.Drawing.Point(136, 267)
        Me.Skinri.Name = "Skinri"
        Me.Skinri.Size = New System.Drawing.Size(108, 23)
        Me.Skinri.TabIndex = 110
        Me.Skinri.Text = "0"
        Me.Skinri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rkinri
        '
        Me.Rkinri.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rkinri.ForeColor = System.Drawing.Color.White
        Me.Rkinri.Location = New System.Drawing.Point(136, 215)
        Me.Rkinri.Name = "Rkinri"
        Me.Rkinri.Size = New System.Drawing.Size(108, 23)
        Me.Rkinri.TabIndex = 109
        Me.Rkinri.Text = "0"
        Me.Rkinri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ykinri
        '
        Me.Ykinri.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ykinri.ForeColor = System.Drawing.Color.White
        Me.Ykinri.Location = New System.Drawing.Point(136, 163)
        Me.Ykinri.Name = "Ykinri"
        Me.Ykinri.Size = New System.Drawing.Size(108, 23)
        Me.Ykinri.TabIndex = 108
        Me.Ykinri.Text = "0"
        Me.Ykinri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Nkinri
        '
        Me.Nkinri.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nkinri.ForeColor = System.Drawing.Color.White
        Me.Nkinri.Location = New System.Drawing.Point(136, 111)
        Me.Nkinri.Name = "Nkinri"
        Me.Nkinri.Size = New System.Drawing.Size(108, 23)
        Me.Nkinri.TabIndex = 107
        Me.Nkinri.Text = "0"
        Me.Nkinri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mkinjitu
        '
        Me.Mkinjitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mkinjitu.ForeColor = System.Drawing.Color.White
        Me.Mkinjitu.Location = New System.Drawing.Point(256, 319)
        Me.Mkinjitu.Name = "Mkinjitu"
        Me.Mkinjitu.Size = New System.Drawing.Size(108, 23)
        Me.Mkinjitu.TabIndex = 116
        Me.Mkinjitu.Text = "0"
        Me.Mkinjitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Skinjitu
        '
        Me.Skinjitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Skinjitu.ForeColor = System.Drawing.Color.White
        Me.Skinjitu.Location = New System.Drawing.Point(256, 267)
        Me.Skinjitu.Name = "Skinjitu"
        Me.Skinjitu.Size = New System.Drawing.Size(108, 23)
        Me.Skinjitu.TabIndex = 115
        Me.Skinjitu.Text = "0"
        Me.Skinjitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rkinjitu
        '
        Me.Rkinjitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rkinjitu.ForeColor = System.Drawing.Color.White
        Me.Rkinjitu.Location = New System.Drawing.Point(256, 215)
        Me.Rkinjitu.Name = "Rkinjitu"
        Me.Rkinjitu.Size = New System.Drawing.Size(108, 23)
        Me.Rkinjitu.TabIndex = 114
        Me.Rkinjitu.Text = "0"
        Me.Rkinjitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ykinjitu
        '
        Me.Ykinjitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ykinjitu.ForeColor = System.Drawing.Color.White
        Me.Ykinjitu.Location = New System.Drawing.Point(256, 163)
        Me.Ykinjitu.Name = "Ykinjitu"
        Me.Ykinjitu.Size = New System.Drawing.Size(108, 23)
        Me.Ykinjitu.TabIndex = 113
        Me.Ykinjitu.Text = "0"
        Me.Ykinjitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Nkinjitu
        '
        Me.Nkinjitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nkinjitu.ForeColor = System.Drawing.Color.White
        Me.Nkinjitu.Location = New System.Drawing.Point(256, 111)
        Me.Nkinjitu.Name = "Nkinjitu"
        Me.Nkinjitu.Size = New System.Drawing.Size(108, 23)
        Me.Nkinjitu.TabIndex = 112
        Me.Nkinjitu.Text = "0"
        Me.Nkinjitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mmari
        '
        Me.Mmari.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mmari.ForeColor = System.Drawing.Color.White
        Me.Mmari.Location = New System.Drawing.Point(376, 319)
        Me.Mmari.Name = "Mmari"
        Me.Mmari.Size = New System.Drawing.Size(108, 23)
        Me.Mmari.TabIndex = 121
        Me.Mmari.Text = "0"
        Me.Mmari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Smari
        '
        Me.Smari.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Smari.ForeColor = System.Drawing.Color.White
        Me.Smari.Location = New System.Drawing.Point(376, 267)
        Me.Smari.Name = "Smari"
        Me.Smari.Size = New System.Drawing.Size(108, 23)
        Me.Smari.TabIndex = 120
        Me.Smari.Text = "0"
        Me.Smari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rmari
        '
        Me.Rmari.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rmari.ForeColor = System.Drawing.Color.White
        Me.Rmari.Location = New System.Drawing.Point(376, 215)
        Me.Rmari.Name = "Rmari"
        Me.Rmari.Size = New System.Drawing.Size(108, 23)
        Me.Rmari.TabIndex = 119
        Me.Rmari.Text = "0"
        Me.Rmari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ymari
        '
        Me.Ymari.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ymari.ForeColor = System.Drawing.Color.White
        Me.Ymari.Location = New System.Drawing.Point(376, 163)
        Me.Ymari.Name = "Ymari"
        Me.Ymari.Size = New System.Drawing.Size(108, 23)
        Me.Ymari.TabIndex = 118
        Me.Ymari.Text = "0"
        Me.Ymari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NMari
        '
        Me.NMari.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NMari.ForeColor = System.Drawing.Color.White
        Me.NMari.Location = New System.Drawing.Point(376, 111)
        Me.NMari.Name = "NMari"
        Me.NMari.Size = New System.Drawing.Size(108, 23)
        Me.NMari.TabIndex = 117
        Me.NMari.Text = "0"
        Me.NMari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mmajitu
        '
        Me.Mmajitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mmajitu.ForeColor = System.Drawing.Color.White
        Me.Mmajitu.Location = New System.Drawing.Point(496, 319)
        Me.Mmajitu.Name = "Mmajitu"
        Me.Mmajitu.Size = New System.Drawing.Size(108, 23)
        Me.Mmajitu.TabIndex = 126
        Me.Mmajitu.Text = "0"
        Me.Mmajitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Smajitu
        '
        Me.Smajitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Smajitu.ForeColor = System.Drawing.Color.White
        Me.Smajitu.Location = New System.Drawing.Point(496, 267)
        Me.Smajitu.Name = "Smajitu"
        Me.Smajitu.Size = New System.Drawing.Size(108, 23)
        Me.Smajitu.TabIndex = 125
        Me.Smajitu.Text = "0"
        Me.Smajitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rmajitu
        '
        Me.Rmajitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rmajitu.ForeColor = System.Drawing.Color.White
        Me.Rmajitu.Location = New System.Drawing.Point(496, 215)
        Me.Rmajitu.Name = "Rmajitu"
        Me.Rmajitu.Size = New System.Drawing.Size(108, 23)
        Me.Rmajitu.TabIndex = 124
        Me.Rmajitu.Text = "0"
        Me.Rmajitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ymajitu
        '
        Me.Ymajitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ymajitu.ForeColor = System.Drawing.Color.White
        Me.Ymajitu.Location = New System.Drawing.Point(496, 163)
        Me.Ymajitu.Name = "Ymajitu"
        Me.Ymajitu.Size = New System.Drawing.Size(108, 23)
        Me.Ymajitu.TabIndex = 123
        Me.Ymajitu.Text = "0"
        Me.Ymajitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Nmajitu
        '
        Me.Nmajitu.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nmajitu.ForeColor = System.Drawing.Color.White
        Me.Nmajitu.Location = New System.Drawing.Point(496, 111)
        Me.Nmajitu.Name = "Nmajitu"
        Me.Nmajitu.Size = New System.Drawing.Size(108, 23)
        Me.Nmajitu.TabIndex = 122
        Me.Nmajitu.Text = "0"
        Me.Nmajitu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mtan
        '
        Me.Mtan.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mtan.ForeColor = System.Drawing.Color.White
        Me.Mtan.Location = New System.Drawing.Point(632, 319)
        Me.Mtan.Name = "Mtan"
        Me.Mtan.Size = New System.Drawing.Size(108, 23)
        Me.Mtan.TabIndex = 131
        Me.Mtan.Text = "0"
        Me.Mtan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Stan
        '
        Me.Stan.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Stan.ForeColor = System.Drawing.Color.White
        Me.Stan.Location = New System.Drawing.Point(632, 267)
        Me.Stan.Name = "Stan"
        Me.Stan.Size = New System.Drawing.Size(108, 23)
        Me.Stan.TabIndex = 130
        Me.Stan.Text = "0"
        Me.Stan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rtan
        '
        Me.Rtan.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rtan.ForeColor = System.Drawing.Color.White
        Me.Rtan.Location = New System.Drawing.Point(632, 215)
        Me.Rtan.Name = "Rtan"
        Me.Rtan.Size = New System.Drawing.Size(108, 23)
        Me.Rtan.TabIndex = 129
        Me.Rtan.Text = "0"
        Me.Rtan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ytan
        '
        Me.Ytan.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ytan.ForeColor = System.Drawing.Color.White
        Me.Ytan.Location = New System.Drawing.Point(632, 163)
        Me.Ytan.Name = "Ytan"
        Me.Ytan.Size = New System.Drawing.Size(108, 23)
        Me.Ytan.TabIndex = 128
        Me.Ytan.Text = "0"
        Me.Ytan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ntan
        '
        Me.Ntan.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ntan.ForeColor = System.Drawing.Color.White
        Me.Ntan.Location = New System.Drawing.Point(632, 111)
        Me.Ntan.Name = "Ntan"
        Me.Ntan.Size = New System.Drawing.Size(108, 23)
        Me.Ntan.TabIndex = 127
        Me.Ntan.Text = "0"
        Me.Ntan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(563, 474)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 5)
        Me.Label53.TabIndex = 149
        '
        'Kakunin
        '
        Me.Kakunin.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kakunin.ForeColor = System.Drawing.Color.White
        Me.Kakunin.Location = New System.Drawing.Point(574, 491)
        Me.Kakunin.Name = "Kakunin"
        Me.Kakunin.Size = New System.Drawing.Size(166, 39)
        Me.Kakunin.TabIndex = 152
        Me.Kakunin.Text = "核实"
        Me.Kakunin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(746, 475)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 70)
        Me.Label55.TabIndex = 151
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(563, 474)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(5, 70)
        Me.Label56.TabIndex = 150
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(563, 542)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 5)
        Me.Label57.TabIndex = 148
        '
        'MidiTimer
        '
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(12, 365)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(768, 23)
        Me.Label9.TabIndex = 153
        Me.Label9.Text = "学校评価格付"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GHK5
        '
        Me.GHK5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHK5.ForeColor = System.Drawing.Color.White
        Me.GHK5.Location = New System.Drawing.Point(28, 515)
        Me.GHK5.Name = "GHK5"
        Me.GHK5.Size = New System.Drawing.Size(84, 23)
        Me.GHK5.TabIndex = 158
        Me.GHK5.Text = "魔人国"
        Me.GHK5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GHK4
        '
        Me.GHK4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHK4.ForeColor = System.Drawing.Color.White
        Me.GHK4.Location = New System.Drawing.Point(28, 487)
        Me.GHK4.Name = "GHK4"
        Me.GHK4.Size = New System.Drawing.Size(84, 23)
        Me.GHK4.TabIndex = 157
        Me.GHK4.Text = "神龙国"
        Me.GHK4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GHK3
        '
        Me.GHK3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHK3.ForeColor = System.Drawing.Color.White
        Me.GHK3.Location = New System.Drawing.Point(28, 459)
        Me.GHK3.Name = "GHK3"
        Me.GHK3.Size = New System.Drawing.Size(84, 23)
        Me.GHK3.TabIndex = 156
        Me.GHK3.Text = "竜人国"
        Me.GHK3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GHK2
        '
        Me.GHK2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHK2.ForeColor = System.Drawing.Color.White
        Me.GHK2.Location = New System.Drawing.Point(28, 431)
        Me.GHK2.Name = "GHK2"
        Me.GHK2.Size = New System.Drawing.Size(84, 23)
        Me.GHK2.TabIndex = 155
        Me.GHK2.Text = "妖精国"
        Me.GHK2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GHK1
        '
        Me.GHK1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GHK1.ForeColor = System.Drawing.Color.White
        Me.GHK1.Location = New System.Drawing.Point(28, 403)
        Me.GHK1.Name = "GHK1"
        Me.GHK1.Size = New System.Drawing.Size(84, 23)
        Me.GHK1.TabIndex = 154
        Me.GHK1.Text = "人間国"
        Me.GHK1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GH5
        '
        Me.GH5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GH5.ForeColor = System.Drawing.Color.White
        Me.GH5.Location = New System.Drawing.Point(130, 515)
        Me.GH5.Name = "GH5"
        Me.GH5.Size = New System.Drawing.Size(183, 23)
        Me.GH5.TabIndex = 163
        Me.GH5.Text = "0"
        Me.GH5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GH4
        '
        Me.GH4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GH4.ForeColor = System.Drawing.Color.White
        Me.GH4.Location = New System.Drawing.Point(130, 487)
        Me.GH4.Name = "GH4"
        Me.GH4.Size = New System.Drawing.Size(183, 23)
        Me.GH4.TabIndex = 162
        Me.GH4.Text = "0"
        Me.GH4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GH3
        '
        Me.GH3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GH3.ForeColor = System.Drawing.Color.White
        Me.GH3.Location = New System.Drawing.Point(130, 459)
        Me.GH3.Name = "GH3"
        Me.GH3.Size = New System.Drawing.Size(183, 23)
        Me.GH3.TabIndex = 161
        Me.GH3.Text = "0"
        Me.GH3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GH2
        '
        Me.GH2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GH2.ForeColor = System.Drawing.Color.White
        Me.GH2.Location = New System.Drawing.Point(130, 431)
        Me.GH2.Name = "GH2"
        Me.GH2.Size = New System.Drawing.Size(183, 23)
        Me.GH2.TabIndex = 160
        Me.GH2.Text = "0"
        Me.GH2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GH1
        '
        Me.GH1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GH1.ForeColor = System.Drawing.Color.White
        Me.GH1.Location = New System.Drawing.Point(130, 403)
        Me.GH1.Name = "GH1"
        Me.GH1.Size = New System.Drawing.Size(183, 23)
        Me.GH1.TabIndex = 159
        Me.GH1.Text = "0"
        Me.GH1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GR5
        '
        Me.GR5.AutoSize = True
        Me.GR5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GR5.ForeColor = System.Drawing.Color.White
        Me.GR5.Location = New System.Drawing.Point(319, 515)
        Me.GR5.Name = "GR5"
        Me.GR5.Size = New System.Drawing.Size(82, 24)
        Me.GR5.TabIndex = 168
        Me.GR5.Text = "最下位"
        Me.GR5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GR4
        '
        Me.GR4.AutoSize = True
        Me.GR4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GR4.ForeColor = System.Drawing.Color.White
        Me.GR4.Location = New System.Drawing.Point(319, 487)
        Me.GR4.Name = "GR4"
        Me.GR4.Size = New System.Drawing.Size(58, 24)
        Me.GR4.TabIndex = 167
        Me.GR4.Text = "四位"
        Me.GR4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GR3
        '
        Me.GR3.AutoSize = True
        Me.GR3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GR3.ForeColor = System.Drawing.Color.White
        Me.GR3.Location = New System.Drawing.Point(319, 459)
        Me.GR3.Name = "GR3"
        Me.GR3.Size = New System.Drawing.Size(58, 24)
        Me.GR3.TabIndex = 166
        Me.GR3.Text = "三位"
        Me.GR3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GR2
        '
        Me.GR2.AutoSize = True
        Me.GR2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GR2.ForeColor = System.Drawing.Color.White
        Me.GR2.Location = New System.Drawing.Point(319, 431)
        Me.GR2.Name = "GR2"
        Me.GR2.Size = New System.Drawing.Size(58, 24)
        Me.GR2.TabIndex = 165
        Me.GR2.Text = "二位"
        Me.GR2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GR1
        '
        Me.GR1.AutoSize = True
        Me.GR1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GR1.ForeColor = System.Drawing.Color.White
        Me.GR1.Location = New System.Drawing.Point(319, 403)
        Me.GR1.Name = "GR1"
        Me.GR1.Size = New System.Drawing.Size(212, 24)
        Me.GR1.TabIndex = 164
        Me.GR1.Text = "最优秀的勇者学校"
        Me.GR1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GakuhyoS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.GR5)
        Me.Controls.Add(Me.GR4)
        Me.Controls.Add(Me.GR3)
        Me.Controls.Add(Me.GR2)
        Me.Controls.Add(Me.GR1)
        Me.Controls.Add(Me.GH5)
        Me.Controls.Add(Me.GH4)
        Me.Controls.Add(Me.GH3)
        Me.Controls.Add(Me.GH2)
        Me.Controls.Add(Me.GH1)
        Me.Controls.Add(Me.GHK5)
        Me.Controls.Add(Me.GHK4)
        Me.Controls.Add(Me.GHK3)
        Me.Controls.Add(Me.GHK2)
        Me.Controls.Add(Me.GHK1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Kakunin)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Mtan)
        Me.Controls.Add(Me.Stan)
        Me.Controls.Add(Me.Rtan)
        Me.Controls.Add(Me.Ytan)
        Me.Controls.Add(Me.Ntan)
        Me.Controls.Add(Me.Mmajitu)
        Me.Controls.Add(Me.Smajitu)
        Me.Controls.Add(Me.Rmajitu)
        Me.Controls.Add(Me.Ymajitu)
        Me.Controls.Add(Me.Nmajitu)
        Me.Controls.Add(Me.Mmari)
        Me.Controls.Add(Me.Smari)
        Me.Controls.Add(Me.Rmari)
        Me.Controls.Add(Me.Ymari)
        Me.Controls.Add(Me.NMari)
        Me.Controls.Add(Me.Mkinjitu)
        Me.Controls.Add(Me.Skinjitu)
        Me.Controls.Add(Me.Rkinjitu)
        Me.Controls.Add(Me.Ykinjitu)
        Me.Controls.Add(Me.Nkinjitu)
        Me.Controls.Add(Me.Mkinri)
        Me.Controls.Add(Me.Skinri)
        Me.Controls.Add(Me.Rkinri)
        Me.Controls.Add(Me.Ykinri)
        Me.Controls.Add(Me.Nkinri)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label24)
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
        Me.Name = "GakuhyoS"
        Me.Text = "学校评価详细"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        Global.ldr.ResourceLoader.load_resources(Me)
    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Mkinri As System.Windows.Forms.Label
    Friend WithEvents Skinri As System.Windows.Forms.Label
    Friend WithEvents Rkinri As System.Windows.Forms.Label
    Friend WithEvents Ykinri As System.Windows.Forms.Label
    Friend WithEvents Nkinri As System.Windows.Forms.Label
    Friend WithEvents Mkinjitu As System.Windows.Forms.Label
    Friend WithEvents Skinjitu As System.Windows.Forms.Label
    Friend WithEvents Rkinjitu As System.Windows.Forms.Label
    Friend WithEvents Ykinjitu As System.Windows.Forms.Label
    Friend WithEvents Nkinjitu As System.Windows.Forms.Label
    Friend WithEvents Mmari As System.Windows.Forms.Label
    Friend WithEvents Smari As System.Windows.Forms.Label
    Friend WithEvents Rmari As System.Windows.Forms.Label
    Friend WithEvents Ymari As System.Windows.Forms.Label
    Friend WithEvents NMari As System.Windows.Forms.Label
    Friend WithEvents Mmajitu As System.Windows.Forms.Label
    Friend WithEvents Smajitu As System.Windows.Forms.Label
    Friend WithEvents Rmajitu As System.Windows.Forms.Label
    Friend WithEvents Ymajitu As System.Windows.Forms.Label
    Friend WithEvents Nmajitu As System.Windows.Forms.Label
    Friend WithEvents Mtan As System.Windows.Forms.Label
    Friend WithEvents Stan As System.Windows.Forms.Label
    Friend WithEvents Rtan As System.Windows.Forms.Label
    Friend WithEvents Ytan As System.Windows.Forms.Label
    Friend WithEvents Ntan As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Kakunin As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GHK5 As System.Windows.Forms.Label
    Friend WithEvents GHK4 As System.Windows.Forms.Label
    Friend WithEvents GHK3 As System.Windows.Forms.Label
    Friend WithEvents GHK2 As System.Windows.Forms.Label
    Friend WithEvents GHK1 As System.Windows.Forms.Label
    Friend WithEvents GH5 As System.Windows.Forms.Label
    Friend WithEvents GH4 As System.Windows.Forms.Label
    Friend WithEvents GH3 As System.Windows.Forms.Label
    Friend WithEvents GH2 As System.Windows.Forms.Label
    Friend WithEvents GH1 As System.Windows.Forms.Label
    Friend WithEvents GR5 As System.Windows.Forms.Label
    Friend WithEvents GR4 As System.Windows.Forms.Label
    Friend WithEvents GR3 As System.Windows.Forms.Label
    Friend WithEvents GR2 As System.Windows.Forms.Label
    Friend WithEvents GR1 As System.Windows.Forms.Label
End Class
