' Saves the current album as an archive together with its image data. FileSaveB rebuilds
' EnvPath\Temp, fills it with resized photos, cut images, drawing files and, outside the photo
' mode, the XML_Data folder. It then writes every form field and per-page array into the text file
' b_file & Nfile in a fixed order and zips Temp into tmpPathName. It works through the form-level
' path arrays FilePath, MamePath, PhotoCutSave, MameCutSave and DrawPath, indexed by slot 0 to 2
' and by page. These arrays are pointed at Temp while saving and at the ImgTemp and DrawTemp
' copies afterwards. If the size dialog returns D_SaveType2 = 1, writing and zipping are skipped
' and FileNewSave runs once the paths are restored.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.IO.Compression
Partial Public Class FrmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' tmpPathName is the archive's final path. ByRef has no effect here because the method never
    ''' assigns to it.
    ''' </summary>
    Private Sub FileSaveB(ByRef tmpPathName As String)
        Me.Cursor = Cursors.WaitCursor
        ' Temp is cleared so that the archive holds only what this call stages. Any error from the
        ' delete is swallowed, and CreateDirectory succeeds on a folder that still exists.
        If Directory.Exists(EnvPath & "\Temp") = True Then
            Try
                Directory.Delete(EnvPath & "\Temp", True)
            Catch ex As Exception
            End Try
        End If
        Directory.CreateDirectory(EnvPath & "\Temp")
        ' The progress form only gives feedback. The main form is disabled until the end of the
        ' method, and DoEvents in the loops keeps the UI painting.
        Dim tF As New FrmAccess
        tF.Show()
        tF.Text = "画像データを含めて保存中．．．"
        tF.P_Bar.Value = 30
        tF.Refresh()
        Me.Enabled = False
        Me.Refresh()
        Dim i_page, ia As Short
        Dim SizeNewSave As Boolean
        ' Pages run from 1 to MaxPage and there are three slots per page. Each path found here is
        ' turned into a file name inside Temp, and the file rows below store those names.
        For i_page = 1 To MaxPage
            Application.DoEvents()
            For ia = 0 To 2
                ' When a slot has a cut, the value held in PhotoCutSave becomes the FilePath that
                ' is resized below. PhotoCutSave gets the Temp name CutImageP<page>-<slot+1>.jpg.
                ' The swap is undone under RestorePaths.
                If PhotoCutSave(ia, i_page) <> "" Then
                    FilePath(ia, i_page) = PhotoCutSave(ia, i_page)
                    PhotoCutSave(ia, i_page) = EnvPath & "\Temp\CutImageP" & i_page & "-" & ia + 1 & ".jpg"
                End If
                ' MameCutSave and MamePath follow the same exchange as the photo pair above, with
                ' the Temp name CutImageM.
                If MameCutSave(ia, i_page) <> "" Then
                    MamePath(ia, i_page) = MameCutSave(ia, i_page)
                    MameCutSave(ia, i_page) = EnvPath & "\Temp\CutImageM" & i_page & "-" & ia + 1 & ".jpg"
                End If
                ' In the photo mode tested through DN, every photo is re-encoded as a
                ' 1200-pixel-wide JPEG. Outside that mode FilePath is left as it is.
                If DN = " 【工事写真モード】" Then
                    If FilePath(ia, i_page) <> "" Then
                        Dim tmpImgOriginal As New System.Drawing.Bitmap(Path.GetFullPath(FilePath(ia, i_page)))
                        ' The height keeps the aspect ratio. For a 4000×3000 source the ratio is
                        ' 4000/3000 = 1.333, so the height is 1200/1.333 = 900, giving a 1200×900
                        ' image.
                        tmpImg(ia) = New Bitmap(tmpImgOriginal, 1200, 1200 / (tmpImgOriginal.Width / tmpImgOriginal.Height))
                        ' The source bitmap is disposed at once so that its file is not kept
                        ' locked.
                        tmpImgOriginal.Dispose()
                        tmpImg(ia).Save(Path.GetFullPath(EnvPath & "\Temp\imageP" & i_page & "-" & ia + 1 & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                        tmpImg(ia).Dispose()
                        FilePath(ia, i_page) = EnvPath & "\Temp\imageP" & i_page & "-" & ia + 1 & ".jpg"
                    End If
                End If
                ' MamePath images are resized in every mode, to 960 pixels wide. A 4000×3000
                ' source becomes 960×720 and is saved as imageM<page>-<slot+1>.jpg.
                If MamePath(ia, i_page) <> "" Then
                    Dim tmpImgOriginal As New System.Drawing.Bitmap(Path.GetFullPath(MamePath(ia, i_page)))

                    tmpImg(ia) = New System.Drawing.Bitmap(tmpImgOriginal, 960, 960 / (tmpImgOriginal.Width / tmpImgOriginal.Height))
                    tmpImgOriginal.Dispose()
                    tmpImg(ia).Save(Path.GetFullPath(EnvPath & "\Temp\imageM" & i_page & "-" & ia + 1 & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                    tmpImg(ia).Dispose()
                    MamePath(ia, i_page) = EnvPath & "\Temp\imageM" & i_page & "-" & ia + 1 & ".jpg"
                End If
            Next ia

        Next i_page

        ' Outside the photo mode the XML_Data folder goes into the archive as a subfolder,
        ' overwriting any files of the same name.
        If DN <> " 【工事写真モード】" Then
            My.Computer.FileSystem.CopyDirectory(EnvPath & "\XML_Data", EnvPath & "\Temp\画像データ", True)
        End If
        Dim ip As Short
        ' This scan starts at page 0, while the rows written below start at page 1. Any drawing,
        ' photo cut or mame cut sets DrawData. This method only sets the flag to True and does not
        ' reset it first.
        For i_page = 0 To MaxPage
            For ip = 0 To 2
                If DrawPath(ip, i_page) <> "" Or PhotoCutSave(ip, i_page) <> "" Or MameCutSave(ip, i_page) <> "" Then
                    DrawData = True
                End If
            Next
        Next
        If DrawData = True Then
            Dim diTarget As New DirectoryInfo(EnvPath & "\DrawTemp")
            Dim fi As FileInfo
            ' Every file in DrawTemp is copied flat into Temp, which is where the CutImage names
            ' given above are expected to be found.
            For Each fi In diTarget.GetFiles()
                fi.CopyTo(EnvPath & "\Temp\" & fi.Name, True)
            Next
            For i_page = 0 To MaxPage
                For ip = 0 To 2
                    If DrawPath(ip, i_page) <> "" Then
                        ' DrawPath keeps only the file name and is re-rooted at Temp, so the
                        ' relative rows written later resolve inside the archive.
                        DrawPath(ip, i_page) = EnvPath & "\Temp\" & Path.GetFileName(DrawPath(ip, i_page))
                    End If
                Next
            Next
        End If
        tF.P_Bar.Value = 60
        tF.Refresh()
        Application.DoEvents()
        tF.Close()

        ' GetFolderSize is divided by 1024×1024, so the limit is 500 MB. For example, 600 MB of
        ' staged files opens FrmSaveSizeC, unless SizeCheck is already True.
        If GetFolderSize(EnvPath & "\Temp\") / (1024R * 1024) > 500R And SizeCheck = False Then
            Dim SSc As New FrmSaveSizeC
            SSc.ShowDialog()
            Me.Refresh()
            ' Only D_SaveType2 = 1 hands over to FileNewSave, once the working copies are
            ' restored below. Any other value continues with this save.
            If D_SaveType2 = 1 Then
                SizeNewSave = True
                ' Jumping to RestorePaths skips the text file and the zip, but the path arrays
                ' still need to be put back.
                GoTo RestorePaths
            Else
                tF.P_Bar.Value = 60
                tF.Refresh()
                Application.DoEvents()

            End If
        End If
        Dim I_Buff As Short
        ' FreeFile gives an unused file number for the legacy FileOpen and PrintLine API. Every
        ' value below becomes one line of text.
        I_Buff = FreeFile()
        Dim i_max As Short
        ' The line order below is the file format: any field added or moved here must be read back
        ' in the same position. Multi-line text is followed by a fixed marker line so that its end
        ' can be found.
        FileOpen(I_Buff, EnvPath & "\Temp\b_file" & Nfile, OpenMode.Output)
        If DN <> " 【工事写真モード】" Then
            ' The first line is a signature that differs between the photo mode and the other
            ' mode.
            PrintLine(I_Buff, "ファイルチェック：wpfCDNb")
        Else
            PrintLine(I_Buff, "ファイルチェック：wpf9b")
        End If
        ' The per-page blocks below each hold MaxPage × 3 rows, so this count fixes their length.
        PrintLine(I_Buff, MaxPage)
        PrintLine(I_Buff, TxtNoYear.Text)
        PrintLine(I_Buff, TxtKou.Text)
        PrintLine(I_Buff, TxtTitle.Text)
        PrintLine(I_Buff, TxtPlace.Text)
        PrintLine(I_Buff, TxtAddress.Text)
        PrintLine(I_Buff, TxtCoName.Text)
        PrintLine(I_Buff, TxtYear1.Text)
        PrintLine(I_Buff, TxtYear2.Text)
        PrintLine(I_Buff, TxtMonth1.Text)
        PrintLine(I_Buff, TxtMonth2.Text)
        PrintLine(I_Buff, TxtDate1.Text)
        PrintLine(I_Buff, TxtDate2.Text)
        PrintLine(I_Buff, PathName)
        PrintLine(I_Buff, TxtCom.Text)
        PrintLine(I_Buff, "コメント終了サイン")
        Dim baseUri As Uri
        ' The base URI needs the trailing backslash to count as a folder. With base C:\x\Temp\,
        ' the file C:\x\Temp\imageP1-1.jpg is written as imageP1-1.jpg. Without the backslash the
        ' relative form would begin with Temp/.
        If DN = " 【工事写真モード】" Then
            baseUri = New Uri(EnvPath & "\Temp\")
        Else
            baseUri = New Uri(PathName)
        End If
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                ' Outside the photo mode an empty line is written for each slot, so the block is
                ' still MaxPage × 3 lines long.
                If FilePath(ip, i_page) <> "" And DN = " 【工事写真モード】" Then
                    Dim fileUri As New Uri(baseUri, FilePath(ip, i_page))
                    PrintLine(I_Buff, baseUri.MakeRelativeUri(fileUri).ToString())
                Else
                    PrintLine(I_Buff, "")
                End If
            Next
        Next
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, TextData(ip, i_page))
                PrintLine(I_Buff, "コメント終了サイン")
            Next
        Next
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                ' Each slot has eight TextTmp entries, so this block is MaxPage × 3 × 8 values,
                ' and every value is followed by the marker line.
                For i_max = 0 To 7
                    PrintLine(I_Buff, TextTmp(i_max, ip, i_page))
                    PrintLine(I_Buff, "コメント終了サイン")
                Next
            Next
        Next
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, PhotoTitle(ip, i_page))
                PrintLine(I_Buff, "コメント終了サイン")
            Next
        Next
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                ' PhotoTurn, FileSize and PageLayout are written without markers, so each value
                ' must fit on a single line.
                PrintLine(I_Buff, PhotoTurn(ip, i_page))
            Next
        Next

        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, FileSize(ip, i_page))
            Next
        Next
        For i_page = 1 To MaxPage
            PrintLine(I_Buff, PageLayout(i_page))
        Next
        PrintLine(I_Buff, txtTitle2.Text)
        PrintLine(I_Buff, txtKouNo.Text)
        PrintLine(I_Buff, txtNendo.Text)
        PrintLine(I_Buff, txtKouName.Text)
        PrintLine(I_Buff, txtKouKasyo.Text)
        PrintLine(I_Buff, txtKouAdd.Text)
        PrintLine(I_Buff, txtKouki.Text)
        PrintLine(I_Buff, txtChaku.Text)
        PrintLine(I_Buff, txtShun.Text)
        PrintLine(I_Buff, txtSekou.Text)
        PrintLine(I_Buff, txtNengo.Text)
        PrintLine(I_Buff, txtStartPage.Text)
        ' The two radio states are written as the text True or False.
        PrintLine(I_Buff, RdbPrintNo.Checked)
        PrintLine(I_Buff, RdbPrintYes.Checked)
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, TextLine(ip, i_page))
            Next
        Next
        ' MamePath, DrawPath and both cut arrays are made relative to the same base URI. An empty
        ' slot gives an empty line so the block keeps its length.
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                If MamePath(ip, i_page) <> "" Then
                    Dim fileUri As New Uri(baseUri, MamePath(ip, i_page))
                    PrintLine(I_Buff, baseUri.MakeRelativeUri(fileUri).ToString())
                Else
                    PrintLine(I_Buff, "")
                End If
            Next
        Next

        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, MameTurn(ip, i_page))
            Next
        Next

        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, MameSize(ip, i_page))
            Next
        Next
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, Mamezu(ip, i_page))
            Next
        Next
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                If DrawPath(ip, i_page) <> "" Then
                    Dim fileUri As New Uri(baseUri, DrawPath(ip, i_page))
                    PrintLine(I_Buff, baseUri.MakeRelativeUri(fileUri).ToString())
                Else
                    PrintLine(I_Buff, "")
                End If
            Next
        Next

        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, DrawSize(ip, i_page))
            Next
        Next
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, PT_Change(ip, i_page))
            Next
        Next

        For i_page = 1 To MaxPage
            For ip = 0 To 2
                If PhotoCutSave(ip, i_page) <> "" Then
                    Dim fileUri As New Uri(baseUri, PhotoCutSave(ip, i_page))
                    PrintLine(I_Buff, baseUri.MakeRelativeUri(fileUri).ToString())
                Else
                    PrintLine(I_Buff, "")
                End If
            Next
        Next
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                If MameCutSave(ip, i_page) <> "" Then
                    Dim fileUri As New Uri(baseUri, MameCutSave(ip, i_page))
                    PrintLine(I_Buff, baseUri.MakeRelativeUri(fileUri).ToString())
                Else
                    PrintLine(I_Buff, "")
                End If
            Next
        Next
        Application.DoEvents()

        ' Only the non-photo mode writes this extra metadata. The first character of DN_G chooses
        ' which of the two field sets follows.
        If DN <> " 【工事写真モード】" Then
            PrintLine(I_Buff, DN_G)
            PrintLine(I_Buff, DN_P)
            Dim i_py As Short
            Dim i_px As Short
            If Strings.Left(DN_G, 1) = "工" Then
                PrintLine(I_Buff, txtHaNo.Text)
                PrintLine(I_Buff, txtKoujiNo.Text)
                PrintLine(I_Buff, txtKoujiName.Text)
                PrintLine(I_Buff, cmbVerNo.Text)
                PrintLine(I_Buff, txtKouTNo.Text)
                PrintLine(I_Buff, cmbBunya.Text)
                PrintLine(I_Buff, cmbGyosyu.Text)
                ' Each list is written as its item count followed by the items, so a reader knows
                ' how many lines belong to it. An empty list writes only the count 0.
                PrintLine(I_Buff, lstKousyu.Items.Count)
                If lstKousyu.Items.Count = 0 Then
                Else
                    For i_py = 0 To lstKousyu.Items.Count - 1
                        PrintLine(I_Buff, lstKousyu.Items.Item(i_py).SubItems(0).Text)
                        PrintLine(I_Buff, lstKousyu.Items.Item(i_py).SubItems(1).Text)
                    Next
                End If
                PrintLine(I_Buff, lstAdr.Items.Count)
                If lstAdr.Items.Count = 0 Then
                Else
                    For i_py = 0 To lstAdr.Items.Count - 1
                        PrintLine(I_Buff, lstAdr.Items.Item(i_py).SubItems(0).Text)
                        PrintLine(I_Buff, lstAdr.Items.Item(i_py).SubItems(1).Text)
                    Next
                End If
                ' The dates are printed with PrintLine's own formatting of Date values, which is
                ' what a reader has to parse.
                PrintLine(I_Buff, dtpStDate.Value)
                PrintLine(I_Buff, dtpEdDate.Value)
                PrintLine(I_Buff, txtKounai.Text)
                PrintLine(I_Buff, "コメント終了サイン")
                PrintLine(I_Buff, cmbSoku.Text)
                PrintLine(I_Buff, txtW_do.Text)
                PrintLine(I_Buff, txtW_Min.Text)
                PrintLine(I_Buff, txtW_Sec.Text)
                PrintLine(I_Buff, txtE_Do.Text)
                PrintLine(I_Buff, txtE_Min.Text)
                PrintLine(I_Buff, txtE_Sec.Text)
                PrintLine(I_Buff, txtN_Do.Text)
                PrintLine(I_Buff, txtN_Min.Text)
                PrintLine(I_Buff, txtN_Sec.Text)
                PrintLine(I_Buff, txtS_Do.Text)
                PrintLine(I_Buff, txtS_Min.Text)
                PrintLine(I_Buff, txtS_Sec.Text)
                PrintLine(I_Buff, txtShisetsu.Text)
                PrintLine(I_Buff, txtHNo.Text)
                PrintLine(I_Buff, txtHDai.Text)
                PrintLine(I_Buff, txtHChu.Text)
                PrintLine(I_Buff, txtHSho.Text)
                PrintLine(I_Buff, txtUkeC.Text)
                PrintLine(I_Buff, txtUkeName.Text)
                PrintLine(I_Buff, txtYobi.Text)
                PrintLine(I_Buff, "コメント終了サイン")
                PrintLine(I_Buff, cbDF.Text)
                PrintLine(I_Buff, txt_SekouYEN.Text)
                PrintLine(I_Buff, txtHtan.Text)
                ' SelectedIndex is stored instead of text, so the combo lists must keep their item
                ' order for the file to load correctly.
                PrintLine(I_Buff, cmbICON.SelectedIndex)
                PrintLine(I_Buff, cmbBIMCIM.SelectedIndex)
            Else
                PrintLine(I_Buff, cmbVerNo1.Text)
                PrintLine(I_Buff, txtKouGNo.Text)
                PrintLine(I_Buff, txtSCode.Text)
                PrintLine(I_Buff, txtGName.Text)
                PrintLine(I_Buff, lstAdr1.Items.Count)
                If lstAdr1.Items.Count = 0 Then
                Else
                    For i_py = 0 To lstAdr1.Items.Count - 1
                        PrintLine(I_Buff, lstAdr1.Items.Item(i_py).SubItems(0).Text)
                        PrintLine(I_Buff, lstAdr1.Items.Item(i_py).SubItems(1).Text)
                    Next
                End If
                PrintLine(I_Buff, dtpStDate1.Value)
                PrintLine(I_Buff, dtpEdDate1.Value)
                PrintLine(I_Buff, cmbSoku1.Text)
                PrintLine(I_Buff, txtW_Do1.Text)
                PrintLine(I_Buff, txtW_Min1.Text)
                PrintLine(I_Buff, txtW_Sec1.Text)
                PrintLine(I_Buff, txtE_Do1.Text)
                PrintLine(I_Buff, txtE_Min1.Text)
                PrintLine(I_Buff, txtE_Sec1.Text)
                PrintLine(I_Buff, txtN_Do1.Text)
                PrintLine(I_Buff, txtN_Min1.Text)
                PrintLine(I_Buff, txtN_Sec1.Text)
                PrintLine(I_Buff, txtS_Do1.Text)
                PrintLine(I_Buff, txtS_Min1.Text)
                PrintLine(I_Buff, txtS_Sec1.Text)
                PrintLine(I_Buff, txtShisetsu1.Text)
                PrintLine(I_Buff, txtHKiC.Text)
                PrintLine(I_Buff, txtHKiN.Text)
                PrintLine(I_Buff, txtJuC.Text)
                PrintLine(I_Buff, txtJuN.Text)
                PrintLine(I_Buff, cmbGNai.Text)
                PrintLine(I_Buff, lstGCode.Items.Count)
                If lstGCode.Items.Count = 0 Then
                Else
                    For i_py = 0 To lstGCode.Items.Count - 1
                        PrintLine(I_Buff, lstGCode.Items.Item(i_py).SubItems(0).Text)
                    Next
                End If

                PrintLine(I_Buff, lstGKey.Items.Count)
                If lstGKey.Items.Count = 0 Then
                Else
                    For i_py = 0 To lstGKey.Items.Count - 1
                        PrintLine(I_Buff, lstGKey.Items.Item(i_py).SubItems(0).Text)
                    Next
                End If
                PrintLine(I_Buff, txtGaiyo.Text)
                PrintLine(I_Buff, "コメント終了サイン")
                PrintLine(I_Buff, txtYobi1.Text)
                PrintLine(I_Buff, "コメント終了サイン")
                PrintLine(I_Buff, txtTanto.Text)
                PrintLine(I_Buff, cmbICON_G.SelectedIndex)
                PrintLine(I_Buff, cmbBIMCIM_G.SelectedIndex)
            End If
            ' The number of entries in cmbSuiNo decides how many Kanri records are written. Each
            ' record indexes the Kanri arrays with that entry's position.
            PrintLine(I_Buff, cmbSuiNo.Items.Count)

            If cmbSuiNo.Items.Count = 0 Then
            Else
                For i_py = 0 To cmbSuiNo.Items.Count - 1
                    PrintLine(I_Buff, KanriRosen(i_py))
                    PrintLine(I_Buff, KanriRosenC(i_py))
                    PrintLine(I_Buff, KanriKendo(i_py))
                    ' For each two-dimensional Kanri array the upper bound of its second dimension
                    ' is written before the items, and the items are written only when that bound
                    ' is above 0.
                    PrintLine(I_Buff, UBound(KanriKasen, 2))
                    If UBound(KanriKasen, 2) = 0 Then
                    Else
                        For i_px = 0 To UBound(KanriKasen, 2)
                            PrintLine(I_Buff, KanriKasen(i_py, i_px))
                        Next
                    End If
                    PrintLine(I_Buff, UBound(KanriWayC, 2))
                    If UBound(KanriWayC, 2) = 0 Then
                    Else
                        For i_px = 0 To UBound(KanriWayC, 2)
                            PrintLine(I_Buff, KanriWayC(i_py, i_px))
                        Next
                    End If
                    PrintLine(I_Buff, UBound(KanriSo_StA, 2))
                    If UBound(KanriSo_StA, 2) = 0 Then
                    Else
                        ' The four So arrays share one bound and are written interleaved for each
                        ' index, so a reader must take them in groups of four.
                        For i_px = 0 To UBound(KanriSo_StA, 2)
                            PrintLine(I_Buff, KanriSo_StA(i_py, i_px))
                            PrintLine(I_Buff, KanriSo_StB(i_py, i_px))
                            PrintLine(I_Buff, KanriSo_EnA(i_py, i_px))
                            PrintLine(I_Buff, KanriSo_EnB(i_py, i_px))
                        Next
                    End If
                    PrintLine(I_Buff, UBound(KanriDi_StA, 2))
                    If UBound(KanriDi_StA, 2) = 0 Then
                    Else
                        For i_px = 0 To UBound(KanriDi_StA, 2)
                            PrintLine(I_Buff, KanriDi_StA(i_py, i_px))
                            PrintLine(I_Buff, KanriDi_StB(i_py, i_px))
                            PrintLine(I_Buff, KanriDi_EnA(i_py, i_px))
                            PrintLine(I_Buff, KanriDi_EnB(i_py, i_px))
                        Next
                    End If
                Next
            End If
            ' The number of entries in cmbShisetsuNo decides how many 13-line facility records
            ' follow.
            PrintLine(I_Buff, cmbShisetsuNo.Items.Count)
            If cmbShisetsuNo.Items.Count = 0 Then
            Else
                For i_py = 0 To cmbShisetsuNo.Items.Count - 1
                    PrintLine(I_Buff, ShisetsuCode(i_py))
                    PrintLine(I_Buff, ShisetsuName(i_py))
                    PrintLine(I_Buff, ShisetsuSoku(i_py))
                    PrintLine(I_Buff, I_Do(i_py))
                    PrintLine(I_Buff, I_Min(i_py))
                    PrintLine(I_Buff, I_Sec(i_py))
                    PrintLine(I_Buff, K_Do(i_py))
                    PrintLine(I_Buff, K_Min(i_py))
                    PrintLine(I_Buff, K_Sec(i_py))
                    PrintLine(I_Buff, KeiNo(i_py))
                    PrintLine(I_Buff, Z_X(i_py))
                    PrintLine(I_Buff, Z_Y(i_py))
                    PrintLine(I_Buff, IDO(i_py))

                Next
            End If
        End If
        ' TextTmpF is written in the same 8 × 3 × MaxPage order as TextTmp, but with no marker
        ' lines.
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                For i_max = 0 To 7
                    PrintLine(I_Buff, TextTmpF(i_max, ip, i_page))
                Next
            Next
        Next
        PrintLine(I_Buff, PT_G)
        PrintLine(I_Buff, PT_K)
        For i_page = 1 To MaxPage
            For ip = 0 To 2
                PrintLine(I_Buff, PhotoDate(ip, i_page))
            Next
        Next
        PrintLine(I_Buff, D_SaveOPT)
        ' SizeCheck is stored in the file, which keeps the 500 MB prompt from appearing again once
        ' it is True.
        PrintLine(I_Buff, SizeCheck)
        PrintLine(I_Buff, txtNengo2.Text)
        PrintLine(I_Buff, txtNengo1.Text)
        ' The text file has to be closed before zipping, or the archive could hold an incomplete
        ' b_file.
        FileClose(I_Buff)
        changeTagR()
        tF.Close()
        Try
            ' CreateFromDirectory fails if the target already exists, so the archive is built
            ' under a temporary name and then put in place of any older one.
            Dim tmpZipName As String = tmpPathName & ".tmp"
            If File.Exists(tmpZipName) Then
                File.Delete(tmpZipName)
            End If
            ' NoCompression with includeBaseDirectory False puts the Temp files at the archive
            ' root. The temporary name lets an older archive be replaced only after the new one
            ' has been built.
            ZipFile.CreateFromDirectory(EnvPath & "\Temp", tmpZipName, CompressionLevel.NoCompression, False)
            If File.Exists(tmpPathName) Then
                ' File.Replace with no backup name swaps the new archive in over the existing one.
                File.Replace(tmpZipName, tmpPathName, Nothing)
            Else
                File.Move(tmpZipName, tmpPathName)
            End If
        Catch ex As Exception
            Dim ErMessage = ex.Message
            ' The start of the exception message picks which of the two warnings is shown.
            If Strings.Left(ErMessage, 6) = "'java." Then
                MsgBox("バイナリデータが正しく圧縮できないため「Visual J#2.0パッケージ」が正しくインストールされていない可能性があります。" & vbCr & "ヘルプファイルを参照の上、パッケージをインストールしてください。", MsgBoxStyle.Exclamation, "この機能を使用するには【Visual J#2.0パッケージ】が必要です。")
            Else
                MsgBox("予期せぬエラーが発生しました。" & vbCr & vbCr & "エラー内容-------------------------------------" & vbCr & ErMessage, MsgBoxStyle.Exclamation, "予期せぬエラー")
            End If
            ' Any open form with the compression title is closed so that it does not stay on
            ' screen after a failure.
            For Each frms As Form In My.Application.OpenForms
                If frms.Text = "ファイルを圧縮しています．．．" Then
                    frms.Close()
                    Exit For
                End If
            Next
        End Try
