' Handles in-place editing of a page's three photo captions and three body text fields, and builds
' the image file list from a chosen folder. In construction-photo mode a click shows the matching
' overlay rich text box and loads its stored RTF. It then enables the font pickers, sets Btn_No
' and syncs the menus through SubMenuReload. The LostFocus handler writes the edited RTF back,
' splits it through TtxtReflesh or TxtReflesh into lines with their largest font size, and redraws
' with PageReflesh while Screen is shrunk to the field's strip. Btn_No and Page pick the slot in
' PhotoTitle, TextData, TextTmp and TextTmpF, so they must be set before those helpers run; the
' folder button and size radio buttons rebuild LstFile through imgListReflesh, which ESC stops via
' Cxl.
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only in construction-photo mode; for any other DN value the click does nothing.
    ''' </summary>
    Private Sub RTxtPhotoTitle3_Click(sender As Object, e As EventArgs)

        If DN = " 【工事写真モード】" Then
            TabCon.Focus()   'Mono は新しい欄の Enter が前の欄の LostFocus より先に来るので、先に前の欄を確定させる
            ' Keeps the selection highlighted while focus is on the font, size, style or color
            ' pickers, so the user still sees which text they will format.
            RTxtPhotoTitleR3.HideSelection = False

            Refresh()
            RTxtPhotoTitleR3.Visible = True
            RTxtPhotoTitleR3.Select(0, 0)
            RTxtPhotoTitleR3.Focus()

            ' Storing RtfU of the box's own RTF right after loading makes the stored value match
            ' what the LostFocus handler compares against, so opening and closing without edits
            ' does not call changeTagC.
            RTxtPhotoTitleR3.Rtf = PhotoTitle(2, Page)
            PhotoTitle(2, Page) = RtfU(RTxtPhotoTitleR3.Rtf)

            cmbFont.Enabled = True
            cmbSize.Enabled = True
            cmbStyle.Enabled = True
            ColorBox.Enabled = True

            ' Caption 3 uses slot 2, the same Btn_No value as body text 3, so SubMenuReload reads
            ' TextLine and Mamezu slot 2 for it.
            Btn_No = 2

            SubMenuReload()

            ' These must come after SubMenuReload, which re-enables MenuLine and MenuMame and may
            ' enable MenuText1 and MenuText2; all four stay off while a caption is edited.
            MenuText1.Enabled = False
            MenuText2.Enabled = False
            MenuLine.Enabled = False
            MenuMame.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Syncs the line-count, Mamezu and rotation menu checks with the settings stored for slot
    ''' Btn_No on the current page, so Btn_No and Page must be set first.
    ''' </summary>
    Private Sub SubMenuReload()

        MenuG5.Checked = False
        MenuG6.Checked = False
        MenuG7.Checked = False
        MenuG8.Checked = False

        MenuLine.Enabled = True
        MenuMame.Enabled = True

        ' Only 5 to 8 have a menu item; any other value leaves all four unchecked because they
        ' were cleared above.
        Select Case TextLine(Btn_No, Page)

            Case 8
                MenuG8.Checked = True

            Case 7
                MenuG7.Checked = True

            Case 6
                MenuG6.Checked = True

            Case 5
                MenuG5.Checked = True

        End Select

        If Mamezu(Btn_No, Page) = 0 Then
            MenuMameNo.Checked = True
            MenuMameYes.Checked = False
            MenuMTurn.Enabled = False

        Else
            MenuMameNo.Checked = False
            MenuMameYes.Checked = True
            MenuMTurn.Enabled = True

            MenuM0.Checked = False
            MenuM90R.Checked = False
            MenuM90L.Checked = False
            MenuM180.Checked = False

            ' Codes map 0 to no turn, 1 to 90 right, 2 to 180 and 3 to 90 left; the rotation
            ' checks are reset only in this branch, so with Mamezu at 0 they keep their last state
            ' behind the disabled MenuMTurn.
            Select Case MameTurn(Btn_No, Page)

                Case 0
                    MenuM0.Checked = True

                Case 1
                    MenuM90R.Checked = True

                Case 2
                    MenuM180.Checked = True

                Case 3
                    MenuM90L.Checked = True

            End Select

        End If

        ' The text menu entries are offered only when D_Text1 or D_Text2 holds something.
        If D_Text1 = "" Then
            MenuText1.Enabled = False


        Else
            MenuText1.Enabled = True

        End If

        If D_Text2 = "" Then
            MenuText2.Enabled = False


        Else
            MenuText2.Enabled = True

        End If

    End Sub

    Private Sub Text1_Click(sender As Object, e As EventArgs)

        If DN = " 【工事写真モード】" Then
            TabCon.Focus()   'Mono は新しい欄の Enter が前の欄の LostFocus より先に来るので、先に前の欄を確定させる

            RTxtBoxR1.HideSelection = False

            Refresh()

            RTxtBoxR1.Visible = True
            ' Mono は前に開いたときの選択を Text = "" の後も残し、Enter で SelectionColor が NullReferenceException になるので外す
            RTxtBoxR1.Select(0, 0)
            RTxtBoxR1.Focus()

            ' As with the captions, the loaded RTF is normalised and stored back so an unedited
            ' close compares equal.
            RTxtBoxR1.Rtf = TextData(0, Page)
            TextData(0, Page) = RtfU(RTxtBoxR1.Rtf)

            cmbFont.Enabled = True
            cmbSize.Enabled = True
            cmbStyle.Enabled = True
            ColorBox.Enabled = True

            ' With TextLine at 6 the label says that the 7th line onward is not printed.
            lblStatus.Text = "※" & TextLine(0, Page) + 1 & "行目以降は印刷されません。"

            Btn_No = 0

            SubMenuReload()

        End If

    End Sub

    Private Sub Text2_Click(sender As Object, e As EventArgs)

        If DN = " 【工事写真モード】" Then
            TabCon.Focus()   'Mono は新しい欄の Enter が前の欄の LostFocus より先に来るので、先に前の欄を確定させる

            RTxtBoxR2.HideSelection = False

            Refresh()

            RTxtBoxR2.Visible = True
            RTxtBoxR2.Select(0, 0)
            RTxtBoxR2.Focus()

            RTxtBoxR2.Rtf = TextData(1, Page)
            TextData(1, Page) = RtfU(RTxtBoxR2.Rtf)

            cmbFont.Enabled = True
            cmbSize.Enabled = True
            cmbStyle.Enabled = True
            ColorBox.Enabled = True

            lblStatus.Text = "※" & TextLine(1, Page) + 1 & "行目以降は印刷されません。"

            Btn_No = 1

            SubMenuReload()

        End If

    End Sub

    Private Sub Text3_Click(sender As Object, e As EventArgs)

        If DN = " 【工事写真モード】" Then
            TabCon.Focus()   'Mono は新しい欄の Enter が前の欄の LostFocus より先に来るので、先に前の欄を確定させる
            RTxtBoxR3.HideSelection = False

            Refresh()
            RTxtBoxR3.Visible = True
            RTxtBoxR3.Select(0, 0)
            RTxtBoxR3.Focus()

            RTxtBoxR3.Rtf = TextData(2, Page)
            TextData(2, Page) = RtfU(RTxtBoxR3.Rtf)

            cmbFont.Enabled = True
            cmbSize.Enabled = True
            cmbStyle.Enabled = True
            ColorBox.Enabled = True

            lblStatus.Text = "※" & TextLine(2, Page) + 1 & "行目以降は印刷されません。"

            Btn_No = 2

            SubMenuReload()

        End If


    End Sub

    ' Mono ではツールバーのフォント・サイズ・スタイル・色を押したとき、この LostFocus の時点ではまだそちらにフォーカスが
    ' 移っていない(Focused が False)ので、マウスがそれらの上にあるかで見る
    Private Function PickerClick() As Boolean
        ' The union of the font box and the color box also spans any toolbar items between them,
        ' and the mouse position is turned into ToolStrip1 client coordinates to match the item
        ' bounds.
        Return Rectangle.Union(cmbFont.Bounds, ColorBox.Bounds).Contains(ToolStrip1.PointToClient(MousePosition))
    End Function

    Private Sub RTxtPhotoTitle1_LostFocus(sender As Object, e As EventArgs) Handles RTxtPhotoTitleR1.LostFocus

        ' While focus or the mouse is on a picker, or TxtFont is set, the editor stays open so the
        ' picker can format its selection; nothing is saved in that case.
        If cmbStyle.Focused Or cmbSize.Focused Or cmbFont.Focused Or TxtFont Or PickerClick() Then
            Exit Sub
        End If

        RTxtPhotoTitleR1.Visible = False

        ' changeTagC runs only when the normalised RTF differs from what was stored.
        If PhotoTitle(0, Page) <> RtfU(RTxtPhotoTitleR1.Rtf) Then
            changeTagC()
        End If

        PhotoTitle(0, Page) = RtfU(RTxtPhotoTitleR1.Rtf)


        cmbFont.Enabled = False
        cmbSize.Enabled = False
        cmbStyle.Enabled = False
        ColorBox.Enabled = False

        ' TtxtReflesh reads Btn_No, so it is set to this caption's slot before the call.
        Btn_No = 0

        TtxtReflesh()
        Btn_No = 0

        ' PageReflesh runs with Screen narrowed to a 270 by 26 strip at x 360, one pixel above the
        ' editor's top; Screen is then put back to its 626 by 606 size at 0,0.
        Screen.Width = 270
        Screen.Height = 26
        Screen.Left = 360
        Screen.Top = RTxtPhotoTitleR1.Top - 1

        PageReflesh()


        '元に戻す
        Screen.Width = 626
        Screen.Height = 606
        Screen.Left = 0
        Screen.Top = 0

        ' All three caption editors are emptied so the next click loads from PhotoTitle.
        RTxtPhotoTitleR1.Text = ""
        RTxtPhotoTitleR2.Text = ""
        RTxtPhotoTitleR3.Text = ""


    End Sub

    Private Sub RTxtPhotoTitle2_LostFocus(sender As Object, e As EventArgs) Handles RTxtPhotoTitleR2.LostFocus

        If cmbStyle.Focused Or cmbSize.Focused Or cmbFont.Focused Or TxtFont Or PickerClick() Then
            Exit Sub
        End If

        RTxtPhotoTitleR2.Visible = False

        If PhotoTitle(1, Page) <> RtfU(RTxtPhotoTitleR2.Rtf) Then
            changeTagC()
        End If

        PhotoTitle(1, Page) = RtfU(RTxtPhotoTitleR2.Rtf)

        RTxtPhotoTitle2.Rtf = PhotoTitle(1, Page)

        cmbFont.Enabled = False
        cmbSize.Enabled = False
        cmbStyle.Enabled = False
        ColorBox.Enabled = False

        Btn_No = 1

        TtxtReflesh()

        Btn_No = 1

        Screen.Width = 270
        Screen.Height = 26
        Screen.Left = 360
        Screen.Top = RTxtPhotoTitleR2.Top - 1

        PageReflesh()

        '元に戻す
        Screen.Width = 626
        Screen.Height = 606
        Screen.Left = 0
        Screen.Top = 0

        RTxtPhotoTitleR1.Text = ""
        RTxtPhotoTitleR2.Text = ""
        RTxtPhotoTitleR3.Text = ""

    End Sub

    Private Sub RTxtPhotoTitle3_LostFocus(sender As Object, e As EventArgs) Handles RTxtPhotoTitleR3.LostFocus

        If cmbStyle.Focused Or cmbSize.Focused Or cmbFont.Focused Or TxtFont Or PickerClick() Then
            Exit Sub
        End If

        RTxtPhotoTitleR3.Visible = False

        If PhotoTitle(2, Page) <> RtfU(RTxtPhotoTitleR3.Rtf) Then
            changeTagC()
        End If

        PhotoTitle(2, Page) = RtfU(RTxtPhotoTitleR3.Rtf)

        RTxtPhotoTitle3.Rtf = PhotoTitle(2, Page)

        cmbFont.Enabled = False
        cmbSize.Enabled = False
        cmbStyle.Enabled = False
        ColorBox.Enabled = False

        Btn_No = 2

        TtxtReflesh()

        Btn_No = 2

        Screen.Width = 270
        Screen.Height = 26
        Screen.Left = 360
        Screen.Top = RTxtPhotoTitleR3.Top - 1

        PageReflesh()

        '元に戻す
        Screen.Width = 626
        Screen.Height = 606
        Screen.Left = 0
        Screen.Top = 0

        RTxtPhotoTitleR1.Text = ""
        RTxtPhotoTitleR2.Text = ""
        RTxtPhotoTitleR3.Text = ""

    End Sub

    ''' <summary>
    ''' Cuts the caption in slot Btn_No of the current page down to its first line and records that
    ''' line's largest font size in TextTmpF slot 8, a slot TxtReflesh never resets, so title and
    ''' body-line sizes share the array without overlap.
    ''' </summary>
    Friend Sub TtxtReflesh() 'タイトルテキストの挿入だけ

        Dim Cnt As Short
        Dim RCnt As Short
        Dim CL As Integer

        RTxtPhotoTitle.Rtf = PhotoTitle(Btn_No, Page)

        RTxtPhotoTitle.AppendText(vbCrLf)   'Mono は末尾を選んでから足すと最後の文字の書式が改行へ移るので、選ばずに足す

        ' 8 is the floor: a caption with no characters, or only smaller ones, keeps 8.
        TextTmpF(8, Btn_No, Page) = 8


        For Cnt = 1 To RTxtPhotoTitle.Text.Length

            RTxtPhotoTitle.SelectionStart = 0

            RTxtPhotoTitle.SelectionLength = Cnt

            CL = RTxtPhotoTitle.GetLineFromCharIndex(RTxtPhotoTitle.SelectionLength)

            If CL = 0 Then

            Else
                RTxtTemp.Rtf = RtfU(RTxtPhotoTitle.SelectedRtf)
                RTxtTemp.AppendText(vbLf)   'RtfU が行末の \par を除くので改行を戻す(Mono は文書末の 1 文字を選ぶとその前の文字の書式を返す)
                ' Each character of the line, leaving out the restored trailing LF, gets its font
                ' and color set again with the same values, and a larger size raises TextTmpF slot
                ' 8.
                For RCnt = 0 To RTxtTemp.Text.TrimEnd(ControlChars.Lf).Length - 1

                    RTxtTemp.SelectionStart = RCnt

                    RTxtTemp.SelectionLength = 1

                    RTxtTemp.SelectionFont = New Font(RTxtTemp.SelectionFont.FontFamily,
                                             RTxtTemp.SelectionFont.Size,
                                             RTxtTemp.SelectionFont.Style)


                    RTxtTemp.SelectionColor = RTxtTemp.SelectionColor

                    If RTxtTemp.SelectionFont.Size > TextTmpF(8, Btn_No, Page) Then
                        TextTmpF(8, Btn_No, Page) = RTxtTemp.SelectionFont.Size
                    End If

                Next
                ' Only this first line is written back, so any further caption lines are dropped
                ' from PhotoTitle.
                PhotoTitle(Btn_No, Page) = RtfU(RTxtTemp.Rtf)

                RTxtPhotoTitle.SelectedText = ""

                Exit For
            End If

        Next

        ' RTxtWord and RTxtTemp are scratch boxes shared with TxtReflesh and are left empty.
        RTxtWord.Clear()
        RTxtWord.Select(0, 0)   'Mono は Clear で選択位置が戻らず、次の SelectionFont が落ちる
        RTxtTemp.Clear()

    End Sub


    ''' <summary>
    ''' Splits the body text in slot Btn_No of the current page into at most eight lines, storing
    ''' each line's RTF in TextTmp slots 0 to 7 and its largest font size in TextTmpF; TextData is
    ''' not changed here.
    ''' </summary>
    Friend Sub TxtReflesh()

        Dim Cnt As Integer
        Dim RCnt As Integer
        Dim TCnt As Integer

        ' Every slot is reset first, so when the text has fewer than eight lines the rest stay
        ' empty with size 8.
        For Cnt = 0 To 7
            TextTmp(Cnt, Btn_No, Page) = ""
            TextTmpF(Cnt, Btn_No, Page) = 8
        Next

        Dim CL As Integer

        RTxtWord.Rtf = TextData(Btn_No, Page)

        RTxtWord.AppendText(vbCrLf)   'Mono は末尾を選んでから足すと最後の文字の書式が改行へ移るので、選ばずに足す

        ' Each round cuts the current first line off RTxtWord, so round Cnt gets line Cnt; once
        ' the box is empty the inner loop has nothing to run and the slot keeps its reset values.
        ' Lines past the eighth are not stored.
        For Cnt = 0 To 7

            For RCnt = 1 To RTxtWord.Text.Length

                RTxtWord.SelectionStart = 0

                RTxtWord.SelectionLength = RCnt

                CL = RTxtWord.GetLineFromCharIndex(RTxtWord.SelectionLength)

                If CL = 0 Then

                Else
                    RTxtTemp.Rtf = RtfU(RTxtWord.SelectedRtf)
                    RTxtTemp.AppendText(vbLf)   'RtfU が行末の \par を除くので改行を戻す(Mono は文書末の 1 文字を選ぶとその前の文字の書式を返す)
                    For TCnt = 0 To RTxtTemp.Text.TrimEnd(ControlChars.Lf).Length - 1

                        RTxtTemp.SelectionStart = TCnt

                        RTxtTemp.SelectionLength = 1

                        RTxtTemp.SelectionFont = New Font(RTxtTemp.SelectionFont.FontFamily,
                                             RTxtTemp.SelectionFont.Size,
                                             RTxtTemp.SelectionFont.Style)


                        RTxtTemp.SelectionColor = RTxtTemp.SelectionColor

                        If RTxtTemp.SelectionFont.Size > TextTmpF(Cnt, Btn_No, Page) Then
                            TextTmpF(Cnt, Btn_No, Page) = RTxtTemp.SelectionFont.Size
                        End If

                    Next
                    TextTmp(Cnt, Btn_No, Page) = RtfU(RTxtTemp.Rtf)

                    RTxtWord.SelectedText = ""

                    Exit For
                End If

            Next
        Next

        RTxtWord.Clear()
        RTxtWord.Select(0, 0)   'Mono は Clear で選択位置が戻らず、次の SelectionFont が落ちる
        RTxtTemp.Clear()

        LblText.Text = ""

    End Sub

    Private Sub RTxtboxR1_LostFocus(sender As Object, e As EventArgs) Handles RTxtBoxR1.LostFocus

        If cmbStyle.Focused Or cmbSize.Focused Or cmbFont.Focused Or TxtFont Or PickerClick() Then
            Exit Sub
        End If

        RTxtBoxR1.Visible = False

        If TextData(0, Page) <> RtfU(RTxtBoxR1.Rtf) Then
            changeTagC()
        End If

        TextData(0, Page) = RtfU(RTxtBoxR1.Rtf)

        lblStatus.Text = ""
        ' Unlike the caption path, only this one editor is emptied, and the line-limit note is
        ' cleared.
        RTxtBoxR1.Text = ""

        cmbFont.Enabled = False
        cmbSize.Enabled = False
        cmbStyle.Enabled = False
        ColorBox.Enabled = False

        Btn_No = 0

        ' TxtReflesh reads Btn_No, so slot 0 is set before the call.
        TxtReflesh()
        Btn_No = 0

        ' Body fields redraw through a 270 by 170 strip, against 26 high for captions.
        Screen.Width = 270
        Screen.Height = 170
        Screen.Left = 360
        Screen.Top = RTxtBoxR1.Top - 1

        PageReflesh()

        '元に戻す
        Screen.Width = 626
        Screen.Height = 606
        Screen.Left = 0
        Screen.Top = 0

    End Sub

    Private Sub RTxtboxR2_LostFocus(sender As Object, e As EventArgs) Handles RTxtBoxR2.LostFocus

        If cmbStyle.Focused Or cmbSize.Focused Or cmbFont.Focused Or TxtFont Or PickerClick() Then
            Exit Sub
        End If

        RTxtBoxR2.Visible = False

        If TextData(1, Page) <> RtfU(RTxtBoxR2.Rtf) Then
            changeTagC()
        End If

        TextData(1, Page) = RtfU(RTxtBoxR2.Rtf)

        lblStatus.Text = ""
        RTxtBoxR2.Text = ""

        cmbFont.Enabled = False
        cmbSize.Enabled = False
        cmbStyle.Enabled = False
        ColorBox.Enabled = False

        Btn_No = 1

        TxtReflesh()
        Btn_No = 1

        Screen.Width = 270
        Screen.Height = 170
        Screen.Left = 360
        Screen.Top = RTxtBoxR2.Top - 1

        PageReflesh()

        '元に戻す
        Screen.Width = 626
        Screen.Height = 606
        Screen.Left = 0
        Screen.Top = 0

    End Sub


    Private Sub RTxtboxR3_LostFocus(sender As Object, e As EventArgs) Handles RTxtBoxR3.LostFocus

        If cmbStyle.Focused Or cmbSize.Focused Or cmbFont.Focused Or TxtFont Or PickerClick() Then
            Exit Sub
        End If

        RTxtBoxR3.Visible = False

        If TextData(2, Page) <> RtfU(RTxtBoxR3.Rtf) Then
            changeTagC()
        End If

        TextData(2, Page) = RtfU(RTxtBoxR3.Rtf)

        lblStatus.Text = ""
        RTxtBoxR3.Text = ""

        cmbFont.Enabled = False
        cmbSize.Enabled = False
        cmbStyle.Enabled = False
        ColorBox.Enabled = False

        Btn_No = 2

        TxtReflesh()
        Btn_No = 2

        Screen.Width = 270
        Screen.Height = 170
        Screen.Left = 360
        Screen.Top = RTxtBoxR3.Top - 1

        PageReflesh()

        '元に戻す
        Screen.Width = 626
        Screen.Height = 606
        Screen.Left = 0
        Screen.Top = 0


    End Sub

    Private Sub BtnFolder_Click(sender As Object, e As EventArgs) Handles BtnFolder.Click

        ' The dialog opens on the current path, with the new-folder button hidden.
        FolderBr.SelectedPath = TxtFilePath.Text
        FolderBr.ShowNewFolderButton = False

        Try

            ' Any result other than Cancel is taken as a choice.
            If FolderBr.ShowDialog <> DialogResult.Cancel Then

                lbl_Renkei.Visible = False

                Me.Refresh()
                TxtFilePath.Text = FolderBr.SelectedPath
                imgListReflesh()

                ' The image buttons, preview and first five context menu items are turned off,
                ' since the rebuilt list starts with nothing selected.
                BtnImage1.Enabled = False
                BtnImage2.Enabled = False
                BtnImage3.Enabled = False
                BtnPreview.Enabled = False

                Dim I As Short
                ' This loop needs CtxFilelist to hold at least five items.
                For I = 0 To 4
                    CtxFilelist.Items(I).Enabled = False
                Next
            End If

        Catch ex As Exception ' すべてのエラー
            ' Any exception lands here with the access-denied message; GroupBox1 and Cxl are
            ' restored as imgListReflesh does on normal completion, and the path is cleared.
            MsgBox("指定したフォルダへのアクセスが拒否されました。", MsgBoxStyle.Critical, "アクセスエラー")
            Cursor.Current = Cursors.Default
            GroupBox1.Enabled = True
            Cxl = False
            TxtFilePath.Text = ""
        End Try

    End Sub

    ''' <summary>
    ''' Fits the image into a w by h white bitmap, keeping the aspect ratio and centring it; the
    ''' caller owns the returned bitmap and the source image is not disposed here.
    ''' </summary>
    Public Function createThumbnail(image As Image, w As Integer, h As Integer) As Image
        Dim bmp As New Bitmap(w, h)
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' 縮尺を崩さないように、コントロールのサイズにあわせる
        Dim sw As Double = w / image.Width
        Dim sh As Double = h / image.Height
        ' The smaller factor makes the whole image fit. For 300 by 300 into 60 by 45 the factors
        ' are 0.2 and 0.15, so 0.15 gives 45 by 45, drawn at x (60 - 45) \ 2 = 7, y 0. Factors
        ' above 1 enlarge small images.
        Dim s As Double = Math.Min(sw, sh)

        ' 縮尺を崩さないように、描画領域の中央に描画する
        Dim ww As Integer = CInt(image.Width * s)
        Dim hh As Integer = CInt(image.Height * s)

        ' 白い背景を描画する
        g.FillRectangle(New SolidBrush(Color.White), 0, 0, w, h)

        ' 画像を描画する
        g.DrawImage(image, (w - ww) \ 2, (h - hh) \ 2, ww, hh)

        g.Dispose()

        Return bmp
    End Function


    ''' <summary>
    ''' Rebuilds LstFile and ImgView for the folder in TxtFilePath in two passes: the first only
    ''' counts image files for the percentage, the second adds items and thumbnails.
    ''' </summary>
    Private Sub imgListReflesh()
        Dim s As Integer
        Dim t As Integer


        Dim dInfo As New DirectoryInfo(TxtFilePath.Text & "\")

        ' In list view s and t stay 0, which never matters because thumbnails are made only when
        ' RdoImageN is unchecked.
        If RdoImageN.Checked Then
            LstFile.View = View.List
        End If
        If RdoImageS.Checked Then
            LstFile.View = View.LargeIcon
            s = 37
            t = 28
            ImgView.ImageSize = New Size(37, 28)
        End If
        If RdoImageM.Checked Then
            LstFile.View = View.LargeIcon
            s = 60
            t = 45
            ImgView.ImageSize = New Size(60, 45)
        End If
        If RdoImageL.Checked Then
            LstFile.View = View.LargeIcon
            s = 200
            t = 150
            ImgView.ImageSize = New Size(200, 150)
        End If

        LstFile.Clear()

        ImgView.Images.Clear()

        ' GroupBox1 stays disabled for the whole load and is re-enabled at the end.
        GroupBox1.Enabled = False

        Cxl = False

        TxtImage.Visible = False

        If TxtFilePath.Text <> "" Then

            ' An error stops the load silently. Items added before it stay in the list. A file that
            ' cannot be read as an image is no such error: it gets a blank thumbnail.
            Try
                Dim f As FileInfo

                Dim buf As String

                For Each f In dInfo.GetFiles

                    ' Matching uses the last four characters lowercased, so "jpeg" and "tiff" are
                    ' checked without their dot.
                    buf = Strings.Right(f.Name, 4).ToLower

                    If buf = ".jpg" Or buf = "jpeg" Or buf = ".bmp" Or buf = ".gif" Or buf = ".tif" Or buf = "tiff" Or buf = ".png" Then

                        Dim lvItem As New ListViewItem(f.Name, LstFile.Items.Count)

                        LstFile.Items.Add(lvItem)
                    End If
                Next

                Dim GCNT As Integer
                ' The counted items are removed again; only the count is kept as the percentage's
                ' denominator.
                GCNT = LstFile.Items.Count
                LstFile.Items.Clear()


                For Each f In dInfo.GetFiles

                    buf = Strings.Right(f.Name, 4).ToLower
                    If buf = ".jpg" Or buf = "jpeg" Or buf = ".bmp" Or buf = ".gif" Or buf = ".tif" Or buf = "tiff" Or buf = ".png" Then

                        ' The image index equals the item's position, which stays aligned because
                        ' each item in thumbnail mode adds exactly one image, real or blank.
                        Dim lvItem As New ListViewItem(f.Name, LstFile.Items.Count)

                        LstFile.Items.Add(lvItem)

                        If RdoImageN.Checked = False Then

                            Try
                                Using fs As FileStream = File.OpenRead(TxtFilePath.Text & "\" & f.Name)

                                    ' The thumbnail is drawn into its own bitmap, so the stream
                                    ' and source image can be closed right after.
                                    Dim img = Image.FromStream(fs, False, False)
                                    Dim thum = createThumbnail(img, s, t)
                                    ImgView.Images.Add(thum)
                                    img.Dispose()
                                End Using
                            Catch ex As Exception
                                ' A blank s by t bitmap stands in for an unreadable file to keep
                                ' the indices aligned.
                                ImgView.Images.Add(New Bitmap(s, t))
                            End Try

                            ' Item 3 of 12 shows 25% (3 / 12).
                            lblStatus.Text = "一覧作成中．．．   " & Int(LstFile.Items.Count / GCNT * 100) & "%　( " & LstFile.Items.Count & " / " & GCNT & " )　　【ESC】キーで中断できます。"
                            ' DoEvents lets the ESC key handlers run and set Cxl, which stops the
                            ' loop; in list view there is no progress text and no ESC check.
                            Application.DoEvents()
                            LstFile.Update()
                            If Cxl = True Then

                                Exit For
                            End If
                        End If
                    End If
                Next f
            Catch ex As Exception
            End Try

        End If

        ' An empty folder, a failed read or a blank path all end with the no-image-data message.
        If LstFile.Items.Count = 0 Then
            TxtImage.Visible = True
            TxtImage.Text = "画像データがありません"
        Else
            TxtImage.Visible = False
        End If

        lblStatus.Text = ""
        Application.DoEvents()

        GroupBox1.Enabled = True
        Cxl = False


    End Sub

    Private Sub RdbImage(sender As Object, e As EventArgs) Handles RdoImageL.Click, RdoImageM.Click, RdoImageS.Click, RdoImageN.Click
        ' Any of the four size choices rebuilds the list with the new view and thumbnail size.
        imgListReflesh()
    End Sub

    Private Sub FrmMain_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress, TabCon.KeyPress, BtnText1.KeyPress, BtnText2.KeyPress, BtnText3.KeyPress, BtnTurn1.KeyPress, BtnTurn2.KeyPress, BtnTurn3.KeyPress, BtnDel1.KeyPress, BtnDel2.KeyPress, BtnDel3.KeyPress, BtnView1.KeyPress, BtnView2.KeyPress, BtnView3.KeyPress, BtnTop.KeyPress, BtnBack.KeyPress, BtnNext.KeyPress, BtnLast.KeyPress, BtnPageDel.KeyPress, BtnLayout.KeyPress

        ' ESC cancels an image list load that is in progress.
        If e.KeyChar = ChrW(Keys.Escape) Then
            Cxl = True
        End If

        ' Any key on these controls clears TxtFont, so the next editor LostFocus commits instead
        ' of staying open.
        TxtFont = False

    End Sub


    Private Sub RTxtboxR3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RTxtBoxR3.KeyPress, RTxtBoxR2.KeyPress, RTxtBoxR1.KeyPress, RTxtPhotoTitleR1.KeyPress,
        RTxtPhotoTitleR2.KeyPress, RTxtPhotoTitleR3.KeyPress

        ' Character 3 is what Ctrl+C produces, and 24 is what Ctrl+X produces.
        If Asc(e.KeyChar) = 3 Then
            M_Copy()
        End If

        ' For Ctrl+X the latest edit of the visible caption editor and of a body editor is undone
        ' before M_Cut runs; when neither RTxtBoxR1 nor RTxtBoxR2 is visible, RTxtBoxR3 is the one
        ' undone.
        If Asc(e.KeyChar) = 24 Then

            '元に戻す
            If RTxtPhotoTitleR1.Visible = True Then
                RTxtPhotoTitleR1.Undo()

            ElseIf RTxtPhotoTitleR2.Visible = True Then
                RTxtPhotoTitleR2.Undo()

            ElseIf RTxtPhotoTitleR3.Visible = True Then
                RTxtPhotoTitleR3.Undo()
            End If

            If RTxtBoxR1.Visible = True Then
                RTxtBoxR1.Undo()

            ElseIf RTxtBoxR2.Visible = True Then
                RTxtBoxR2.Undo()

            Else

                RTxtBoxR3.Undo()
            End If

            M_Cut()
        End If

        ' Moving focus to TabCon raises the editor's LostFocus, which with TxtFont cleared commits
        ' the field unless a picker is focused or under the mouse.
        If e.KeyChar = ChrW(Keys.Escape) Then
            Cxl = True
            TxtFont = False
            TabCon.Focus()
        End If

    End Sub

End Class
