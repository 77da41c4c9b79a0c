<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Kanyu
    Inherits System.Windows.Forms.Form

    Private PH As New PAVG
    ''' <summary>
    ''' Ind starts at zero each time a form instance is constructed.
    ''' </summary>
    Private Ind As Integer = 0


    Private KinNK As Long       '近接能力の平均値
    Private MaNK As Long        '魔力能力の平均値
    Private TanNK As Long       '単体攻撃能力の平均値
    Private SouNK As Long       '範囲攻撃能力の平均値

    ''' <summary>
    ''' LCC is created empty for each form instance, so values collected by one form are not shared
    ''' with another.
    ''' </summary>
    Private LCC As New List(Of Long)


    ''' <summary>
    ''' Sorter has no initializer, so it stays Nothing until it is assigned, and any code that uses
    ''' it must assign it first.
    ''' </summary>
    Private Sorter As FileSorter

    ''' <summary>
    ''' InitializeComponent builds every control and then hands the form to
    ''' ldr.ResourceLoader.load_resources, so nothing may touch the controls before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form release its handle and controls even if disposing the
        ' component container throws.
        Try
            ' Managed components are released only on an explicit Dispose, not on the finalizer
            ' path; components stays Nothing if InitializeComponent never ran.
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
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.W = New System.Windows.Forms.Label
        Me.WM = New System.Windows.Forms.Label
        Me.help = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Ryosyo = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Kanryo = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Clist = New System.Windows.Forms.ListView
        Me.CNamae = New System.Windows.Forms.ColumnHeader
        Me.CStatus = New System.Windows.Forms.ColumnHeader
        Me.CSyu = New System.Windows.Forms.ColumnHeader
        Me.CKinsetu = New System.Windows.Forms.ColumnHeader
        Me.CBinsyo = New System.Windows.Forms.ColumnHeader
        Me.CSyutyu = New System.Windows.Forms.ColumnHeader
        Me.CMaryoku = New System.Windows.Forms.ColumnHeader
        Me.CEisyo = New System.Windows.Forms.ColumnHeader
        Me.CSeisin = New System.Windows.Forms.ColumnHeader
        Me.CSkill1 = New System.Windows.Forms.ColumnHeader
        Me.CSkill2 = New System.Windows.Forms.ColumnHeader
        Me.CSkill3 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(12, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(769, 39)
        Me.Label24.TabIndex = 64
        Me.Label24.Text = "请从下面的勇者列表，选择新勇者·留学生的处理决定"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(36, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 23)
        Me.Label7.TabIndex = 193
        Me.Label7.Text = "现在的勇者档"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(244, 63)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 23)
        Me.Label4.TabIndex = 196
        Me.Label4.Text = "/"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'W
        '
        Me.W.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.W.ForeColor = System.Drawing.Color.White
        Me.W.Location = New System.Drawing.Point(265, 62)
        Me.W.Margin = New System.Windows.Forms.Padding(0)
        Me.W.Name = "W"
        Me.W.Size = New System.Drawing.Size(71, 23)
        Me.W.TabIndex = 195
        Me.W.Text = "30"
        Me.W.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WM
        '
        Me.WM.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WM.ForeColor = System.Drawing.Color.White
        Me.WM.Location = New System.Drawing.Point(194, 62)
        Me.WM.Name = "WM"
        Me.WM.Size = New System.Drawing.Size(55, 23)
        Me.WM.TabIndex = 194
        Me.WM.Text = "50"
        Me.WM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(40, 139)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.Size = New System.Drawing.Size(568, 121)
        Me.help.TabIndex = 197
        Me.help.Text = "在下列菜单选择需要处理的勇者、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "关于他的评论会显示在这里。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & _
            "在菜单上还有勇者留存的情况下选择““完成””的话、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "留存的勇者将被视为不被你认可而处理。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "请注意"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(36, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(393, 23)
        Me.Label1.TabIndex = 198
        Me.Label1.Text = "相关者帮助"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(456, 287)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(139, 39)
        Me.Ryosyo.TabIndex = 204
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(447, 268)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(326, 5)
        Me.Label18.TabIndex = 200
        '
        'Kanryo
        '
        Me.Kanryo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kanryo.ForeColor = System.Drawing.Color.White
        Me.Kanryo.Location = New System.Drawing.Point(615, 287)
        Me.Kanryo.Name = "Kanryo"
        Me.Kanryo.Size = New System.Drawing.Size(147, 39)
        Me.Kanryo.TabIndex = 203
        Me.Kanryo.Text = "完成"
        Me.Kanryo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(768, 268)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(5, 70)
        Me.Label20.TabIndex = 202
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(445, 268)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(5, 70)
        Me.Label22.TabIndex = 201
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(447, 336)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(326, 5)
        Me.Label23.TabIndex = 199
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 306)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(339, 32)
        Me.Label2.TabIndex = 209
        Me.Label2.Text = "把项目按照升序、降序排列。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl +点击可以选择多人" & _
            ""
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Clist.Location = New System.Drawing.Point(0, 344)
        Me.Clist.Name = "Clist"
        Me.Clist.ShowGroups = False
        Me.Clist.Size = New System.Drawing.Size(792, 222)
        Me.Clist.TabIndex = 210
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
        'Kanyu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Clist)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Kanryo)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.W)
        Me.Controls.Add(Me.WM)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label24)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Kanyu"
        Me.Text = "新勇者加入 接受留学生"
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.ResourceLoader.load_resources(Me)

    End Sub
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' W and WM are read as a pair. WM sits left of the "/" in Label4 and W sits right of it, so
    ''' the designer defaults show "50 / 30" beside the current-heroes caption.
    ''' </summary>
    Friend WithEvents W As System.Windows.Forms.Label
    Friend WithEvents WM As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' MidiTimer is built with the components container, so the Dispose override releases it with
    ''' that container. It is never added to Controls.
    ''' </summary>
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    ''' <summary>
    ''' Label18, Label20, Label22 and Label23 are 5-pixel white strips that form the top, right,
    ''' left and bottom edges of a box around Ryosyo and Kanryo, spanning x 445 to 773 and y 268 to
    ''' 341.
    ''' </summary>
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Kanryo As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Clist uses Details view with FullRowSelect and has HideSelection off, so selected rows stay
    ''' highlighted when focus moves elsewhere. Its single group is never shown because ShowGroups
    ''' is False.
    ''' </summary>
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
    ''' <summary>
    ''' Declaration order does not set column order; the list shows columns in the order passed to
    ''' Clist.Columns.AddRange, with Skill1 before Skill2.
    ''' </summary>
    Friend WithEvents CSkill2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSkill1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSkill3 As System.Windows.Forms.ColumnHeader
End Class
