' Saves the open photo album to a text file chosen by the caller, along with the folders of images
' and drawings it refers to. FileSave first copies working folders under EnvPath next to the
' target, and may move the target into a new subfolder named after the file. It then rewrites the
' in-memory path arrays to point at the saved copies and writes one value per line in one of two
' layouts, chosen by DN. Finally it points drawing and cut paths back at the DrawTemp working
' folder so editing can go on after the save.
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the album to tmpPathName. Because the parameter is ByRef, the caller gets back the
    ''' final path when the file is moved into a same-name subfolder. The form must already be
    ''' disabled with a busy cursor, since the method ends by restoring both. Three working folders
    ''' under EnvPath are read: XML_Data, TempOPT and DrawTemp.
    ''' </summary>
    Private Sub FileSave(ByRef tmpPathName As String)

        '-----------------------------------------------------
        'ファイル保存
        '-----------------------------------------------------

        Dim FileNo As Short
        Dim i As Short
        Dim j As Short
        Dim k As Short
        ' Folder that receives the copied data. It stays empty until a copy step picks a folder,
        ' and the final loop reuses it as a swap variable.
        Dim BpFilePath As String = ""

        '連携問題で仮実装。デジモンマスタにセットを固定してしまう。ここは議論の余地あり
        If Renkei Then D_SaveOPT = True

        'データフォルダを作成
        Dim Access As New FrmAccess
        ' Progress window, stepped to 30, 60 and 80 percent as the save moves through its stages
        ' and closed before the paths are restored.
        Access.Show()
        Access.Text = "写真帳データを保存中．．．"
        Access.P_Bar.Value = 30
        Access.Refresh()

        '写真データフォルダの移動
        If DN <> " 【工事写真モード】" Then
            ' If an image folder already sits beside the chosen file, the file's own folder is
            ' reused and its image folder is emptied by deleting and recreating it before the
            ' copy. Otherwise a subfolder named after the file is made, and the file path is
            ' redirected into it.
            If Directory.Exists(Path.GetDirectoryName(tmpPathName) & "\画像データ") = True Then
                BpFilePath = Path.GetDirectoryName(tmpPathName)
                Directory.Delete(BpFilePath & "\画像データ", True)
                Directory.CreateDirectory(BpFilePath & "\画像データ")
                My.Computer.FileSystem.CopyDirectory(EnvPath & "\XML_Data", BpFilePath & "\画像データ", True)
            Else
                MsgBox("データはファイル名と同名のフォルダの中に保存されます。", MsgBoxStyle.Information)
                ' Worked example: saving to D:\w\p.x gives BpFilePath D:\w\p and a new tmpPathName
                ' of D:\w\p\p.x, with images in D:\w\p\画像データ.
                BpFilePath = Path.GetDirectoryName(tmpPathName) & "\" & Path.GetFileNameWithoutExtension(tmpPathName)
                Directory.CreateDirectory(BpFilePath)
                Directory.CreateDirectory(BpFilePath & "\画像データ")
                tmpPathName = BpFilePath & "\" & Path.GetFileName(tmpPathName)
                My.Computer.FileSystem.CopyDirectory(EnvPath & "\XML_Data", BpFilePath & "\画像データ", True)
            End If
        End If

        'オプション写真ファイル NO のみでセーブ
        If D_SaveOPT = True And DN = " 【工事写真モード】" Then

            'コピーエリア初期化
            If Directory.Exists(EnvPath & "\TempOPT") = True Then
                ' A failed delete is ignored here. CreateDirectory on a folder that still exists
                ' does nothing, so the copy goes ahead either way.
                Try
                    Directory.Delete(EnvPath & "\TempOPT", True)
                Catch ex As Exception
                End Try
            End If
            Directory.CreateDirectory(EnvPath & "\TempOPT")

            'テンポラリーにコピー
            For j = 1 To MaxPage
                ' Lets the window repaint once per page while each image is decoded and
                ' re-encoded.
                System.Windows.Forms.Application.DoEvents()

                ' Three photo slots per page, k = 0 to 2. Each file is loaded as a Bitmap and
                ' saved as JPEG under a name built from the page and the 1-based slot. For
                ' example, page 3, slot k = 1 becomes imageP3-2.jpg, and its small-image
                ' counterpart becomes imageM3-2.jpg.
                For k = 0 To 2
                    If FilePath(k, j) <> "" Then
                        tmpImg(k) = New System.Drawing.Bitmap(Path.GetFullPath(FilePath(k, j)))
                        tmpImg(k).Save(Path.GetFullPath(EnvPath & "\TempOPT\" & "imageP" & j & "-" & k + 1 & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                        ' Disposing each bitmap straight after saving releases the source file
                        ' before the next slot reuses the shared tmpImg entry.
                        tmpImg(k).Dispose()
                    End If
                    If MamePath(k, j) <> "" Then
                        tmpImg(k) = New System.Drawing.Bitmap(Path.GetFullPath(MamePath(k, j)))
                        tmpImg(k).Save(Path.GetFullPath(EnvPath & "\TempOPT\" & "imageM" & j & "-" & k + 1 & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                        tmpImg(k).Dispose()
                    End If
                Next
            Next

            ' Places the renamed copies with the same folder rule as the step for the other mode.
            ' Only one of the two image steps can run in a save, because they test opposite values
            ' of DN.
            If Directory.Exists(Path.GetDirectoryName(tmpPathName) & "\画像データ") = True Then
                BpFilePath = Path.GetDirectoryName(tmpPathName)
                Directory.Delete(BpFilePath & "\画像データ", True)
                Directory.CreateDirectory(BpFilePath & "\画像データ")
                My.Computer.FileSystem.CopyDirectory(EnvPath & "\TempOPT", BpFilePath & "\画像データ", True)
            Else
                MsgBox("データはファイル名と同名のフォルダの中に保存されます。", MsgBoxStyle.Information)
                BpFilePath = Path.GetDirectoryName(tmpPathName) & "\" & Path.GetFileNameWithoutExtension(tmpPathName)
                Directory.CreateDirectory(BpFilePath)
                Directory.CreateDirectory(BpFilePath & "\画像データ")
                tmpPathName = BpFilePath & "\" & Path.GetFileName(tmpPathName)
                My.Computer.FileSystem.CopyDirectory(EnvPath & "\TempOPT", BpFilePath & "\画像データ", True)

            End If

            'パス置換
            For j = 1 To MaxPage
                For k = 0 To 2
                    If FilePath(k, j) <> "" Then
                        FilePath(k, j) = BpFilePath & "\画像データ\" & "imageP" & j & "-" & k + 1 & ".jpg"
                    End If
                    If MamePath(k, j) <> "" Then
                        MamePath(k, j) = BpFilePath & "\画像データ\" & "imageM" & j & "-" & k + 1 & ".jpg"
                    End If
                Next
            Next
        End If

        '描画データフォルダの移動
        If Directory.Exists(Path.GetDirectoryName(tmpPathName) & "\描画データ") = True Then
            BpFilePath = Path.GetDirectoryName(tmpPathName)
            Directory.Delete(BpFilePath & "\描画データ", True)
            Directory.CreateDirectory(BpFilePath & "\描画データ")

            ' Every file in DrawTemp is copied, overwriting any file of the same name. The drawing
            ' paths are then rebuilt from file names alone, so they must match the names in
            ' DrawTemp.
            Dim drawDir As New DirectoryInfo(EnvPath & "\DrawTemp")
            Dim files As FileInfo() = drawDir.GetFiles()
            Dim f As FileInfo
            For Each f In files
                f.CopyTo(BpFilePath & "\描画データ\" & f.Name, True)
            Next f

            ' Starts at page 0, unlike the photo loops, so index 0 of the drawing and cut arrays
            ' is also moved.
            For j = 0 To MaxPage
                For k = 0 To 2
                    If DrawPath(k, j) <> "" Then
                        DrawPath(k, j) = BpFilePath & "\描画データ\" & Path.GetFileName(DrawPath(k, j))
                    End If
                    ' A slot with a cut image swaps roles. FilePath takes the value held in
                    ' PhotoCutSave, and PhotoCutSave takes the saved cut name. Example: page 2,
                    ' slot k = 0 with PhotoCutSave = B gives FilePath = B and PhotoCutSave =
                    ' ...\描画データ\CutImageP2-1.jpg.
                    If PhotoCutSave(k, j) <> "" Then
                        FilePath(k, j) = PhotoCutSave(k, j)
                        PhotoCutSave(k, j) = BpFilePath & "\描画データ\" & "CutImageP" & j & "-" & k + 1 & ".jpg"
                    End If
                    If MameCutSave(k, j) <> "" Then
                        MamePath(k, j) = MameCutSave(k, j)
                        MameCutSave(k, j) = BpFilePath & "\描画データ\" & "CutImageM" & j & "-" & k + 1 & ".jpg"
                    End If
                Next
            Next
            'すでに描画データフォルダがある場合は描画もしくはカットデータも移動
        Else
            ' No drawing folder exists yet. Any drawing or cut path in any slot sets DrawData,
            ' which decides whether a folder must be made.
            For j = 0 To MaxPage
                For k = 0 To 2
                    If (DrawPath(k, j) <> "" Or PhotoCutSave(k, j) <> "" Or MameCutSave(k, j) <> "") Then
                        DrawData = True
                    End If
                Next
            Next

            If DrawData = True Then
                ' If no earlier step chose a folder and D_SaveOPT is off, a subfolder named after
                ' the file is used, as for images. Otherwise the folder already chosen is reused.
                If D_SaveOPT = False And BpFilePath = "" Then
                    MsgBox("写真データに描画データもしくはトリミングデータが含まれているため、ファイル名と同名のフォルダ内に写真帳ファイルと描画データを保存します。", MsgBoxStyle.Information)
                    BpFilePath = Path.GetDirectoryName(tmpPathName) & "\" & Path.GetFileNameWithoutExtension(tmpPathName)
                End If

                Directory.CreateDirectory(BpFilePath)
                Directory.CreateDirectory(BpFilePath & "\描画データ")
                ' When BpFilePath is already the file's own folder, this rebuilds the same path.
                ' It only moves the file when a new subfolder was chosen just above.
                tmpPathName = BpFilePath & "\" & Path.GetFileName(tmpPathName)
                Dim drawDir As New DirectoryInfo(EnvPath & "\DrawTemp")
                Dim files As FileInfo() = drawDir.GetFiles()
                Dim f As FileInfo
                For Each f In files
                    f.CopyTo(BpFilePath & "\描画データ\" & f.Name, True)
                Next f

                For j = 0 To MaxPage
                    For k = 0 To 2
                        If DrawPath(k, j) <> "" Then
                            DrawPath(k, j) = BpFilePath & "\描画データ\" & Path.GetFileName(DrawPath(k, j))
                        End If
                        If PhotoCutSave(k, j) <> "" Then
                            FilePath(k, j) = PhotoCutSave(k, j)
                            PhotoCutSave(k, j) = BpFilePath & "\描画データ\" & "CutImageP" & j & "-" & k + 1 & ".jpg"
                        End If
                        If MameCutSave(k, j) <> "" Then
                            MamePath(k, j) = MameCutSave(k, j)
                            MameCutSave(k, j) = BpFilePath & "\描画データ\" & "CutImageM" & j & "-" & k + 1 & ".jpg"
                        End If
                    Next
                Next
            End If
        End If

        Access.P_Bar.Value = 60
        Access.Refresh()
        ' FreeFile returns an unused file number for the legacy FileOpen and PrintLine calls
        ' below.
        FileNo = CShort(FreeFile())

        'サイレンスチェック：本文にコメントにデータをプットして、本文コメントチェックの時おかしくなる対策。ＰＲＩＮＴＬＩＮＥするとソースも空行となる
        'ファイル書き込み mkf_html()の前半分使用　使用していないやつはおいといてください
        FileOpen(FileNo, tmpPathName, OpenMode.Output)
        ' Outside construction photo mode the wpfCDN layout is written, with fixed placeholder
        ' lines where page data would go. Construction photo mode writes the wpf9 layout below it,
        ' with real per-page data.
        If DN <> " 【工事写真モード】" Then

            ' First line of the file. A reader can use it to tell which layout follows.
            PrintLine(FileNo, "ファイルチェック：wpfCDN")

            PrintLine(FileNo, 1) '①PDF保存機能追加前：1 -> 保存後：2
            PrintLine(FileNo, TxtNoYear.Text) '②年度
            PrintLine(FileNo, TxtKou.Text) 'フォルダ名
            PrintLine(FileNo, TxtTitle.Text)
            PrintLine(FileNo, TxtPlace.Text)
            'アドレス
            PrintLine(FileNo, TxtAddress.Text)
            PrintLine(FileNo, TxtCoName.Text)
            PrintLine(FileNo, TxtYear1.Text)
            PrintLine(FileNo, TxtYear2.Text)
            PrintLine(FileNo, TxtMonth1.Text)
            PrintLine(FileNo, TxtMonth2.Text)
            PrintLine(FileNo, TxtDate1.Text)
            PrintLine(FileNo, TxtDate2.Text)
            PrintLine(FileNo, PathName)
            PrintLine(FileNo, TxtCom.Text)
            ' Multi-line text is closed by this marker line. Because the fields have no fixed
            ' length, a reader must collect lines until it meets the marker.
            PrintLine(FileNo, "コメント終了サイン")

            Dim Photo_path As New System.Uri(PathName)

            ' These blank and fixed lines fill the three-slot, eight-line blocks of a single page.
            ' They keep the field positions in line with the page-based layout.
            For k = 0 To 2
                PrintLine(FileNo, "") '写真帳JPG出力名
            Next
            For k = 0 To 2
                PrintLine(FileNo, "") '写真帳JPG出力名
                PrintLine(FileNo, "コメント終了サイン")
            Next
            For k = 0 To 2
                For i = 0 To 7
                    PrintLine(FileNo, "") '写真帳JPG出力名
                    PrintLine(FileNo, "コメント終了サイン")
                Next
            Next

            For k = 0 To 2
                PrintLine(FileNo, "") '写真位置
                PrintLine(FileNo, "コメント終了サイン")
            Next
            For k = 0 To 2
                PrintLine(FileNo, "0") '任意文言表示
            Next
            For k = 0 To 2
                PrintLine(FileNo, "") '写真文言
            Next
            ' Only the first page's layout is written in this format.
            PrintLine(FileNo, PageLayout(1))  '各ページのレイアウト
            PrintLine(FileNo, txtTitle2.Text)  '整理票項目
            PrintLine(FileNo, txtKouNo.Text)
            PrintLine(FileNo, txtNendo.Text)
            PrintLine(FileNo, txtKouName.Text)
            PrintLine(FileNo, txtKouKasyo.Text)
            PrintLine(FileNo, txtKouAdd.Text)
            PrintLine(FileNo, txtKouki.Text)
            PrintLine(FileNo, txtChaku.Text)
            PrintLine(FileNo, txtShun.Text)
            PrintLine(FileNo, txtSekou.Text)
            PrintLine(FileNo, txtNengo.Text)
            PrintLine(FileNo, txtStartPage.Text)

            ' The two radio button states are written as True or False text.
            PrintLine(FileNo, RdbPrintNo.Checked)
            PrintLine(FileNo, RdbPrintYes.Checked)
            For k = 0 To 2
                PrintLine(FileNo, "8")
            Next '文言間隔
            For k = 0 To 2
                PrintLine(FileNo, "") '未使用
            Next
            For k = 0 To 2
                PrintLine(FileNo, "0")  '未使用
            Next
            For k = 0 To 2
                PrintLine(FileNo, "") '未使用
            Next
            For k = 0 To 2
                PrintLine(FileNo, "0")  '未使用
            Next
            For k = 0 To 2
                PrintLine(FileNo, "") '未使用
            Next
            For k = 0 To 2
                PrintLine(FileNo, "") '未使用
            Next
            For k = 0 To 2
                PrintLine(FileNo, "False") '未使用
            Next
            For k = 0 To 2
                PrintLine(FileNo, "") '未使用
            Next
            For k = 0 To 2
                PrintLine(FileNo, "") '未使用
            Next

            PrintLine(FileNo, DN_G)
            PrintLine(FileNo, DN_P)

            ' Which block of project fields follows depends on whether DN_G begins with 工. A
            ' reader has to make the same choice to stay aligned.
            If Strings.Left(DN_G, 1) = "工" Then
                PrintLine(FileNo, txtHaNo.Text)
                PrintLine(FileNo, txtKoujiNo.Text)
                PrintLine(FileNo, txtKoujiName.Text)
                PrintLine(FileNo, cmbVerNo.Text)
                PrintLine(FileNo, txtKouTNo.Text)
                PrintLine(FileNo, cmbBunya.Text)
                PrintLine(FileNo, cmbGyosyu.Text)
                ' Each list is written as an item count followed by two subitem lines per item. A
                ' reader uses the count to know how many pairs follow, and a count of 0 is
                ' followed by nothing.
                PrintLine(FileNo, lstKousyu.Items.Count)
                If lstKousyu.Items.Count <> 0 Then
                    For j = 0 To lstKousyu.Items.Count - 1
                        PrintLine(FileNo, lstKousyu.Items(j).SubItems(0).Text)
                        PrintLine(FileNo, lstKousyu.Items(j).SubItems(1).Text)
                    Next
                End If
                PrintLine(FileNo, lstAdr.Items.Count)
                If lstAdr.Items.Count <> 0 Then
                    For j = 0 To lstAdr.Items.Count - 1
                        PrintLine(FileNo, lstAdr.Items(j).SubItems(0).Text)
                        PrintLine(FileNo, lstAdr.Items(j).SubItems(1).Text)
                    Next
                End If
                PrintLine(FileNo, dtpStDate.Value)
                PrintLine(FileNo, dtpEdDate.Value)
                PrintLine(FileNo, txtKounai.Text)
                PrintLine(FileNo, "コメント終了サイン")
                PrintLine(FileNo, cmbSoku.Text)


                PrintLine(FileNo, txtW_do.Text)
                PrintLine(FileNo, txtW_Min.Text)
                PrintLine(FileNo, txtW_Sec.Text)
                PrintLine(FileNo, txtE_Do.Text)
                PrintLine(FileNo, txtE_Min.Text)
                PrintLine(FileNo, txtE_Sec.Text)
                PrintLine(FileNo, txtN_Do.Text)
                PrintLine(FileNo, txtN_Min.Text)
                PrintLine(FileNo, txtN_Sec.Text)
                PrintLine(FileNo, txtS_Do.Text)
                PrintLine(FileNo, txtS_Min.Text)
                PrintLine(FileNo, txtS_Sec.Text)
                PrintLine(FileNo, txtShisetsu.Text)
                PrintLine(FileNo, txtHNo.Text)
                PrintLine(FileNo, txtHDai.Text)
                PrintLine(FileNo, txtHChu.Text)
                PrintLine(FileNo, txtHSho.Text)
                PrintLine(FileNo, txtUkeC.Text)
                PrintLine(FileNo, txtUkeName.Text)
                PrintLine(FileNo, txtYobi.Text)
                PrintLine(FileNo, "コメント終了サイン")
                PrintLine(FileNo, cbDF.Text)
                '工事保存-------------------------
                PrintLine(FileNo, txt_SekouYEN.Text)
                PrintLine(FileNo, txtHtan.Text)
                PrintLine(FileNo, cmbICON.SelectedIndex)
                PrintLine(FileNo, cmbBIMCIM.SelectedIndex) '20140526
                '----------------------------------------------
            Else
                PrintLine(FileNo, cmbVerNo1.Text)
                PrintLine(FileNo, txtKouGNo.Text)
                PrintLine(FileNo, txtSCode.Text)
                PrintLine(FileNo, txtGName.Text)
                ' Same layout as the lists in the other branch: a count, then pairs of subitem
                ' texts, one pair per row.
                PrintLine(FileNo, lstAdr1.Items.Count)
                If lstAdr1.Items.Count <> 0 Then
                    For j = 0 To lstAdr1.Items.Count - 1
                        PrintLine(FileNo, lstAdr1.Items(j).SubItems(0).Text)
                        PrintLine(FileNo, lstAdr1.Items(j).SubItems(1).Text)
                    Next
                End If
                PrintLine(FileNo, dtpStDate1.Value)
                PrintLine(FileNo, dtpEdDate1.Value)
                PrintLine(FileNo, cmbSoku1.Text)

                PrintLine(FileNo, txtW_Do1.Text)
                PrintLine(FileNo, txtW_Min1.Text)
                PrintLine(FileNo, txtW_Sec1.Text)
                PrintLine(FileNo, txtE_Do1.Text)
                PrintLine(FileNo, txtE_Min1.Text)
                PrintLine(FileNo, txtE_Sec1.Text)
                PrintLine(FileNo, txtN_Do1.Text)
                PrintLine(FileNo, txtN_Min1.Text)
                PrintLine(FileNo, txtN_Sec1.Text)
                PrintLine(FileNo, txtS_Do1.Text)
                PrintLine(FileNo, txtS_Min1.Text)
                PrintLine(FileNo, txtS_Sec1.Text)
                PrintLine(FileNo, txtShisetsu1.Text)
                PrintLine(FileNo, txtHKiC.Text)
                PrintLine(FileNo, txtHKiN.Text)
                PrintLine(FileNo, txtJuC.Text)
                PrintLine(FileNo, txtJuN.Text)
                PrintLine(FileNo, cmbGNai.Text)
                ' These lists store one subitem per row after their count, not two as in the lists
                ' above.
                PrintLine(FileNo, lstGCode.Items.Count)
                If lstGCode.Items.Count <> 0 Then
                    For j = 0 To lstGCode.Items.Count - 1
                        PrintLine(FileNo, lstGCode.Items(j).SubItems(0).Text)
                    Next
                End If
                PrintLine(FileNo, lstGKey.Items.Count)
                If lstGKey.Items.Count <> 0 Then
                    For j = 0 To lstGKey.Items.Count - 1
                        PrintLine(FileNo, lstGKey.Items(j).SubItems(0).Text)
                    Next
                End If
                PrintLine(FileNo, txtGaiyo.Text)
                PrintLine(FileNo, "コメント終了サイン")
                PrintLine(FileNo, txtYobi1.Text)
                PrintLine(FileNo, "コメント終了サイン")
                PrintLine(FileNo, txtTanto.Text)
                PrintLine(FileNo, cmbICON_G.SelectedIndex)
                PrintLine(FileNo, cmbBIMCIM_G.SelectedIndex)
            End If

            ' One record per entry in cmbSuiNo, read from the Kanri arrays at the same index j.
            ' The entry count of the combo box must therefore not exceed the arrays' first
            ' dimension.
            PrintLine(FileNo, cmbSuiNo.Items.Count)
            If cmbSuiNo.Items.Count <> 0 Then
                For j = 0 To cmbSuiNo.Items.Count - 1
                    PrintLine(FileNo, KanriRosen(j))  '管理路線
                    PrintLine(FileNo, KanriRosenC(j))  '管理路線コード
                    PrintLine(FileNo, KanriKendo(j))  '管理県道

                    '管理工事案件 0には管理複数工事を選択コード
                    PrintLine(FileNo, UBound(KanriKasen, 2))
                    If UBound(KanriKasen, 2) <> 0 Then
                        For i = 0 To UBound(KanriKasen, 2)
                            PrintLine(FileNo, KanriKasen(j, i))
                        Next
                    End If
                    PrintLine(FileNo, UBound(KanriWayC, 2))
                    If UBound(KanriWayC, 2) <> 0 Then
                        For i = 0 To UBound(KanriWayC, 2)
                            PrintLine(FileNo, KanriWayC(j, i))
                        Next
                    End If
                    ' Each element of this group spans four lines, start and end pairs from four
                    ' parallel arrays that share the same bounds.
                    PrintLine(FileNo, UBound(KanriSo_StA, 2))
                    If UBound(KanriSo_StA, 2) <> 0 Then
                        For i = 0 To UBound(KanriSo_StA, 2)
                            PrintLine(FileNo, KanriSo_StA(j, i))
                            PrintLine(FileNo, KanriSo_StB(j, i))
                            PrintLine(FileNo, KanriSo_EnA(j, i))
                            PrintLine(FileNo, KanriSo_EnB(j, i))
                        Next
                    End If
                    PrintLine(FileNo, UBound(KanriDi_StA, 2))
                    If UBound(KanriDi_StA, 2) <> 0 Then
                        For i = 0 To UBound(KanriDi_StA, 2)
                            PrintLine(FileNo, KanriDi_StA(j, i))
                            PrintLine(FileNo, KanriDi_StB(j, i))
                            PrintLine(FileNo, KanriDi_EnA(j, i))
                            PrintLine(FileNo, KanriDi_EnB(j, i))
                        Next
                    End If
                Next
            End If

            ' One facility record of thirteen lines per cmbShisetsuNo entry. Each line comes from
            ' a parallel array at the same index.
            PrintLine(FileNo, cmbShisetsuNo.Items.Count)
            If cmbShisetsuNo.Items.Count <> 0 Then
                For j = 0 To cmbShisetsuNo.Items.Count - 1
                    PrintLine(FileNo, ShisetsuCode(j))  '施設コード
                    PrintLine(FileNo, ShisetsuName(j))  '施設名
                    PrintLine(FileNo, ShisetsuSoku(j))  '測地系
                    PrintLine(FileNo, I_Do(j))
                    PrintLine(FileNo, I_Min(j))
                    PrintLine(FileNo, I_Sec(j))
                    PrintLine(FileNo, K_Do(j))
                    PrintLine(FileNo, K_Min(j))
                    PrintLine(FileNo, K_Sec(j))
                    PrintLine(FileNo, KeiNo(j))     '系コード
                    PrintLine(FileNo, Z_X(j))        '座標X
                    PrintLine(FileNo, Z_Y(j))        '座標Y
                    PrintLine(FileNo, IDO(j))        '施設経度緯度
                Next
            End If

            ' Twenty-four fixed lines, eight per slot for three slots, stand in for per-line
            ' settings that this layout does not store.
            For k = 0 To 2
                For i = 0 To 7
                    PrintLine(FileNo, " 12")
                Next
            Next

            PrintLine(FileNo, PT_G)
            PrintLine(FileNo, PT_K)
            For k = 0 To 2
                PrintLine(FileNo, "")
            Next
            ' Records whether images were copied into the save folder, so a reader can tell which
            ' kind of paths the file holds.
            PrintLine(FileNo, D_SaveOPT)
            PrintLine(FileNo, SizeCheck)

        Else
            ' The line after the header is MaxPage. Each per-page block below holds MaxPage × 3
            ' lines, or MaxPage × 24 for the eight-line text blocks, so a reader needs this count
            ' first. With MaxPage = 2, the photo path block is 6 lines.
            PrintLine(FileNo, "ファイルチェック：wpf9")
            PrintLine(FileNo, MaxPage)
            PrintLine(FileNo, TxtNoYear.Text) '②年度
            PrintLine(FileNo, TxtKou.Text) 'フォルダ名
            PrintLine(FileNo, TxtTitle.Text)
            PrintLine(FileNo, TxtPlace.Text)
            'アドレス
            PrintLine(FileNo, TxtAddress.Text)
            PrintLine(FileNo, TxtCoName.Text)
            PrintLine(FileNo, TxtYear1.Text)
            PrintLine(FileNo, TxtYear2.Text)
            PrintLine(FileNo, TxtMonth1.Text)
            PrintLine(FileNo, TxtMonth2.Text)
            PrintLine(FileNo, TxtDate1.Text)
            PrintLine(FileNo, TxtDate2.Text)
            PrintLine(FileNo, PathName)
            PrintLine(FileNo, TxtCom.Text)
            PrintLine(FileNo, "コメント終了サイン")

            ' Base for the relative paths below. Each stored path is resolved against PathName and
            ' then made relative to it, so a reader must resolve it against the same base.
            Dim Photo_path As New System.Uri(PathName)

            For j = 1 To MaxPage
                For k = 0 To 2
                    ' An empty slot still writes an empty line, so every block keeps exactly three
                    ' lines per page.
                    If FilePath(k, j) <> "" Then
                        Dim Photo_toroku As New System.Uri(Photo_path, FilePath(k, j))
                        PrintLine(FileNo, Photo_path.MakeRelativeUri(Photo_toroku).ToString) '写真帳JPG出力名
                    Else
                        PrintLine(FileNo, "") '未選択版
                    End If
                Next
            Next

            ' Each slot's text is followed by the end marker, because the text may run over
            ' several lines.
            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, TextData(k, j))
                    PrintLine(FileNo, "コメント終了サイン") '各行のコメント
                Next
            Next

            ' Eight text lines per slot, each closed by the end marker. Index order is i inside k
            ' inside j.
            For j = 1 To MaxPage
                For k = 0 To 2
                    For i = 0 To 7
                        PrintLine(FileNo, TextTmp(i, k, j)) '各行のコメント
                        PrintLine(FileNo, "コメント終了サイン")
                    Next
                Next
            Next

            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, PhotoTitle(k, j))
                    PrintLine(FileNo, "コメント終了サイン")
                Next
            Next

            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, PhotoTurn(k, j))
                Next
            Next
            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, FileSize(k, j))
                Next
            Next
            For j = 1 To MaxPage
                PrintLine(FileNo, PageLayout(j))  '各ページのレイアウト
            Next

            PrintLine(FileNo, txtTitle2.Text)  '整理票項目
            PrintLine(FileNo, txtKouNo.Text)
            PrintLine(FileNo, txtNendo.Text)
            PrintLine(FileNo, txtKouName.Text)
            PrintLine(FileNo, txtKouKasyo.Text)
            PrintLine(FileNo, txtKouAdd.Text)
            PrintLine(FileNo, txtKouki.Text)
            PrintLine(FileNo, txtChaku.Text)
            PrintLine(FileNo, txtShun.Text)
            PrintLine(FileNo, txtSekou.Text)
            PrintLine(FileNo, txtNengo.Text)

            PrintLine(FileNo, txtStartPage.Text)
            PrintLine(FileNo, RdbPrintNo.Checked)
            PrintLine(FileNo, RdbPrintYes.Checked)

            ' Plain per-slot values have no end marker and take exactly one line each.
            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, TextLine(k, j)) '文言位置
                Next
            Next
            For j = 1 To MaxPage
                For k = 0 To 2
                    If MamePath(k, j) <> "" Then
                        Dim Photo_toroku As New System.Uri(Photo_path, MamePath(k, j))
                        PrintLine(FileNo, Photo_path.MakeRelativeUri(Photo_toroku).ToString) '写真帳JPG出力名
                    Else
                        PrintLine(FileNo, "") '未選択版
                    End If
                Next
            Next
            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, MameTurn(k, j))
                Next
            Next
            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, MameSize(k, j))
                Next
            Next
            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, Mamezu(k, j))
                Next
            Next

            ' Drawing paths are written relative to PathName, like the photo paths. They point
            ' into the drawing folder because of the rewrite done earlier.
            For j = 1 To MaxPage
                For k = 0 To 2
                    If DrawPath(k, j) <> "" Then
                        Dim Photo_toroku As New System.Uri(Photo_path, DrawPath(k, j))
                        PrintLine(FileNo, Photo_path.MakeRelativeUri(Photo_toroku).ToString) '描画データJPG出力名
                    Else
                        PrintLine(FileNo, "") '未選択版
                    End If
                Next
            Next
            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, DrawSize(k, j))
                Next
            Next
            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, PT_Change(k, j))
                Next
            Next
            ' Holds the saved CutImage names set by the earlier swap. FilePath was written above
            ' with the value that PhotoCutSave held before the save.
            For j = 1 To MaxPage
                For k = 0 To 2
                    If PhotoCutSave(k, j) <> "" Then
                        Dim Photo_toroku As New System.Uri(Photo_path, PhotoCutSave(k, j))
                        PrintLine(FileNo, Photo_path.MakeRelativeUri(Photo_toroku).ToString) 'レイヤー用写真ファイル名
                    Else
                        PrintLine(FileNo, "") '未選択版
                    End If
                Next
            Next
            For j = 1 To MaxPage
                For k = 0 To 2
                    If MameCutSave(k, j) <> "" Then
                        Dim Photo_toroku As New System.Uri(Photo_path, MameCutSave(k, j))
                        PrintLine(FileNo, Photo_path.MakeRelativeUri(Photo_toroku).ToString) 'レイヤー用写真ファイル名（豆）
                    Else
                        PrintLine(FileNo, "") '未選択版
                    End If
                Next
            Next

            ' Eight lines per slot with no end markers, unlike TextTmp above.
            For j = 1 To MaxPage
                For k = 0 To 2
                    For i = 0 To 7
                        PrintLine(FileNo, TextTmpF(i, k, j))
                    Next
                Next
            Next
            PrintLine(FileNo, PT_G) 'G条件文字が入っている予定
            PrintLine(FileNo, PT_K) 'K条件文字が入っている予定

            For j = 1 To MaxPage
                For k = 0 To 2
                    PrintLine(FileNo, PhotoDate(k, j))
                Next
            Next
            PrintLine(FileNo, D_SaveOPT)
            PrintLine(FileNo, SizeCheck)
        End If
        ' Both layouts end with these two lines, so the tail of the file is the same in either
        ' format.
        PrintLine(FileNo, txtNengo2.Text)
        PrintLine(FileNo, txtNengo1.Text)

        '=============================
        FileClose(FileNo)
        '-----------------------------------------------------

        Access.P_Bar.Value = 80
        Access.Refresh()

        ' Called after the file is closed and before the progress window goes away.
        changeTagR()
        Access.Close()

        ' Moves drawing and cut paths back to the DrawTemp working copies and undoes the earlier
        ' swap. Continuing the example: FilePath = B becomes PhotoCutSave, and FilePath becomes
        ' EnvPath\DrawTemp\CutImageP2-1.jpg. Photo paths rewritten to the image folder are not
        ' restored here.
        For j = 0 To MaxPage
            For k = 0 To 2
                If (DrawPath(k, j) <> "") Then
                    DrawPath(k, j) = EnvPath & "\DrawTemp\" & Path.GetFileName(DrawPath(k, j))
                End If
                If (PhotoCutSave(k, j) <> "") Then
                    ' BpFilePath is no longer needed as a folder and serves only as a temporary
                    ' holder for the swap.
                    BpFilePath = FilePath(k, j)
                    FilePath(k, j) = EnvPath & "\DrawTemp\" & Path.GetFileName(PhotoCutSave(k, j))
                    PhotoCutSave(k, j) = BpFilePath
                End If
                If (MameCutSave(k, j) <> "") Then
                    BpFilePath = MamePath(k, j)
                    MamePath(k, j) = EnvPath & "\DrawTemp\" & Path.GetFileName(MameCutSave(k, j))
                    MameCutSave(k, j) = BpFilePath
                End If
            Next
        Next
        ' Undoes the busy state that the caller is expected to set before calling.
        Cursor = System.Windows.Forms.Cursors.Default
        Me.Enabled = True
        ImgCash()
        '20130107追加
        Me.TopMost = True
        Me.Refresh()
        Me.TopMost = False

    End Sub
End Class
