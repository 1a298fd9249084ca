''' <summary>
''' 起動時のスプラッシュ。FrmMain_Load が Show/Refresh し、Opacity を下げてから Close する。
''' その間メッセージループが回らないので、Refresh で描ける背景画像だけにする。
''' SS のときは作るだけで表示しないので、画像は Load で読む。画像が無くても起動は止めない。
''' </summary>
Public Class FrmAboutStart

    Private Sub FrmAboutStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim fs As New IO.FileStream(Application.StartupPath & "\Title8.pn_", IO.FileMode.Open, IO.FileAccess.Read)
            Me.BackgroundImage = Image.FromStream(fs)
            fs.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
