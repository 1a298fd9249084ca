Imports Microsoft.Win32

Public Class AssociationTests

    ' 002 の関連付けヘルパーを実際に起動し、Mono のレジストリに書かれたキーを確かめる
    <Fact>
    Public Sub HelperRegistersAlbumExtensions()
        ' Deleting the keys first means the wait below can only end on keys this run wrote; False
        ' makes a missing key no error.
        For Each k In {".wpb", ".wpf", "wpb_file", "wpf_file"}
            Registry.ClassesRoot.DeleteSubKeyTree(k, False)
        Next
        ' Climbs from the test output folder to the repository's bin, where the helper is built.
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "bin", "ralravik関連付け.exe")
        Dim p = Process.Start("mono", """" & Path.GetFullPath(exe) & """")
        Try
            ' 最後のメッセージボックスで止まるので、キーが揃うのを待ってから終了させる
            Dim limit = Date.Now.AddSeconds(60)
            ' The loop ends on the last key the asserts need, on the 60 s limit, or when the
            ' helper exits; the asserts below then report whatever is missing.
            Do Until Registry.ClassesRoot.OpenSubKey("wpf_file\DefaultIcon") IsNot Nothing OrElse Date.Now > limit OrElse p.HasExited
                Threading.Thread.Sleep(200)
            Loop
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
        Assert.Equal("wpb_file", Registry.ClassesRoot.OpenSubKey(".wpb").GetValue(""))
        Assert.Equal("wpf_file", Registry.ClassesRoot.OpenSubKey(".wpf").GetValue(""))
        ' 開くコマンドはビルドしたアルバム本体 bin/ralravik.exe を指す
        Dim album = Path.Combine(Path.GetDirectoryName(Path.GetFullPath(exe)), "ralravik.exe")
        Assert.True(File.Exists(album))
        For Each v In {"wpb_file", "wpf_file"}
            ' Backslashes in the stored command become slashes so it matches the Mono-style full
            ' path held in album.
            Assert.Equal("""" & album & """ %1", Registry.ClassesRoot.OpenSubKey(v & "\shell\open\command").GetValue("").Replace("\", "/"))
            Assert.EndsWith("fileicon.ico,0", Registry.ClassesRoot.OpenSubKey(v & "\DefaultIcon").GetValue(""))
        Next
    End Sub

End Class
