Imports System.IO

Partial Public Class FrmPreview
    Inherits System.Windows.Forms.Form

    '切り出し変数（縮小拡大）

    Private Sub btnCutClear_Click(sender As Object, e As EventArgs) Handles btnCutClear.Click
        ' This is the default warning. In drawing mode, the longer text below warns that clearing
        ' the trimming also throws away the current drawing layer.
        Dim MsgText As String = "トリミング領域を消去してもよろしいですか？"
        If rdbDrawON.Checked = True Then
            MsgText = "トリミング領域を消去してもよろしいですか？　トリミング領域の消去を行うと描画データも消去されます。"
        End If

        '重複チェック
        If (MamePreview = False And PhotoCutSave(Btn_No, Page) <> "") Or (MamePreview = True And MameCutSave(Btn_No, Page) <> "") Then
            ' The prompt appears only when the current store holds a saved cut path; with no
            ' trimming recorded, the click does nothing.
            Dim MsgResult As Microsoft.VisualBasic.MsgBoxResult = MsgBox(MsgText, vbOKCancel + vbQuestion)
            If MsgResult = vbCancel Then
                Exit Sub
            Else
                Dim TurnNo As Short
                Dim SizeT As Single

                ' The branch is chosen by MamePreview, matching the store checked above.
                If MamePreview = False Then
                    '以前にトリミング済みの場合
                    File.Delete(FilePath(Btn_No, Page))
                    ' The trimmed file is deleted first, then the entry goes back to the path kept
                    ' in PhotoCutSave. Clearing PhotoCutSave is what lets the mouse-down handler
                    ' accept tools 12 and 13 again.
                    FilePath(Btn_No, Page) = PhotoCutSave(Btn_No, Page)
                    PhotoCutSave(Btn_No, Page) = ""
                    PreviewPath = FilePath(Btn_No, Page)
                Else
                    '以前に黒板画像済の場合
                    File.Delete(MamePath(Btn_No, Page))
                    ' This mirrors the photo branch for the board image, using MamePath and
                    ' MameCutSave instead.
                    MamePath(Btn_No, Page) = MameCutSave(Btn_No, Page)
                    MameCutSave(Btn_No, Page) = ""
                    PreviewPath = MamePath(Btn_No, Page)
                End If

                Try
                    ' The image is copied into a new Bitmap while the stream is open, because an
                    ' Image from FromStream needs its stream for its lifetime; the copy lets the
                    ' file be released.
                    Using fs As New System.IO.FileStream(PreviewPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                        Using img As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                            bmpMain = New Bitmap(img)
                        End Using
                    End Using
                Catch ex As Exception
                    ' Any load failure clears this entry's paths, sets PreviewBool and closes the
                    ' form. By this point the trimmed file is already deleted and the cut path
                    ' cleared.
                    MsgBox("元画像のファイルが見つかりません。削除、移動されたかファイル名が変更された可能性があります。" & vbCr & "お手数ですが再度画像の取り込みから操作をやり直してください。", vbExclamation)
                    FilePath(Btn_No, Page) = ""
                    DrawPath(Btn_No, Page) = ""
                    MamePath(Btn_No, Page) = ""
                    PreviewBool = True
                    Me.Close()
                    Exit Sub
                End Try

                TurnNo = 0
                If MamePreview = False Then '電子小黒板とフォトで回転が異なる為
                    ' Rotation is stored separately per entry for the photo and the board image,
                    ' so it is read from the array that matches the store.
                    TurnNo = PhotoTurn(Btn_No, Page)
                Else
                    TurnNo = MameTurn(Btn_No, Page)
                End If

                ' TurnNo counts quarter turns clockwise, 0 to 3; any other value leaves the
                ' picture unrotated.
                If PreviewBool2 = False Then
                    ' Rotation is applied only when PreviewBool2 is False.
                    Select Case TurnNo
                        Case 0
                            bmpMain.RotateFlip(RotateFlipType.RotateNoneFlipNone)
                        Case 1
                            bmpMain.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Case 2
                            bmpMain.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Case 3
                            bmpMain.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        Case Else
                    End Select
                End If

                ' The drawing layer's long side is always 1584. Wide picture, e.g. 1600x800: SizeT
                ' 0.5, layer 1584x792, PlusY (1188-792)/2 = 198.
                DrawFit = 1
                SizeT = bmpMain.Height / bmpMain.Width
                ' The 0.75 boundary is the 4:3 shape of the 1584x1188 layer. An exact 4:3 picture
                ' such as 1600x1200 takes this branch and gets 1584x1188 with PlusY 0.
                If SizeT <= 0.75 Then
                    Dim PX As Short = 1584 * SizeT
                    bmp = New Bitmap(1584, PX)
                    PlusX = 0
                    PlusY = (1188 - PX) / 2
                Else
                    ' Tall picture, e.g. 3000x4000: SizeT about 1.333, layer 1188x1584, PlusX
                    ' (1584-1188/1.333)/2, about 346, and DrawFit 1.33.
                    Dim PX As Short = 1584 / SizeT
                    bmp = New Bitmap(PX, 1584)
                    PlusX = (1584 - (PX / 1.333)) / 2
                    PlusY = 0
                    ' The mouse handlers multiply display positions by DrawFit, so tall layers map
                    ' clicks onto their larger pixel grid.
                    DrawFit = 1.33
                End If

                ImgPhoto.Image = bmpMain
                ' The photo box and the drawing box show separate bitmaps, so drawing never
                ' touches bmpMain.
                ImgDraw.Image = bmp

                ' BmpTemp is given the same new drawing layer, so drawing starts over.
                BmpTemp = ImgDraw.Image

                Text = "画像プレビュー　－　ファイル名：" & System.IO.Path.GetFileName(PreviewPath)
                If MamePreview = False Then
                    ' The label is picked in order: stored in a Bfile with a cut, stored in a
                    ' Bfile, cut only, or otherwise just the folder of the shown file.
                    If Path.GetExtension(PathName) = Bfile And PhotoCutSave(Btn_No, Page) <> "" Then
                        lblFilePath.Text = Path.Combine(Path.GetDirectoryName(PathName), Path.GetFileName(PathName)) & " に格納されている画像のトリミングデータです。"
                    ElseIf Path.GetExtension(PathName) = Bfile Then
                        lblFilePath.Text = Path.Combine(Path.GetDirectoryName(PathName), Path.GetFileName(PathName)) & " に格納されている画像です。"
                    ElseIf PhotoCutSave(Btn_No, Page) <> "" Then
                        lblFilePath.Text = "この画像は「 " & PhotoCutSave(Btn_No, Page) & " 」のトリミングデータです。"
                    Else
                        lblFilePath.Text = Path.GetDirectoryName(PreviewPath)
                    End If
                Else
                    If Path.GetExtension(PathName) = Bfile And MameCutSave(Btn_No, Page) <> "" Then
                        lblFilePath.Text = Path.Combine(Path.GetDirectoryName(PathName), Path.GetFileName(PathName)) & " に格納されている画像のトリミングデータです。"
                    ElseIf Path.GetExtension(PathName) = Bfile Then
                        lblFilePath.Text = Path.Combine(Path.GetDirectoryName(PathName), Path.GetFileName(PathName)) & " に格納されている画像です。"
                    ElseIf MameCutSave(Btn_No, Page) <> "" Then
                        lblFilePath.Text = "この画像は「 " & MameCutSave(Btn_No, Page) & " 」のトリミングデータです。"
                    Else
                        lblFilePath.Text = Path.GetDirectoryName(PreviewPath)
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Sizes both boxes for the current ViewZ when zooming in and scrolls to keep the view, the
    ''' reverse of Small.
    ''' </summary>
    Private Sub D_Zoom()

        ' At ViewZ 1 nothing here changes; each step shows the 792x594 base at 0.6 times ViewZ,
        ' e.g. ViewZ 3 gives about 1426x1069.
        If ViewZ <> 1 Then
            ' The panel is hidden while both boxes are resized and scrolled, so no in-between
            ' layout is painted.
            Panel1.Visible = False

            ' Both boxes always get the same size, so the drawing layer stays exactly over the
            ' photo.
            ImgPhoto.Width = 792 * (0.6 * ViewZ)
            ImgPhoto.Height = 594 * (0.6 * ViewZ)

            ImgDraw.Width = 792 * (0.6 * ViewZ)
            ImgDraw.Height = 594 * (0.6 * ViewZ)

            ' At ViewZ 2 the formula would give 0.6 times the base, so the full 792x594 is set
            ' instead.
            If ViewZ = 2 Then
                X1 = 792
                Y1 = 594
            Else
                ' X1 and Y1 hold the size of the previous step; at ViewZ 3 that is the 1.2 step,
                ' about 950x713.
                X1 = 792 * (0.6 * (ViewZ - 1))
                Y1 = 594 * (0.6 * (ViewZ - 1))
            End If

            ' The scroll point adds the start point X, Y to Pnt3, negated.
            Panel1.AutoScrollPosition = New Point((X + Pnt3.X) * -1, (Y + Pnt3.Y) * -1)
            Panel1.Visible = True
            ' Above base zoom, stepping out and fitting become possible again.
            btnSmall.Enabled = True
            btnFit.Enabled = True

            ' ViewZ 5 is the largest step, so zooming in stops there.
            If ViewZ = 5 Then
                btnZoom.Enabled = False
            End If

        End If
    End Sub

End Class
