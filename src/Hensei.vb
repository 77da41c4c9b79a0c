' Partial Windows form class declaring its event-bound controls and shared fields, with a
' constructor that only calls InitializeComponent and a Dispose override that releases the
' designer component container before disposing the base form.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Hensei
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents SaiC As System.Windows.Forms.CheckBox
    Friend WithEvents HTouroku As System.Windows.Forms.ComboBox
    Friend WithEvents HSave As System.Windows.Forms.Button
    Friend WithEvents HLoad As System.Windows.Forms.Button

    Dim Btn As Label
    Dim PH As New PAVG()
    Dim ID As New NameGet()
    ''' <summary>
    ''' Upper bound 2 gives three elements, indices 0 through 2.
    ''' </summary>
    Public Skill(2) As String
    Public SG As Integer


    Public JoinName As String
    Private Sorter As FileSorter

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            ' Components are released only on explicit disposal and only if the container was ever
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
