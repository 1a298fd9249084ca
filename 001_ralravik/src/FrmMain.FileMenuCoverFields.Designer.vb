Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnDel2 As System.Windows.Forms.Button
    Friend WithEvents BtnView2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnText3 As System.Windows.Forms.Button
    Friend WithEvents BtnTurn3 As System.Windows.Forms.Button
    Friend WithEvents BtnDel3 As System.Windows.Forms.Button
    Friend WithEvents BtnView3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label

    Friend WithEvents Mnu_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_NewSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_CoverP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_MainP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_End As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Setup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_AutoNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_Regist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L_KouNo As System.Windows.Forms.Label
    Friend WithEvents PctMame1 As System.Windows.Forms.PictureBox
    Friend WithEvents PctMame2 As System.Windows.Forms.PictureBox
    Friend WithEvents PctMame3 As System.Windows.Forms.PictureBox
    Friend WithEvents L_Kouki As System.Windows.Forms.Label
    Friend WithEvents L_KouAdd As System.Windows.Forms.Label
    Friend WithEvents L_KouKasyo As System.Windows.Forms.Label
    Friend WithEvents L_KouName As System.Windows.Forms.Label
    Friend WithEvents TxtKou As System.Windows.Forms.TextBox
    Friend WithEvents TxtNoYear As System.Windows.Forms.TextBox
    Friend WithEvents TxtPlace As System.Windows.Forms.TextBox
    Friend WithEvents TxtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtCoName As System.Windows.Forms.TextBox
    Friend WithEvents TxtDate2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMonth2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYear2 As System.Windows.Forms.TextBox
End Class
