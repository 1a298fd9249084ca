''' <summary>
''' ライセンスキー入力。入力をそのまま RegComp とレジストリに保存するだけで、照合は呼び出し側
''' (RegCon / Mnu_Regist_Click) が行う。キャンセルや×では何も保存せず RegComp も変えない。
''' </summary>
Public Class FrmPass

    ''' <summary>
    ''' The placeholder name "未登録" is not copied into the box, so an unregistered user starts with
    ''' the designed default text.
    ''' </summary>
    Private Sub FrmPass_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim WkName As String = GetSetting("WorkPhotosys8", "Startup", "UserName", "")
        If WkName <> "未登録" Then txtUserName.Text = WkName
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' The key is trimmed once, and that same value goes to both RegComp and the registry, so
        ' the two always match.
        RegComp = Trim(txtKey.Text)
        SaveSetting("WorkPhotosys8", "Startup", "RegComp", RegComp)
        SaveSetting("WorkPhotosys8", "Startup", "UserName", Trim(txtUserName.Text))
        Me.Close()
    End Sub
End Class
