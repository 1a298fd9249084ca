' 全テストが MdlMain の共有状態を使うため、並列実行しない
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    ''' <summary>
    ''' Runs xdotool, waits for it to exit, and returns its trimmed standard output.
    ''' </summary>
    Private Shared Function Xdo(args As String) As String
        Dim p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim s = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return s.Trim()
    End Function

    ' xdotool の名前検索は日本語の正規表現に合わないので、ralravik の窓の名前を読んで比べる
    Private Shared Function WaitWindow(name As String) As String
        ' Checks every half second for up to 90 seconds and returns "" on timeout.
        Dim limit = Date.Now.AddSeconds(90)
        Do
            ' Window ids come one per line; each visible window's name is matched against a Like
            ' pattern with * wildcards.
            For Each id In Xdo("search --onlyvisible --name ralravik").Split(ChrW(10))
                If id <> "" AndAlso Xdo("getwindowname " & id) Like name Then Return id
            Next
            If Date.Now > limit Then Return ""
            Threading.Thread.Sleep(500)
        Loop
    End Function

    ' 実際に ralravik.exe を起動し、モードメニューで選んだモードの主画面が開くまでを確かめる
    Private Shared Function StartAndChoose(elec As Boolean, ByRef env As String) As String
        ' A new HOME, with XDG_DATA_HOME removed, puts the app's data folder at
        ' HOME/.local/share/WorkPhotoMaker, the same folder that gets setup.ini.
        Dim home = Path.Combine(Path.GetTempPath(), "ralravik_home_" & Guid.NewGuid().ToString("N"))
        env = Path.Combine(home, ".local", "share", "WorkPhotoMaker")
        EnvPath = env
        Directory.CreateDirectory(EnvPath)
        SetupIni_R()    ' 初回起動の関連付けを飛ばす
        ' ralravik.exe is looked up in bin, five folders above the test output folder.
        Dim exe = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "bin", "ralravik.exe"))
        Dim psi As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        psi.EnvironmentVariables("HOME") = home
        psi.EnvironmentVariables.Remove("XDG_DATA_HOME")
        Dim p = Process.Start(psi)
        Try
            Dim menu = WaitWindow("*編集モードメニュー")
            Assert.NotEqual("", menu)
            ' The clicks use coordinates relative to the menu window; only electronic mode clicks
            ' its option first.
            If elec Then Xdo("mousemove --window " & menu & " 40 62 click 1")   ' rbElec
            Xdo("mousemove --window " & menu & " 414 280 click 1")              ' 実行
            Return WaitWindow("*" & If(elec, "電子納品モード", "工事写真モード") & "】 - （無題）")
        Finally
            ' The app is killed even when a wait fails or an assertion throws.
            p.Kill()
        End Try
    End Function

    <Fact>
    Public Sub StartShowsMenuThenPhotoModeWindow()
        Dim env As String = Nothing
        Assert.NotEqual("", StartAndChoose(False, env))
        ' Photo mode creates no XML_Data folder, while electronic mode creates the nested folder
        ' tree.
        Assert.False(Directory.Exists(env & "\XML_Data"))
    End Sub

    <Fact>
    Public Sub ElectronicModeBuildsFolderTree()
        Dim env As String = Nothing
        Assert.NotEqual("", StartAndChoose(True, env))
        Assert.True(Directory.Exists(Path.Combine(env, "XML_Data", "000工事", "000着手前及び完成写真")))
    End Sub

End Class
