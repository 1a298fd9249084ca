' Runs the drawing toolbar of the photo preview form: tool and pen selection, colour picking, text
' placement, clearing, undo, trimming modes and status-bar hints, all kept in shared fields such
' as ButtonNo, MyPen, bmp and BmpTemp. Tool handlers set ButtonNo and the cursor and call
' TextDrawCxl, so a pending text preview is flattened before another tool takes over. While text
' is being placed, the finished drawing sits in ImgDraw.BackgroundImage and DrawTextRef redraws
' only a transparent overlay in ImgDraw.Image; btnTextDraw_Click merges the two and closes the
' form. On closing with drawing enabled, the drawing is written to a PNG and the pen, colour,
' smoothing and window settings are copied into shared fields.
Imports System.IO

Partial Public Class FrmPreview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WinForms reports AutoScrollPosition as negative offsets, so Pnt3 keeps the scroll state in
    ''' that sign convention.
    ''' </summary>
    Private Sub Panel1_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles Panel1.Scroll
        'スクロールした時にＰｎｔ3にスクロールバーの位置を代入
        Pnt3 = New Point(Panel1.AutoScrollPosition.X, Panel1.AutoScrollPosition.Y)
    End Sub
    Private Sub FrmPreview_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Saving and disposal happen only when PreviewBool is False and drawing is switched on; in
        ' every other case the form closes with nothing written.
        If PreviewBool = False And rdbDrawON.Checked = True Then
            ' Flattens any unfinished text preview first, so the saved PNG holds the drawing
            ' without the overlay.
            TextDrawCxl()

            '描画した情報を「drawPX-X.png（Xは数字）」で保存
            If Not Directory.Exists(EnvPath & "\DrawTemp") Then
                Directory.CreateDirectory(EnvPath & "\DrawTemp")
            End If
            ' Because & binds more loosely than +, Btn_No + 1 is added before joining; with Page 2
            ' and Btn_No 0 the file is DrawTemp\drawP2-1.png.
            ImgDraw.Image.Save(Path.GetFullPath(EnvPath & "\DrawTemp\" & "drawP" & Page & "-" & Btn_No + 1 & ".png"), System.Drawing.Imaging.ImageFormat.Png)
            ' The path is stored at index Btn_No, not Btn_No + 1, so the array index and the
            ' number in the file name differ by one.
            DrawPath(Btn_No, Page) = EnvPath & "\DrawTemp\" & "drawP" & Page & "-" & Btn_No + 1 & ".png"

            'メイン画像の拡大状況を保存
            Pnt3 = New Point(Panel1.AutoScrollPosition.X, Panel1.AutoScrollPosition.Y)
            DrawColor = ColorBox.BackColor
            If rdbSmON.Checked Then
                DrawSm = True
            Else
                DrawSm = False
            End If
            ' Maps the checked width button to a code from 1 to 10; if no button is checked,
            ' DrawPenF keeps its earlier value.
            If btn1.Checked Then DrawPenF = 1
            If btn2.Checked Then DrawPenF = 2
            If btn3.Checked Then DrawPenF = 3
            If btn4.Checked Then DrawPenF = 4
            If btn5.Checked Then DrawPenF = 5
            If btn6.Checked Then DrawPenF = 6
            If btn7.Checked Then DrawPenF = 7
            If btn8.Checked Then DrawPenF = 8
            If btn9.Checked Then DrawPenF = 9
            If btn10.Checked Then DrawPenF = 10

            ' The window position is stored so that later code can reuse it.
            DrawLocate = Location

            'image 破棄
            ImgPhoto.Dispose()
            ImgDraw.Dispose()
            bmp.Dispose()
            bmpMain.Dispose()

            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Ends text placement: it copies the background drawing into a new bmp, makes that the visible
    ''' Image, drops the overlay and restores the file-path label; it does nothing when the text
    ''' panel is hidden.
    ''' </summary>
    Private Sub TextDrawCxl()
        If DrawPanel.Visible = True Then
            gbTextDraw.Text = "画像の保存場所："
            DrawPanel.Visible = False
            lblFilePath.Visible = True

            ' A copy is taken before BackgroundImage is cleared, so bmp does not depend on the
            ' image being released.
            bmp = New Bitmap(ImgDraw.BackgroundImage)
            ImgDraw.Image = bmp
            ImgDraw.BackgroundImage = Nothing
            Tflag = False
            txtDraw.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Each tool handler below runs on every change of Checked, including when its button is being
    ''' unchecked, and none of them tests Checked; each one clears btnCut, sets ButtonNo and
    ''' BtnHint, sets the cursor and flattens any text preview.
    ''' </summary>
    Private Sub btnCor_CheckedChanged(sender As Object, e As EventArgs) Handles btnCor.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 1

        '手のひらツール
        BtnHint = "【手のひらツール】　画像を拡大表示している時にドラッグして画像を移動できます。"

        ImgPhoto.Cursor = Cursors.Default

        TextDrawCxl()

        '破線設定ボタンを有効にする
        btn6.Enabled = True
        btn7.Enabled = True
        btn8.Enabled = True
        btn9.Enabled = True
        btn10.Enabled = True
    End Sub
    Private Sub btnChoku_CheckedChanged(sender As Object, e As EventArgs) Handles btnChoku.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 2
        BtnHint = "【直線ツール】　ドラッグアンドドロップで直線を描画します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

        '破線設定ボタンを有効にする
        btn6.Enabled = True
        btn7.Enabled = True
        btn8.Enabled = True
        btn9.Enabled = True
        btn10.Enabled = True

    End Sub
    Private Sub btnKaku_CheckedChanged(sender As Object, e As EventArgs) Handles btnKaku.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 3

        BtnHint = "【四角ツール】　ドラッグアンドドロップで四角を描画します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

        '破線設定ボタンを有効にする
        btn6.Enabled = True
        btn7.Enabled = True
        btn8.Enabled = True
        btn9.Enabled = True
        btn10.Enabled = True
    End Sub
    Private Sub btnEn_CheckedChanged(sender As Object, e As EventArgs) Handles btnEn.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 4

        BtnHint = "【円ツール】　ドラッグアンドドロップで円を描画します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

        '破線設定ボタンを有効にする
        btn6.Enabled = True
        btn7.Enabled = True
        btn8.Enabled = True
        btn9.Enabled = True
        btn10.Enabled = True
    End Sub
    Private Sub btnYa_CheckedChanged(sender As Object, e As EventArgs) Handles btnYa.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 5

        BtnHint = "【矢印ツール】　ドラッグアンドドロップで矢印付きの直線を描画します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

        '破線設定ボタンを有効にする
        btn6.Enabled = True
        btn7.Enabled = True
        btn8.Enabled = True
        btn9.Enabled = True
        btn10.Enabled = True
    End Sub
    ''' <summary>
    ''' Freehand has no dashed style, so a checked dashed button is replaced by the solid button of
    ''' the same width (btn6 becomes btn1, btn7 becomes btn2 and so on) before the dashed buttons
    ''' are disabled.
    ''' </summary>
    Private Sub btnFree_CheckedChanged(sender As Object, e As EventArgs) Handles btnFree.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 6
        'フリーハンド
        BtnHint = "【フリーハンドツール】　自由に線を描画します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()


        If btn6.Checked = True Then
            btn1.Checked = True
        End If
        If btn7.Checked = True Then
            btn2.Checked = True
        End If
        If btn8.Checked = True Then
            btn3.Checked = True
        End If
        If btn9.Checked = True Then
            btn4.Checked = True
        End If
        If btn10.Checked = True Then
            btn5.Checked = True
        End If
        '破線設定ボタンを無効にする
        btn6.Enabled = False
        btn7.Enabled = False
        btn8.Enabled = False
        btn9.Enabled = False
        btn10.Enabled = False

    End Sub
    ''' <summary>
    ''' Unlike the other tools, the text tool does not call TextDrawCxl and does not change the
    ''' dashed buttons, so a text preview already on screen stays.
    ''' </summary>
    Private Sub btnText_CheckedChanged(sender As Object, e As EventArgs) Handles btnText.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 7

        '文字描画ﾂｰﾙ
        BtnHint = "【文字ツール】　指定した場所に文字列を描画します。"

        ImgPhoto.Cursor = Cursors.IBeam
    End Sub
    ''' <summary>
    ''' The eraser, like freehand, forces a solid width and disables the dashed buttons.
    ''' </summary>
    Private Sub btnEl_CheckedChanged(sender As Object, e As EventArgs) Handles btnEl.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 8

        BtnHint = "【消しゴムツール】　書き込んだ情報を部分的に消去します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

        If btn6.Checked = True Then
            btn1.Checked = True
        End If
        If btn7.Checked = True Then
            btn2.Checked = True
        End If
        If btn8.Checked = True Then
            btn3.Checked = True
        End If
        If btn9.Checked = True Then
            btn4.Checked = True
        End If
        If btn10.Checked = True Then
            btn5.Checked = True
        End If
        '破線設定ボタンを無効にする
        btn6.Enabled = False
        btn7.Enabled = False
        btn8.Enabled = False
        btn9.Enabled = False
        btn10.Enabled = False

    End Sub
    Private Sub btnKakuFill_CheckedChanged(sender As Object, e As EventArgs) Handles btnKakuFill.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 9
        BtnHint = "【塗りつぶし四角ツール】　ドラッグアンドドロップで塗りつぶされた四角を描画します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

        '破線設定ボタンを有効にする
        btn6.Enabled = True
        btn7.Enabled = True
        btn8.Enabled = True
        btn9.Enabled = True
        btn10.Enabled = True
    End Sub
    Private Sub btnEnFill_CheckedChanged(sender As Object, e As EventArgs) Handles btnEnFill.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 10

        BtnHint = "【塗りつぶし円ツール】　ドラッグアンドドロップで塗りつぶされた円を描画します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

        '破線設定ボタンを有効にする
        btn6.Enabled = True
        btn7.Enabled = True
        btn8.Enabled = True
        btn9.Enabled = True
        btn10.Enabled = True
    End Sub
    ''' <summary>
    ''' The colour picker tool follows the same pattern; ButtonNo 11 is the value other code must
    ''' test for it.
    ''' </summary>
    Private Sub btnColorP_CheckedChanged(sender As Object, e As EventArgs) Handles btnColorP.CheckedChanged
        btnCut.Checked = False
        ButtonNo = 11
        BtnHint = "【スポイトツール】　描画されている情報から色を設定します。"
        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

        '破線設定ボタンを有効にする
        btn6.Enabled = True
        btn7.Enabled = True
        btn8.Enabled = True
        btn9.Enabled = True
        btn10.Enabled = True
    End Sub
    ''' <summary>
    ''' Gives a Graphics object that draws into the box's Image, first creating a bitmap the size of
    ''' the client area when Image is Nothing; the caller must dispose the Graphics it gets back.
    ''' </summary>
    Public Function AutoGraphics(ByVal picSource As PictureBox) As Graphics
        'ピクチャボックスがImageプロパティが空なら、入れる
        If picSource.Image Is Nothing Then
            picSource.Image = New Bitmap(picSource.ClientRectangle.Width, picSource.ClientRectangle.Height)
        End If

        Return System.Drawing.Graphics.FromImage(picSource.Image)
    End Function

    ''' <summary>
    ''' Buttons 1 to 5 set solid widths of 2, 5, 9, 12 and 15; buttons 6 to 10 set the same widths
    ''' with Dash True. Both unchecking and checking fire these handlers, so the width comes from
    ''' the last handler to run.
    ''' </summary>
    Private Sub btn1_CheckedChanged(sender As Object, e As EventArgs) Handles btn1.CheckedChanged
        MyPen.Width = 2
        Dash = False
    End Sub
    Private Sub btn2_CheckedChanged(sender As Object, e As EventArgs) Handles btn2.CheckedChanged
        MyPen.Width = 5
        Dash = False
    End Sub
    Private Sub btn3_CheckedChanged(sender As Object, e As EventArgs) Handles btn3.CheckedChanged
        MyPen.Width = 9
        Dash = False
    End Sub
    Private Sub btn4_CheckedChanged(sender As Object, e As EventArgs) Handles btn4.CheckedChanged
        MyPen.Width = 12
        Dash = False
    End Sub
    Private Sub btn5_CheckedChanged(sender As Object, e As EventArgs) Handles btn5.CheckedChanged
        MyPen.Width = 15
        Dash = False
    End Sub

    Private Sub btn6_CheckedChanged(sender As Object, e As EventArgs) Handles btn6.CheckedChanged
        MyPen.Width = 2
        Dash = True
    End Sub
    Private Sub btn7_CheckedChanged(sender As Object, e As EventArgs) Handles btn7.CheckedChanged
        MyPen.Width = 5
        Dash = True
    End Sub
    Private Sub btn8_CheckedChanged(sender As Object, e As EventArgs) Handles btn8.CheckedChanged
        MyPen.Width = 9
        Dash = True
    End Sub
    Private Sub btn9_CheckedChanged(sender As Object, e As EventArgs) Handles btn9.CheckedChanged
        MyPen.Width = 12
        Dash = True
    End Sub
    Private Sub btn10_CheckedChanged(sender As Object, e As EventArgs) Handles btn10.CheckedChanged
        MyPen.Width = 15
        Dash = True
    End Sub

    ''' <summary>
    ''' Opens a colour dialog seeded with the current colour and, on OK, applies the choice to the
    ''' colour box, both pens and the text preview.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles ColorBox.Click
        '★カラーダイアログのインスタンスを作成
        Dim cd As New ColorDialog()

        'ダイアログでデフォルトの選択色を設定
        cd.Color = ColorBox.BackColor
        'ユーザー定義色をサポートする
        cd.AllowFullOpen = True
        'ソリッドな色だけを表示する
        cd.SolidColorOnly = False
        '★ダイアログを表示する
        If cd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            '★OKボタンが選択されたとき、選択された色を設定

            If cd.Color.R = 255 And cd.Color.G = 255 And cd.Color.B = 250 Then
                ColorBox.BackColor = Color.FromArgb(255, 255, 255, 251)
            Else
                ColorBox.BackColor = cd.Color
            End If

            MyPen.Color = ColorBox.BackColor
            MyPen2.Color = ColorBox.BackColor
            ' Redraws a pending text preview so that it shows the new colour straight away.
            DrawTextRef()
        End If
    End Sub
    ''' <summary>
    ''' Restores the single snapshot held in BmpTemp as a fresh copy; any exception, such as there
    ''' being no snapshot yet, is ignored and the image stays as it is.
    ''' </summary>
    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        Try
            bmp = New Bitmap(BmpTemp)
            ImgDraw.Image = bmp
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, takes a snapshot for Undo and replaces the drawing with a blank bitmap
    ''' whose size follows the shape of bmpMain.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Dim ClearKakunin As MsgBoxResult
        ClearKakunin = MsgBox("書き込んだ情報を消去してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

        If ClearKakunin = MsgBoxResult.Yes Then
            'BMPに元画像に加工した画像を登録する
            BmpTemp = New Bitmap(ImgDraw.Image)

            'ズームの倍率を元に戻す
            DrawFit = 1

            '描画写真の読み込み
            Dim cal As Single = bmpMain.Height / bmpMain.Width
            Dim re As Short

            'もし写真比が横長の場合は縦写真、横写真の「高さ」（に余裕）に合わせる。
            If cal <= 0.75 Then
                ' Landscape example: 1920 × 1080 gives cal 0.5625, a 1584 × 891 bitmap and PlusY
                ' (1188 − 891) / 2 = 148.5, which centres it vertically in a 1188 height; a 4:3
                ' photo gives 1584 × 1188 and PlusY 0.
                re = 1584 * cal
                bmp = New Bitmap(1584, re)
                PlusX = 0
                PlusY = (1188 - re) / 2
            Else
                ' Portrait example: 3000 × 4000 gives cal 1.333…, re 1188 and a 1188 × 1584
                ' bitmap; PlusX is (1584 − 1188 / 1.333) / 2, about 346, and DrawFit becomes 1.33.
                ' Since cal is above 0.75 here, re stays under 2112, which fits in a Short.
                re = 1584 / cal
                bmp = New Bitmap(re, 1584)
                PlusX = (1584 - (re / 1.333)) / 2
                PlusY = 0
                DrawFit = 1.33
            End If
            '描画したものをImageに画像として適用させる
            ImgDraw.Image = bmp
        End If
    End Sub
    ''' <summary>
    ''' Switching drawing on enables the toolbar groups and selects the hand tool with width button
    ''' 2; switching it off asks first, because the drawing is then discarded.
    ''' </summary>
    Private Sub rdbDrawON_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDrawON.CheckedChanged
        If rdbDrawON.Checked = True Then
            gbDraw.Enabled = True
            gbPalette.Enabled = True
            gbSm.Enabled = True
            gbStyle.Enabled = True
            gbLine.Enabled = True
            btnCor.Checked = True
            btn2.Checked = True
            StLabel.Text = "画像への書き込みが可能です。"
            BtnHint = "画像への書き込みが可能です。"
            ChangeTag = "変更"
        Else
            Dim Res As MsgBoxResult
            Res = MsgBox("描画機能をOFFにすると現在書き込まれている情報が消去されます。" & vbCr & vbCr & "OFFにしてもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            Select Case Res
                Case MsgBoxResult.Yes

                    'BMPに元画像に加工した画像を登録する
                    BmpTemp = New Bitmap(ImgDraw.Image)

                    '描画写真の読み込み
                    Dim cal As Single = bmpMain.Height / bmpMain.Width
                    Dim re As Short

                    'もし写真比が横長の場合は縦写真、横写真の「高さ」（に余裕）に合わせる。
                    If cal <= 0.75 Then
                        re = 1584 * cal
                        bmp = New Bitmap(1584, re)
                    Else
                        ' Portrait sizing here is based on a height of 1188, not 1584: 3000 × 4000
                        ' gives an 891 × 1188 bitmap.
                        re = 1188 / cal
                        bmp = New Bitmap(re, 1188)
                    End If

                    '描画したものをImageに画像として適用させる
                    ImgDraw.Image = bmp
                    btnCor.Checked = True
                    ' Clearing the stored path means no saved drawing is linked to this photo any
                    ' more.
                    DrawPath(Btn_No, Page) = ""


                    gbDraw.Enabled = True
                    gbPalette.Enabled = False
                    gbSm.Enabled = False
                    gbStyle.Enabled = False
                    gbLine.Enabled = False
                    btnCor.Checked = False
                    btn2.Checked = False
                    StLabel.Text = "写真に書き込みをする場合は、描画機能をONにしてください。"
                    BtnHint = "写真に書き込みをする場合は、描画機能をONにしてください。"
                    ChangeTag = "変更"
                ' Checking the ON button again fires this handler with Checked True, which
                ' re-enables the groups and selects the hand tool and width 2.
                Case MsgBoxResult.No
                    rdbDrawON.Checked = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Text, font, style and size changes each rebuild the live text preview.
    ''' </summary>
    Private Sub txtDraw_TextChanged(sender As Object, e As EventArgs) Handles txtDraw.TextChanged
        DrawTextRef()
    End Sub
    Private Sub cmbFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFont.SelectedIndexChanged
        DrawTextRef()
    End Sub
    ''' <summary>
    ''' Commits the text: the background drawing becomes the Image, the string is drawn into it
    ''' permanently, the text UI is reset and the form is closed, which runs FormClosing and saves
    ''' when drawing is on.
    ''' </summary>
    Private Sub btnTextDraw_Click(sender As Object, e As EventArgs) Handles btnTextDraw.Click
        If txtDraw.Text = "" Then
            Exit Sub
        End If
        If cmbSize.Text = "" Then
            Exit Sub
        End If

        Dim msz As Short
        ' The size box text is converted implicitly and doubled, so a size of "12" gives a
        ' 24-point font.
        msz = cmbSize.Text * 2
        With ImgDraw
            bmp = New Bitmap(ImgDraw.BackgroundImage)
            ImgDraw.Image = bmp
            ImgDraw.BackgroundImage = Nothing
            g = AutoGraphics(ImgDraw)

            '描画元の解像度とアンチエイリアシングの品質を設定
            If rdbSmON.Checked = True Then
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Else
                g.SmoothingMode = Drawing2D.SmoothingMode.None
            End If

            '色とフォント、スタイル、サイズを指定
            Select Case cmbStyle.Text
                Case "標準"
                    .Font = New Font(cmbFont.SelectedItem.ToString, msz, FontStyle.Regular)
                Case "斜体"
                    .Font = New Font(cmbFont.SelectedItem.ToString, msz, FontStyle.Italic)
                Case "太字"
                    .Font = New Font(cmbFont.SelectedItem.ToString, msz, FontStyle.Bold)
                Case "太字斜体"
                    .Font = New Font(cmbFont.SelectedItem.ToString, msz, FontStyle.Bold Or FontStyle.Italic)
            End Select

            '文字を描画
            g.DrawString(txtDraw.Text, .Font, MyPen2, DPnt1.X, DPnt1.Y - 18)

            .Refresh()
        End With

        g.Dispose()
        Tflag = False
        txtDraw.Text = ""
        gbTextDraw.Text = "画像の保存場所："
        DrawPanel.Visible = False
        lblFilePath.Visible = True
        StLabel.Text = "文字ツール：指定した場所に文字列を描画します。"

        ' DrawReset and DrawBNo pass the committed state and the current tool to code that runs
        ' after the form closes.
        DrawReset = True

        DrawBNo = ButtonNo

        Me.Close()
    End Sub
    ''' <summary>
    ''' Redraws the text preview as an overlay: a new transparent bitmap the size of bmp becomes the
    ''' Image and the string is drawn on it, while the drawing underneath stays in BackgroundImage.
    ''' It exits without change when the text or the size is empty.
    ''' </summary>
    Private Sub DrawTextRef()
        If txtDraw.Text = "" Then
            Exit Sub
        End If
        If cmbSize.Text = "" Then
            Exit Sub
        End If

        Dim msz As Short
        msz = cmbSize.Text * 2
        Dim oldImage As Image = ImgDraw.Image
        Dim oldFont As Font = ImgDraw.Font
        With ImgDraw
            .Image = New Bitmap(bmp.Width, bmp.Height)
            ' The old overlay is disposed only when it is neither bmp nor the background image, so
            ' the working drawing is never released here.
            If oldImage IsNot Nothing AndAlso oldImage IsNot bmp AndAlso oldImage IsNot .BackgroundImage Then oldImage.Dispose()
            g = AutoGraphics(ImgDraw)

            '描画元の解像度とアンチエイリアシングの品質を設定
            If rdbSmON.Checked = True Then
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Else
                g.SmoothingMode = Drawing2D.SmoothingMode.None
            End If

            '色とフォント、スタイル、サイズを指定
            Select Case cmbStyle.Text
                Case "標準"
                    .Font = New Font(cmbFont.SelectedItem.ToString, msz, FontStyle.Regular)
                Case "斜体"
                    .Font = New Font(cmbFont.SelectedItem.ToString, msz, FontStyle.Italic)
                Case "太字"
                    .Font = New Font(cmbFont.SelectedItem.ToString, msz, FontStyle.Bold)
                Case "太字斜体"
                    .Font = New Font(cmbFont.SelectedItem.ToString, msz, FontStyle.Bold Or FontStyle.Italic)
            End Select

            '文字を描画
            g.DrawString(txtDraw.Text, .Font, MyPen2, DPnt1.X, DPnt1.Y - 18)

            .Refresh()
        End With

        g.Dispose()
        ' The replaced font is disposed only if it was actually replaced and is not the parent's
        ' font, which the control may share.
        If ImgDraw.Font IsNot oldFont AndAlso ImgDraw.Parent IsNot Nothing AndAlso oldFont IsNot ImgDraw.Parent.Font Then oldFont.Dispose()
    End Sub
    Private Sub cmbStyle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStyle.SelectedIndexChanged
        DrawTextRef()
    End Sub
    Private Sub cmbSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSize.SelectedIndexChanged
        DrawTextRef()
    End Sub
    ''' <summary>
    ''' On leaving any toolbar control, the status bar returns to the hint of the current tool held
    ''' in BtnHint.
    ''' </summary>
    Private Sub btnSmall_MouseLeave(sender As Object, e As EventArgs) Handles BtnClose.MouseLeave, btnFit.MouseLeave, btnZoom.MouseLeave, btnSmall.MouseLeave, btnChoku.MouseLeave, btnCor.MouseLeave, btn5.MouseLeave, btn4.MouseLeave, btn3.MouseLeave, btn2.MouseLeave, btn1.MouseLeave, btnEl.MouseLeave, btnFree.MouseLeave, btnText.MouseLeave, btnYa.MouseLeave, btnEn.MouseLeave, btnKaku.MouseLeave, ColorBox.MouseLeave, btnEnFill.MouseLeave, btnKakuFill.MouseLeave, btnUndo.MouseLeave, btnClear.MouseLeave, btnColorP.MouseLeave, rdbSmOFF.MouseLeave, rdbSmON.MouseLeave, rdbDrawOFF.MouseLeave, rdbDrawON.MouseLeave, btn10.MouseLeave, btn9.MouseLeave, btn8.MouseLeave, btn7.MouseLeave, btn6.MouseLeave
        StLabel.Text = BtnHint
    End Sub
    ''' <summary>
    ''' Hover handlers only show a description in the status bar; the tool handlers set BtnHint, so
    ''' these texts disappear again on MouseLeave.
    ''' </summary>
    Private Sub btnFit_MouseEnter(sender As Object, e As EventArgs) Handles btnFit.MouseEnter
        StLabel.Text = "【表示切替ボタン】　写真表示をウィンドウのサイズに合わせます。"
    End Sub
    Private Sub btnSmall_MouseEnter(sender As Object, e As EventArgs) Handles btnSmall.MouseEnter
        StLabel.Text = "【表示切替ボタン】　拡大している写真を縮小表示します。"
    End Sub
    Private Sub btnZoom_MouseEnter(sender As Object, e As EventArgs) Handles btnZoom.MouseEnter
        StLabel.Text = "【表示切替ボタン】　写真を拡大表示します。"
    End Sub
    Private Sub rdbDrawON_MouseEnter(sender As Object, e As EventArgs) Handles rdbDrawON.MouseEnter
        StLabel.Text = "【描画切替】　写真への描画機能をオンにします。"
    End Sub
    Private Sub rdbDrawOFF_MouseEnter(sender As Object, e As EventArgs) Handles rdbDrawOFF.MouseEnter
        StLabel.Text = "【描画切替】　写真への描画機能をオフにします。オフにすると書き込んだ情報は消去されます。"
    End Sub
    Private Sub btnCor_MouseEnter(sender As Object, e As EventArgs) Handles btnCor.MouseEnter
        StLabel.Text = "【手のひらツール】　画像を拡大表示している時にドラッグして画像を移動できます。"
    End Sub
    Private Sub btnUndo_MouseEnter(sender As Object, e As EventArgs) Handles btnUndo.MouseEnter
        StLabel.Text = "【元に戻す】　直前の状態へ戻します。（１段階のみ）"
    End Sub
    Private Sub btnColorP_MouseEnter(sender As Object, e As EventArgs) Handles btnColorP.MouseEnter
        StLabel.Text = "【スポイトツール】　描画されている情報から色を設定します。"
    End Sub
    Private Sub btnChoku_MouseEnter(sender As Object, e As EventArgs) Handles btnChoku.MouseEnter
        StLabel.Text = "【直線ツール】　ドラッグアンドドロップで直線を描画します。"
    End Sub
    Private Sub btnYa_MouseEnter(sender As Object, e As EventArgs) Handles btnYa.MouseEnter
        StLabel.Text = "【矢印ツール】　ドラッグアンドドロップで矢印付きの直線を描画します。"
    End Sub
    Private Sub btnKaku_MouseEnter(sender As Object, e As EventArgs) Handles btnKaku.MouseEnter
        StLabel.Text = "【四角ツール】　ドラッグアンドドロップで四角を描画します。"
    End Sub
    Private Sub btnKakuFill_MouseEnter(sender As Object, e As EventArgs) Handles btnKakuFill.MouseEnter
        StLabel.Text = "【塗りつぶし四角ツール】　ドラッグアンドドロップで塗りつぶされた四角を描画します。"
    End Sub
    Private Sub btnEn_MouseEnter(sender As Object, e As EventArgs) Handles btnEn.MouseEnter
        StLabel.Text = "【円ツール】　ドラッグアンドドロップで円を描画します。"
    End Sub
    Private Sub btnEnFill_MouseEnter(sender As Object, e As EventArgs) Handles btnEnFill.MouseEnter
        StLabel.Text = "【塗りつぶし円ツール】　ドラッグアンドドロップで塗りつぶされた円を描画します。"
    End Sub
    Private Sub btnFree_MouseEnter(sender As Object, e As EventArgs) Handles btnFree.MouseEnter
        StLabel.Text = "【フリーハンドツール】　自由に線を描画します。"
    End Sub
    Private Sub btnText_MouseEnter(sender As Object, e As EventArgs) Handles btnText.MouseEnter
        StLabel.Text = "【文字ツール】　指定した場所に文字列を描画します。"
    End Sub
    Private Sub btnEl_MouseEnter(sender As Object, e As EventArgs) Handles btnEl.MouseEnter
        StLabel.Text = "【消しゴムツール】　書き込んだ情報を部分的に消去します。"
    End Sub
    Private Sub btnClear_MouseEnter(sender As Object, e As EventArgs) Handles btnClear.MouseEnter
        StLabel.Text = "【消去ボタン】　描画されている情報を消去します。"
    End Sub
    ''' <summary>
    ''' All ten width buttons share one hover text, whether solid or dashed.
    ''' </summary>
    Private Sub btn1_MouseEnter(sender As Object, e As EventArgs) Handles btn5.MouseEnter, btn4.MouseEnter, btn3.MouseEnter, btn2.MouseEnter, btn1.MouseEnter, btn10.MouseEnter, btn9.MouseEnter, btn8.MouseEnter, btn7.MouseEnter, btn6.MouseEnter
        StLabel.Text = "【線径ボタン】　描画する線の太さを変更します。"
    End Sub
    Private Sub ColorBox_MouseEnter(sender As Object, e As EventArgs) Handles ColorBox.MouseEnter
        StLabel.Text = "【描画色】　描画に使用する色を選択できます。"
    End Sub

    Private Sub rdbSmON_MouseEnter(sender As Object, e As EventArgs) Handles rdbSmON.MouseEnter
        StLabel.Text = "【スムージング】　線のスムージング（アンチエイリアシング）をオンにします。"
    End Sub

    Private Sub rdbSmOFF_MouseEnter(sender As Object, e As EventArgs) Handles rdbSmOFF.MouseEnter
        StLabel.Text = "【スムージング】　線のスムージング（アンチエイリアシング）をオフにします。"
    End Sub

    Private Sub btnCut_MouseEnter(sender As Object, e As EventArgs) Handles btnCut.MouseEnter
        StLabel.Text = "【トリミング】　写真の一部を切り取って拡大表示します。"
    End Sub
    Private Sub btnCutW_MouseEnter(sender As Object, e As EventArgs) Handles btnCutW.MouseEnter
        StLabel.Text = "【定型トリミング横】　写真の一部を横写真サイズに合わせて切り取って拡大表示します。"
    End Sub
    Private Sub btnCutH_MouseEnter(sender As Object, e As EventArgs) Handles btnCutH.MouseEnter
        StLabel.Text = "【定型トリミング縦】　写真の一部を縦写真サイズに合わせて切り取って拡大表示します。"
    End Sub
    Private Sub btnCutClear_MouseEnter(sender As Object, e As EventArgs) Handles btnCutClear.MouseEnter
        StLabel.Text = "【トリミング消去】　トリミング情報を消去します。"
    End Sub
    ''' <summary>
    ''' While drawing is on and no trimming is stored for this photo, the user is warned that the
    ''' drawing will be lost; on Cancel the button is unchecked and nothing else changes.
    ''' </summary>
    Private Sub btnCut_Click(sender As Object, e As EventArgs) Handles btnCut.Click

        If rdbDrawON.Checked = True And PhotoCutSave(Btn_No, Page) = "" Then
            Dim result = MsgBox("トリミングを行うと描画データが消去されます。よろしいですか？", vbOKCancel + vbQuestion, "トリミング")
            If result = vbCancel Then
                btnCut.Checked = False
                Exit Sub
            End If
        End If

        ' Unchecking the tools fires their handlers, which set btnCut False and change ButtonNo,
        ' so btnCut is checked and ButtonNo set to 12 only afterwards so that these values are the
        ' ones that remain.
        btnChoku.Checked = False
        btnColorP.Checked = False
        btnEl.Checked = False
        btnEn.Checked = False
        btnEnFill.Checked = False
        btnFree.Checked = False
        btnKaku.Checked = False
        btnKakuFill.Checked = False
        btnText.Checked = False
        btnYa.Checked = False
        btnCut.Checked = True
        btnCutW.Checked = False
        btnCutH.Checked = False
        ButtonNo = 12
        BtnHint = "【トリミング】　写真の一部を切り取って拡大表示します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

    End Sub
    ''' <summary>
    ''' Fixed-shape trimming works like free trimming, but with ButtonNo 13 and a ratio in TCut.
    ''' </summary>
    Private Sub btnCutW_Click(sender As Object, e As EventArgs) Handles btnCutW.Click

        If rdbDrawON.Checked = True And PhotoCutSave(Btn_No, Page) = "" Then
            Dim result = MsgBox("トリミングを行うと描画データが消去されます。よろしいですか？", vbOKCancel + vbQuestion, "トリミング")
            If result = vbCancel Then
                btnCutW.Checked = False
                Exit Sub
            End If
        End If

        btnChoku.Checked = False
        btnColorP.Checked = False
        btnEl.Checked = False
        btnEn.Checked = False
        btnEnFill.Checked = False
        btnFree.Checked = False
        btnKaku.Checked = False
        btnKakuFill.Checked = False
        btnText.Checked = False
        btnYa.Checked = False

        btnCutW.Checked = True
        btnCut.Checked = False
        btnCutH.Checked = False
        ButtonNo = 13
        ' TCut is 3 / 4 = 0.75 here; btnCutH uses 1.33 with the same ButtonNo, so TCut is what
        ' tells the two modes apart.
        TCut = 3.0# / 4.0#
        BtnHint = "【定型トリミング横】　写真の一部を切り取って拡大表示します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()

    End Sub
    Private Sub btnCutH_Click(sender As Object, e As EventArgs) Handles btnCutH.Click

        If rdbDrawON.Checked = True And PhotoCutSave(Btn_No, Page) = "" Then
            Dim result = MsgBox("トリミングを行うと描画データが消去されます。よろしいですか？", vbOKCancel + vbQuestion, "トリミング")
            If result = vbCancel Then
                btnCutH.Checked = False
                Exit Sub
            End If
        End If

        btnChoku.Checked = False
        btnColorP.Checked = False
        btnEl.Checked = False
        btnEn.Checked = False
        btnEnFill.Checked = False
        btnFree.Checked = False
        btnKaku.Checked = False
        btnKakuFill.Checked = False
        btnText.Checked = False
        btnYa.Checked = False

        btnCutH.Checked = True
        btnCutW.Checked = False
        btnCut.Checked = False
        ButtonNo = 13
        ' 1.33 is the portrait value, in contrast to 0.75 for the landscape button.
        TCut = 1.33
        BtnHint = "【定型トリミング縦】　写真の一部を切り取って拡大表示します。"

        ImgPhoto.Cursor = Cursors.Cross
        TextDrawCxl()
    End Sub
End Class
