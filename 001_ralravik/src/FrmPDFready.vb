''' <summary>
''' Dialog that gathers PDF output settings into shared variables and reports through Cxl whether
''' the user confirmed them. Load fills the controls from those variables and sets Cxl to True, so
''' any close other than a successful OK counts as a cancel. The spin-box handlers keep the chosen
''' range within 1 to MaxPage with start at or below last. OK writes the choices back and closes
''' only if the range has something to print or the cover is included.
''' </summary>
Public Class FrmPDFready

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click

        If RdbPrintYes.Checked Then
            D_PagePrint = True
        Else
            D_PagePrint = False
        End If

        ' txtStartPage_TextChanged resets empty, non-numeric or non-positive text to 1, so this
        ' conversion gets a positive number.
        D_CountStart = CShort(txtStartPage.Text)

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
        ' startPrtPage keeps its previous value here, so with startPrtPage 1 and LastPrtPage 0 the
        ' loop below runs no pages and the cover alone passes the check.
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
        ' 印刷と共通の 1～3 を入れる(PDF の画素数には PDF_Save が直す)
        If RdbImgL.Checked Then
            PrintImgQ = 1
        ElseIf RdbImgM.Checked Then
            PrintImgQ = 2
        Else
            PrintImgQ = 3
        End If

        '---印刷するページに印刷データがあるかどうか、わかりやすいメッセージ(2022/8/16)
        Dim TextDataP As String = ""
        ' Builds one string from every slot k 0 to 2 of each page. RTxtWord turns the RTF into
        ' plain text, so formatting with no text adds nothing. Any non-empty path, text or title
        ' makes the range printable.
        For i = startPrtPage To LastPrtPage
            For k As Int16 = 0 To 2
                TextDataP = TextDataP & FilePath(k, i)
                RTxtWord.Rtf = TextData(k, i)
                TextDataP = TextDataP & RTxtWord.Text
                RTxtWord.Rtf = PhotoTitle(k, i)
                TextDataP = TextDataP & RTxtWord.Text
            Next k
        Next i

        ' An empty result means nothing to print, unless the cover is printed. Exit Sub leaves the
        ' dialog open with the user's choices intact.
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
    ''' With MaxPage 10 and last page 7, typing 15 becomes 10, then 7.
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
    ''' Raising the start drags the last page up with it, and lowering the last page pulls the start
    ''' down. Each write fires the other handler, which then finds the order already correct, so
    ''' they do not loop.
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

    Private Sub FrmPDFready_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Set before anything else so closing the window counts as a cancel. Only BtnOK sets it to
        ' False.
        Cxl = True
        If D_PagePrint = False Then
            RdbPrintNo.Checked = True
        Else
            RdbPrintYes.Checked = True
        End If

        txtStartPage.Text = D_CountStart

        ' Caps what the spin boxes accept at MaxPage, before the LostFocus clamps apply.
        numLpage.Maximum = MaxPage
        numSPage.Maximum = MaxPage
        ' Both the codes 1 to 3 and the pixel widths 320/800/1600 are read. Any other value keeps
        ' the designer default, standard.
        Select Case PrintImgQ
            Case 1, 320
                RdbImgL.Checked = True
            Case 2, 800
                RdbImgM.Checked = True
            Case 3, 1600
                RdbImgH.Checked = True
        End Select
    End Sub


    ''' <summary>
    ''' Assigning "1" raises this event again, but "1" passes every check, so it stops there.
    ''' </summary>
    Private Sub txtStartPage_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtStartPage.TextChanged

        If txtStartPage.Text = "" Then
            txtStartPage.Text = 1
        End If

        If IsNumeric(txtStartPage.Text) = False Then
            txtStartPage.Text = 1
        End If

        If IsNumeric(txtStartPage.Text) = True And txtStartPage.Text <= 0 Then
            txtStartPage.Text = 1
        End If
    End Sub
End Class
