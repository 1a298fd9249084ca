Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPhotoName2 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Mnu_BSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDown1 As System.Windows.Forms.Button
    Friend WithEvents btnUP1 As System.Windows.Forms.Button
    Friend WithEvents btnDown2 As System.Windows.Forms.Button
    Friend WithEvents btnUP2 As System.Windows.Forms.Button
    Friend WithEvents btnDown3 As System.Windows.Forms.Button
    Friend WithEvents btnUP3 As System.Windows.Forms.Button
    Friend WithEvents RTxtBoxR1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RTxtPhotoTitleR1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RTxtBoxR2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RTxtBoxR3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RTxtPhotoTitleR2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RTxtPhotoTitleR3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RTxtTemp As System.Windows.Forms.RichTextBox
    Friend WithEvents RTxtWord As System.Windows.Forms.RichTextBox
    Friend WithEvents RTxtPhotoTitle As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbFont As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cmbSize As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cmbStyle As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ColorBox As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MenuText As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 単語１ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 単語２ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuText1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuText2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMame As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTan1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTan2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTan3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTan4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTan5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTan6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTan7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTan8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTan9 As System.Windows.Forms.ToolStripMenuItem
End Class
