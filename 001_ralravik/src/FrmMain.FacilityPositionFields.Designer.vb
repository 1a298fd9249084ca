Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtI_Sec As System.Windows.Forms.TextBox
    Friend WithEvents txtI_Min As System.Windows.Forms.TextBox
    Friend WithEvents txtI_Do As System.Windows.Forms.TextBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents grbDaihyo As System.Windows.Forms.GroupBox
    Friend WithEvents rdbZahyo As System.Windows.Forms.RadioButton
    Friend WithEvents rdbIdo As System.Windows.Forms.RadioButton
    Friend WithEvents grbHeiZahyo As System.Windows.Forms.GroupBox
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents txtZ_Y As System.Windows.Forms.TextBox
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents txtZ_X As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents cmbKeiNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents cmbShisetsuCode As System.Windows.Forms.ComboBox
    Friend WithEvents txtShisetsuName As System.Windows.Forms.TextBox
    Friend WithEvents tpG4 As System.Windows.Forms.TabPage
    Friend WithEvents grbDaihyo1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbZahyo1 As System.Windows.Forms.RadioButton
    Friend WithEvents grbIdoKei1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents txtK_Sec1 As System.Windows.Forms.TextBox
    Friend WithEvents txtK_Min1 As System.Windows.Forms.TextBox
    Friend WithEvents txtK_Do1 As System.Windows.Forms.TextBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents txtI_Sec1 As System.Windows.Forms.TextBox
    Friend WithEvents txtI_Min1 As System.Windows.Forms.TextBox
    Friend WithEvents txtI_Do1 As System.Windows.Forms.TextBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents rdbIdo1 As System.Windows.Forms.RadioButton
    Friend WithEvents grbHeiZahyo1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents txtZ_Y1 As System.Windows.Forms.TextBox
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents txtZ_X1 As System.Windows.Forms.TextBox
    Friend WithEvents Label157 As System.Windows.Forms.Label
End Class
