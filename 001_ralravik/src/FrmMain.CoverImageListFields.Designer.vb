Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtDate1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMonth1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYear1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents TxtCom As System.Windows.Forms.TextBox
    Friend WithEvents LblPage As System.Windows.Forms.Label
    Friend WithEvents L_Sekou As System.Windows.Forms.Label
    Friend WithEvents L_Nendo As System.Windows.Forms.Label
    Friend WithEvents L_Nengo1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents L_Nengo3 As System.Windows.Forms.Label
    Friend WithEvents L_Nengo2 As System.Windows.Forms.Label
    Friend WithEvents L_Shun As System.Windows.Forms.Label
    Friend WithEvents L_Chaku As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents BtnTop As System.Windows.Forms.Button
    Friend WithEvents BtnPageDel As System.Windows.Forms.Button
    Friend WithEvents BtnLayout As System.Windows.Forms.Button
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents Mnu_PDFSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TolPDFSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtImage As System.Windows.Forms.Label
    Friend WithEvents LstFile As System.Windows.Forms.ListView
    Friend WithEvents TxtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents BtnPreview As System.Windows.Forms.Button
    Friend WithEvents BtnImage3 As System.Windows.Forms.Button
    Friend WithEvents BtnImage2 As System.Windows.Forms.Button
    Friend WithEvents BtnImage1 As System.Windows.Forms.Button
    Friend WithEvents BtnFolder As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RdoImageL As System.Windows.Forms.RadioButton
    Friend WithEvents RdoImageM As System.Windows.Forms.RadioButton
    Friend WithEvents RdoImageS As System.Windows.Forms.RadioButton
    Friend WithEvents RdoImageN As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblD_Title As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtNendo As System.Windows.Forms.TextBox

End Class
