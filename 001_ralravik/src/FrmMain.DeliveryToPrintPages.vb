' Turns the delivery photo folders into print-page data and handles a few main-form controls.
' XMLtoP resets the page arrays and the write cursor (Page, Btn_No), then XMLtoPF walks the
' folders depth-first and passes each one to XMLtoPD. XMLtoPD reads each photo's EXIF date and its
' PhotoData .dta record into the current slot, then advances the cursor. Page, Btn_No, MaxPage and
' Cxl are shared between these three methods, so XMLtoP must reset them before the walk. The
' remaining handlers enable the photo menu, expand the folder tree and switch the blackboard type.
Imports System.IO
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the print pages from the delivery photos: clears the pages, then hands each folder
    ''' under XML_Data (parent first, in name order, leaving out PhotoData and 未分類 as the output
    ''' does) to XMLtoPD, which fills three slots a page from the photos and their records. The
    ''' texts it leaves are plain, so they are turned into RTF through RTxtWord as the pages
    ''' expect, and page 1 is shown.
    ''' </summary>
    Private Sub XMLtoP()
        ' Each of pages 1 to 300 has three slots with eight extra text fields per slot; all are
        ' emptied so nothing from an earlier import survives.
        For pl As Short = 1 To 300
            For ro As Short = 0 To 2
                FilePath(ro, pl) = ""
                PhotoDate(ro, pl) = ""
                PhotoTitle(ro, pl) = ""
                TextData(ro, pl) = ""
                For k As Short = 0 To 7
                    TextTmp(k, ro, pl) = ""
                Next
            Next
        Next
        ' The cursor starts at page 1, slot 0, and Cxl is cleared so that the 300-page notice can
        ' appear once in this build.
        Page = 1
        Btn_No = 0
        MaxPage = 1
        Cxl = False
        XMLtoPF(EnvPath & "\XML_Data")
        ' XMLtoPD opens the next page after every third photo, which stays empty at the end.
        If Btn_No = 0 And Page > 1 Then MaxPage = Page - 1
        ' With 7 photos, the cursor ends at Page 3, Btn_No 1, so MaxPage stays 3. With 6 photos,
        ' it ends at Page 3, Btn_No 0, so MaxPage becomes 2.
        For pl As Short = 1 To MaxPage
            For ro As Short = 0 To 2
                ' Assigning Text and then reading Rtf uses the rich text box to turn a plain
                ' string into RTF.
                RTxtWord.Text = PhotoTitle(ro, pl)
                PhotoTitle(ro, pl) = RtfU(RTxtWord.Rtf)
                RTxtWord.Text = TextData(ro, pl)
                TextData(ro, pl) = RtfU(RTxtWord.Rtf)
                For k As Short = 0 To 7
                    RTxtWord.Text = TextTmp(k, ro, pl)
                    TextTmp(k, ro, pl) = RtfU(RTxtWord.Rtf)
                Next
            Next
        Next
        Page = 1
        Cxl = False
        ChangePage = True
        ImgCash()
        LayoutChange()
        PageReflesh()
    End Sub

    Private Sub XMLtoPF(F_name As String)
        ' A skipped folder's subfolders are never visited either, because the recursion happens
        ' only inside the If.
        Dim Dirs() As String = Directory.GetDirectories(F_name)
        Array.Sort(Dirs)
        For Each D As String In Dirs
            If Path.GetFileName(D) <> "PhotoData" And Path.GetFileName(D) <> "未分類" Then
                XMLtoPD(D)
                XMLtoPF(D)
            End If
        Next
    End Sub

    Private Sub XMLtoPD(F_name As String)
        Dim di As New DirectoryInfo(F_name)
        ' An empty folder adds nothing, but XMLtoPF still descends into its subfolders.
        If System.IO.Directory.GetFiles(F_name).Length = 0 Then Exit Sub
        Dim txtMsg As String
        ' Ordinal order compares code points, so "B.jpg" comes before "a.jpg".
        For Each fi As System.IO.FileInfo In di.GetFiles.OrderBy(Function(f) f.Name, StringComparer.Ordinal)
            ' Page only reaches 301 after page 300's third slot is filled. Every later file and
            ' folder then exits here, and Cxl keeps the message from showing again.
            If Page = 301 Then
                If Cxl = False Then
                    txtMsg = "印刷用データの最大ページ数は" & 300 & "ページまでです。" & 300 & "ページ以降のデータは取り込まれません。"
                    MsgBox(txtMsg, vbOKOnly + vbInformation, "プレビューデータ取り込み")
                End If
                MaxPage = 300
                Cxl = True
                Exit Sub
            End If
            ' A page's texts are cleared when its first slot is written, because the loop at 162
            ' appends to TextData.
            If Btn_No = 0 Then
                For j = 0 To 2
                    PhotoTitle(j, Page) = ""
                    TextData(j, Page) = ""
                    For k = 0 To 7
                        TextTmp(k, j, Page) = ""
                    Next
                Next
            End If
            Dim FileT As String
            FilePath(Btn_No, Page) = fi.FullName
            PhotoDate(Btn_No, Page) = ""
            Dim bitmap As New System.Drawing.Bitmap(FilePath(Btn_No, Page))
            Try
            For Each propertyItem As System.Drawing.Imaging.PropertyItem In bitmap.PropertyItems
                ' EXIF tag 0x9003 is an ASCII date-taken string, null-terminated. A date that
                ' isn't "yyyy:MM:dd HH:mm:ss" is left out.
                If propertyItem.Id = &H9003 And propertyItem.Type = 2 Then
                    Dim sdate As String = System.Text.Encoding.ASCII.GetString(propertyItem.Value).Trim(ControlChars.NullChar)
                    Dim dcrea As DateTime
                    If DateTime.TryParseExact(sdate, "yyyy:MM:dd HH:mm:ss", Nothing, Globalization.DateTimeStyles.None, dcrea) Then PhotoDate(Btn_No, Page) = dcrea.ToString("yyyy/MM/dd")
                End If
            Next
            Finally
            ' Disposing in Finally releases the image file even if reading its properties throws.
            bitmap.Dispose()
            End Try
            ' Indices 1 to 14 hold the record fields and index 0 is never set. DenText chooses
            ' which of them become the title and the eight text lines.
            Dim buf(14) As String
            Dim filenum As Short
            filenum = FreeFile()
            ' For a photo A.jpg, the record is read from PhotoData\A.dta inside the photo's own
            ' folder.
            FileT = fi.DirectoryName & "\PhotoData\" & System.IO.Path.GetFileNameWithoutExtension(fi.Name) & ".dta"
            FileOpen(filenum, FileT, OpenMode.Input)
            Try
            Dim buff As String
            ' The first and third lines of the record are read and discarded.
            buff = LineInput(filenum)
            buff = "ファイル名：" & LineInput(filenum)
            buf(14) = buff
            buff = LineInput(filenum)
            buff = "大分類：" & LineInput(filenum)
            buf(1) = buff
            buff = "区分：" & LineInput(filenum)
            buf(2) = buff
            buff = "工種：" & LineInput(filenum)
            buf(3) = buff
            buff = "種別：" & LineInput(filenum)
            buf(4) = buff
            buff = "細別：" & LineInput(filenum)
            buf(5) = buff
            buf(6) = "予備1："
            buf(7) = "予備2："
            buf(8) = "予備3："
            buf(9) = "予備4："
            buf(10) = "予備5："
            ' Up to five spare lines are read before the marker. If a sixth line is not the
            ' marker, it is dropped and the marker is taken as the following line.
            buff = LineInput(filenum)
            If buff = "予備ここまで" Then GoTo byb
            buf(6) = "予備1：" & buff
            buff = LineInput(filenum)
            If buff = "予備ここまで" Then GoTo byb
            buf(7) = "予備2：" & buff
            buff = LineInput(filenum)
            If buff = "予備ここまで" Then GoTo byb
            buf(8) = "予備3：" & buff
            buff = LineInput(filenum)
            If buff = "予備ここまで" Then GoTo byb
            buf(9) = "予備4：" & buff
            buff = LineInput(filenum)
            If buff = "予備ここまで" Then GoTo byb
            buf(10) = "予備5：" & buff
            buff = LineInput(filenum)
            If buff = "予備ここまで" Then GoTo byb
            buff = LineInput(filenum)
byb:
            ' The line after the marker is stored without a label.
            buf(13) = LineInput(filenum)
            buff = "箇所：" & LineInput(filenum)
            buf(12) = buff
            ' The date line gives the year in characters 1-4, the month in characters 6-7 and the
            ' day in the last two characters. A year of 0001 counts as unset and prints blank
            ' fields.
            buff = LineInput(filenum)
            If Strings.Left(buff, 4) = "0001" Then
                buf(11) = "撮影年月日：    年   月   日"
            Else
                buf(11) = "撮影年月日：" & Strings.Left(buff, 4) & "年 " & Strings.Mid(Strings.Left(buff, 7), 6) & "月 " & Strings.Right(buff, 2) & "日"
            End If
            Finally
            ' Closing the file in Finally frees the file number even when a LineInput runs past
            ' the end of a short record.
            FileClose(filenum)
            End Try
            PhotoTitle(Btn_No, Page) = buf(DenText(0))
            For i = 0 To 7
                ' Every line, including the eighth, ends with CRLF in TextData, while TextTmp
                ' keeps each line separately.
                TextData(Btn_No, Page) = TextData(Btn_No, Page) & buf(DenText(i + 1)) & vbCrLf
                TextTmp(i, Btn_No, Page) = buf(DenText(i + 1))
            Next
            ' After the third slot, the cursor moves to the next page and MaxPage follows it, so
            ' MaxPage is one past the last full page.
            If Btn_No = 2 Then
                Btn_No = 0
                Page = Page + 1
                MaxPage = Page
                ' In DEMO mode, Page never passes 5, so later photos are written again into page
                ' 5's slots.
                If DEMO Then
                    If Page >= 6 Then
                        Page = 5
                        MaxPage = 5
                    End If
                End If
            Else
                Btn_No = Btn_No + 1
            End If
        Next
    End Sub

    Private Sub LstSMN_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LstSMN.MouseUp
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Right
                ' Edit and delete are enabled on right-click only when at least one photo is
                ' selected.
                If LstSMN.SelectedItems.Count = 0 Then
                    MenuPhotoEdit.Enabled = False
                    MenuPhotoDel.Enabled = False
                    Exit Sub
                End If
                MenuPhotoEdit.Enabled = True
                MenuPhotoDel.Enabled = True
        End Select
    End Sub
    '全てのフォルダを開く
    Private Sub btnFAll_Click(sender As Object, e As EventArgs) Handles btnFAll.Click
        tv_Folder.ExpandAll()
    End Sub
    'フォルダを開く
    Private Sub btnFOpen_Click(sender As Object, e As EventArgs) Handles btnFOpen.Click
        Try
            ' With no node selected, SelectedNode is Nothing and the resulting exception shows the
            ' message.
            tv_Folder.SelectedNode.ExpandAll()
        Catch ex As Exception
            MsgBox("フォルダが選択されていません", vbOKOnly + vbExclamation)
        End Try
    End Sub
    '電子黒板の種類を変える
    Private Sub Mnu_DenH_Click(sender As Object, e As EventArgs) Handles Mnu_DenH.Click
        Dim Smem As String
        ' The old board type is kept so that the text box can be cleared when the trailing 機
        ' appears or disappears after the dialog.
        Smem = DN_G
        Dim frm As New frmDenChange()
        frm.ShowDialog()
        If (Strings.Right(Smem, 1) = "機" And Strings.Right(DN_G, 1) <> "機") Or
            (Strings.Right(Smem, 1) <> "機" And Strings.Right(DN_G, 1) = "機") Then
            txtKouTNo.Text = ""
        End If
        ' Both refresh calls run even if the board type did not change.
        Call DenChange()
        Call changeTagC()
    End Sub
End Class
