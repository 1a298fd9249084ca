' Handles the per-slot controls of a page of three photo slots and the moves between pages. Most
' routines share two index fields: Btn_No picks the slot (0 to 2) and Page picks the page, and
' arrays such as FilePath, PhotoTurn and MamePath are indexed (slot, page). So each handler sets
' Btn_No first and then calls a worker that reads it. A page move sets Page, disables the
' navigation buttons, reloads all three slots through ImgCash, and then calls LayoutChange and
' PageReflesh. A second, smaller inset image per slot is loaded as a thumbnail by MameImgred and
' placed by MameChange.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps the slot's quarter-turn counter through 0, 1, 2, 3 and back to 0 (3 wraps to 0). When
    ''' the slot has both a drawing file and a photo, it also turns the drawing file itself by 90°
    ''' on disk. The slot is then reloaded, marked as changed, and the page is repainted.
    ''' </summary>
    Private Sub ImgTurn()
        If PhotoTurn(Btn_No, Page) = 3 Then
            PhotoTurn(Btn_No, Page) = 0
        Else
            PhotoTurn(Btn_No, Page) = PhotoTurn(Btn_No, Page) + 1
        End If

        ' Both paths must be set: a photo with no drawing file, or a drawing with no photo, only
        ' changes the counter.
        If DrawPath(Btn_No, Page) <> "" And FilePath(Btn_No, Page) <> "" Then
            ' The size is taken before the rotated image is written back, so DrawSize holds the
            ' size of the file as it was before this turn. For example, 12345 bytes is stored as
            ' "12,345".
            DrawSize(Btn_No, Page) = Format(FileLen(DrawPath(Btn_No, Page)), "0,0")

            Dim fs As New FileStream(DrawPath(Btn_No, Page), FileMode.Open, FileAccess.Read)
            Dim bmp As System.Drawing.Bitmap = New Bitmap(Bitmap.FromStream(fs))
            ' The stream is closed before Save so the same path can be opened for writing; the
            ' copy above no longer needs it.
            fs.Close()
            ' Rotate90FlipNone turns clockwise, so four calls bring the drawing back to its first
            ' orientation, in step with the counter wrapping at 3.
            bmp.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)
            ' The result is always written as PNG over the same path, whatever the file's
            ' extension.
            bmp.Save(Path.GetFullPath(DrawPath(Btn_No, Page)), System.Drawing.Imaging.ImageFormat.Png)
        End If

        ImgRead()
        changeTagC()

        PageReflesh()
    End Sub

    ''' <summary>
    ''' Each turn button only selects its slot, because ImgTurn works on whatever slot Btn_No names.
    ''' </summary>
    Private Sub BtnTurn1_Click(sender As Object, e As EventArgs) Handles BtnTurn1.Click
        Btn_No = 0
        ImgTurn()
    End Sub

    Private Sub BtnTurn2_Click(sender As Object, e As EventArgs) Handles BtnTurn2.Click
        Btn_No = 1
        ImgTurn()
    End Sub

    Private Sub BtnTurn3_Click(sender As Object, e As EventArgs) Handles BtnTurn3.Click
        Btn_No = 2
        ImgTurn()
    End Sub



    ''' <summary>
    ''' A double-click opens the preview only when the slot holds a photo, while the matching View
    ''' button opens it without that check.
    ''' </summary>
    Private Sub PctPhoto1_DoubleClick(sender As Object, e As EventArgs) Handles PctPhoto1.DoubleClick
        PctPhoto1.Focus()
        If FilePath(0, Page) <> "" Then
            Btn_No = 0
            Preview_Draw()
        End If
    End Sub

    Private Sub BtnView1_Click(sender As Object, e As EventArgs) Handles BtnView1.Click
        Btn_No = 0
        Preview_Draw()
    End Sub

    Private Sub PctPhoto2_DoubleClick(sender As Object, e As EventArgs) Handles PctPhoto2.DoubleClick
        PctPhoto2.Focus()
        If FilePath(1, Page) <> "" Then
            Btn_No = 1
            Preview_Draw()
        End If
    End Sub

    Private Sub BtnView2_Click(sender As Object, e As EventArgs) Handles BtnView2.Click
        Btn_No = 1
        Preview_Draw()
    End Sub

    Private Sub PctPhoto3_DoubleClick(sender As Object, e As EventArgs) Handles PctPhoto3.DoubleClick
        PctPhoto3.Focus()
        If FilePath(2, Page) <> "" Then
            Btn_No = 2
            Preview_Draw()
        End If
    End Sub

    Private Sub BtnView3_Click(sender As Object, e As EventArgs) Handles BtnView3.Click
        Btn_No = 2
        Preview_Draw()
    End Sub

    ''' <summary>
    ''' Opens the preview dialog for the current slot and reopens it for as long as the dialog
    ''' leaves DrawReset set. After that it clears the preview state, updates the title's changed
    ''' marker and reloads the slot.
    ''' </summary>
    Private Sub Preview_Draw()
        ' PreviewBool is False only while DN holds the construction-photo mode label, and it is
        ' set back to True once the dialog is done.
        If DN <> " 【工事写真モード】" Then
            PreviewBool = True
        Else
            PreviewBool = False
        End If

        PreviewPath = FilePath(Btn_No, Page)

        ' DrawReset is cleared before each reopen, so the loop ends the first time the dialog
        ' closes without setting it again.
        Do
            Dim obj As New FrmPreview
            obj.ShowDialog()
            If DrawReset = False Then
                Exit Do
            End If
            DrawReset = False
        Loop

        ' DrawBNo and ViewZ go back to 1 so the next preview starts from those values.
        DrawBNo = 1
        ViewZ = 1

        ' Any error from disposing BmpTemp is ignored, so a bitmap that was never created or is
        ' already gone does not stop the cleanup.
        Try
            BmpTemp.Dispose()
        Catch ex As Exception

        End Try

        PreviewBool = True
        If ChangeTag = "変更" Then
            ' The title is the assembly name, then DN, then " - ", then the document file name
            ' without its extension, then "  *" to show unsaved changes.
            Text = Reflection.Assembly.GetExecutingAssembly().GetName().Name & DN & " - " & System.IO.Path.GetFileNameWithoutExtension(PathName) & "  *"
        End If

        If FilePath(Btn_No, Page) <> "" Then
            ImgRead()
        End If

        PageReflesh()
    End Sub

    ''' <summary>
    ''' Opens the text editor dialog for slot 0. Text2 and Text3 do the same for slots 1 and 2; the
    ''' dialog is modal, so the lines after it run only once it closes.
    ''' </summary>
    Private Sub Text1()
        Btn_No = 0

        Dim obj As New FrmTextEdit
        obj.ShowDialog()

        If ChangeTag = "変更" Then
            Text = Reflection.Assembly.GetExecutingAssembly().GetName().Name & DN & " - " & System.IO.Path.GetFileNameWithoutExtension(PathName) & "  *"
        End If

        Screen.Visible = True
        PageReflesh()
    End Sub

    Private Sub Text2()
        Btn_No = 1

        Dim obj As New FrmTextEdit
        obj.ShowDialog()

        If ChangeTag = "変更" Then
            Text = Reflection.Assembly.GetExecutingAssembly().GetName().Name & DN & " - " & System.IO.Path.GetFileNameWithoutExtension(PathName) & "  *"
        End If

        Screen.Visible = True
        PageReflesh()
    End Sub

    Private Sub Text3()
        Btn_No = 2

        Dim obj As New FrmTextEdit
        obj.ShowDialog()

        If ChangeTag = "変更" Then
            Text = Reflection.Assembly.GetExecutingAssembly().GetName().Name & DN & " - " & System.IO.Path.GetFileNameWithoutExtension(PathName) & "  *"
        End If

        Screen.Visible = True
        PageReflesh()
    End Sub

    ''' <summary>
    ''' After slot 1's text editor closes, fills the company and folder boxes with their defaults
    ''' only if they are blank. It then copies every D_ value into its label, reloads the menu, and
    ''' sets the file-name and date labels of all three slots from D_FileName and D_DateH, whichever
    ''' slot was edited.
    ''' </summary>
    Private Sub BtnText1_Click(sender As Object, e As EventArgs) Handles BtnText1.Click
        Text1()

        If TxtCoName.Text = "" Then
            TxtCoName.Text = D_CoName
        End If

        If TxtFilePath.Text = "" Then
            TxtFilePath.Text = D_Path
        End If

        lblD_Title.Text = D_Title
        lblD_KouNo.Text = D_KouNo
        lblD_KouName.Text = D_KouName
        lblD_KouKasyo.Text = D_KouKasyo
        lblD_KouAdd.Text = D_KouAdd
        lblD_Kouki.Text = D_Kouki
        lblD_Chaku.Text = D_Chaku
        lblD_Shun.Text = D_Shun
        lblD_Sekou.Text = D_Sekou

        MenuTanReload()

        If D_FileName = False Then
            lblPhotoName1.Visible = False
            lblPhotoName2.Visible = False
            lblPhotoName3.Visible = False
        Else
            lblPhotoName1.Visible = True
            lblPhotoName2.Visible = True
            lblPhotoName3.Visible = True
        End If

        If D_DateH = False Then
            lblPhotoDate1.Visible = False
            lblPhotoDate2.Visible = False
            lblPhotoDate3.Visible = False
        Else
            lblPhotoDate1.Visible = True
            lblPhotoDate2.Visible = True
            lblPhotoDate3.Visible = True
        End If
    End Sub

    Private Sub BtnText2_Click(sender As Object, e As EventArgs) Handles BtnText2.Click
        Text2()

        If TxtCoName.Text = "" Then
            TxtCoName.Text = D_CoName
        End If

        If TxtFilePath.Text = "" Then
            TxtFilePath.Text = D_Path
        End If

        lblD_Title.Text = D_Title
        lblD_KouNo.Text = D_KouNo
        lblD_KouName.Text = D_KouName
        lblD_KouKasyo.Text = D_KouKasyo
        lblD_KouAdd.Text = D_KouAdd
        lblD_Kouki.Text = D_Kouki
        lblD_Chaku.Text = D_Chaku
        lblD_Shun.Text = D_Shun
        lblD_Sekou.Text = D_Sekou

        MenuTanReload()

        If D_FileName = False Then
            lblPhotoName1.Visible = False
            lblPhotoName2.Visible = False
            lblPhotoName3.Visible = False
        Else
            lblPhotoName1.Visible = True
            lblPhotoName2.Visible = True
            lblPhotoName3.Visible = True
        End If

        If D_DateH = False Then
            lblPhotoDate1.Visible = False
            lblPhotoDate2.Visible = False
            lblPhotoDate3.Visible = False
        Else
            lblPhotoDate1.Visible = True
            lblPhotoDate2.Visible = True
            lblPhotoDate3.Visible = True
        End If
    End Sub

    Private Sub BtnText3_Click(sender As Object, e As EventArgs) Handles BtnText3.Click
        Text3()

        If TxtCoName.Text = "" Then
            TxtCoName.Text = D_CoName
        End If

        If TxtFilePath.Text = "" Then
            TxtFilePath.Text = D_Path
        End If

        lblD_Title.Text = D_Title
        lblD_KouNo.Text = D_KouNo
        lblD_KouName.Text = D_KouName
        lblD_KouKasyo.Text = D_KouKasyo
        lblD_KouAdd.Text = D_KouAdd
        lblD_Kouki.Text = D_Kouki
        lblD_Chaku.Text = D_Chaku
        lblD_Shun.Text = D_Shun
        lblD_Sekou.Text = D_Sekou

        MenuTanReload()

        If D_FileName = False Then
            lblPhotoName1.Visible = False
            lblPhotoName2.Visible = False
            lblPhotoName3.Visible = False
        Else
            lblPhotoName1.Visible = True
            lblPhotoName2.Visible = True
            lblPhotoName3.Visible = True
        End If

        If D_DateH = False Then
            lblPhotoDate1.Visible = False
            lblPhotoDate2.Visible = False
            lblPhotoDate3.Visible = False
        Else
            lblPhotoDate1.Visible = True
            lblPhotoDate2.Visible = True
            lblPhotoDate3.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' One handler serves the three caption boxes.
    ''' </summary>
    Private Sub RTxtPhotoTitleR1_KeyDown(sender As Object, e As KeyEventArgs) Handles RTxtPhotoTitleR1.KeyDown, RTxtPhotoTitleR2.KeyDown, RTxtPhotoTitleR3.KeyDown
        ' Enter is swallowed so captions stay on one line, and focus leaves the box instead.
        If e.KeyValue = Keys.Enter Then
            e.Handled = True
            TabCon.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reloads every slot of the current page that has a photo. Do…Loop While runs the body before
    ''' testing, so starting at 0 it visits exactly slots 0, 1 and 2.
    ''' </summary>
    Private Sub ImgCash()
        Btn_No = 0
        Do
            If FilePath(Btn_No, Page) <> "" Then
                ImgRead()
            End If
            Btn_No = Btn_No + 1
        Loop While Btn_No <= 2

        ' Btn_No is left at 0 afterward, not at 3, which is past the last slot.
        Btn_No = 0
        FindCxl = False
    End Sub



    ''' <summary>
    ''' Jumps to page 1 and runs the same move sequence as the other page moves.
    ''' </summary>
    Private Sub TopPage()
        BtnTop.Focus()
        Dim Ans As Short = Page
        Page = 1

        lblStatus.Text = "ページ移動中．．．"

        ' All ten navigation buttons are disabled during the reload so another move cannot start
        ' before this one finishes.
        BtnBack.Enabled = False
        BtnTop.Enabled = False
        BtnNext.Enabled = False
        BtnLast.Enabled = False
        BtnNextpage.Enabled = False
        BtnNext10.Enabled = False
        BtnLastpage.Enabled = False
        BtnBackPage.Enabled = False
        BtnToppage.Enabled = False
        BtnBack10.Enabled = False

        ' Refresh paints the status text and the disabled buttons right away, before the image
        ' loading holds up the UI thread.
        Me.Refresh()

        ChangePage = True
        ImgCash()

        LayoutChange()
        PageReflesh()

        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Steps back one page; on page 1 nothing happens, not even the status text.
    ''' </summary>
    Private Sub PageBack()
        BtnBack.Focus()
        If Page <> 1 Then
            Page = Page - 1

            lblStatus.Text = "ページ移動中．．．"

            BtnBack.Enabled = False
            BtnTop.Enabled = False
            BtnNext.Enabled = False
            BtnLast.Enabled = False
            BtnNextpage.Enabled = False
            BtnNext10.Enabled = False
            BtnLastpage.Enabled = False
            BtnBackPage.Enabled = False
            BtnToppage.Enabled = False
            BtnBack10.Enabled = False

            Me.Refresh()

            ChangePage = True
            ImgCash()

            LayoutChange()
            PageReflesh()

            lblStatus.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Steps forward one page. Past the highest page used so far, it first sets up the new page
    ''' with empty text and captions and the default photo/text arrangement.
    ''' </summary>
    Private Sub NextPage()
        BtnNext.Focus()

        ' In the demo build the step stops at page 5 with a message, and in every build page 300
        ' is the last.
        If DEMO = True Then
            If Page >= 5 Then
                MsgBox("体験版で作成できるページは5ページまでです。" & vbCr & vbCr & "製品版では" & 300 & "ページまで作成することができます。")
                Exit Sub
            End If
        End If

        If Page = 300 Then
            Exit Sub
        End If

        Page = Page + 1

        lblStatus.Text = "ページ移動中．．．"

        ' Only a page never visited is set up. For example, with MaxPage 4, moving from 4 to 5
        ' sets up page 5 and makes MaxPage 5; going back to 3 and then on to 4 keeps page 4's
        ' data.
        If MaxPage < Page Then
            MaxPage = Page
            For i As Short = 0 To 2 Step 1
                ' The same two boxes are cleared on each pass, so each slot gets the RTF of an
                ' empty box after RtfU.
                RTxtBoxR1.Clear()
                RTxtPhotoTitleR1.Clear()

                TextData(i, Page) = RtfU(RTxtBoxR1.Rtf)

                PhotoTitle(i, Page) = RtfU(RTxtPhotoTitleR1.Rtf)
            Next i
            ' The default for each slot of a new page comes from PT_K on odd pages and from PT_G
            ' on even pages. For example, page 5 takes PT_K and page 6 takes PT_G.
            If Page Mod 2 = 1 Then
                If PT_K = False Then
                    For i As Short = 0 To 2 Step 1
                        PT_Change(i, Page) = False
                    Next i
                Else
                    For i As Short = 0 To 2 Step 1
                        PT_Change(i, Page) = True
                    Next i
                End If
            Else
                If PT_G = False Then
                    For i As Short = 0 To 2 Step 1
                        PT_Change(i, Page) = False
                    Next i
                Else
                    For i As Short = 0 To 2 Step 1
                        PT_Change(i, Page) = True
                    Next i
                End If
            End If
        End If

        BtnBack.Enabled = False
        BtnTop.Enabled = False
        BtnNext.Enabled = False
        BtnLast.Enabled = False
        BtnNextpage.Enabled = False
        BtnNext10.Enabled = False
        BtnLastpage.Enabled = False
        BtnBackPage.Enabled = False
        BtnToppage.Enabled = False
        BtnBack10.Enabled = False

        Me.Refresh()

        ChangePage = True
        ImgCash()

        LayoutChange()
        PageReflesh()

        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Jumps to the highest page used. In the demo build it goes no further than page 5; for
    ''' example, MaxPage 8 lands on page 5.
    ''' </summary>
    Private Sub LastPage()
        BtnLast.Focus()
        Dim Ans As Short = Page
        Page = MaxPage
        If DEMO = True Then
            If Page >= 5 Then
                Page = 5
            End If
        End If

        lblStatus.Text = "ページ移動中．．．"

        BtnBack.Enabled = False
        BtnTop.Enabled = False
        BtnNext.Enabled = False
        BtnLast.Enabled = False
        BtnNextpage.Enabled = False
        BtnNext10.Enabled = False
        BtnLastpage.Enabled = False
        BtnBackPage.Enabled = False
        BtnToppage.Enabled = False
        BtnBack10.Enabled = False

        Me.Refresh()

        ChangePage = True
        ImgCash()

        LayoutChange()
        PageReflesh()

        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Moves to the page shown by the track bar, so the bar's range limits which pages can be
    ''' reached.
    ''' </summary>
    Private Sub TrackbarMove()
        Dim Ans As Short = Page
        Page = TrackBar.Value

        lblStatus.Text = "ページ移動中．．．"

        BtnBack.Enabled = False
        BtnTop.Enabled = False
        BtnNext.Enabled = False
        BtnLast.Enabled = False
        BtnNextpage.Enabled = False
        BtnNext10.Enabled = False
        BtnLastpage.Enabled = False
        BtnBackPage.Enabled = False
        BtnToppage.Enabled = False
        BtnBack10.Enabled = False

        Me.Refresh()

        ChangePage = True
        ImgCash()

        LayoutChange()
        PageReflesh()

        lblStatus.Text = ""
    End Sub

    Private Sub BtnTop_Click(sender As Object, e As EventArgs) Handles BtnTop.Click
        TopPage()
    End Sub

    ''' <summary>
    ''' Focus is set again after the move because the button is disabled while the move runs.
    ''' </summary>
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        PageBack()
        BtnBack.Focus()
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        NextPage()
        BtnNext.Focus()
    End Sub

    Private Sub BtnLast_Click(sender As Object, e As EventArgs) Handles BtnLast.Click
        LastPage()
    End Sub



    ''' <summary>
    ''' Loads the current slot's inset image as a thumbnail and turns it by the slot's stored
    ''' quarter turns. Any failure clears the inset path.
    ''' </summary>
    Private Sub MameImgred()
        Try
            ' The last four characters are checked, so both ".jpg" and ".jpeg" take the stream
            ' branch, where the image is decoded without validating its data and the file is
            ' closed when the Using block ends.
            If Microsoft.VisualBasic.Right(MamePath(Btn_No, Page), 4).ToLower = ".jpg" Or Microsoft.VisualBasic.Right(MamePath(Btn_No, Page), 4).ToLower = "jpeg" Then
                Using stream = File.OpenRead(MamePath(Btn_No, Page))
                    Dim img = Image.FromStream(stream, False, False)
                    Dim rate As Single = img.Width / img.Height

                    ' An image with a width-to-height ratio of 1.33 or more is scaled to 105
                    ' pixels wide, and any other image to 80 pixels high. For example, 4000×3000
                    ' gives a ratio of about 1.333 and becomes 105×79, and 3000×4000 gives 0.75
                    ' and becomes 60×80.
                    If rate >= 1.33 Then
                        MametmpImg(Btn_No) = New Bitmap(img, 105, 105 / rate)
                    Else
                        MametmpImg(Btn_No) = New Bitmap(img, 80 * rate, 80)
                    End If
                End Using
            Else
                Dim img As New Bitmap(Path.GetFullPath(MamePath(Btn_No, Page)))
                Dim rate As Single = img.Width / img.Height

                If rate >= 1.33 Then
                    MametmpImg(Btn_No) = New Bitmap(img, 105, 105 / rate)
                Else
                    MametmpImg(Btn_No) = New Bitmap(img, 80 * rate, 80)
                End If
            End If

            ' MameTurn counts clockwise quarter turns from 0 to 3; any other value leaves the
            ' thumbnail as loaded.
            Select Case MameTurn(Btn_No, Page)
                Case 0
                    MametmpImg(Btn_No).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                Case 1
                    MametmpImg(Btn_No).RotateFlip(RotateFlipType.Rotate90FlipNone)
                Case 2
                    MametmpImg(Btn_No).RotateFlip(RotateFlipType.Rotate180FlipNone)
                Case 3
                    MametmpImg(Btn_No).RotateFlip(RotateFlipType.Rotate270FlipNone)
            End Select
        Catch ex As Exception
            Me.Activate()
            MsgBox("未対応の形式です。", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground, "読み込みエラー")
            MamePath(Btn_No, Page) = ""
        End Try
    End Sub

    ''' <summary>
    ''' For each slot, hides the inset box when Mamezu is 0 and otherwise places it at the photo
    ''' box's bottom-right corner. It then loads each inset that has a path and shows it along with
    ''' its file size.
    ''' </summary>
    Private Sub MameChange()
        If Mamezu(0, Page) = 0 Then
            PctMame1.Visible = False
        Else
            ' The offsets keep the inset inside the photo box's lower-right corner. For example, a
            ' 400×300 photo box puts the inset at left 295, top 221.
            PctMame1.Top = PctPhoto1.Height - 79
            PctMame1.Left = PctPhoto1.Width - 105
            PctMame1.Visible = True
        End If
        If Mamezu(1, Page) = 0 Then
            PctMame2.Visible = False
        Else
            PctMame2.Top = PctPhoto2.Height - 79
            PctMame2.Left = PctPhoto2.Width - 105
            PctMame2.Visible = True
        End If
        If Mamezu(2, Page) = 0 Then
            PctMame3.Visible = False
        Else
            PctMame3.Top = PctPhoto3.Height - 79
            PctMame3.Left = PctPhoto3.Width - 105
            PctMame3.Visible = True
        End If

        ' Btn_No is changed here to drive MameImgred and is left at the last slot loaded.
        If MamePath(0, Page) <> "" Then
            Btn_No = 0
            MameImgred()
        End If
        ' MameImgred clears the path of an inset it cannot read, which then shows no image.
        If MamePath(0, Page) <> "" Then
            PctMame1.Image = MametmpImg(0)
            MameSize(0, Page) = Format(FileLen(MamePath(0, Page)), "0,0")
        Else
            PctMame1.Image = Nothing
        End If

        If MamePath(1, Page) <> "" Then
            Btn_No = 1
            MameImgred()
        End If
        If MamePath(1, Page) <> "" Then
            PctMame2.Image = MametmpImg(1)
            MameSize(1, Page) = Format(FileLen(MamePath(1, Page)), "0,0")
        Else
            PctMame2.Image = Nothing
        End If

        If MamePath(2, Page) <> "" Then
            Btn_No = 2
            MameImgred()
        End If
        If MamePath(2, Page) <> "" Then
            PctMame3.Image = MametmpImg(2)
            MameSize(2, Page) = Format(FileLen(MamePath(2, Page)), "0,0")
        Else
            PctMame3.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' A path left in Dragpath is used before the dropped data and is then cleared, so a later file
    ''' drop is not overridden by it. From a file drop, only the first file is used.
    ''' </summary>
    Private Sub PctMame1_DragDrop(sender As Object, e As DragEventArgs) Handles PctMame1.DragDrop
        If Dragpath <> "" Then
            PreviewPath = Dragpath
            Dragpath = ""
        Else
            PreviewPath = e.Data.GetData(DataFormats.FileDrop)(0)
        End If
        Btn_No = 0
        MameDragOpen()
    End Sub

    Private Sub PctMame1_DragEnter(sender As Object, e As DragEventArgs) Handles PctMame1.DragEnter
        ' The copy cursor is shown for a file drop, or when a Dragpath is waiting to be used.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or Dragpath <> "" Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub PctMame2_DragDrop(sender As Object, e As DragEventArgs) Handles PctMame2.DragDrop
        If Dragpath <> "" Then
            PreviewPath = Dragpath
            Dragpath = ""
        Else
            PreviewPath = e.Data.GetData(DataFormats.FileDrop)(0)
        End If
        Btn_No = 1
        MameDragOpen()
    End Sub

    Private Sub PctMame2_DragEnter(sender As Object, e As DragEventArgs) Handles PctMame2.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or Dragpath <> "" Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub PctMame3_DragDrop(sender As Object, e As DragEventArgs) Handles PctMame3.DragDrop
        If Dragpath <> "" Then
            PreviewPath = Dragpath
            Dragpath = ""
        Else
            PreviewPath = e.Data.GetData(DataFormats.FileDrop)(0)
        End If
        Btn_No = 2
        MameDragOpen()
    End Sub

    Private Sub PctMame3_DragEnter(sender As Object, e As DragEventArgs) Handles PctMame3.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Or Dragpath <> "" Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Sets PreviewPath as the current slot's inset and loads it. Replacing a different inset first
    ''' needs a Yes, and answering No leaves everything unchanged.
    ''' </summary>
    Public Sub MameDragOpen()
        If MamePath(Btn_No, Page) <> "" And MamePath(Btn_No, Page) <> PreviewPath Then
            Me.Activate()
            Select Case MsgBox("読み込み済みのイメージを上書きしてもよろしいですか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "イメージ " & Btn_No + 1 & " 上書き確認")
                Case vbNo
                    Exit Sub
            End Select
        End If

        ' The stored cut data and the turn count are cleared even when the same file is dropped
        ' again, so the inset reloads upright and uncut.
        MameCutSave(Btn_No, Page) = ""
        MameTurn(Btn_No, Page) = 0

        ' The document is marked as changed only when the path actually differs.
        If MamePath(Btn_No, Page) <> PreviewPath Then
            changeTagC()
        End If

        MamePath(Btn_No, Page) = PreviewPath

        MameImgred()
        PageReflesh()
    End Sub
End Class
