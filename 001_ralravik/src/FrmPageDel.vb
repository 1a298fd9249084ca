''' <summary>
''' Lets the user clear, delete or insert the current page of shared per-page arrays, each page
''' holding three slots of photo, drawing, Mame and text data, and runs the chosen action when OK is
''' pressed. Every action reads and writes the shared Page and MaxPage values and the arrays
''' directly, and insert writes page index up to 300, so the page dimension must reach 300 and the
''' slot dimension 2. After any OK, if any page still refers to a drawing or cut image, the files in
''' DrawTemp are staged through a Temp2 folder and copied back under names that match each slot's
''' current page number. Cancel only sets the shared Cxl flag, while OK sets ChangeTag and leaves
''' Cxl as it was.
''' </summary>
Public Class FrmPageDel

    Private Sub BtnCxl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCxl.Click

        Cxl = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs the action of whichever radio button is checked; if none is, no array changes, but the
    ''' file renaming below still runs and ChangeTag is still set.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The form stays disabled while arrays are rewritten and files copied, and every early
        ' exit re-enables it before returning; the DoEvents calls below let the window repaint
        ' meanwhile.
        Me.Enabled = False
        Dim i, j, k As Short
        ' Starts False and becomes True if any page from 1 to MaxPage still refers to a drawing or
        ' cut image.
        Dim DrawExis As Boolean

        ' Clear empties the three slots of the current page, resets TextLine to 8 and every
        ' TextTmpF entry to 12, and leaves PageLayout, FileSize, PhotoDate and MaxPage unchanged,
        ' so the page keeps its place.
        If RdbCrear.Checked = True Then
            If MsgBox("一度消去を実行すると元に戻せません" + vbCr + vbCr _
                      + "実行してもよろしいですか？", MsgBoxStyle.YesNo + _
                      MsgBoxStyle.Exclamation, "確認") = MsgBoxResult.Yes Then
                For i = 0 To 2
                    FilePath(i, Page) = ""
                    DrawPath(i, Page) = ""
                    DrawSize(i, Page) = ""
                    TextData(i, Page) = ""
                    PhotoTitle(i, Page) = ""
                    PhotoTurn(i, Page) = 0
                    MamePath(i, Page) = ""
                    MameTurn(i, Page) = 0
                    MameSize(i, Page) = ""
                    Mamezu(i, Page) = 0
                    TextLine(i, Page) = 8
                    PhotoCutSave(i, Page) = ""
                    MameCutSave(i, Page) = ""
                    PT_Change(i, Page) = False
                    For j = 0 To 7
                        TextTmp(j, i, Page) = ""
                        TextTmpF(j, i, Page) = 12
                    Next
                Next
            Else
                Me.Enabled = True
                Exit Sub
            End If
        ElseIf RdbDel.Checked = True Then            '削除

            ' Delete removes the current page and closes the gap: later pages move down by one and
            ' the old last page is emptied. With MaxPage 5 and Page 2, pages 3, 4 and 5 become 2,
            ' 3 and 4, page 5 is cleared and MaxPage becomes 4, while Page stays 2 and now shows
            ' the former page 3.
            If MsgBox("一度削除を実行すると元に戻せません" + vbCr + vbCr _
                      + "実行してもよろしいですか？", MsgBoxStyle.YesNo + _
                      MsgBoxStyle.Exclamation, "確認") = MsgBoxResult.Yes Then

                ' When the current page is not the last, the shift below overwrites this cleared
                ' data with the next page anyway; the clearing only decides the result when it is
                ' the last page.
                For i = 0 To 2  'フォームからデータをクリアー
                    FilePath(i, Page) = ""
                    DrawPath(i, Page) = ""
                    DrawSize(i, Page) = ""
                    TextData(i, Page) = ""
                    PhotoTitle(i, Page) = ""
                    PhotoTurn(i, Page) = 0
                    PageLayout(Page) = 0
                    FileSize(i, Page) = ""
                    MamePath(i, Page) = ""
                    MameTurn(i, Page) = 0
                    MameSize(i, Page) = ""
                    Mamezu(i, Page) = 0
                    TextLine(i, Page) = 8
                    PhotoCutSave(i, Page) = ""
                    MameCutSave(i, Page) = ""
                    PT_Change(i, Page) = False
                    PhotoDate(i, Page) = ""
                    For j = 0 To 7
                        TextTmp(j, i, Page) = ""
                        TextTmpF(j, i, Page) = 12
                    Next
                Next
                If Page <> MaxPage Then     '現在のページが最後のままでない時
                    ' Ascending order is required: page k is overwritten from k+1 before k+1
                    ' itself is overwritten, so no page is lost.
                    For k = Page To MaxPage - 1
                        Application.DoEvents()
                        For i = 0 To 2  'データを一ページずつ移動
                            FilePath(i, k) = FilePath(i, k + 1)
                            DrawPath(i, k) = DrawPath(i, k + 1)
                            DrawSize(i, k) = DrawSize(i, k + 1)
                            TextData(i, k) = TextData(i, k + 1)
                            PhotoTitle(i, k) = PhotoTitle(i, k + 1)
                            PhotoTurn(i, k) = PhotoTurn(i, k + 1)
                            PageLayout(k) = PageLayout(k + 1)
                            FileSize(i, k) = FileSize(i, k + 1)
                            MamePath(i, k) = MamePath(i, k + 1)
                            MameTurn(i, k) = MameTurn(i, k + 1)
                            MameSize(i, k) = MameSize(i, k + 1)
                            Mamezu(i, k) = Mamezu(i, k + 1)
                            TextLine(i, k) = TextLine(i, k + 1)
                            PhotoCutSave(i, k) = PhotoCutSave(i, k + 1)
                            MameCutSave(i, k) = MameCutSave(i, k + 1)
                            PT_Change(i, k) = PT_Change(i, k + 1)
                            PhotoDate(i, k) = PhotoDate(i, k + 1)
                            For j = 0 To 7
                                TextTmp(j, i, k) = TextTmp(j, i, k + 1)
                                TextTmpF(j, i, k) = TextTmpF(j, i, k + 1)
                            Next
                        Next
                    Next
                    ' After the shift the old last page duplicates what now sits at MaxPage-1, so
                    ' it is reset to empty defaults before MaxPage shrinks.
                    For i = 0 To 2  '「一番最後」のデータを削除
                        FilePath(i, MaxPage) = ""
                        DrawPath(i, MaxPage) = ""
                        DrawSize(i, MaxPage) = ""
                        TextData(i, MaxPage) = ""
                        PhotoTitle(i, MaxPage) = ""
                        PhotoTurn(i, MaxPage) = 0
                        PageLayout(MaxPage) = 0
                        FileSize(i, MaxPage) = ""
                        MamePath(i, MaxPage) = ""
                        MameTurn(i, MaxPage) = 0
                        MameSize(i, MaxPage) = ""
                        Mamezu(i, MaxPage) = 0
                        TextLine(i, MaxPage) = 8
                        PhotoCutSave(i, MaxPage) = ""
                        MameCutSave(i, MaxPage) = ""
                        PT_Change(i, MaxPage) = False
                        PhotoDate(i, MaxPage) = ""
                        For j = 0 To 7
                            TextTmp(j, i, MaxPage) = ""
                            TextTmpF(j, i, MaxPage) = 12
                        Next
                    Next
                    MaxPage = MaxPage - 1
                Else             '現在のページが一番最後のページの場合
                    ' With a single page nothing moves, MaxPage stays 1 and one empty page
                    ' remains.
                    If MaxPage = 1 Then       '現在のページが１枚目(最後)の場合
                    Else           '	ページが２ページ以降の時
                        ' Deleting the last of several pages, e.g. MaxPage 4 and Page 4, gives
                        ' MaxPage 3 and Page 3, keeping the current page within range; the cleared
                        ' page 4 now lies beyond MaxPage.
                        MaxPage = MaxPage - 1
                        Page = Page - 1
                    End If
                End If

            Else
                Me.Enabled = True
                Exit Sub
            End If
        ElseIf RdbIns.Checked = True Then    '入れる

            ' At the 300-page limit the user must accept losing page 300: setting MaxPage to 299
            ' makes the shift start at page 299, so the old page 299 overwrites page 300, and
            ' MaxPage returns to 300 at the end.
            If MaxPage = 300 Then
                If MsgBox("作成済みのページが最大数に達している為、ページを挿入すると" _
                   & 300 & "ページ目のデータが消去されます。" + vbCr + vbCr _
                   & 300 & "ページ目を消去してページを挿入してもよろしいですか？", _
                   MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "ページ挿入確認") = MsgBoxResult.Ok Then
                    MaxPage = 299
                Else
                    Me.Enabled = True
                    Exit Sub
                End If
            End If


            ' Descending order is required: page k is copied to k+1 before k is overwritten from
            ' k-1. With MaxPage 4 and Page 2 this copies 4 to 5, 3 to 4 and 2 to 3, then page 2 is
            ' cleared and MaxPage becomes 5.
            For k = MaxPage To Page Step -1
                Application.DoEvents()
                For i = 0 To 2                          'データを一つずつ後ろへずらす
                    FilePath(i, k + 1) = FilePath(i, k)
                    DrawPath(i, k + 1) = DrawPath(i, k)
                    DrawSize(i, k + 1) = DrawSize(i, k)
                    TextData(i, k + 1) = TextData(i, k)
                    PhotoTitle(i, k + 1) = PhotoTitle(i, k)
                    PhotoTurn(i, k + 1) = PhotoTurn(i, k)
                    PageLayout(k + 1) = PageLayout(k)
                    FileSize(i, k + 1) = FileSize(i, k)
                    MamePath(i, k + 1) = MamePath(i, k)
                    MameTurn(i, k + 1) = MameTurn(i, k)
                    MameSize(i, k + 1) = MameSize(i, k)
                    Mamezu(i, k + 1) = Mamezu(i, k)
                    TextLine(i, k + 1) = TextLine(i, k)
                    PhotoCutSave(i, k + 1) = PhotoCutSave(i, k)
                    MameCutSave(i, k + 1) = MameCutSave(i, k)
                    PT_Change(i, k + 1) = PT_Change(i, k)
                    PhotoDate(i, k + 1) = PhotoDate(i, k)
                    For j = 0 To 7
                        TextTmp(j, i, k + 1) = TextTmp(j, i, k)
                        TextTmpF(j, i, k + 1) = TextTmpF(j, i, k)
                    Next
                Next
            Next                                                       'フォームからデータをクリアー
            ' The inserted page gets the same empty defaults that delete uses.
            For i = 0 To 2
                FilePath(i, Page) = ""
                DrawPath(i, Page) = ""
                DrawSize(i, Page) = ""
                TextData(i, Page) = ""
                PhotoTitle(i, Page) = ""
                PhotoTurn(i, Page) = 0
                PageLayout(Page) = 0
                FileSize(i, Page) = ""
                MamePath(i, Page) = ""
                MameTurn(i, Page) = 0
                MameSize(i, Page) = ""
                Mamezu(i, Page) = 0
                TextLine(i, Page) = 8
                PhotoCutSave(i, Page) = ""
                MameCutSave(i, Page) = ""
                PT_Change(i, Page) = False
                PhotoDate(i, Page) = ""
                For j = 0 To 7
                    TextTmp(j, i, Page) = ""
                    TextTmpF(j, i, Page) = 12
                Next
            Next
            MaxPage = MaxPage + 1
        End If

        ' Only pages 1 to MaxPage are scanned, so data left beyond MaxPage plays no part; when
        ' nothing is found, DrawTemp is left untouched.
        For k = 1 To MaxPage        '描画しているページがあるかを確認
            For i = 0 To 2
                If DrawPath(i, k) <> "" Or PhotoCutSave(i, k) <> "" Or MameCutSave(i, k) <> "" Then
                    DrawExis = True
                End If
            Next
        Next
        '写真未設定でも描写データがある場合
        If DrawExis = True Then
            ' Every file in DrawTemp is moved into Temp2 first, so writing a renamed file back can
            ' never overwrite a source another slot still has to read: after deleting page 2, the
            ' old drawP3-1.png becomes drawP2-1.png while the old drawP4-1.png becomes
            ' drawP3-1.png.
            System.IO.Directory.CreateDirectory(EnvPath + "\Temp2")
            Dim di As IO.DirectoryInfo = New System.IO.DirectoryInfo(EnvPath + "\DrawTemp\")
            For Each dir As System.IO.FileInfo In di.GetFiles
                dir.CopyTo(EnvPath + "\Temp2\" + dir.Name, True)
                System.IO.File.Delete(EnvPath + "\DrawTemp\" + dir.Name)
            Next

            For k = 1 To MaxPage
                Application.DoEvents()
                For i = 0 To 2
                    If DrawPath(i, k) <> "" Then
                        ' The path is redirected to Temp2 by file name alone, so it expects the
                        ' drawing file to have been in DrawTemp.
                        DrawPath(i, k) = EnvPath + "\Temp2\" + System.IO.Path.GetFileName(DrawPath(i, k))
                        ' A name that does not begin with "drawP", this page number, "-" and the
                        ' slot number plus one is copied back as drawP{k}-{slot+1}.png; a matching
                        ' name is copied back unchanged. For the old page 3, slot 0, now at k = 2,
                        ' "drawP3-1" differs from "drawP2-1", so it is saved as drawP2-1.png.
                        If Strings.Left(System.IO.Path.GetFileName(DrawPath(i, k)), 5 + k.ToString.Length) <> "drawP" & k _
                            Or Strings.Left(System.IO.Path.GetFileName(DrawPath(i, k)), 7 + k.ToString.Length) <> "drawP" & k & "-" & i + 1 Then

                            System.IO.File.Copy(DrawPath(i, k), EnvPath + "\DrawTemp\drawP" & k & "-" & i + 1 & ".png", True)
                            DrawPath(i, k) = EnvPath + "\DrawTemp\drawP" & k & "-" & i + 1 & ".png"
                        Else
                            System.IO.File.Copy(DrawPath(i, k), EnvPath + "\DrawTemp\" + System.IO.Path.GetFileName(DrawPath(i, k)), True)
                            DrawPath(i, k) = EnvPath + "\DrawTemp\" + System.IO.Path.GetFileName(DrawPath(i, k))
                        End If

                    End If
                    ' Photo cut images are followed through FilePath when PhotoCutSave is set, and
                    ' are staged and renamed the same way, to CutImageP{k}-{slot+1}.jpg.
                    If PhotoCutSave(i, k) <> "" Then
                        FilePath(i, k) = EnvPath + "\Temp2\" + System.IO.Path.GetFileName(FilePath(i, k))
                        If Strings.Left(System.IO.Path.GetFileName(FilePath(i, k)), 10) <> "CutImageP" & k _
                          Or Strings.Left(System.IO.Path.GetFileName(FilePath(i, k)), 12) <> "CutImageP" & k & "-" & i + 1 Then

                            System.IO.File.Copy(FilePath(i, k), EnvPath + "\DrawTemp\CutImageP" & k & "-" & i + 1 & ".jpg", True)
                            FilePath(i, k) = EnvPath + "\DrawTemp\CutImageP" & k & "-" & i + 1 & ".jpg"
                        Else
                            System.IO.File.Copy(FilePath(i, k), EnvPath + "\DrawTemp\" + System.IO.Path.GetFileName(FilePath(i, k)), True)
                            FilePath(i, k) = EnvPath + "\DrawTemp\" + System.IO.Path.GetFileName(FilePath(i, k))
                        End If

                    End If
                    ' Mame cut images are followed through MamePath when MameCutSave is set, with
                    ' prefix lengths taken from the page number and the canonical name
                    ' CutImageM{k}-{slot+1}.jpg.
                    If MameCutSave(i, k) <> "" Then
                        MamePath(i, k) = EnvPath + "\Temp2\" + System.IO.Path.GetFileName(MamePath(i, k))

                        If Strings.Left(System.IO.Path.GetFileName(MamePath(i, k)), 9 + k.ToString.Length) <> "CutImageM" & k _
                          Or Strings.Left(System.IO.Path.GetFileName(MamePath(i, k)), 11 + k.ToString.Length) <> "CutImageM" & k & "-" & i + 1 Then

                            System.IO.File.Copy(MamePath(i, k), EnvPath + "\DrawTemp\CutImageM" & k & "-" & i + 1 & ".jpg", True)
                            MamePath(i, k) = EnvPath + "\DrawTemp\CutImageM" & k & "-" & i + 1 & ".jpg"
                        Else
                            System.IO.File.Copy(MamePath(i, k), EnvPath + "\DrawTemp\" + System.IO.Path.GetFileName(MamePath(i, k)), True)
                            MamePath(i, k) = EnvPath + "\DrawTemp\" + System.IO.Path.GetFileName(MamePath(i, k))
                        End If
                    End If
                Next
            Next
            ' Deleting Temp2 with its contents discards every staged file that no slot copied
            ' back, such as the drawings of a deleted page or of the page lost at the 300-page
            ' limit.
            System.IO.Directory.Delete(EnvPath + "\Temp2", True)

        End If

        ' Set after every completed action, including clear, whether or not any file was moved.
        ChangeTag = "変更"
        Me.Enabled = True
        Me.Close()

    End Sub

    Private Sub FrmPageDel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Delete is offered only when more than one page exists; clear and insert stay available.
        If MaxPage = 1 Then
            RdbDel.Enabled = False
        End If
    End Sub
End Class
