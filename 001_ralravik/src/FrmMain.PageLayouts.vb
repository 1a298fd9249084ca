' Switches a page between its four photo layouts and keeps three things in step with that choice:
' the per-slot data arrays indexed (slot, page), the working image files in EnvPath\DrawTemp, and
' the form's controls. BtnLayout_Click compares PageLayout(Page) before and after FrmLayout. When
' a three-slot page loses its third slot, it either clears that slot with PhotoDataClear or, if
' the user agrees to insert it into the next page, calls Imgins and then DrawMoveS. DrawMoveS
' renames the working drawing and cut files to match their page and slot. LayoutChange then
' dispatches to one of Layout1 to Layout4, which position the photo, title, text box, ruled lines
' and labels.
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class FrmMain
    Inherits Form

#Region "写真データ クリア"
    ''' <summary>
    ''' Resets every array entry for slot Btn on page P to its empty state. TextLine goes back to 8
    ''' and each TextTmpF entry to 12 rather than zero. No control is touched, so callers clear
    ''' images such as PctPhoto3 themselves. Btn and P are ByRef but are never changed here.
    ''' </summary>
    Private Sub PhotoDataClear(ByRef Btn As Short, ByRef P As Short)
        FilePath(Btn, P) = ""
        DrawPath(Btn, P) = ""
        DrawSize(Btn, P) = ""

        TextData(Btn, P) = ""
        PhotoTitle(Btn, P) = ""
        PhotoTurn(Btn, P) = 0
        FileSize(Btn, P) = ""

        MameSize(Btn, P) = ""
        MameTurn(Btn, P) = 0
        MamePath(Btn, P) = ""
        Mamezu(Btn, P) = 0
        PhotoDate(Btn, P) = ""
        TextLine(Btn, P) = 8
        PhotoCutSave(Btn, P) = ""
        MameCutSave(Btn, P) = ""
        PT_Change(Btn, P) = False

        ' Eight entries, indices 0 to 7, the same count as the Line and RTxtLabel arrays placed by
        ' the layout routines.
        For i As Short = 0 To 7 Step 1
            TextTmp(i, Btn, P) = ""
            TextTmpF(i, Btn, P) = 12
        Next
    End Sub
#End Region

#Region "レイアウト変更"
    ''' <summary>
    ''' Only a move from layout 0, which has three slots, to any other layout, which has two, needs
    ''' slot index 2 handled. Every Cancel path restores PageLayout(Page) from NowLayout before
    ''' leaving, so the dialog's choice is undone.
    ''' </summary>
    Private Sub BtnLayout_Click(sender As Object, e As EventArgs) Handles BtnLayout.Click
        ' NowLayout keeps the layout from before the dialog so it can be compared with the new one
        ' and restored on cancel.
        NowLayout = PageLayout(Page)
        Dim lay As New FrmLayout
        lay.ShowDialog()
        If PageLayout(Page) = NowLayout Then Exit Sub
        Dim Res As String
        Dim OldText As String
        Dim OldTitle As String
        ' Text and titles are stored as RTF. Loading each into RTxtWord and reading Text gives
        ' plain text, so formatting with no characters counts as empty.
        RTxtWord.Rtf = TextData(2, Page)
        OldText = RTxtWord.Text
        RTxtWord.Rtf = PhotoTitle(2, Page)
        OldTitle = RTxtWord.Text
        ' Slot index 2 counts as filled if it has a photo path or any plain text or title.
        If NowLayout = 0 And PageLayout(Page) <> 0 And (FilePath(2, Page) <> "" Or OldText <> "" Or OldTitle <> "") Then
            ' On page 300 the third slot can only be discarded. OK clears it and blanks OldText
            ' and OldTitle; with FilePath(2, Page) now empty as well, the next prompt is skipped.
            If Page = 300 Then
                Res = MsgBox("イメージ３に読み込み済みの写真データもしくはテキストデータがあります。" & vbCr & vbCr &
                         "イメージ３の消去してもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.Critical, "レイアウト変更確認")
                If Res = vbCancel Then
                    PageLayout(Page) = NowLayout
                    Exit Sub
                ElseIf Res = vbOK Then
                    PhotoDataClear(2, Page)
                    OldText = ""
                    OldTitle = ""
                    PctPhoto3.BackgroundImage = Nothing
                End If
            End If
        End If
        ' Same test as above, written as three ORed clauses. On page 300 it is never true, since
        ' the prompt above either exits or clears the data.
        If (NowLayout = 0 And PageLayout(Page) <> 0 And FilePath(2, Page) <> "") Or (NowLayout = 0 And PageLayout(Page) <> 0 And OldText <> "") Or (NowLayout = 0 And PageLayout(Page) <> 0 And OldTitle <> "") Then
            ' The button flags add OkCancel (1) and AbortRetryIgnore (2) to 3, the YesNoCancel
            ' set, which is why the result is tested for Yes, No and Cancel.
            Res = MsgBox("イメージ３に読み込み済みの写真データもしくはテキストデータがあります。" & vbCr & vbCr &
                     "イメージ３の情報を次ページのイメージ１へ挿入しますか？" & vbCr & "（いいえを選択した場合、イメージ３の情報は消去されます）", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Critical + MsgBoxStyle.Question, "レイアウト変更確認")
            If Res = vbCancel Then
                PageLayout(Page) = NowLayout
                Exit Sub
            ElseIf Res = vbYes Then
                ' The plain text of page 300's second and third slots shows whether the last page
                ' holds content that the insertion would push out.
                RTxtWord.Rtf = TextData(2, 300)
                Dim TextD As String = RTxtWord.Text
                RTxtWord.Rtf = PhotoTitle(2, 300)
                Dim TitleD As String = RTxtWord.Text
                RTxtWord.Rtf = TextData(1, 300)
                Dim TextD1 As String = RTxtWord.Text
                RTxtWord.Rtf = PhotoTitle(1, 300)
                Dim TitleD1 As String = RTxtWord.Text

                Dim TextText As String = FilePath(2, 300) & TextD & TitleD
                Dim TitleText As String = FilePath(1, 300) & TextD1 & TitleD1
                ' TextText covers slot index 2 and is checked under any layout. TitleText covers
                ' slot index 1, which is page 300's last slot only under a two-slot layout.
                If TextText <> "" Or (PageLayout(300) <> 0 And TitleText <> "") Then
                    Dim Res2 As MsgBoxResult = MsgBox(300 & "ページ目最後のイメージにデータが存在する為、イメージを挿入すると" & 300 & "ページ目最後のイメージが消去されます。" & vbCr & vbCr &
                                     300 & "ページ目最後のイメージを消去して挿入を続けてもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "イメージ挿入確認")
                    If Res2 <> MsgBoxResult.Ok Then
                        PageLayout(Page) = NowLayout
                        Exit Sub
                    End If
                    Dim A, B As Short
                    A = 0
                    ' A is the index of page 300's last slot: 2 under layout 0, otherwise 1. That
                    ' slot is cleared before inserting.
                    If PageLayout(300) = 0 Then
                        A = 2
                    Else
                        A = 1
                    End If
                    B = 300
                    PhotoDataClear(A, B)
                End If
                ' DrawMoveS runs after Imgins so each working file name follows the page and slot
                ' that now holds it.
                Imgins()
                DrawMoveS()
            ElseIf Res = vbNo Then
                ' No drops the third slot's data and clears both its photo and PctMame3 images.
                PhotoDataClear(2, Page)
                PctPhoto3.BackgroundImage = Nothing
                PctMame3.Image = Nothing
            End If
        End If
        ' From here the new layout is accepted. LayoutChange reads PageLayout(Page) to place the
        ' controls.
        NowLayout = PageLayout(Page)
        changeTagC()
        LayoutChange()
        ImgCash()
        PageReflesh()
    End Sub

    ''' <summary>
    ''' All files in DrawTemp are first moved to Temp2; each referenced file is then copied back
    ''' under its page-and-slot name and the arrays are repointed. Staging means a copy to a target
    ''' name cannot overwrite a file another slot still needs. Files no slot references are lost
    ''' with Temp2. If no slot on any page has a drawing or cut image, nothing changes.
    ''' </summary>
    Private Sub DrawMoveS()
        Dim DataIn As Boolean
        ' DataIn starts as False and becomes True only when some slot holds a drawing path or cut
        ' image.
        For i As Short = 1 To MaxPage
            For I2 As Short = 0 To 2
                If DrawPath(I2, i) <> "" Or PhotoCutSave(I2, i) <> "" Or MameCutSave(I2, i) <> "" Then
                    DataIn = True
                End If
            Next
        Next

        If DataIn = True Then
            Directory.CreateDirectory(EnvPath & "\Temp2")
            Dim di As New IO.DirectoryInfo(EnvPath & "\DrawTemp\")
            Dim diar1() As IO.FileInfo = di.GetFiles
            Dim dra As IO.FileInfo
            ' Copy then delete moves every file out of DrawTemp. Overwrite is on, so a leftover
            ' Temp2 file with the same name is replaced.
            For Each dra In diar1
                dra.CopyTo(EnvPath & "\Temp2\" & dra.Name, True)
                IO.File.Delete(EnvPath & "\DrawTemp\" & dra.Name)
            Next
            For i As Short = 1 To MaxPage
                For i2 As Short = 0 To 2
                    If DrawPath(i2, i) <> "" Then
                        ' The path is first redirected to the staged copy in Temp2, since the
                        ' DrawTemp file was just removed.
                        DrawPath(i2, i) = EnvPath & "\Temp2\" & Path.GetFileName(DrawPath(i2, i))
                        ' The Or reduces to its second test, because a name starting with
                        ' drawP<page>-<slot> always starts with drawP<page>. Example: page 12,
                        ' slot index 0 compares the first 7+2=9 characters with drawP12-1; a match
                        ' keeps its name, and anything else becomes drawP12-1.png.
                        If Strings.Left(Path.GetFileName(DrawPath(i2, i)), 5 + i.ToString.Length) <> "drawP" & i Or Strings.Left(Path.GetFileName(DrawPath(i2, i)), 7 + i.ToString.Length) <> "drawP" & i & "-" & i2 + 1 Then
                            File.Copy(DrawPath(i2, i), EnvPath & "\DrawTemp\" & "drawP" & i & "-" & i2 + 1 & ".png", True)
                            DrawPath(i2, i) = EnvPath & "\DrawTemp\" & "drawP" & i & "-" & i2 + 1 & ".png"
                        Else
                            File.Copy(DrawPath(i2, i), EnvPath & "\DrawTemp\" & Path.GetFileName(DrawPath(i2, i)), True)
                            DrawPath(i2, i) = EnvPath & "\DrawTemp\" & Path.GetFileName(DrawPath(i2, i))
                        End If
                    End If
                    ' Cut photos follow the same scheme with the 9-character CutImageP prefix and
                    ' .jpg. The test reads PhotoCutSave, while the path moved is FilePath.
                    If PhotoCutSave(i2, i) <> "" Then
                        FilePath(i2, i) = EnvPath & "\Temp2\" & Path.GetFileName(FilePath(i2, i))
                        If Strings.Left(Path.GetFileName(FilePath(i2, i)), 9 + i.ToString.Length) <> "CutImageP" & i Or Strings.Left(Path.GetFileName(FilePath(i2, i)), 11 + i.ToString.Length) <> "CutImageP" & i & "-" & i2 + 1 Then
                            File.Copy(FilePath(i2, i), EnvPath & "\DrawTemp\" & "CutImageP" & i & "-" & i2 + 1 & ".jpg", True)
                            FilePath(i2, i) = EnvPath & "\DrawTemp\" & "CutImageP" & i & "-" & i2 + 1 & ".jpg"
                        Else
                            File.Copy(FilePath(i2, i), EnvPath & "\DrawTemp\" & Path.GetFileName(FilePath(i2, i)), True)
                            FilePath(i2, i) = EnvPath & "\DrawTemp\" & Path.GetFileName(FilePath(i2, i))
                        End If
                    End If
                    ' Cut Mame images use the CutImageM prefix and MamePath, keyed on MameCutSave.
                    If MameCutSave(i2, i) <> "" Then
                        MamePath(i2, i) = EnvPath & "\Temp2\" & Path.GetFileName(MamePath(i2, i))
                        If Strings.Left(Path.GetFileName(MamePath(i2, i)), 9 + i.ToString.Length) <> "CutImageM" & i Or Strings.Left(Path.GetFileName(MamePath(i2, i)), 11 + i.ToString.Length) <> "CutImageM" & i & "-" & i2 + 1 Then
                            File.Copy(MamePath(i2, i), EnvPath & "\DrawTemp\" & "CutImageM" & i & "-" & i2 + 1 & ".jpg", True)
                            MamePath(i2, i) = EnvPath & "\DrawTemp\" & "CutImageM" & i & "-" & i2 + 1 & ".jpg"
                        Else
                            File.Copy(MamePath(i2, i), EnvPath & "\DrawTemp\" & Path.GetFileName(MamePath(i2, i)), True)
                            MamePath(i2, i) = EnvPath & "\DrawTemp\" & Path.GetFileName(MamePath(i2, i))
                        End If
                    End If
                Next
            Next
            ' The recursive delete discards every staged copy, including any file no slot pointed
            ' to.
            Directory.Delete(EnvPath & "\Temp2", True)
        End If
    End Sub

    ''' <summary>
    ''' AutoScroll is turned off, and the Screen control is shown and painted before any control
    ''' moves. PageLayout values outside 0 to 3 leave every control where it is.
    ''' </summary>
    Private Sub LayoutChange()
        AutoScroll = False
        Screen.Visible = True
        Refresh()
        Select Case PageLayout(Page)
            Case 0
                Layout1()
            Case 1
                Layout2()
            Case 2
                Layout3()
            Case 3
                Layout4()
        End Select
    End Sub

    Private Sub Layout1()
        Panel3.Visible = True
        RTxtPhotoTitle3.Visible = True
        PctPhoto3.Visible = True
        For i As Short = 0 To 7
            Line3(i).Visible = True
            RTxtLabel3(i).Visible = True
        Next
        TxtBox(2).Visible = True
        TTxtBox(2).Visible = True

        Panel1.Top = 3
        With PctPhoto1
            .Width = 260
            .Height = 195
            .Top = 3
        End With
        RTxtPhotoTitleR1.Top = 3
        TTxtBox(0).Top = 3 '不要
        TxtBox(0).Top = 30
        ' This reads TxtBox(0).Top after the line above moves it, so the result follows the
        ' position in this layout. The same applies to the other title boxes below.
        RTxtPhotoTitle1.Top = TxtBox(0).Top - 3 - RTxtPhotoTitle1.Height
        RTxtBoxR1.Top = 30

        ' Left is the text column. PT_Change(slot, Page) swaps the sides: photo at 90 with text at
        ' 361, or photo at 366 with text at 90. A 260-wide photo at 90 ends at 350, clear of 361.
        Dim Left As Short
        If PT_Change(0, Page) = False Then
            PctPhoto1.Left = 90
            Left = 361
        Else
            PctPhoto1.Left = 366
            Left = 90
        End If

        RTxtPhotoTitleR1.Left = Left
        TTxtBox(0).Left = Left '不要
        RTxtPhotoTitle1.Left = Left + 1 '不要
        TxtBox(0).Left = Left
        RTxtBoxR1.Left = Left
        ' Each label sits 16 above the line of the same index and 2 to its left.
        For i As Short = 0 To 7
            Line1(i).Top = 54 + 20 * i
            Line1(i).Left = Left + 3 '2012
            RTxtLabel1(i).Top = 38 + 20 * i
            RTxtLabel1(i).Left = Left + 1 '2012
        Next

        ' Slot 2 repeats slot 1's offsets 200 lower: photo at 203, text box at 230, lines from
        ' 254.
        Panel2.Top = 203
        With PctPhoto2
            .Width = 260
            .Height = 195
            .Top = 203
        End With
        RTxtPhotoTitleR2.Top = 203
        TTxtBox(1).Top = 203 '不要
        TxtBox(1).Top = 230
        RTxtPhotoTitle2.Top = TxtBox(1).Top - 3 - RTxtPhotoTitle2.Height
        RTxtBoxR2.Top = 230
        If PT_Change(1, Page) = False Then
            PctPhoto2.Left = 90
            Left = 361
        Else
            PctPhoto2.Left = 366
            Left = 90
        End If

        RTxtPhotoTitleR2.Left = Left
        TTxtBox(1).Left = Left '不要
        RTxtPhotoTitle2.Left = Left + 1 '不要
        TxtBox(1).Left = Left
        RTxtBoxR2.Left = Left
        For i As Short = 0 To 7
            Line2(i).Top = 254 + 20 * i
            Line2(i).Left = Left + 3 '2012
            RTxtLabel2(i).Top = 238 + 20 * i
            RTxtLabel2(i).Left = Left + 1 '2012
        Next

        ' Slot 3 only has its photo side and text column set here.
        If PT_Change(2, Page) = False Then
            PctPhoto3.Left = 90
            Left = 361
        Else
            PctPhoto3.Left = 366
            Left = 90
        End If

        RTxtPhotoTitleR3.Left = Left
        TTxtBox(2).Left = Left '不要
        RTxtPhotoTitle3.Left = Left + 1 '不要
        TxtBox(2).Left = Left
        RTxtBoxR3.Left = Left
        For i As Short = 0 To 7
            Line3(i).Left = Left + 3
            RTxtLabel3(i).Left = Left + 1
        Next
    End Sub

    ''' <summary>
    ''' Layout 1 places two portrait photos (195 by 260) at tops 13 and 305 and hides slot 3.
    ''' Portrait slots use title +22, text box +49, labels +57 and lines +73 from the photo top, so
    ''' 13 gives lines from 86.
    ''' </summary>
    Private Sub Layout2()
        Panel3.Visible = False
        PctPhoto3.Visible = False
        RTxtPhotoTitleR3.Visible = False
        RTxtPhotoTitle3.Visible = False
        For i As Short = 0 To 7
            Line3(i).Visible = False
            RTxtLabel3(i).Visible = False
        Next
        TxtBox(2).Visible = False
        TTxtBox(2).Visible = False

        Panel1.Top = 13
        With PctPhoto1
            .Width = 195
            .Height = 260
            .Top = 13
        End With
        RTxtPhotoTitleR1.Top = 35
        TTxtBox(0).Top = 35 '不要
        TxtBox(0).Top = 62
        RTxtPhotoTitle1.Top = TxtBox(0).Top - 3 - RTxtPhotoTitle1.Height
        RTxtBoxR1.Top = 62

        Dim Left As Short
        ' A portrait photo at 120 ends at 315, with text at 361. Swapped, the text is at 84 and
        ' the photo at 388.
        If PT_Change(0, Page) = False Then
            PctPhoto1.Left = 120
            Left = 361
        Else
            PctPhoto1.Left = 388
            Left = 84
        End If

        RTxtPhotoTitleR1.Left = Left
        TTxtBox(0).Left = Left '不要
        RTxtPhotoTitle1.Left = Left + 1 '不要
        TxtBox(0).Left = Left
        RTxtBoxR1.Left = Left
        For i As Short = 0 To 7
            Line1(i).Top = 86 + 20 * i
            Line1(i).Left = Left + 3 '2012
            RTxtLabel1(i).Top = 70 + 20 * i
            RTxtLabel1(i).Left = Left + 1 '2012
        Next

        Panel2.Top = 305
        With PctPhoto2
            .Width = 195
            .Height = 260
            .Top = 305
        End With
        RTxtPhotoTitleR2.Top = 327
        TTxtBox(1).Top = 327 '不要
        TxtBox(1).Top = 354
        RTxtPhotoTitle2.Top = TxtBox(1).Top - 3 - RTxtPhotoTitle2.Height
        RTxtBoxR2.Top = 354
        If PT_Change(1, Page) = False Then
            PctPhoto2.Left = 120
            Left = 361
        Else
            PctPhoto2.Left = 388
            Left = 84
        End If

        RTxtPhotoTitleR2.Left = Left
        TTxtBox(1).Left = Left '不要
        RTxtPhotoTitle2.Left = Left + 1 '不要
        TxtBox(1).Left = Left
        RTxtBoxR2.Left = Left
        For i As Short = 0 To 7
            Line2(i).Top = 378 + 20 * i
            Line2(i).Left = Left + 3 '2012
            RTxtLabel2(i).Top = 362 + 20 * i
            RTxtLabel2(i).Left = Left + 1 '2012
        Next
    End Sub

    ''' <summary>
    ''' Layout 2 puts slot 1 landscape at 42 with the landscape offsets (text box 69, lines from
    ''' 93). Slot 2 is portrait at 305, the same as in Layout2, and slot 3 is hidden.
    ''' </summary>
    Private Sub Layout3()
        Panel3.Visible = False
        PctPhoto3.Visible = False
        RTxtPhotoTitleR3.Visible = False
        RTxtPhotoTitle3.Visible = False
        For i As Short = 0 To 7
            Line3(i).Visible = False
            RTxtLabel3(i).Visible = False
        Next
        TxtBox(2).Visible = False
        TTxtBox(2).Visible = False

        Panel1.Top = 42
        With PctPhoto1
            .Width = 260
            .Height = 195
            .Top = 42
        End With
        RTxtPhotoTitleR1.Top = 42
        TTxtBox(0).Top = 42 '不要
        TxtBox(0).Top = 69
        RTxtPhotoTitle1.Top = TxtBox(0).Top - 3 - RTxtPhotoTitle1.Height
        RTxtBoxR1.Top = 69

        Dim Left As Short
        If PT_Change(0, Page) = False Then
            PctPhoto1.Left = 90
            Left = 361
        Else
            PctPhoto1.Left = 366
            Left = 90
        End If

        RTxtPhotoTitleR1.Left = Left
        TTxtBox(0).Left = Left '不要
        RTxtPhotoTitle1.Left = Left + 1 '不要
        TxtBox(0).Left = Left
        RTxtBoxR1.Left = Left
        For i As Short = 0 To 7
            Line1(i).Top = 93 + 20 * i
            Line1(i).Left = Left + 3 '2012
            RTxtLabel1(i).Top = 77 + 20 * i
            RTxtLabel1(i).Left = Left + 1 '2012
        Next

        Panel2.Top = 305
        With PctPhoto2
            .Width = 195
            .Height = 260
            .Top = 305
        End With
        RTxtPhotoTitleR2.Top = 327
        TTxtBox(1).Top = 327 '不要
        TxtBox(1).Top = 354
        RTxtPhotoTitle2.Top = TxtBox(1).Top - 3 - RTxtPhotoTitle2.Height
        RTxtBoxR2.Top = 354
        If PT_Change(1, Page) = False Then
            PctPhoto2.Left = 120
            Left = 361
        Else
            PctPhoto2.Left = 388
            Left = 84
        End If

        RTxtPhotoTitleR2.Left = Left
        TTxtBox(1).Left = Left '不要
        RTxtPhotoTitle2.Left = Left + 1 '不要
        TxtBox(1).Left = Left
        RTxtBoxR2.Left = Left
        For i As Short = 0 To 7
            Line2(i).Top = 378 + 20 * i
            Line2(i).Left = Left + 3 '2012
            RTxtLabel2(i).Top = 362 + 20 * i
            RTxtLabel2(i).Left = Left + 1 '2012
        Next
    End Sub

    ''' <summary>
    ''' Layout 3 puts slot 1 portrait at 13, the same as in Layout2. Slot 2 is landscape at 345 with
    ''' text box 372 and lines from 396, and slot 3 is hidden.
    ''' </summary>
    Private Sub Layout4()
        Panel3.Visible = False
        PctPhoto3.Visible = False
        RTxtPhotoTitleR3.Visible = False
        RTxtPhotoTitle3.Visible = False
        For i As Short = 0 To 7
            Line3(i).Visible = False
            RTxtLabel3(i).Visible = False
        Next
        TxtBox(2).Visible = False
        TTxtBox(2).Visible = False

        Panel1.Top = 13
        With PctPhoto1
            .Width = 195
            .Height = 260
            .Top = 13
        End With
        RTxtPhotoTitleR1.Top = 35
        TTxtBox(0).Top = 35 '不要
        TxtBox(0).Top = 62
        RTxtPhotoTitle1.Top = TxtBox(0).Top - 3 - RTxtPhotoTitle1.Height
        RTxtBoxR1.Top = 62

        Dim Left As Short
        If PT_Change(0, Page) = False Then
            PctPhoto1.Left = 120
            Left = 361
        Else
            PctPhoto1.Left = 388
            Left = 84
        End If

        RTxtPhotoTitleR1.Left = Left
        TTxtBox(0).Left = Left '不要
        RTxtPhotoTitle1.Left = Left + 1 '不要
        TxtBox(0).Left = Left
        RTxtBoxR1.Left = Left
        For i As Short = 0 To 7
            Line1(i).Top = 86 + 20 * i
            Line1(i).Left = Left + 3 '2012
            RTxtLabel1(i).Top = 70 + 20 * i
            RTxtLabel1(i).Left = Left + 1 '2012
        Next

        Panel2.Top = 345
        With PctPhoto2
            .Width = 260
            .Height = 195
            .Top = 345
        End With
        RTxtPhotoTitleR2.Top = 345
        TTxtBox(1).Top = 345 '不要
        TxtBox(1).Top = 372
        RTxtPhotoTitle2.Top = TxtBox(1).Top - 3 - RTxtPhotoTitle2.Height
        RTxtBoxR2.Top = 372
        If PT_Change(1, Page) = False Then
            PctPhoto2.Left = 90
            Left = 361
        Else
            PctPhoto2.Left = 366
            Left = 90
        End If

        RTxtPhotoTitleR2.Left = Left
        TTxtBox(1).Left = Left '不要
        RTxtPhotoTitle2.Left = Left + 1 '不要
        TxtBox(1).Left = Left
        RTxtBoxR2.Left = Left
        For i As Short = 0 To 7
            Line2(i).Top = 396 + 20 * i
            Line2(i).Left = Left + 3 '2012
            RTxtLabel2(i).Top = 380 + 20 * i
            RTxtLabel2(i).Left = Left + 1 '2012
        Next
    End Sub

#End Region

    ''' <summary>
    ''' When DN matches that mode text exactly, including the leading space, the three image buttons
    ''' and context items 0 to 3 are enabled. If btnPhotoB is checked, buttons and items 0 to 2 then
    ''' follow whether the current page's slot has a FilePath, overriding that. Item 3 is never
    ''' disabled here, and preview and item 4 are always enabled.
    ''' </summary>
    Private Sub LstFile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstFile.SelectedIndexChanged
        If DN = " 【工事写真モード】" Then
            BtnImage1.Enabled = True
            BtnImage2.Enabled = True
            BtnImage3.Enabled = True
            For i As Short = 0 To 3
                CtxFilelist.Items(i).Enabled = True
            Next
        End If
        If btnPhotoB.Checked = True Then
            If FilePath(0, Page) <> "" Then
                BtnImage1.Enabled = True
            Else
                BtnImage1.Enabled = False
            End If
            If FilePath(1, Page) <> "" Then
                BtnImage2.Enabled = True
            Else
                BtnImage2.Enabled = False
            End If
            If FilePath(2, Page) <> "" Then
                BtnImage3.Enabled = True
            Else
                BtnImage3.Enabled = False
            End If
            If FilePath(0, Page) <> "" Then
                CtxFilelist.Items(0).Enabled = True
            Else
                CtxFilelist.Items(0).Enabled = False
            End If
            If FilePath(1, Page) <> "" Then
                CtxFilelist.Items(1).Enabled = True
            Else
                CtxFilelist.Items(1).Enabled = False
            End If
            If FilePath(2, Page) <> "" Then
                CtxFilelist.Items(2).Enabled = True
            Else
                CtxFilelist.Items(2).Enabled = False
            End If
        End If
        BtnPreview.Enabled = True
        CtxFilelist.Items(4).Enabled = True

    End Sub
End Class
