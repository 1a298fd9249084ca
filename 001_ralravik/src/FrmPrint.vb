''' <summary>
''' Turns the print dialog's choices into the shared print settings and tells the caller through Cxl
''' whether to go ahead. Load fills the controls from those same shared values, so the last choices
''' reappear, and sets Cxl to True so that any way of closing other than a successful OK counts as a
''' cancel. OK copies printer, copies, colour, index mode, page range and image quality, then checks
''' that the range holds something to print before closing with Cxl False. The two page spinners
''' keep start and end in order while they change and are clamped to 1 through MaxPage when they
''' lose focus.
''' </summary>
Public Class FrmPrint

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click

        PrinterN = CmbPrinter.Text
        PrtPage_bu = Convert.ToInt16(numCopies.Value)
        PageColor = RdbColor.Checked

        ' IndexPrint becomes 0, 1 or 2; the third index option (RdbIndexOnly in Load) is reached
        ' through Else.
        If RdbIndexNo.Checked Then
            IndexPrint = 0
        ElseIf RdbIndexYes.Checked Then
            IndexPrint = 1
        Else
            IndexPrint = 2
        End If

        If RdbAll.Checked Then
            CoverPrint = True
            startPrtPage = 1
            LastPrtPage = MaxPage
            PrtPage = 1
        End If
        If RdbAll2.Checked Then
            CoverPrint = False
            startPrtPage = 1
            LastPrtPage = MaxPage
            PrtPage = 1
        End If
        ' startPrtPage is left as it was, so with a start of 1 or more the check loop below runs
        ' no times and OK passes only because CoverPrint is True.
        If RdbCover.Checked Then
            CoverPrint = True
            LastPrtPage = 0
        End If
        If RdbNow.Checked Then
            CoverPrint = False
            startPrtPage = Page
            PrtPage = Page
            LastPrtPage = Page
        End If
        If RdbSitei.Checked Then
            CoverPrint = False
            startPrtPage = Convert.ToInt16(numSPage.Value)
            PrtPage = Convert.ToInt16(numSPage.Value)
            LastPrtPage = Convert.ToInt16(numLpage.Value)
        End If
        ' 印刷は 200*/320*/400*PrintImgQ で拡大するので、PDF の画素数ではなく 1～3 を入れる
        If RdbImgL.Checked Then
            PrintImgQ = 1
        ElseIf RdbImgM.Checked Then
            PrintImgQ = 2
        Else
            PrintImgQ = 3
        End If

        '---印刷するページに印刷データがあるかどうか
        Dim TextDataP As String = ""
        ' For slots 0 to 2 of each page, joins the photo path and the plain text of body and
        ' title. RTxtWord turns the stored RTF into text, so formatting with no characters counts
        ' as empty. A page with only a title "A" leaves TextDataP as "A", which is enough to
        ' print.
        For i = startPrtPage To LastPrtPage
            For k As Int16 = 0 To 2
                TextDataP = TextDataP & FilePath(k, i)
                RTxtWord.Rtf = TextData(k, i)
                TextDataP = TextDataP & RTxtWord.Text
                RTxtWord.Rtf = PhotoTitle(k, i)
                TextDataP = TextDataP & RTxtWord.Text
            Next k
        Next i

        ' 表紙を印刷する場合は写真ページが空でも続ける（表紙の確認は FilePrint が行う）
        If TextDataP = "" And CoverPrint = False Then
            MsgBox("選択したページ範囲に印刷データがありません。", MsgBoxStyle.Information, "印刷データ確認")
            Exit Sub
        Else
            Cxl = False
            Me.Close()
        End If

    End Sub

    Private Sub BtnCxl_Click(sender As System.Object, e As System.EventArgs) Handles BtnCxl.Click
        Cxl = True
        Me.Close()

    End Sub

    Private Sub RdbSitei_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdbSitei.CheckedChanged

        If RdbSitei.Checked Then
            numSPage.Enabled = True
            numLpage.Enabled = True
        Else
            numSPage.Enabled = False
            numLpage.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clamps on leaving the box: below 1 becomes 1, above MaxPage becomes MaxPage, then the start
    ''' is pulled down to the end. With MaxPage 10 and end 5, typing 12 gives 10 and then 5.
    ''' </summary>
    Private Sub numSPage_LostFocus(sender As System.Object, e As System.EventArgs) Handles numSPage.LostFocus
        If numSPage.Value <= 0 Then
            numSPage.Value = 1
        End If
        If numSPage.Value > MaxPage Then
            numSPage.Value = MaxPage
        End If

        If numSPage.Value > numLpage.Value Then
            numSPage.Value = numLpage.Value
        End If
    End Sub

    Private Sub numLpage_LostFocus(sender As System.Object, e As System.EventArgs) Handles numLpage.LostFocus
        If numLpage.Value <= 0 Then
            numLpage.Value = 1
        End If
        If numLpage.Value > MaxPage Then
            numLpage.Value = MaxPage
        End If
        If numLpage.Value < numSPage.Value Then

            numLpage.Value = numSPage.Value
        End If
    End Sub

    ''' <summary>
    ''' While spinning, the other bound follows so start never exceeds end; the change it makes
    ''' raises the other handler, which then finds nothing to change.
    ''' </summary>
    Private Sub numSPage_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSPage.ValueChanged
        If numSPage.Value > numLpage.Value Then
            numLpage.Value = numSPage.Value
        End If
    End Sub

    Private Sub numLpage_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numLpage.ValueChanged
        If numLpage.Value < numSPage.Value Then
            numSPage.Value = numLpage.Value
        End If
    End Sub

    Private Sub FrmPrint_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' 実行ボタン以外（キャンセル・×ボタン）で閉じたときは印刷しない
        Cxl = True

        For Each prnName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            CmbPrinter.Items.Add(prnName)
        Next
        ' The saved printer is reselected only if it is still installed; otherwise the system
        ' default printer's name is chosen.
        If PrinterN <> "" AndAlso CmbPrinter.Items.Contains(PrinterN) Then
            CmbPrinter.SelectedItem = PrinterN
        Else
            CmbPrinter.SelectedItem = New System.Drawing.Printing.PrinterSettings().PrinterName
        End If

        numCopies.Value = PrtPage_bu
        If PageColor Then
            RdbColor.Checked = True
        Else
            RdbMono.Checked = True
        End If
        Select Case IndexPrint
            Case 1
                RdbIndexYes.Checked = True
            Case 2
                RdbIndexOnly.Checked = True
        End Select

        numLpage.Maximum = MaxPage
        numSPage.Maximum = MaxPage
        Select Case PrintImgQ
            Case 1, 320
                RdbImgL.Checked = True
            Case 2, 800
                RdbImgM.Checked = True
            Case 3, 1600
                RdbImgH.Checked = True
        End Select
    End Sub

End Class
