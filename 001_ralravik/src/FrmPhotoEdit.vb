' Loads one photo and its side-car .dta record into an editing form, lets the user zoom and drag
' the preview, attach up to three reference drawings, and writes the record back when the form
' closes. FrmPreview_Load fills the classification boxes from the folder names between "XML_Data"
' and the photo, takes a default date from Exif, then overrides fields from the .dta file if one
' exists. FrmPreview_FormClosing writes the same fields in the same order and with the same
' end-marker lines that the loader expects, so the two must change together. Zoom, Small, the
' mouse handlers and Panel1_Scroll share ViewZ and Pnt3 to keep the scroll position consistent
' across zoom steps and drags. The drawing handlers share SankoPath with the tab-change handler,
' and they keep the global SankoNo flags and the MaxSankoNo count in step as numbers are taken and
' freed.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions
Imports System.Reflection

Public Class FrmPhotoEdit
    ''' <summary>
    ''' Zoom level, kept in the range 1 to 5 by Zoom and Small. Level 1 is the fixed 594x552 fit
    ''' size, and each level n above it is 0.6*n times that size.
    ''' </summary>
    Dim ViewZ As Short = 1
    ''' <summary>
    ''' Screen point where the current left-button drag started, set in ImgPhoto_MouseDown.
    ''' </summary>
    Dim Pnt As Point
    ''' <summary>
    ''' Latest screen point of the current drag. It starts equal to Pnt, so a click with no movement
    ''' gives a zero delta in ImgPhoto_MouseUp.
    ''' </summary>
    Dim Pnt2 As Point
    ''' <summary>
    ''' Last committed scroll position, in the negative form that Panel1.AutoScrollPosition returns
    ''' when read. Zoom, Small, the drag handlers and Panel1_Scroll all update it, and the drag
    ''' maths adds the mouse delta to it.
    ''' </summary>
    Dim Pnt3 As Point
    ''' <summary>
    ''' Horizontal and vertical drag deltas for the current mouse move. They are forced to 0 when
    ''' the panel is already at an edge in the drag direction.
    ''' </summary>
    Dim X As Short
    Dim Y As Short
    ''' <summary>
    ''' Width and height of the image before the current zoom step, used to keep the view's offset
    ''' from the image midpoint when the size changes.
    ''' </summary>
    Dim X1 As Short
    Dim Y1 As Short
    ''' <summary>
    ''' True only between a left-button MouseDown and the following MouseUp, so MouseMove scrolls
    ''' only while dragging.
    ''' </summary>
    Dim bflag As Boolean
    Dim g As Graphics
    Dim bmpTemp As Bitmap
    ''' <summary>
    ''' Source image most recently decoded from a stream. The control shows a copy of it, made with
    ''' New Bitmap.
    ''' </summary>
    Private bmp As System.Drawing.Bitmap
    Dim BtnHint As String
    ''' <summary>
    ''' Full paths of the three reference-drawing slots (index 0-2 = tabs 1-3) inside the photo's
    ''' PhotoData folder. An empty or Nothing value means the slot is free.
    ''' </summary>
    Dim SankoPath(2) As String
    Dim strTmp As String

    ''' <summary>
    ''' Marks the project as modified: it sets the shared ChangeTag flag and rebuilds the main
    ''' window title from the assembly name, DN, the project file name without its extension and a
    ''' trailing "  *".
    ''' </summary>
    Private Sub changeTagC()
        ChangeTag = "変更"
        FrmMain.Text = Assembly.GetExecutingAssembly.GetName.Name & DN & " - " & Path.GetFileNameWithoutExtension(PathName) & "  *"
    End Sub

    ''' <summary>
    ''' Closing the form raises FormClosing, which saves the .dta record, so closing is also the
    ''' save path.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs in this order: preview image, folder-based classification, Exif date, serial and
    ''' default Japanese name, then the .dta record, which overrides earlier values, and finally any
    ''' pending validation highlight.
    ''' </summary>
    Private Sub FrmPreview_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The image is decoded from a stream and then copied with New Bitmap. The copy does not
        ' depend on the stream, so the stream can be closed and the file is not held open while it
        ' is displayed.
        Dim fs As New FileStream(PreviewPath, FileMode.Open, FileAccess.Read)
        bmp = System.Drawing.Image.FromStream(fs)
        ImgPhoto.Image = New Bitmap(bmp)
        fs.Close()
        fs.Dispose()

        ' Only the displayed copy stays alive; the decoded source is released here.
        bmp.Dispose()

        Me.Text = "写真情報編集　－　ファイル名：" & Path.GetFileName(PreviewPath)

        ' Room for 11 folder names (indexes 0-10), filled from the innermost folder outwards.
        Dim strTop(10) As String
        Dim intTo As Short = 0
        Dim intFrom As Short = 1
        ' Walks the photo's directory path backwards one character at a time. stHistory is trimmed
        ' each step and intFrom counts the characters since the last backslash; stSource1 loses a
        ' whole folder name each time a backslash is reached.
        Dim stHistory As String = Path.GetDirectoryName(PreviewPath).Replace("/", "\")
        Dim stSource1 As String = stHistory
        ' The loop ends early at a "XML_Data" folder, which is not stored, or at a "未分類" folder,
        ' which is stored whole; otherwise it is bounded by the full path length.
        For i As Short = 1 To PreviewPath.Length
            If Microsoft.VisualBasic.Right(stHistory, 1) = "\" Then
                ' When stHistory ends in "\", intFrom - 1 is the length of the folder name just
                ' passed, so Right gives that whole name, e.g. "...\01_Name" gives intFrom 8 and
                ' Right(..., 7) = "01_Name".
                If Microsoft.VisualBasic.Right(stSource1, intFrom - 1) = "XML_Data" Then
                    Exit For
                ElseIf Microsoft.VisualBasic.Right(stSource1, intFrom - 1) = "未分類" Then
                    strTop(intTo) = "未分類"
                    intTo += 1
                    Exit For
                Else
                    ' Keeps the name minus its first three characters: for "01_Name" (intFrom 8),
                    ' Right(..., 4) gives "Name".
                    strTop(intTo) = Microsoft.VisualBasic.Right(stSource1, intFrom - 4)
                    ' Removes the folder name plus its backslash from stSource1 (7 + 1 = 8
                    ' characters for "01_Name"), so the next name ends at its end.
                    stSource1 = Microsoft.VisualBasic.Left(stSource1, stSource1.Length - intFrom)
                    intFrom = 1
                    intTo += 1
                    stHistory = Microsoft.VisualBasic.Left(stHistory, stHistory.Length - 1)
                End If
            Else
                stHistory = Microsoft.VisualBasic.Left(stHistory, stHistory.Length - 1)
                intFrom = intFrom + 1
            End If
        Next
        ' intTo now indexes the outermost stored name, the one next to "XML_Data". The names are
        ' handed out from the outside in: Bunrui, Kubun, Kousyu, Syubetu and Saibetu in that
        ' order, each only if a name is left.
        intTo = intTo - 1
        If intTo <> -1 Then
            txtBunrui.Text = strTop(intTo)
            intTo -= 1
        End If
        If intTo <> -1 Then
            txtKubun.Text = strTop(intTo)
            intTo -= 1
        End If

        If intTo <> -1 Then
            txtKousyu.Text = strTop(intTo)
            intTo -= 1
        End If

        If intTo <> -1 Then
            txtSyubetu.Text = strTop(intTo)
            intTo -= 1
        End If

        If intTo <> -1 Then
            txtSaibetu.Text = strTop(intTo)
            intTo -= 1
        End If

        ' Any deeper folders go into txtYobi, one per line, still from the outside in, each
        ' followed by CRLF.
        If intTo <> -1 Then
            For i As Short = intTo To 0 Step -1
                txtYobi.Text = txtYobi.Text & strTop(i) & vbCrLf
            Next
        End If

        Dim bm As Bitmap
        Dim pi As PropertyItem
        ' dtpDate is set only when an Exif date parses, so this default never reaches the control.
        Dim dte As Date = New DateTime(2001, 1, 1)
        ' The Bitmap keeps its file open until it is disposed at the end of the loop.
        bm = New Bitmap(Path.GetFullPath(PreviewPath))
        For Each pi In bm.PropertyItems
            ' Exif tag 0x9003 (DateTimeOriginal) with property type 2 (ASCII), a null-terminated
            ' "yyyy:MM:dd HH:mm:ss" string.
            If pi.Id = &H9003 And pi.Type = 2 Then
                Dim data As String = System.Text.Encoding.ASCII.GetString(pi.Value)
                data = data.Trim(ControlChars.NullChar)         '最後の文字"\0"を除く
                ' A date starting with "0000" means no date was recorded.
                If Microsoft.VisualBasic.Left(data.ToString, 4) <> "0000" Then
                    'パース
                    If Date.TryParseExact(data, "yyyy:MM:dd HH:mm:ss", Nothing, Globalization.DateTimeStyles.None, dte) Then dtpDate.Value = dte
                End If
            End If
        Next
        bm.Dispose()

        txtFileName.Text = Path.GetFileName(PreviewPath)
        ' Serial number from characters 2-8 of the file name: "P0000012.JPG" gives "0000012",
        ' which parses to 12. Integer.Parse throws if those characters are not digits.
        txtSiri.Text = Integer.Parse(Mid((Microsoft.VisualBasic.Left(txtFileName.Text, 8)), 2))
        txtFileNameJ.Text = "写真" & (Integer.Parse(txtSiri.Text)).ToString("0000") & ".JPG"

        ' The drawing panels stay disabled unless the .dta record names a drawing for that slot.
        SankoBox1.Enabled = False
        SankoBox2.Enabled = False
        SankoBox3.Enabled = False

        ' The record lives in a PhotoData folder beside the photo, named after the photo without
        ' its extension; FormClosing writes to the same path.
        Dim DtaPath As String = Path.GetDirectoryName(PreviewPath) & "\PhotoData\" & Path.GetFileNameWithoutExtension(PreviewPath) & ".dta"
        If File.Exists(DtaPath) Then
            Dim dmy1 As Short
            Dim dmy2 As Short
            Dim strTmp1 As String
            Dim strTmp2 As String = ""
            dmy1 = FreeFile()
            FileOpen(dmy1, DtaPath, OpenMode.Input)
            ' Fixed layout: serial, file name, Japanese name, then the five classification lines.
            ' Only the Japanese name is used; the serial, file name and classification already
            ' came from the file and folder names.
            strTmp1 = LineInput(dmy1)
            strTmp1 = LineInput(dmy1)
            txtFileNameJ.Text = LineInput(dmy1)
            strTmp1 = LineInput(dmy1)
            strTmp1 = LineInput(dmy1)
            strTmp1 = LineInput(dmy1)
            strTmp1 = LineInput(dmy1)
            strTmp1 = LineInput(dmy1)
            ' Multi-line sections are read up to their end-marker line, each line is re-joined
            ' with CRLF, and the marker itself is not kept.
            Do
                strTmp1 = LineInput(dmy1)
                If strTmp1 = "予備ここまで" Then Exit Do
                strTmp2 = strTmp2 & strTmp1 & vbCrLf
            Loop Until strTmp1 = "予備ここまで"
            ' The writer emits at least one line before each marker, even for empty text, so
            ' strTmp2 holds at least a CRLF here and removing the last two characters cannot go
            ' negative.
            strTmp2 = Microsoft.VisualBasic.Left(strTmp2, Len(strTmp2) - 2)
            ' The reserve text read from the file is cleared here, so txtYobi keeps the value
            ' built from the folder names.
            strTmp2 = ""

            txtTitle.Text = LineInput(dmy1)
            txtKasyo.Text = LineInput(dmy1)
            ' The date is stored without the leading space of the picker's format, e.g.
            ' "2015-04-01". Mono parses Text exactly by that format, so the space is put back.
            ' It replaces any Exif date set above.
            dtpDate.Text = " " & LineInput(dmy1)
            ' Construction-management text: any number of lines up to its marker, rebuilt with
            ' CRLF between lines and none at the end.
            Do
                strTmp1 = LineInput(dmy1)
                If strTmp1 = "施工管理ここまで" Then Exit Do
                strTmp2 = strTmp2 & strTmp1 & vbCrLf
            Loop Until strTmp1 = "施工管理ここまで"
            strTmp2 = Microsoft.VisualBasic.Left(strTmp2, Len(strTmp2) - 2)
            txtSekou.Text = strTmp2
            strTmp2 = ""

            ' Contractor text, read the same way up to its own marker.
            Do
                strTmp1 = LineInput(dmy1)
                If strTmp1 = "請負ここまで" Then Exit Do
                strTmp2 = strTmp2 & strTmp1 & vbCrLf
            Loop Until strTmp1 = "請負ここまで"
            strTmp2 = Microsoft.VisualBasic.Left(strTmp2, Len(strTmp2) - 2)
            txtUkeoi.Text = strTmp2
            strTmp2 = ""

            ' The two flags are stored as "1" or "0", and VB converts those strings to True and
            ' False when they are assigned to Checked.
            cbDaihyou.Checked = LineInput(dmy1)
            cbTeihin.Checked = LineInput(dmy1)

            ' Each drawing slot is stored as file name, Japanese name, title, then multi-line
            ' reserve text ending in that slot's own marker.
            txtSanko1.Text = LineInput(dmy1)
            txtSankoJ1.Text = LineInput(dmy1)
            txtSankoTitle1.Text = LineInput(dmy1)
            Do
                strTmp1 = LineInput(dmy1)
                If strTmp1 = "施工予備1ここまで" Then Exit Do
                strTmp2 = strTmp2 & strTmp1 & vbCrLf
            Loop Until strTmp1 = "施工予備1ここまで"
            strTmp2 = Microsoft.VisualBasic.Left(strTmp2, Len(strTmp2) - 2)
            txtSankoYobi1.Text = strTmp2
            strTmp2 = ""

            txtSanko2.Text = LineInput(dmy1)
            txtSankoJ2.Text = LineInput(dmy1)
            txtSankoTitle2.Text = LineInput(dmy1)
            Do
                strTmp1 = LineInput(dmy1)
                If strTmp1 = "施工予備2ここまで" Then Exit Do
                strTmp2 = strTmp2 & strTmp1 & vbCrLf
            Loop Until strTmp1 = "施工予備2ここまで"
            strTmp2 = Microsoft.VisualBasic.Left(strTmp2, Len(strTmp2) - 2)
            txtSankoYobi2.Text = strTmp2
            strTmp2 = ""


            txtSanko3.Text = LineInput(dmy1)
            txtSankoJ3.Text = LineInput(dmy1)
            txtSankoTitle3.Text = LineInput(dmy1)
            Do
                strTmp1 = LineInput(dmy1)
                If strTmp1 = "施工予備3ここまで" Then Exit Do
                strTmp2 = strTmp2 & strTmp1 & vbCrLf
            Loop Until strTmp1 = "施工予備3ここまで"
            strTmp2 = Microsoft.VisualBasic.Left(strTmp2, Len(strTmp2) - 2)
            txtSankoYobi3.Text = strTmp2
            strTmp2 = ""

            FileClose(dmy1)

            ' For each stored drawing, its full path is rebuilt from the PhotoData folder and its
            ' panel and delete button are enabled. The add button of the next slot is also
            ' enabled, so slots can only be filled in order.
            If txtSanko1.Text <> "" Then
                SankoPath(0) = Path.GetDirectoryName(PreviewPath) & "\PhotoData\" & txtSanko1.Text
                SankoBox1.Enabled = True
                btnSankoDel1.Enabled = True
                btnSanko2.Enabled = True
            End If
            If txtSanko2.Text <> "" Then
                SankoPath(1) = Path.GetDirectoryName(PreviewPath) & "\PhotoData\" & txtSanko2.Text
                SankoBox2.Enabled = True
                btnSankoDel2.Enabled = True
                btnSanko3.Enabled = True
            End If
            If txtSanko3.Text <> "" Then
                SankoPath(2) = Path.GetDirectoryName(PreviewPath) & "\PhotoData\" & txtSanko3.Text
                SankoBox3.Enabled = True
                btnSankoDel3.Enabled = True
            End If

        End If
        ' ErrMess names a field that failed a check elsewhere: "P_Tit" is the photo title, and
        ' "D1"-"D3" are the drawing titles on tabs 1-3. That field's label turns red and the field
        ' gets focus.
        If ErrMess = "P_Tit" Then
            Label7.ForeColor = Color.Red
            txtTitle.Focus()
        ElseIf ErrMess = "D1" Then
            TabControl1.SelectedIndex = 1
            Label9.ForeColor = Color.Red
            txtSankoTitle1.Focus()
        ElseIf ErrMess = "D2" Then
            TabControl1.SelectedIndex = 2
            Label23.ForeColor = Color.Red
            txtSankoTitle2.Focus()
        ElseIf ErrMess = "D3" Then
            TabControl1.SelectedIndex = 3
            Label27.ForeColor = Color.Red
            txtSankoTitle3.Focus()
        End If
        ' Cleared so the highlight is applied only once, on this opening.
        ErrMess = ""

    End Sub


    ''' <summary>
    ''' Returns to level 1: the fixed 594x552 size with the scroll position reset to 0,0. Hiding the
    ''' panel around the resize avoids showing intermediate layouts.
    ''' </summary>
    Private Sub btnFit_Click(sender As Object, e As EventArgs) Handles btnFit.Click
        ViewZ = 1
        Panel1.Visible = False
        ImgPhoto.Width = 594
        ImgPhoto.Height = 552
        Panel1.Visible = True
        Pnt3 = New Point(0, 0)
        btnFit.Enabled = False
        btnSmall.Enabled = False
        btnZoom.Enabled = True
    End Sub

    Private Sub btnZoom_Click(sender As Object, e As EventArgs) Handles btnZoom.Click
        Zoom()
    End Sub

    Private Sub btnSmall_Click(sender As Object, e As EventArgs) Handles btnSmall.Click
        Small()
    End Sub

    Private Sub Form1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        If e.Delta > 0 Then
            '前方へスクロール
            Zoom()
        Else
            '後方へスクロール
            Small()
        End If

    End Sub

    Private Sub Zoom()
        ' Steps up one level and keeps the view's offset from the image midpoint. From level 1 at
        ' 0,0: width 594*1.2 = 713, height 662, and the new position is (713/2 - (594/2 - 0),
        ' 662/2 - (552/2 - 0)) = (59.5, 55), which rounds to (60, 55).
        If ViewZ < 5 Then
            ViewZ = ViewZ + 1
            Panel1.Visible = False
            ImgPhoto.Width = 594 * (0.6 * ViewZ)
            ImgPhoto.Height = 552 * (0.6 * ViewZ)
            ' Level 1 shows 594x552 rather than 0.6 times that, so when stepping up from it the
            ' previous size is the fit size itself and not 594*0.6.
            If ViewZ = 2 Then
                X1 = 594
                Y1 = 552
            Else
                X1 = 594 * (0.6 * (ViewZ - 1))
                Y1 = 552 * (0.6 * (ViewZ - 1))
            End If
            '前回の中央座標　ー　(前回の大きさ÷2-前回の位置)*-1
            '新しい表示位置
            Panel1.AutoScrollPosition = New Point((ImgPhoto.Width / 2 - (X1 / 2 - (Pnt3.X * -1))), (ImgPhoto.Height / 2 - (Y1 / 2 - (Pnt3.Y * -1))))
            Panel1.Visible = True
            ' AutoScrollPosition is set with positive offsets but reads back negative, e.g. (-60,
            ' -55). Pnt3 stores that negated form, which is why the formula multiplies it by -1.
            Pnt3 = New Point(Panel1.AutoScrollPosition.X, Panel1.AutoScrollPosition.Y)
            btnSmall.Enabled = True
            btnFit.Enabled = True
            ' Level 5 (factor 3.0, 1782x1656) is the largest.
            If ViewZ = 5 Then btnZoom.Enabled = False
        Else
            btnZoom.Enabled = False
            btnSmall.Enabled = True
            btnFit.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Steps down one level with the same midpoint-keeping formula. Level 2 goes straight back to
    ''' the fit size and resets the scroll position; at level 1 nothing happens.
    ''' </summary>
    Private Sub Small()
        If ViewZ <> 1 Then
            If ViewZ > 2 Then
                ViewZ = ViewZ - 1
                Panel1.Visible = False
                ImgPhoto.Width = 594 * (0.6 * ViewZ)
                ImgPhoto.Height = 552 * (0.6 * ViewZ)
                ' Previous size is one level up: going from 3 to 2 with Pnt3.X = -238 gives X1 =
                ' 1069 and a new X of 356.5 - (534.5 - 238) = 60, undoing the 2-to-3 step.
                X1 = 594 * (0.6 * (ViewZ + 1))
                Y1 = 552 * (0.6 * (ViewZ + 1))
                Panel1.AutoScrollPosition = New Point((ImgPhoto.Width / 2 - (X1 / 2 - (Pnt3.X * -1))), (ImgPhoto.Height / 2 - (Y1 / 2 - (Pnt3.Y * -1))))
                Panel1.Visible = True
                Pnt3 = New Point(Panel1.AutoScrollPosition.X, Panel1.AutoScrollPosition.Y)
                btnZoom.Enabled = True
            Else
                ViewZ = 1
                Panel1.Visible = False
                ImgPhoto.Width = 594
                ImgPhoto.Height = 552
                Pnt3 = New Point(0, 0)
                Panel1.Visible = True
                btnSmall.Enabled = False
                btnFit.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a drag. The start point is converted to screen coordinates so that it stays fixed
    ''' while the image under the cursor scrolls.
    ''' </summary>
    Private Sub ImgPhoto_MouseDown(sender As Object, e As MouseEventArgs) Handles ImgPhoto.MouseDown
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                bflag = True
                Pnt = New Point(e.X, e.Y)
                Pnt = ImgPhoto.PointToScreen(Pnt)
                Pnt2 = Pnt
                ImgPhoto.Cursor = Cursors.NoMove2D
        End Select
    End Sub

    ''' <summary>
    ''' Ends a drag and folds its delta into Pnt3, so that the next drag or zoom starts from where
    ''' this one left the view.
    ''' </summary>
    Private Sub ImgPhoto_MouseUp(sender As Object, e As MouseEventArgs) Handles ImgPhoto.MouseUp
        If bflag Then
            bflag = False
            '左矢印
            If Panel1.AutoScrollPosition.X = 0 And Pnt.X < Pnt2.X Then
                Pnt3.X = 0
                '右矢印
            ElseIf (Panel1.AutoScrollPosition.X * -1 >= ImgPhoto.Width - 577) And Pnt.X >= Pnt2.X Or ViewZ = 1 Then
                Pnt3.X = Panel1.AutoScrollPosition.X
            Else
                ' Adds the screen delta to the negative stored offset: -200 plus a 30-pixel drag
                ' to the right gives -170, which matches the position MouseMove last set.
                Pnt3.X = Pnt3.X + (Pnt2.X - Pnt.X)
            End If

            '上矢印
            If Panel1.AutoScrollPosition.Y = 0 And Pnt.Y < Pnt2.Y Then
                Pnt3.Y = 0
                '下矢印
            ElseIf (Panel1.AutoScrollPosition.Y * -1 >= ImgPhoto.Height - 535) And Pnt.Y >= Pnt2.Y Or ViewZ = 1 Then
                Pnt3.Y = Panel1.AutoScrollPosition.Y
            Else
                Pnt3.Y = Pnt3.Y + (Pnt2.Y - Pnt.Y)
            End If


            ImgPhoto.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Scrolls the panel live while the left button is held, from the committed offset Pnt3 plus
    ''' the delta since MouseDown.
    ''' </summary>
    Private Sub ImgPhoto_MouseMove(sender As Object, e As MouseEventArgs) Handles ImgPhoto.MouseMove
        If bflag Then
            Pnt2 = New Point(e.X, e.Y)
            Pnt2 = ImgPhoto.PointToScreen(Pnt2)
            '左矢印
            If Panel1.AutoScrollPosition.X = 0 And Pnt.X <= Pnt2.X Then
                X = 0
                Pnt3.X = 0
                '右矢印
            ElseIf (Panel1.AutoScrollPosition.X * -1 >= ImgPhoto.Width - 577) And Pnt.X >= Pnt2.X Then
                X = 0
                Pnt3.X = Panel1.AutoScrollPosition.X
            Else
                X = Pnt2.X - Pnt.X
            End If

            '上矢印
            If Panel1.AutoScrollPosition.Y = 0 And Pnt.Y <= Pnt2.Y Then
                Y = 0
                Pnt3.Y = 0
                '下矢印
            ElseIf (Panel1.AutoScrollPosition.Y * -1 >= ImgPhoto.Height - 535) And Pnt.Y >= Pnt2.Y Then
                Y = 0
                Pnt3.Y = Panel1.AutoScrollPosition.Y
            Else
                Y = Pnt2.Y - Pnt.Y
            End If

            ' Converts back to a positive offset: Pnt3.X = -200 and X = 30 give (30 - 200) * -1 =
            ' 170, so the image follows the cursor to the right.
            Panel1.AutoScrollPosition = New Point((X + Pnt3.X) * -1, ((Y + Pnt3.Y) * -1))

        End If
    End Sub

    ''' <summary>
    ''' Keeps Pnt3 in step when the user scrolls with the scroll bars instead of dragging.
    ''' </summary>
    Private Sub Panel1_Scroll(sender As Object, e As ScrollEventArgs) Handles Panel1.Scroll
        Pnt3 = New Point(Panel1.AutoScrollPosition.X, Panel1.AutoScrollPosition.Y)
    End Sub

    ''' <summary>
    ''' The MouseEnter handlers from here on put a caption in gbKaisetu and explanatory text in
    ''' lblHint for the control or label under the pointer. Several handlers serve a text box
    ''' together with its label, or the matching controls of all three drawing tabs.
    ''' </summary>
    Private Sub btnFit_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnFit.MouseEnter
        gbKaisetu.Text = "フィット表示ボタン"
        lblHint.Text = "写真全体が表示されるようにサイズを調整します。"
    End Sub


    Private Sub btnSmall_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnSmall.MouseEnter
        gbKaisetu.Text = "縮小表示ボタン"
        lblHint.Text = "拡大した写真を縮小表示します。"
    End Sub


    Private Sub btnZoom_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnZoom.MouseEnter
        gbKaisetu.Text = "拡大表示ボタン"
        lblHint.Text = "写真の一部を拡大します。"
    End Sub


    Private Sub cbDaihyou_MouseEnter(sender As System.Object, e As System.EventArgs) Handles cbDaihyou.MouseEnter
        gbKaisetu.Text = "代表写真"
        lblHint.Text = "写真管理基準（案）の撮影箇所一覧表に示される提出頻度が不要以外の写真の中から工事の全体概要や該当工事で重要となる代表写真の場合、チェックを入れる。"
    End Sub


    Private Sub cbTeihin_MouseEnter(sender As System.Object, e As System.EventArgs) Handles cbTeihin.MouseEnter
        gbKaisetu.Text = "提出頻度写真"
        lblHint.Text = "写真管理基準（案）の提出頻度に基づく写真である場合、チェックを入れる。"
    End Sub


    Private Sub txtBunrui_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtBunrui.MouseEnter, Label1.MouseEnter
        gbKaisetu.Text = "写真－大分類"
        lblHint.Text = "写真を撮影した業務の種別を「工事」「測量」「調査」「地質」「広報」「設計」「その他」から選択して記入する。工事写真は常に「工事」と記入する。"
    End Sub


    Private Sub Label2_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label2.MouseEnter, txtKubun.MouseEnter
        gbKaisetu.Text = "写真区分"
        lblHint.Text = "写真管理基準(案)の分類に準じ、「着手前及び完成写真」(既済部分写真等を含む)「施工状況写真」「安全管理写真」「使用材料写真」「品質管理写真」「出来形管理写真」「災害写真」「事故写真」「その他」(公害、環境、補償等)の区分のいずれかを記入する。　　"
    End Sub


    Private Sub txtKousyu_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtKousyu.MouseEnter, Label3.MouseEnter
        gbKaisetu.Text = "工種"
        lblHint.Text = "土木工事の場合、工種以下の分類が明確で記入可能であれば、新土木工事積算体系のレベル2「工種」を記入する。"
    End Sub


    Private Sub txtSyubetu_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtSyubetu.MouseEnter, Label4.MouseEnter
        gbKaisetu.Text = "種別"
        lblHint.Text = "土木工事の場合、工種以下の分類が明確で記入可能であれば、新土木工事積算体系のレベル3「種別」を記入する。"
    End Sub


    Private Sub txtSaibetu_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtSaibetu.MouseEnter, Label5.MouseEnter
        gbKaisetu.Text = "細別"
        lblHint.Text = "土木工事の場合、工種以下の分類が明確で記入可能であれば、新土木工事積算体系のレベル4「細別」を記入する。"
    End Sub


    Private Sub txtYobi_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtYobi.MouseEnter, Label6.MouseEnter
        gbKaisetu.Text = "写真区分予備"
        lblHint.Text = "工種区分に関して特筆事項があれば記入する。"
    End Sub


    Private Sub txtTitle_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtTitle.MouseEnter, Label7.MouseEnter
        gbKaisetu.Text = "写真タイトル"
        lblHint.Text = "写真の撮影内容がわかるように、写真管理基準(案)の撮影項目、撮影時期に相当する内容を記入する。"
    End Sub


    Private Sub txtKasyo_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtKasyo.MouseEnter, Label8.MouseEnter
        gbKaisetu.Text = "撮影箇所"
        lblHint.Text = "当該写真に関する測点位置、撮影対象までの距離、撮影内容等を簡潔に記入する。撮影位置図上に複数撮影位置が記載されている場合には、位置図上の記号等を記入する。"
    End Sub


    ''' <summary>
    ''' The hint asks for CCYY-MM-DD, which is the form FormClosing writes from the date picker's
    ''' text.
    ''' </summary>
    Private Sub txtDatte_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label11.MouseEnter, dtpDate.MouseEnter
        gbKaisetu.Text = "撮影年月日"
        lblHint.Text = "写真を撮影した年月日をCCYY-MM-DD方式で記入する。月または日が1桁の数の場合「0」を付加して、必ず10桁で記入する。（CCYY：西暦の年数、MM：月、DD：日）撮影位置図上に複数撮影位置が記載されている場合には、位置図上の記号等を記入する。"
    End Sub


    Private Sub txtSekou_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtSekou.MouseEnter
        gbKaisetu.Text = "施工管理値"
        lblHint.Text = "黒板の判読が困難な場合、設計寸法及び実測寸法等の補足事項を記入する。"
    End Sub


    Private Sub txtUkeoi_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtUkeoi.MouseEnter
        gbKaisetu.Text = "請負者説明文"
        lblHint.Text = "請負者側で検査立会者、特筆事項等があれば記入する。"
    End Sub

    Private Sub btnExif_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnExif.MouseEnter
        gbKaisetu.Text = "Exif情報から取得"
        lblHint.Text = "画像データに記録されているExif情報から撮影日を取得します。"
    End Sub


    Private Sub txtSiri_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtSiri.MouseEnter, Label10.MouseEnter
        gbKaisetu.Text = "シリアル番号"
        lblHint.Text = "写真通し番号。提出時の電子媒体を通して、一連のまとまった写真についてユニークであれば、中抜けしてもよい。（自動採番）"
    End Sub


    Private Sub txtFileName_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtFileName.MouseEnter, Label15.MouseEnter
        gbKaisetu.Text = "写真ファイル名"
        lblHint.Text = "写真ファイル名称を拡張子も含めて記入する。"
    End Sub


    Private Sub txtFileNameJ_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label12.MouseEnter, txtFileNameJ.MouseEnter
        gbKaisetu.Text = "写真ファイル日本語名"
        lblHint.Text = "写真ファイルに関する日本語名等を記入する"
    End Sub


    Private Sub btnSanko1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnSanko1.MouseEnter, btnSanko2.MouseEnter, btnSanko3.MouseEnter
        gbKaisetu.Text = "参考図登録ボタン"
        lblHint.Text = "参考図データの取り込みを行います。"
    End Sub


    Private Sub btnSankoDel1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnSankoDel1.MouseEnter, btnSankoDel2.MouseEnter, btnSankoDel3.MouseEnter
        gbKaisetu.Text = "参考図消去ボタン"
        lblHint.Text = "取り込んだ参考図データを消去します。"
    End Sub


    Private Sub txtSanko1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtSanko1.MouseEnter, txtSanko2.MouseEnter, txtSanko3.MouseEnter, Label14.MouseEnter, Label22.MouseEnter, Label26.MouseEnter
        gbKaisetu.Text = "参考図ファイル名"
        lblHint.Text = "撮影位置図、凡例図等の参考図のファイル名を記入する。黒板に記した図の判読が困難となる場合、又は当該写真に関し、撮影位置、撮影状況等を説明するために位置図面または凡例図等の参考図を請負者が作成している場合に記入する。"
    End Sub


    Private Sub txtSankoJ1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtSankoJ1.MouseEnter, Label16.MouseEnter, txtSankoJ2.MouseEnter, Label21.MouseEnter, txtSankoJ3.MouseEnter, Label25.MouseEnter
        gbKaisetu.Text = "参考図ファイル日本語名"
        lblHint.Text = "参考図ファイルに関する日本語名等を記入する。"
    End Sub


    Private Sub txtSankoTitle1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtSankoTitle1.MouseEnter, Label9.MouseEnter, txtSankoTitle2.MouseEnter, Label23.MouseEnter, txtSankoTitle3.MouseEnter, Label27.MouseEnter
        gbKaisetu.Text = "参考図タイトル"
        lblHint.Text = "参考図の内容が判るようなタイトルを記入する。黒板に記した図の判読が困難となる場合、又は当該写真に関し、撮影位置、撮影状況等を説明するために位置図面または凡例図等の参考図を請負者が作成している場合に記入する。"
    End Sub


    Private Sub txtSankoYobi1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles txtSankoYobi1.MouseEnter, Label13.MouseEnter, txtSankoYobi2.MouseEnter, Label24.MouseEnter, txtSankoYobi3.MouseEnter, Label28.MouseEnter
        gbKaisetu.Text = "付加情報予備"
        lblHint.Text = "参考図、撮影箇所等に関して特筆事項があれば記入する。"
    End Sub

    ''' <summary>
    ''' Clears the hint area when the pointer is over the form itself rather than one of the hinted
    ''' controls.
    ''' </summary>
    Private Sub FrmPhotoEdit_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Me.MouseEnter
        gbKaisetu.Text = ""
        lblHint.Text = ""
    End Sub


    ''' <summary>
    ''' Re-reads the Exif capture date on request, with the same tag, format and "0000" check as
    ''' FrmPreview_Load. fig records whether any date was applied.
    ''' </summary>
    Private Sub btnExif_Click(sender As System.Object, e As System.EventArgs) Handles btnExif.Click
        Dim bm As Bitmap
        Dim pi As PropertyItem
        Dim fig As Short = 0
        Dim dte As Date = New DateTime(2001, 1, 1)
        bm = New Bitmap(Path.GetFullPath(PreviewPath))
        For Each pi In bm.PropertyItems
            If pi.Id = &H9003 And pi.Type = 2 Then
                Dim data As String = System.Text.Encoding.ASCII.GetString(pi.Value)
                data = data.Trim(ControlChars.NullChar)         '最後の文字"\0"を除く
                If Microsoft.VisualBasic.Left(data.ToString, 4) <> "0000" AndAlso Date.TryParseExact(data, "yyyy:MM:dd HH:mm:ss", Nothing, Globalization.DateTimeStyles.None, dte) Then
                    fig = 1
                    dtpDate.Value = dte
                End If
            End If
        Next
        ' Shown both when the tag is missing and when its text is "0000..." or fails to parse.
        If fig = 0 Then MsgBox("画像のExif情報に日付データがありません。", MsgBoxStyle.OkOnly, "Exif情報取得エラー")
        bm.Dispose()

    End Sub

    ''' <summary>
    ''' One handler serves all three add buttons; the slot comes from the selected tab, not from the
    ''' button that was pressed.
    ''' </summary>
    Private Sub btnSanko_Click(sender As System.Object, e As System.EventArgs) Handles btnSanko1.Click, btnSanko2.Click, btnSanko3.Click
        ' Tabs 1-3 map to SankoPath indexes 0-2.
        Dim SankoNum As Short = TabControl1.SelectedIndex - 1
        Dim SankoFileNo As Short = 0
        Dim ExtNam As String
        If SankoPath(SankoNum) <> "" Then
            Select Case MsgBox("参考図がすでに登録されています。上書きしてもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "参考図データ消去")
                Case MsgBoxResult.Ok
                    ' Replacing a drawing reuses its number, read from characters 2-8 of the
                    ' stored name. "D0000005.JPG" gives 5. Its file is deleted once a new one is chosen.
                    SankoFileNo = Integer.Parse(Mid(Microsoft.VisualBasic.Left(Path.GetFileName(SankoPath(SankoNum)), 8), 2))
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If
        ' The dialog title names drawing 1 whichever slot is being filled.
        With SankoOpen
            .Filter = "画像ファイル(*.jpg,*.jpeg,*.tif,*.tiff)|*.jpg;*.jpeg;*.tif;*.tiff" & "|" & _
            "すべてのﾌｧｲﾙ(*.*)|*.*"
            .Title = "参考図１のファイルを開く"
            If .ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                ' After the user picks a file, the copy already in the slot is deleted, and
                ' SankoPath then points at the chosen source file until the copy below is made.
                If SankoPath(SankoNum) <> "" Then File.Delete(SankoPath(SankoNum))
                SankoPath(SankoNum) = .FileName
                ' A new drawing takes the first number from 1 to MaxSankoNo whose SankoNo flag is
                ' False. If every flag is True, the number stays 0.
                If SankoFileNo = 0 Then
                    For i As Short = 1 To MaxSankoNo
                        If SankoNo(i) = False Then
                            SankoFileNo = i
                            Exit For
                        End If
                    Next
                End If

                ' .jpg/.jpeg become .JPG and .tif/.tiff become .TIF. Other extensions are only
                ' upper-cased when the copy is named.
                ExtNam = Path.GetExtension(SankoPath(SankoNum)).ToLower
                If ExtNam = ".jpg" Or ExtNam = ".jpeg" Then
                    ExtNam = ".JPG"
                ElseIf ExtNam = ".tif" Or ExtNam = ".tiff" Then
                    ExtNam = ".TIF"
                End If

                ' The copy is named "D" plus the number padded to seven digits, e.g. 5 becomes
                ' "D0000005.JPG", overwriting any file of that name. SankoPath then points at the
                ' copy.
                File.Copy(SankoPath(SankoNum), Path.GetDirectoryName(PreviewPath) & "\PhotoData\" & "D" & SankoFileNo.ToString("0000000") & ExtNam.ToUpper, True)
                SankoPath(SankoNum) = Path.GetDirectoryName(PreviewPath) & "\PhotoData\" & "D" & SankoFileNo.ToString("0000000") & ExtNam.ToUpper

                ' Only JPEG and TIFF are previewed. The previous source and displayed image are
                ' released after the new copy is shown.
                If ExtNam = ".JPG" Or ExtNam = ".TIF" Then
                    Dim fs As New FileStream(SankoPath(SankoNum), FileMode.Open, FileAccess.Read)
                    Dim OldImg As System.Drawing.Image = ImgPhoto.Image
                    If bmp IsNot Nothing Then bmp.Dispose()
                    bmp = System.Drawing.Image.FromStream(fs)
                    ImgPhoto.Image = New Bitmap(bmp)
                    fs.Close()
                    If OldImg IsNot Nothing Then OldImg.Dispose()
                    lblSanko.Visible = False
                Else
                    ImgPhoto.Image = Nothing
                    lblSanko.Text = "JPEG、TIFF以外のデータはプレビューできません。"
                    lblSanko.Visible = True
                End If
                ' Marks the number as taken and grows the flag array by one on every registration,
                ' including ones that reuse a number.
                SankoNo(SankoFileNo) = True
                MaxSankoNo = MaxSankoNo + 1
                ReDim Preserve SankoNo(MaxSankoNo)

                ' Fills the selected tab's name fields; the Japanese name uses the same number
                ' padded to four digits. It also enables the delete button and the next slot's add
                ' button, keeping slots filled in order.
                Select Case TabControl1.SelectedIndex
                    Case 1
                        txtSanko1.Text = Path.GetFileName(SankoPath(SankoNum))
                        txtSankoJ1.Text = "参考図" & SankoFileNo.ToString("0000")
                        SankoBox1.Enabled = True
                        btnSanko2.Enabled = True
                        btnSankoDel1.Enabled = True
                    Case 2
                        txtSanko2.Text = Path.GetFileName(SankoPath(SankoNum))
                        txtSankoJ2.Text = "参考図" & SankoFileNo.ToString("0000")
                        SankoBox2.Enabled = True
                        btnSanko3.Enabled = True
                        btnSankoDel2.Enabled = True
                    Case 3
                        txtSanko3.Text = Path.GetFileName(SankoPath(SankoNum))
                        txtSankoJ3.Text = "参考図" & SankoFileNo.ToString("0000")
                        SankoBox3.Enabled = True
                        btnSankoDel3.Enabled = True
                End Select
            End If
        End With
    End Sub

    ''' <summary>
    ''' Switching tabs releases the displayed image, then shows the photo on tab 0 or the slot's
    ''' drawing on tabs 1-3. A message is shown instead when the slot is empty.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim ImgPath2 As String = ""
        Dim OldImg As System.Drawing.Image = ImgPhoto.Image
        ImgPhoto.Image = Nothing
        ' The image is taken off the control before it is disposed, so the control never paints a
        ' disposed image.
        If OldImg IsNot Nothing Then OldImg.Dispose()
        Select Case TabControl1.SelectedIndex
            Case 0
                lblSanko.Visible = False
                ImgPath2 = PreviewPath
            Case 1
                If txtSanko1.Text = "" Then
                    lblSanko.Text = "参考図1は登録されていません。"
                    lblSanko.Visible = True
                Else
                    lblSanko.Visible = False
                    ImgPath2 = SankoPath(0)
                End If

            Case 2
                If txtSanko2.Text = "" Then
                    lblSanko.Text = "参考図2は登録されていません。"
                    lblSanko.Visible = True
                Else
                    lblSanko.Visible = False
                    ImgPath2 = SankoPath(1)
                End If

            Case 3
                If txtSanko3.Text = "" Then
                    lblSanko.Text = "参考図3は登録されていません。"
                    lblSanko.Visible = True
                Else
                    lblSanko.Visible = False
                    ImgPath2 = SankoPath(2)
                End If
        End Select

        If ImgPath2 <> "" Then
            ' The extension check is case-sensitive, so only upper-case ".JPG" and ".TIF" are
            ' previewed, the forms that btnSanko_Click gives its copies. A file with any other
            ' case, including the main photo, shows the message instead.
            If Path.GetExtension(ImgPath2) = ".JPG" Or Path.GetExtension(ImgPath2) = ".TIF" Then
                Dim fs As New FileStream(ImgPath2, FileMode.Open, FileAccess.Read)
                If bmp IsNot Nothing Then bmp.Dispose()
                bmp = System.Drawing.Image.FromStream(fs)
                ImgPhoto.Image = New Bitmap(bmp)
                fs.Close()
            Else
                lblSanko.Text = "JPEG、TIFF以外のデータはプレビューできません。"
                lblSanko.Visible = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the drawing on the selected tab after confirmation, frees its number, and shifts
    ''' later slots down so the filled slots stay at the front.
    ''' </summary>
    Private Sub btnSankoDel_Click(sender As System.Object, e As System.EventArgs) Handles btnSankoDel1.Click, btnSankoDel2.Click, btnSankoDel3.Click
        Dim SankoNum As Short = TabControl1.SelectedIndex - 1
        Select Case MsgBox("参考図" & (SankoNum + 1) & "を消去してもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "参考図データ消去")
            Case MsgBoxResult.Ok
                Dim IniNam As String = ""
                Select Case TabControl1.SelectedIndex
                    Case 1
                        IniNam = txtSanko1.Text
                    Case 2
                        IniNam = txtSanko2.Text
                    Case 3
                        IniNam = txtSanko3.Text
                End Select
                ' Frees the number held in characters 2-8 of the stored name: "D0000005.JPG"
                ' clears SankoNo(5).
                SankoNo(Integer.Parse(Mid(Microsoft.VisualBasic.Left(IniNam, 8), 2))) = False
                File.Delete(SankoPath(SankoNum))
                ' Deleting slot 1 moves 2 to 1 and 3 to 2. Deleting slot 2 moves 3 to 2. Deleting
                ' the last filled slot just clears it. Each move copies the path and all four text
                ' fields.
                Select Case TabControl1.SelectedIndex
                    Case 1
                        If txtSanko3.Text <> "" Then
                            SankoPath(0) = SankoPath(1)
                            txtSanko1.Text = txtSanko2.Text
                            txtSankoJ1.Text = txtSankoJ2.Text
                            txtSankoTitle1.Text = txtSankoTitle2.Text
                            txtSankoYobi1.Text = txtSankoYobi2.Text
                            SankoPath(1) = SankoPath(2)
                            txtSanko2.Text = txtSanko3.Text
                            txtSankoJ2.Text = txtSankoJ3.Text
                            txtSankoTitle2.Text = txtSankoTitle3.Text
                            txtSankoYobi2.Text = txtSankoYobi3.Text
                            SankoPath(2) = ""
                            txtSanko3.Text = ""
                            txtSankoJ3.Text = ""
                            txtSankoTitle3.Text = ""
                            txtSankoYobi3.Text = ""
                            btnSankoDel3.Enabled = False
                            SankoBox3.Enabled = False
                            ' The tab stays selected, so the preview is reloaded for the drawing
                            ' that has moved into it.
                            If Path.GetExtension(SankoPath(0)) = ".JPG" Or Path.GetExtension(SankoPath(0)) = ".TIF" Then
                                Dim fs As New FileStream(SankoPath(0), FileMode.Open, FileAccess.Read)
                                bmp = System.Drawing.Image.FromStream(fs)
                                ImgPhoto.Image = New Bitmap(bmp)
                                fs.Close()
                            Else
                                lblSanko.Text = "JPEG、TIFF以外のデータはプレビューできません。"
                                lblSanko.Visible = True
                            End If
                        ElseIf txtSanko2.Text <> "" Then
                            SankoPath(0) = SankoPath(1)
                            txtSanko1.Text = txtSanko2.Text
                            txtSankoJ1.Text = txtSankoJ2.Text
                            txtSankoTitle1.Text = txtSankoTitle2.Text
                            txtSankoYobi1.Text = txtSankoYobi2.Text
                            SankoPath(1) = ""
                            txtSanko2.Text = ""
                            txtSankoJ2.Text = ""
                            txtSankoTitle2.Text = ""
                            txtSankoYobi2.Text = ""
                            btnSankoDel2.Enabled = False
                            SankoBox2.Enabled = False
                            ' With only slot 1 left filled, slot 3 can no longer be added until
                            ' slot 2 is filled again.
                            btnSanko3.Enabled = False
                            If Path.GetExtension(SankoPath(0)) = ".JPG" Or Path.GetExtension(SankoPath(0)) = ".TIF" Then
                                Dim fs As New FileStream(SankoPath(0), FileMode.Open, FileAccess.Read)
                                bmp = System.Drawing.Image.FromStream(fs)
                                ImgPhoto.Image = New Bitmap(bmp)
                                fs.Close()
                            Else
                                lblSanko.Text = "JPEG、TIFF以外のデータはプレビューできません。"
                                lblSanko.Visible = True
                            End If
                        Else
                            SankoPath(0) = ""
                            lblSanko.Text = "参考図1は登録されていません。"
                            lblSanko.Visible = True

                            ImgPhoto.Image = Nothing
                            txtSanko1.Text = ""
                            txtSankoJ1.Text = ""
                            txtSankoTitle1.Text = ""
                            txtSankoYobi1.Text = ""
                            btnSankoDel1.Enabled = False
                            SankoBox1.Enabled = False
                            btnSanko2.Enabled = False
                        End If

                    Case 2
                        If txtSanko3.Text <> "" Then
                            SankoPath(1) = SankoPath(2)
                            txtSanko2.Text = txtSanko3.Text
                            txtSankoJ2.Text = txtSankoJ3.Text
                            txtSankoTitle2.Text = txtSankoTitle3.Text
                            txtSankoYobi2.Text = txtSankoYobi3.Text
                            SankoPath(2) = ""
                            txtSanko3.Text = ""
                            txtSankoJ3.Text = ""
                            txtSankoTitle3.Text = ""
                            txtSankoYobi3.Text = ""
                            btnSankoDel3.Enabled = False
                            SankoBox3.Enabled = False
                            If Path.GetExtension(SankoPath(1)) = ".JPG" Or Path.GetExtension(SankoPath(1)) = ".TIF" Then
                                Dim fs As New FileStream(SankoPath(1), FileMode.Open, FileAccess.Read)
                                bmp = System.Drawing.Image.FromStream(fs)
                                ImgPhoto.Image = New Bitmap(bmp)
                                fs.Close()
                            Else
                                lblSanko.Text = "JPEG、TIFF以外のデータはプレビューできません。"
                                lblSanko.Visible = True
                            End If
                        Else
                            SankoPath(1) = ""
                            lblSanko.Text = "参考図2は登録されていません。"
                            lblSanko.Visible = True

                            ImgPhoto.Image = Nothing
                            txtSanko2.Text = ""
                            txtSankoJ2.Text = ""
                            txtSankoTitle2.Text = ""
                            txtSankoYobi2.Text = ""
                            btnSankoDel2.Enabled = False
                            SankoBox2.Enabled = False
                            btnSanko3.Enabled = False
                        End If

                    ' Slot 3 has nothing after it, so it is only cleared.
                    Case 3
                        SankoPath(2) = ""
                        lblSanko.Text = "参考図3は登録されていません。"
                        lblSanko.Visible = True

                        ImgPhoto.Image = Nothing
                        txtSanko3.Text = ""
                        txtSankoJ3.Text = ""
                        txtSankoTitle3.Text = ""
                        txtSankoYobi3.Text = ""
                        btnSankoDel3.Enabled = False
                        SankoBox3.Enabled = False
                End Select
            Case MsgBoxResult.Cancel
        End Select
    End Sub

    ''' <summary>
    ''' Converts runs of full-width digits, full-width letters and the full-width comma and period
    ''' to half-width; other characters are left as they are. "ＡＢ１２，" becomes "AB12,".
    ''' </summary>
    Private Function WideAlphaNumToNarrow(inString As String) As String
        Dim regexWideAlphaNum As New Regex("[０-９]+|[ａ-ｚ]+|[Ａ-Ｚ]+|，|．")
        Return regexWideAlphaNum.Replace(inString, New MatchEvaluator(AddressOf ToNarrow))
    End Function

    ''' <summary>
    ''' StrConv with vbNarrow converts each matched run to half-width characters.
    ''' </summary>
    Private Shared Function ToNarrow(m As Match) As String
        Return StrConv(m.ToString(), vbNarrow, 0)
    End Function

    ''' <summary>
    ''' These Leave handlers normalise their text box when it loses focus, so the saved record holds
    ''' half-width digits and letters.
    ''' </summary>
    Private Sub txtFileNameJ_Leave(sender As System.Object, e As System.EventArgs) Handles txtFileNameJ.Leave
        txtFileNameJ.Text = WideAlphaNumToNarrow(txtFileNameJ.Text)
    End Sub

    Private Sub txtTitle_Leave(sender As System.Object, e As System.EventArgs) Handles txtTitle.Leave
        txtTitle.Text = WideAlphaNumToNarrow(txtTitle.Text)

    End Sub

    Private Sub txtKasyo_Leave(sender As System.Object, e As System.EventArgs) Handles txtKasyo.Leave
        txtKasyo.Text = WideAlphaNumToNarrow(txtKasyo.Text)
    End Sub

    Private Sub txtSekou_Leave(sender As System.Object, e As System.EventArgs) Handles txtSekou.Leave
        txtSekou.Text = WideAlphaNumToNarrow(txtSekou.Text)
    End Sub

    Private Sub txtUkeoi_Leave(sender As System.Object, e As System.EventArgs) Handles txtUkeoi.Leave
        txtUkeoi.Text = WideAlphaNumToNarrow(txtUkeoi.Text)
    End Sub


    Private Sub txtSankoJ1_Leave(sender As System.Object, e As System.EventArgs) Handles txtSankoJ1.Leave
        txtSankoJ1.Text = WideAlphaNumToNarrow(txtSankoJ1.Text)
    End Sub

    Private Sub txtSankoTitle1_Leave(sender As System.Object, e As System.EventArgs) Handles txtSankoTitle1.Leave
        txtSankoTitle1.Text = WideAlphaNumToNarrow(txtSankoTitle1.Text)
    End Sub

    Private Sub txtSankoYobi1_Leave(sender As System.Object, e As System.EventArgs) Handles txtSankoYobi1.Leave
        txtSankoYobi1.Text = WideAlphaNumToNarrow(txtSankoYobi1.Text)
    End Sub


    Private Sub txtSankoJ2_Leave(sender As System.Object, e As System.EventArgs) Handles txtSankoJ2.Leave
        txtSankoJ2.Text = WideAlphaNumToNarrow(txtSankoJ2.Text)
    End Sub

    Private Sub txtSankoTitle2_Leave(sender As System.Object, e As System.EventArgs) Handles txtSankoTitle2.Leave
        txtSankoTitle2.Text = WideAlphaNumToNarrow(txtSankoTitle2.Text)
    End Sub

    Private Sub txtSankoYobi2_Leave(sender As System.Object, e As System.EventArgs) Handles txtSankoYobi2.Leave
        txtSankoYobi2.Text = WideAlphaNumToNarrow(txtSankoYobi2.Text)
    End Sub

    Private Sub txtSankoJ3_Leave(sender As System.Object, e As System.EventArgs) Handles txtSankoJ3.Leave
        txtSankoJ3.Text = WideAlphaNumToNarrow(txtSankoJ3.Text)
    End Sub

    Private Sub txtSankoTitle3_Leave(sender As System.Object, e As System.EventArgs) Handles txtSankoTitle3.Leave
        txtSankoTitle3.Text = WideAlphaNumToNarrow(txtSankoTitle3.Text)
    End Sub

    Private Sub txtSankoYobi3_Leave(sender As System.Object, e As System.EventArgs) Handles txtSankoYobi3.Leave
        txtSankoYobi3.Text = WideAlphaNumToNarrow(txtSankoYobi3.Text)
    End Sub

    ''' <summary>
    ''' Runs on every close and always rewrites the .dta record. The order and the marker lines must
    ''' match what FrmPreview_Load reads.
    ''' </summary>
    Private Sub FrmPreview_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim fn_index As Short = FreeFile()
        ' OpenMode.Output replaces any existing file at this path.
        FileOpen(fn_index, Path.GetDirectoryName(PreviewPath) & "\PhotoData\" & Path.GetFileNameWithoutExtension(PreviewPath) & ".dta", OpenMode.Output)
        PrintLine(fn_index, txtSiri.Text)
        PrintLine(fn_index, txtFileName.Text)
        PrintLine(fn_index, txtFileNameJ.Text)
        PrintLine(fn_index, txtBunrui.Text)
        PrintLine(fn_index, txtKubun.Text)
        PrintLine(fn_index, txtKousyu.Text)
        PrintLine(fn_index, txtSyubetu.Text)
        PrintLine(fn_index, txtSaibetu.Text)
        ' Multi-line text is written as is; its line breaks become separate lines that the loader
        ' re-joins up to the marker.
        PrintLine(fn_index, txtYobi.Text)
        PrintLine(fn_index, "予備ここまで")
        PrintLine(fn_index, txtTitle.Text)
        PrintLine(fn_index, txtKasyo.Text)
        ' Drops the first character of the picker's text, the leading space that FrmPreview_Load
        ' puts back.
        PrintLine(fn_index, Mid(dtpDate.Text, 2))
        PrintLine(fn_index, txtSekou.Text)
        PrintLine(fn_index, "施工管理ここまで")
        PrintLine(fn_index, txtUkeoi.Text)
        PrintLine(fn_index, "請負ここまで")
        ' Stored as "1"/"0", which the loader converts back to Boolean.
        If cbDaihyou.Checked = True Then
            PrintLine(fn_index, "1")
        Else
            PrintLine(fn_index, "0")
        End If
        If cbTeihin.Checked = True Then
            PrintLine(fn_index, "1")
        Else
            PrintLine(fn_index, "0")
        End If
        PrintLine(fn_index, txtSanko1.Text)
        PrintLine(fn_index, txtSankoJ1.Text)
        PrintLine(fn_index, txtSankoTitle1.Text)
        PrintLine(fn_index, txtSankoYobi1.Text)
        PrintLine(fn_index, "施工予備1ここまで")
        PrintLine(fn_index, txtSanko2.Text)
        PrintLine(fn_index, txtSankoJ2.Text)
        PrintLine(fn_index, txtSankoTitle2.Text)
        PrintLine(fn_index, txtSankoYobi2.Text)
        PrintLine(fn_index, "施工予備2ここまで")
        PrintLine(fn_index, txtSanko3.Text)
        PrintLine(fn_index, txtSankoJ3.Text)
        PrintLine(fn_index, txtSankoTitle3.Text)
        PrintLine(fn_index, txtSankoYobi3.Text)
        PrintLine(fn_index, "施工予備3ここまで")
        FileClose(fn_index)

        ' The project is marked modified after each edit session, whether or not anything changed.
        changeTagC()

        ' Releases the last decoded source and the displayed copy.
        bmp.Dispose()
        If Not ImgPhoto.Image Is Nothing Then
            ImgPhoto.Image.Dispose()
        End If
    End Sub

End Class
