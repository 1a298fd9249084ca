' Lets the user put photo files into the three image slots of the current page, and redraws that
' page from per-slot, per-page arrays. Button clicks, menu items and drops each set Btn_No to a
' slot index from 0 to 2 and then call PhotoOpen. PhotoOpen stores the chosen path in FilePath or
' DrawPath at (Btn_No, Page); for a photo it also loads a scaled copy into tmpImg through ImgRead.
' It then calls PageReflesh, which rebuilds images, labels, text rows and navigation button states
' for Page. A drag from the file list passes its path through the shared Dragpath field, which is
' cleared again once the drag ends.
Imports System.IO

Partial Public Class FrmMain
    Inherits Form

    '***** イベントの定義 *****

    Private Sub LstFile_DoubleClick(sender As Object, e As System.EventArgs) Handles LstFile.DoubleClick
        ' Double-clicking a list item opens the same enlarged preview as the preview button and
        ' menu item.
        PhotoPreview1()
    End Sub

    '***** 拡大表示メニュー
    Private Sub 拡大表示ToolStripMenuItem_Click_1(sender As Object, e As System.EventArgs) Handles BtnPreview.Click, 拡大表示ToolStripMenuItem.Click
        PhotoPreview1()
    End Sub

    '***** イメージ１～３へ貼付
    Private Sub BtnImage1_Click(sender As Object, e As System.EventArgs) Handles BtnImage1.Click, イメージ１へ貼付ToolStripMenuItem.Click
        ' Btn_No picks the slot (0, 1 or 2) that PhotoOpen, ImgRead and the confirmation titles
        ' use, so it must be set before PhotoOpen is called.
        Btn_No = 0
        PhotoOpen()
    End Sub

    Private Sub BtnImage2_Click(sender As Object, e As System.EventArgs) Handles BtnImage2.Click, イメージ２へ貼付ToolStripMenuItem.Click
        Btn_No = 1
        PhotoOpen()
    End Sub

    Private Sub BtnImage3_Click(sender As Object, e As System.EventArgs) Handles BtnImage3.Click, イメージ３へ貼付ToolStripMenuItem.Click
        Btn_No = 2
        PhotoOpen()
    End Sub

    '***** 一覧からイメージ・豆図へドラッグ
    Private Sub LstFile_ItemDrag(sender As Object, e As System.Windows.Forms.ItemDragEventArgs) Handles LstFile.ItemDrag
        ' The path is built from the folder box and the item text. Dragpath is set before
        ' DoDragDrop so that DragEnter and DragDrop on the picture boxes can tell a list drag from
        ' an external file drop.
        Dragpath = TxtFilePath.Text & "\" & e.Item.Text
        ' DoDragDrop does not return until the drag ends, so the drop handler runs while Dragpath
        ' still holds this path.
        LstFile.DoDragDrop(Dragpath, DragDropEffects.Copy)
        ' Clearing Dragpath stops a later click or external drop from reusing this path, because
        ' PhotoOpen prefers Dragpath over the list's focused item.
        Dragpath = ""
    End Sub

    Private Sub PctPhoto1_DragEnter(sender As Object, e As DragEventArgs) Handles PctPhoto1.DragEnter, PctPhoto2.DragEnter, PctPhoto3.DragEnter
        ' Only files, or a photo dragged from the list (Dragpath), can be dropped.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or Dragpath <> "" Then
            ' Copy is the only effect the list drag offers, so the drop is accepted as a copy.
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub PctPhoto1_DragDrop(sender As Object, e As DragEventArgs) Handles PctPhoto1.DragDrop, PctPhoto2.DragDrop, PctPhoto3.DragDrop
        ' An external drop leaves Dragpath empty, so the first path of the FileDrop array is used
        ' and any further dropped files are ignored.
        If Dragpath = "" Then Dragpath = e.Data.GetData(DataFormats.FileDrop)(0)
        ' The slot comes from the last character of the target control's name. For example,
        ' PctPhoto2 gives "2", Val gives 2, and subtracting 1 gives slot 1. This only works while
        ' the three boxes keep names ending in 1 to 3.
        Btn_No = Val(Microsoft.VisualBasic.Right(sender.Name, 1)) - 1
        PhotoOpen()
        ' Dragpath is cleared so that an external drop after a list drag is not mistaken for the
        ' old path.
        Dragpath = ""
    End Sub

    '***** 拡大プレビュー起動
    Private Sub PhotoPreview1()
        ' Previews only the list item that has focus; with none, nothing happens.
        If LstFile.FocusedItem Is Nothing Then Exit Sub
        ' PreviewBool2 and PreviewPath are shared fields that pass state to the preview form.
        ' PreviewBool2 stays True only while the modal dialog is open, because ShowDialog blocks
        ' until it closes.
        PreviewBool2 = True
        PreviewPath = TxtFilePath.Text & "\" & LstFile.FocusedItem.Text
        Dim Frm As New FrmPreview
        Frm.ShowDialog()
        PreviewBool2 = False
    End Sub

    '***** 写真ファイルの読込
    Private Sub PhotoOpen()
        ' A dragged path wins; otherwise the file comes from the folder box plus the focused list
        ' item.
        Dim F_Path As String = Dragpath
        If F_Path = "" Then F_Path = TxtFilePath.Text & "\" & LstFile.FocusedItem.Text
        '***** マウス右クリック判断
        If btnPhotoB.Checked = True Then
            '***** 描画データ読込
            If DrawPath(Btn_No, Page) <> "" Then
                ' In drawing mode, any existing drawing path for the slot triggers the erase
                ' confirmation, even when the same file is chosen again. Answering No leaves every
                ' array unchanged and skips the refresh.
                If MsgBox("現在書き込まれている描画データが消去されます。", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "イメージ " & (Btn_No + 1) & " 描画データ消去確認") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            ' The drawing path is stored without being read here. PageReflesh reads the file
            ' later, and shows it only when the slot also has a photo.
            DrawPath(Btn_No, Page) = F_Path
            BoradPic()
        Else
            ' The overwrite prompt appears only when a different file already fills the slot, so
            ' re-dropping the same photo reloads it silently.
            If FilePath(Btn_No, Page) <> "" And FilePath(Btn_No, Page) <> F_Path Then
                ' Activate brings this form to the front first, so the prompt is seen after a drop
                ' from another window.
                Activate()
                If MsgBox("読み込み済みのイメージを上書きしてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "イメージ " & (Btn_No + 1) & " 上書き確認") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            FilePath(Btn_No, Page) = F_Path
            ' A newly chosen photo starts unrotated; ImgRead applies PhotoTurn after scaling.
            PhotoTurn(Btn_No, Page) = 0
            ImgRead()
        End If
        ' Both the photo and drawing branches end here. Even when ImgRead rejected the file and
        ' cleared FilePath, the page is still redrawn, and the slot then shows as empty.
        changeTagC()
        PageReflesh()
    End Sub

    '***** 写真ファイルの読込
    Private Sub ImgRead()
        '***** イメージ読込
        If FilePath(Btn_No, Page) = "" Then Exit Sub
        '------------------------------
        Try
            ' Only the extension is checked before decoding. A file whose content does not match
            ' its extension falls through to the Catch below.
            Dim Extension$ = Path.GetExtension(FilePath(Btn_No, Page)).ToLower
            If Extension = ".jpg" Or Extension = ".jpeg" Or Extension = ".bmp" _
            Or Extension = ".gif" Or Extension = ".tif" Or Extension = ".tiff" _
            Or Extension = ".png" Then
                Using fs As FileStream = File.OpenRead(FilePath(Btn_No, Page))
                    ' The stream stays open only inside the Using block, so the image is copied
                    ' into a new Bitmap before the block ends and the source image is disposed.
                    Dim tImg As Image = Image.FromStream(fs, False, False)
                    ' Wide images (ratio of 1.33 or more) are fitted to a width of 276, and
                    ' narrower ones to a height of 208. For example, 4000x3000 gives a ratio of
                    ' about 1.333 and a 276x207 bitmap; 3000x4000 gives 0.75 and a 156x208 bitmap.
                    Dim W_H_rate As Single = tImg.Width / tImg.Height
                    If W_H_rate >= 1.33 Then
                        tmpImg(Btn_No) = New Bitmap(tImg, 276, 276 / W_H_rate)
                    Else
                        tmpImg(Btn_No) = New Bitmap(tImg, 208 * W_H_rate, 208)
                    End If
                    tImg.Dispose()
                End Using
            Else
                Activate()
                MsgBox("未対応の形式です。", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground, "読み込みエラー")
                ' Clearing the path makes PageReflesh treat the slot as empty, so it never uses a
                ' stale tmpImg entry for the rejected file.
                FilePath(Btn_No, Page) = ""
                Exit Sub
            End If
            '------------------------------
            Select Case PhotoTurn(Btn_No, Page)
                ' PhotoTurn counts clockwise quarter turns from 0 to 3. Any other value leaves the
                ' scaled image as loaded.
                Case 0
                    tmpImg(Btn_No).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                Case 1
                    tmpImg(Btn_No).RotateFlip(RotateFlipType.Rotate90FlipNone)
                Case 2
                    tmpImg(Btn_No).RotateFlip(RotateFlipType.Rotate180FlipNone)
                Case 3
                    tmpImg(Btn_No).RotateFlip(RotateFlipType.Rotate270FlipNone)
            End Select
            '------------------------------
        Catch ex As Exception
            Activate()
            ' Any failure while opening, decoding, scaling or rotating shows the same message and
            ' empties the slot, just as an unknown extension does.
            MsgBox("未対応の形式です。", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground, "読み込みエラー")
            FilePath(Btn_No, Page) = ""
        End Try
    End Sub

    '***** 画面更新
    Private Sub PageReflesh()

        ' Screen is shown and painted at the start of the rebuild and hidden again at the end, so
        ' it is visible for the whole update.
        Screen.Visible = True
        Refresh()

        AutoScroll = False

        If MaxPage >= 100 Then
            ' The page label uses 13 pt instead of 14 pt once MaxPage reaches three digits.
            LblPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 13)
        Else
            LblPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 14)
        End If
        LblPage.Text = "Page " & Page & "/ " & MaxPage

        '***** 写真の表示
        If FilePath(0, Page) <> "" Then
            ' Each slot shows a new copy of tmpImg for that slot. tmpImg must therefore already
            ' hold the image for the current Page whenever FilePath is set.
            PctPhoto1.BackgroundImage = New Bitmap(tmpImg(0))
            ' The size is stored as text with group separators, for example 1234567 becomes
            ' "1,234,567".
            FileSize(0, Page) = Format(FileLen(FilePath(0, Page)), "0,0")
            lblPhotoName1.Text = Path.GetFileName(FilePath(0, Page))

            If PhotoDate(0, Page) = "" Then
                lblPhotoDate1.Text = "____/__/__"
            Else
                lblPhotoDate1.Text = PhotoDate(0, Page)
            End If

            ' Slot 1's name label sits at y 175 in layouts 0 and 2, and at 240 otherwise. The date
            ' label is always placed 15 px above it.
            If PageLayout(Page) = 0 Or PageLayout(Page) = 2 Then
                lblPhotoName1.Location = New System.Drawing.Point(2, 175)
            Else
                lblPhotoName1.Location = New System.Drawing.Point(2, 240)
            End If
            lblPhotoDate1.Location = New System.Drawing.Point(2, lblPhotoName1.Location.Y - 15)
        Else
            PctPhoto1.BackgroundImage = Nothing
            lblPhotoName1.Text = ""
            lblPhotoDate1.Text = ""
        End If

        '***** 写真名の表示
        If FilePath(1, Page) <> "" Then
            PctPhoto2.BackgroundImage = New Bitmap(tmpImg(1))
            FileSize(1, Page) = Format(FileLen(FilePath(1, Page)), "0,0")
            lblPhotoName2.Text = Path.GetFileName(FilePath(1, Page))

            If PhotoDate(1, Page) = "" Then
                lblPhotoDate2.Text = "____/__/__"
            Else
                lblPhotoDate2.Text = PhotoDate(1, Page)
            End If

            ' Slot 2 uses the upper label position in layouts 0 and 3, unlike slot 1, which uses
            ' it in layouts 0 and 2.
            If PageLayout(Page) = 0 Or PageLayout(Page) = 3 Then
                lblPhotoName2.Location = New System.Drawing.Point(2, 175)
            Else
                lblPhotoName2.Location = New System.Drawing.Point(2, 240)
            End If
            lblPhotoDate2.Location = New System.Drawing.Point(2, lblPhotoName2.Location.Y - 15)
        Else
            PctPhoto2.BackgroundImage = Nothing
            lblPhotoName2.Text = ""
            lblPhotoDate2.Text = ""
        End If

        If FilePath(2, Page) <> "" Then
            PctPhoto3.BackgroundImage = New Bitmap(tmpImg(2))
            FileSize(2, Page) = Format(FileLen(FilePath(2, Page)), "0,0")
            lblPhotoName3.Text = Path.GetFileName(FilePath(2, Page))

            If PhotoDate(2, Page) = "" Then
                lblPhotoDate3.Text = "____/__/__"
            Else
                lblPhotoDate3.Text = PhotoDate(2, Page)
            End If

            ' The third slot's name and date are shown only in layout 0; every other layout blanks
            ' them even when a photo is loaded.
            If PageLayout(Page) = 0 Then
                lblPhotoName3.Location = New System.Drawing.Point(2, 175)
                lblPhotoDate3.Location = New System.Drawing.Point(2, 160)
            Else
                lblPhotoName3.Text = ""
                lblPhotoDate3.Text = ""
            End If
        Else
            PctPhoto3.BackgroundImage = Nothing
            lblPhotoName3.Text = ""
            lblPhotoDate3.Text = ""
        End If

        For i As Int16 = 0 To 2
            ' A drawing is overlaid as the foreground Image only when the slot has both a drawing
            ' path and a photo. Otherwise any previous overlay is removed.
            If DrawPath(i, Page) <> "" And FilePath(i, Page) <> "" Then
                DrawSize(i, Page) = Format(FileLen(DrawPath(i, Page)), "0,0")

                Dim DrawFile As System.IO.FileStream
                Dim Mai As Bitmap

                DrawFile = New System.IO.FileStream(DrawPath(i, Page), System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Try
                    ' The decoded drawing is copied into a new Bitmap and the original is
                    ' disposed, so the file can be closed. Finally closes the stream even when
                    ' decoding throws, and the exception then leaves PageReflesh.
                    Mai = System.Drawing.Image.FromStream(DrawFile)

                    Select Case i
                        Case 0
                            Me.PctPhoto1.Image = New Bitmap(Mai)
                        Case 1
                            Me.PctPhoto2.Image = New Bitmap(Mai)
                        Case 2
                            Me.PctPhoto3.Image = New Bitmap(Mai)
                    End Select
                    Mai.Dispose()
                Finally
                    DrawFile.Close()
                End Try
            Else
                Select Case i
                    Case 0
                        Me.PctPhoto1.Image = Nothing
                    Case 1
                        Me.PctPhoto2.Image = Nothing
                    Case 2
                        Me.PctPhoto3.Image = Nothing
                End Select
            End If
        Next
        '***** 黒板のイメージ読込
        MameChange()

        ChangePage = False

        ' Index 8 of TextTmpF's first dimension holds each slot's title size, while indexes 0 to 7
        ' size the eight text rows. Each font is built at the stored size plus 1.
        RTxtPhotoTitle1.Font = New System.Drawing.Font(RTxtPhotoTitle1.Font.FontFamily(), TextTmpF(8, 0, Page) + 1)
        RTxtPhotoTitle2.Font = New System.Drawing.Font(RTxtPhotoTitle2.Font.FontFamily(), TextTmpF(8, 1, Page) + 1)
        RTxtPhotoTitle3.Font = New System.Drawing.Font(RTxtPhotoTitle3.Font.FontFamily(), TextTmpF(8, 2, Page) + 1)


        RTxtPhotoTitle1.Rtf = PhotoTitle(0, Page)
        RTxtPhotoTitle2.Rtf = PhotoTitle(1, Page)
        RTxtPhotoTitle3.Rtf = PhotoTitle(2, Page)

        ' The title box is placed so its bottom sits 4 px above its TxtBox, or 3 px when the title
        ' size is over 13. For example, a TxtBox top of 300 and a title height of 20 give 276, or
        ' 277 for a larger title.
        RTxtPhotoTitle1.Top = TxtBox(0).Top - 4 - RTxtPhotoTitle1.Height
        If TextTmpF(8, 0, Page) > 13 Then
            RTxtPhotoTitle1.Top = TxtBox(0).Top - 3 - RTxtPhotoTitle1.Height
        End If
        RTxtPhotoTitle2.Top = TxtBox(1).Top - 4 - RTxtPhotoTitle2.Height
        If TextTmpF(8, 1, Page) > 13 Then
            RTxtPhotoTitle2.Top = TxtBox(1).Top - 3 - RTxtPhotoTitle2.Height
        End If
        RTxtPhotoTitle3.Top = TxtBox(2).Top - 4 - RTxtPhotoTitle3.Height
        If TextTmpF(8, 2, Page) > 13 Then
            RTxtPhotoTitle3.Top = TxtBox(2).Top - 3 - RTxtPhotoTitle3.Height
        End If

        For i As Int16 = 0 To 7

            RTxtLabel1(i).Font = New System.Drawing.Font(RTxtLabel1(i).Font.FontFamily(), TextTmpF(i, 0, Page) + 1)
            RTxtLabel1(i).Rtf = TextTmp(i, 0, Page)

            RTxtLabel2(i).Font = New System.Drawing.Font(RTxtLabel2(i).Font.FontFamily(), TextTmpF(i, 1, Page) + 1)
            RTxtLabel2(i).Rtf = TextTmp(i, 1, Page)

            RTxtLabel3(i).Font = New System.Drawing.Font(RTxtLabel3(i).Font.FontFamily(), TextTmpF(i, 2, Page) + 1)
            RTxtLabel3(i).Rtf = TextTmp(i, 2, Page)
        Next

        RTxtBoxR1.Rtf = TextData(0, Page)
        RTxtBoxR2.Rtf = TextData(1, Page)
        RTxtBoxR3.Rtf = TextData(2, Page)

        ' Rows 5 to 7 are hidden for every slot first. The layout routine then shows only as many
        ' rows as its loop produces, so a page with fewer rows hides leftovers from the previous
        ' page.
        For i As Int16 = 5 To 7
            Line1(i).Visible = False
            Line2(i).Visible = False
            Line3(i).Visible = False

            RTxtLabel1(i).Visible = False
            RTxtLabel2(i).Visible = False
            RTxtLabel3(i).Visible = False
        Next

        Select Case PageLayout(Page)
            Case 0
                TextLayout1()        '品名表示
            Case 1
                TextLayout2()      '上下表示
            Case 2
                TextLayout3()        '左右表示
            Case 3
                TextLayout4()        'オート表示
        End Select


        If FilePath(0, Page) = "" Then
            BtnView1.Enabled = False
            BtnTurn1.Enabled = False
        Else
            BtnView1.Enabled = True
            BtnTurn1.Enabled = True
        End If

        If FilePath(1, Page) = "" Then
            BtnView2.Enabled = False
            BtnTurn2.Enabled = False
        Else
            BtnView2.Enabled = True
            BtnTurn2.Enabled = True
        End If

        If FilePath(2, Page) = "" Then
            BtnView3.Enabled = False
            BtnTurn3.Enabled = False
        Else
            BtnView3.Enabled = True
            BtnTurn3.Enabled = True
        End If

        ' Up and down buttons depend on the slot holding anything at all: a photo, body text or a
        ' title. Slot 1 cannot move up from page 1. Slot 3 cannot move down from the last page,
        ' and neither can slot 2 unless the layout is 0.
        If FilePath(0, Page) = "" And RTxtBoxR1.Text = "" And RTxtPhotoTitle1.Text = "" Then
            btnUP1.Enabled = False
            btnDown1.Enabled = False
        Else
            btnUP1.Enabled = True
            btnDown1.Enabled = True
            If Page = 1 Then btnUP1.Enabled = False
        End If

        If FilePath(1, Page) = "" And RTxtBoxR2.Text = "" And RTxtPhotoTitle2.Text = "" Then
            btnUP2.Enabled = False
            btnDown2.Enabled = False
        Else
            btnUP2.Enabled = True
            btnDown2.Enabled = True
            If Page = MaxPage And PageLayout(Page) <> 0 Then
                btnDown2.Enabled = False
            End If
        End If

        If FilePath(2, Page) = "" And RTxtBoxR3.Text = "" And RTxtPhotoTitle3.Text = "" Then
            btnUP3.Enabled = False
            btnDown3.Enabled = False
        Else
            btnUP3.Enabled = True
            btnDown3.Enabled = True
            If Page = MaxPage Then btnDown3.Enabled = False
        End If

        Application.DoEvents()
        '*****  設定
        If Page = 1 Then
            BtnBack.Enabled = False
            BtnTop.Enabled = False
            BtnBackPage.Enabled = False
            BtnToppage.Enabled = False
            BtnBack10.Enabled = False
        Else
            BtnBack.Enabled = True
            BtnTop.Enabled = True
            BtnBackPage.Enabled = True
            BtnToppage.Enabled = True
            BtnBack10.Enabled = True
        End If

        ' Forward navigation is disabled only when the page has no photo, body text or title in
        ' any slot and is also the last page.
        If FilePath(0, Page) & FilePath(1, Page) & FilePath(2, Page) = "" And RTxtBoxR1.Text & RTxtBoxR2.Text & RTxtBoxR3.Text = "" And RTxtPhotoTitle1.Text & RTxtPhotoTitle2.Text & RTxtPhotoTitle3.Text = "" And MaxPage = Page Then
            BtnNext.Enabled = False
            BtnLast.Enabled = False
            BtnNextpage.Enabled = False
            BtnNext10.Enabled = False
            BtnLastpage.Enabled = False
        Else
            BtnNext.Enabled = True
            BtnLast.Enabled = True
            BtnNextpage.Enabled = True
            BtnNext10.Enabled = True
            BtnLastpage.Enabled = True
        End If
        ' Page 300 is a hard upper limit: no forward button stays enabled there.
        If Page = 300 Then
            BtnLast.Enabled = False
            BtnNext.Enabled = False
            BtnNextpage.Enabled = False
            BtnNext10.Enabled = False
            BtnLastpage.Enabled = False
        End If
        '***** 電子納品モードの場合無限にページを追加できないようにする。
        If Page = MaxPage Then
            ' On the last page, jump buttons are always disabled, but Next and Nextpage keep the
            ' state set above unless the DN test below also applies.
            BtnLast.Enabled = False
            BtnNext10.Enabled = False
            BtnLastpage.Enabled = False
            If DN = " 【電子納品モード】" Then
                BtnNextpage.Enabled = False
                BtnNext.Enabled = False
            End If
        End If

        ' The page delete button follows the same emptiness test as the forward buttons.
        If FilePath(0, Page) & FilePath(1, Page) & FilePath(2, Page) = "" And RTxtBoxR1.Text & RTxtBoxR2.Text & RTxtBoxR3.Text = "" And RTxtPhotoTitle1.Text & RTxtPhotoTitle2.Text & RTxtPhotoTitle3.Text = "" And MaxPage = Page Then
            BtnPageDel.Enabled = False
        Else
            BtnPageDel.Enabled = True
        End If

        If DN = " 【電子納品モード】" Then
            BtnPageDel.Enabled = False
        End If


        Screen.Visible = False

        ' Maximum is set before Value so that a Page above the old maximum does not throw when it
        ' is assigned.
        TrackBar.Maximum = MaxPage
        TrackBar.Value = Page
        If MaxPage > 10 Then
            '***** おおよそ一目盛りの間をどの位置をクリックしても設定できる。
            TrackBar.TickFrequency = 2
        Else
            TrackBar.TickFrequency = 1
        End If
    End Sub

    ''' <summary>
    ''' Lays out the text rows for all three slots in layout 0. Each slot gets a 140 px band, and
    ''' the bands start 200 px apart: 54 to 194, 254 to 394 and 454 to 594.
    ''' </summary>
    Private Sub TextLayout1()
        Dim F As Int16
        Dim Nn As Int16
        '-----------------------------------------------------
        F = 0
        ' The first row moves down 4 px for each row fewer than 8. For example, 8 rows start at 54
        ' and 5 rows start at 66.
        Nn = 54 + (8 - TextLine(0, Page)) * 4
        ' The spacing is rounded to an Int16 so the last row lands at the band's bottom. With 8
        ' rows, (140 - 2) / 7 = 19.71 rounds to 20, giving rows at 54, 74, up to 194. With 5 rows,
        ' (140 - 14) / 4 = 31.5 rounds to 32, giving 66, 98, 130, 162 and 194.
        Dim Step_h As Int16 = (140D - (8.5 - TextLine(0, Page)) * 4D) / (TextLine(0, Page) - 1)
        For i As Int16 = Nn To 194 Step Step_h
            Line1(F).Top = i
            Line1(F).Visible = True
            RTxtLabel1(F).Visible = True
            ' The label height follows the row's font size: 19 px above 15, 18 px above 13, and 16
            ' px otherwise. Each label's bottom edge rests on its line.
            If TextTmpF(F, 0, Page) > 15 Then
                RTxtLabel1(F).Height = 19
                RTxtLabel1(F).Top = i - RTxtLabel1(F).Height
            ElseIf TextTmpF(F, 0, Page) > 13 Then
                RTxtLabel1(F).Height = 18
                RTxtLabel1(F).Top = i - RTxtLabel1(F).Height
            Else
                RTxtLabel1(F).Height = 16
                RTxtLabel1(F).Top = i - RTxtLabel1(F).Height
            End If
            ' The label index counts the rows actually placed, so the step size decides how many
            ' lines and labels become visible.
            F = F + 1
        Next
        '-----------------------------------------------------
        F = 0
        ' The second slot repeats the same calculation 200 px lower, using its own row count from
        ' TextLine(1, Page).
        Nn = 254 + (8 - TextLine(1, Page)) * 4
        Step_h = (140D - (8.5 - TextLine(1, Page)) * 4D) / (TextLine(1, Page) - 1)
        For i As Int16 = Nn To 394 Step Step_h
            Line2(F).Top = i
            Line2(F).Visible = True
            RTxtLabel2(F).Visible = True
            If TextTmpF(F, 1, Page) > 15 Then
                RTxtLabel2(F).Height = 19
                RTxtLabel2(F).Top = i - RTxtLabel2(F).Height
            ElseIf TextTmpF(F, 1, Page) > 13 Then
                RTxtLabel2(F).Height = 18
                RTxtLabel2(F).Top = i - RTxtLabel2(F).Height
            Else
                RTxtLabel2(F).Height = 16
                RTxtLabel2(F).Top = i - RTxtLabel2(F).Height
            End If
            F = F + 1
        Next
        '-----------------------------------------------------
        F = 0
        ' The third slot's band starts another 200 px lower and uses TextLine(2, Page).
        Nn = 454 + (8 - TextLine(2, Page)) * 4
        Step_h = (140D - (8.5 - TextLine(2, Page)) * 4D) / (TextLine(2, Page) - 1)
        For i As Int16 = Nn To 594 Step Step_h
            Line3(F).Top = i
            Line3(F).Visible = True
            RTxtLabel3(F).Visible = True
            If TextTmpF(F, 2, Page) > 15 Then
                RTxtLabel3(F).Height = 19
                RTxtLabel3(F).Top = i - RTxtLabel3(F).Height
            ElseIf TextTmpF(F, 2, Page) > 13 Then
                RTxtLabel3(F).Height = 18
                RTxtLabel3(F).Top = i - RTxtLabel3(F).Height
            Else
                RTxtLabel3(F).Height = 16
                RTxtLabel3(F).Top = i - RTxtLabel3(F).Height
            End If
            F = F + 1
        Next
    End Sub

    ''' <summary>
    ''' Layout 1 positions text rows for only the first two slots; the third slot's rows keep their
    ''' earlier positions.
    ''' </summary>
    Private Sub TextLayout2()
        ' レイアウト２（縦２枚）：各テキスト枠の24 px下から140 px の帯に行を並べる。
        TextBand(Line1, RTxtLabel1, 0, 86)
        TextBand(Line2, RTxtLabel2, 1, 378)
    End Sub

    ''' <summary>
    ''' Layout 2 differs from layout 1 only in starting the first band 7 px lower.
    ''' </summary>
    Private Sub TextLayout3()
        ' レイアウト３（横１枚、縦１枚）
        TextBand(Line1, RTxtLabel1, 0, 93)
        TextBand(Line2, RTxtLabel2, 1, 378)
    End Sub

    ''' <summary>
    ''' Layout 3 starts the second band 18 px lower than layouts 1 and 2.
    ''' </summary>
    Private Sub TextLayout4()
        ' レイアウト４（縦１枚、横１枚）
        TextBand(Line1, RTxtLabel1, 0, 86)
        TextBand(Line2, RTxtLabel2, 1, 396)
    End Sub

    ' TextLayout1 と同じ割付けを、帯の先頭 Top（8行のときの1行目）から1イメージ分行う。
    Private Sub TextBand(Ln() As Label, Lb() As RichTextBox, k As Short, Top As Int16)
        Dim F As Int16 = 0
        ' The spacing uses the same formula as TextLayout1, taking this slot's row count from
        ' TextLine(k, Page).
        Dim Step_h As Int16 = (140D - (8.5 - TextLine(k, Page)) * 4D) / (TextLine(k, Page) - 1)
        ' The loop runs from Top plus the shortfall offset to Top + 140. For example, with Top 86
        ' and 6 rows it starts at 94.
        For i As Int16 = Top + (8 - TextLine(k, Page)) * 4 To Top + 140 Step Step_h
            Ln(F).Top = i
            Ln(F).Visible = True
            Lb(F).Visible = True
            If TextTmpF(F, k, Page) > 15 Then
                Lb(F).Height = 19
            ElseIf TextTmpF(F, k, Page) > 13 Then
                Lb(F).Height = 18
            Else
                Lb(F).Height = 16
            End If
            ' The label is resized first and then its Top is set, so its bottom lands on the row's
            ' line whatever height was picked.
            Lb(F).Top = i - Lb(F).Height
            F = F + 1
        Next
    End Sub

End Class
