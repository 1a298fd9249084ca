' Prints, and previews on screen, the cover, index and document pages built from this form's site
' fields and page data, and drives the page trackbar. Each preview routine counts the installed
' printers and stops if there are none, then closes an open form with a certain caption. It checks
' that there is content, calls PrePrint, sets the paper size, hides the dialog's print button and
' shows the dialog modally. FilePrint does the same checks and paper sizing for real output,
' repeated PrtPage_bu times. These routines share form-level state (CoverPrint, LastPrtPage,
' startPrtPage, PrtPage, IndexPrint, RyoumenH, D_PagePrint, D_CountStart) and all end by showing
' Screen and calling ImgCash and PageReflesh.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "TrackBar"
    ''' <summary>
    ''' This handler runs on every change, including while dragging, so it only updates the label.
    ''' Moving to the page happens only on mouse release or Enter, through TrackbarMove.
    ''' </summary>
    Private Sub TrackBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar.ValueChanged
        ' Display the current value of the TrackBar in the label.
        LblPage.Text = "Page " & TrackBar.Value & "/ " & MaxPage
    End Sub

    Private Sub TrackBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar.MouseUp
        ' TrackbarMove is skipped when the released value equals the current Page, so a click that
        ' leaves the thumb in place does nothing.
        If TrackBar.Value <> Page Then
            TrackbarMove()
        End If
    End Sub

    Private Sub TrackBar_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TrackBar.KeyPress
        ' Enter commits the chosen value. Setting Handled keeps the key from getting further
        ' default processing.
        If e.KeyChar = vbCr Then
            e.Handled = True
            TrackbarMove()
        End If
        ' Escape puts the thumb back on the current Page without moving. Setting Value raises
        ' ValueChanged, which also resets the label.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape) Then
            e.Handled = True
            TrackBar.Value = Page
        End If
    End Sub

#End Region

