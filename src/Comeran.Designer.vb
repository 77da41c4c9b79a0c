<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Comeran
    Inherits System.Windows.Forms.Form

    'Form оверрайдит dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Интерфейс компонентов (Конструктор форм Windows Forms)
    'не нужно изменять следующую процедуру
    'с помощью Конструктора форм Windows Form.  
    'не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.help = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Modoru = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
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
        Me.CStatus2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.HKiri = New System.Windows.Forms.CheckBox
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
        Me.Label21.Text = "我国现有勇者一览"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(393, 23)
        Me.Label1.TabIndex = 200
        Me.Label1.Text = "相关者帮助"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(16, 70)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.help.Size = New System.Drawing.Size(568, 184)
        Me.help.TabIndex = 199
        Me.help.Text = "在下列菜单选择需要处理的勇者、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "关于他的评论会显示在这里。"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(592, 181)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(188, 5)
        Me.Label53.TabIndex = 202
        '
        'Modoru
        '
        Me.Modoru.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Modoru.ForeColor = System.Drawing.Color.White
        Me.Modoru.Location = New System.Drawing.Point(603, 198)
        Me.Modoru.Name = "Modoru"
        Me.Modoru.Size = New System.Drawing.Size(166, 39)
        Me.Modoru.TabIndex = 205
        Me.Modoru.Text = "返回"
        Me.Modoru.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(775, 182)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 70)
        Me.Label55.TabIndex = 204
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(592, 181)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(5, 70)
        Me.Label56.TabIndex = 203
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(592, 249)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(188, 5)
        Me.Label57.TabIndex = 201
        '
        'Clist
        '
        Me.Clist.BackColor = System.Drawing.Color.Black
        Me.Clist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CNamae, Me.CStatus, Me.CSyu, Me.CKinsetu, Me.CBinsyo, Me.CSyutyu, Me.CMaryoku, Me.CEisyo, Me.CSeisin, Me.CSkill1, Me.CSkill2, Me.CSkill3, Me.CStatus2})
        Me.Clist.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Clist.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Clist.ForeColor = System.Drawing.Color.White
        Me.Clist.FullRowSelect = True
        ListViewGroup1.Header = "ListViewGroup"
        ListViewGroup1.Name = "ListViewGroup1"
        Me.Clist.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1})
        Me.Clist.HideSelection = False
        Me.Clist.LabelWrap = False
        Me.Clist.Location = New System.Drawing.Point(0, 283)
        Me.Clist.MultiSelect = False
        Me.Clist.Name = "Clist"
        Me.Clist.ShowGroups = False
        Me.Clist.Size = New System.Drawing.Size(792, 283)
        Me.Clist.TabIndex = 206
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
        Me.CSyu.DisplayIndex = 3
        Me.CSyu.Text = "种族"
        Me.CSyu.Width = 57
        '
        'CKinsetu
        '
        Me.CKinsetu.DisplayIndex = 4
        Me.CKinsetu.Text = "近接"
        Me.CKinsetu.Width = 44
        '
        'CBinsyo
        '
        Me.CBinsyo.DisplayIndex = 5
        Me.CBinsyo.Text = "敏捷"
        Me.CBinsyo.Width = 44
        '
        'CSyutyu
        '
        Me.CSyutyu.DisplayIndex = 6
        Me.CSyutyu.Text = "集中"
        Me.CSyutyu.Width = 44
        '
        'CMaryoku
        '
        Me.CMaryoku.DisplayIndex = 7
        Me.CMaryoku.Text = "魔力"
        Me.CMaryoku.Width = 44
        '
        'CEisyo
        '
        Me.CEisyo.DisplayIndex = 8
        Me.CEisyo.Text = "咏唱"
        Me.CEisyo.Width = 44
        '
        'CSeisin
        '
        Me.CSeisin.DisplayIndex = 9
        Me.CSeisin.Text = "精神"
        Me.CSeisin.Width = 44
        '
        'CSkill1
        '
        Me.CSkill1.DisplayIndex = 10
        Me.CSkill1.Text = "技能１"
        Me.CSkill1.Width = 64
        '
        'CSkill2
        '
        Me.CSkill2.DisplayIndex = 11
        Me.CSkill2.Text = "技能２"
        Me.CSkill2.Width = 64
        '
        'CSkill3
        '
        Me.CSkill3.DisplayIndex = 12
        Me.CSkill3.Text = "技能３"
        Me.CSkill3.Width = 64
        '
        'CStatus2
        '
        Me.CStatus2.DisplayIndex = 2
        Me.CStatus2.Text = "健康"
        '
        'MidiTimer
        '
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(441, 264)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(339, 16)
        Me.Label2.TabIndex = 207
        Me.Label2.Text = "把项目按照升序、降序排列"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HKiri
        '
        Me.HKiri.AutoSize = True
        Me.HKiri.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HKiri.ForeColor = System.Drawing.Color.White
        Me.HKiri.Location = New System.Drawing.Point(12, 257)
        Me.HKiri.Name = "HKiri"
        Me.HKiri.Size = New System.Drawing.Size(142, 23)
        Me.HKiri.TabIndex = 216
        Me.HKiri.Text = "能力表示切替"
        Me.HKiri.UseVisualStyleBackColor = True
        '
        'Comeran
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.HKiri)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Clist)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Modoru)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Comeran"
        Me.Text = "勇者情报一览"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Modoru As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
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
    Friend WithEvents CStatus2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HKiri As System.Windows.Forms.CheckBox
End Class
