Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbKeiNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents btnShien3 As System.Windows.Forms.Button
    Friend WithEvents cmbShisetsuCode1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtShisetsuName1 As System.Windows.Forms.TextBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents cmbShisetsuSoku1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents btnShisetsuDEL1 As System.Windows.Forms.Button
    Friend WithEvents btnShisetsuADD1 As System.Windows.Forms.Button
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents cmbShisetsuNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_BuCall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bu_Name1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bu_Name2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bu_Name3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bu_Name4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bu_Name5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbSizeB As System.Windows.Forms.GroupBox
    Friend WithEvents RdoImageBL As System.Windows.Forms.RadioButton
    Friend WithEvents RdoImageBM As System.Windows.Forms.RadioButton
    Friend WithEvents RdoImageBS As System.Windows.Forms.RadioButton
    Friend WithEvents pnlBoard As System.Windows.Forms.Panel
    Friend WithEvents btnPhotoB As System.Windows.Forms.RadioButton
    Friend WithEvents btnPhoto As System.Windows.Forms.RadioButton
    Friend WithEvents txtHtanlbl As Label
    Friend WithEvents txtHtan As TextBox
    Friend WithEvents lblZahyo1 As Label
    Friend WithEvents lblIdo1 As Label
    Friend WithEvents lblZahyo As Label
    Friend WithEvents lblIdo As Label
    Friend WithEvents cmbBIMCIM As ComboBox
    Friend WithEvents L_BIMCIM As Label
    Friend WithEvents cmbICON As ComboBox
    Friend WithEvents L_ICON As Label
    Friend WithEvents cmbBIMCIM_G As ComboBox
    Friend WithEvents L_BIMCIM_G As Label
    Friend WithEvents cmbICON_G As ComboBox
    Friend WithEvents L_ICON_G As Label
    Friend WithEvents L_Tanto As Label
    Friend WithEvents txtTanto As TextBox
End Class
