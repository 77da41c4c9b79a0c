<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Intai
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
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Ryosyo = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Modoru = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.MidiTimer = New System.Windows.Forms.Timer(Me.components)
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
        Me.Label4 = New System.Windows.Forms.Label
        Me.help = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(768, 23)
        Me.Label21.TabIndex = 76
        Me.Label21.Text = "请从下表选择要通告战力外的勇者（解雇）"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(32, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(622, 57)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "战力外通告的勇者是不会回来的，请注意。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "另外，战力外通告不健康的勇者的话名声会下降。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "已被任命为辅助部队和教师的勇者，请解除后再通知"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ryosyo
        '
        Me.Ryosyo.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ryosyo.ForeColor = System.Drawing.Color.White
        Me.Ryosyo.Location = New System.Drawing.Point(637, 188)
        Me.Ryosyo.Name = "Ryosyo"
        Me.Ryosyo.Size = New System.Drawing.Size(139, 39)
        Me.Ryosyo.TabIndex = 132
        Me.Ryosyo.Text = "了承"
        Me.Ryosyo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(628, 169)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(157, 5)
        Me.Label18.TabIndex = 128
        '
        'Modoru
        '
        Me.Modoru.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Modoru.ForeColor = System.Drawing.Color.White
        Me.Modoru.Location = New System.Drawing.Point(637, 254)
        Me.Modoru.Name = "Modoru"
        Me.Modoru.Size = New System.Drawing.Size(139, 39)
        Me.Modoru.TabIndex = 131
        Me.Modoru.Text = "返回"
        Me.Modoru.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(782, 169)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(5, 137)
        Me.Label20.TabIndex = 130
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(628, 172)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(5, 137)
        Me.Label22.TabIndex = 129
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(630, 304)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(157, 5)
        Me.Label23.TabIndex = 127
        '
        'MidiTimer
        '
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
        Me.Clist.Location = New System.Drawing.Point(0, 328)
        Me.Clist.Name = "Clist"
        Me.Clist.ShowGroups = False
        Me.Clist.Size = New System.Drawing.Size(792, 238)
        Me.Clist.TabIndex = 207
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 300)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(597, 16)
        Me.Label4.TabIndex = 208
        Me.Label4.Text = "把项目按照升序、降序排列。Ctrl +点击可以选择多人"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'help
        '
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.help.Location = New System.Drawing.Point(36, 109)
        Me.help.Multiline = True
        Me.help.Name = "help"
        Me.help.ReadOnly = True
        Me.help.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.help.Size = New System.Drawing.Size(568, 184)
        Me.help.TabIndex = 209
        Me.help.Text = "从下面的列表选择勇者，这里表示备注"
        '
        'Intai
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.help)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Clist)
        Me.Controls.Add(Me.Ryosyo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Modoru)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label21)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Intai"
        Me.Text = "战力外通告"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Ryosyo As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Modoru As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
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
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
End Class
