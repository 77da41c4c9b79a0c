Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    '-----------------------戦況
    Dim TS As Long '全体の実数
    ''' <summary>
    ''' Dim at class level makes TS, TB and TM Private, and each starts at 0. Integer division with
    ''' a backslash by a TB or TM of 0 throws DivideByZeroException, while a slash gives Infinity or
    ''' NaN instead. Any ratio built on these needs a zero check first.
    ''' </summary>
    Dim TB As Long '全体の部隊数
    Dim TM As Long '全体の目標数
    '-----------------------
End Class
