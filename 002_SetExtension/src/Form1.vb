' Registers two file extensions with Windows when the form loads, then exits without showing the
' form. It picks the extension and ProgID names, then writes under HKEY_CLASSES_ROOT each
' extension's ProgID, a description, an open command and a default icon, and reports success. Any
' failure goes to one catch, and the trailing End stops the process either way.
Imports Microsoft.Win32

Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim appname As String = "branovan！工事写真メーカー８"
        Try
            Dim wpbkey As String = ".wpb"
            Dim wpfkey As String = ".wpf"
            Dim wpbvalue As String = "wpb_file"
            Dim wpfvalue As String = "wpf_file"

            ' The first two characters of appname pick the extension pair. The current name matches
            ' no branch, so the .wpb/.wpf defaults stay.
            Select Case Strings.Left(appname, 2)
                Case "かん"
                    wpbkey = ".wpb"
                    wpfkey = ".wpf"
                    wpbvalue = "wpb_file"
                    wpfvalue = "wpf_file"
                ' For example, a name starting with these two characters would register .hkpb and
                ' .hkpf, mapped to hkpb_file and hkpf_file.
                Case "はじ"
                    wpbkey = ".hkpb"
                    wpfkey = ".hkpf"
                    wpbvalue = "hkpb_file"
                    wpfvalue = "hkpf_file"
                Case "サク"
                    wpbkey = ".spb"
                    wpfkey = ".spf"
                    wpbvalue = "spb_file"
                    wpfvalue = "spf_file"
            End Select
            ' The path is quoted so folders with spaces still work, and %1 passes the opened file.
            ' The command names the album program the build makes beside this helper (bin\ralravik.exe).
            Dim command As String = """" & Application.StartupPath & "\ralravik.exe"" %1"
            Dim wpbintroduction As String = appname & "バイナリファイル"
            Dim wpfintroduction As String = appname & "ファイル"
            Dim verb As String = "open"
            ' The & before O makes O the access key of this entry in the Explorer context menu.
            Dim description As String = appname & "で開く(&O)"
            Dim iconfile As String = Application.StartupPath & "\fileicon.ico"
            ' In the "path,index" DefaultIcon value, index 0 selects the first icon in
            ' fileicon.ico.
            Dim icon As Integer = 0

            '.wpbの登録
            Dim regkeywpb As RegistryKey = Registry.ClassesRoot.CreateSubKey(wpbkey)
            ' The extension key's default value names the ProgID. The description, verb, command
            ' and icon below are all read from that ProgID key, so each extension key and its
            ' ProgID key must use the same wpbvalue or wpfvalue.
            regkeywpb.SetValue("", wpbvalue)
            regkeywpb.Close()

            '.wpfの登録
            Dim regkeywpf As RegistryKey = Registry.ClassesRoot.CreateSubKey(wpfkey)
            regkeywpf.SetValue("", wpfvalue)
            regkeywpf.Close()

            '.wpbの説明の登録
            Dim subkeywpb As RegistryKey = Registry.ClassesRoot.CreateSubKey(wpbvalue)
            subkeywpb.SetValue("", wpbintroduction)

            '.wpfの説明の登録
            Dim subkeywpf As RegistryKey = Registry.ClassesRoot.CreateSubKey(wpfvalue)
            subkeywpf.SetValue("", wpfintroduction)

            'Windowsファイル名を指定して実行の設定
            subkeywpb = subkeywpb.CreateSubKey("shell\" & verb)
            subkeywpb.SetValue("", description)
            subkeywpf = subkeywpf.CreateSubKey("shell\" & verb)
            subkeywpf.SetValue("", description)

            '.wpbのコマンドの設定
            subkeywpb = subkeywpb.CreateSubKey("command")
            subkeywpb.SetValue("", command)
            subkeywpb.Close()

            '.wpfのコマンドの設定
            subkeywpf = subkeywpf.CreateSubKey("command")
            subkeywpf.SetValue("", command)
            subkeywpf.Close()

            '.wpbアイコン設定
            Dim iconwpb As RegistryKey = Registry.ClassesRoot.CreateSubKey(wpbvalue & "\DefaultIcon")
            iconwpb.SetValue("", iconfile & "," & icon.ToString)
            iconwpb.Close()

            '.wpfアイコン設定
            Dim iconwpf As RegistryKey = Registry.ClassesRoot.CreateSubKey(wpfvalue & "\DefaultIcon")
            iconwpf.SetValue("", iconfile & "," & icon.ToString)
            iconwpf.Close()

            MsgBox("専用保存ファイル「*" & wpbkey & "」、「*" & wpfkey & "」の関連付けを行いました。" & vbCrLf & vbCrLf &
                   "関連付けを有効にするにはコンピューターの再起動が必要です。", MsgBoxStyle.Information, appname)
        Catch ex As Exception
            ' Writing under HKEY_CLASSES_ROOT usually needs elevated rights. This catch takes
            ' every exception, though, so any failure shows this same message, and keys already
            ' written are left in place.
            MsgBox("アプリケーションの実行権限が不足しているためファイルの関連付けができません。")
        End Try
        End
    End Sub

End Class
