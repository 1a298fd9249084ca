' Prints index sheets that shrink up to six report pages each into small cells, three across and
' two down. Each cell holds that page's photo frames, any overlay drawings, captions and page
' number. The PrintPage handler reads per-page arrays indexed by PrtPage (image paths, rotation,
' layout code and RTF texts) and advances PrtPage itself. PrtPage must therefore hold the first
' page before printing starts, and it carries over between calls. Each call fills cells until
' LastPrtPage is drawn or six cells are used. It asks for another sheet unless the next page is
' both empty and MaxPage.
Imports System.Drawing.Printing

Partial Public Class FrmMain
    Inherits Form

    ''' <summary>インデックスページを印刷する</summary>
    Private Sub PrtIndexPage_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrtIndexPage.PrintPage

        ' Collects every path and plain text of the current page, so that emptiness can be tested
        ' by a single comparison with "".
        Dim sFirstStr As String
        ' iLateral and iVertical are the top-left corner of the current cell, and iIdxPosY is the
        ' top of the frame being drawn inside it.
        Dim iImgNo As Short, iLateral As Short, iCount As Short, iVertical As Short, iIdxPosY As Short
        ' Single keeps fractions of a millimetre in the fitted image sizes and centring offsets.
        Dim sImgFlName As String, iImgWidth As Single, iImgHeight As Single, iImgWidRate As Single

        ' Every coordinate and size below is in millimetres, so a 52 by 38 rectangle is 52 mm wide
        ' and 38 mm high.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        ' One 0.2 mm pen serves every frame outline and rule on the sheet.
        Dim Pn1 As New Pen(Color.Black, 0.2)

        ' The first cell sits 23 mm from the left and 5 mm from the top; the column control at the
        ' end of the loop moves this origin.
        iLateral = 23 : iVertical = 5

        ' D_TitleF is passed as the font family for every string printed on the sheet.
        Dim sFt As String = D_TitleF
        ' Six passes, one per cell: three columns in each of two rows.
        For iCount = 0 To 5
            ' The order of the concatenated paths does not matter, because the result is only
            ' compared with "".
            sFirstStr = FilePath(1, PrtPage) & FilePath(2, PrtPage) & FilePath(0, PrtPage)

            For iImgNo = 0 To 2
                ' Assigning RTF to the rich text box and reading back Text strips the formatting,
                ' leaving plain characters for the emptiness test.
                RTxtWord.Rtf = TextData(iImgNo, PrtPage)
                sFirstStr = sFirstStr & RTxtWord.Text
                RTxtWord.Rtf = PhotoTitle(iImgNo, PrtPage)
                sFirstStr = sFirstStr & RTxtWord.Text
            Next

            ' An empty page that is also MaxPage ends the job, because returning without setting
            ' HasMorePages stops printing. Empty pages before MaxPage still get their bare frames
            ' drawn.
            If sFirstStr = "" And PrtPage = MaxPage Then Return
            ''------------------------------------------------------------------------------
            ''│項目　：1page１項目無しの時の座標変換（インデックスページ）
            ''------------------------------------------------------------------------------
            Select Case PageLayout(PrtPage)
                ' Layout 0 stacks three landscape frames for slots 0, 1 and 2. Layout values other
                ' than 0 to 3 draw nothing, yet the cell is still used up and PrtPage still
                ' advances.
                Case 0
                    ' Short rule 7 mm to the left of the cell with the page number under it; the
                    ' other layouts draw this rule 14 mm long.
                    e.Graphics.DrawLine(Pn1, iLateral - 7, iVertical, iLateral, iVertical)
                    If D_PagePrint Then   'ページ数印刷
                        ' & binds looser than +, so the sum is computed first: with D_CountStart 1
                        ' and PrtPage 3 the label reads "P.3".
                        PrtString(e.Graphics, "P." & D_CountStart + PrtPage - 1, New Font(sFt, 7), Brushes.Black, iLateral - 7, iVertical + 1)
                    End If
                    iImgNo = 0

                    ' Step 46 yields offsets 0, 46 and 92, exactly three frames matching iImgNo 0,
                    ' 1 and 2.
                    For iIdxPosY = iVertical To iVertical + 92 Step 46
                        ' The frame is 52 wide and 38 high. Caption text starts at +39 and the
                        ' rule at +42 underlines it.
                        e.Graphics.DrawRectangle(Pn1, iLateral, iIdxPosY, 52, 38)
                        e.Graphics.DrawLine(Pn1, iLateral, iIdxPosY + 42, iLateral + 52, iIdxPosY + 42)
                        ' From here, any runtime error, such as a missing or unreadable image
                        ' file, jumps to Cont_Lab. Its Resume Next continues with the following
                        ' statement, so one bad slot does not abort the sheet.
                        On Error GoTo Cont_Lab
                        ' A non-empty path draws the photo; an empty one is treated as a blank
                        ' slot.
                        If FilePath(iImgNo, PrtPage) <> "" Then
                            Dim ImgLoad As Bitmap
                            ImgLoad = New Bitmap(IO.Path.GetFullPath(FilePath(iImgNo, PrtPage)))
                            ' Makes a resized copy 200*PrintImgQ pixels wide with its height set
                            ' by the aspect ratio: PrintImgQ 2 and a 4000x3000 photo give 400x300.
                            ' Resizing happens before rotation.
                            tmpImg(iImgNo) = New Bitmap(ImgLoad, 200 * PrintImgQ, 200 * PrintImgQ / (ImgLoad.Width / ImgLoad.Height))
                            ' PhotoTurn 0 to 3 selects 0, 90, 180 or 270 degrees clockwise; any
                            ' other value leaves the copy as loaded.
                            Select Case PhotoTurn(iImgNo, PrtPage)
                                Case 0  '             'x回転の取得だぞよ
                                    tmpImg(iImgNo).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                Case 1
                                    tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                Case 2
                                    tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                Case 3
                                    tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate270FlipNone)
                            End Select

                            ' The ratio is taken after rotation, so a 90 or 270 degree turn of a
                            ' 400x300 copy gives 300/400 = 0.75.
                            iImgWidRate = tmpImg(iImgNo).Width / tmpImg(iImgNo).Height
                            ' Landscape fit: a ratio of 1.33 or more fixes the width at 50 (1.5
                            ' gives height 50/1.5*0.955 ≈ 31.8), and anything narrower fixes the
                            ' height at 36 (0.75 gives width 27).
                            If iImgWidRate >= (1.33) Then   '横
                                iImgWidth = (50)
                                iImgHeight = ((50) / iImgWidRate * 0.955)
                            Else                            '縦
                                iImgWidth = (36) * iImgWidRate
                                iImgHeight = (36)
                            End If

                            ' The drawing area is centred at iLateral+26, iIdxPosY+19. Subtracting
                            ' half the fitted size centres the image, so 27x36 starts at
                            ' iLateral+12.5, iIdxPosY+1. A new Bitmap copy of tmpImg is what gets
                            ' drawn.
                            e.Graphics.DrawImage(New Bitmap(tmpImg(iImgNo)), iLateral + 1 + ((25) - iImgWidth / 2), iIdxPosY + 1 + ((18) - iImgHeight / 2), iImgWidth, iImgHeight)
                            ' The overlay is drawn over the photo in the same area, fitted by its
                            ' own ratio.
                            If DrawPath(iImgNo, PrtPage) <> "" Then
                                ImgLoad = New Bitmap(IO.Path.GetFullPath(DrawPath(iImgNo, PrtPage)))
                                ' The overlay ratio comes from the unrotated file, because
                                ' PhotoTurn is never applied to it.
                                iImgWidRate = ImgLoad.Width / ImgLoad.Height

                                If iImgWidRate >= (1.33) Then   '横
                                    iImgWidth = (50)
                                    iImgHeight = ((50) / iImgWidRate * 0.955)
                                Else                            '縦
                                    iImgWidth = (36) * iImgWidRate
                                    iImgHeight = (36)
                                End If
                                e.Graphics.DrawImage(New Bitmap(ImgLoad), iLateral + 1 + ((25) - iImgWidth / 2), iIdxPosY + 1 + ((18) - iImgHeight / 2), iImgWidth, iImgHeight)

                            End If
                            ImgLoad.Dispose()
                        Else
                            ' With no photo, D_Yohaku is printed in grey near the middle of the
                            ' frame when D_Blank is set; otherwise the frame stays empty.
                            If D_Blank = True Then 'x空白セルの印刷
                                PrtString(e.Graphics, D_Yohaku, New Font(sFt, 8), Brushes.DimGray, iLateral + 23, iIdxPosY + 18)
                            End If
                        End If
                        ' The caption is the plain text of this slot's TextTmp entry, printed from
                        ' the cell's left edge just under the frame.
                        RTxtWord.Rtf = TextTmp(8, iImgNo, PrtPage)
                        PrtString(e.Graphics, RTxtWord.Text, New Font(sFt, 8), Brushes.Black, iLateral, iIdxPosY + 39)
                        ' Keeps the slot index in step with the frame position, so the third frame
                        ' reads slot 2.
                        iImgNo += 1
                    Next


                ' Layout 1 holds two portrait frames for slots 0 and 1. They are inset 7 mm so the
                ' 38 mm frame is centred within the 52 mm cell width.
                Case 1
                    e.Graphics.DrawLine(Pn1, iLateral - 7, iVertical, iLateral + 7, iVertical)
                    If D_PagePrint Then
                        PrtString(e.Graphics, "P." & D_CountStart + PrtPage - 1, New Font(sFt, 7), Brushes.Black, iLateral - 7, iVertical + 1)
                    End If
                    iImgNo = 0
                    ' Step 78 gives offsets 0 and 78 only, so exactly two frames.
                    For iIdxPosY = iVertical To iVertical + 78 Step 78
                        e.Graphics.DrawRectangle(Pn1, iLateral + 7, iIdxPosY, 38, 52)
                        ' The caption rule still spans the full 52 mm cell width, four millimetres
                        ' below the 52 mm high frame.
                        e.Graphics.DrawLine(Pn1, iLateral, iIdxPosY + 56, iLateral + 52, iIdxPosY + 56)
                        'x写真枠の描画
                        On Error GoTo Cont_Lab
                        If FilePath(iImgNo, PrtPage) <> "" Then
                            Dim ImgLoad As Bitmap
                            ImgLoad = New Bitmap(IO.Path.GetFullPath(FilePath(iImgNo, PrtPage)))
                            tmpImg(iImgNo) = New Bitmap(ImgLoad, 200 * PrintImgQ, 200 * PrintImgQ / (ImgLoad.Width / ImgLoad.Height))
                            Select Case PhotoTurn(iImgNo, PrtPage)
                                Case 0
                                    tmpImg(iImgNo).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                Case 1
                                    tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                Case 2
                                    tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                Case 3
                                    tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate270FlipNone)
                            End Select
                            iImgWidRate = tmpImg(iImgNo).Width / tmpImg(iImgNo).Height
                            ' Portrait fit: a ratio of 0.75 or more fixes the width at 36 (1.0
                            ' gives height 36/1/0.96 = 37.5), and anything narrower fixes the
                            ' height at 50 (0.5 gives width 24). At exactly 0.75 both branches
                            ' give 36x50.
                            If iImgWidRate >= (0.75) Then   '横
                                iImgWidth = 36
                                iImgHeight = ((36) / iImgWidRate / 0.96)
                            Else                            '縦
                                iImgWidth = ((50) * iImgWidRate * 0.96)
                                iImgHeight = (50)
                            End If

                            ' The portrait area is centred at iLateral+26, iIdxPosY+26, so a
                            ' 36x37.5 image starts at iLateral+8, iIdxPosY+7.25.
                            e.Graphics.DrawImage(New Bitmap(tmpImg(iImgNo)), iLateral + 8 + ((18) - iImgWidth / 2), iIdxPosY + 1 + ((25) - iImgHeight / 2), iImgWidth, iImgHeight)
                            If DrawPath(iImgNo, PrtPage) <> "" Then
                                ImgLoad = New Bitmap(IO.Path.GetFullPath(DrawPath(iImgNo, PrtPage)))
                                iImgWidRate = ImgLoad.Width / ImgLoad.Height


                                If iImgWidRate >= (0.75) Then   '横
                                    iImgWidth = 36
                                    iImgHeight = ((36) / iImgWidRate / 0.96)
                                Else                            '縦
                                    iImgWidth = ((50) * iImgWidRate * 0.96)
                                    iImgHeight = (50)
                                End If

                                e.Graphics.DrawImage(New Bitmap(ImgLoad), iLateral + 8 + ((18) - iImgWidth / 2), iIdxPosY + 1 + ((25) - iImgHeight / 2), iImgWidth, iImgHeight)
                            End If
                            ImgLoad.Dispose()
                        Else
                            If D_Blank = True Then 'x空白セルの印刷
                                ' The blank text is offset further right and down than in
                                ' landscape frames to suit the taller portrait frame.
                                PrtString(e.Graphics, D_Yohaku, New Font(sFt, 8), Brushes.DimGray, iLateral + 25, iIdxPosY + 23)
                            End If
                        End If
                        ' Caption text at +53 and rule at +56 follow the 52 mm frame height, as
                        ' +39 and +42 do for landscape frames.
                        RTxtWord.Rtf = TextTmp(8, iImgNo, PrtPage)
                        PrtString(e.Graphics, RTxtWord.Text, New Font(sFt, 8), Brushes.Black, iLateral, iIdxPosY + 53)
                        iImgNo += 1
                    Next


                ' Layout 2 puts a landscape frame for slot 0 on top and a portrait frame for slot
                ' 1 below, each fitted exactly as in layouts 0 and 1.
                Case 2
                    e.Graphics.DrawLine(Pn1, iLateral - 7, iVertical, iLateral + 7, iVertical)
                    If D_PagePrint Then   'ページ数印刷
                        PrtString(e.Graphics, "P." & D_CountStart + PrtPage - 1, New Font(sFt, 7), Brushes.Black, iLateral - 7, iVertical + 1)
                    End If
                    iImgNo = 0
                    ' Written out without a loop because the two frames differ in shape, offsets
                    ' and fitting rules.
                    iIdxPosY = iVertical
                    e.Graphics.DrawRectangle(Pn1, iLateral, iIdxPosY, 52, 38)
                    e.Graphics.DrawLine(Pn1, iLateral, iIdxPosY + 42, iLateral + 52, iIdxPosY + 42)
                    On Error GoTo Cont_Lab
                    If FilePath(iImgNo, PrtPage) <> "" Then
                        Dim ImgLoad As Bitmap
                        ImgLoad = New Bitmap(IO.Path.GetFullPath(FilePath(iImgNo, PrtPage)))
                        tmpImg(iImgNo) = New Bitmap(ImgLoad, 200 * PrintImgQ, 200 * PrintImgQ / (ImgLoad.Width / ImgLoad.Height))
                        Select Case PhotoTurn(iImgNo, PrtPage)
                            Case 0  '             'x回転の取得だぞよ
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select
                        iImgWidRate = tmpImg(iImgNo).Width / tmpImg(iImgNo).Height
                        If iImgWidRate >= (1.33) Then   '横
                            iImgWidth = (50)
                            iImgHeight = ((50) / iImgWidRate * 0.955)
                        Else                            '縦
                            iImgWidth = (36) * iImgWidRate
                            iImgHeight = (36)
                        End If

                        e.Graphics.DrawImage(New Bitmap(tmpImg(iImgNo)), iLateral + 1 + ((25) - iImgWidth / 2), iIdxPosY + 1 + ((18) - iImgHeight / 2), iImgWidth, iImgHeight)
                        If DrawPath(iImgNo, PrtPage) <> "" Then
                            ImgLoad = New Bitmap(IO.Path.GetFullPath(DrawPath(iImgNo, PrtPage)))
                            iImgWidRate = ImgLoad.Width / ImgLoad.Height

                            If iImgWidRate >= (1.33) Then   '横
                                iImgWidth = (50)
                                iImgHeight = ((50) / iImgWidRate * 0.955)
                            Else                            '縦
                                iImgWidth = (36) * iImgWidRate
                                iImgHeight = (36)
                            End If
                            e.Graphics.DrawImage(New Bitmap(ImgLoad), iLateral + 1 + ((25) - iImgWidth / 2), iIdxPosY + 1 + ((18) - iImgHeight / 2), iImgWidth, iImgHeight)
                        End If
                        ImgLoad.Dispose()
                    Else
                        If D_Blank = True Then 'x空白セルの印刷
                            PrtString(e.Graphics, D_Yohaku, New Font(sFt, 8), Brushes.DimGray, iLateral + 23, iIdxPosY + 18)
                        End If
                    End If

                    RTxtWord.Rtf = TextTmp(8, iImgNo, PrtPage)
                    PrtString(e.Graphics, RTxtWord.Text, New Font(sFt, 8), Brushes.Black, iLateral, iIdxPosY + 39)
                    ' The second slot sits 78 mm lower, the same pitch as layout 1's portrait
                    ' frames.
                    iImgNo = 1
                    iIdxPosY += 78
                    e.Graphics.DrawRectangle(Pn1, iLateral + 7, iIdxPosY, 38, 52)
                    e.Graphics.DrawLine(Pn1, iLateral, iIdxPosY + 56, iLateral + 52, iIdxPosY + 56)
                    'x写真枠の描画
                    On Error GoTo Cont_Lab
                    If FilePath(iImgNo, PrtPage) <> "" Then
                        Dim ImgLoad As Bitmap
                        ImgLoad = New Bitmap(IO.Path.GetFullPath(FilePath(iImgNo, PrtPage)))
                        tmpImg(iImgNo) = New Bitmap(ImgLoad, 200 * PrintImgQ, 200 * PrintImgQ / (ImgLoad.Width / ImgLoad.Height))
                        Select Case PhotoTurn(iImgNo, PrtPage)
                            Case 0
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select
                        iImgWidRate = tmpImg(iImgNo).Width / tmpImg(iImgNo).Height
                        If iImgWidRate >= (0.75) Then   '横
                            iImgWidth = 36
                            iImgHeight = ((36) / iImgWidRate / 0.96)
                        Else                            '縦
                            iImgWidth = ((50) * iImgWidRate * 0.96)
                            iImgHeight = (50)
                        End If

                        e.Graphics.DrawImage(New Bitmap(tmpImg(iImgNo)), iLateral + 8 + ((18) - iImgWidth / 2), iIdxPosY + 1 + ((25) - iImgHeight / 2), iImgWidth, iImgHeight)
                        If DrawPath(iImgNo, PrtPage) <> "" Then
                            ImgLoad = New Bitmap(IO.Path.GetFullPath(DrawPath(iImgNo, PrtPage)))
                            iImgWidRate = ImgLoad.Width / ImgLoad.Height


                            If iImgWidRate >= (0.75) Then   '横
                                iImgWidth = 36
                                iImgHeight = ((36) / iImgWidRate / 0.96)
                            Else                            '縦
                                iImgWidth = ((50) * iImgWidRate * 0.96)
                                iImgHeight = (50)
                            End If

                            e.Graphics.DrawImage(New Bitmap(ImgLoad), iLateral + 8 + ((18) - iImgWidth / 2), iIdxPosY + 1 + ((25) - iImgHeight / 2), iImgWidth, iImgHeight)
                        End If
                        ImgLoad.Dispose()
                    Else
                        If D_Blank = True Then 'x空白セルの印刷
                            PrtString(e.Graphics, D_Yohaku, New Font(sFt, 8), Brushes.DimGray, iLateral + 25, iIdxPosY + 23)
                        End If
                    End If
                    RTxtWord.Rtf = TextTmp(8, iImgNo, PrtPage)
                    PrtString(e.Graphics, RTxtWord.Text, New Font(sFt, 8), Brushes.Black, iLateral, iIdxPosY + 53)

                ' Layout 3 puts a portrait frame for slot 0 on top and a landscape frame for slot
                ' 1 below.
                Case 3
                    e.Graphics.DrawLine(Pn1, iLateral - 7, iVertical, iLateral + 7, iVertical)
                    If D_PagePrint Then   'ページ数印刷
                        PrtString(e.Graphics, "P." & D_CountStart + PrtPage - 1, New Font(sFt, 7), Brushes.Black, iLateral - 7, iVertical + 1)
                    End If
                    iImgNo = 0
                    iIdxPosY = iVertical
                    e.Graphics.DrawRectangle(Pn1, iLateral + 7, iIdxPosY, 38, 52)
                    e.Graphics.DrawLine(Pn1, iLateral, iIdxPosY + 56, iLateral + 52, iIdxPosY + 56)
                    'x写真枠の描画
                    On Error GoTo Cont_Lab
                    If FilePath(iImgNo, PrtPage) <> "" Then
                        Dim ImgLoad As Bitmap
                        ImgLoad = New Bitmap(IO.Path.GetFullPath(FilePath(iImgNo, PrtPage)))
                        tmpImg(iImgNo) = New Bitmap(ImgLoad, 200 * PrintImgQ, 200 * PrintImgQ / (ImgLoad.Width / ImgLoad.Height))
                        Select Case PhotoTurn(iImgNo, PrtPage)
                            Case 0
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select
                        iImgWidRate = tmpImg(iImgNo).Width / tmpImg(iImgNo).Height
                        If iImgWidRate >= (0.75) Then   '横
                            iImgWidth = 36
                            iImgHeight = ((36) / iImgWidRate / 0.96)
                        Else                            '縦
                            iImgWidth = ((50) * iImgWidRate * 0.96)
                            iImgHeight = (50)
                        End If

                        e.Graphics.DrawImage(New Bitmap(tmpImg(iImgNo)), iLateral + 8 + ((18) - iImgWidth / 2), iIdxPosY + 1 + ((25) - iImgHeight / 2), iImgWidth, iImgHeight)
                        If DrawPath(iImgNo, PrtPage) <> "" Then
                            ImgLoad = New Bitmap(IO.Path.GetFullPath(DrawPath(iImgNo, PrtPage)))
                            iImgWidRate = ImgLoad.Width / ImgLoad.Height


                            If iImgWidRate >= (0.75) Then   '横
                                iImgWidth = 36
                                iImgHeight = ((36) / iImgWidRate / 0.96)
                            Else                            '縦
                                iImgWidth = ((50) * iImgWidRate * 0.96)
                                iImgHeight = (50)
                            End If

                            e.Graphics.DrawImage(New Bitmap(ImgLoad), iLateral + 8 + ((18) - iImgWidth / 2), iIdxPosY + 1 + ((25) - iImgHeight / 2), iImgWidth, iImgHeight)

                        End If
                        ImgLoad.Dispose()
                    Else
                        If D_Blank = True Then 'x空白セルの印刷
                            PrtString(e.Graphics, D_Yohaku, New Font(sFt, 8), Brushes.DimGray, iLateral + 25, iIdxPosY + 23)
                        End If
                    End If
                    RTxtWord.Rtf = TextTmp(8, iImgNo, PrtPage)
                    PrtString(e.Graphics, RTxtWord.Text, New Font(sFt, 8), Brushes.Black, iLateral, iIdxPosY + 53)
                    iImgNo = 1
                    ' 92 mm places the landscape frame exactly where layout 0 draws its third
                    ' frame.
                    iIdxPosY += 92
                    e.Graphics.DrawRectangle(Pn1, iLateral, iIdxPosY, 52, 38)
                    e.Graphics.DrawLine(Pn1, iLateral, iIdxPosY + 42, iLateral + 52, iIdxPosY + 42)
                    'x写真枠の描画
                    On Error GoTo Cont_Lab
                    If FilePath(iImgNo, PrtPage) <> "" Then
                        Dim ImgLoad As Bitmap
                        ImgLoad = New Bitmap(IO.Path.GetFullPath(FilePath(iImgNo, PrtPage)))
                        tmpImg(iImgNo) = New Bitmap(ImgLoad, 200 * PrintImgQ, 200 * PrintImgQ / (ImgLoad.Width / ImgLoad.Height))
                        Select Case PhotoTurn(iImgNo, PrtPage)
                            Case 0
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                            Case 1
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate90FlipNone)
                            Case 2
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate180FlipNone)
                            Case 3
                                tmpImg(iImgNo).RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End Select
                        iImgWidRate = tmpImg(iImgNo).Width / tmpImg(iImgNo).Height
                        If iImgWidRate >= (1.33) Then   '横
                            iImgWidth = (50)
                            iImgHeight = ((50) / iImgWidRate * 0.955)
                        Else                            '縦
                            iImgWidth = (36) * iImgWidRate
                            iImgHeight = (36)
                        End If

                        e.Graphics.DrawImage(New Bitmap(tmpImg(iImgNo)), iLateral + 1 + ((25) - iImgWidth / 2), iIdxPosY + 1 + ((18) - iImgHeight / 2), iImgWidth, iImgHeight)
                        If DrawPath(iImgNo, PrtPage) <> "" Then
                            ImgLoad = New Bitmap(IO.Path.GetFullPath(DrawPath(iImgNo, PrtPage)))
                            iImgWidRate = ImgLoad.Width / ImgLoad.Height

                            If iImgWidRate >= (1.33) Then   '横
                                iImgWidth = (50)
                                iImgHeight = ((50) / iImgWidRate * 0.955)
                            Else                            '縦
                                iImgWidth = (36) * iImgWidRate
                                iImgHeight = (36)
                            End If
                            e.Graphics.DrawImage(New Bitmap(ImgLoad), iLateral + 1 + ((25) - iImgWidth / 2), iIdxPosY + 1 + ((18) - iImgHeight / 2), iImgWidth, iImgHeight)
                        End If
                        ImgLoad.Dispose()
                    Else
                        If D_Blank = True Then 'x空白セルの印刷
                            PrtString(e.Graphics, D_Yohaku, New Font(sFt, 8), Brushes.DimGray, iLateral + 23, iIdxPosY + 18)
                        End If
                    End If
                    RTxtWord.Rtf = TextTmp(8, iImgNo, PrtPage)
                    PrtString(e.Graphics, RTxtWord.Text, New Font(sFt, 8), Brushes.Black, iLateral, iIdxPosY + 39)
            End Select
            ' Reaching LastPrtPage ends the job at once, even when cells remain free on the sheet,
            ' because HasMorePages is left False.
            If PrtPage = LastPrtPage Then Return
            ' PrtPage is shared state, so this increment moves both the next cell and the next
            ' PrintPage call forward.
            PrtPage += 1
            'x07/23 1:14追加の列制御
            If iLateral = 147 And iVertical = 5 Then
                ' After the third top-row column (x 23, 85, 147), the origin wraps to the bottom
                ' row 145 mm down.
                iLateral = 23 : iVertical = 145
            Else
                ' Columns are 62 mm apart, a 52 mm cell plus a gap. After the sixth cell iLateral
                ' reaches 209, but the loop ends there.
                iLateral += 62
            End If


        Next

        ' Repeats the emptiness test for the page the next call will start with.
        sFirstStr = FilePath(1, PrtPage) & FilePath(2, PrtPage) & FilePath(0, PrtPage)

        For iImgNo = 0 To 2
            RTxtWord.Rtf = TextData(iImgNo, PrtPage)
            sFirstStr = sFirstStr & RTxtWord.Text
            RTxtWord.Rtf = PhotoTitle(iImgNo, PrtPage)
            sFirstStr = sFirstStr & RTxtWord.Text
        Next
        ' An empty MaxPage next means no further sheet is requested.
        If sFirstStr = "" And PrtPage = MaxPage Then Return

        ' Asks the print engine to call this handler again. Its locals start fresh, so the next
        ' sheet begins at the top-left cell with the advanced PrtPage.
        e.HasMorePages = True

        ' Stops normal flow from falling through into the error label.
        Exit Sub
Cont_Lab:
        ' Continues after the failing statement. On Error stays in force, so later failures in the
        ' handler are skipped the same way.
        Resume Next
    End Sub

End Class
