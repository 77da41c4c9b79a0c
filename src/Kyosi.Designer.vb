<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kyosi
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
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Sogo1 = New System.Windows.Forms.Label
        Me.Sogo2 = New System.Windows.Forms.Label
        Me.KinriK = New System.Windows.Forms.Label
        Me.KinjiK = New System.Windows.Forms.Label
        Me.MariK = New System.Windows.Forms.Label
        Me.MajiK = New System.Windows.Forms.Label
        Me.TanK = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Ryosyo = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Kaisan = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Jidohen = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.SaiC = New System.Windows.Forms.CheckBox
        Me.Clist = New System.Windows.Forms.ListView
        Me.CNamae = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CStatus = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CSyu = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CKinsetu = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CBinsyo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CSyutyu = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CMaryoku = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CEisyo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CSeisin = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CSkill1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CSkill2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CSkill3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label
        Me.YusenP = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(525, 24)
        Me.Label21.TabIndex = 75
        Me.Label21.Text = "请在菜单中选择想任命为教师的勇者"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(30, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(542, 23)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "总合勇者学（二名まで任命可能）"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(30, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 23)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "近接战斗理论"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(392, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(202, 23)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "近接战斗实技"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(30, 185)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(202, 23)
        Me.Label4.TabIndex = 79
        Me.Label4.Text = "魔术原理.理论"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(392, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(202, 23)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "魔术咏唱实技"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(30, 256)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(202, 23)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "迷宫探索学"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sogo1
        '
        Me.Sogo1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sogo1.ForeColor = System.Drawing.Color.White
        Me.Sogo1.Location = New System.Drawing.Point(54, 81)
        Me.Sogo1.Name = "Sogo1"
        Me.Sogo1.Size = New System.Drawing.Size(217, 23)
        Me.Sogo1.TabIndex = 127
        Me.Sogo1.Tag = "Henlabel"
        Me.Sogo1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sogo2
        '
        Me.Sogo2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Sogo2.ForeColor = System.Drawing.Color.White
        Me.Sogo2.Location = New System.Drawing.Point(422, 81)
        Me.Sogo2.Name = "Sogo2"
        Me.Sogo2.Size = New System.Drawing.Size(217, 23)
        Me.Sogo2.TabIndex = 128
        Me.Sogo2.Tag = "Henlabel"
        Me.Sogo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KinriK
        '
        Me.KinriK.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KinriK.ForeColor = System.Drawing.Color.White
        Me.KinriK.Location = New System.Drawing.Point(54, 152)
        Me.KinriK.Name = "KinriK"
        Me.KinriK.Size = New System.Drawing.Size(217, 23)
        Me.KinriK.TabIndex = 129
        Me.KinriK.Tag = "Henlabel"
        Me.KinriK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KinjiK
        '
        Me.KinjiK.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KinjiK.ForeColor = System.Drawing.Color.White
        Me.KinjiK.Location = New System.Drawing.Point(422, 152)
        Me.KinjiK.Name = "KinjiK"
        Me.KinjiK.Size = New System.Drawing.Size(217, 23)
        Me.KinjiK.TabIndex = 130
        Me.KinjiK.Tag = "Henlabel"
        Me.KinjiK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MariK
        '
        Me.MariK.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MariK.ForeColor = System.Drawing.Color.White
        Me.MariK.Location = New System.Drawing.Point(54, 223)
        Me.MariK.Name = "MariK"
        Me.MariK.Size = New System.Drawing.Size(217, 23)
        Me.MariK.TabIndex = 131
        Me.MariK.Tag = "Henlabel"
        Me.MariK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MajiK
        '
        Me.MajiK.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MajiK.ForeColor = System.Drawing.Color.White
        Me.MajiK.Location = New System.Drawing.Point(422, 223)
        Me.MajiK.Name = "MajiK"
        Me.MajiK.Size = New System.Drawing.Size(217, 23)
        Me.MajiK.TabIndex = 132
        Me.MajiK.Tag = "Henlabel"
        Me.MajiK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TanK
        '
        Me.TanK.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TanK.ForeColor = System.Drawing.Color.White
        Me.TanK.Location = New System.Drawing.Point(54, 292)
        Me.TanK.Name = "TanK"
        Me.TanK.Size = New System.Drawing.Size(217, 23)
        Me.TanK.TabIndex = 133
        Me.TanK.Tag = "Henlabel"
        Me.TanK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(577, 285)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 5)
        Me.Label53.TabIndex = 154
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(588, 304)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(166, 39)
        Me.Ryosyo.TabIndex = 157
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(760, 286)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 70)
        Me.Label55.TabIndex = 156
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(577, 285)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(5, 70)
        Me.Label56.TabIndex = 155
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(577, 353)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 5)
        Me.Label57.TabIndex = 153
        '
        'MidiTimer
        '
        '
        'Kaisan
        '
        Me.Kaisan.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kaisan.ForeColor = System.Drawing.Color.White
        Me.Kaisan.Location = New System.Drawing.Point(461, 323)
        Me.Kaisan.Name = "Kaisan"
        Me.Kaisan.Size = New System.Drawing.Size(99, 23)
        Me.Kaisan.TabIndex = 214
        Me.Kaisan.Text = "全员解除"
        Me.Kaisan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(331, 311)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(240, 5)
        Me.Label34.TabIndex = 210
        '
        'Jidohen
        '
        Me.Jidohen.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Jidohen.ForeColor = System.Drawing.Color.White
        Me.Jidohen.Location = New System.Drawing.Point(340, 323)
        Me.Jidohen.Name = "Jidohen"
        Me.Jidohen.Size = New System.Drawing.Size(99, 23)
        Me.Jidohen.TabIndex = 213
        Me.Jidohen.Text = "自动选択"
        Me.Jidohen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(566, 311)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(5, 47)
        Me.Label36.TabIndex = 212
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(329, 311)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(5, 47)
        Me.Label37.TabIndex = 211
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(331, 353)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(240, 5)
        Me.Label38.TabIndex = 209
        '
        'SaiC
        '
        Me.SaiC.AutoSize = True
        Me.SaiC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SaiC.ForeColor = System.Drawing.Color.White
        Me.SaiC.Location = New System.Drawing.Point(333, 285)
        Me.SaiC.Name = "SaiC"
        Me.SaiC.Size = New System.Drawing.Size(229, 23)
        Me.SaiC.TabIndex = 215
        Me.SaiC.Text = "只显示能力到上限的勇者"
        Me.SaiC.UseVisualStyleBackColor = True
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
        Me.Clist.Location = New System.Drawing.Point(0, 361)
        Me.Clist.MultiSelect = False
        Me.Clist.Name = "Clist"
        Me.Clist.ShowGroups = False
        Me.Clist.Size = New System.Drawing.Size(792, 205)
        Me.Clist.TabIndex = 216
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
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(13, 328)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 217
        Me.Label7.Text = "自动选択优先条目"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YusenP
        '
        Me.YusenP.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YusenP.FormattingEnabled = True
        Me.YusenP.Items.AddRange(New Object() {"总合勇者学", "近接关连", "魔术关连", "迷宫探索学"})
        Me.YusenP.Location = New System.Drawing.Point(155, 325)
        Me.YusenP.Name = "YusenP"
        Me.YusenP.Size = New System.Drawing.Size(168, 24)
        Me.YusenP.TabIndex = 218
        Me.YusenP.Tag = ""
        Me.YusenP.Text = "总合勇者学"
        '
        'Kyosi
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.YusenP)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Clist)
        Me.Controls.Add(Me.SaiC)
        Me.Controls.Add(Me.Kaisan)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Jidohen)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.TanK)
        Me.Controls.Add(Me.MajiK)
        Me.Controls.Add(Me.MariK)
        Me.Controls.Add(Me.KinjiK)
        Me.Controls.Add(Me.KinriK)
        Me.Controls.Add(Me.Sogo2)
        Me.Controls.Add(Me.Sogo1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Kyosi"
        Me.Text = "教师任免"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Sogo1 As System.Windows.Forms.Label
    Friend WithEvents Sogo2 As System.Windows.Forms.Label
    Friend WithEvents KinriK As System.Windows.Forms.Label
    Friend WithEvents KinjiK As System.Windows.Forms.Label
    Friend WithEvents MariK As System.Windows.Forms.Label
    Friend WithEvents MajiK As System.Windows.Forms.Label
    Friend WithEvents TanK As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents Kaisan As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Jidohen As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents SaiC As System.Windows.Forms.CheckBox
    Friend WithEvents Clist As System.Windows.Forms.ListView
    Friend WithEvents CNamae As System.Windows.Forms.ColumnHeader
    Friend WithEvents CStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSyu As System.Windows.Forms.ColumnHeader
    Friend WithEvents CKinsetu As System.Windows.Forms.ColumnHeader
    Friend WithEvents CBinsyo As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSyutyu As System.Windows.Forms.ColumnHeader
    Friend WithEvents CMaryoku As System.Windows.Forms.ColumnHeader
    Friend WithEvents CEisyo As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSeisin As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSkill1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSkill2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSkill3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents YusenP As System.Windows.Forms.ComboBox
End Class
