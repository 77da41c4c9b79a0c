<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kiroku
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
        Me.Label53 = New System.Windows.Forms.Label
        Me.Ryosyo = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.GetSyozoku = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GetTotyu = New System.Windows.Forms.Label
        Me.GetNyugaku = New System.Windows.Forms.Label
        Me.Getsaisin = New System.Windows.Forms.Label
        Me.SaidaiSikin = New System.Windows.Forms.Label
        Me.SaidaiBuhyou = New System.Windows.Forms.Label
        Me.SaidaiMahyou = New System.Windows.Forms.Label
        Me.GetWins = New System.Windows.Forms.Label
        Me.TrapGet = New System.Windows.Forms.Label
        Me.KeiGet = New System.Windows.Forms.Label
        Me.JyuGet = New System.Windows.Forms.Label
        Me.HunoGet = New System.Windows.Forms.Label
        Me.SeiGet = New System.Windows.Forms.Label
        Me.ZGet = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(592, 486)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 5)
        Me.Label53.TabIndex = 154
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(603, 505)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(166, 39)
        Me.Ryosyo.TabIndex = 157
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(775, 487)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 70)
        Me.Label55.TabIndex = 156
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(592, 486)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(5, 70)
        Me.Label56.TabIndex = 155
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(592, 554)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 5)
        Me.Label57.TabIndex = 153
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 23)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = "到现在为止所属的勇者数"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(768, 23)
        Me.Label21.TabIndex = 159
        Me.Label21.Text = "自己国家的勇者记录"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GetSyozoku
        '
        Me.GetSyozoku.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GetSyozoku.ForeColor = System.Drawing.Color.White
        Me.GetSyozoku.Location = New System.Drawing.Point(268, 54)
        Me.GetSyozoku.Name = "GetSyozoku"
        Me.GetSyozoku.Size = New System.Drawing.Size(278, 23)
        Me.GetSyozoku.TabIndex = 160
        Me.GetSyozoku.Text = "10"
        Me.GetSyozoku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 23)
        Me.Label3.TabIndex = 161
        Me.Label3.Text = "到达的最深阶层"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 299)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 23)
        Me.Label4.TabIndex = 162
        Me.Label4.Text = "战斗胜利回数"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 369)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(261, 23)
        Me.Label5.TabIndex = 163
        Me.Label5.Text = "探索中负轻伤回数"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(12, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(250, 23)
        Me.Label6.TabIndex = 164
        Me.Label6.Text = "勇者学校入学的人数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(12, 509)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 23)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "全灭回数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(12, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(250, 23)
        Me.Label8.TabIndex = 166
        Me.Label8.Text = "探索而加入的勇者数"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(12, 404)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(261, 23)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "探索中受了重伤的次数"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(12, 439)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(305, 23)
        Me.Label10.TabIndex = 168
        Me.Label10.Text = "探索中，战斗不能次数"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(12, 334)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(250, 23)
        Me.Label11.TabIndex = 169
        Me.Label11.Text = "遭遇陷井次数"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(12, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(250, 23)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = "宝箱中获得的最高金额"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(12, 229)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(289, 23)
        Me.Label13.TabIndex = 171
        Me.Label13.Text = "宝箱中获得的评价最高武装"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(12, 264)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(289, 23)
        Me.Label14.TabIndex = 172
        Me.Label14.Text = "宝箱中获得的评价最高魔术"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(12, 474)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(250, 23)
        Me.Label15.TabIndex = 173
        Me.Label15.Text = "精神病发病的次数"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GetTotyu
        '
        Me.GetTotyu.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GetTotyu.ForeColor = System.Drawing.Color.White
        Me.GetTotyu.Location = New System.Drawing.Point(268, 89)
        Me.GetTotyu.Name = "GetTotyu"
        Me.GetTotyu.Size = New System.Drawing.Size(278, 23)
        Me.GetTotyu.TabIndex = 174
        Me.GetTotyu.Text = "0"
        Me.GetTotyu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GetNyugaku
        '
        Me.GetNyugaku.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GetNyugaku.ForeColor = System.Drawing.Color.White
        Me.GetNyugaku.Location = New System.Drawing.Point(268, 124)
        Me.GetNyugaku.Name = "GetNyugaku"
        Me.GetNyugaku.Size = New System.Drawing.Size(278, 23)
        Me.GetNyugaku.TabIndex = 175
        Me.GetNyugaku.Text = "0"
        Me.GetNyugaku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Getsaisin
        '
        Me.Getsaisin.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Getsaisin.ForeColor = System.Drawing.Color.White
        Me.Getsaisin.Location = New System.Drawing.Point(268, 159)
        Me.Getsaisin.Name = "Getsaisin"
        Me.Getsaisin.Size = New System.Drawing.Size(278, 23)
        Me.Getsaisin.TabIndex = 176
        Me.Getsaisin.Text = "1"
        Me.Getsaisin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SaidaiSikin
        '
        Me.SaidaiSikin.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SaidaiSikin.ForeColor = System.Drawing.Color.White
        Me.SaidaiSikin.Location = New System.Drawing.Point(268, 194)
        Me.SaidaiSikin.Name = "SaidaiSikin"
        Me.SaidaiSikin.Size = New System.Drawing.Size(278, 23)
        Me.SaidaiSikin.TabIndex = 177
        Me.SaidaiSikin.Text = "0"
        Me.SaidaiSikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SaidaiBuhyou
        '
        Me.SaidaiBuhyou.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SaidaiBuhyou.ForeColor = System.Drawing.Color.White
        Me.SaidaiBuhyou.Location = New System.Drawing.Point(307, 229)
        Me.SaidaiBuhyou.Name = "SaidaiBuhyou"
        Me.SaidaiBuhyou.Size = New System.Drawing.Size(239, 23)
        Me.SaidaiBuhyou.TabIndex = 178
        Me.SaidaiBuhyou.Text = "0"
        Me.SaidaiBuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SaidaiMahyou
        '
        Me.SaidaiMahyou.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SaidaiMahyou.ForeColor = System.Drawing.Color.White
        Me.SaidaiMahyou.Location = New System.Drawing.Point(307, 264)
        Me.SaidaiMahyou.Name = "SaidaiMahyou"
        Me.SaidaiMahyou.Size = New System.Drawing.Size(239, 23)
        Me.SaidaiMahyou.TabIndex = 179
        Me.SaidaiMahyou.Text = "0"
        Me.SaidaiMahyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GetWins
        '
        Me.GetWins.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GetWins.ForeColor = System.Drawing.Color.White
        Me.GetWins.Location = New System.Drawing.Point(268, 299)
        Me.GetWins.Name = "GetWins"
        Me.GetWins.Size = New System.Drawing.Size(278, 23)
        Me.GetWins.TabIndex = 180
        Me.GetWins.Text = "0"
        Me.GetWins.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TrapGet
        '
        Me.TrapGet.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TrapGet.ForeColor = System.Drawing.Color.White
        Me.TrapGet.Location = New System.Drawing.Point(268, 334)
        Me.TrapGet.Name = "TrapGet"
        Me.TrapGet.Size = New System.Drawing.Size(278, 23)
        Me.TrapGet.TabIndex = 181
        Me.TrapGet.Text = "0"
        Me.TrapGet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KeiGet
        '
        Me.KeiGet.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KeiGet.ForeColor = System.Drawing.Color.White
        Me.KeiGet.Location = New System.Drawing.Point(268, 369)
        Me.KeiGet.Name = "KeiGet"
        Me.KeiGet.Size = New System.Drawing.Size(278, 23)
        Me.KeiGet.TabIndex = 182
        Me.KeiGet.Text = "0"
        Me.KeiGet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'JyuGet
        '
        Me.JyuGet.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JyuGet.ForeColor = System.Drawing.Color.White
        Me.JyuGet.Location = New System.Drawing.Point(268, 404)
        Me.JyuGet.Name = "JyuGet"
        Me.JyuGet.Size = New System.Drawing.Size(278, 23)
        Me.JyuGet.TabIndex = 183
        Me.JyuGet.Text = "0"
        Me.JyuGet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HunoGet
        '
        Me.HunoGet.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HunoGet.ForeColor = System.Drawing.Color.White
        Me.HunoGet.Location = New System.Drawing.Point(323, 439)
        Me.HunoGet.Name = "HunoGet"
        Me.HunoGet.Size = New System.Drawing.Size(223, 23)
        Me.HunoGet.TabIndex = 184
        Me.HunoGet.Text = "0"
        Me.HunoGet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SeiGet
        '
        Me.SeiGet.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SeiGet.ForeColor = System.Drawing.Color.White
        Me.SeiGet.Location = New System.Drawing.Point(268, 474)
        Me.SeiGet.Name = "SeiGet"
        Me.SeiGet.Size = New System.Drawing.Size(278, 23)
        Me.SeiGet.TabIndex = 185
        Me.SeiGet.Text = "0"
        Me.SeiGet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ZGet
        '
        Me.ZGet.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ZGet.ForeColor = System.Drawing.Color.White
        Me.ZGet.Location = New System.Drawing.Point(268, 509)
        Me.ZGet.Name = "ZGet"
        Me.ZGet.Size = New System.Drawing.Size(278, 23)
        Me.ZGet.TabIndex = 186
        Me.ZGet.Text = "0"
        Me.ZGet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(14, 77)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(545, 1)
        Me.Label30.TabIndex = 187
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(14, 112)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(545, 1)
        Me.Label31.TabIndex = 188
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(14, 147)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(545, 1)
        Me.Label32.TabIndex = 189
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(14, 182)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(545, 1)
        Me.Label33.TabIndex = 190
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(14, 216)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(545, 1)
        Me.Label34.TabIndex = 191
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(14, 252)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(545, 1)
        Me.Label35.TabIndex = 192
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(14, 287)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(545, 1)
        Me.Label36.TabIndex = 193
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(14, 322)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(545, 1)
        Me.Label37.TabIndex = 194
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(14, 356)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(545, 1)
        Me.Label38.TabIndex = 195
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(14, 391)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(545, 1)
        Me.Label39.TabIndex = 196
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(14, 427)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(545, 1)
        Me.Label40.TabIndex = 197
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(14, 462)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(545, 1)
        Me.Label41.TabIndex = 198
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(14, 497)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(545, 1)
        Me.Label42.TabIndex = 199
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(14, 532)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(545, 1)
        Me.Label43.TabIndex = 200
        '
        'MidiTimer
        '
        '
        'Kiroku
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ZGet)
        Me.Controls.Add(Me.SeiGet)
        Me.Controls.Add(Me.HunoGet)
        Me.Controls.Add(Me.JyuGet)
        Me.Controls.Add(Me.KeiGet)
        Me.Controls.Add(Me.TrapGet)
        Me.Controls.Add(Me.GetWins)
        Me.Controls.Add(Me.SaidaiMahyou)
        Me.Controls.Add(Me.SaidaiBuhyou)
        Me.Controls.Add(Me.SaidaiSikin)
        Me.Controls.Add(Me.Getsaisin)
        Me.Controls.Add(Me.GetNyugaku)
        Me.Controls.Add(Me.GetTotyu)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GetSyozoku)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Kiroku"
        Me.Text = "勇者记录阅览"
        Me.ResumeLayout(False)
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GetSyozoku As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GetTotyu As System.Windows.Forms.Label
    Friend WithEvents GetNyugaku As System.Windows.Forms.Label
    Friend WithEvents Getsaisin As System.Windows.Forms.Label
    Friend WithEvents SaidaiSikin As System.Windows.Forms.Label
    Friend WithEvents SaidaiBuhyou As System.Windows.Forms.Label
    Friend WithEvents SaidaiMahyou As System.Windows.Forms.Label
    Friend WithEvents GetWins As System.Windows.Forms.Label
    Friend WithEvents TrapGet As System.Windows.Forms.Label
    Friend WithEvents KeiGet As System.Windows.Forms.Label
    Friend WithEvents JyuGet As System.Windows.Forms.Label
    Friend WithEvents HunoGet As System.Windows.Forms.Label
    Friend WithEvents SeiGet As System.Windows.Forms.Label
    Friend WithEvents ZGet As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
End Class
