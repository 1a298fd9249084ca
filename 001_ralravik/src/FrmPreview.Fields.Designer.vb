Partial Class FrmPreview
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnClose As Button
    Friend WithEvents ImgPhoto As PictureBox
    Friend WithEvents gbTextDraw As GroupBox
    Friend WithEvents lblFilePath As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnFit As Button
    Friend WithEvents btnZoom As Button
    Friend WithEvents btnSmall As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents gbLine As GroupBox
    Friend WithEvents gbStyle As GroupBox
    Friend WithEvents btnChoku As RadioButton
    Friend WithEvents btnCor As RadioButton
    Friend WithEvents btn5 As RadioButton
    Friend WithEvents btn4 As RadioButton
    Friend WithEvents btn3 As RadioButton
    Friend WithEvents btn2 As RadioButton
    Friend WithEvents btn1 As RadioButton
    Friend WithEvents btnEl As RadioButton
    Friend WithEvents btnFree As RadioButton
    Friend WithEvents btnText As RadioButton
    Friend WithEvents btnYa As RadioButton
    Friend WithEvents btnEn As RadioButton
    Friend WithEvents btnKaku As RadioButton
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents StatusStrip As StatusStrip
    Friend WithEvents StLabel As ToolStripStatusLabel
    Friend WithEvents ImgDraw As PictureBox
    Friend WithEvents ColorBox As PictureBox
    Friend WithEvents btnEnFill As RadioButton
    Friend WithEvents btnKakuFill As RadioButton
    Friend WithEvents btnUndo As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents btnColorP As RadioButton
    Friend WithEvents gbSm As GroupBox
    Friend WithEvents rdbSmOFF As RadioButton
    Friend WithEvents rdbSmON As RadioButton
    Friend WithEvents gbPalette As GroupBox
    Friend WithEvents gbDraw As GroupBox
End Class
