<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbSaveType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbTojiC3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTojiC2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTojiC1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbTojiM3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTojiM2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTojiM1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox

End Class
