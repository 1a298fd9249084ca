' Crops the region the user dragged on the preview overlay out of the full-size photo, saves it as
' a JPEG under EnvPath\DrawTemp, and reloads it as the displayed photo. Triming takes the drag
' corners DPnt1 and DPnt2, orders them, checks and clips them against the overlay bitmap, then
' scales them to ImgPhoto's pixel size before copying. MamePreview chooses between the Photo and
' Mame arrays (paths, turn values, recorded originals), all indexed by Btn_No and Page. The
' original path is stored before that array entry is replaced by the temporary file. Afterwards a
' blank overlay sized to the frame is built, the caption and path label are updated, and the hand
' tool is selected.
Imports System.IO

' ************************************************************
'
'　画像のトリミング・描画関連
'
' ************************************************************
Partial Public Class FrmPreview
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------
    Private Sub Triming()

        ' Any previously saved drawing for this slot is forgotten and its overlay cleared, since
        ' cropping replaces the underlying photo.
        If DrawPath(Btn_No, Page) <> "" Then DrawPath(Btn_No, Page) = "" : ImgDraw.Image = Nothing '保存ファイル名が記録されている場合は削除

        ' The overlay becomes a copy of the background, so the size checks below run in overlay
        ' pixels.
        bmp = New Bitmap(ImgDraw.BackgroundImage)
        ImgDraw.Image = bmp
        g = AutoGraphics(ImgDraw)

        Dim X As Integer
        Dim Y As Integer
        Dim wid As Integer
        Dim hi As Integer

        ' Orders the two drag corners into a top-left point plus width and height whichever way
        ' the user dragged; for example DPnt1=(300,50) and DPnt2=(100,200) take the second branch
        ' and give X=100, Y=50, wid=200, hi=150. Equal coordinates fall to the last branch.
        If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then
            X = DPnt1.X
            Y = DPnt1.Y
            wid = DPnt2.X - DPnt1.X
            hi = DPnt2.Y - DPnt1.Y

        ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then
            X = DPnt2.X
            Y = DPnt1.Y
            wid = DPnt1.X - DPnt2.X
            hi = DPnt2.Y - DPnt1.Y
        ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then
            X = DPnt1.X
            Y = DPnt2.Y
            wid = DPnt2.X - DPnt1.X
            hi = DPnt1.Y - DPnt2.Y
        Else

            X = DPnt2.X
            Y = DPnt2.Y
            wid = DPnt1.X - DPnt2.X
            hi = DPnt1.Y - DPnt2.Y
        End If

        ImgDraw.Refresh()
        ImgDraw.BackgroundImage = Nothing

        ' Rejects a selection lying wholly outside the overlay before any clipping is attempted.
        If X >= ImgDraw.Image.Width Or Y >= ImgDraw.Image.Height Or X + wid <= 0 Or Y + hi <= 0 Then
            MsgBox("選択範囲に画像が含まれていません。", MsgBoxStyle.Information, "選択範囲エラー")
            Exit Sub
        End If

        ' A zero or negative size (from equal corner coordinates) ends the method without
        ' cropping.
        If wid <= 0 Or hi <= 0 Then Exit Sub

        ' Clips the rectangle to the overlay; for example X=-20, wid=100 becomes X=0, wid=80.
        If X < 0 Then wid = wid + X : X = 0
        If Y < 0 Then hi = hi + Y : Y = 0

        If X + wid > ImgDraw.Image.Width Then wid = ImgDraw.Image.Width - X
        If Y + hi > ImgDraw.Image.Height Then hi = ImgDraw.Image.Height - Y

        ' Scales overlay coordinates to the full photo; with a 3168-pixel photo on a 1584-pixel
        ' overlay the factor is 2, so X=100 becomes 200. Assigning the Double result to Integer
        ' rounds it.
        X = X * (ImgPhoto.Image.Width / ImgDraw.Image.Width)            '座標補正
        Y = Y * (ImgPhoto.Image.Height / ImgDraw.Image.Height)
        wid = wid * (ImgPhoto.Image.Width / ImgDraw.Image.Width)
        hi = hi * (ImgPhoto.Image.Height / ImgDraw.Image.Height)

        '新しいBitmapオブジェクトの作成
        Dim cutBmp As New Bitmap(wid, hi)
        '新しいBitmapオブジェクトを作成
        'Bitmapオブジェクトを作成するときのWidthとHeightにはPixel単位の値
        'を指定する必要があることに注意

        Dim grp As Graphics = Graphics.FromImage(cutBmp)
        '生成の準備
        Using srcBmp As New Bitmap(ImgPhoto.Image)
            ' Copies the source rectangle of the photo to the origin of cutBmp at 1:1 pixel size.
            grp.DrawImage(srcBmp, 0, 0, New Rectangle(X, Y, wid, hi), GraphicsUnit.Pixel)
        End Using
        '結果をBitmapオブジェクトに描画

        Dim TurnVal As Short = 0

        If MamePreview = False Then
            TurnVal = PhotoTurn(Btn_No, Page)
        Else
            TurnVal = MameTurn(Btn_No, Page)
        End If

        ' This table is the inverse of the one applied after reloading (case 1 turns 270 here and
        ' 90 there), so the saved file is unturned and the displayed image is turned back by the
        ' same amount.
        If PreviewBool2 = False Then
            Select Case TurnVal
                Case 0
                    cutBmp.RotateFlip(RotateFlipType.RotateNoneFlipNone)
                Case 1
                    cutBmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                Case 2
                    cutBmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
                Case 3
                    cutBmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            End Select
        End If

        If MamePreview = False Then
            ' Keeps the pre-crop path so the label below can name the image this crop came from.
            PhotoCutSave(Btn_No, Page) = FilePath(Btn_No, Page)      '元ファイルのパスを記録しておく
            If Directory.Exists(EnvPath & "\DrawTemp") = False Then Directory.CreateDirectory(EnvPath & "\DrawTemp")
            ' VB evaluates Btn_No + 1 before the & concatenation, so Page 2 and Btn_No 0 give
            ' CutImageP2-1.jpg.
            FilePath(Btn_No, Page) = EnvPath & "\DrawTemp\CutImageP" & Page & "-" & Btn_No + 1 & ".jpg"   '設定した切り抜き画像を一時的なフォルダに保存しファイル名を記録
            cutBmp.Save(Path.GetFullPath(FilePath(Btn_No, Page)), System.Drawing.Imaging.ImageFormat.Jpeg)
            PreviewPath = FilePath(Btn_No, Page)
        Else
            MameCutSave(Btn_No, Page) = MamePath(Btn_No, Page)       '元ファイルのパスを記録しておく
            If Directory.Exists(EnvPath & "\DrawTemp") = False Then Directory.CreateDirectory(EnvPath & "\DrawTemp")
            MamePath(Btn_No, Page) = EnvPath & "\DrawTemp\CutImageM" & Page & "-" & Btn_No + 1 & ".jpg"   '設定した切り抜き画像を一時的なフォルダに保存しファイル名を記録
            cutBmp.Save(Path.GetFullPath(MamePath(Btn_No, Page)), System.Drawing.Imaging.ImageFormat.Jpeg)
            PreviewPath = MamePath(Btn_No, Page)
        End If

        '切り取った画像の読み込み
        Using stream As New System.IO.FileStream(PreviewPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ' The image read from the stream is copied into a new Bitmap so bmpMain stays usable
            ' after the stream closes.
            Using img As System.Drawing.Image = System.Drawing.Image.FromStream(stream)
                bmpMain = New Bitmap(img)
            End Using
        End Using

        If MamePreview = False Then
            TurnVal = PhotoTurn(Btn_No, Page)
        Else
            TurnVal = MameTurn(Btn_No, Page)
        End If

        If PreviewBool2 = False Then
            Select Case TurnVal
                Case 0
                    bmpMain.RotateFlip(RotateFlipType.RotateNoneFlipNone)
                Case 1
                    bmpMain.RotateFlip(RotateFlipType.Rotate90FlipNone)
                Case 2
                    bmpMain.RotateFlip(RotateFlipType.Rotate180FlipNone)
                Case 3
                    bmpMain.RotateFlip(RotateFlipType.Rotate270FlipNone)
            End Select
        End If

        '描画用画像エリアの作成　枠から出ないようにする計算
        Dim hw As Single
        DrawFit = 1 '縦長写真用の補正値
        Dim ht As Short

        ' A height/width ratio of at most 0.75 counts as landscape: width 1584, and with ratio 0.5
        ' the height is 792 and PlusY=(1188-792)/2=198.
        hw = bmpMain.Height / bmpMain.Width

        If hw <= 0.75 Then     '横写真の場合
            ht = (1584 * hw)
            bmp = New Bitmap(1584, ht)
            PlusX = 0
            PlusY = (1188 - ht) / 2
        Else '縦写真の場合
            ' For portrait the bitmap is 1584 high; ratio 1.5 gives width 1056 and
            ' PlusX=(1584-1056/1.333)/2, about 396.
            ht = (1584 / hw)
            bmp = New Bitmap(ht, 1584)         '縦長画像の時は枠を調整して対応
            PlusX = ((1584 - (ht / 1.333)) / 2)
            PlusY = 0
            DrawFit = 1.33
        End If

        ImgPhoto.Image = bmpMain
        ImgDraw.Image = bmp
        BmpTemp = ImgDraw.Image     '現在の内容を記録しておく

        '題名部にファイル名表示
        Me.Text = "画像プレビュー　－　ファイル名：" & Path.GetFileName(PreviewPath)

        '解説文
        If MamePreview = False Then
            ' When PathName has the Bfile extension the label points at that file, and a recorded
            ' original marks the image as trimming data.
            If Path.GetExtension(PathName) = Bfile And PhotoCutSave(Btn_No, Page) <> "" Then
                lblFilePath.Text = Path.Combine(Path.GetDirectoryName(PathName), Path.GetFileName(PathName)) & " に格納されている画像のトリミングデータです。"
            ElseIf Path.GetExtension(PathName) = Bfile Then
                lblFilePath.Text = Path.Combine(Path.GetDirectoryName(PathName), Path.GetFileName(PathName)) & " に格納されている画像です。"
            Else
                If PhotoCutSave(Btn_No, Page) <> "" Then
                    lblFilePath.Text = "この画像は「 " & PhotoCutSave(Btn_No, Page) & " 」のトリミングデータです。"
                Else
                    lblFilePath.Text = Path.GetDirectoryName(PreviewPath)
                End If
            End If
        Else
            If Path.GetExtension(PathName) = Bfile And MameCutSave(Btn_No, Page) <> "" Then
                lblFilePath.Text = Path.Combine(Path.GetDirectoryName(PathName), Path.GetFileName(PathName)) & " に格納されている画像のトリミングデータです。"
            ElseIf Path.GetExtension(PathName) = Bfile Then
                lblFilePath.Text = Path.Combine(Path.GetDirectoryName(PathName), Path.GetFileName(PathName)) & " に格納されている画像です。"
            Else
                If MameCutSave(Btn_No, Page) <> "" Then
                    lblFilePath.Text = "この画像は「 " & MameCutSave(Btn_No, Page) & " 」のトリミングデータです。"
                Else
                    lblFilePath.Text = Path.GetDirectoryName(PreviewPath)
                End If
            End If
        End If

        ' The crop buffers can go now, because the displayed photo was reloaded from the saved
        ' file.
        grp.Dispose()
        cutBmp.Dispose()

        ' Leaves crop mode and selects the hand tool, ButtonNo 1.
        btnCut.Checked = False
        btnCutW.Checked = False
        btnCutH.Checked = False
        btnCor.Checked = True
        ButtonNo = 1
        BtnHint = "【手のひらツール】　画像を拡大表示している時にドラッグして画像を移動できます。"
        ImgPhoto.Cursor = Cursors.Default
        TextDrawCxl()

    End Sub

End Class
