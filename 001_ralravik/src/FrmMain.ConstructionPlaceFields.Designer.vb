Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstAdr As System.Windows.Forms.ListView
    Friend WithEvents chCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents L_K2 As System.Windows.Forms.Label
    Friend WithEvents L_K4 As System.Windows.Forms.Label
    Friend WithEvents txtKounai As System.Windows.Forms.TextBox
    Friend WithEvents dtpEdDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSoku As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSuiNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbKendo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSuiDel As System.Windows.Forms.Button
    Friend WithEvents cmbSuiADD As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtRosen As System.Windows.Forms.TextBox
    Friend WithEvents lstWayC As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstKasen As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstSoku As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSokuDel As System.Windows.Forms.Button
    Friend WithEvents btnSokuADD As System.Windows.Forms.Button
    Friend WithEvents btnWayCDel As System.Windows.Forms.Button
    Friend WithEvents btnWayCADD As System.Windows.Forms.Button
    Friend WithEvents btnKasenDel As System.Windows.Forms.Button
    Friend WithEvents btnKasenADD As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lstKyori As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNon As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
End Class
