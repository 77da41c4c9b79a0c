<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Subhensei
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
        Me.components = New System.ComponentModel.Container()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Kyu2 = New System.Windows.Forms.Label()
        Me.Kyu1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Yuu2 = New System.Windows.Forms.Label()
        Me.Yuu1 = New System.Windows.Forms.Label()
        Me.JyuC = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Ryosyo = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Inomi = New System.Windows.Forms.CheckBox()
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
        Me.Label21.Text = "想编成的辅助部队的勇者请从下面的列表中选择"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(37, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(719, 23)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "救护队组成（有““医疔知识””的技能的勇者两名）"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kyu2
        '
        Me.Kyu2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kyu2.ForeColor = System.Drawing.Color.White
        Me.Kyu2.Location = New System.Drawing.Point(435, 82)
        Me.Kyu2.Name = "Kyu2"
        Me.Kyu2.Size = New System.Drawing.Size(217, 23)
        Me.Kyu2.TabIndex = 130
        Me.Kyu2.Tag = "Henlabel"
        Me.Kyu2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kyu1
        '
        Me.Kyu1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kyu1.ForeColor = System.Drawing.Color.White
        Me.Kyu1.Location = New System.Drawing.Point(67, 82)
        Me.Kyu1.Name = "Kyu1"
        Me.Kyu1.Size = New System.Drawing.Size(217, 23)
        Me.Kyu1.TabIndex = 129
        Me.Kyu1.Tag = "Henlabel"
        Me.Kyu1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(37, 214)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(446, 23)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "游击队编成（二名）"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Yuu2
        '
        Me.Yuu2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Yuu2.ForeColor = System.Drawing.Color.White
        Me.Yuu2.Location = New System.Drawing.Point(435, 250)
        Me.Yuu2.Name = "Yuu2"
        Me.Yuu2.Size = New System.Drawing.Size(217, 23)
        Me.Yuu2.TabIndex = 133
        Me.Yuu2.Tag = "Henlabel"
        Me.Yuu2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Yuu1
        '
        Me.Yuu1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Yuu1.ForeColor = System.Drawing.Color.White
        Me.Yuu1.Location = New System.Drawing.Point(67, 250)
        Me.Yuu1.Name = "Yuu1"
        Me.Yuu1.Size = New System.Drawing.Size(217, 23)
        Me.Yuu1.TabIndex = 132
        Me.Yuu1.Tag = "Henlabel"
        Me.Yuu1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'JyuC
        '
        Me.JyuC.AutoSize = True
        Me.JyuC.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JyuC.ForeColor = System.Drawing.Color.White
        Me.JyuC.Location = New System.Drawing.Point(41, 120)
        Me.JyuC.Name = "JyuC"
        Me.JyuC.Size = New System.Drawing.Size(310, 23)
        Me.JyuC.TabIndex = 140
        Me.JyuC.Text = "有重伤者报告才会出动"
        Me.JyuC.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(579, 354)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 5)
        Me.Label57.TabIndex = 148
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(579, 286)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(5, 70)
        Me.Label56.TabIndex = 150
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(762, 287)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 70)
        Me.Label55.TabIndex = 151
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(590, 305)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(166, 39)
        Me.Ryosyo.TabIndex = 152
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(579, 286)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 5)
        Me.Label53.TabIndex = 149
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(37, 286)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(536, 25)
        Me.Label5.TabIndex = 153
        Me.Label5.Text = "游击队交战中的部队士气70以下才会救援"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MidiTimer
        '
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(379, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 32)
        Me.Label3.TabIndex = 208
        Me.Label3.Text = "把项目按照" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "升序、降序排列"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Inomi
        '
        Me.Inomi.AutoSize = True
        Me.Inomi.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Inomi.ForeColor = System.Drawing.Color.White
        Me.Inomi.Location = New System.Drawing.Point(41, 327)
        Me.Inomi.Name = "Inomi"
        Me.Inomi.Size = New System.Drawing.Size(298, 23)
        Me.Inomi.TabIndex = 210
        Me.Inomi.Text = "仅显示有医疔知识技能的勇者"
        Me.Inomi.UseVisualStyleBackColor = True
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
        Me.Clist.Location = New System.Drawing.Point(0, 372)
        Me.Clist.MultiSelect = False
        Me.Clist.Name = "Clist"
        Me.Clist.ShowGroups = False
        Me.Clist.Size = New System.Drawing.Size(792, 194)
        Me.Clist.TabIndex = 211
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
        'Subhensei
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Clist)
        Me.Controls.Add(Me.Inomi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.JyuC)
        Me.Controls.Add(Me.Yuu2)
        Me.Controls.Add(Me.Yuu1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Kyu2)
        Me.Controls.Add(Me.Kyu1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Subhensei"
        Me.Tag = "Henlabel"
        Me.Text = "补助部队编成"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Kyu2 As System.Windows.Forms.Label
    Friend WithEvents Kyu1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Yuu2 As System.Windows.Forms.Label
    Friend WithEvents Yuu1 As System.Windows.Forms.Label
    Friend WithEvents JyuC As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Inomi As System.Windows.Forms.CheckBox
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
End Class
