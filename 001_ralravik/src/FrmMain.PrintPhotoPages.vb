' Draws the printed photo pages. The PrintPage handler places photos, overlay drawings, blackboard
' insets, headings and ruled text rows on each sheet, all in millimetres. Text goes through
' PrtString, which fills each string's outline path so that it takes the same page transform as
' the lines and images. The handler reads the shared PrtPage and RyoumenH counters to choose which
' page to draw and which binding margin to use. It then advances both counters and sets
' HasMorePages, so the document pulls pages one event at a time. For A3 output one event can draw
' a second page on the right half, 210 mm across. The form's RTxtWord and LblText controls serve
' as scratch space for splitting formatted text into characters and measuring them.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "プリントドキュメント印刷イベント"
    ''' <summary>
    ''' Runs once per printed sheet. It draws the page at PrtPage, and for A3 the following page
    ''' beside it, then moves PrtPage and RyoumenH on and decides whether another PrintPage event is
    ''' needed.
    ''' </summary>
    Private Sub PrtDocPage_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDocPage.PrintPage

        ' From here on every coordinate and size passed to Graphics is in millimetres. PrtString
        ' converts font point sizes into the same unit, so text lines up with the frames and
        ' images.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        ' SS is the x of the next character in millimetres. WD_S is the summed label width of the
        ' text row being drawn. WT_N and WD_N serve the two-slot layouts as the lowest y of the
        ' ruled area and the TextTmp row index.
        Dim WC As Short, WD_S As Single, SS As Single
        Dim WT_N As Short, WD_N As Short
        ' WFont is the font name for the grey blank-slot text and the page number. Each section
        ' assigns it from D_TitleF or D_TextF, so the value depends on which section ran last.
        Dim WFont As String
        Dim i As Integer, k As Short, l As Short
        Dim PageX As Short
        ' Hosei is both the counter of the half-sheet loop and the horizontal offset added to
        ' almost every x below. Margin changes made inside the loop therefore also decide where
        ' the next pass starts.
        Dim Hosei As Short

        ' One pen serves every frame, separator, ruled line and blackboard box. Each section sets
        ' its colour, width and dash style before drawing, and a section that does not set them
        ' inherits what the previous section left.
        Dim cPen As New Pen(Color.Black, 0.1)

        ' Hoko is the sideways shift for a slot whose PT_Change flag is set. It is 62 added to
        ' photo x and 124 subtracted from text and blackboard x, which swaps the photo side and
        ' the text side of that slot.
        Dim Hoko As Short


        ' The working bitmaps for the up to three slots start as small placeholders so that both
        ' Dispose loops find an object in every entry. Loading a photo or blackboard image later
        ' replaces that slot's entry.
        For i = 0 To 2
            tmpImg(i) = New Bitmap(10, 10)   'フリーオブジェクトはNothingを回避する
        Next

        Dim PTX As Short, PTY As Short
        ' Ksyuk is the width-to-height ratio of the image being placed. PicW and PicH are the
        ' millimetre size it is drawn at after fitting it to its frame.
        Dim Ksyuk As Single, PicW As Single, PicH As Single
        Dim STR_B As String

        ' Hosei starts at 0 for the left half, and Next adds 210 for an A3 right half. Because the
        ' body changes Hosei, the second pass lands on exactly 210 only after the even-parity
        ' reset to 0 further down. When an odd pass leaves Hosei at 205 (A3, D_TojiSM 1), Next
        ' makes it 415 and the loop ends.
        For Hosei = 0 To 210 Step 210     '片面２ページのため、２回実行ユカスタマイズしたらユーザーにわける
            ' On odd RyoumenH with duplex or A3, the margin moves left by 2 mm plus 3 or 8 mm.
            ' Otherwise it moves right by 3 or 8 mm. Example: D_TojiSM 2 on an odd duplex page
            ' gives Hosei 0 − 2 − 8 = −10, and an even page gives +8. Other D_TojiSM values leave
            ' only the −2 or no shift.
            If RyoumenH Mod 2 = 1 Then
                If Ryomen = True Or D_PrintSize = "A3" Then
                    Hosei = Hosei - 2
                    Select Case D_TojiSM
                        Case 1
                            Hosei = Hosei - 3
                        Case 2
                            Hosei = Hosei - 8
                    End Select
                Else
                    Select Case D_TojiSM
                        Case 1
                            Hosei = Hosei + 3
                        Case 2
                            Hosei = Hosei + 8
                    End Select
                End If
            Else
                Select Case D_TojiSM
                    Case 1
                        Hosei = Hosei + 3
                    Case 2
                        Hosei = Hosei + 8
                End Select
            End If

            '印刷処理
            STR_B = FilePath(1, PrtPage) & FilePath(2, PrtPage) & FilePath(0, PrtPage)

            ' STR_B joins the three photo paths with the plain text of each slot's RTF body and
            ' title. The text is read back through RTxtWord.Text, so formatting with no characters
            ' counts as empty.
            For l = 0 To 2
                RTxtWord.Rtf = TextData(l, PrtPage)
                STR_B = STR_B & RTxtWord.Text
                RTxtWord.Rtf = PhotoTitle(l, PrtPage)
                STR_B = STR_B & RTxtWord.Text
            Next
            ' Only a blank last page is skipped; blank pages before it still print their frames
            ' and lines. On an A3 right half this returns with the right side empty and
            ' HasMorePages unset, which ends the print job.
            If STR_B = "" And PrtPage = LastPrtPage Then Exit Sub

            ' PageLayout picks the sheet arrangement. 0 is three landscape frames at a 91 mm
            ' pitch, 1 is two portrait frames at 128 mm, 2 is a landscape frame above a portrait
            ' one, and 3 is the reverse. Layouts 2 and 3 space their text at 145 mm. Any other
            ' value draws none of these parts, but disposal, the trial label and the page number
            ' still follow.
            Select Case PageLayout(PrtPage)
                Case 0

                    '工事側面（タテ）
                    PTY = 16            'ドットからミリへcm　1インチ=1/96

                    ' For each of the three slots, the heading row (TextTmp row 8) is printed
                    ' first at PTY. PTY starts at 16 and grows by 91 per slot, and the separator
                    ' is drawn below the heading.
                    For i = 0 To 2
                        Hoko = 0
                        ' With PT_Change set, the text column that starts at SS 138 moves to 138 −
                        ' 124 = 14, and its right end moves from 198 to 74. That is the area the
                        ' shifted photo frame leaves free.
                        If PT_Change(i, PrtPage) = True Then Hoko = 124
                        SS = 138
                        WD_S = 0   '文字行巾
                        RTxtWord.Rtf = TextTmp(8, i, PrtPage)      '書き込み定型文行の場所
                        ' First pass: each character is selected in RTxtWord and copied with its
                        ' own font into LblText. The label widths are summed into WD_S, so the
                        ' drawing pass knows the row's natural width before placing anything.
                        For l = 0 To RTxtWord.TextLength
                            RTxtWord.SelectionStart = l ' カーソル位置
                            RTxtWord.SelectionLength = 1
                            LblText.Text = RTxtWord.SelectedText
                            LblText.Font = RTxtWord.SelectionFont
                            WD_S = WD_S + LblText.Width
                        Next
                        ' The second pass walks the same characters. The selection again supplies
                        ' font and colour, so mixed formatting inside one RTF row is kept on
                        ' paper.
                        For l = 0 To RTxtWord.TextLength
                            RTxtWord.SelectionStart = l ' カーソル位置
                            RTxtWord.SelectionLength = 1
                            LblText.Text = RTxtWord.SelectedText
                            LblText.Font = RTxtWord.SelectionFont
                            ' Each glyph is drawn one point smaller than its RTF font and raised
                            ' by the label height times 0.254. A label 20 high lifts the glyph
                            ' 5.08 mm above the row's y.
                            PrtString(e.Graphics, LblText.Text, New Font(LblText.Font.Name, LblText.Font.Size - 1, LblText.Font.Style), _
                            New SolidBrush(RTxtWord.SelectionColor), SS + Hosei - Hoko, PTY - LblText.Height * 0.254)
                            ' Each advance is the character's label width scaled by 59 / WD_S, so
                            ' the advances of a row add up to 59 mm whatever its font size.
                            ' Example: three characters 20 wide give WD_S 60 and advances of 19.67
                            ' mm each.
                            SS = SS + LblText.Width * (59 / WD_S)
                        Next
                        PTY = PTY + 91

                        '区切り線（タテ）
                        WFont = D_TitleF

                        ' A D_TextLine of 0 gives a white pen of width 0. Any other value gives
                        ' black at 0.2 mm per step, so 3 gives a 0.6 mm line.
                        If D_TextLine = 0 Then
                            cPen.Color = Color.White
                        Else
                            cPen.Color = Color.Black
                        End If


                        cPen.Width = D_TextLine * 0.2


                        ' Style values outside 1 to 4 leave the dash style the pen already had
                        ' from the previous section.
                        Select Case D_TextStyle
                            Case 1
                                cPen.DashStyle = Drawing2D.DashStyle.Solid
                            Case 2
                                cPen.DashStyle = Drawing2D.DashStyle.Dot
                            Case 3
                                cPen.DashStyle = Drawing2D.DashStyle.Dash
                            Case 4
                                cPen.DashStyle = Drawing2D.DashStyle.DashDot
                        End Select

                        ' The separator spans x 139 to 198 at y 17 + 91·i, 1 mm below that slot's
                        ' heading y. The ruled lines of the next block reuse this pen as set here.
                        e.Graphics.DrawLine(cPen, 139 + Hosei - Hoko, 17 + 91 * i, 198 + Hosei - Hoko, 17 + 91 * i)

                    Next
                    '-------------------------------------------------------
                    'タイトルの印刷( 縦並びの定型文の表示 )
                    WFont = D_TextF
                    ' PTX is the lowest y the ruled lines of the current slot may reach. It is 84
                    ' for the first slot and is reset to 84 + 91·(k+1) after each slot.
                    PTX = 84
                    For k = 0 To 2
                        Hoko = 0
                        If PT_Change(k, PrtPage) = True Then Hoko = 124

                        ' l indexes this slot's TextTmp rows, one row per ruled line, starting at
                        ' row 0.
                        l = 0

                        ' A blackboard inset (Mamezu 1) sits below the ruled area. The limit
                        ' therefore rises 19 mm, and the start and end of the lines each rise
                        ' another 5 mm.
                        If Mamezu(k, PrtPage) = 1 Then PTX = PTX - 19
                        ' Places TextLine(k) lines evenly, with the Double step converted to the
                        ' Integer counter. Slot 0 with 8 lines and no inset runs from 28 to 84 in
                        ' steps of 54/7 ≈ 7.7 → 8, giving 28, 36 … 84. With an inset it runs from
                        ' 23 to 60 in steps of 35/7 = 5, giving 23 … 58. Fewer lines start lower
                        ' by 8 − TextLine.
                        For i = 28 + 91 * k - Mamezu(k, PrtPage) * 5 + (8 - TextLine(k, PrtPage)) To (PTX - Mamezu(k, PrtPage) * 5) Step (PTX - (30 + 91 * k) - (8 - TextLine(k, PrtPage))) / (TextLine(k, PrtPage) - 1)
                            ' The ruled line uses the separator's pen settings, and that row's
                            ' text is drawn just above it.
                            e.Graphics.DrawLine(cPen, 139 + Hosei - Hoko, i, 198 + Hosei - Hoko, i)
                            SS = 138
                            WD_S = 0   '文字行巾
                            RTxtWord.Rtf = TextTmp(l, k, PrtPage)      '書き込み定型文行の場所
                            For WC = 0 To RTxtWord.TextLength
                                RTxtWord.SelectionStart = WC ' カーソル位置
                                RTxtWord.SelectionLength = 1
                                LblText.Text = RTxtWord.SelectedText
                                LblText.Font = RTxtWord.SelectionFont
                                WD_S = WD_S + LblText.Width
                            Next

                            For WC = 0 To RTxtWord.TextLength
                                RTxtWord.SelectionStart = WC ' カーソル位置
                                RTxtWord.SelectionLength = 1
                                LblText.Text = RTxtWord.SelectedText
                                LblText.Font = RTxtWord.SelectionFont
                                PrtString(e.Graphics, LblText.Text, New Font(LblText.Font.Name, LblText.Font.Size - 1, LblText.Font.Style), _
                                New SolidBrush(RTxtWord.SelectionColor), SS + Hosei - Hoko, i - LblText.Height * 0.254)
                                SS = SS + LblText.Width * (59 / WD_S)
                            Next
                            l = l + 1
                        Next
                        ' Resetting PTX here also removes the 19 mm inset reduction before the
                        ' next slot is measured.
                        PTX = 84 + ((k + 1) * 91)
                    Next

                    ' From here on, within this call, failures such as an unreadable image file
                    ' jump to L1. On the first pass the text drawing above runs before this
                    ' handler is armed.
                    On Error GoTo L1

                    For i = 0 To 2
                        Hoko = 0
                        ' Photos shift by 62 when PT_Change is set. The frame that starts at x 14
                        ' then starts at 76 and ends at 198, where the text column was.
                        If PT_Change(i, PrtPage) = True Then Hoko = 62
                        '写真１の表示（タテ）
                        If D_PhotoLine = 0 Then
                            cPen.Color = Color.White
                        Else
                            cPen.Color = Color.Black
                        End If
                        ' The frame pen follows D_PhotoLine and D_PhotoStyle the same way the
                        ' separator pen follows the text settings. The blackboard boxes later in
                        ' this layout reuse it unchanged.
                        cPen.Width = D_PhotoLine * 0.2

                        Select Case D_PhotoStyle
                            Case 1
                                cPen.DashStyle = Drawing2D.DashStyle.Solid
                            Case 2
                                cPen.DashStyle = Drawing2D.DashStyle.Dot
                            Case 3
                                cPen.DashStyle = Drawing2D.DashStyle.Dash
                            Case 4
                                cPen.DashStyle = Drawing2D.DashStyle.DashDot
                        End Select

                        ' The landscape frame is 122 × 88 mm at x 14 + Hosei + Hoko, y 5 + 91·i.
                        ' It is drawn before the photo in this layout.
                        e.Graphics.DrawRectangle(cPen, 14 + Hosei + Hoko, i * 91 + 5, 122, 88)

                        If FilePath(i, PrtPage) <> "" Then
                            ' A missing or unreadable file throws here and goes to L1.
                            Dim Img As New Bitmap(IO.Path.GetFullPath(FilePath(i, PrtPage)))     ''イメージオブジェクトを生成
                            ' The working copy is 400 × PrintImgQ pixels wide, and its height
                            ' keeps the source aspect. PrintImgQ 2 turns a 4000 × 3000 photo into
                            ' 800 × 600. The full-size source is released right after.
                            tmpImg(i) = New Bitmap(Img, 400 * PrintImgQ, 400 * PrintImgQ / (Img.Width / Img.Height))
                            Img.Dispose()
                            ' PhotoTurn 0 to 3 turns the copy in clockwise 90° steps. Other values
                            ' leave it as loaded.
                            Select Case PhotoTurn(i, PrtPage)
                                Case 0
                                    tmpImg(i).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                Case 1
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                Case 2
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                Case 3
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate270FlipNone)
                            End Select

                            ' Ksyuk is taken after rotation, so a quarter turn changes which
                            ' fitting branch applies.
                            Ksyuk = tmpImg(i).Width / tmpImg(i).Height      ' 入力した写真の縦横比

                            ' Fit to the landscape frame. At 4:3 or wider the width is 120 and the
                            ' height is 120 / Ksyuk × 0.955, so 4:3 gives about 86. Narrower
                            ' images are 86 high and 90 × Ksyuk wide, so 3:4 gives 67.5.
                            If Ksyuk >= 1.33 Then
                                PicW = 120
                                PicH = 120 / Ksyuk * 0.955
                            Else
                                PicW = 90 * Ksyuk
                                PicH = 86
                            End If
                            ' The offsets centre the image on x 75 + Hosei + Hoko and y 49 + 91·i,
                            ' the middle of the frame drawn above. A fresh Bitmap copy of the
                            ' working image is what gets drawn.
                            e.Graphics.DrawImage(New Bitmap(tmpImg(i)), 15 + Hosei + (60 - PicW / 2) + Hoko, i * 91 + 6 + (43 - PicH / 2), PicW, PicH)
                            ' A DrawPath image is drawn over the photo at the same centre and
                            ' fitted by its own aspect. PhotoTurn is not applied to it.
                            If DrawPath(i, PrtPage) <> "" Then
                                Img = New Bitmap(IO.Path.GetFullPath(DrawPath(i, PrtPage)))     ''イメージオブジェクトを生成
                                Ksyuk = Img.Width / Img.Height      ' 入力した写真の縦横比

                                If Ksyuk >= 1.33 Then
                                    PicW = 120
                                    PicH = 120 / Ksyuk * 0.955
                                Else
                                    PicW = 90 * Ksyuk
                                    PicH = 86
                                End If
                                e.Graphics.DrawImage(New Bitmap(Img), 15 + Hosei + (60 - PicW / 2) + Hoko, i * 91 + 6 + (43 - PicH / 2), PicW, PicH)
                                Img.Dispose()
                            End If
                        Else
                            ' With no photo and D_Blank set, the D_Yohaku text is printed in grey
                            ' inside the empty frame, in the WFont left by the text sections.
                            If D_Blank = True Then
                                PrtString(e.Graphics, D_Yohaku, New Font(WFont, 12), Brushes.DimGray, 68 + Hosei + Hoko, i * 91 + 46)
                            End If
                        End If

                        '写真番号の表示（タテ）
                        If D_DateP = True Then
                            ' The date anchor is x 109, y 85 within the slot, inside the lower
                            ' right of the frame.
                            PTX = 109
                            PTY = 85

                            ' PhotoDate is drawn four times in black, each offset 0.1 mm
                            ' diagonally, then once in white on top. The result is white text with
                            ' a thin black edge.
                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, i * 91 + PTY - 0.1)
                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, i * 91 + PTY - 0.1)
                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, i * 91 + PTY + 0.1)
                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, i * 91 + PTY + 0.1)
                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.White, PTX + Hosei + Hoko, i * 91 + PTY)
                        End If
                    Next

                    On Error GoTo L1
                    For i = 0 To 2
                        Hoko = 0
                        ' Blackboard insets use the text-side shift of 124, so they move left with
                        ' the text column when PT_Change is set.
                        If PT_Change(i, PrtPage) = True Then Hoko = 124
                        '黒板（タテ）
                        If Mamezu(i, PrtPage) = 1 Then
                            ' The 46 × 32 mm box sits at y 61 + 91·i, in the space the ruled area
                            ' gave up for Mamezu 1. It is drawn with the photo-frame pen.
                            e.Graphics.DrawRectangle(cPen, 145 + Hosei - Hoko, i * 91 + 61, 46, 32)

                        End If

                        ' The inset image is drawn only when Mamezu is also 1; a stored path with
                        ' Mamezu 0 is ignored.
                        If MamePath(i, PrtPage) <> "" And Mamezu(i, PrtPage) = 1 Then
                            Dim Img As New Bitmap(IO.Path.GetFullPath(MamePath(i, PrtPage)))
                            ' The working copy is 320 × PrintImgQ pixels wide, and MameTurn then
                            ' rotates it the same way PhotoTurn does for photos.
                            tmpImg(i) = New Bitmap(Img, 320 * PrintImgQ, 320 * PrintImgQ / (Img.Width / Img.Height))
                            Img.Dispose()

                            Select Case MameTurn(i, PrtPage)
                                Case 0
                                    tmpImg(i).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                Case 1
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                Case 2
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                Case 3
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate270FlipNone)
                            End Select

                            Ksyuk = tmpImg(i).Width / tmpImg(i).Height      ' 入力した写真の縦横比

                            ' Fit to the inset. At 4:3 or wider it is 44.5 wide and 44.5 / Ksyuk ×
                            ' 0.93 high, so 4:3 gives about 31. Narrower images are 31 high and 31
                            ' × Ksyuk wide.
                            If Ksyuk >= 1.33 Then
                                PicW = 44.5
                                PicH = 44.5 / Ksyuk * 0.93
                            Else
                                PicW = 31 * Ksyuk
                                PicH = 31
                            End If

                            ' The image is centred on x 168 + Hosei − Hoko and y 77 + 91·i, the
                            ' middle of the box.
                            e.Graphics.DrawImage(New Bitmap(tmpImg(i)), 146 + Hosei + (22 - PicW / 2) - Hoko, i * 91 + 61 + (16 - PicH / 2), PicW, PicH)

                        End If
                    Next
                    '----------------------------------------------------------
                Case 1
                    '工事側面（ヨコ)
                    WFont = D_TitleF


                    On Error GoTo L1

                    ' Two portrait slots at a 128 mm pitch. Photos shift by 62 and text by 124, as
                    ' in layout 0.
                    For i = 0 To 1
                        Hoko = 0
                        If PT_Change(i, PrtPage) = True Then Hoko = 62
                        '写真１の表示
                        If D_PhotoLine = 0 Then
                            cPen.Color = Color.White
                        Else
                            cPen.Color = Color.Black
                        End If
                        cPen.Width = D_PhotoLine * 0.2

                        Select Case D_PhotoStyle
                            Case 1
                                cPen.DashStyle = Drawing2D.DashStyle.Solid
                            Case 2
                                cPen.DashStyle = Drawing2D.DashStyle.Dot
                            Case 3
                                cPen.DashStyle = Drawing2D.DashStyle.Dash
                            Case 4
                                cPen.DashStyle = Drawing2D.DashStyle.DashDot
                        End Select

                        If FilePath(i, PrtPage) <> "" Then
                            ' Here the full-size source stays open until after the photo is drawn.
                            ' It is released before Img is reused for the DrawPath image, and Img
                            ' is released again at the end of the branch.
                            Dim Img As New Bitmap(IO.Path.GetFullPath(FilePath(i, PrtPage)))     ''イメージオブジェクトを生成
                            tmpImg(i) = New Bitmap(Img, 400 * PrintImgQ, 400 * PrintImgQ / (Img.Width / Img.Height))
                            Select Case PhotoTurn(i, PrtPage)
                                Case 0
                                    tmpImg(i).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                Case 1
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                Case 2
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                Case 3
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate270FlipNone)
                            End Select

                            Ksyuk = tmpImg(i).Width / tmpImg(i).Height      ' 入力した写真の縦横比

                            ' Fit to the portrait frame. At 3:4 or wider the width is 86 and the
                            ' height is 90 / Ksyuk, so 3:4 gives 120 and 4:3 gives 67.5. Taller
                            ' images are 120 high and 120 × Ksyuk × 0.955 wide.
                            If Ksyuk >= 3 / 4 Then
                                PicW = 86
                                PicH = 90 / Ksyuk
                            Else
                                PicW = 120 * Ksyuk * 0.955
                                PicH = 120
                            End If
                            ' The image is centred on x 74 + Hosei + Hoko and y 77 + 128·i, the
                            ' middle of the 88 × 122 frame drawn below.
                            e.Graphics.DrawImage(New Bitmap(tmpImg(i)), 31 + Hosei + (43 - PicW / 2) + Hoko, i * 128 + 17 + (60 - PicH / 2), PicW, PicH)
                            If DrawPath(i, PrtPage) <> "" Then
                                Img.Dispose()
                                Img = New Bitmap(IO.Path.GetFullPath(DrawPath(i, PrtPage)))     ''イメージオブジェクトを生成
                                Ksyuk = Img.Width / Img.Height      ' 入力した写真の縦横比

                                If Ksyuk >= 3 / 4 Then
                                    PicW = 86
                                    PicH = 90 / Ksyuk
                                Else
                                    PicW = 120 * Ksyuk * 0.955
                                    PicH = 120
                                End If
                                e.Graphics.DrawImage(New Bitmap(Img), 31 + Hosei + (43 - PicW / 2) + Hoko, i * 128 + 17 + (60 - PicH / 2), PicW, PicH)
                            End If
                            Img.Dispose()
                        Else
                            If D_Blank = True Then
                                ' The blank text goes to x 68, y 73 + 128·i.
                                PrtString(e.Graphics, D_Yohaku, New Font(WFont, 12), Brushes.DimGray, 68 + Hosei + Hoko, i * 128 + 73)
                            End If
                        End If
                        ' In this layout the frame is drawn after the image, so its line lies on
                        ' top of anything under it.
                        e.Graphics.DrawRectangle(cPen, 30 + Hosei + Hoko, 128 * i + 16, 88, 122)
                        '写真番号の表示（ヨコ） 
                        If D_DateP = True Then
                            ' The date anchor is x 92, y 130 in the slot, just above the frame's
                            ' bottom edge at 138.
                            PTX = 92
                            PTY = 130

                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, i * 128 + PTY - 0.1)
                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, i * 128 + PTY - 0.1)
                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, i * 128 + PTY + 0.1)
                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, i * 128 + PTY + 0.1)
                            PrtString(e.Graphics, PhotoDate(i, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.White, PTX + Hosei + Hoko, i * 128 + PTY)
                        End If
                    Next

                    On Error GoTo L1
                    '黒板（ヨコ）
                    For i = 0 To 1
                        Hoko = 0
                        If PT_Change(i, PrtPage) = True Then Hoko = 124
                        If Mamezu(i, PrtPage) = 1 Then
                            ' The box sits at y 88 + 128·i, under the shortened ruled area of that
                            ' slot.
                            e.Graphics.DrawRectangle(cPen, 145 + Hosei - Hoko, i * 128 + 88, 46, 32)
                        End If

                        If MamePath(i, PrtPage) <> "" And Mamezu(i, PrtPage) = 1 Then
                            Dim Img As New Bitmap(IO.Path.GetFullPath(MamePath(i, PrtPage)))
                            tmpImg(i) = New Bitmap(Img, 320 * PrintImgQ, 320 * PrintImgQ / (Img.Width / Img.Height))
                            Img.Dispose()

                            Select Case MameTurn(i, PrtPage)
                                Case 0
                                    tmpImg(i).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                Case 1
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                Case 2
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                Case 3
                                    tmpImg(i).RotateFlip(RotateFlipType.Rotate270FlipNone)
                            End Select

                            Ksyuk = tmpImg(i).Width / tmpImg(i).Height      ' 入力した写真の縦横比

                            If Ksyuk >= 1.33 Then
                                PicW = 44.5
                                PicH = 44.5 / Ksyuk * 0.93
                            Else
                                PicW = 31 * Ksyuk
                                PicH = 31
                            End If
                            ' The inset image is centred on x 168 + Hosei − Hoko and y 104 +
                            ' 128·i.
                            e.Graphics.DrawImage(New Bitmap(tmpImg(i)), 146 + Hosei + (22 - PicW / 2) - Hoko, i * 128 + 88 + (16 - PicH / 2), PicW, PicH)
                        End If
                    Next
                    '-------------------------------------------------------
                    ' 工事名の表示
                    PTY = 43            'ミリの基準点
                    ' Headings start at y 43 and step 128. As before, the heading is TextTmp row
                    ' 8, scaled to 59 mm.
                    For i = 0 To 1
                        Hoko = 0
                        If PT_Change(i, PrtPage) = True Then Hoko = 124
                        SS = 138
                        WD_S = 0        '　文字行巾
                        RTxtWord.Rtf = TextTmp(8, i, PrtPage)      '書き込み定型文行の場所
                        For l = 0 To RTxtWord.TextLength
                            RTxtWord.SelectionStart = l ' カーソル位置
                            RTxtWord.SelectionLength = 1
                            LblText.Text = RTxtWord.SelectedText
                            LblText.Font = RTxtWord.SelectionFont
                            WD_S = WD_S + LblText.Width
                        Next
                        For l = 0 To RTxtWord.TextLength
                            RTxtWord.SelectionStart = l ' カーソル位置
                            RTxtWord.SelectionLength = 1
                            LblText.Text = RTxtWord.SelectedText
                            LblText.Font = RTxtWord.SelectionFont
                            PrtString(e.Graphics, LblText.Text, New Font(LblText.Font.Name, LblText.Font.Size - 1, LblText.Font.Style), _
                            New SolidBrush(RTxtWord.SelectionColor), SS + Hosei - Hoko, PTY - LblText.Height * 0.254)
                            SS = SS + LblText.Width * (59 / WD_S)
                        Next
                        ' PTY moves to the next slot's heading y, 171 for slot 1.
                        PTY = PTY + 128           'ミリを書き込むポジション

                        '区切り線のヨコ

                        WFont = D_TitleF

                        If D_TextLine = 0 Then
                            cPen.Color = Color.White
                        Else
                            cPen.Color = Color.Black
                        End If
                        cPen.Width = D_TextLine * 0.2

                        Select Case D_TextStyle
                            Case 1
                                cPen.DashStyle = Drawing2D.DashStyle.Solid
                            Case 2
                                cPen.DashStyle = Drawing2D.DashStyle.Dot
                            Case 3
                                cPen.DashStyle = Drawing2D.DashStyle.Dash
                            Case 4
                                cPen.DashStyle = Drawing2D.DashStyle.DashDot
                        End Select
                        ' The separator sits at y 44 + 128·i, 1 mm below the heading.
                        e.Graphics.DrawLine(cPen, 139 + Hosei - Hoko, 44 + 128 * i, 198 + Hosei - Hoko, 44 + 128 * i)

                    Next

                    '工事名の表示　-------------------------------------------------------

                    WFont = D_TextF
                    ' WT_N does what PTX did in layout 0. The lower limit is 111 for the first
                    ' slot and 111 + 128·(k+1) after each slot.
                    WT_N = 111
                    For k = 0 To 1
                        Hoko = 0
                        If PT_Change(k, PrtPage) = True Then Hoko = 124

                        WD_N = 0
                        If Mamezu(k, PrtPage) = 1 Then
                            WT_N = WT_N - 19
                        End If

                        ' The same spacing rule, with 55 as the first line. Eight lines give 55 to
                        ' 111 in steps of 8. With an inset the limit becomes 92, and the lines run
                        ' from 50 to 85 in steps of 5.
                        For i = 55 + 128 * k - Mamezu(k, PrtPage) * 5 + (8 - TextLine(k, PrtPage)) To (WT_N - Mamezu(k, PrtPage) * 5) Step (WT_N - (57 + 128 * k) - (8 - TextLine(k, PrtPage))) / (TextLine(k, PrtPage) - 1)
                            e.Graphics.DrawLine(cPen, 139 + Hosei - Hoko, i, 198 + Hosei - Hoko, i)
                            SS = 138
                            WD_S = 0        '　文字行巾

                            ' WD_N picks the TextTmp row for each ruled line, starting at 0.
                            RTxtWord.Rtf = TextTmp(WD_N, k, PrtPage)      '書き込み定型文行の場所
                            For WC = 0 To RTxtWord.TextLength
                                RTxtWord.SelectionStart = WC ' カーソル位置
                                RTxtWord.SelectionLength = 1
                                LblText.Text = RTxtWord.SelectedText
                                LblText.Font = RTxtWord.SelectionFont
                                WD_S = WD_S + LblText.Width
                            Next

                            For WC = 0 To RTxtWord.TextLength
                                RTxtWord.SelectionStart = WC ' カーソル位置
                                RTxtWord.SelectionLength = 1
                                LblText.Text = RTxtWord.SelectedText
                                LblText.Font = RTxtWord.SelectionFont
                                PrtString(e.Graphics, LblText.Text, New Font(LblText.Font.Name, LblText.Font.Size - 1, LblText.Font.Style), _
                                New SolidBrush(RTxtWord.SelectionColor), SS + Hosei - Hoko, i - LblText.Height * 0.254)
                                SS = SS + LblText.Width * (59 / WD_S)
                            Next

                            WD_N = WD_N + 1
                        Next
                        WT_N = 111 + ((k + 1) * 128)


                    Next

                ' Landscape photo on top and portrait photo below; the text rows use a 145 mm
                ' pitch.
                Case 2
                    '工事側面（ヨコ)

                    WFont = D_TextF
                    On Error GoTo L1

                    ' The frame pen is set once here for both photos, both frames and both
                    ' blackboard boxes of this layout.
                    If D_PhotoLine = 0 Then
                        cPen.Color = Color.White
                    Else
                        cPen.Color = Color.Black
                    End If
                    cPen.Width = D_PhotoLine * 0.2

                    Select Case D_PhotoStyle
                        Case 1
                            cPen.DashStyle = Drawing2D.DashStyle.Solid
                        Case 2
                            cPen.DashStyle = Drawing2D.DashStyle.Dot
                        Case 3
                            cPen.DashStyle = Drawing2D.DashStyle.Dash
                        Case 4
                            cPen.DashStyle = Drawing2D.DashStyle.DashDot
                    End Select

                    ' Slot 0 is the landscape frame at the top. Hoko is set only inside this
                    ' branch, so the frame code further down computes it again.
                    If FilePath(0, PrtPage) <> "" Then
                        Hoko = 0
                        If PT_Change(0, PrtPage) = True Then Hoko = 62
                        Dim Img As New Bitmap(IO.Path.GetFullPath(FilePath(0, PrtPage)))     ''イメージオブジェクトを生成
                        tmpImg(0) = New Bitmap(Img, 400 * PrintImgQ, 400 * PrintImgQ / (Img.Width / Img.Height))
                        Select Case PhotoTurn(0, PrtPage)
                            Case 0
                                tmpImg(0).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select

                        Ksyuk = tmpImg(0).Width / tmpImg(0).Height      ' 入力した写真の縦横比

                        If Ksyuk >= 1.33 Then
                            PicW = 120
                            PicH = 120 / Ksyuk * 0.955
                        Else
                            PicW = 90 * Ksyuk
                            PicH = 86
                        End If
                        ' The image is centred on x 75 + Hosei + Hoko and y 59, the middle of the
                        ' frame drawn later at y 15 to 103.
                        e.Graphics.DrawImage(New Bitmap(tmpImg(0)), 15 + Hosei + (60 - PicW / 2) + Hoko, 16 + (43 - PicH / 2), PicW, PicH)
                        If DrawPath(0, PrtPage) <> "" Then
                            Img.Dispose()
                            Img = New Bitmap(IO.Path.GetFullPath(DrawPath(0, PrtPage)))     ''イメージオブジェクトを生成
                            Ksyuk = Img.Width / Img.Height      ' 入力した写真の縦横比

                            If Ksyuk >= 1.33 Then
                                PicW = 120
                                PicH = 120 / Ksyuk * 0.955
                            Else
                                PicW = 90 * Ksyuk
                                PicH = 86
                            End If
                            e.Graphics.DrawImage(New Bitmap(Img), 15 + Hosei + (60 - PicW / 2) + Hoko, 16 + (43 - PicH / 2), PicW, PicH)
                        End If
                        Img.Dispose()
                    Else
                        If D_Blank = True Then
                            PrtString(e.Graphics, D_Yohaku, New Font(WFont, 12), Brushes.DimGray, 68 + Hosei + Hoko, 56)
                        End If
                    End If
                    ' Slot 1 is the portrait frame below, centred on x 74 + Hosei + Hoko and y
                    ' 205. Its frame runs from y 144 to 266.
                    If FilePath(1, PrtPage) <> "" Then
                        Hoko = 0
                        If PT_Change(1, PrtPage) = True Then Hoko = 62
                        Dim Img As New Bitmap(IO.Path.GetFullPath(FilePath(1, PrtPage)))     ''イメージオブジェクトを生成
                        tmpImg(1) = New Bitmap(Img, 400 * PrintImgQ, 400 * PrintImgQ / (Img.Width / Img.Height))
                        Img.Dispose()
                        Select Case PhotoTurn(1, PrtPage)
                            Case 0
                                tmpImg(1).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select

                        Ksyuk = tmpImg(1).Width / tmpImg(1).Height      ' 入力した写真の縦横比

                        If Ksyuk >= 3 / 4 Then
                            PicW = 86
                            PicH = 90 / Ksyuk
                        Else
                            PicW = 120 * Ksyuk * 0.955
                            PicH = 120
                        End If
                        e.Graphics.DrawImage(New Bitmap(tmpImg(1)), 31 + Hosei + (43 - PicW / 2) + Hoko, 145 + (60 - PicH / 2), PicW, PicH)
                        If DrawPath(1, PrtPage) <> "" Then
                            Img = New Bitmap(IO.Path.GetFullPath(DrawPath(1, PrtPage)))     ''イメージオブジェクトを生成
                            Ksyuk = Img.Width / Img.Height      ' 入力した写真の縦横比

                            If Ksyuk >= 3 / 4 Then
                                PicW = 86
                                PicH = 90 / Ksyuk
                            Else
                                PicW = 120 * Ksyuk * 0.955
                                PicH = 120
                            End If
                            e.Graphics.DrawImage(New Bitmap(Img), 31 + Hosei + (43 - PicW / 2) + Hoko, 145 + (60 - PicH / 2), PicW, PicH)
                        End If
                        Img.Dispose()
                    Else
                        If D_Blank = True Then
                            ' The blank text for the lower slot goes to x 68, y 201.
                            PrtString(e.Graphics, D_Yohaku, New Font(WFont, 12), Brushes.DimGray, 68 + Hosei + Hoko, 201)
                        End If
                    End If

                    ' Hoko is recomputed because the photo blocks above set it only when a file
                    ' exists, and the frame must follow PT_Change in either case.
                    Hoko = 0
                    If PT_Change(0, PrtPage) = True Then Hoko = 62
                    e.Graphics.DrawRectangle(cPen, 14 + Hosei + Hoko, 15, 122, 88)

                    '1番写真番号の表示（ヨコ） 

                    If D_DateP = True Then
                        PTX = 109
                        ' The date anchors are fixed page positions here: y 95 under the top
                        ' frame's image area and y 258 in the lower frame.
                        PTY = 95

                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, PTY - 0.1)
                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, PTY - 0.1)
                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, PTY + 0.1)
                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, PTY + 0.1)
                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.White, PTX + Hosei + Hoko, PTY)
                    End If

                    '2番写真番号の表示（ヨコ） 
                    Hoko = 0
                    If PT_Change(1, PrtPage) = True Then Hoko = 62
                    e.Graphics.DrawRectangle(cPen, 30 + Hosei + Hoko, 144, 88, 122)

                    If D_DateP = True Then
                        PTX = 92
                        PTY = 258

                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, PTY - 0.1)
                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, PTY - 0.1)
                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, PTY + 0.1)
                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, PTY + 0.1)
                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.White, PTX + Hosei + Hoko, PTY)
                    End If

                    On Error GoTo L1
                    '黒板（ヨコ）
                    Hoko = 0
                    ' The blackboard boxes sit at y 71 and y 216 and use the text shift of 124.
                    ' Their images are centred 16 mm below each box top.
                    If PT_Change(0, PrtPage) = True Then Hoko = 124
                    If Mamezu(0, PrtPage) = 1 Then
                        e.Graphics.DrawRectangle(cPen, 145 + Hosei - Hoko, 71, 46, 32)
                    End If

                    If MamePath(0, PrtPage) <> "" And Mamezu(0, PrtPage) = 1 Then
                        Dim Img As New Bitmap(IO.Path.GetFullPath(MamePath(0, PrtPage)))
                        tmpImg(0) = New Bitmap(Img, 320 * PrintImgQ, 320 * PrintImgQ / (Img.Width / Img.Height))
                        Img.Dispose()

                        Select Case MameTurn(0, PrtPage)
                            Case 0
                                tmpImg(0).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select

                        Ksyuk = tmpImg(0).Width / tmpImg(0).Height      ' 入力した写真の縦横比

                        If Ksyuk >= 1.33 Then
                            PicW = 44.5
                            PicH = 44.5 / Ksyuk * 0.93
                        Else
                            PicW = 31 * Ksyuk
                            PicH = 31
                        End If

                        e.Graphics.DrawImage(New Bitmap(tmpImg(0)), 146 + Hosei + (22 - PicW / 2) - Hoko, 71 + (16 - PicH / 2), PicW, PicH)
                    End If

                    Hoko = 0
                    If PT_Change(1, PrtPage) = True Then Hoko = 124
                    If Mamezu(1, PrtPage) = 1 Then
                        e.Graphics.DrawRectangle(cPen, 145 + Hosei - Hoko, 216, 46, 32)
                    End If

                    If MamePath(1, PrtPage) <> "" And Mamezu(1, PrtPage) = 1 Then
                        Dim Img As New Bitmap(IO.Path.GetFullPath(MamePath(1, PrtPage)))
                        tmpImg(1) = New Bitmap(Img, 320 * PrintImgQ, 320 * PrintImgQ / (Img.Width / Img.Height))
                        Img.Dispose()

                        Select Case MameTurn(1, PrtPage)
                            Case 0
                                tmpImg(1).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select

                        Ksyuk = tmpImg(1).Width / tmpImg(1).Height      ' 入力した写真の縦横比

                        If Ksyuk >= 1.33 Then
                            PicW = 44.5
                            PicH = 44.5 / Ksyuk * 0.93
                        Else
                            PicW = 31 * Ksyuk
                            PicH = 31
                        End If
                        e.Graphics.DrawImage(New Bitmap(tmpImg(1)), 146 + Hosei + (22 - PicW / 2) - Hoko, 216 + (16 - PicH / 2), PicW, PicH)
                    End If

                    '----------------------------------------------------------

                    PTY = 26            'ミリの基準点
                    ' Headings sit at y 26 and 171, and the separators at 27 and 172.
                    For i = 0 To 1
                        Hoko = 0
                        If PT_Change(i, PrtPage) = True Then Hoko = 124
                        SS = 138
                        WD_S = 0           '　文字行巾
                        RTxtWord.Rtf = TextTmp(8, i, PrtPage)      '書き込み定型文行の場所
                        For l = 0 To RTxtWord.TextLength
                            RTxtWord.SelectionStart = l ' カーソル位置
                            RTxtWord.SelectionLength = 1
                            LblText.Text = RTxtWord.SelectedText
                            LblText.Font = RTxtWord.SelectionFont
                            WD_S = WD_S + LblText.Width
                        Next
                        For l = 0 To RTxtWord.TextLength
                            RTxtWord.SelectionStart = l ' カーソル位置
                            RTxtWord.SelectionLength = 1
                            LblText.Text = RTxtWord.SelectedText
                            LblText.Font = RTxtWord.SelectionFont
                            PrtString(e.Graphics, LblText.Text, New Font(LblText.Font.Name, LblText.Font.Size - 1, LblText.Font.Style), _
                            New SolidBrush(RTxtWord.SelectionColor), SS + Hosei - Hoko, PTY - LblText.Height * 0.254)
                            SS = SS + LblText.Width * (59 / WD_S)
                        Next
                        PTY = PTY + 145

                        '区切り線（ヨコ)
                        WFont = D_TitleF

                        If D_TextLine = 0 Then
                            cPen.Color = Color.White
                        Else
                            cPen.Color = Color.Black
                        End If
                        cPen.Width = D_TextLine * 0.2

                        Select Case D_TextStyle
                            Case 1
                                cPen.DashStyle = Drawing2D.DashStyle.Solid
                            Case 2
                                cPen.DashStyle = Drawing2D.DashStyle.Dot
                            Case 3
                                cPen.DashStyle = Drawing2D.DashStyle.Dash
                            Case 4
                                cPen.DashStyle = Drawing2D.DashStyle.DashDot
                        End Select


                        e.Graphics.DrawLine(cPen, 139 + Hosei - Hoko, 27 + 145 * i, 198 + Hosei - Hoko, 27 + 145 * i)
                    Next

                    '工事名の表示　ヨコ件名 横行の表示

                    WFont = D_TextF
                    ' The ruled-area limits are 94 for slot 0 and 239 for slot 1, each cut by 19
                    ' when that slot has an inset.
                    WT_N = 94
                    For k = 0 To 1
                        Hoko = 0
                        If PT_Change(k, PrtPage) = True Then Hoko = 124

                        WD_N = 0
                        If Mamezu(k, PrtPage) = 1 Then
                            WT_N = WT_N - 19
                        End If
                        ' Eight lines in slot 0 run from 38 to 94 in steps of 8. Slot 1 starts at
                        ' 183 and ends at 239.
                        For i = 38 + 145 * k - Mamezu(k, PrtPage) * 5 + (8 - TextLine(k, PrtPage)) To (WT_N - Mamezu(k, PrtPage) * 5) Step (WT_N - (40 + 145 * k) - (8 - TextLine(k, PrtPage))) / (TextLine(k, PrtPage) - 1)
                            e.Graphics.DrawLine(cPen, 139 + Hosei - Hoko, i, 198 + Hosei - Hoko, i)

                            SS = 138
                            WD_S = 0   '文字行巾
                            RTxtWord.Rtf = TextTmp(WD_N, k, PrtPage)      '書き込み定型文行の場所
                            For WC = 0 To RTxtWord.TextLength
                                RTxtWord.SelectionStart = WC ' カーソル位置
                                RTxtWord.SelectionLength = 1
                                LblText.Text = RTxtWord.SelectedText
                                LblText.Font = RTxtWord.SelectionFont
                                WD_S = WD_S + LblText.Width
                            Next
                            For WC = 0 To RTxtWord.TextLength
                                RTxtWord.SelectionStart = WC ' カーソル位置
                                RTxtWord.SelectionLength = 1
                                LblText.Text = RTxtWord.SelectedText
                                LblText.Font = RTxtWord.SelectionFont
                                PrtString(e.Graphics, LblText.Text, New Font(LblText.Font.Name, LblText.Font.Size - 1, LblText.Font.Style), _
                                New SolidBrush(RTxtWord.SelectionColor), SS + Hosei - Hoko, i - LblText.Height * 0.254)
                                SS = SS + LblText.Width * (59 / WD_S)
                            Next
                            WD_N = WD_N + 1
                        Next
                        WT_N = 94 + ((k + 1) * 145)
                    Next

                ' Portrait photo on top and landscape photo below, with the same 145 mm text pitch
                ' as layout 2.
                Case 3
                    '工事側面（ヨコ)

                    '----------------------------------------------------------

                    WFont = D_TextF
                    On Error GoTo L1

                    If D_PhotoLine = 0 Then
                        cPen.Color = Color.White
                    Else
                        cPen.Color = Color.Black
                    End If
                    cPen.Width = D_PhotoLine * 0.2

                    Select Case D_PhotoStyle
                        Case 1
                            cPen.DashStyle = Drawing2D.DashStyle.Solid
                        Case 2
                            cPen.DashStyle = Drawing2D.DashStyle.Dot
                        Case 3
                            cPen.DashStyle = Drawing2D.DashStyle.Dash
                        Case 4
                            cPen.DashStyle = Drawing2D.DashStyle.DashDot
                    End Select

                    ' Slot 0 is a portrait frame (y 16 to 138) whose image is centred on y 77.
                    ' Slot 1 is a landscape frame (y 177 to 265) centred on y 221.
                    If FilePath(0, PrtPage) <> "" Then
                        Hoko = 0
                        If PT_Change(0, PrtPage) = True Then Hoko = 62
                        Dim Img As New Bitmap(IO.Path.GetFullPath(FilePath(0, PrtPage)))     ''イメージオブジェクトを生成
                        tmpImg(0) = New Bitmap(Img, 400 * PrintImgQ, 400 * PrintImgQ / (Img.Width / Img.Height))


                        Select Case PhotoTurn(0, PrtPage)
                            Case 0
                                tmpImg(0).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select

                        Ksyuk = tmpImg(0).Width / tmpImg(0).Height      ' 入力した写真の縦横比

                        If Ksyuk >= 3 / 4 Then
                            PicW = 86
                            PicH = 90 / Ksyuk
                        Else
                            PicW = 120 * Ksyuk * 0.955
                            PicH = 120
                        End If
                        e.Graphics.DrawImage(New Bitmap(tmpImg(0)), 31 + Hosei + (43 - PicW / 2) + Hoko, 17 + (60 - PicH / 2), PicW, PicH)
                        If DrawPath(0, PrtPage) <> "" Then
                            Img.Dispose()
                            Img = New Bitmap(IO.Path.GetFullPath(DrawPath(0, PrtPage)))     ''イメージオブジェクトを生成
                            Ksyuk = Img.Width / Img.Height      ' 入力した写真の縦横比

                            If Ksyuk >= 3 / 4 Then
                                PicW = 86
                                PicH = 90 / Ksyuk
                            Else
                                PicW = 120 * Ksyuk * 0.955
                                PicH = 120
                            End If
                            e.Graphics.DrawImage(New Bitmap(Img), 31 + Hosei + (43 - PicW / 2) + Hoko, 17 + (60 - PicH / 2), PicW, PicH)
                        End If
                        Img.Dispose()
                    Else
                        If D_Blank = True Then
                            ' The blank text for the top slot goes to y 73, and for the lower slot
                            ' to y 218.
                            PrtString(e.Graphics, D_Yohaku, New Font(WFont, 12), Brushes.DimGray, 68 + Hosei + Hoko, 73)
                        End If
                    End If

                    If FilePath(1, PrtPage) <> "" Then
                        Hoko = 0
                        If PT_Change(1, PrtPage) = True Then Hoko = 62
                        Dim Img As New Bitmap(IO.Path.GetFullPath(FilePath(1, PrtPage)))     ''イメージオブジェクトを生成
                        tmpImg(1) = New Bitmap(Img, 400 * PrintImgQ, 400 * PrintImgQ / (Img.Width / Img.Height))

                        Select Case PhotoTurn(1, PrtPage)
                            Case 0
                                tmpImg(1).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select

                        Ksyuk = tmpImg(1).Width / tmpImg(1).Height      ' 入力した写真の縦横比

                        ' The lower slot uses the landscape fit, 120 wide at 4:3 or wider, and the
                        ' landscape centring.
                        If Ksyuk >= 1.33 Then
                            PicW = 120
                            PicH = 120 / Ksyuk * 0.955
                        Else
                            PicW = 90 * Ksyuk
                            PicH = 86
                        End If
                        e.Graphics.DrawImage(New Bitmap(tmpImg(1)), 15 + Hosei + (60 - PicW / 2) + Hoko, 178 + (43 - PicH / 2), PicW, PicH)
                        If DrawPath(1, PrtPage) <> "" Then
                            Img.Dispose()
                            Img = New Bitmap(IO.Path.GetFullPath(DrawPath(1, PrtPage)))     ''イメージオブジェクトを生成
                            Ksyuk = Img.Width / Img.Height      ' 入力した写真の縦横比

                            If Ksyuk >= 1.33 Then
                                PicW = 120
                                PicH = 120 / Ksyuk * 0.955
                            Else
                                PicW = 90 * Ksyuk
                                PicH = 86
                            End If
                            e.Graphics.DrawImage(New Bitmap(Img), 15 + Hosei + (60 - PicW / 2) + Hoko, 178 + (43 - PicH / 2), PicW, PicH)
                        End If

                        Img.Dispose()
                    Else
                        If D_Blank = True Then
                            PrtString(e.Graphics, D_Yohaku, New Font(WFont, 12), Brushes.DimGray, 68 + Hosei + Hoko, 218)
                        End If
                    End If


                    '1番写真番号の表示（ヨコ） 

                    Hoko = 0
                    ' The frame shift comes from PT_Change again here, whether or not a photo was
                    ' loaded.
                    If PT_Change(0, PrtPage) = True Then Hoko = 62
                    e.Graphics.DrawRectangle(cPen, 30 + Hosei + Hoko, 16, 88, 122)

                    If D_DateP = True Then
                        PTX = 92
                        ' The date anchors are y 130 for the portrait frame and y 257 for the
                        ' landscape frame.
                        PTY = 130

                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, PTY - 0.1)
                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, PTY - 0.1)
                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, PTY + 0.1)
                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, PTY + 0.1)
                        PrtString(e.Graphics, PhotoDate(0, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.White, PTX + Hosei + Hoko, PTY)
                    End If
                    '2番写真番号の表示（ヨコ） 

                    Hoko = 0
                    If PT_Change(1, PrtPage) = True Then Hoko = 62
                    e.Graphics.DrawRectangle(cPen, 14 + Hosei + Hoko, 177, 122, 88)

                    If D_DateP = True Then
                        PTX = 109
                        PTY = 257

                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, PTY - 0.1)
                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, PTY - 0.1)
                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX - 0.1 + Hosei + Hoko, PTY + 0.1)
                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.Black, PTX + 0.1 + Hosei + Hoko, PTY + 0.1)
                        PrtString(e.Graphics, PhotoDate(1, PrtPage), New Font("ＭＳ ゴシック", 12), Brushes.White, PTX + Hosei + Hoko, PTY)
                    End If

                    On Error GoTo L1
                    '黒板（ヨコ）
                    Hoko = 0
                    If PT_Change(0, PrtPage) = True Then Hoko = 124
                    If Mamezu(0, PrtPage) = 1 Then
                        ' The blackboard boxes sit at y 88 and y 233, each under its slot's ruled
                        ' area.
                        e.Graphics.DrawRectangle(cPen, 145 + Hosei - Hoko, 88, 46, 32)
                    End If

                    If MamePath(0, PrtPage) <> "" And Mamezu(0, PrtPage) = 1 Then
                        Dim Img As New Bitmap(IO.Path.GetFullPath(MamePath(0, PrtPage)))
                        tmpImg(0) = New Bitmap(Img, 320 * PrintImgQ, 320 * PrintImgQ / (Img.Width / Img.Height))
                        Img.Dispose()

                        Select Case MameTurn(0, PrtPage)
                            Case 0
                                tmpImg(0).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(0).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select

                        Ksyuk = tmpImg(0).Width / tmpImg(0).Height      ' 入力した写真の縦横比

                        If Ksyuk >= 1.33 Then
                            PicW = 44.5
                            PicH = 44.5 / Ksyuk * 0.93
                        Else
                            PicW = 31 * Ksyuk
                            PicH = 31
                        End If

                        e.Graphics.DrawImage(New Bitmap(tmpImg(0)), 146 + Hosei + (22 - PicW / 2) - Hoko, 88 + (16 - PicH / 2), PicW, PicH)
                    End If

                    Hoko = 0
                    If PT_Change(1, PrtPage) = True Then Hoko = 124
                    If Mamezu(1, PrtPage) = 1 Then
                        e.Graphics.DrawRectangle(cPen, 145 + Hosei - Hoko, 233, 46, 32)
                    End If

                    If MamePath(1, PrtPage) <> "" And Mamezu(1, PrtPage) = 1 Then
                        Dim Img As New Bitmap(IO.Path.GetFullPath(MamePath(1, PrtPage)))
                        tmpImg(1) = New Bitmap(Img, 320 * PrintImgQ, 320 * PrintImgQ / (Img.Width / Img.Height))
                        Img.Dispose()

                        Select Case MameTurn(1, PrtPage)
                            Case 0
                                tmpImg(1).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(1).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select

                        Ksyuk = tmpImg(1).Width / tmpImg(1).Height      ' 入力した写真の縦横比

                        If Ksyuk >= 1.33 Then
                            PicW = 44.5
                            PicH = 44.5 / Ksyuk * 0.93
                        Else
                            PicW = 31 * Ksyuk
                            PicH = 31
                        End If
                        e.Graphics.DrawImage(New Bitmap(tmpImg(1)), 146 + Hosei + (22 - PicW / 2) - Hoko, 233 + (16 - PicH / 2), PicW, PicH)
                    End If


                    '----------------------------------------------------------

                    PTY = 43            'ミリの基準点

                    ' Headings sit at y 43 and 188, and the separators at 44 and 189.
                    For i = 0 To 1
                        Hoko = 0
                        If PT_Change(i, PrtPage) = True Then Hoko = 124
                        SS = 138
                        WD_S = 0        '　文字行巾
                        RTxtWord.Rtf = TextTmp(8, i, PrtPage)      '書き込み定型文行の場所
                        For l = 0 To RTxtWord.TextLength
                            RTxtWord.SelectionStart = l ' カーソル位置
                            RTxtWord.SelectionLength = 1
                            LblText.Text = RTxtWord.SelectedText
                            LblText.Font = RTxtWord.SelectionFont
                            WD_S = WD_S + LblText.Width
                        Next
                        For l = 0 To RTxtWord.TextLength
                            RTxtWord.SelectionStart = l ' カーソル位置
                            RTxtWord.SelectionLength = 1
                            LblText.Text = RTxtWord.SelectedText
                            LblText.Font = RTxtWord.SelectionFont
                            PrtString(e.Graphics, LblText.Text, New Font(LblText.Font.Name, LblText.Font.Size - 1, LblText.Font.Style), _
                            New SolidBrush(RTxtWord.SelectionColor), SS + Hosei - Hoko, PTY - LblText.Height * 0.254)
                            SS = SS + LblText.Width * (59 / WD_S)
                        Next
                        PTY = PTY + 145           'ミリを書き込むポジション

                        '区切り線のヨコ

                        WFont = D_TitleF

                        If D_TextLine = 0 Then
                            cPen.Color = Color.White
                        Else
                            cPen.Color = Color.Black
                        End If
                        cPen.Width = D_TextLine * 0.2

                        Select Case D_TextStyle
                            Case 1
                                cPen.DashStyle = Drawing2D.DashStyle.Solid
                            Case 2
                                cPen.DashStyle = Drawing2D.DashStyle.Dot
                            Case 3
                                cPen.DashStyle = Drawing2D.DashStyle.Dash
                            Case 4
                                cPen.DashStyle = Drawing2D.DashStyle.DashDot
                        End Select
                        e.Graphics.DrawLine(cPen, 139 + Hosei - Hoko, 44 + 145 * i, 198 + Hosei - Hoko, 44 + 145 * i)

                    Next

                    '工事名の表示　-------------------------------------------------------


                    WFont = D_TextF
                    ' The limits are 111 and 256, so eight lines run from 55 to 111 and from 200
                    ' to 256.
                    WT_N = 111
                    For k = 0 To 1
                        Hoko = 0
                        If PT_Change(k, PrtPage) = True Then Hoko = 124

                        WD_N = 0
                        If Mamezu(k, PrtPage) = 1 Then
                            WT_N = WT_N - 19
                        End If
                        For i = 55 + 145 * k - Mamezu(k, PrtPage) * 5 + (8 - TextLine(k, PrtPage)) To (WT_N - Mamezu(k, PrtPage) * 5) Step (WT_N - (57 + 145 * k) - (8 - TextLine(k, PrtPage))) / (TextLine(k, PrtPage) - 1)
                            e.Graphics.DrawLine(cPen, 139 + Hosei - Hoko, i, 198 + Hosei - Hoko, i)
                            SS = 138
                            WD_S = 0        '　文字行巾

                            RTxtWord.Rtf = TextTmp(WD_N, k, PrtPage)      '書き込み定型文行の場所
                            For WC = 0 To RTxtWord.TextLength
                                RTxtWord.SelectionStart = WC ' カーソル位置
                                RTxtWord.SelectionLength = 1
                                LblText.Text = RTxtWord.SelectedText
                                LblText.Font = RTxtWord.SelectionFont
                                WD_S = WD_S + LblText.Width
                            Next

                            For WC = 0 To RTxtWord.TextLength
                                RTxtWord.SelectionStart = WC ' カーソル位置
                                RTxtWord.SelectionLength = 1
                                LblText.Text = RTxtWord.SelectedText
                                LblText.Font = RTxtWord.SelectionFont
                                PrtString(e.Graphics, LblText.Text, New Font(LblText.Font.Name, LblText.Font.Size - 1, LblText.Font.Style), _
                                New SolidBrush(RTxtWord.SelectionColor), SS + Hosei - Hoko, i - LblText.Height * 0.254)
                                SS = SS + LblText.Width * (59 / WD_S)
                            Next

                            WD_N = WD_N + 1
                        Next
                        WT_N = 111 + ((k + 1) * 145)


                    Next
            End Select

            ' Releases the working bitmaps once the sheet's images are drawn, whether they are
            ' placeholders or loaded copies.
            For i = 0 To 2
                tmpImg(i).Dispose()
            Next

            ' When DEMO is set, the assembly name and the 体験版 label are printed in grey at y 277,
            ' shifted with Hosei.
            If DEMO Then
                PrtString(e.Graphics, Reflection.Assembly.GetExecutingAssembly().GetName.Name & " 体験版", New Font("ＭＳ ゴシック", 12), Brushes.Gray, 15 + Hosei, 277)
            End If

            ' The page number prints as "- n -" with n = D_CountStart + PrtPage − 1, so
            ' D_CountStart 5 on page 1 prints "- 5 -". It uses PageX instead of Hosei.
            If D_PagePrint Then
                WFont = D_TextF

                '左綴じの場合１７７mm * 2 ふえるため
                If RyoumenH Mod 2 = 1 Then
                    ' On odd RyoumenH, duplex moves the number to x 186 − 179 = 7, and A3 moves it
                    ' to 186 + 29 = 215 on the right half. A3 wins when both hold, and otherwise
                    ' it stays at 186.
                    If Ryomen Then
                        PageX = -179
                    End If
                    If D_PrintSize = "A3" Then
                        PageX = 29
                    End If
                End If

                PrtString(e.Graphics, "- " & CStr(D_CountStart + PrtPage - 1) & " -", New Font(WFont, 10), Brushes.Black, 186 + PageX, 277)
            End If

            ' Even passes zero Hosei, so Next moves it to exactly 210. Odd passes keep their
            ' margin, and Next adds the step on top of it.
            If RyoumenH Mod 2 = 1 Then
            Else
                Hosei = 0
            End If

            ' A3 advances PrtPage and RyoumenH and stays in the loop for the right half. At the
            ' last page it returns without HasMorePages, which ends the job.
            If PrtPage < LastPrtPage And D_PrintSize = "A3" Then
                PrtPage = PrtPage + 1
                RyoumenH = RyoumenH + 1
            Else
                ' Other sizes draw one sheet per event: they advance once and leave the loop.
                If D_PrintSize <> "A3" Then
                    PrtPage = PrtPage + 1
                    RyoumenH = RyoumenH + 1
                    Exit For
                Else
                    Exit Sub
                End If

            End If

        Next

        ' Undoes the last advance so that the test below compares the page just drawn with
        ' LastPrtPage, for both A3 and single sheets.
        PrtPage = PrtPage - 1

        ' If a page remains, PrtPage moves to it and its content is checked the same way as at the
        ' top. A blank last page is dropped rather than requested.
        If PrtPage < LastPrtPage Then
            PrtPage = PrtPage + 1
            STR_B = FilePath(1, PrtPage) & FilePath(2, PrtPage) & FilePath(0, PrtPage)

            For l = 0 To 2
                RTxtWord.Rtf = TextData(l, PrtPage)
                STR_B = STR_B & RTxtWord.Text
                RTxtWord.Rtf = PhotoTitle(l, PrtPage)
                STR_B = STR_B & RTxtWord.Text
            Next
            If STR_B = "" And PrtPage = LastPrtPage Then Exit Sub

            ' Requests another PrintPage event, which will draw PrtPage.
            e.HasMorePages = True
        End If

        ' Keeps normal flow out of the L1 handler below.
        Exit Sub

L1:
        ' Any runtime error after an On Error GoTo L1 continues at the statement after the one
        ' that failed. An unreadable image file therefore does not abort the page. The three
        ' working bitmaps are disposed first, so the statements that would draw the missing image
        ' fail the same way and its frame stays empty instead of showing a slot's earlier bitmap.
        For Each Bmp As Bitmap In tmpImg
            Bmp.Dispose()
        Next
        Resume Next
    End Sub

    ' 印刷の文字は輪郭(パス)にして塗る。Mono の libgdiplus は DrawString の位置に PageUnit(ミリ)を
    ' 掛けず装置単位のまま描くので、線や写真と同じ変換を通るパスで描く
    Private Sub PrtString(ByVal g As Graphics, ByVal s As String, ByVal f As Font, ByVal b As Brush, ByVal x As Single, ByVal y As Single)
        Using gp As New Drawing2D.GraphicsPath
            ' AddString takes the em size in world units, so points become millimetres. 12 pt ×
            ' 25.4 / 72 ≈ 4.23 mm, and the 10 pt page number ≈ 3.53 mm. The point given is the top
            ' left of the layout box.
            gp.AddString(s, f.FontFamily, f.Style, f.SizeInPoints * 25.4F / 72, New PointF(x, y), StringFormat.GenericDefault)
            ' The glyphs are filled, not stroked, in the brush's colour. The white copy of a date
            ' lands on top of its black copies only because it is drawn last.
            g.FillPath(b, gp)
        End Using
    End Sub
#End Region
End Class
