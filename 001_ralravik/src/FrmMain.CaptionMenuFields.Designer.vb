Partial Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで必要です。"

    Friend WithEvents MenuTan10 As ToolStripMenuItem
    Friend WithEvents MenuTan11 As ToolStripMenuItem
    Friend WithEvents MenuTan12 As ToolStripMenuItem
    Friend WithEvents MenuTan13 As ToolStripMenuItem
    Friend WithEvents MenuTan14 As ToolStripMenuItem
    Friend WithEvents MenuTan15 As ToolStripMenuItem
    Friend WithEvents MenuTan16 As ToolStripMenuItem
    Friend WithEvents MenuTan17 As ToolStripMenuItem
    Friend WithEvents MenuTan18 As ToolStripMenuItem
    Friend WithEvents MenuTan19 As ToolStripMenuItem
    Friend WithEvents MenuTan20 As ToolStripMenuItem
    Friend WithEvents MenuTan21 As ToolStripMenuItem
    Friend WithEvents MenuTan22 As ToolStripMenuItem
    Friend WithEvents MenuTan23 As ToolStripMenuItem
    Friend WithEvents MenuTan24 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents MenuMameYes As ToolStripMenuItem
    Friend WithEvents MenuMameNo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As ToolStripSeparator
    Friend WithEvents MenuMTurn As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents MenuM0 As ToolStripMenuItem
    Friend WithEvents MenuM90R As ToolStripMenuItem
    Friend WithEvents MenuM90L As ToolStripMenuItem
    Friend WithEvents MenuM180 As ToolStripMenuItem
    Friend WithEvents MenuCut As ToolStripMenuItem
    Friend WithEvents MenuCopy As ToolStripMenuItem
    Friend WithEvents MenuPaste As ToolStripMenuItem
    Friend WithEvents MenuDel As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As ToolStripSeparator
    Friend WithEvents MenuAll As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As ToolStripSeparator
    Friend WithEvents MenuG5 As ToolStripMenuItem
    Friend WithEvents MenuG6 As ToolStripMenuItem
    Friend WithEvents MenuG7 As ToolStripMenuItem
    Friend WithEvents MenuG8 As ToolStripMenuItem
    Friend WithEvents MenuUndo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As ToolStripSeparator
    Friend WithEvents btnPTChange1 As Button
    Friend WithEvents btnPTChange2 As Button
    Friend WithEvents btnPTChange3 As Button
    Friend WithEvents PrtIndexPage As System.Drawing.Printing.PrintDocument
    Friend WithEvents Mnu_IndexP As ToolStripMenuItem
    Friend WithEvents PrtPreviewIndex As PrintPreviewDialog
    Friend WithEvents TolIndexP As ToolStripButton
#End Region
End Class
