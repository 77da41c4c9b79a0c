<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ibento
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
        Me.components = New System.ComponentModel.Container()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.help = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Syunyu = New System.Windows.Forms.Label()
        Me.Sisyutu = New System.Windows.Forms.Label()
        Me.Kurikosi = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TanSikin = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TanBuhyou = New System.Windows.Forms.Label()
        Me.TanMahyou = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Ryosyo = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SinyuH = New System.Windows.Forms.Label()
        Me.RyuukeH = New System.Windows.Forms.Label()
        Me.KinKyuH = New System.Windows.Forms.Label()
        Me.SisetuH = New System.Windows.Forms.Label()
        Me.RyuKikanH = New System.Windows.Forms.Label()
        Me.KinKanH = New System.Windows.Forms.Label()
        Me.ZenSikin = New System.Windows.Forms.Label()
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(11, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(769, 39)
        Me.Label24.TabIndex = 63
        Me.Label24.Text = "月末報告。请确认"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(8, 439)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.help.Size = New System.Drawing.Size(568, 121)
        Me.help.TabIndex = 64
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(409, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(152, 23)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "上月资金"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(409, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 23)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "收入"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(409, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 23)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "支出"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(409, 147)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 23)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "下月资金"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(411, 146)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(369, 1)
        Me.Label30.TabIndex = 188
        '
        'Syunyu
        '
        Me.Syunyu.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Syunyu.ForeColor = System.Drawing.Color.White
        Me.Syunyu.Location = New System.Drawing.Point(567, 81)
        Me.Syunyu.Name = "Syunyu"
        Me.Syunyu.Size = New System.Drawing.Size(213, 23)
        Me.Syunyu.TabIndex = 189
        Me.Syunyu.Text = "0"
        Me.Syunyu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sisyutu
        '
        Me.Sisyutu.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sisyutu.ForeColor = System.Drawing.Color.White
        Me.Sisyutu.Location = New System.Drawing.Point(567, 114)
        Me.Sisyutu.Name = "Sisyutu"
        Me.Sisyutu.Size = New System.Drawing.Size(213, 23)
        Me.Sisyutu.TabIndex = 190
        Me.Sisyutu.Text = "0"
        Me.Sisyutu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Kurikosi
        '
        Me.Kurikosi.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kurikosi.ForeColor = System.Drawing.Color.White
        Me.Kurikosi.Location = New System.Drawing.Point(567, 147)
        Me.Kurikosi.Name = "Kurikosi"
        Me.Kurikosi.Size = New System.Drawing.Size(213, 23)
        Me.Kurikosi.TabIndex = 191
        Me.Kurikosi.Text = "0"
        Me.Kurikosi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(32, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 23)
        Me.Label7.TabIndex = 192
        Me.Label7.Text = "探索到的金额"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TanSikin
        '
        Me.TanSikin.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TanSikin.ForeColor = System.Drawing.Color.White
        Me.TanSikin.Location = New System.Drawing.Point(190, 49)
        Me.TanSikin.Name = "TanSikin"
        Me.TanSikin.Size = New System.Drawing.Size(213, 23)
        Me.TanSikin.TabIndex = 193
        Me.TanSikin.Text = "0"
        Me.TanSikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(32, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 194
        Me.Label9.Text = "探索到的武装"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(32, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 23)
        Me.Label10.TabIndex = 195
        Me.Label10.Text = "探索到的魔术"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TanBuhyou
        '
        Me.TanBuhyou.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TanBuhyou.ForeColor = System.Drawing.Color.White
        Me.TanBuhyou.Location = New System.Drawing.Point(190, 81)
        Me.TanBuhyou.Name = "TanBuhyou"
        Me.TanBuhyou.Size = New System.Drawing.Size(213, 23)
        Me.TanBuhyou.TabIndex = 196
        Me.TanBuhyou.Text = "0"
        Me.TanBuhyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TanMahyou
        '
        Me.TanMahyou.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TanMahyou.ForeColor = System.Drawing.Color.White
        Me.TanMahyou.Location = New System.Drawing.Point(190, 113)
        Me.TanMahyou.Name = "TanMahyou"
        Me.TanMahyou.Size = New System.Drawing.Size(213, 23)
        Me.TanMahyou.TabIndex = 197
        Me.TanMahyou.Text = "0"
        Me.TanMahyou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(582, 469)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 5)
        Me.Label53.TabIndex = 199
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(593, 488)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(166, 39)
        Me.Ryosyo.TabIndex = 202
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(765, 470)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 70)
        Me.Label55.TabIndex = 201
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(582, 469)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(5, 70)
        Me.Label56.TabIndex = 200
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(582, 537)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 5)
        Me.Label57.TabIndex = 198
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(12, 413)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(157, 23)
        Me.Label13.TabIndex = 203
        Me.Label13.Text = "其它通知"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SinyuH
        '
        Me.SinyuH.AutoSize = True
        Me.SinyuH.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SinyuH.ForeColor = System.Drawing.Color.White
        Me.SinyuH.Location = New System.Drawing.Point(32, 186)
        Me.SinyuH.Name = "SinyuH"
        Me.SinyuH.Size = New System.Drawing.Size(259, 24)
        Me.SinyuH.TabIndex = 204
        Me.SinyuH.Text = "有新勇者的报告"
        Me.SinyuH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SinyuH.Visible = False
        '
        'RyuukeH
        '
        Me.RyuukeH.AutoSize = True
        Me.RyuukeH.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RyuukeH.ForeColor = System.Drawing.Color.White
        Me.RyuukeH.Location = New System.Drawing.Point(32, 224)
        Me.RyuukeH.Name = "RyuukeH"
        Me.RyuukeH.Size = New System.Drawing.Size(372, 24)
        Me.RyuukeH.TabIndex = 205
        Me.RyuukeH.Text = "有留学接纳请求的报告"
        Me.RyuukeH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RyuukeH.Visible = False
        '
        'KinKyuH
        '
        Me.KinKyuH.AutoSize = True
        Me.KinKyuH.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KinKyuH.ForeColor = System.Drawing.Color.White
        Me.KinKyuH.Location = New System.Drawing.Point(32, 338)
        Me.KinKyuH.Name = "KinKyuH"
        Me.KinKyuH.Size = New System.Drawing.Size(629, 24)
        Me.KinKyuH.TabIndex = 206
        Me.KinKyuH.Text = "有紧急救援请求、救助完毕的报告。详细见通知栏"
        Me.KinKyuH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.KinKyuH.Visible = False
        '
        'SisetuH
        '
        Me.SisetuH.AutoSize = True
        Me.SisetuH.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SisetuH.ForeColor = System.Drawing.Color.White
        Me.SisetuH.Location = New System.Drawing.Point(32, 376)
        Me.SisetuH.Name = "SisetuH"
        Me.SisetuH.Size = New System.Drawing.Size(497, 24)
        Me.SisetuH.TabIndex = 207
        Me.SisetuH.Text = "新设施完成的报告。详细通知栏"
        Me.SisetuH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SisetuH.Visible = False
        '
        'RyuKikanH
        '
        Me.RyuKikanH.AutoSize = True
        Me.RyuKikanH.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RyuKikanH.ForeColor = System.Drawing.Color.White
        Me.RyuKikanH.Location = New System.Drawing.Point(32, 262)
        Me.RyuKikanH.Name = "RyuKikanH"
        Me.RyuKikanH.Size = New System.Drawing.Size(283, 24)
        Me.RyuKikanH.TabIndex = 208
        Me.RyuKikanH.Text = "有留学归来的报告"
        Me.RyuKikanH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RyuKikanH.Visible = False
        '
        'KinKanH
        '
        Me.KinKanH.AutoSize = True
        Me.KinKanH.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KinKanH.ForeColor = System.Drawing.Color.White
        Me.KinKanH.Location = New System.Drawing.Point(32, 300)
        Me.KinKanH.Name = "KinKanH"
        Me.KinKanH.Size = New System.Drawing.Size(521, 24)
        Me.KinKanH.TabIndex = 209
        Me.KinKanH.Text = "有紧急看护相关的报告。详细通知栏"
        Me.KinKanH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.KinKanH.Visible = False
        '
        'ZenSikin
        '
        Me.ZenSikin.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ZenSikin.ForeColor = System.Drawing.Color.White
        Me.ZenSikin.Location = New System.Drawing.Point(567, 48)
        Me.ZenSikin.Name = "ZenSikin"
        Me.ZenSikin.Size = New System.Drawing.Size(213, 23)
        Me.ZenSikin.TabIndex = 210
        Me.ZenSikin.Text = "0"
        Me.ZenSikin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MidiTimer
        '
        '
        'Ibento
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.ZenSikin)
        Me.Controls.Add(Me.KinKanH)
        Me.Controls.Add(Me.RyuKikanH)
        Me.Controls.Add(Me.SisetuH)
        Me.Controls.Add(Me.KinKyuH)
        Me.Controls.Add(Me.RyuukeH)
        Me.Controls.Add(Me.SinyuH)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.TanMahyou)
        Me.Controls.Add(Me.TanBuhyou)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TanSikin)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Kurikosi)
        Me.Controls.Add(Me.Sisyutu)
        Me.Controls.Add(Me.Syunyu)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.Label24)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Ibento"
        Me.Text = "月末报告"
        Me.ResumeLayout(false)
        Me.PerformLayout
        ldr.ResourceLoader.load_resources(Me)

End Sub
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Syunyu As System.Windows.Forms.Label
    Friend WithEvents Sisyutu As System.Windows.Forms.Label
    Friend WithEvents Kurikosi As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TanSikin As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TanBuhyou As System.Windows.Forms.Label
    Friend WithEvents TanMahyou As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SinyuH As System.Windows.Forms.Label
    Friend WithEvents RyuukeH As System.Windows.Forms.Label
    Friend WithEvents KinKyuH As System.Windows.Forms.Label
    Friend WithEvents SisetuH As System.Windows.Forms.Label
    Friend WithEvents RyuKikanH As System.Windows.Forms.Label
    Friend WithEvents KinKanH As System.Windows.Forms.Label
    Friend WithEvents ZenSikin As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
End Class
