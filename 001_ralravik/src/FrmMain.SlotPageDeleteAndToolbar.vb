' Handles the main form's per-page photo slots, header text fields, page-navigation buttons and
' toolbar commands. Each slot is addressed by a (slot, page) pair across parallel arrays such as
' FilePath, TextData and MamePath, and PhotoDataCopy moves a whole slot between pairs. Imgins uses
' it to shift later slots forward one place, and PageDel checks a page for content before opening
' the delete dialog. Modal dialogs report cancellation through the shared Cxl flag, which each
' caller reads and then resets. Most edits call changeTagC, and the two save-as routines update
' PathName, PathNameB and D_SaveType2 to record which file format was last written.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Reflection
Imports System.Drawing.Imaging
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Runtime.InteropServices

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every per-slot field from slot Btn2 of page P2 into slot Btn1 of page P1, so
    ''' destination comes first. Any field added to the slot arrays must also be added here, or
    ''' inserts and shifts will leave it behind.
    ''' </summary>
    Private Sub PhotoDataCopy(ByRef Btn1 As Short, ByRef P1 As Short, ByRef Btn2 As Short, ByRef P2 As Short)

        FilePath(Btn1, P1) = FilePath(Btn2, P2)
        DrawPath(Btn1, P1) = DrawPath(Btn2, P2)
        DrawSize(Btn1, P1) = DrawSize(Btn2, P2)
        TextData(Btn1, P1) = TextData(Btn2, P2)
        PhotoTitle(Btn1, P1) = PhotoTitle(Btn2, P2)
        PhotoTurn(Btn1, P1) = PhotoTurn(Btn2, P2)
        FileSize(Btn1, P1) = FileSize(Btn2, P2)
        MamePath(Btn1, P1) = MamePath(Btn2, P2)
        MameTurn(Btn1, P1) = MameTurn(Btn2, P2)
        MameSize(Btn1, P1) = MameSize(Btn2, P2)
        Mamezu(Btn1, P1) = Mamezu(Btn2, P2)
        TextLine(Btn1, P1) = TextLine(Btn2, P2)
        PhotoCutSave(Btn1, P1) = PhotoCutSave(Btn2, P2)
        MameCutSave(Btn1, P1) = MameCutSave(Btn2, P2)
        PT_Change(Btn1, P1) = PT_Change(Btn2, P2)
        PhotoDate(Btn1, P1) = PhotoDate(Btn2, P2)
        ' TextTmp holds eight entries per slot (0 to 7), while TextTmpF below holds nine (0 to 8).
        For Cou As Short = 0 To 7
            TextTmp(Cou, Btn1, P1) = TextTmp(Cou, Btn2, P2)
        Next Cou
        For Cou As Short = 0 To 8
            TextTmpF(Cou, Btn1, P1) = TextTmpF(Cou, Btn2, P2)
        Next Cou

    End Sub

    ''' <summary>
    ''' Opens an empty slot on the current page by pushing slot contents one place toward the end of
    ''' the book, then refreshes the page display.
    ''' </summary>
    Private Sub Imgins()

        Dim Z As Short
        Dim Y As Short
        Dim Px As Short
        Dim B1 As Short
        Dim B2 As Short

        Z = MaxPage

        ' Walks pages from the last one back down to the page after the current one, so each
        ' page's overflow slot lands on page Y+1 only after Y+1 has already moved its own contents
        ' forward. For example, with MaxPage 3 and Page 1, pages 3 and then 2 are shifted before
        ' page 1 is touched.
        For Y = Z To Page + 1 Step -1

            ' Layout 0 pages use three slots. Slot 2 overflows into slot 0 of the next page, then
            ' the reverse-stepping inner loop copies slot 1 to 2 and then slot 0 to 1, so no slot
            ' is overwritten before it has been copied.
            If PageLayout(Y) = 0 Then
                B1 = 0
                Px = Y + 1
                B2 = 2
                PhotoDataCopy(B1, Px, B2, Y)
                For X As Short = 1 To 0 Step -1
                    B2 = X + 1
                    PhotoDataCopy(B2, Y, X, Y)
                Next X
            Else
                ' Other layouts use two slots. Slot 1 overflows into slot 0 of the next page, and
                ' slot 0 moves up to slot 1.
                B2 = 0
                Px = Y + 1
                B1 = 1
                PhotoDataCopy(B2, Px, B1, Y)
                B1 = 1
                Px = 0
                PhotoDataCopy(B1, Y, Px, Y)
            End If
        Next Y

        'ページを開けた
        B1 = 0
        ' The current page is not shifted internally. Only its slot 2 is pushed to slot 0 of the
        ' next page, and slot 2 is then cleared to give the empty position.
        Px = Page + 1
        B2 = 2
        PhotoDataCopy(B1, Px, B2, Page)

        '開けたページをクリア
        B2 = 2
        PhotoDataClear(B2, Page)

        ' MaxPage grows only when slot 0 of the page past the end received a photo path, text,
        ' title, drawing or sketch.
        If FilePath(0, MaxPage + 1) <> "" Or TextData(0, MaxPage + 1) <> "" Or PhotoTitle(0, MaxPage + 1) <> "" Or DrawPath(0, MaxPage + 1) <> "" Or MamePath(0, MaxPage + 1) <> "" Then
            MaxPage = MaxPage + 1
        End If

        PageReflesh()

    End Sub

    ''' <summary>
    ''' Deletes an image from slot 0 through FrmImgDel, which reads the slot from Btn_No. When the
    ''' dialog was not cancelled, the image cache and page view are rebuilt and the document is
    ''' marked changed.
    ''' </summary>
    Private Sub BtnDel1_Click(sender As Object, e As EventArgs) Handles BtnDel1.Click

        Btn_No = 0

        Dim frmDel As New FrmImgDel
        frmDel.ShowDialog()

        If Cxl = False Then

            Page = Page  '表示の更新用
            ImgCash()
            PageReflesh()
            changeTagC()

        Else

            ' Resets the cancel flag so the next dialog starts from a clean state.
            Cxl = False

        End If


    End Sub

    ''' <summary>
    ''' Same as BtnDel1_Click for slot 1, with an extra repaint after the dialog closes.
    ''' </summary>
    Private Sub BtnDel2_Click(sender As Object, e As EventArgs) Handles BtnDel2.Click

        Btn_No = 1

        Dim frmDel As New FrmImgDel
        frmDel.ShowDialog()
        Refresh()

        If Cxl = False Then

            Page = Page  '表示の更新用
            ImgCash()
            PageReflesh()
            changeTagC()

        Else

            Cxl = False

        End If

    End Sub

    ''' <summary>
    ''' Same as BtnDel1_Click for slot 2.
    ''' </summary>
    Private Sub BtnDel3_Click(sender As Object, e As EventArgs) Handles BtnDel3.Click

        Btn_No = 2

        Dim frmDel As New FrmImgDel
        frmDel.ShowDialog()
        Refresh()

        If Cxl = False Then

            Page = Page  '表示の更新用
            ImgCash()
            PageReflesh()
            changeTagC()

        Else

            Cxl = False

        End If

    End Sub

    Private Sub BtnPageDel_Click(sender As Object, e As EventArgs) Handles BtnPageDel.Click

        PageDel()

    End Sub

    ''' <summary>
    ''' Opens the page delete dialog when the current page has content, or when it is empty but is
    ''' not the last page. An empty last page is left alone, and nothing is shown for it.
    ''' </summary>
    Private Sub PageDel()

        Dim AAA As String

        'ページの中を調べる
        NowLayout = PageLayout(Page)

        ' Builds one string from all three file paths plus the plain text of each slot's body and
        ' title. An empty result means the page holds nothing.
        AAA = FilePath(1, Page) + FilePath(2, Page) + FilePath(0, Page)
        For X As Short = 0 To 2
            ' TextData and PhotoTitle are stored as RTF, so they are loaded into RTxtWord and read
            ' back through Text. This keeps RTF markup from making an empty-looking title count as
            ' content.
            RTxtWord.Rtf = TextData(X, Page)
            AAA = AAA & RTxtWord.Text
            RTxtWord.Rtf = PhotoTitle(X, Page)
            AAA = AAA & RTxtWord.Text
        Next X

        If AAA <> "" Then

            Dim frmDel As New FrmPageDel
            frmDel.ShowDialog()

            ChangePage = True
            ' NowLayout was captured before the dialog, so LayoutChange runs only when the delete
            ' changed this page's layout.
            If NowLayout <> PageLayout(Page) Then LayoutChange()
            Page = Page  '表示の更新用

            ImgCash()
            PageReflesh()

        Else
            If AAA = "" And Page <> MaxPage Then

                Dim frmDel As New FrmPageDel
                frmDel.ShowDialog()
                Refresh()

                ChangePage = True
                If NowLayout <> PageLayout(Page) Then LayoutChange()
                Page = Page  '表示の更新用

                ImgCash()
                PageReflesh()

            End If
        End If

        ' Cxl is checked even when no dialog was shown. In that case it keeps whatever value it
        ' already had.
        If Cxl = False Then

            changeTagC()

        Else

            Cxl = False

        End If

    End Sub

    ''' <summary>
    ''' Copies the header text boxes into their display labels when the tab control is clicked. Note
    ''' the crossed names: txtNengo feeds L_Nengo2 and txtNengo2 feeds L_Nengo3.
    ''' </summary>
    Private Sub TabCon_Click(sender As Object, e As EventArgs) Handles TabCon.Click

        L_KouNo.Text = txtKouNo.Text                                         '工事No.
        L_Nendo.Text = txtNendo.Text                                         '年度
        L_Chaku.Text = txtChaku.Text                                         '着工
        L_KouAdd.Text = txtKouAdd.Text                                       '工事場所(地番)
        L_KouKasyo.Text = txtKouKasyo.Text                                   '工事箇所
        L_Kouki.Text = txtKouki.Text                                         '施工期間
        L_KouName.Text = txtKouName.Text                                     '工事名
        L_Nengo1.Text = txtNengo1.Text                                       '年号１
        L_Nengo2.Text = txtNengo.Text                                        '年号2
        L_Nengo3.Text = txtNengo2.Text                                       '年号3
        L_Sekou.Text = txtSekou.Text                                         '施工業者
        L_Shun.Text = txtShun.Text                                           '施工時期

    End Sub

    Private Sub txtTitle2_TextChanged(sender As Object, e As EventArgs) Handles txtTitle2.TextChanged

        changeTagC()
        ' Truncating assigns Text, which raises TextChanged again. The second pass finds the
        ' length within the limit and only calls changeTagC.
        If Len(txtTitle2.Text) > 8 Then txtTitle2.Text = Strings.Left(txtTitle2.Text, 8)

    End Sub

    Private Sub txtKouNo_TextChanged(sender As Object, e As EventArgs) Handles txtKouNo.TextChanged

        changeTagC()
        If Len(txtKouNo.Text) > 5 Then txtKouNo.Text = Strings.Left(txtKouNo.Text, 5)

    End Sub

    Private Sub txtNendo_TextChanged(sender As Object, e As EventArgs) Handles txtNendo.TextChanged

        changeTagC()
        If Len(txtNendo.Text) > 2 Then txtNendo.Text = Strings.Left(txtNendo.Text, 2)

    End Sub

    Private Sub txtKouName_TextChanged(sender As Object, e As EventArgs) Handles txtKouName.TextChanged

        changeTagC()
        If Len(txtKouName.Text) > 5 Then txtKouName.Text = Strings.Left(txtKouName.Text, 5)

    End Sub

    Private Sub txtKouKasyo_TextChanged(sender As Object, e As EventArgs) Handles txtKouKasyo.TextChanged

        changeTagC()
        If Len(txtKouKasyo.Text) > 5 Then txtKouKasyo.Text = Strings.Left(txtKouKasyo.Text, 5)

    End Sub

    Private Sub txtKouAdd_TextChanged(sender As Object, e As EventArgs) Handles txtKouAdd.TextChanged

        changeTagC()
        If Len(txtKouAdd.Text) > 5 Then txtKouAdd.Text = Strings.Left(txtKouAdd.Text, 5)

    End Sub

    Private Sub txtKouki_TextChanged(sender As Object, e As EventArgs) Handles txtKouki.TextChanged

        changeTagC()
        If Len(txtKouki.Text) > 5 Then txtKouki.Text = Strings.Left(txtKouki.Text, 5)

    End Sub

    Private Sub txtChaku_TextChanged(sender As Object, e As EventArgs) Handles txtChaku.TextChanged

        changeTagC()
        If Len(txtChaku.Text) > 5 Then txtChaku.Text = Strings.Left(txtChaku.Text, 5)

    End Sub

    Private Sub txtShun_TextChanged(sender As Object, e As EventArgs) Handles txtShun.TextChanged

        changeTagC()
        If Len(txtShun.Text) > 5 Then txtShun.Text = Strings.Left(txtShun.Text, 5)

    End Sub

    Private Sub txtSekou_TextChanged(sender As Object, e As EventArgs) Handles txtSekou.TextChanged

        changeTagC()
        If Len(txtSekou.Text) > 5 Then txtSekou.Text = Strings.Left(txtSekou.Text, 5)

    End Sub

    ''' <summary>
    ''' This handler also fires for txtNengo1 but truncates only txtNengo, so an edit to txtNengo1
    ''' runs this handler and its own, calling changeTagC twice.
    ''' </summary>
    Private Sub txtNengo_TextChanged(sender As Object, e As EventArgs) Handles txtNengo.TextChanged, txtNengo1.TextChanged

        changeTagC()
        If Len(txtNengo.Text) > 2 Then txtNengo.Text = Strings.Left(txtNengo.Text, 2)

    End Sub

    Private Sub txtNengo2_TextChanged(sender As Object, e As EventArgs) Handles txtNengo2.TextChanged

        changeTagC()
        If Len(txtNengo2.Text) > 2 Then txtNengo2.Text = Strings.Left(txtNengo2.Text, 2)

    End Sub

    Private Sub txtNengo1_TextChanged(sender As Object, e As EventArgs) Handles txtNengo1.TextChanged

        changeTagC()
        If Len(txtNengo1.Text) > 2 Then txtNengo1.Text = Strings.Left(txtNengo1.Text, 2)

    End Sub

    Private Sub RdbPrintYes_CheckedChanged(sender As Object, e As EventArgs) Handles RdbPrintYes.CheckedChanged

        changeTagC()

    End Sub

    ''' <summary>
    ''' Forces the start page number to stay a positive number, because PrintReady converts it with
    ''' CShort. For example, "", "abc" and "-3" all become "1", while "7" stays as it is.
    ''' </summary>
    Private Sub txtStartPage_TextChanged(sender As Object, e As EventArgs) Handles txtStartPage.TextChanged

        changeTagC()

        If txtStartPage.Text = "" Then
            txtStartPage.Text = 1
        End If

        If Not IsNumeric(txtStartPage.Text) Then
            txtStartPage.Text = 1
        End If

        ' By this point the text is numeric, since the earlier checks replaced anything else with
        ' "1". That keeps CDbl from failing even though And evaluates both sides.
        If IsNumeric(txtStartPage.Text) And CDbl(txtStartPage.Text) <= 0 Then
            txtStartPage.Text = 1
        End If

    End Sub

    ''' <summary>
    ''' Restores the header fields from their stored D_ defaults. Each assignment raises
    ''' TextChanged, so the document is marked changed and the length limits apply.
    ''' </summary>
    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click

        txtTitle2.Text = D_Title
        txtKouNo.Text = D_KouNo
        txtNendo.Text = D_Nendo
        txtKouName.Text = D_KouName
        txtKouKasyo.Text = D_KouKasyo
        txtKouAdd.Text = D_KouAdd
        txtKouki.Text = D_Kouki
        txtChaku.Text = D_Chaku
        txtShun.Text = D_Shun
        txtSekou.Text = D_Sekou
        ' All three era fields take the same D_Nengo default.
        txtNengo.Text = D_Nengo
        txtNengo2.Text = D_Nengo
        txtNengo1.Text = D_Nengo

    End Sub

    ''' <summary>
    ''' Toggles between a compact 654-pixel-wide window and a 1024-pixel one. A maximized window is
    ''' first restored to 1024 by 746, so from maximized it always ends compact.
    ''' </summary>
    Private Sub TolScreen_Click(sender As Object, e As EventArgs) Handles TolScreen.Click

        TabMain.Focus()
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Width = 1024
            Height = 746
        End If

        If Width <> 654 Then
            Width = 654
            ' Scrolls back to the top-left so the narrowed window shows the start of the form.
            AutoScrollPosition = New Point(0, 0)
            ToolStrip1.Focus()
        Else
            If Width = 654 Then Width = 1024
        End If

    End Sub

    Private Sub BtnLastpage_Click(sender As Object, e As EventArgs) Handles BtnLastpage.Click

        LastPage()

    End Sub

    ''' <summary>
    ''' Moves ahead ten pages but stops at MaxPage. For example, Page 1 with MaxPage 20 goes to 11,
    ''' while Page 15 goes to 20.
    ''' </summary>
    Private Sub BtnNext10_Click(sender As Object, e As EventArgs) Handles BtnNext10.Click

        If Page + 10 < MaxPage Then
            Page = Page + 10
        Else
            Page = MaxPage
        End If

        ' In DEMO mode the page is capped at 5, whatever the jump would give.
        If DEMO Then
            If Page >= 5 Then
                Page = 5
            End If
        End If

        lblStatus.Text = "ページ移動中．．．"
        If MaxPage < Page Then MaxPage = Page
        ' All navigation buttons are disabled and the form is repainted before the slow reload, so
        ' the user sees the busy state and cannot queue further jumps.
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
        Refresh()

        ' ChangePage is raised before LayoutChange, ImgCash and PageReflesh rebuild the page, in
        ' that order.
        ChangePage = True
        LayoutChange()
        ImgCash()
        PageReflesh()

        lblStatus.Text = ""

    End Sub

    Private Sub BtnNextpage_Click(sender As Object, e As EventArgs) Handles BtnNextpage.Click

        NextPage()

    End Sub

    Private Sub BtnBackPage_Click(sender As Object, e As EventArgs) Handles BtnBackPage.Click

        PageBack()

    End Sub

    ''' <summary>
    ''' Moves back ten pages but never below page 1. For example, 15 goes to 5 and 8 goes to 1.
    ''' Unlike the forward jump, there is no DEMO cap.
    ''' </summary>
    Private Sub BtnBack10_Click(sender As Object, e As EventArgs) Handles BtnBack10.Click

        If Page - 10 > 1 Then
            Page = Page - 10
        Else
            Page = 1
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
        Refresh()

        ChangePage = True
        LayoutChange()
        ImgCash()
        PageReflesh()

        lblStatus.Text = ""

    End Sub

    Private Sub BtnToppage_Click(sender As Object, e As EventArgs) Handles BtnToppage.Click

        TopPage()

    End Sub

    Private Sub TolAutoNo_Click(sender As Object, e As EventArgs) Handles TolAutoNo.Click

        Autonumber()

    End Sub

    Private Sub TolSetup_Click(sender As Object, e As EventArgs) Handles TolSetup.Click

        Setupdia()

    End Sub

    Private Sub TolPrint_Click(sender As Object, e As EventArgs) Handles TolPrint.Click

        PrintReady()

    End Sub

    ''' <summary>
    ''' Checks that a printer exists, closes the delivery-check window, copies the print options
    ''' into shared settings and shows FrmPrint. The actual print runs only if that dialog was not
    ''' cancelled.
    ''' </summary>
    Private Sub PrintReady()  '印刷ボタン押下

        Dim listCount As Short

        TabMain.Focus()

        ' Counts printers only to detect the zero case. InstalledPrinters has no cheaper emptiness
        ' check in this code.
        For Each prnName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters

            listCount += 1

        Next

        If listCount = 0 Then

            MsgBox("プリンターがインストールされていないため、印刷を続行できません。",
                vbCritical, "印刷エラー")
            Exit Sub

        Else

            For Each f As Form In My.Application.OpenForms

                If f.Text = "電子納品データの確認" Then

                    f.Close()
                    ' Leaving the loop right after Close avoids continuing to enumerate OpenForms
                    ' while the form is being removed from it.
                    Exit For

                End If

            Next
            If DN = " 【電子納品モード】" And TabMain.SelectedIndex <> 0 Then
                '電子納品モードの時は印刷設定タブを表示するために検索タブへ移動する。
                TabMain.SelectedIndex = 0
            End If

        End If

        If RdbPrintNo.Checked = True Then

            D_PagePrint = False

        Else
            D_PagePrint = True
        End If

        ' Relies on txtStartPage_TextChanged having kept the text numeric and positive.
        D_CountStart = CShort(txtStartPage.Text)

        Dim frmPrt As New FrmPrint
        frmPrt.ShowDialog()
        Refresh()

        If Cxl = False Then

            FilePrint()

        End If


    End Sub

    Private Sub TolIndexP_Click(sender As Object, e As EventArgs) Handles TolIndexP.Click

        Indexpreview()

    End Sub

    Private Sub TolMainP_Click(sender As Object, e As EventArgs) Handles TolMainP.Click

        Printpreview()

    End Sub

    Private Sub TolCoverP_Click(sender As Object, e As EventArgs) Handles TolCoverP.Click

        Coverpreview()

    End Sub

    Private Sub TolPDFSave_Click(sender As Object, e As EventArgs) Handles TolPDFSave.Click

        PDF_Save()

    End Sub

    Private Sub TolSave_Click(sender As Object, e As EventArgs) Handles TolSave.Click

        FileUpdate()

    End Sub

    Private Sub TolOpen_Click(sender As Object, e As EventArgs) Handles TolOpen.Click

        FileOpen_Sub()

    End Sub

    ''' <summary>
    ''' Closes the delivery-check window, runs the auto-numbering dialog and redraws the page.
    ''' </summary>
    Private Sub Autonumber()

        TabMain.Focus()

        For Each f As Form In My.Application.OpenForms

            If f.Text = "電子納品データの確認" Then

                f.Close()
                Exit For

            End If

        Next


        Dim frmAuto As New FrmAutoNum
        frmAuto.ShowDialog()

        If ChangeTag = "変更" Then

            ' The caption is the assembly name, the mode text DN, " - " and the file name without
            ' extension. The trailing "  *" marks unsaved changes.
            Text = Assembly.GetExecutingAssembly().GetName().Name & DN & " - " & Path.GetFileNameWithoutExtension(PathName) & "  *"
        End If

        PageReflesh()

    End Sub

    ''' <summary>
    ''' Opens the sketch in slot 0 for preview only when one is set. MamePreview and Btn_No tell the
    ''' dialog which kind of image and which slot it is working with.
    ''' </summary>
    Private Sub PctMame1_DoubleClick(sender As Object, e As EventArgs) Handles PctMame1.DoubleClick

        If MamePath(0, Page) <> "" Then

            MamePreview = True
            Btn_No = 0
            PreviewPath = MamePath(0, Page)
            Dim frmPrev As New FrmPreview
            frmPrev.ShowDialog()
            ' Images are reloaded after the dialog because the preview may have changed the
            ' sketch. MamePreview is cleared only afterwards, so it stays set for the whole
            ' dialog.
            ImgRead()
            PageReflesh()
            MamePreview = False

        End If

    End Sub

    Private Sub PctMame2_DoubleClick(sender As Object, e As EventArgs) Handles PctMame2.DoubleClick

        If MamePath(1, Page) <> "" Then

            MamePreview = True
            Btn_No = 1
            PreviewPath = MamePath(1, Page)
            Dim frmPrev As New FrmPreview
            frmPrev.ShowDialog()
            ImgRead()
            PageReflesh()
            MamePreview = False

        End If

    End Sub

    Private Sub PctMame3_DoubleClick(sender As Object, e As EventArgs) Handles PctMame3.DoubleClick

        If MamePath(2, Page) <> "" Then

            MamePreview = True
            Btn_No = 2
            PreviewPath = MamePath(2, Page)
            Dim frmPrev As New FrmPreview
            frmPrev.ShowDialog()
            ImgRead()
            PageReflesh()
            MamePreview = False

        End If

    End Sub

    ''' <summary>
    ''' Save-as in the Nfile format. It asks for a name, appends the extension when missing and
    ''' writes through FileSave. Cancel sets Cxl for the caller.
    ''' </summary>
    Private Sub FileNewSave()

        ' In Renkei mode the image copies are always written, whatever D_SaveOPT was before.
        If Renkei = True Then

            D_SaveOPT = True

        End If

        Dim Titolo As String

        If DN = " 【工事写真モード】" And D_SaveOPT = False Then

            Titolo = "名前を付けて保存（画像データは含めず保存）"

        Else

            Titolo = "名前を付けて保存（画像は複製をフォルダへ出力）"

        End If

        With SaveFileDialog1
            .Filter = "専用ﾌｧｲﾙ(*" & Nfile & ")|*" & Nfile
            .Title = Titolo
            Dim OldPathName As String = PathName
            ' An untitled document offers the title text box contents as the suggested file name.
            If PathName = "（無題）" Then
                PathName = TxtTitle.Text
            End If
            .FileName = Path.GetFileNameWithoutExtension(PathName)

            ' Cancel sets Cxl for callers and puts PathName back to the name it had before.
            If .ShowDialog() = DialogResult.Cancel Then
                Cxl = True
                PathName = OldPathName
                Exit Sub
            Else
                ' DrawData is cleared whenever the chosen name differs from the current one.
                If .FileName <> PathName Then
                    DrawData = False
                End If
                'ファイルを入力しなくても自動で拡張子を付ける
                If Path.GetExtension(.FileName) = Nfile Then
                    PathName = .FileName
                Else
                    ' For example, a typed name "site1" is saved as "site1" followed by Nfile,
                    ' while a name already ending in Nfile is used unchanged.
                    PathName = .FileName & Nfile
                End If

            End If


        End With


        If DN = " 【工事写真モード】" And D_SaveOPT = True Then

            ' The folder name is the bare file name without extension, so it is resolved against
            ' the current directory and not the folder chosen in the dialog.
            If IO.Directory.Exists(Path.GetFileNameWithoutExtension(PathName)) Then
                MsgBox("同名のフォルダが既に存在します。別の名前を指定してください。")
                Exit Sub
            End If

        End If

        Text = Assembly.GetExecutingAssembly().GetName().Name & DN & " - " & Path.GetFileNameWithoutExtension(PathName)
        Refresh()

        FileSave(PathName)

        ' D_SaveType2 records the format last written: 1 for Nfile here and 2 for Bfile. PathNameB
        ' is cleared because this document is no longer tied to a Bfile.
        D_SaveType2 = 1
        PathNameB = ""
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Save-as in the Bfile format, which includes image data. It mirrors FileNewSave but writes
    ''' through FileSaveB.
    ''' </summary>
    Private Sub FileNewSaveB()

        For Each f As Form In My.Application.OpenForms

            If f.Text = "電子納品データの確認" Then

                f.Close()
                Exit For

            End If

        Next

        With SaveFileDialog1
            .Filter = "専用ﾌｧｲﾙ(*" & Bfile & ")|*" & Bfile
            .Title = "名前を付けて保存（画像データを含めて保存）"

            Dim OldPathName As String = PathName
            ' A Nfile extension is stripped first so the dialog suggests the bare name instead of
            ' one ending in the other format's extension.
            If Path.GetExtension(PathName) = Nfile Then
                PathName = Path.GetFileNameWithoutExtension(PathName)
            End If

            If PathName = "（無題）" Then
                PathName = TxtTitle.Text
            End If
            .FileName = Path.GetFileNameWithoutExtension(PathName)

            If .ShowDialog() = DialogResult.Cancel Then

                Cxl = True
                ' On cancel, PathName is put back to the name it had before.
                PathName = OldPathName
                Exit Sub

            Else

                'ファイルを入力しなくても自動で拡張子を付ける
                If Path.GetExtension(.FileName) = Bfile Then
                    PathName = .FileName
                Else
                    PathName = .FileName & Bfile
                End If


            End If

        End With


        Text = Assembly.GetExecutingAssembly().GetName().Name & DN & " - " & Path.GetFileNameWithoutExtension(PathName)
        ' PathNameB keeps the Bfile path so later code can tell this document was last saved in
        ' that format.
        PathNameB = PathName
        Refresh()

        FileSaveB(PathName)

        D_SaveType2 = 2

        PageReflesh()
        Cursor = Cursors.Default

    End Sub

End Class
