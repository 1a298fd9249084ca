''' <summary>
''' 保存・読込中の経過表示。呼び出し側が Show の後で Text と P_Bar.Value を設定し Refresh する。
''' エラー時は呼び出し側がキャプションで探して閉じるので、ここでは Text を変えない。
''' </summary>
Public Class FrmAccess

End Class
