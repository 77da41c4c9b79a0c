Partial Class danjyon
	Inherits System.Windows.Forms.Form

    Friend WithEvents Bu5SK11 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK10 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK9 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK8 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK7 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK4 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK3 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK6 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK5 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK2 As System.Windows.Forms.Label
    Friend WithEvents Bu5SK1 As System.Windows.Forms.Label
    Friend WithEvents Bu5kaiS As System.Windows.Forms.Label
    Friend WithEvents Bu5helpS As System.Windows.Forms.TextBox
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Bu5StatusS As System.Windows.Forms.Label
    Friend WithEvents Bu5SikiS As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Bu5K1 As System.Windows.Forms.Label
    Friend WithEvents Bu5K2 As System.Windows.Forms.Label
    Friend WithEvents Bu5T2 As System.Windows.Forms.Label
    Friend WithEvents Bu5T1 As System.Windows.Forms.Label
    Friend WithEvents Bu5Z2 As System.Windows.Forms.Label
    Friend WithEvents Bu5Z1 As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents MidiTimer As System.Windows.Forms.Timer
    Friend WithEvents helpT As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MidiSC As System.Windows.Forms.ComboBox
    Friend WithEvents Speed As System.Windows.Forms.GroupBox
    Friend WithEvents Speed1 As System.Windows.Forms.RadioButton
    Friend WithEvents Speed300 As System.Windows.Forms.RadioButton
    Friend WithEvents Speed1000 As System.Windows.Forms.RadioButton
    Friend WithEvents Speed3000 As System.Windows.Forms.RadioButton
End Class
