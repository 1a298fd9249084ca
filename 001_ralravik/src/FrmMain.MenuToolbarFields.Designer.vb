Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ツールTToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TolNewFile As ToolStripButton
    Friend WithEvents TolOpen As ToolStripButton
    Friend WithEvents TolSave As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TolCoverP As ToolStripButton
    Friend WithEvents TolMainP As ToolStripButton
    Friend WithEvents TolPrint As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents TolSetup As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents TolAutoNo As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents BtnToppage As ToolStripButton
    Friend WithEvents BtnBack10 As ToolStripButton
    Friend WithEvents BtnBackPage As ToolStripButton
    Friend WithEvents BtnNextpage As ToolStripButton
    Friend WithEvents BtnNext10 As ToolStripButton
    Friend WithEvents BtnLastpage As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents TolScreen As ToolStripButton
    Friend WithEvents PctPhoto1 As PictureBox
    Friend WithEvents Bar As StatusStrip
    Friend WithEvents PctPhoto2 As PictureBox
    Friend WithEvents PctPhoto3 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnView1 As Button
    Friend WithEvents BtnDel1 As Button
    Friend WithEvents BtnTurn1 As Button
    Friend WithEvents BtnText1 As Button
    Friend WithEvents TabCon As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents Panel As Panel
    Friend WithEvents Mnu_NewFile As ToolStripMenuItem
    Friend WithEvents Mnu_Open As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents BtnText2 As Button
    Friend WithEvents BtnTurn2 As Button
End Class
