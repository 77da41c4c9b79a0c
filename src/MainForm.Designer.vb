<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents syutugeki As System.Windows.Forms.Label
    Friend WithEvents Jinji As System.Windows.Forms.Label
    Friend WithEvents Gakko As System.Windows.Forms.Label
    Friend WithEvents Gaiko As System.Windows.Forms.Label
    Friend WithEvents Save As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuPanel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SubMenu5 As System.Windows.Forms.Label
    Friend WithEvents SubMenu4 As System.Windows.Forms.Label
    Friend WithEvents SubMenu3 As System.Windows.Forms.Label
    Friend WithEvents SubMenu2 As System.Windows.Forms.Label
    Friend WithEvents SubMenu1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents help As System.Windows.Forms.TextBox
    Friend WithEvents MenuPanel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tuki As System.Windows.Forms.Label
    Friend WithEvents Nen As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents SikinLabel As System.Windows.Forms.Label
    Friend WithEvents Ijihi As System.Windows.Forms.Label
    Friend WithEvents Meisei As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Busouhyou As System.Windows.Forms.Label
    Friend WithEvents Majyutuhyou As System.Windows.Forms.Label
    Friend WithEvents Gakuhyou As System.Windows.Forms.Label
    Friend WithEvents WakuMax As System.Windows.Forms.Label
    Friend WithEvents Waku As System.Windows.Forms.Label
    Friend WithEvents Ninmu As System.Windows.Forms.Label
    Friend WithEvents Taiki As System.Windows.Forms.Label
    Friend WithEvents Gakusei As System.Windows.Forms.Label
    Friend WithEvents KuniL As System.Windows.Forms.Label
    Friend WithEvents Sinkou As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Ryugakutyu As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Ukeire As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MidiSC As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents Honin As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Dim Btn As Label
    Dim Rnd As New Random
    Dim FileName As String = FolderName & BGMName
End Class
