' Shows a stored photo with a separate overlay bitmap on top of it, lets the user zoom the pair,
' and prepares the drawing tools. Load reads the image at the shared PreviewPath, rotates it by a
' stored quarter-turn count, then loads or creates the overlay bitmap. It sets the offsets
' PlusX/PlusY and the scale DrawFit that place the overlay within a 1584 by 1188 area, and
' restores the tool, colour, pen width and window position from shared settings. Zoom raises ViewZ
' one step at a time up to 5 and resizes both picture boxes together, with Pnt3 carrying the
' scroll offset from one step to the next. btnFit returns to the base 792 by 594 size, and values
' such as Btn_No, Page and the preview flags must be set before the form opens.
Partial Public Class FrmPreview
    Inherits System.Windows.Forms.Form

    Friend WithEvents rdbDrawOFF As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDrawON As System.Windows.Forms.RadioButton
    Friend WithEvents txtDraw As System.Windows.Forms.TextBox
    Friend WithEvents DrawPanel As System.Windows.Forms.Panel
    Friend WithEvents cmbFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSize As System.Windows.Forms.ComboBox
    Friend WithEvents btnTextDraw As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gbCut As System.Windows.Forms.GroupBox
    Friend WithEvents btnCutClear As System.Windows.Forms.Button
    Friend WithEvents btnCut As System.Windows.Forms.RadioButton
    Friend WithEvents btnCutH As System.Windows.Forms.RadioButton
    Friend WithEvents btnCutW As System.Windows.Forms.RadioButton
    Friend WithEvents btn10 As System.Windows.Forms.RadioButton
    Friend WithEvents btn9 As System.Windows.Forms.RadioButton
    Friend WithEvents btn8 As System.Windows.Forms.RadioButton
    Friend WithEvents btn7 As System.Windows.Forms.RadioButton
    Friend WithEvents btn6 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' In Zoom, X1 and Y1 hold the picture size of the previous zoom step, which is used to keep
    ''' the view centred.
    ''' </summary>
    Dim X, Y, X1, Y1 As Short
    ''' <summary>
    ''' The pen and the brush both start black, and the end of Load sets them to the colour restored
    ''' into ColorBox.
    ''' </summary>
    Dim MyPen As New Pen(Color.Black, 2)
    Dim MyPen2 As New SolidBrush(Color.Black)
    Dim ButtonNo As Short
    Dim bmp As Bitmap
    Dim bmpMain As Bitmap
    ''' <summary>
    ''' These are the offsets of the overlay bitmap inside the 1584 by 1188 area, so that a picture
    ''' narrower or shorter than 4:3 is centred.
    ''' </summary>
    Dim PlusX As Short
    Dim PlusY As Short
    ''' <summary>
    ''' This is the ratio between the overlay's stored pixel size and the 1584 by 1188 area, and it
    ''' stays at 1 unless Load changes it.
    ''' </summary>
    Dim DrawFit As Single = 1
    Dim BtnHint As String

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    Private Sub FrmPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Making ImgDraw a child of ImgPhoto puts the overlay on top of the photo, so the two move
        ' and scroll together.
        ImgPhoto.Controls.Add(ImgDraw)

        Dim X As Short
        Dim Font As System.Drawing.FontFamily

        ' The image is copied into a new Bitmap before the stream closes, so the form does not
        ' depend on the file stream after it is disposed.
        Using fs As New System.IO.FileStream(PreviewPath,
            System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Using img As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                bmpMain = New Bitmap(img)
            End Using
        End Using

        ImgPhoto.Image = bmpMain
        Text = "画像プレビュー　－　ファイル名：" & System.IO.Path.GetFileName(PreviewPath)

        ' The quarter-turn count comes from one of two tables, depending on whether this is a Mame
        ' preview, and it is indexed by the same Btn_No and Page.
        Dim TurnNo As Short = 0
        If MamePreview = False Then
            TurnNo = PhotoTurn(Btn_No, Page)
        Else
            TurnNo = MameTurn(Btn_No, Page)
        End If

        ' TurnNo values 0 to 3 rotate by that many quarter turns clockwise, and any other value
        ' leaves the image as it was loaded.
        If PreviewBool2 = False Then
            Select Case TurnNo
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

        ' The caption depends on two facts: whether PathName has the Bfile extension, and whether
        ' a trimming source is recorded for this slot. When neither holds, the label shows only
        ' the folder of the previewed file.
        If MamePreview = False Then
            If System.IO.Path.GetExtension(PathName) = Bfile And
                   PhotoCutSave(Btn_No, Page) <> "" Then
                lblFilePath.Text = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(PathName), System.IO.Path.GetFileName(PathName)) & " に格納されている画像のトリミングデータです。"
            Else
                If System.IO.Path.GetExtension(PathName) = Bfile Then
                    lblFilePath.Text = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(PathName), System.IO.Path.GetFileName(PathName)) & " に格納されている画像です。"
                Else
                    If PhotoCutSave(Btn_No, Page) <> "" Then
                        lblFilePath.Text = "この画像は「 " & PhotoCutSave(Btn_No, Page) & " 」のトリミングデータです。"
                    Else
                        lblFilePath.Text = System.IO.Path.GetDirectoryName(PreviewPath)
                    End If
                End If
            End If
        Else
            If System.IO.Path.GetExtension(PathName) = Bfile And
                  MameCutSave(Btn_No, Page) <> "" Then
                lblFilePath.Text = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(PathName), System.IO.Path.GetFileName(PathName)) & " に格納されている画像のトリミングデータです。"
            Else
                If System.IO.Path.GetExtension(PathName) = Bfile Then
                    lblFilePath.Text = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(PathName), System.IO.Path.GetFileName(PathName)) & " に格納されている画像です。"
                Else
                    If MameCutSave(Btn_No, Page) <> "" Then
                        lblFilePath.Text = "この画像は「 " & MameCutSave(Btn_No, Page) & " 」のトリミングデータです。"
                    Else
                        lblFilePath.Text = System.IO.Path.GetDirectoryName(PreviewPath)
                    End If
                End If
            End If
        End If

        ' In read-only preview mode, every drawing group is disabled and no overlay is prepared.
        ' The font lists are also left unfilled.
        If PreviewBool = True Then
            gbCut.Enabled = False
            gbDraw.Enabled = False
            gbPalette.Enabled = False
            gbSm.Enabled = False
            gbStyle.Enabled = False
            gbLine.Enabled = False
            BtnHint = ""
            StLabel.Text = ""
        Else

            BtnHint = "画像への書き込みが可能です。"
            StLabel.Text = BtnHint

            ' If a drawing was already saved for this slot, it is loaded as the overlay and its
            ' size decides DrawFit. Otherwise a blank overlay is sized from the photo's aspect
            ' ratio.
            If DrawPath(Btn_No, Page) <> "" Then
                rdbDrawON.Checked = True
                Using fsDraw As New System.IO.FileStream(DrawPath(Btn_No, Page),
              System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Using img As System.Drawing.Image = System.Drawing.Image.FromStream(fsDraw)
                        bmp = New Bitmap(img)
                    End Using
                End Using
                ' For landscape photos (height/width at most 3/4), the width fills 1584. For
                ' example, a saved overlay 3168 by 1000 gives DrawFit 2 and PlusY = (1188 - 500) /
                ' 2 = 344.
                If bmpMain.Height / bmpMain.Width <= 3 / 4 Then
                    If bmp.Width = 1584 Then
                        DrawFit = 1
                        PlusX = 0
                        PlusY = (1188 - bmp.Height) / 2
                    Else
                        DrawFit = bmp.Width / 1584
                        PlusX = 0
                        PlusY = (1188 - bmp.Height / DrawFit) / 2
                    End If
                Else
                    ' For taller photos, the height fills the area, and the leftover width is
                    ' split equally on both sides as PlusX.
                    If bmp.Height = 1584 Then
                        DrawFit = 1.33
                        PlusX = (1584 - bmp.Width / 1.333) / 2
                        PlusY = 0
                    Else
                        DrawFit = bmp.Height / 1188
                        PlusX = (1584 - bmp.Width / DrawFit) / 2
                        PlusY = 0
                    End If
                End If
            Else
                ' For example, a 4000 by 2000 photo gives xrate 0.5 and p = 792, so the overlay is
                ' 1584 by 792 and PlusY = (1188 - 792) / 2 = 198.
                Dim xrate As Single = bmpMain.Height / bmpMain.Width
                If xrate <= 3 / 4 Then
                    Dim p As Short = 1584 * xrate
                    bmp = New Bitmap(1584, p)
                    PlusX = 0
                    PlusY = (1188 - p) / 2
                Else
                    ' For example, a 3000 by 4000 photo gives xrate about 1.333 and p = 1188, so
                    ' the overlay is 1188 by 1584. PlusX is then (1584 - 891.2) / 2, which is
                    ' stored as 346 in a Short.
                    Dim p As Short = 1584 / xrate
                    bmp = New Bitmap(p, 1584)
                    PlusX = (1584 - p / 1.333) / 2
                    PlusY = 0
                    DrawFit = 1.33
                End If

                gbDraw.Enabled = True
                gbPalette.Enabled = False
                gbSm.Enabled = False
                gbStyle.Enabled = False
                gbLine.Enabled = False
                BtnHint = "写真に書き込みをする場合は、描画機能をONにしてください。"
                StLabel.Text = BtnHint
            End If
            ImgPhoto.Image = bmpMain
            ImgDraw.Image = bmp

            ' Only font families that support the Regular style are listed, so that creating a
            ' regular Font from the chosen name will not fail for lack of that style.
            Dim insFont As New System.Drawing.Text.InstalledFontCollection()
            Dim insFontAry As System.Drawing.FontFamily() = insFont.Families
            For Each Font In insFontAry
                If Font.IsStyleAvailable(System.Drawing.FontStyle.Regular) Then
                    cmbFont.Items.Add(Font.Name)
                End If
            Next

            ' The last item that matches the name is selected. If no item matches, the combo box
            ' keeps no selection.
            For X = 0 To cmbFont.Items.Count - 1
                If cmbFont.Items(X) = "ＭＳ ゴシック" Then
                    cmbFont.SelectedIndex = X
                End If
            Next
            ' This assumes that the size list has at least five entries and the style list has at
            ' least one.
            cmbSize.SelectedIndex = 4
            cmbStyle.SelectedIndex = 0

        End If

        ' In Mame mode, the trimming group is enabled and the overlay is always recreated blank.
        ' For taller photos, it is sized to a height of 1188, not 1584.
        If MamePreview = True Then
            gbCut.Enabled = True

            ImgPhoto.Image = bmpMain

            Dim xrate As Single = bmpMain.Height / bmpMain.Width
            If xrate <= 3 / 4 Then
                Dim p As Short = 1584 * xrate
                bmp = New Bitmap(1584, p)
                PlusX = 0
                PlusY = (1188 - p) / 2
            Else
                Dim p As Short = 1188 / xrate
                bmp = New Bitmap(p, 1188)
                PlusX = (1584 - p) / 2
                PlusY = 0
            End If
            ImgDraw.Image = bmp
        End If

        ' Case 1 sets ButtonNo directly without checking a button. Values with no matching case,
        ' such as 6 or 8, leave every tool button unchecked.
        Select Case DrawBNo
            Case 1
                ButtonNo = 1
            Case 2
                btnChoku.Checked = True
            Case 3
                btnKaku.Checked = True
            Case 4
                btnEn.Checked = True
            Case 5
                btnYa.Checked = True
            Case 7
                btnText.Checked = True
            Case 9
                btnKakuFill.Checked = True
            Case 10
                btnEnFill.Checked = True
        End Select

        ColorBox.BackColor = DrawColor
        If DrawSm = True Then
            rdbSmON.Checked = True
        Else
            rdbSmOFF.Checked = True
        End If

        ' Each stored width from 1 to 10 checks the radio button with the same number. Any other
        ' value leaves them all unchecked.
        If DrawPenF = 1 Then btn1.Checked = True
        If DrawPenF = 2 Then btn2.Checked = True
        If DrawPenF = 3 Then btn3.Checked = True
        If DrawPenF = 4 Then btn4.Checked = True
        If DrawPenF = 5 Then btn5.Checked = True
        If DrawPenF = 6 Then btn6.Checked = True
        If DrawPenF = 7 Then btn7.Checked = True
        If DrawPenF = 8 Then btn8.Checked = True
        If DrawPenF = 9 Then btn9.Checked = True
        If DrawPenF = 10 Then btn10.Checked = True

        ' A saved position of (0,0) is treated as having no saved position, so the form keeps its
        ' default location.
        If Not (DrawLocate.X = 0 And DrawLocate.Y = 0) Then
            Location = DrawLocate
        End If

        D_Zoom()

        ' The pen and brush colours are set last, after ColorBox has received the stored
        ' DrawColor.
        MyPen.Color = ColorBox.BackColor
        MyPen2.Color = ColorBox.BackColor

    End Sub

    Private Sub btnFit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFit.Click

        ' This resets to the base zoom level, where each picture box is 792 by 594, and clears the
        ' stored scroll offset.
        ViewZ = 1

        Panel1.Visible = False

        ImgPhoto.Width = 792
        ImgPhoto.Height = 594
        ImgDraw.Width = 792
        ImgDraw.Height = 594

        Panel1.Visible = True
        Pnt3 = New System.Drawing.Point(0, 0)
        btnFit.Enabled = False
        btnSmall.Enabled = False
        btnZoom.Enabled = True

    End Sub

    Private Sub btnZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoom.Click

        Zoom()

    End Sub
    Private Sub btnSmall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmall.Click

        Small()

    End Sub

    ''' <summary>
    ''' Scrolling the wheel up zooms in, and scrolling it down or with zero delta calls Small.
    ''' </summary>
    Private Sub Form1_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

        If e.Delta > 0 Then
            Call Zoom()
        Else
            Call Small()
        End If

    End Sub

    ''' <summary>
    ''' ViewZ runs from 1 to 5. The panel is hidden while both boxes resize, so the intermediate
    ''' layout is not drawn.
    ''' </summary>
    Private Sub Zoom()

        If ViewZ < 5 Then
            ViewZ += 1
            Panel1.Visible = False

            ' At step n, the size is 792 times 0.6n. For example, step 2 gives 950 by 713 and step
            ' 3 gives 1426 by 1069.
            ImgPhoto.Width = 792 * (0.6 * ViewZ)
            ImgPhoto.Height = 594 * (0.6 * ViewZ)
            ImgDraw.Width = 792 * (0.6 * ViewZ)
            ImgDraw.Height = 594 * (0.6 * ViewZ)

            ' Step 1 uses the base 792 by 594 rather than 0.6 times it, so the previous size for
            ' step 2 must be set explicitly.
            If ViewZ = 2 Then
                X1 = 792
                Y1 = 594
            Else
                X1 = 792 * (0.6 * (ViewZ - 1))
                Y1 = 594 * (0.6 * (ViewZ - 1))
            End If

            ' AutoScrollPosition reads back as negative values but is set with positive ones,
            ' which is why Pnt3 is negated. The new offset is half the growth in size added to the
            ' previous offset, which keeps the same centre. For example, going from step 1 to step
            ' 2 with Pnt3 at (0,0) gives X = 475 - 396 = 79.
            Panel1.AutoScrollPosition = New System.Drawing.Point(
            ImgPhoto.Width / 2 - (X1 / 2 - Pnt3.X * (-1)),
            ImgPhoto.Height / 2 - (Y1 / 2 - Pnt3.Y * (-1)))
            Panel1.Visible = True
            ' The actual position is stored after the panel clamps it, so the next zoom step
            ' starts from where the view really is.
            Pnt3 = New System.Drawing.Point(Panel1.AutoScrollPosition.X, Panel1.AutoScrollPosition.Y)
            btnSmall.Enabled = True
            btnFit.Enabled = True
            ' At the top step, the zoom button is disabled, and it stays disabled until another
            ' handler enables it again.
            If ViewZ = 5 Then
                btnZoom.Enabled = False
            End If
        Else
            btnZoom.Enabled = False
            btnSmall.Enabled = True
            btnFit.Enabled = True
        End If

    End Sub

End Class
