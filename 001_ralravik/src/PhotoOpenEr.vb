' Lets the user recover an image file that failed to load, by choosing its folder by hand, by
' searching a drive tree for the same file name, or by clearing the image entry. Every path works
' through shared variables: it reads FindFileName, FindFileSize, Page and Btn_No, and on success
' it rewrites FindPath and FindFileName, sets ChangeTag to "変更" and closes the form. A candidate
' counts as the right file when its length, formatted as "0,0", equals FindFileSize; otherwise the
' user must confirm it. When the auto search finds several same-name files without a size match,
' they are copied into FindFilepath and PhotoOpenEr2 is shown to choose one. FindCxl set by
' Button6 makes later loads of this form close at once.
Imports System.IO
Imports System.Collections.Specialized

Public Class PhotoOpenEr

    Private Sub PhotoOpenEr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Btn_No is zero-based and shown one-based; since + binds tighter than &, Btn_No 0 is
        ' added first and shows as 1.
        Text = "【ページ " & Page & "、イメージ " & Btn_No + 1 & "番】画像読み込みエラー"
        '--- エラー表示
        lblFilePath.Text = Path.GetDirectoryName(FindFileName)
        lblFileName.Text = Path.GetFileName(FindFileName)
        ' Cxl is cleared on every load so that a cancel flag left over from an earlier image
        ' cannot affect this one.
        Cxl = False
        '----------
        DirectoriesTextBox.Text = "C:\"
        '--- すべていいえは、再度強制開按、強制保存の処理後に立ち上がるので、処理後は再度戻しておく
        If FindCxl = True Then
            ' With FindCxl set, each later failed image is cleared and the form closes without
            ' being shown, so one "clear all" choice covers the remaining images.
            FindFileName = ""
            '20161022
            ChangeTag = "変更"
            '----------
            Me.Close()
        End If
        '----------
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If MsgBox(Page & " ページ目の イメージ " & Btn_No + 1 & " の画像ファイル情報を消去してもよろしいですか？" & vbCr & vbCr &
                  "消去した場合は、お手数ですが再度画像の取り込みを行ってください。", vbQuestion + vbYesNo, "読み込み確認") = vbNo Then
        Else
            ' An empty FindFileName together with ChangeTag marks this single image entry as
            ' removed.
            FindFileName = ""
            '20161022
            ChangeTag = "変更"
            '----------
            Me.Close()
        End If
    End Sub
    
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        '--- 「新しいフォルダー」ボタンの非表示
        FolderBrowserDialog1.ShowNewFolderButton = False
        '--- 説明文字列を指定する
        FolderBrowserDialog1.Description = "画像ファイル「 " & Path.GetFileName(FindFileName) & " 」の保存場所を指定してください。"

        '--- OKボタンがクリックされたとき、選択されたディレクトリを表示する
        Try
            If FolderBrowserDialog1.ShowDialog() <> DialogResult.Cancel Then
                Me.Refresh()
                '変数JpegFileにフォルダー変更後のファイルパスをセット
                Dim JpegFile As String
                ' Only the folder changes; the file name is kept from the failed path.
                JpegFile = FolderBrowserDialog1.SelectedPath & "\" & Path.GetFileName(FindFileName)

                '--- サイズのチェック
                If File.Exists(JpegFile) = True Then

                    '--- オリジナルサイズとの比較（同じならOK）
                    If FindFileSize <> "" And FindFileSize = Format(FileLen(JpegFile), "0,0") Then

                        ' FindPath keeps a trailing backslash, so FindFileName is the folder plus
                        ' the original name.
                        FindPath = FolderBrowserDialog1.SelectedPath & "\"
                        FindFileName = FindPath & Path.GetFileName(FindFileName)
                        '20161022
                        ChangeTag = "変更"
                        '----------
                        Me.Close()
                        '--- 違っていたらやり直し
                    Else
                        ' An empty FindFileSize, or a length that differs, reaches here;
                        ' continuing on "no" leaves the form open for another try.
                        If MsgBox("同名のファイルが見つかりましたが、ファイルサイズ情報がないか、サイズが異なる為" & vbCr & "目的のファイルではない可能性があります。" & vbCr & vbCr & "読み込みを継続しますか？", vbQuestion + vbYesNo, "読み込み確認") = vbYes Then
                            FindPath = FolderBrowserDialog1.SelectedPath & "\"
                            FindFileName = FindPath & Path.GetFileName(FindFileName)
                            '20161022
                            ChangeTag = "変更"
                            '----------
                            Me.Close()
                        End If
                    End If
                    '--- サイズチェック結果----------

                Else
                    MessageBox.Show("指定の場所にはありません。もう一度確認してください。")
                End If
            End If
        Catch ex As Exception
            ' Any exception from the dialog or the file checks is reported as an access error, and
            ' the cursor is reset in case it was left busy.
            MsgBox("指定したフォルダへのアクセスが拒否されました。", vbCritical, "アクセスエラー")
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    '------------------------------------------------------------------------------
    ' 再帰処理を行い、ファイルを列挙する（最長パス名のファイルが存在する場所にさかのぼる）
    '------------------------------------------------------------------------------
    Public Shared Function GetFilesMostDeep( _
            ByVal stRootPath As String, _
            ByVal stPattern As String) As String()
        ' Files of the current folder are added first, then each subfolder's results depth-first,
        ' so callers see shallow matches before deeper ones.
        Dim strCol As System.Collections.Specialized.StringCollection
        strCol = New StringCollection

        '現在のディレクトリの中にあるファイルの列挙を行う
        Try
            ' stPattern is the bare file name, so only files with that exact name are matched; a
            ' failure here still lets the subfolders be searched below.
            For Each fn As String In _
                    System.IO.Directory.GetFiles(stRootPath, stPattern)
                strCol.Add(fn)
            Next

        Catch ex As Exception
            'アクセス権のない場所はスキップ
        Finally
        End Try
        '現在のディレクトリの中にあるディレクトリの列挙を行い、GetFiles関数
        'を再帰的に呼ぶ。
        Try
            ' A folder whose subfolders cannot be listed contributes only its own files; the
            ' recursion stops there.
            For Each dn As String In Directory.GetDirectories(stRootPath)
                Dim strBuf As String()
                strBuf = GetFilesMostDeep(dn, stPattern)
                If strBuf IsNot Nothing Then
                    strCol.AddRange(strBuf)
                End If
            Next

        Catch ex As Exception
            'アクセス権のないディレクトリはスキップ
        Finally
        End Try
        ' With no matches the upper bound is -1, which gives an empty array rather than Nothing.
        Dim asz(strCol.Count - 1) As String
        strCol.CopyTo(asz, 0)
        Return asz
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If MsgBox("検索には数分かかる場合があります。" & vbCr & "また、検索中にアプリケーションが（応答なし）と表示される場合があります。", vbOKCancel + vbQuestion, "自動検索実行確認") = vbCancel Then
        Else
            Dim fn As String
            Dim fname As String
            Dim tnum As Short
            fn = Path.GetFileName(FindFileName)

            ' The list box doubles as the result store; later steps read candidates back from it
            ' by index.
            PathListBox.Items.Clear()

            ' The search runs on the UI thread, so the buttons are disabled and the form repainted
            ' to show the message before the long call blocks.
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button6.Enabled = False

            lblMsg.Visible = True
            Me.Refresh()

            Dim files As String() = GetFilesMostDeep(DirectoriesTextBox.Text, fn)

            Dim ListBoxText As String = String.Empty
            For Each fs As String In files
                PathListBox.Items.Add(fs)
            Next

            Me.Refresh()

            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            Button6.Enabled = True

            lblMsg.Visible = False

            ' 検索して見つかったファイル（JPEG）がリストボックスにあるか
            If PathListBox.Items.Count = 0 Then
                ' An empty result with Cxl True is reported as a stopped search, otherwise as not
                ' found; both branches reset Cxl.
                If Cxl = True Then
                    MsgBox("ファイルの検索を中止しました。", vbOKOnly + vbInformation, "自動ファイル検索")
                    Cxl = False
                    lblMsg.Text = "ファイルを検索しています。しばらくお待ちください。"
                Else
                    MsgBox("ファイルが見つかりませんでした。検索場所を変更して再検索してください。" & vbCr & vbCr & "注：イメージファイルの名前を変更した場合は自動検索で見つけられませんので、" & vbCr & "手動で再読み込みをしてください。", vbOKOnly + vbInformation, "自動ファイル検索")
                    Cxl = False
                End If
            Else
                ' Candidates are tried in search order, so the first file whose size matches wins.
                For tnum = 0 To PathListBox.Items.Count - 1
                    fname = (PathListBox.Items(tnum))

                    ' 検索したファイルサイズが等しい場合、終了
                    '--- 元のファイルサイズと検索ファイルサイズが同じならそのファイルを採用
                    If FindFileSize <> "" And FindFileSize = Format(FileLen(fname), "0,0") Then
                        FindPath = Path.GetDirectoryName(fname) & "\"
                        FindFileName = FindPath & Path.GetFileName(FindFileName)
                        MsgBox("最適なファイルが見つかりました。", vbOKOnly + vbInformation, "自動ファイル検索")
                        '20161022
                        ChangeTag = "変更"
                        '----------
                        Me.Close()
                        ' Close does not end the handler, so Exit Sub stops the loop and the
                        ' branches after it.
                        Exit Sub
                    End If

                Next
                '--- サイズ一致するものがないとき
                If PathListBox.Items.Count <> 1 Then

                    '20171026
                    ReDim FindFilepath(PathListBox.Items.Count - 1)
                    ' The candidates are handed to PhotoOpenEr2 through FindFilepath, sized to
                    ' hold every list entry.
                    For tnum = 0 To PathListBox.Items.Count - 1
                        FindFilepath(tnum) = PathListBox.Items.Item(tnum)
                    Next
                    Dim searchForm As PhotoOpenEr2 = New PhotoOpenEr2
                    searchForm.ShowDialog()
                    Me.Refresh()
                    '20161022
                    If Cxl = False Then
                        ' Cxl left False after the dialog means a choice was made there, so this
                        ' form closes without setting ChangeTag itself; True means the dialog was
                        ' cancelled and this form stays open.
                        Me.Close()
                    Else
                        Cxl = False
                        'ダイアログでキャンセルを選択して戻った
                    End If
                    '----------
                Else
                    '----------
                    '20171026

                    fname = (PathListBox.Items.Item(0))
                    ' With exactly one same-name file and no size match, the user confirms it
                    ' directly instead of opening the selection dialog.
                    If MsgBox("同名のファイルが見つかりましたが、ファイルサイズ情報がないか、サイズが異なる為" & vbCr & "目的のファイルではない可能性があります。" & vbCr & vbCr & "読み込みを継続しますか？", vbQuestion + vbYesNo, "読み込み確認") = vbYes Then
                        FindPath = Path.GetDirectoryName(fname) & "\"
                        FindFileName = FindPath & Path.GetFileName(FindFileName)
                        '20161022
                        ChangeTag = "変更"
                        '----------
                        Me.Close()
                    End If
                End If
                '----------
            End If
        End If
        '---------------------------------------
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        '--- 「新しいフォルダー」ボタンの非表示
        FolderBrowserDialog1.ShowNewFolderButton = False
        '--- 説明文字列を指定する
        FolderBrowserDialog1.Description = "検索するフォルダを指定してください。"
        '--- OKボタンがクリックされたとき、選択されたディレクトリを表示する
        Try
            If FolderBrowserDialog1.ShowDialog() <> DialogResult.Cancel Then
                Me.Refresh()
                ' The chosen folder becomes the root for the next auto search, replacing the
                ' default C:\.
                DirectoriesTextBox.Text = FolderBrowserDialog1.SelectedPath
            End If
        Catch ex As Exception
            MsgBox("指定したフォルダへのアクセスが拒否されました。", vbCritical, "アクセスエラー")
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If MsgBox("読み込みエラーが発生したすべての写真情報を消去してもよろしいですか？" & vbCr & vbCr & "消去した場合は、お手数ですが再度画像の取り込みを行ってください。", vbQuestion + vbYesNo, "読み込み確認") = vbNo Then
        Else
            ' FindCxl stays set after this form closes, so every following load of this form
            ' clears its image at once.
            FindCxl = True
            FindFileName = ""
            '20161022
            ChangeTag = "変更"
            '----------
            Me.Close()
        End If
    End Sub

End Class