' This point is reached after a normal save, after a failed zip, and from the size dialog. Temp is
' kept, and the files the program goes on using are copied out of it.
RestorePaths:
        Directory.CreateDirectory(EnvPath & "\ImgTemp")
        Dim diTarget2 As New DirectoryInfo(EnvPath & "\Temp")
        Dim fi2 As FileInfo
        For Each fi2 In diTarget2.GetFiles()
            ' Only files whose names start with image, meaning the resized imageP and imageM
            ' copies, are kept in ImgTemp for further editing.
            If Strings.Left(fi2.Name, 5) = "image" Then
                fi2.CopyTo(EnvPath & "\ImgTemp\" & fi2.Name, True)
            End If
        Next

        If DrawData = True Then
            Dim fi3 As FileInfo
            Directory.CreateDirectory(EnvPath & "\DrawTemp")
            For Each fi3 In diTarget2.GetFiles()
                ' Drawing files and CutImage files go back to DrawTemp, matching the DrawPath and
                ' cut paths set below.
                If Strings.Left(fi3.Name, 5) = "drawP" Or Strings.Left(fi3.Name, 6) = "CutIma" Then
                    fi3.CopyTo(EnvPath & "\DrawTemp\" & fi3.Name, True)
                End If
            Next
        End If
        For i_page = 0 To MaxPage
            For ip = 0 To 2
                If DrawPath(ip, i_page) <> "" Then
                    DrawPath(ip, i_page) = EnvPath & "\DrawTemp\" & Path.GetFileName(DrawPath(ip, i_page))
                End If
                If DN = " 【工事写真モード】" Then
                    If FilePath(ip, i_page) <> "" Then
                        ' FilePath is only re-rooted in the photo mode, because it was only moved
                        ' into Temp in that mode.
                        FilePath(ip, i_page) = EnvPath & "\ImgTemp\" & Path.GetFileName(FilePath(ip, i_page))
                    End If
                End If
                If MamePath(ip, i_page) <> "" Then
                    MamePath(ip, i_page) = EnvPath & "\ImgTemp\" & Path.GetFileName(MamePath(ip, i_page))
                End If
                ' The cut path is re-rooted to DrawTemp and then exchanged with FilePath. This
                ' undoes the assignment at the start, so FilePath again shows the cut image and
                ' PhotoCutSave again holds the other image.
                If PhotoCutSave(ip, i_page) <> "" Then
                    PhotoCutSave(ip, i_page) = EnvPath & "\DrawTemp\" & Path.GetFileName(PhotoCutSave(ip, i_page))
                    Dim tSt As String
                    tSt = PhotoCutSave(ip, i_page)
                    PhotoCutSave(ip, i_page) = FilePath(ip, i_page)
                    FilePath(ip, i_page) = tSt
                End If
                ' The mame pair is re-rooted and exchanged in the same way, so MamePath again
                ' shows the cut image.
                If MameCutSave(ip, i_page) <> "" Then
                    MameCutSave(ip, i_page) = EnvPath & "\DrawTemp\" & Path.GetFileName(MameCutSave(ip, i_page))
                    Dim tSt As String
                    tSt = MameCutSave(ip, i_page)
                    MameCutSave(ip, i_page) = MamePath(ip, i_page)
                    MamePath(ip, i_page) = tSt
                End If
            Next
        Next
        Me.Cursor = Cursors.Default
        Me.Enabled = True
        ' ImgCash runs only after every path points at ImgTemp or DrawTemp again.
        ImgCash()
        ' Setting TopMost on and then off brings the form to the front without leaving it on top.
        Me.TopMost = True
        Me.Refresh()
        Me.TopMost = False
        ' FileNewSave runs only after the restore, so that it starts from the normal working
        ' paths.
        If SizeNewSave Then FileNewSave()
    End Sub
End Class
