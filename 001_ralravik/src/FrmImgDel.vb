''' <summary>
''' Edits one image slot, picked by the shared Btn_No and Page, inside page-indexed global arrays.
''' It can clear the slot, delete it and pull every later slot back one place, insert an empty slot
''' by pushing later slots forward, or clear only the slot's image, text or Mame part. A page holds
''' slots 0–2 when its PageLayout is 0 and slots 0–1 otherwise, and each shift crosses page
''' boundaries through slot 0 of the next page. Every move or wipe goes through ReloadData and
''' DataClr, which read the form's A_ and B_ position fields, so those fields must be set before
''' each call. After a delete or insert, PhotoChange renames the image files held in DrawTemp so
''' each name matches the page and slot that now refers to it.
''' </summary>
Public Class FrmImgDel

    ''' <summary>
    ''' B_BtnNo and B_Page name the destination slot that ReloadData writes into. A_BtnNo and A_Page
    ''' name the source slot it reads from, and also the slot that DataClr wipes.
    ''' </summary>
    Dim B_BtnNo As Int16
    Dim A_BtnNo As Int16
    Dim B_Page As Int16
    Dim A_Page As Int16


    Private Sub BtnCxl_Click(sender As Object, e As EventArgs) Handles BtnCxl.Click
        ' Only this button sets Cxl to True. A finished action closes with the False value that
        ' Load set.
        Cxl = True
        Me.Close()
    End Sub

    Private Sub FrmImgDel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The RTF is loaded into rich text boxes so that .Text returns plain text. RTF that holds
        ' only formatting and no characters then reads as "" and counts as no text in the checks
        ' below.
        rtbTMP.Rtf = TextData(Btn_No, Page)
        rtbTMP2.Rtf = PhotoTitle(Btn_No, Page)

        ' & binds more loosely than +, so Btn_No + 1 is computed first. Btn_No 0 gives the 1-based
        ' title "イメージ1 の消去・挿入".
        Me.Text = "イメージ" & Btn_No + 1 & " の消去・挿入"
        ' Cxl is reset on every open, so a value left over from an earlier cancel does not carry
        ' into this run.
        Cxl = False

        'もし豆図データがなかったら豆図削除は選択できない
        If MamePath(Btn_No, Page) = "" Then
            RdbMameClear.Enabled = False
        Else
            RdbMameClear.Enabled = True
        End If

        'もしイメージデータがなかったらイメージ削除は選択できない
        If FilePath(Btn_No, Page) = "" Then
            RdbImgClear.Enabled = False
        Else
            RdbImgClear.Enabled = True
        End If

        'もしテキストがなかったらテキスト削除は選択できない
        If rtbTMP.Text = "" And rtbTMP2.Text = "" Then
            RdbTextClear.Enabled = False
        Else
            RdbTextClear.Enabled = True
        End If

        'もしデータがなにもなかったら全消去は選択できなく全削除を選択
        If FilePath(Btn_No, Page) = "" And rtbTMP.Text = "" And rtbTMP2.Text = "" And DrawPath(Btn_No, Page) = "" And MamePath(Btn_No, Page) = "" Then
            ' A slot with no image, text, title, drawing or Mame has nothing to clear, so that
            ' option is disabled and delete is preselected.
            RdbClear.Enabled = False
            RdbDel.Checked = True
        Else
            RdbClear.Enabled = True
        End If
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Dim i As Int16
        Dim j As Int16
        If RdbClear.Checked = True Then
            ' Answering No returns without closing, so the user can choose another option or
            ' cancel.
            If MsgBox("一度消去を実行すると元に戻せません" & vbCr & vbCr & "実行してもよろしいですか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認") = vbYes Then
                ' Clear targets the selected slot through the A_ fields because DataClr wipes the
                ' slot named by A_.
                A_BtnNo = Btn_No
                A_Page = Page
                '選択ボタンのデータがカット写真だったらカット写真のデータを消去
                If PhotoCutSave(A_BtnNo, A_Page) <> Nothing Then
                    ' The files are deleted before DataClr because DataClr blanks the paths that
                    ' name them. In VB a string compared with Nothing is compared with "", so each
                    ' test is true only when the marker is non-empty. FilePath's file is removed
                    ' only when PhotoCutSave is set.
                    System.IO.File.Delete(FilePath(A_BtnNo, A_Page))
                End If
                '選択ボタンのデータに描画イメージがあったら描画イメージデータを消去
                If DrawPath(A_BtnNo, A_Page) <> Nothing Then
                    System.IO.File.Delete(DrawPath(A_BtnNo, A_Page))
                End If
                '選択ボタンのデータが豆図有りだったら豆図画像データを消去
                If MameCutSave(A_BtnNo, A_Page) <> Nothing Then
                    System.IO.File.Delete(MamePath(A_BtnNo, A_Page))
                End If
                'データクリア実行
                Call DataClr()

            Else
                Exit Sub
            End If

        ElseIf RdbDel.Checked = True Then
            If MsgBox("一度削除を実行すると元に戻せません" & vbCr & vbCr & "実行してもよろしいですか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認") = vbYes Then

                ' Each slot from the selected one onward is overwritten by its successor, front to
                ' back, so every value is copied before its own slot is overwritten. For example,
                ' Btn_No 0 on a layout-0 page does slot0←slot1, then slot1←slot2, then slot2←slot
                ' 0 of the next page.
                Select Case Btn_No
                    Case 2
                        B_BtnNo = 2
                        B_Page = Page
                        A_BtnNo = 0
                        A_Page = Page + 1

                        Call ReloadData()

                    Case 1
                        ' On a layout-0 page slot 2 exists, so slot 1 takes slot 2 first. On other
                        ' layouts slot 1 is the last slot and takes slot 0 of the next page
                        ' directly.
                        If PageLayout(Page) = 0 Then
                            B_BtnNo = 1
                            B_Page = Page
                            A_BtnNo = 2
                            A_Page = Page

                            Call ReloadData()

                            B_BtnNo = 2
                            B_Page = Page
                            A_BtnNo = 0
                            A_Page = Page + 1

                            Call ReloadData()
                        Else
                            B_BtnNo = 1
                            B_Page = Page
                            A_BtnNo = 0
                            A_Page = Page + 1

                            Call ReloadData()
                        End If

                    Case 0
                        If PageLayout(Page) = 0 Then
                            For i = 0 To 1
                                B_BtnNo = i
                                B_Page = Page
                                A_BtnNo = i + 1
                                A_Page = Page

                                Call ReloadData()
                            Next i

                            B_BtnNo = 2
                            B_Page = Page
                            A_BtnNo = 0
                            A_Page = Page + 1

                            Call ReloadData()
                        Else
                            B_BtnNo = 0
                            B_Page = Page
                            A_BtnNo = 1
                            A_Page = Page

                            Call ReloadData()

                            B_BtnNo = 1
                            B_Page = Page
                            A_BtnNo = 0
                            A_Page = Page + 1

                            Call ReloadData()
                        End If
                End Select

                ' The same one-place pull runs on every later page. The last pass, at i = MaxPage,
                ' copies slot 0 of page MaxPage+1 into MaxPage's last slot. MaxPage itself is not
                ' changed by a delete.
                For i = Page + 1 To MaxPage

                    If PageLayout(i) = 0 Then
                        For j = 0 To 1
                            B_BtnNo = j
                            B_Page = i
                            A_BtnNo = j + 1
                            A_Page = i

                            Call ReloadData()
                        Next j

                        B_BtnNo = 2
                        B_Page = i
                        A_BtnNo = 0
                        A_Page = i + 1

                        Call ReloadData()
                    Else
                        B_BtnNo = 0
                        B_Page = i
                        A_BtnNo = 1
                        A_Page = i

                        Call ReloadData()

                        B_BtnNo = 1
                        B_Page = i
                        A_BtnNo = 0
                        A_Page = i + 1

                        Call ReloadData()
                    End If
                Next i

                '描画用データ体系の更新
                Call PhotoChange()

            Else
                Exit Sub
            End If

        ElseIf RdbIns.Checked = True Then
            ' Page 300 is treated as the final page. Its last slot is slot 2 on layout 0 and slot
            ' 1 otherwise. Concatenating path, text and title gives "" only when all three are
            ' empty. An insert would push that slot off the end, so the user must agree to clear
            ' it first, and Cancel aborts the whole insert.
            Dim s As String = FilePath(2, 300) & TextData(2, 300) & PhotoTitle(2, 300)
            Dim s1 As String = FilePath(1, 300) & TextData(1, 300) & PhotoTitle(1, 300)
            If (PageLayout(300) = 0 And s <> "") Or (PageLayout(300) <> 0 And s1 <> "") Then
                If MsgBox(300 & "ページ目最後のイメージにデータが存在する為、イメージを挿入すると" & 300 & "ページ目最後のイメージが消去されます。" & vbCr & vbCr & 300 & "ページ目最後のイメージを消去して挿入を続けてもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "イメージ挿入確認") = vbOK Then
                    If PageLayout(300) = 0 Then
                        i = 2
                    Else
                        i = 1
                    End If
                    ' DataClr only blanks the arrays for that slot. No file is deleted at this
                    ' point.
                    A_BtnNo = i
                    A_Page = 300
                    Call DataClr()
                Else
                    Exit Sub
                End If
            End If
            '途中データ移動
            For i = MaxPage To Page + 1 Step -1
                If PageLayout(i) = 0 Then
                    B_BtnNo = 0
                    B_Page = i + 1
                    A_BtnNo = 2
                    A_Page = i

                    Call ReloadData()

                    For j = 1 To 0 Step -1
                        B_BtnNo = j + 1
                        B_Page = i
                        A_BtnNo = j
                        A_Page = i

                        Call ReloadData()
                    Next j
                Else
                    B_BtnNo = 0
                    B_Page = i + 1
                    A_BtnNo = 1
                    A_Page = i

                    Call ReloadData()

                    B_BtnNo = 1
                    B_Page = i
                    A_BtnNo = 0
                    A_Page = i

                    Call ReloadData()
                End If
            Next i
            '選択ボタンデータ整理
            Select Case Btn_No
                ' On the selected page, its last slot first goes into slot 0 of the next page,
                ' which the loop above has already freed. The slots after Btn_No then move up one
                ' place, and DataClr empties Btn_No to form the inserted blank slot. Slot 2 only
                ' exists on layout-0 pages.
                Case 2
                    B_BtnNo = 0
                    B_Page = Page + 1
                    A_BtnNo = 2
                    A_Page = Page

                    Call ReloadData()

                    A_BtnNo = 2
                    A_Page = Page

                    Call DataClr()

                Case 1
                    ' With Btn_No 1 on layout 0: slot 2 goes to the next page, slot1 moves into
                    ' slot 2, and then slot 1 is cleared. On other layouts slot 1 is the last slot
                    ' and goes straight to the next page.
                    If PageLayout(Page) = 0 Then
                        B_BtnNo = 0
                        B_Page = Page + 1
                        A_BtnNo = 2
                        A_Page = Page

                        Call ReloadData()

                        B_BtnNo = 2
                        B_Page = Page
                        A_BtnNo = 1
                        A_Page = Page

                        Call ReloadData()
                    Else
                        B_BtnNo = 0
                        B_Page = Page + 1
                        A_BtnNo = 1
                        A_Page = Page

                        Call ReloadData()
                    End If

                    A_BtnNo = 1
                    A_Page = Page

                    Call DataClr()

                Case 0
                    ' Slots move from the highest down (2←1, then 1←0) so that slot 1 is read
                    ' before it is overwritten.
                    If PageLayout(Page) = 0 Then
                        B_BtnNo = 0
                        B_Page = Page + 1
                        A_BtnNo = 2
                        A_Page = Page

                        Call ReloadData()

                        For i = 1 To 0 Step -1
                            B_BtnNo = i + 1
                            B_Page = Page
                            A_BtnNo = i
                            A_Page = Page

                            Call ReloadData()

                        Next i
                    Else
                        B_BtnNo = 0
                        B_Page = Page + 1
                        A_BtnNo = 1
                        A_Page = Page

                        Call ReloadData()

                        B_BtnNo = 1
                        B_Page = Page
                        A_BtnNo = 0
                        A_Page = Page

                        Call ReloadData()

                    End If

                    A_BtnNo = 0
                    A_Page = Page

                    Call DataClr()

            End Select

            '挿入によってページを増やす場合
            If FilePath(0, MaxPage + 1) <> "" Or TextData(0, MaxPage + 1) <> "" Or PhotoTitle(0, MaxPage + 1) <> "" Or DrawPath(0, MaxPage + 1) <> "" Or MamePath(0, MaxPage + 1) <> "" Then
                ' The insert shifts data into slot 0 of MaxPage + 1. If that slot now holds an
                ' image path, text, title, drawing or sketch, the page count grows by one.
                MaxPage = MaxPage + 1
            End If

            '描画データ体系の更新
            Call PhotoChange()

        ElseIf RdbImgClear.Checked = True Then
            If MsgBox("一度消去を実行すると元に戻せません" & vbCr & vbCr & "実行してもよろしいですか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認") = vbYes Then
                '選択ボタンのデータがカット写真だったらカット写真のデータを消去
                If PhotoCutSave(Btn_No, Page) <> Nothing Then
                    ' Only the image part is removed. Text, title and Mame fields stay in place.
                    System.IO.File.Delete(FilePath(Btn_No, Page))
                End If
                '選択ボタンのデータに描画イメージがあったら描画イメージデータを消去
                If DrawPath(Btn_No, Page) <> Nothing Then
                    System.IO.File.Delete(DrawPath(Btn_No, Page))
                End If

                'イメージ以外のデータはクリアせずデイメージのデータのみクリア
                FilePath(Btn_No, Page) = ""
                ' DrawPath is blanked after its file is deleted, because the deletion reads the
                ' path.
                DrawPath(Btn_No, Page) = ""
                PhotoTurn(Btn_No, Page) = 0
                PhotoCutSave(Btn_No, Page) = ""
                PhotoDate(Btn_No, Page) = ""
            Else
                Exit Sub
            End If


        ElseIf RdbTextClear.Checked = True Then
            If MsgBox("一度消去を実行すると元に戻せません" & vbCr & vbCr & "実行してもよろしいですか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認") = vbYes Then
                'テキストデータを消去
                TextData(Btn_No, Page) = ""
                ' The title is cleared along with the body text, because Load treats the two
                ' together as the slot's text.
                PhotoTitle(Btn_No, Page) = ""
                ' 8 for TextLine and 12 for TextTmpF are the same empty-slot defaults that DataClr
                ' writes.
                TextLine(Btn_No, Page) = 8
                'テキスト手書きデータを消去
                For i = 0 To 7
                    ' Each slot carries eight handwritten text entries, indexes 0–7, and each
                    ' entry has a paired TextTmpF value.
                    TextTmp(i, Btn_No, Page) = ""
                    TextTmpF(i, Btn_No, Page) = 12
                Next i
            Else
                Exit Sub
            End If

        ElseIf RdbMameClear.Checked = True Then
            If MsgBox("一度消去を実行すると元に戻せません" & vbCr & vbCr & "実行してもよろしいですか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "確認") = vbYes Then
                '選択ボタンのデータが豆図有りだったら豆図画像データを消去
                If MameCutSave(Btn_No, Page) <> Nothing Then
                    ' The Mame file on disk is deleted only when MameCutSave is non-empty.
                    ' MamePath is still blanked either way.
                    System.IO.File.Delete(MamePath(Btn_No, Page))
                End If
                '豆図以外のデータはクリアせず豆図のデータのみクリア
                MamePath(Btn_No, Page) = ""
                ' Image, text and title fields are left untouched by this option.
                MameTurn(Btn_No, Page) = 0
                Mamezu(Btn_No, Page) = 0
                MameCutSave(Btn_No, Page) = ""
            Else
                Exit Sub
            End If

        End If

        ' Reached after any confirmed action. If no option button is checked, the form also just
        ' closes.
        Me.Close()
    End Sub

    Private Sub ReloadData()
        ' Every per-slot array is copied from the A_ slot to the B_ slot. The source keeps its
        ' values, so callers either overwrite it in a later step or clear it with DataClr. Any new
        ' per-slot array must be added here and in DataClr, or its values will not follow a move.
        FilePath(B_BtnNo, B_Page) = FilePath(A_BtnNo, A_Page)
        DrawPath(B_BtnNo, B_Page) = DrawPath(A_BtnNo, A_Page)
        TextData(B_BtnNo, B_Page) = TextData(A_BtnNo, A_Page)
        PhotoTitle(B_BtnNo, B_Page) = PhotoTitle(A_BtnNo, A_Page)
        PhotoTurn(B_BtnNo, B_Page) = PhotoTurn(A_BtnNo, A_Page)
        FileSize(B_BtnNo, B_Page) = FileSize(A_BtnNo, A_Page)
        TextLine(B_BtnNo, B_Page) = TextLine(A_BtnNo, A_Page)
        MamePath(B_BtnNo, B_Page) = MamePath(A_BtnNo, A_Page)
        MameTurn(B_BtnNo, B_Page) = MameTurn(A_BtnNo, A_Page)
        Mamezu(B_BtnNo, B_Page) = Mamezu(A_BtnNo, A_Page)
        PhotoCutSave(B_BtnNo, B_Page) = PhotoCutSave(A_BtnNo, A_Page)
        MameCutSave(B_BtnNo, B_Page) = MameCutSave(A_BtnNo, A_Page)
        PT_Change(B_BtnNo, B_Page) = PT_Change(A_BtnNo, A_Page)
        PhotoDate(B_BtnNo, B_Page) = PhotoDate(A_BtnNo, A_Page)

        'テキスト手書きデータを移動
        For l As Int16 = 0 To 7
            ' The eight handwritten entries move together with the slot they belong to.
            TextTmp(l, B_BtnNo, B_Page) = TextTmp(l, A_BtnNo, A_Page)
            TextTmpF(l, B_BtnNo, B_Page) = TextTmpF(l, A_BtnNo, A_Page)
        Next l
    End Sub

    Private Sub DataClr()
        ' This resets the A_ slot to empty-slot defaults: "" for strings, 0 for turn and Mamezu
        ' values, 8 for TextLine, 12 for TextTmpF and False for PT_Change. It never touches files
        ' on disk.
        FilePath(A_BtnNo, A_Page) = ""
        DrawPath(A_BtnNo, A_Page) = ""
        TextData(A_BtnNo, A_Page) = ""
        PhotoTitle(A_BtnNo, A_Page) = ""
        PhotoTurn(A_BtnNo, A_Page) = 0
        TextLine(A_BtnNo, A_Page) = 8
        MamePath(A_BtnNo, A_Page) = ""
        MameTurn(A_BtnNo, A_Page) = 0
        Mamezu(A_BtnNo, A_Page) = 0
        PhotoCutSave(A_BtnNo, A_Page) = ""
        MameCutSave(A_BtnNo, A_Page) = ""
        PT_Change(A_BtnNo, A_Page) = False
        PhotoDate(A_BtnNo, A_Page) = ""
        'テキスト手書きデータを消去
        For l As Int16 = 0 To 7
            TextTmp(l, A_BtnNo, A_Page) = ""
            TextTmpF(l, A_BtnNo, A_Page) = 12
        Next l
    End Sub

    '描画データ体系の更新
    Private Sub PhotoChange()
        ' s stays False unless some slot on pages 1 to MaxPage has a drawing path or a cut-save
        ' marker. When s is False, no file is touched.
        Dim s As Boolean
        '描画イメージを更新するか否かの判定
        For i As Int16 = 1 To MaxPage
            For k As Int16 = 0 To 2
                If DrawPath(k, i) <> Nothing Or PhotoCutSave(k, i) <> Nothing Or MameCutSave(k, i) <> Nothing Then
                    s = True
                End If
            Next k
        Next i

        If s = True Then
            ' Every DrawTemp file is moved to Temp2 first, so writing renamed copies back into
            ' DrawTemp cannot overwrite a file that another slot still needs, for example when two
            ' slots swap names. A DrawTemp file that no slot refers to is never copied back and is
            ' lost when Temp2 is deleted.
            System.IO.Directory.CreateDirectory(EnvPath & "\Temp2")
            Dim cDir As New System.IO.DirectoryInfo(EnvPath & "\DrawTemp\")
            For Each tmpFile As System.IO.FileInfo In cDir.GetFiles
                tmpFile.CopyTo(EnvPath & "\Temp2\" & tmpFile.Name, True)
                System.IO.File.Delete(EnvPath & "\DrawTemp\" & tmpFile.Name)
            Next tmpFile

            For i As Int16 = 1 To MaxPage
                For k As Int16 = 0 To 2
                    If DrawPath(k, i) <> Nothing Then

                        ' The file now lives in Temp2, so the path is repointed there by file name
                        ' before the copy back.
                        DrawPath(k, i) = EnvPath & "\Temp2\" & System.IO.Path.GetFileName((DrawPath(k, i)))

                        ' Page 12, slot index 1 expects the name "drawP12-2". The first test
                        ' compares the first 7 characters with "drawP12" and the second compares
                        ' the first 9 with "drawP12-2". If either differs, the file is copied back
                        ' as "drawP12-2.png". Otherwise it keeps its name.
                        If Strings.Left(System.IO.Path.GetFileName((DrawPath(k, i))), 5 + i.ToString.Length) <> "drawP" & i Or Strings.Left(System.IO.Path.GetFileName((DrawPath(k, i))), 7 + i.ToString.Length) <> "drawP" & i & "-" & k + 1 Then
                            System.IO.File.Copy(DrawPath(k, i), EnvPath & "\DrawTemp\" & "drawP" & i & "-" & k + 1 & ".png", True)
                            DrawPath(k, i) = EnvPath & "\DrawTemp\" & "drawP" & i & "-" & k + 1 & ".png"
                        Else
                            System.IO.File.Copy(DrawPath(k, i), EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((DrawPath(k, i))), True)
                            DrawPath(k, i) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((DrawPath(k, i)))
                        End If

                    End If

                    If PhotoCutSave(k, i) <> Nothing Then
                        ' FilePath is relocated only when PhotoCutSave is set. Any other photo
                        ' path is left pointing where it was.
                        FilePath(k, i) = EnvPath & "\Temp2\" & System.IO.Path.GetFileName((FilePath(k, i)))

                        ' Cut photos follow the same scheme, named "CutImageP{page}-{slot+1}.jpg".
                        If Strings.Left(System.IO.Path.GetFileName((FilePath(k, i))), 9 + i.ToString.Length) <> "CutImageP" & i Or Strings.Left(System.IO.Path.GetFileName((FilePath(k, i))), 11 + i.ToString.Length) <> "CutImageP" & i & "-" & k + 1 Then
                            System.IO.File.Copy(FilePath(k, i), EnvPath & "\DrawTemp\" & "CutImageP" & i & "-" & k + 1 & ".jpg", True)
                            FilePath(k, i) = EnvPath & "\DrawTemp\" & "CutImageP" & i & "-" & k + 1 & ".jpg"
                        Else
                            System.IO.File.Copy(FilePath(k, i), EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((FilePath(k, i))), True)
                            FilePath(k, i) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((FilePath(k, i)))
                        End If
                    End If

                    If MameCutSave(k, i) <> Nothing Then
                        MamePath(k, i) = EnvPath & "\Temp2\" & System.IO.Path.GetFileName((MamePath(k, i)))

                        ' Mame cut images are named "CutImageM{page}-{slot+1}.jpg".
                        If Strings.Left(System.IO.Path.GetFileName((MamePath(k, i))), 9 + i.ToString.Length) <> "CutImageM" & i Or Strings.Left(System.IO.Path.GetFileName((MamePath(k, i))), 11 + i.ToString.Length) <> "CutImageM" & i & "-" & k + 1 Then
                            System.IO.File.Copy(MamePath(k, i), EnvPath & "\DrawTemp\" & "CutImageM" & i & "-" & k + 1 & ".jpg", True)
                            MamePath(k, i) = EnvPath & "\DrawTemp\" & "CutImageM" & i & "-" & k + 1 & ".jpg"
                        Else
                            System.IO.File.Copy(MamePath(k, i), EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((MamePath(k, i))), True)
                            MamePath(k, i) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((MamePath(k, i)))
                        End If
                    End If
                Next k
            Next i
            ' Deleting Temp2 with its contents removes the staged originals after the copies back
            ' into DrawTemp.
            System.IO.Directory.Delete(EnvPath & "\Temp2", True)
        End If
    End Sub

    '描画データ体系の更新
    Private Sub PhotoInsChange()
        ' This uses the same staging through Temp2 as PhotoChange. It walks pages and slots from
        ' the end backward and builds the slot number in each name from k - 1 instead of k + 1.
        Dim s As Boolean
        '描画イメージを更新するか否かの判定
        For i As Int16 = 1 To MaxPage
            For k As Int16 = 0 To 2
                If DrawPath(k, i) <> Nothing Or PhotoCutSave(k, i) <> Nothing Or MameCutSave(k, i) <> Nothing Then
                    s = True
                End If
            Next k
        Next i

        If s = True Then
            System.IO.Directory.CreateDirectory(EnvPath & "\Temp2")
            Dim cDir As New System.IO.DirectoryInfo(EnvPath & "\DrawTemp\")
            For Each tmpFile As System.IO.FileInfo In cDir.GetFiles
                tmpFile.CopyTo(EnvPath & "\Temp2\" & tmpFile.Name, True)
                System.IO.File.Delete(EnvPath & "\DrawTemp\" & tmpFile.Name)
            Next tmpFile

            For i As Int16 = MaxPage To 1 Step -1
                For k As Int16 = 2 To 0 Step -1
                    If DrawPath(k, i) <> Nothing Then

                        DrawPath(k, i) = EnvPath & "\Temp2\" & System.IO.Path.GetFileName((DrawPath(k, i)))

                        ' The prefix test and the rename work as in PhotoChange, but the expected
                        ' suffix is k - 1.
                        If Strings.Left(System.IO.Path.GetFileName((DrawPath(k, i))), 5 + i.ToString.Length) <> "drawP" & i Or Strings.Left(System.IO.Path.GetFileName((DrawPath(k, i))), 7 + i.ToString.Length) <> "drawP" & i & "-" & k - 1 Then
                            System.IO.File.Copy(DrawPath(k, i), EnvPath & "\DrawTemp\" & "drawP" & i & "-" & k - 1 & ".png", True)
                            DrawPath(k, i) = EnvPath & "\DrawTemp\" & "drawP" & i & "-" & k - 1 & ".png"
                        Else
                            System.IO.File.Copy(DrawPath(k, i), EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((DrawPath(k, i))), True)
                            DrawPath(k, i) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((DrawPath(k, i)))
                        End If

                    End If

                    If PhotoCutSave(k, i) <> Nothing Then
                        FilePath(k, i) = EnvPath & "\Temp2\" & System.IO.Path.GetFileName((FilePath(k, i)))

                        If Strings.Left(System.IO.Path.GetFileName((FilePath(k, i))), 9 + i.ToString.Length) <> "CutImageP" & i Or Strings.Left(System.IO.Path.GetFileName((FilePath(k, i))), 11 + i.ToString.Length) <> "CutImageP" & i & "-" & k - 1 Then
                            System.IO.File.Copy(FilePath(k, i), EnvPath & "\DrawTemp\" & "CutImageP" & i & "-" & k - 1 & ".jpg", True)
                            FilePath(k, i) = EnvPath & "\DrawTemp\" & "CutImageP" & i & "-" & k - 1 & ".jpg"
                        Else
                            System.IO.File.Copy(FilePath(k, i), EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((FilePath(k, i))), True)
                            FilePath(k, i) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((FilePath(k, i)))
                        End If
                    End If

                    If MameCutSave(k, i) <> Nothing Then
                        MamePath(k, i) = EnvPath & "\Temp2\" & System.IO.Path.GetFileName((MamePath(k, i)))

                        If Strings.Left(System.IO.Path.GetFileName((MamePath(k, i))), 9 + i.ToString.Length) <> "CutImageM" & i Or Strings.Left(System.IO.Path.GetFileName((MamePath(k, i))), 11 + i.ToString.Length) <> "CutImageM" & i & "-" & k - 1 Then
                            System.IO.File.Copy(MamePath(k, i), EnvPath & "\DrawTemp\" & "CutImageM" & i & "-" & k - 1 & ".jpg", True)
                            MamePath(k, i) = EnvPath & "\DrawTemp\" & "CutImageM" & i & "-" & k - 1 & ".jpg"
                        Else
                            System.IO.File.Copy(MamePath(k, i), EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((MamePath(k, i))), True)
                            MamePath(k, i) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName((MamePath(k, i)))
                        End If
                    End If
                Next k
            Next i
            ' Temp2 and everything left in it are removed once the copies back are finished.
            System.IO.Directory.Delete(EnvPath & "\Temp2", True)
        End If
    End Sub

End Class