#Region "印刷プレビュー"

    ''' <summary>
    ''' Prints to PrinterN. It first turns CoverPrint off when every site field is empty. It sets
    ''' LastPrtPage to 0 when printing ends at page 1 and that page has no file path, text or photo
    ''' title, which leaves only the cover to print.
    ''' </summary>
    Private Sub FilePrint()
        Dim CheckTxt As String
        Dim i As Short, PS As Short

        ' The joined string is empty only when each site field is empty, so a single filled field
        ' keeps the cover.
        CheckTxt = TxtAddress.Text & TxtCoName.Text & TxtDate1.Text & TxtDate2.Text & TxtMonth1.Text & TxtMonth2.Text & TxtPlace.Text & TxtTitle.Text & TxtYear1.Text
        CheckTxt = CheckTxt & TxtYear2.Text & TxtNoYear.Text & TxtKou.Text
        If CheckTxt = "" And CoverPrint = True Then
            MsgBox("現場情報が未入力の為、表紙は出力されません。", MsgBoxStyle.Information, "印刷データ確認")
            CoverPrint = False
        End If

        ' Only column 1 (the first page) of FilePath, TextData and PhotoTitle is checked, for
        ' slots 0 to 2. The RTF is loaded into RTxtWord and its plain Text is read, so formatting
        ' codes alone do not count as content.
        CheckTxt = FilePath(1, 1) & FilePath(2, 1) & FilePath(0, 1)
        For i = 0 To 2
            RTxtWord.Rtf = TextData(i, 1)
            CheckTxt = CheckTxt & RTxtWord.Text
            RTxtWord.Rtf = PhotoTitle(i, 1)
            CheckTxt = CheckTxt & RTxtWord.Text
        Next
        ' The check matters only when the print range ends at page 1; longer ranges print
        ' regardless.
        If CheckTxt = "" And LastPrtPage = 1 Then
            MsgBox("メインページに印刷データがありません。", MsgBoxStyle.Information, "印刷データ確認")
            LastPrtPage = 0
        End If

        lblStatus.Text = "ページ印刷実行中．．．"
        Refresh()
        ' PrePrint must fill TextTmp before any document is printed.
        PrePrint()
        ' Mono のプレビューは文書の PrintController をプレビュー用のまま残すので、プリンター行きに戻す
        PrtCoverPage.PrintController = New System.Drawing.Printing.StandardPrintController
        PrtDocPage.PrintController = New System.Drawing.Printing.StandardPrintController
        PrtIndexPage.PrintController = New System.Drawing.Printing.StandardPrintController
        ' All three documents go to the same printer, but the page colour setting is applied only
        ' to the document and index pages.
        PrtCoverPage.PrinterSettings.PrinterName = PrinterN
        PrtDocPage.PrinterSettings.PrinterName = PrinterN
        PrtDocPage.DefaultPageSettings.Color = PageColor
        PrtIndexPage.PrinterSettings.PrinterName = PrinterN
        PrtIndexPage.DefaultPageSettings.Color = PageColor

        ' Duplex starts as Simplex and is switched to Vertical only further down, for the document
        ' pages, when Ryomen is True.
        If PrtDocPage.PrinterSettings.CanDuplex = True Then
            PrtDocPage.PrinterSettings.Duplex = System.Drawing.Printing.Duplex.Simplex
        End If

        ' Each pass prints one full set in a fixed order: cover, then index, then document pages.
        PS = PrtPage_bu
        For i = 1 To PS
            If CoverPrint = True Then
                Dim ThisPrintKind As System.Drawing.Printing.PaperKind
                ThisPrintKind = System.Drawing.Printing.PaperKind.A4
                If D_PrintSizeC = "A4" Then
                    ' If several entries match, the last one is used. If the printer lists no A4
                    ' size, the previous size stays and only the orientation changes.
                    ' (Mono は CUPS の用紙を Kind = Custom で返すので、用紙名でも合わせる)
                    For Each pSize As System.Drawing.Printing.PaperSize In PrtCoverPage.PrinterSettings.PaperSizes
                        ' A size matches either by Kind or by a PaperName equal to the enum's name
                        ' ("A4"), so a printer that reports A4 only by name still matches.
                        If pSize.Kind = ThisPrintKind Or pSize.PaperName = ThisPrintKind.ToString() Then
                            PrtCoverPage.DefaultPageSettings.PaperSize = pSize
                        End If
                    Next
                    PrtCoverPage.DefaultPageSettings.Landscape = False
                Else
                    ThisPrintKind = System.Drawing.Printing.PaperKind.A3
                    ' Mono は Landscape では 2 枚目から向きを戻すので、プレビューと同じく横長の A3 を縦向きで使う
                    For Each pSize As System.Drawing.Printing.PaperSize In PrtCoverPage.PrinterSettings.PaperSizes
                        If pSize.Kind = ThisPrintKind Or pSize.PaperName = ThisPrintKind.ToString() Then
                            ' Width and Height are swapped, giving a landscape sheet with
                            ' Landscape left False. For example, a listed A3 of 1169 by 1654
                            ' hundredths of an inch becomes 1654 wide by 1169 high.
                            PrtCoverPage.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize(pSize.PaperName, pSize.Height, pSize.Width)
                        End If
                    Next
                    PrtCoverPage.DefaultPageSettings.Landscape = False
                End If
                PrtCoverPage.Print()
            End If
            If PrtDocPage.PrinterSettings.CanDuplex = True Then
                If Ryomen = True Then PrtDocPage.PrinterSettings.Duplex = System.Drawing.Printing.Duplex.Vertical
            End If
            ' RyoumenH is reset before each set's pages, as Printpreview does before its preview.
            RyoumenH = 0

            ' PrtPage is rewound to startPrtPage before the index run and again before the
            ' document run, so both start from the same page whatever value the first run left.
            PrtPage = startPrtPage
            ' IndexPrint 0 prints no index. IndexPrint 2 prints the index without the photo pages.
            ' 表紙のみ(LastPrtPage 0)ではインデックスも印刷しない
            If IndexPrint <> 0 And LastPrtPage <> 0 Then
                Dim ThisPrintKind As System.Drawing.Printing.PaperKind
                ThisPrintKind = System.Drawing.Printing.PaperKind.A4
                ' The index is always A4 portrait, whatever D_PrintSize or D_PrintSizeC say.
                For Each pSize As System.Drawing.Printing.PaperSize In PrtIndexPage.PrinterSettings.PaperSizes
                    If pSize.Kind = ThisPrintKind Or pSize.PaperName = ThisPrintKind.ToString() Then
                        PrtIndexPage.DefaultPageSettings.PaperSize = pSize
                    End If
                Next
                PrtIndexPage.DefaultPageSettings.Landscape = False
                PrtIndexPage.Print()
            End If

            PrtPage = startPrtPage
            ' Document pages are skipped for a cover-only job (LastPrtPage 0) and for IndexPrint
            ' 2, which prints the index alone.
            If (LastPrtPage <> 0) And (IndexPrint <> 2) Then
                If D_PrintSize = "A4" Then
                    Dim ThisPrintKind As System.Drawing.Printing.PaperKind
                    ThisPrintKind = System.Drawing.Printing.PaperKind.A4
                    For Each pSize As System.Drawing.Printing.PaperSize In PrtDocPage.PrinterSettings.PaperSizes
                        If pSize.Kind = ThisPrintKind Or pSize.PaperName = ThisPrintKind.ToString() Then
                            PrtDocPage.DefaultPageSettings.PaperSize = pSize
                        End If
                    Next
                    PrtDocPage.DefaultPageSettings.Landscape = False
                Else
                    Dim ThisPrintKind As System.Drawing.Printing.PaperKind
                    ThisPrintKind = System.Drawing.Printing.PaperKind.A3
                    ' 表紙と同じく、横長の A3 を縦向きで使う
                    For Each pSize As System.Drawing.Printing.PaperSize In PrtDocPage.PrinterSettings.PaperSizes
                        If pSize.Kind = ThisPrintKind Or pSize.PaperName = ThisPrintKind.ToString() Then
                            PrtDocPage.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize(pSize.PaperName, pSize.Height, pSize.Width)
                        End If
                    Next
                    PrtDocPage.DefaultPageSettings.Landscape = False
                End If
                PrtDocPage.Print()
            End If
        Next

        ' These are the same closing steps as the preview routines, restoring the main view after
        ' printing.
        Screen.Visible = True
        ImgCash()
        PageReflesh()
        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the cover in its preview dialog. It needs at least one installed printer and at least
    ''' one filled site field; the paper is A4 portrait or rotated A3, chosen by D_PrintSizeC.
    ''' </summary>
    Private Sub Coverpreview()
        Dim PrinterCount As Short
        TabMain.Focus()
        ' The installed printers are only counted. A count of zero shows an error and returns
        ' before anything else changes.
        For Each sPrinter As String In Printing.PrinterSettings.InstalledPrinters
            PrinterCount = PrinterCount + 1
        Next
        If PrinterCount = 0 Then
            Call MsgBox("プリンターがインストールされていないため、表示できません。", MsgBoxStyle.Critical, "プレビュー表示エラー")
            Exit Sub
        End If

        ' Only the first form with that caption is closed. The loop exits at once, because closing
        ' a form changes OpenForms while it is being enumerated.
        For Each pc As Form In My.Application.OpenForms
            If pc.Text = "電子納品データの確認" Then
                pc.Close()
                Exit For
            End If
        Next

        Dim CheckTxt As String
        CheckTxt = TxtAddress.Text & TxtCoName.Text & TxtDate1.Text & TxtDate2.Text & TxtMonth1.Text & TxtMonth2.Text & TxtPlace.Text & TxtTitle.Text & TxtYear1.Text
        CheckTxt = CheckTxt & TxtYear2.Text & TxtNoYear.Text & TxtKou.Text

        ' Unlike FilePrint, which just drops the cover, empty site fields here show a message and
        ' no preview opens.
        If CheckTxt = "" Then
            MsgBox("現場情報が入力されていません。", MsgBoxStyle.Information, "プレビューデータ確認")
        Else
            If D_PrintSizeC = "A4" Then
                Dim ThisPrintKind As System.Drawing.Printing.PaperKind
                ThisPrintKind = System.Drawing.Printing.PaperKind.A4
                For Each ps As System.Drawing.Printing.PaperSize In PrtCoverPage.PrinterSettings.PaperSizes
                    If ps.Kind = ThisPrintKind Or ps.PaperName = ThisPrintKind.ToString() Then
                        PrtCoverPage.DefaultPageSettings.PaperSize = ps
                    End If
                Next
                PrtCoverPage.DefaultPageSettings.Landscape = False
            Else
                Dim ThisPrintKind As System.Drawing.Printing.PaperKind
                ThisPrintKind = System.Drawing.Printing.PaperKind.A3
                ' Mono のプレビューは Landscape を見ずに用紙の縦横で描くので、横長の A3 を縦向きで使う
                For Each ps As System.Drawing.Printing.PaperSize In PrtCoverPage.PrinterSettings.PaperSizes
                    If ps.Kind = ThisPrintKind Or ps.PaperName = ThisPrintKind.ToString() Then
                        ' The listed A3 size is rotated, as in FilePrint, so the preview draws a
                        ' landscape page.
                        PrtCoverPage.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize(ps.PaperName, ps.Height, ps.Width)
                    End If
                Next
                PrtCoverPage.DefaultPageSettings.Landscape = False
            End If

            ' The preview dialog's toolbar is found by control name and its print button by item
            ' name. If no control of that name is a ToolStrip, TryCast gives Nothing and the
            ' button stays visible.
            Dim toolStrip As ToolStrip = TryCast(Me.PrtPreviewCover.Controls("toolStrip1"), ToolStrip)
            If toolStrip IsNot Nothing Then
                toolStrip.Items("printToolStripButton").Visible = False
            End If
            PrtPreviewCover.Icon = Me.Icon
            PrtPreviewCover.WindowState = FormWindowState.Maximized
            PrtPreviewCover.Text = "メインページの印刷プレビュー"
            ' ShowDialog blocks until the user closes the preview; the view is refreshed only
            ' after that.
            PrtPreviewCover.ShowDialog()

            Screen.Visible = True
            ImgCash()
            PageReflesh()
        End If
    End Sub

    ''' <summary>
    ''' Previews the index pages for the whole range 1 to MaxPage. It uses the same printer check
    ''' and form closing as Coverpreview, and in delivery mode it first switches to the first tab.
    ''' </summary>
    Private Sub Indexpreview()
        Dim PrinterCount As Short
        TabMain.Focus()
        For Each sPrinter As String In Printing.PrinterSettings.InstalledPrinters
            PrinterCount = PrinterCount + 1
        Next
        If PrinterCount = 0 Then
            Call MsgBox("プリンターがインストールされていないため、表示できません。", MsgBoxStyle.Critical, "プレビュー表示エラー")
            Exit Sub
        End If

        For Each pc As Form In My.Application.OpenForms
            If pc.Text = "電子納品データの確認" Then
                pc.Close()
                Exit For
            End If
        Next
        ' The mode is found by comparing DN with an exact string, leading space included.
        If DN = " 【電子納品モード】" And TabMain.SelectedIndex <> 0 Then
            TabMain.SelectedIndex = 0
        End If

        ' A preview always covers every page, whatever range an earlier print used.
        LastPrtPage = MaxPage
        startPrtPage = 1
        PrtPage = 1

        Dim i As Short, CheckTxt As String
        CheckTxt = FilePath(1, 1) & FilePath(2, 1) & FilePath(0, 1)
        For i = 0 To 2
            RTxtWord.Rtf = TextData(i, 1)
            CheckTxt = CheckTxt & RTxtWord.Text
            RTxtWord.Rtf = PhotoTitle(i, 1)
            CheckTxt = CheckTxt & RTxtWord.Text
        Next
        ' Here an empty single-page document cancels the preview instead of just narrowing the
        ' range.
        If CheckTxt = "" And LastPrtPage = 1 Then
            MsgBox("メインページに印刷データがありません。", MsgBoxStyle.Information, "印刷データ確認")
            Exit Sub
        End If

        Refresh()
        PrePrint()

        ' D_PagePrint is False only when RdbPrintNo is checked; any other choice turns it on.
        If RdbPrintNo.Checked = True Then
            D_PagePrint = False
        Else
            D_PagePrint = True
        End If

        ' The text box value is assigned directly, so the starting number takes whatever the user
        ' typed.
        D_CountStart = txtStartPage.Text

        ' The A4 portrait setting is applied to PrtDocPage, not PrtIndexPage, before the index
        ' preview opens.
        PrtDocPage.DefaultPageSettings.Landscape = False
        Dim ThisPrintKind As System.Drawing.Printing.PaperKind
        ThisPrintKind = System.Drawing.Printing.PaperKind.A4
        For Each ps As System.Drawing.Printing.PaperSize In PrtDocPage.PrinterSettings.PaperSizes
            If ps.Kind = ThisPrintKind Or ps.PaperName = ThisPrintKind.ToString() Then
                PrtDocPage.DefaultPageSettings.PaperSize = ps
            End If
        Next

        Dim toolStrip As ToolStrip = TryCast(Me.PrtPreviewIndex.Controls("toolStrip1"), ToolStrip)
        If toolStrip IsNot Nothing Then
            toolStrip.Items("printToolStripButton").Visible = False
        End If

        PrtPreviewIndex.Text = "インデックスページプレビュー"
        PrtPreviewIndex.Icon = Me.Icon
        PrtPreviewIndex.WindowState = FormWindowState.Maximized
        PrtPreviewIndex.ShowDialog()

        Screen.Visible = True
        ImgCash()
        PageReflesh()
    End Sub

    ''' <summary>
    ''' Previews the document pages for 1 to MaxPage, using the same steps as Indexpreview. The
    ''' paper is A4 portrait or rotated A3, chosen by D_PrintSize.
    ''' </summary>
    Private Sub Printpreview()
        Dim PrinterCount As Short
        TabMain.Focus()
        For Each sPrinter As String In Printing.PrinterSettings.InstalledPrinters
            PrinterCount = PrinterCount + 1
        Next
        If PrinterCount = 0 Then
            Call MsgBox("プリンターがインストールされていないため、表示できません。", MsgBoxStyle.Critical, "プレビュー表示エラー")
            Exit Sub
        End If

        For Each pc As Form In My.Application.OpenForms
            If pc.Text = "電子納品データの確認" Then
                pc.Close()
                Exit For
            End If
        Next
        If DN = " 【電子納品モード】" And TabMain.SelectedIndex <> 0 Then
            TabMain.SelectedIndex = 0
        End If

        LastPrtPage = MaxPage
        startPrtPage = 1
        PrtPage = 1

        Dim i As Short, CheckTxt As String
        CheckTxt = FilePath(1, 1) & FilePath(2, 1) & FilePath(0, 1)
        For i = 0 To 2
            RTxtWord.Rtf = TextData(i, 1)
            CheckTxt = CheckTxt & RTxtWord.Text
            RTxtWord.Rtf = PhotoTitle(i, 1)
            CheckTxt = CheckTxt & RTxtWord.Text
        Next
        If CheckTxt = "" And LastPrtPage = 1 Then
            MsgBox("メインページに印刷データがありません。", MsgBoxStyle.Information, "印刷データ確認")
            Exit Sub
        End If

        Refresh()
        PrePrint()

        If RdbPrintNo.Checked = True Then
            D_PagePrint = False
        Else
            D_PagePrint = True
        End If

        D_CountStart = txtStartPage.Text

        If D_PrintSize = "A4" Then
            PrtDocPage.DefaultPageSettings.Landscape = False
            Dim ThisPrintKind As System.Drawing.Printing.PaperKind
            ThisPrintKind = System.Drawing.Printing.PaperKind.A4
            For Each ps As System.Drawing.Printing.PaperSize In PrtDocPage.PrinterSettings.PaperSizes
                If ps.Kind = ThisPrintKind Or ps.PaperName = ThisPrintKind.ToString() Then
                    PrtDocPage.DefaultPageSettings.PaperSize = ps
                End If
            Next
        Else
            Dim ThisPrintKind As System.Drawing.Printing.PaperKind
            ThisPrintKind = System.Drawing.Printing.PaperKind.A3
            ' 表紙と同じく、Mono のプレビューのために横長の A3 を縦向きで使う
            For Each ps As System.Drawing.Printing.PaperSize In PrtDocPage.PrinterSettings.PaperSizes
                If ps.Kind = ThisPrintKind Or ps.PaperName = ThisPrintKind.ToString() Then
                    PrtDocPage.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize(ps.PaperName, ps.Height, ps.Width)
                End If
            Next
            PrtDocPage.DefaultPageSettings.Landscape = False
        End If

        Dim toolStrip As ToolStrip = TryCast(Me.PrtPreviewDoc.Controls("toolStrip1"), ToolStrip)
        If toolStrip IsNot Nothing Then
            toolStrip.Items("printToolStripButton").Visible = False
        End If

        ' RyoumenH is reset before the preview, as FilePrint does before each set.
        RyoumenH = 0
        PrtPreviewDoc.Text = "印刷プレビュー"
        PrtPreviewDoc.Icon = Me.Icon
        PrtPreviewDoc.WindowState = FormWindowState.Maximized
        PrtPreviewDoc.ShowDialog()

        Screen.Visible = True
        ImgCash()
        PageReflesh()
    End Sub

#End Region

    ''' <summary>
    ''' For every page 1 to MaxPage and each slot 0 to 2, pads the photo title and the eight text
    ''' entries so their first line is filled to the box width. Full-width spaces are added until
    ''' the end of the text wraps to a second line, then the last space is removed. A title with
    ''' room for three more spaces wraps on the fourth and keeps three. Text that already wraps gets
    ''' one space, which is then removed, so it stays as it was.
    ''' </summary>
    Private Sub PrePrint()
        Dim L As Short, ii As Short, PN As Short
        ' Mono は表示されていない RichTextBox を折り返さないので、ハンドルを作ってから測る
        Dim hWord As IntPtr = RTxtWord.Handle
        For PN = 1 To MaxPage
            For L = 0 To 2
                RTxtWord.Rtf = RtfU(PhotoTitle(L, PN))
                ' Do...Loop While runs the body once before testing, so at least one space is
                ' always added.
                Do
                    ' A zero-length selection at TextLength puts the caret at the end, so setting
                    ' SelectedText appends the space.
                    RTxtWord.Select(RTxtWord.TextLength, 0)
                    RTxtWord.SelectedText = "　"
                    RTxtWord.SelectionStart = 0
                    RTxtWord.SelectionLength = RTxtWord.TextLength
                Loop While RTxtWord.GetLineFromCharIndex(RTxtWord.SelectionLength) = 0
                ' Drops the space that caused the wrap. (Mono は折り返した行の選択範囲を取り違えるので、
                ' 最後の空白を消して全体の RTF を取る)
                RTxtWord.Select(RTxtWord.TextLength - 1, 1)
                RTxtWord.SelectedText = ""
                ' The padded title is stored at index 8 of TextTmp, apart from the text entries at
                ' 0 to 7, which are padded in place.
                TextTmp(8, L, PN) = RtfU(RTxtWord.Rtf)
                ' Each of the eight text entries gets the same padding and is written back to the
                ' slot it was read from.
                For ii = 0 To 7
                    RTxtWord.Rtf = RtfU(TextTmp(ii, L, PN))
                    Do
                        RTxtWord.Select(RTxtWord.TextLength, 0)
                        RTxtWord.SelectedText = "　"
                        RTxtWord.SelectionStart = 0
                        RTxtWord.SelectionLength = RTxtWord.TextLength
                    Loop While RTxtWord.GetLineFromCharIndex(RTxtWord.SelectionLength) = 0
                    RTxtWord.Select(RTxtWord.TextLength - 1, 1)
                    RTxtWord.SelectedText = ""
                    TextTmp(ii, L, PN) = RtfU(RTxtWord.Rtf)
                Next
            Next
        Next
    End Sub

End Class
