' Updates the drawing area as the mouse moves while a drag is in progress, choosing what to do
' from ButtonNo. Tool 1, or the Space flag, pans Panel1 by how far the pointer has travelled since
' the drag began. Tools 6 and 8 paint onto the current image and move DPnt1 forward, so their
' segments add up into one stroke. The other drawing tools rebuild ImgDraw.Image from its
' BackgroundImage on each move and draw a dashed preview from the anchor DPnt1 to the current
' point DPnt2, so only the latest shape shows. The handler reads and updates shared form fields
' such as DPnt1, MyPen, MyPen2 and Bmp, and ends by restoring MyPen's dash style from Dash.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Windows.Forms


Partial Public Class FrmPreview
    Inherits Form

#Region "画像を描画するゾーン"
    ''' <summary>
    ''' Wired to ImgDraw's MouseMove, although the name mentions ImgPhoto. Nothing happens while
    ''' bflag is False. Each branch measures from a start point already held in a field (Pnt for
    ''' panning, DPnt1 for drawing), so that field must hold the drag's origin before bflag becomes
    ''' True. A ButtonNo value with no branch here falls straight through to the dash-style reset at
    ''' the end.
    ''' </summary>
    Private Sub ImgPhoto_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImgDraw.MouseMove

        If bflag Then

            ' VB's Or evaluates both operands, and either one being True selects panning.
            If ButtonNo = 1 Or Space Then
                'Pnt2をスクリーン座標から算出　
                'デフォルトマウスのカーソルは左上が原点なので、ImgPhotoのスクリーン左上原点に変換
                Pnt2 = New Point(e.X, e.Y)
                ' Pnt2 is converted to screen coordinates so it can be compared directly with Pnt.
                ' The difference then measures the pointer's travel on screen and does not shift
                ' as the picture scrolls under the pointer.
                Pnt2 = ImgPhoto.PointToScreen(Pnt2)

                '右向きにスクロールしている場合（Panel1.AutoScrollPosition.X.X、最大幅－目視幅ImgPhoto.Width - 775）
                If Panel1.AutoScrollPosition.X = 0 And Pnt.X <= Pnt2.X Then
                    ' AutoScrollPosition reads back as zero or negative. Zero here means the view
                    ' is already at the left edge, and the pointer is at or right of the start, so
                    ' the offset is held at zero rather than pushing past the edge.
                    X = 0
                    Pnt3.X = 0
                ElseIf Panel1.AutoScrollPosition.X * -1 >= ImgPhoto.Width - 775 And Pnt.X >= Pnt2.X Then
                    ' Negating the read-back position gives the distance scrolled. Once that
                    ' reaches ImgPhoto.Width minus 775 and the pointer is left of the start, X is
                    ' zeroed and Pnt3.X takes the current position. The assignment below then
                    ' leaves the view where it is.
                    X = 0
                    Pnt3.X = Panel1.AutoScrollPosition.X
                Else
                    ' Otherwise the horizontal offset is the pointer's travel since the start.
                    ' CShort throws OverflowException if the difference leaves the Short range of
                    ' -32768 to 32767.
                    X = CShort(Pnt2.X - Pnt.X)
                End If

                ' The vertical axis follows the same three cases, using ImgPhoto.Height minus 577
                ' as its far limit.
                If Panel1.AutoScrollPosition.Y = 0 And Pnt.Y <= Pnt2.Y Then
                    Y = 0
                    Pnt3.Y = 0
                ElseIf Panel1.AutoScrollPosition.Y * -1 >= ImgPhoto.Height - 577 And Pnt.Y >= Pnt2.Y Then
                    Y = 0
                    Pnt3.Y = Panel1.AutoScrollPosition.Y
                Else
                    Y = CShort(Pnt2.Y - Pnt.Y)
                End If

                ' Pnt3 holds a zero or negative read-back position, while AutoScrollPosition is
                ' assigned positive distances, hence the negation. Example: Pnt3.X = -100
                ' (scrolled 100 to the right) and the pointer moves 60 right. Then X = 60 and the
                ' new horizontal position is (60 - 100) * -1 = 40, so the picture follows the
                ' pointer.
                Panel1.AutoScrollPosition = New Point((X + Pnt3.X) * -1, (Y + Pnt3.Y) * -1)
                ' Returning here skips the pen dash reset at the end, because panning draws
                ' nothing.
                Exit Sub

            ElseIf ButtonNo = 2 Then
                ' Disposing the previous image and showing a fresh copy of BackgroundImage
                ' discards the preview drawn on the last move, so only the current line is
                ' visible. G is a form field and is disposed at the end of this branch.
                ImgDraw.Image.Dispose()
                Bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = Bmp
                G = AutoGraphics(ImgDraw)

                'DColorDialogのとこと同じ
                If ViewZ = 1 Then
                    ' Maps the pointer from control coordinates to image coordinates. With ViewZ =
                    ' 1, e.X = 100, PlusX = 20 and DrawFit = 1 give (200 - 20) * 1 = 180. For
                    ' other ViewZ values the pointer is first divided by 0.6 * ViewZ. With ViewZ =
                    ' 2 the same input gives 100 / 1.2 * 2 - 20 = 146.67, which CInt rounds to
                    ' 147.
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                ' Holding Shift snaps the line to horizontal or vertical by copying the start
                ' coordinate on the shorter axis. Example: DPnt1 = (10, 10) and DPnt2 = (50, 20);
                ' the X travel of 40 beats the Y travel of 10, so DPnt2.Y becomes 10. Equal travel
                ' on both axes falls to the Else, giving a vertical line.
                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                        DPnt2.Y = DPnt1.Y
                    Else
                        DPnt2.X = DPnt1.X
                    End If
                End If
                ' The preview is always dashed; the block after the branches puts the pen back to
                ' the style chosen by Dash.
                MyPen.DashStyle = Drawing2D.DashStyle.Dash

                G.DrawLine(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X, DPnt2.Y)
                ' Refresh paints at once, so it must come before the Graphics is disposed. The
                ' bitmap stays alive while the picture box shows it; the next move frees it.
                ImgDraw.Refresh()
                G.Dispose()
            ElseIf ButtonNo = 3 Then
                ' The rectangle tool starts from a freshly rebuilt image, as the line tool does,
                ' so the previous preview disappears.
                ImgDraw.Image.Dispose()
                Bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = Bmp
                G = AutoGraphics(ImgDraw)

                If ViewZ = 1 Then
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                ' Shift turns the box into a square by giving the shorter side the longer side's
                ' length. The sign is chosen per quadrant so DPnt2 stays on the pointer's side.
                ' Down-right example: DPnt1 = (10, 10) and DPnt2 = (50, 30); 40 beats 20, so
                ' DPnt2.Y = 10 + 40 = 50. Up-right example: DPnt1 = (10, 50) and DPnt2 = (40, 30);
                ' 30 beats 20, so DPnt2.Y = 50 + (10 - 40) = 20.
                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then '右下方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then '左下方に四角を書く場合
                        ' Down-left example: DPnt1 = (50, 10) and DPnt2 = (20, 30); 30 beats 20,
                        ' so DPnt2.Y = 10 + (50 - 20) = 40, giving a 30 by 30 square.
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then '右上方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    Else '左上方に四角を書く場合
                        ' The Else also receives any drag where DPnt1 and DPnt2 share an X or a Y.
                        ' Up-left example: DPnt1 = (50, 50) and DPnt2 = (20, 40); 30 beats 10, so
                        ' DPnt2.Y = 50 + (20 - 50) = 20.
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    End If
                End If
                MyPen.DashStyle = Drawing2D.DashStyle.Dash
                ' DrawRectangle takes a top-left corner plus a width and height. Each quadrant
                ' therefore uses the smaller X and the smaller Y as the corner and subtracts to
                ' get positive sizes. Example: DPnt1 = (50, 50) and DPnt2 = (20, 20) give corner
                ' (20, 20) and size 30 by 30.
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then '右下方に四角を書く場合
                    G.DrawRectangle(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y)
                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then '左下方に四角を書く場合
                    G.DrawRectangle(MyPen, DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y)
                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then '右上方に四角を書く場合
                    G.DrawRectangle(MyPen, DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y)
                Else '左上方に四角を書く場合
                    G.DrawRectangle(MyPen, DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y)
                End If


                ImgDraw.Refresh()
                G.Dispose()
            ElseIf ButtonNo = 4 Then
                ' The ellipse tool uses the same rebuild, mapping and Shift squaring as the
                ' rectangle tool, so holding Shift yields a circle.
                ImgDraw.Image.Dispose()
                Bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = Bmp
                G = AutoGraphics(ImgDraw)

                If ViewZ = 1 Then
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then '右下方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then '左下方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then '右上方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    Else '左上方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    End If
                End If
                MyPen.DashStyle = Drawing2D.DashStyle.Dash
                ' The ellipse is drawn inside the box the rectangle tool would draw, with the
                ' corner and size picked per quadrant in the same way.
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then '右下方に四角を書く場合
                    G.DrawEllipse(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y)
                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then '左下方に四角を書く場合
                    G.DrawEllipse(MyPen, DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y)
                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then '右上方に四角を書く場合
                    G.DrawEllipse(MyPen, DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y)
                Else '左上方に四角を書く場合
                    G.DrawEllipse(MyPen, DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y)
                End If
                ImgDraw.Refresh()
                G.Dispose()
            ElseIf ButtonNo = 5 Then
                ' The arrow tool draws a line preview like tool 2, including the Shift snap, with
                ' an arrowhead on the end.
                ImgDraw.Image.Dispose()
                Bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = Bmp
                G = AutoGraphics(ImgDraw)

                If ViewZ = 1 Then
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                        DPnt2.Y = DPnt1.Y
                    Else
                        DPnt2.X = DPnt1.X
                    End If
                End If
                ' AdjustableArrowCap takes a width and then a height, both scaled by the pen
                ' width. A new cap object is created on every move.
                MyPen.CustomEndCap = New AdjustableArrowCap(4, 5)
                MyPen.DashStyle = Drawing2D.DashStyle.Dash

                G.DrawLine(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X, DPnt2.Y)
                ImgDraw.Refresh()
                ' MyPen is shared by every tool, so the arrow end cap is replaced once the preview
                ' has been painted.
                MyPen.EndCap = LineCap.NoAnchor
                G.Dispose()
            ElseIf ButtonNo = 6 Then
                '楕円のDPnt1は本当の座標ではないので#1.Screen部分で修正
                MyPen.DashStyle = Drawing2D.DashStyle.Solid

                ' The freehand tool does not rebuild the image. Each move adds one solid segment
                ' on top of what is already drawn.
                If ViewZ = 1 Then
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                G = AutoGraphics(ImgDraw)

                ' rdbSmON is checked for every segment, so toggling it mid-stroke changes only the
                ' segments that follow.
                If rdbSmON.Checked = True Then
                    G.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                Else
                    G.SmoothingMode = Drawing2D.SmoothingMode.None
                End If

                G.DrawLine(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X, DPnt2.Y)
                ' A filled circle about the pen's width across is stamped at each end of the
                ' segment, using MyPen2 as the brush, so consecutive segments join with round
                ' ends. The Rectangle arguments come from Double arithmetic and are converted to
                ' Integer.
                G.FillEllipse(MyPen2, New Rectangle(DPnt1.X - MyPen.Width / 2, DPnt1.Y - MyPen.Width / 2, MyPen.Width - 1, MyPen.Width - 1))
                G.FillEllipse(MyPen2, New Rectangle(DPnt2.X - MyPen.Width / 2, DPnt2.Y - MyPen.Width / 2, MyPen.Width - 1, MyPen.Width - 1))

                ' This computes the same point as DPnt2, making the current point the start of the
                ' next segment.
                If ViewZ = 1 Then
                    DPnt1 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt1 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                ImgDraw.Refresh()
                G.Dispose()
            ElseIf ButtonNo = 8 Then
                ' The eraser also skips the rebuild, so erased areas accumulate as the pointer
                ' moves.
                If ViewZ = 1 Then
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                G = AutoGraphics(ImgDraw)
                '完全に透明色にするためにAlphaを０にすべきだが(Color.FromArgb(0, 255, 255, 255), MyPen.Width)ではうまくいかない
                Using ErasePen As New Pen(Color.FromArgb(255, 255, 255, 250), MyPen.Width * 2), EraseBrush As New SolidBrush(Color.FromArgb(255, 255, 255, 250))
                    ' The stroke is twice MyPen's width and the end circles have a radius of
                    ' MyPen.Width, so the two match. Example: a width of 5 gives a 10-pixel line
                    ' and 10 by 10 circles centred on each end.
                    G.DrawLine(ErasePen, DPnt1.X, DPnt1.Y, DPnt2.X, DPnt2.Y)
                    G.FillEllipse(EraseBrush, New Rectangle(DPnt1.X - MyPen.Width, DPnt1.Y - MyPen.Width, MyPen.Width * 2, MyPen.Width * 2))
                    G.FillEllipse(EraseBrush, New Rectangle(DPnt2.X - MyPen.Width, DPnt2.Y - MyPen.Width, MyPen.Width * 2, MyPen.Width * 2))
                End Using
                ' MakeTransparent makes every pixel of Bmp with exactly this colour fully
                ' transparent, so the painted stroke becomes a hole. Any pixel that already had
                ' this colour elsewhere in Bmp is cleared as well.
                Bmp.MakeTransparent(Color.FromArgb(255, 255, 255, 250))

                ' As with the freehand tool, the current point becomes the start of the next erase
                ' segment.
                If ViewZ = 1 Then
                    DPnt1 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt1 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If
                ImgDraw.Refresh()
                G.Dispose()
            ElseIf ButtonNo = 9 Then
                ' The filled rectangle tool uses the same rebuild, mapping and Shift squaring as
                ' the rectangle tool, but fills the box with MyPen2.
                ImgDraw.Image.Dispose()
                Bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = Bmp
                G = AutoGraphics(ImgDraw)

                If ViewZ = 1 Then
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then '右下方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then '左下方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then '右上方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    Else '左上方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    End If
                End If
                MyPen.DashStyle = Drawing2D.DashStyle.Dash
                ' The fill uses the same per-quadrant corner choice as the outline, so width and
                ' height come out positive.
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then '右下方に四角を書く場合
                    G.FillRectangle(MyPen2, New Rectangle(DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y))
                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then '左下方に四角を書く場合
                    G.FillRectangle(MyPen2, New Rectangle(DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y))
                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then '右上方に四角を書く場合
                    G.FillRectangle(MyPen2, New Rectangle(DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y))
                Else '左上方に四角を書く場合
                    G.FillRectangle(MyPen2, New Rectangle(DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y))
                End If
                ImgDraw.Refresh()
                G.Dispose()
            ElseIf ButtonNo = 10 Then
                ' The filled ellipse tool follows the same steps as tool 9 and fills an ellipse
                ' inside the box.
                ImgDraw.Image.Dispose()
                Bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = Bmp
                G = AutoGraphics(ImgDraw)

                If ViewZ = 1 Then
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then '右下方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then '左下方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then '右上方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    Else '左上方に四角を書く場合
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    End If
                End If
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then '右下方に四角を書く場合
                    G.FillEllipse(MyPen2, New Rectangle(DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y))
                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then '左下方に四角を書く場合
                    G.FillEllipse(MyPen2, New Rectangle(DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y))
                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then '右上方に四角を書く場合
                    G.FillEllipse(MyPen2, New Rectangle(DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y))
                Else '左上方に四角を書く場合
                    G.FillEllipse(MyPen2, New Rectangle(DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y))
                End If
                ImgDraw.Refresh()

                G.Dispose()

            ElseIf ButtonNo = 12 Then
                ' Tool 12 draws a dashed black frame of width 3, with the same Shift squaring as
                ' the rectangle tool, and then restores the user's pen settings.
                ImgDraw.Image.Dispose()
                Bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = Bmp
                G = AutoGraphics(ImgDraw)

                If ViewZ = 1 Then
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y)
                        End If
                    Else
                        If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                            DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X)
                        Else
                            DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y)
                        End If
                    End If
                End If
                MyPen.DashStyle = Drawing2D.DashStyle.Dash
                ' Width and colour are forced for this frame only; they are restored from the size
                ' buttons and ColorBox right after painting.
                MyPen.Width = 3
                MyPen.Color = Color.Black
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then
                    G.DrawRectangle(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y)
                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then
                    G.DrawRectangle(MyPen, DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y)
                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then
                    G.DrawRectangle(MyPen, DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y)
                Else
                    G.DrawRectangle(MyPen, DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y)
                End If


                ImgDraw.Refresh()
                ' Each check is separate, so if several buttons are checked the last one wins. If
                ' none is checked, the width stays at 3.
                If btn1.Checked Then
                    MyPen.Width = 2
                End If
                If btn2.Checked Then
                    MyPen.Width = 5
                End If
                If btn3.Checked Then
                    MyPen.Width = 9
                End If
                If btn4.Checked Then
                    MyPen.Width = 12
                End If
                If btn5.Checked Then
                    MyPen.Width = 15
                End If
                ' The colour always returns to ColorBox.BackColor, whatever it was before the
                ' frame was drawn.
                MyPen.Color = ColorBox.BackColor

                G.Dispose()

            ElseIf ButtonNo = 13 Then
                ' Tool 13 draws the same black frame but always constrains its shape by TCut, with
                ' or without Shift.
                ImgDraw.Image.Dispose()
                Bmp = New Bitmap(ImgDraw.BackgroundImage)
                ImgDraw.Image = Bmp
                G = AutoGraphics(ImgDraw)

                If ViewZ = 1 Then
                    DPnt2 = New Point(CInt((e.X * 2 - PlusX) * DrawFit), CInt((e.Y * 2 - PlusY) * DrawFit))
                Else
                    DPnt2 = New Point(CInt(((e.X / (0.6 * ViewZ) * 2) - PlusX) * DrawFit), CInt(((e.Y / (0.6 * ViewZ) * 2) - PlusY) * DrawFit))
                End If

                ' The longer axis is kept and the other is derived from it: height = width * TCut,
                ' or width = height / TCut, rounded when stored in the Integer coordinate.
                ' Example: DPnt1 = (0, 0), DPnt2 = (100, 40) and TCut = 0.75; 100 beats 40, so
                ' DPnt2.Y = 75, giving a 100 by 75 frame. If TCut is 0, the division branches
                ' produce infinity, and the conversion to Integer throws.
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then
                    If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                        DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X) * TCut
                    Else
                        DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y) / TCut
                    End If
                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then
                    If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                        DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X) * TCut
                    Else
                        DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y) / TCut
                    End If
                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then
                    If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                        DPnt2.Y = DPnt1.Y + (DPnt1.X - DPnt2.X) * TCut
                    Else
                        DPnt2.X = DPnt1.X + (DPnt1.Y - DPnt2.Y) / TCut
                    End If
                Else
                    If Math.Abs(DPnt2.X - DPnt1.X) > Math.Abs(DPnt2.Y - DPnt1.Y) Then
                        DPnt2.Y = DPnt1.Y + (DPnt2.X - DPnt1.X) * TCut
                    Else
                        DPnt2.X = DPnt1.X + (DPnt2.Y - DPnt1.Y) / TCut
                    End If
                End If
                MyPen.DashStyle = Drawing2D.DashStyle.Dash
                MyPen.Width = 3
                MyPen.Color = Color.Black
                If DPnt1.X < DPnt2.X And DPnt1.Y < DPnt2.Y Then
                    G.DrawRectangle(MyPen, DPnt1.X, DPnt1.Y, DPnt2.X - DPnt1.X, DPnt2.Y - DPnt1.Y)
                ElseIf DPnt1.X > DPnt2.X And DPnt1.Y < DPnt2.Y Then
                    G.DrawRectangle(MyPen, DPnt2.X, DPnt1.Y, DPnt1.X - DPnt2.X, DPnt2.Y - DPnt1.Y)
                ElseIf DPnt1.X < DPnt2.X And DPnt1.Y > DPnt2.Y Then
                    G.DrawRectangle(MyPen, DPnt1.X, DPnt2.Y, DPnt2.X - DPnt1.X, DPnt1.Y - DPnt2.Y)
                Else
                    G.DrawRectangle(MyPen, DPnt2.X, DPnt2.Y, DPnt1.X - DPnt2.X, DPnt1.Y - DPnt2.Y)
                End If


                ImgDraw.Refresh()
                ' As with tool 12, the last checked size button wins, and the width stays at 3
                ' when none is checked.
                If btn1.Checked Then
                    MyPen.Width = 2
                End If
                If btn2.Checked Then
                    MyPen.Width = 5
                End If
                If btn3.Checked Then
                    MyPen.Width = 9
                End If
                If btn4.Checked Then
                    MyPen.Width = 12
                End If
                If btn5.Checked Then
                    MyPen.Width = 15
                End If
                MyPen.Color = ColorBox.BackColor

                G.Dispose()
            End If
            ' Runs after every drawing branch and for any ButtonNo without a branch. It returns
            ' MyPen to the user's dash choice after the dashed previews and the solid freehand
            ' stroke.
            If Dash = False Then
                MyPen.DashStyle = Drawing2D.DashStyle.Solid
            Else
                MyPen.DashStyle = Drawing2D.DashStyle.Dash
            End If
        End If

    End Sub
#End Region

End Class
