''' <summary>
''' Shows the about box: on load it adjusts the layout to the running assembly's name, loads the
''' title image, and fills in the version, stored license key and user name; clicking the form or
''' its labels closes it.
''' </summary>
Public Class FrmAbout

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The license, user and link controls are hidden, and the remaining labels moved, only
        ' when the assembly name does not start with this two-character prefix.
        If Strings.Left(Reflection.Assembly.GetExecutingAssembly().GetName().Name, 2) <> "サク" Then            'BASIC版
            Me.Label2.Location = New Point(490, 190)
            Me.LblVersion.Location = New Point(380, 245)
            Label1.Visible = False
            Label3.Visible = False
            LblUserName.Visible = False
            LblReg.Visible = False
            LinkLabel1.Visible = False
            If DEMO Then lblDemo.Visible = True
            Label5.ForeColor = Color.White
            ' Mono は枠なしの窓を 544x344 にし、中央揃えの LinkLabel は描かない(デザイナーで左揃え)ので、下の2行はその内に収める
            Label5.Location = New Point(2, 314)
            LinkLabel3.Location = New Point(2, 329)
        End If

        Dim fs As IO.FileStream
        If PLUS Then
            fs = New IO.FileStream(Application.StartupPath & "\Title8.pn_", IO.FileMode.Open, IO.FileAccess.Read)
        Else
            fs = New IO.FileStream(Application.StartupPath & "\Title8.pn_", IO.FileMode.Open, IO.FileAccess.Read)
        End If
        ' 24bit の画像のままでは Mono が透明ラベルを描かないので、Bitmap に写してから閉じる
        Me.BackgroundImage = New Bitmap(Image.FromStream(fs))
        fs.Close()
        Me.Text = Reflection.Assembly.GetExecutingAssembly().GetName().Name & "のﾊﾞｰｼﾞｮﾝ情報"
        ' The label's designer text is the format string, so version 8.2.15 fills its placeholders
        ' with 8, 2 and 15.
        Me.LblVersion.Text = String.Format(Me.LblVersion.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)

        ' A missing setting reads back as an empty string, leaving only the label caption.
        RegComp = GetSetting("WorkPhotosys8", "Startup", "RegComp", "")
        Me.LblReg.Text = "ライセンスキー： " & RegComp
        Dim WkName As String = GetSetting("WorkPhotosys8", "Startup", "UserName", "")
        Me.LblUserName.Text = "ユーザー名： " & WkName
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.samplesoft.example/software/")
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start("https://itextpdf.com/ja")

    End Sub

    ''' <summary>
    ''' The link labels are not in this list, so following a link does not close the form.
    ''' </summary>
    Private Sub FrmAbout_Click_1(sender As Object, e As EventArgs) Handles Me.Click, Label2.Click, LblReg.Click, Label3.Click, LblVersion.Click, Label1.Click, LblUserName.Click
        Me.Close()
    End Sub
End Class
