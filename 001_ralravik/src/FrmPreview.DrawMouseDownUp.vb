' Handles the mouse on the preview form's drawing surface: panning a zoomed photo, picking
' colours, and drawing lines, rectangles, ellipses, arrows, filled shapes, text and trim areas
' onto the bitmap, plus one zoom-out step. MouseDown converts the press to bitmap coordinates in
' DPnt1 and DPnt2, usually snapshots the image into ImgDraw.BackgroundImage, and raises bflag.
' MouseUp acts only while bflag is set: it restores the snapshot, draws the final shape, and
' closes the form with DrawReset and DrawBNo set. ButtonNo selects the tool, ViewZ the zoom level,
' and Pnt3 carries the panel's scroll position between zoom and pan steps.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports ralravik.MdlMain

Partial Public Class FrmPreview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Screen-space points of a pan drag: Pnt is the press point and Pnt2 starts equal to it.
    ''' MouseUp compares the two to get the drag's direction and distance.
    ''' </summary>
    Dim Pnt As Point, Pnt2 As Point
    ''' <summary>
    ''' Set by MouseDown when a press starts something MouseUp must finish: a pan, a shape drag or a
    ''' text reposition. While it is False, MouseUp ignores the release.
    ''' </summary>
    Dim bflag As Boolean

    '描画用----------------------------------------
    Dim Tflag As Boolean
    ''' <summary>
    ''' Start and end of the shape in bitmap pixels, after undoing the zoom and applying PlusX and
    ''' DrawFit.
    ''' </summary>
    Dim DPnt1 As Point, DPnt2 As Point
    ''' <summary>
    ''' Graphics used for the final stroke. G in the text case is this same field, because Visual
    ''' Basic identifiers are case-insensitive.
    ''' </summary>
    Dim g As Graphics
    ''' <summary>
    ''' True during a pan drag, whether from the pan tool or a Ctrl-held press. It blocks
    ''' right-click actions and sends MouseUp to the scroll update.
    ''' </summary>
    Dim Space As Boolean

    '----------------------------------------------

    Private Sub Small()

        ' Zooms out one step; level 1 is the floor.
        If ViewZ = 1 Then Exit Sub
        ' Stepping down from level 2 or below lands on level 1. That level uses a fixed 792 x 594
        ' display instead of the 0.6 * ViewZ scale, resets the scroll to the origin and disables
        ' both zoom-out controls.
        If ViewZ <= 2 Then

            ViewZ = 1
            Panel1.Visible = False
            ImgPhoto.Width = 792
            ImgPhoto.Height = 594
            ImgDraw.Width = 792
            ImgDraw.Height = 594
            Pnt3 = New Drawing.Point(0, 0)
            Panel1.Visible = True

            btnSmall.Enabled = False
            btnFit.Enabled = False

            Exit Sub

        End If

        ' Other levels display at 792 and 594 times 0.6 * ViewZ. For example, going from level 4
        ' to 3 gives 792 * 1.8 = 1425.6, stored as an integer pixel width.
        ViewZ -= 1

        Panel1.Visible = False

        ImgPhoto.Width = 792 * (0.6 * ViewZ)
        ImgPhoto.Height = 594 * (0.6 * ViewZ)

        ImgDraw.Width = 792 * (0.6 * ViewZ)
        ImgDraw.Height = 594 * (0.6 * ViewZ)

        ' X1 and Y1 hold the size before this step. The new scroll offset is the old offset
        ' (-Pnt3.X) minus half the lost width, which keeps the view centred on the same area:
        ' shrinking from 1900.8 to 1426 wide moves it left by about 237 pixels.
        X1 = 792 * (0.6 * (ViewZ + 1))
        Y1 = 594 * (0.6 * (ViewZ + 1))
        Panel1.AutoScrollPosition = New Point(ImgPhoto.Width / 2 - ((X1 / 2) - (Pnt3.X * -1)), ImgPhoto.Height / 2 - ((Y1 / 2) - (Pnt3.Y * -1)))

        Panel1.Visible = True
        ' AutoScrollPosition reads back as negative and is clamped by the panel, so Pnt3 stores
        ' the position actually reached rather than the one requested.
        Pnt3 = New Drawing.Point(Panel1.AutoScrollPosition.X, Panel1.AutoScrollPosition.Y)
        btnZoom.Enabled = True

    End Sub

    ''' <summary>
    ''' Left presses are tried in this order: start a pan, pick a colour, restart text placement,
    ''' refuse a second trim area, or begin a shape drag. Right presses either cancel a drag or pick
    ''' a colour. Despite its name, this handles ImgDraw.
    ''' </summary>
    Private Sub ImgPhoto_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImgDraw.MouseDown

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left

                ' Panning wins over every tool: the pan tool when zoomed in, or any tool with Ctrl
                ' held. The press is stored in screen coordinates, the space MouseUp compares it
                ' in.
                If (ViewZ <> 1 And ButtonNo = 1) Or (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                    Space = True

                    Pnt = New Drawing.Point(e.X, e.Y)
                    Pnt = ImgPhoto.PointToScreen(Pnt)
                    Pnt2 = Pnt
                    bflag = True
                    ImgPhoto.Cursor = Cursors.NoMove2D

                ElseIf ButtonNo = 11 Then
                    ' Maps the click into bitmap pixels. At level 1 the displayed x is doubled; at
                    ' other levels it is first divided by 0.6 * ViewZ. Then PlusX is subtracted
                    ' and the result is scaled by DrawFit. For example, at ViewZ 3 with e.X 540:
                    ' 540 / 1.8 * 2 = 600, then (600 - PlusX) * DrawFit.
                    If ViewZ = 1 Then
                        DPnt1 = New Drawing.Point((e.X * 2 - PlusX) * DrawFit, (e.Y * 2 - PlusY) * DrawFit)
                    Else
                        DPnt1 = New Drawing.Point(((e.X / (0.6 * ViewZ)) * 2 - PlusX) * DrawFit, ((e.Y / (0.6 * ViewZ)) * 2 - PlusY) * DrawFit)
                    End If
                    ' The eyedropper skips points outside the bitmap and fully transparent pixels,
                    ' and it sets both the outline pen and the fill brush. bflag stays False, so
                    ' the release does nothing.
                    If DPnt1.X < 0 Or DPnt1.Y < 0 Or DPnt1.X >= bmp.Width Or DPnt1.Y >= bmp.Height Then Exit Sub
                    If bmp.GetPixel(DPnt1.X, DPnt1.Y).A = 0 Then Exit Sub
                    ColorBox.BackColor = bmp.GetPixel(DPnt1.X, DPnt1.Y)
                    MyPen.Color = ColorBox.BackColor
                    MyPen2.Color = ColorBox.BackColor
                ElseIf ButtonNo = 7 And Tflag = True Then
                    ' Once text has been placed (Tflag), a press restores the clean snapshot taken
                    ' in MouseUp, erasing the preview text or marker. It sets bflag so the release
                    ' places the text again.
                    bmp = New Bitmap(ImgDraw.BackgroundImage)
                    ImgDraw.Image = bmp
                    bflag = True
                ElseIf (MamePreview = False And ButtonNo = 12 And PhotoCutSave(Btn_No, Page) <> "") Or (ButtonNo = 12 And MamePreview = True And MameCutSave(Btn_No, Page) <> "") Then

                    ' A trim tool refuses to start when a trim area string is already saved for
                    ' this Btn_No and Page, in MameCutSave or PhotoCutSave depending on
                    ' MamePreview.
                    MsgBox("すでにトリミング領域が指定されています。" & vbCr & vbCr & "トリミングをやりなおす場合は一旦領域を消去してください。", MsgBoxStyle.Exclamation, "トリミングエラー")
                    Exit Sub

                ElseIf (MamePreview = False And ButtonNo = 13 And PhotoCutSave(Btn_No, Page) <> "") Or (ButtonNo = 13 And MamePreview = True And MameCutSave(Btn_No, Page) <> "") Then

                    MsgBox("すでにトリミング領域が指定されています。" & vbCr & vbCr & "トリミングをやりなおす場合は一旦領域を消去してください。", MsgBoxStyle.Exclamation, "トリミングエラー")
                    Exit Sub

                ElseIf ButtonNo <> 1 And (PreviewBool = False Or MamePreview = True) Then

                    ' Starts a shape drag: BmpTemp keeps a copy of the image and ChangeTag marks
                    ' it as changed. Except for tools 6 and 8, BackgroundImage receives the
                    ' snapshot that MouseUp and a right-click cancel restore from.
                    BmpTemp = New Bitmap(ImgDraw.Image)
                    ChangeTag = "変更"

                    If ButtonNo <> 6 And ButtonNo <> 8 Then
                        ImgDraw.BackgroundImage = New Bitmap(ImgDraw.Image)
                    End If

                    If ViewZ = 1 Then
                        ' Both ends start at the press point; DPnt2 is used as the far corner on
                        ' release.
                        DPnt1 = New Drawing.Point((e.X * 2 - PlusX) * DrawFit, (e.Y * 2 - PlusY) * DrawFit)
                        DPnt2 = New Drawing.Point((e.X * 2 - PlusX) * DrawFit, (e.Y * 2 - PlusY) * DrawFit)
                    Else
                        DPnt1 = New Drawing.Point(((e.X / (0.6 * ViewZ)) * 2 - PlusX) * DrawFit, ((e.Y / (0.6 * ViewZ)) * 2 - PlusY) * DrawFit)
                        DPnt2 = New Drawing.Point(((e.X / (0.6 * ViewZ)) * 2 - PlusX) * DrawFit, ((e.Y / (0.6 * ViewZ)) * 2 - PlusY) * DrawFit)
                    End If
                    bflag = True
                End If
            Case Windows.Forms.MouseButtons.Right
                If PreviewBool = False And Space = False Then
                    ' A right click during a drawing drag cancels it by putting the snapshot back as the
                    ' image. Without a drag, the right button acts as the eyedropper instead.
                    If bflag = True Then
                        bflag = False
                        If ButtonNo <> 6 And ButtonNo <> 8 Then
                            bmp = New Bitmap(ImgDraw.BackgroundImage)
                            ImgDraw.Image = bmp
                            ImgDraw.Refresh()
                            ImgDraw.BackgroundImage = Nothing
                        End If

                    Else
                        If ViewZ = 1 Then
                            DPnt1 = New Drawing.Point((e.X * 2 - PlusX) * DrawFit, (e.Y * 2 - PlusY) * DrawFit)
                        Else
                            DPnt1 = New Drawing.Point(((e.X / (0.6 * ViewZ)) * 2 - PlusX) * DrawFit, ((e.Y / (0.6 * ViewZ)) * 2 - PlusY) * DrawFit)
                        End If

                        ' AndAlso short-circuits, so GetPixel runs only after every bounds check
                        ' has passed.
                        If DPnt1.X >= 0 AndAlso DPnt1.Y >= 0 AndAlso DPnt1.X < bmp.Width AndAlso DPnt1.Y < bmp.Height AndAlso bmp.GetPixel(DPnt1.X, DPnt1.Y).A <> 0 Then
                            ColorBox.BackColor = bmp.GetPixel(DPnt1.X, DPnt1.Y)
                            MyPen.Color = ColorBox.BackColor
                            MyPen2.Color = ColorBox.BackColor
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Finishes what MouseDown started: a pan updates Pnt3, and a shape tool draws its final shape
    ''' on the restored snapshot and then closes the form.
    ''' </summary>
    Private Sub ImgPhoto_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImgDraw.MouseUp

        ' Clearing bflag here means each press is finished at most once.
        If bflag = True Then
            bflag = False
        Else
            Exit Sub
        End If

        If ButtonNo = 1 Or Space = True Then

            Space = False
            ' Pnt3 follows the scroll on each axis. At the left edge while dragging right, it
            ' stays 0. At the far edge (offset at least ImgPhoto.Width - 775) while dragging left,
            ' or at level 1, it takes the panel's actual position. Otherwise it adds the drag
            ' distance Pnt2.X - Pnt.X, so a drag from screen x 400 to 350 adds -50.
            If Panel1.AutoScrollPosition.X = 0 And Pnt.X < Pnt2.X Then
                Pnt3.X = 0
            ElseIf (Panel1.AutoScrollPosition.X * -1 >= ImgPhoto.Width - 775 And Pnt.X >= Pnt2.X) Or ViewZ = 1 Then

                Pnt3.X = Panel1.AutoScrollPosition.X
            Else
                Pnt3.X += Pnt2.X - Pnt.X
            End If
            ' The vertical axis follows the same rules, using ImgPhoto.Height - 577.
            If Panel1.AutoScrollPosition.Y = 0 And Pnt.Y < Pnt2.Y Then
                Pnt3.Y = 0
            ElseIf (Panel1.AutoScrollPosition.Y * -1 >= ImgPhoto.Height - 577 And Pnt.Y >= Pnt2.Y) Or ViewZ = 1 Then
                Pnt3.Y = Panel1.AutoScrollPosition.Y
            Else
                Pnt3.Y += Pnt2.Y - Pnt.Y
            End If


            ' Replaces the pan cursor set in MouseDown with the cursor for the current tool.
            Select Case ButtonNo
                Case 1

                    ImgPhoto.Cursor = Cursors.Default
                Case 2 To 6, 8 To 11
                    ImgPhoto.Cursor = Cursors.Cross
                Case 7
                    ImgPhoto.Cursor = Cursors.IBeam
            End Select

            Exit Sub
        End If

        ' Tools 6 and 8 took no snapshot in MouseDown, and tool 11 only picks colours, so there is
        ' nothing to finish for them here.
        If ButtonNo = 6 Or ButtonNo = 8 Or ButtonNo = 11 Then Exit Sub

        Select Case ButtonNo

            Case 2 '直線の時
                ' Restoring the snapshot as a fresh bitmap discards anything drawn on the image
                ' after the press, so only the final line is kept.
                bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = bmp
                g = AutoGraphics(ImgDraw)

                If rdbSmON.Checked = True Then
                    g.SmoothingMode = SmoothingMode.AntiAlias
                Else
                    g.SmoothingMode = SmoothingMode.None
                End If
                g.DrawLine(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X, DPnt2.Y)
                ImgDraw.Refresh()
                ' Clearing BackgroundImage drops the snapshot. DrawReset and DrawBNo record which
                ' tool finished before the form closes.
                ImgDraw.BackgroundImage = Nothing

                DrawReset = True
                DrawBNo = ButtonNo
                Me.Close()

            Case 3 '四角の時
                bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = bmp
                g = AutoGraphics(ImgDraw)
                If rdbSmON.Checked = True Then
                    g.SmoothingMode = SmoothingMode.AntiAlias
                Else
                    g.SmoothingMode = SmoothingMode.None
                End If

                ' Normalises the two corners to a top-left corner with positive size. For example,
                ' DPnt1 (50, 80) and DPnt2 (20, 120) take the second branch: x 20, y 80, width 30,
                ' height 40. Equal coordinates on either axis fall through to the last branch.
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then

                    g.DrawRectangle(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y)

                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then

                    g.DrawRectangle(MyPen, DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y)

                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then

                    g.DrawRectangle(MyPen, DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y)

                Else
                    g.DrawRectangle(MyPen, DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y)

                End If
                ImgDraw.Refresh()
                ImgDraw.BackgroundImage = Nothing

                DrawReset = True
                DrawBNo = ButtonNo
                Me.Close()

            Case 4 '円の時
                bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = bmp
                g = AutoGraphics(ImgDraw)
                If rdbSmON.Checked = True Then
                    g.SmoothingMode = SmoothingMode.AntiAlias
                Else
                    g.SmoothingMode = SmoothingMode.None
                End If

                ' Uses the same corner normalisation as the rectangle to build the ellipse's
                ' bounding box.
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then

                    g.DrawEllipse(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y)

                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then

                    g.DrawEllipse(MyPen, DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y)

                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then

                    g.DrawEllipse(MyPen, DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y)

                Else

                    g.DrawEllipse(MyPen, DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y)
                End If
                ImgDraw.Refresh()
                ImgDraw.BackgroundImage = Nothing

                DrawReset = True
                DrawBNo = ButtonNo
                Me.Close()


            Case 5 '矢印の時
                bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = bmp
                g = AutoGraphics(ImgDraw)
                If rdbSmON.Checked = True Then
                    g.SmoothingMode = SmoothingMode.AntiAlias
                Else
                    g.SmoothingMode = SmoothingMode.None
                End If

                ' AdjustableArrowCap(4, 5) sets the arrow head's width and height in units of the
                ' pen width.
                MyPen.CustomEndCap = New AdjustableArrowCap(4, 5)

                g.DrawLine(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X, DPnt2.Y)
                ImgDraw.Refresh()

                ' MyPen is shared with the other tools, so its end cap is reset after drawing;
                ' later lines then have no arrow head.
                MyPen.EndCap = LineCap.NoAnchor

                ImgDraw.BackgroundImage = Nothing


                DrawReset = True
                DrawBNo = ButtonNo
                Me.Close()

            Case 7 '文字の時

                ' Text is anchored at the release point, not the press point.
                If ViewZ = 1 Then
                    DPnt1 = New Drawing.Point((e.X * 2 - PlusX) * DrawFit, (e.Y * 2 - PlusY) * DrawFit)
                Else
                    DPnt1 = New Drawing.Point(((e.X / (0.6 * ViewZ)) * 2 - PlusX) * DrawFit, ((e.Y / (0.6 * ViewZ)) * 2 - PlusY) * DrawFit)
                End If
                '文字の描画編集用グループボックス
                gbTextDraw.Text = "文字列の描画："
                DrawPanel.Visible = True
                lblFilePath.Visible = False
                ' The next press restores this snapshot while Tflag is set.
                ImgDraw.BackgroundImage = New Bitmap(ImgDraw.Image)
                BtnHint = "「描画」ボタンを押してテキストを確定します。再度写真をクリックすると描画場所を変更できます。"
                StLabel.Text = BtnHint

                ' If text has been typed, DrawTextRef renders it. Otherwise a black marker shows
                ' where the text will go: a vertical bar from 16 above to 15 below the anchor,
                ' with a 20-pixel stroke along its top.
                If txtDraw.Text <> "" Then
                    DrawTextRef()
                Else

                    G = AutoGraphics(ImgDraw)
                    G.DrawLine(New Pen(Color.Black, 4), DPnt1.X, DPnt1.Y - 16, DPnt1.X, DPnt1.Y + 15)
                    G.DrawLine(New Pen(Color.Black, 4), DPnt1.X, DPnt1.Y - 16, DPnt1.X + 20, DPnt1.Y - 16)

                End If
                txtDraw.Focus()
                ' The form stays open, and Tflag makes the next left press reposition the text.
                Tflag = True

            Case 9 '四角塗りつぶし
                bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = bmp
                g = AutoGraphics(ImgDraw)
                If rdbSmON.Checked = True Then
                    g.SmoothingMode = SmoothingMode.AntiAlias
                Else
                    g.SmoothingMode = SmoothingMode.None
                End If
                ' MyPen2 is passed where a Brush is expected, so it is the fill brush. Corners are
                ' normalised as for the outline rectangle.
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then

                    g.FillRectangle(MyPen2, New Rectangle(DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y))

                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then

                    g.FillRectangle(MyPen2, New Rectangle(DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y))

                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then

                    g.FillRectangle(MyPen2, New Rectangle(DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y))

                Else
                    g.FillRectangle(MyPen2, New Rectangle(DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y))

                End If
                ImgDraw.Refresh()
                ImgDraw.BackgroundImage = Nothing

                DrawReset = True
                DrawBNo = ButtonNo
                Me.Close()

            Case 10 '円塗りつぶし
                bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = bmp
                g = AutoGraphics(ImgDraw)
                If rdbSmON.Checked = True Then
                    g.SmoothingMode = SmoothingMode.AntiAlias
                Else
                    g.SmoothingMode = SmoothingMode.None
                End If
                ' Works like the filled rectangle, but with FillEllipse.
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then

                    g.FillEllipse(MyPen2, New Rectangle(DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y))

                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then

                    g.FillEllipse(MyPen2, New Rectangle(DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y))

                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then

                    g.FillEllipse(MyPen2, New Rectangle(DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y))

                Else
                    g.FillEllipse(MyPen2, New Rectangle(DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y))

                End If
                ImgDraw.Refresh()
                ImgDraw.BackgroundImage = Nothing

                DrawReset = True
                DrawBNo = ButtonNo
                Me.Close()

            Case 12 'トリミング
                ' Both trim tools hand off to Triming, and the form stays open.
                Triming()

            Case 13 'トリミング保存
                Triming()


            Case Else
                Exit Sub
        End Select

    End Sub

End Class
