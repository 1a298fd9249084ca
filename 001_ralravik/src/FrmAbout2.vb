''' <summary>
''' SS 版のバージョン情報。FrmAbout の BASIC 版レイアウトと同じで、ライセンス表示は無い。
''' </summary>
Public Class FrmAbout2

    Private Sub FrmAbout2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing or unreadable image file is caught and ignored, so the form still opens, only
        ' without its background picture.
        Try
            Dim fs As New IO.FileStream(Application.StartupPath & "\Title8.pn_", IO.FileMode.Open, IO.FileAccess.Read)
            Me.BackgroundImage = Image.FromStream(fs)
            fs.Close()
        Catch ex As Exception
        End Try
        Me.Text = Reflection.Assembly.GetExecutingAssembly().GetName().Name & "のﾊﾞｰｼﾞｮﾝ情報"
        ' The label's own text serves as the format string, so its placeholders {0}, {1} and {2}
        ' receive major, minor and build; version 2.1.7 fills them with 2, 1 and 7.
        Me.LblVersion.Text = String.Format(Me.LblVersion.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start("https://itextpdf.com/ja")
    End Sub

    ''' <summary>
    ''' A click on the form or either label closes the dialog.
    ''' </summary>
    Private Sub FrmAbout2_Click(sender As Object, e As EventArgs) Handles Me.Click, LblVersion.Click, Label5.Click
        Me.Close()
    End Sub
End Class
