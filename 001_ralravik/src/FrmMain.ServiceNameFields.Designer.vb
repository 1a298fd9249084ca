Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtYobi As TextBox
    Friend WithEvents cmbGyosyu As ComboBox
    Friend WithEvents cmbBunya As ComboBox
    Friend WithEvents btnADDDel As Button
    Friend WithEvents btnAdrADD As Button
    Friend WithEvents btnKouDel As Button
    Friend WithEvents btnKouADD As Button
    Friend WithEvents cmbVerNo As ComboBox
    Friend WithEvents btnShien As Button
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents cmbVerNo1 As ComboBox
    Friend WithEvents btnADDDel1 As Button
    Friend WithEvents btnAdrADD1 As Button
    Friend WithEvents Label69 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents dtpEdDate1 As DateTimePicker
    Friend WithEvents dtpStDate1 As DateTimePicker
    Friend WithEvents Label73 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents lstAdr1 As ListView
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents txtKouGNo As TextBox
    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents txtGName As TextBox
    Friend WithEvents Label78 As Label
    Friend WithEvents txtSCode As TextBox
    Friend WithEvents Label79 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents btnShien1 As Button
    Friend WithEvents btnNon1 As Button
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents txtS_Sec1 As TextBox
    Friend WithEvents txtS_Min1 As TextBox
    Friend WithEvents txtN_Do1 As TextBox
End Class
