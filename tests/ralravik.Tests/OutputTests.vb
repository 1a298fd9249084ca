Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports iTextSharp.text.pdf

' 印刷(PrintReady → FrmPrint → FilePrint)・プレビュー・PDF 出力(PDF_Save → FrmPDFready)を 2 ページのアルバムで動かす
Public Class OutputTests

    Private ReadOnly f As FrmMain
    Private ReadOnly docs As PrintDocument()
    Private ReadOnly sheets As Integer() = {0, 0, 0} ' 表紙・インデックス・写真ページの印刷枚数

    Public Sub New()
        ' Anything the form finds through %windir% is looked up in the repository's stubs folder.
        Environment.SetEnvironmentVariable("windir", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs", "windir")))
        EnvPath = Path.Combine(Path.GetTempPath(), "ralravik_out_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(EnvPath)
        SetupIni_R()
        f = New FrmMain
        BuildLoadParts(f)
        f.txtTitle2.Text = "テスト工事" : f.TxtCoName.Text = "テスト建設"
        ' The order of docs matches the sheets counters.
        docs = {f.PrtCoverPage, f.PrtIndexPage, f.PrtDocPage}
        For Each d In docs
            ' Each PrintPage call adds 1 to the counter at its document's index, found from the
            ' sender.
            AddHandler d.PrintPage, Sub(s, e) sheets(Array.IndexOf(docs, s)) += 1
        Next
        PathName = Path.Combine(EnvPath, "album.wpf")
        ' Two pages, with page 1 current.
        MaxPage = 2 : Page = 1
        For p As Short = 0 To 2 ' 0 は Load と同じく空に
            PageLayout(p) = 0
            For k As Short = 0 To 2
                FilePath(k, p) = "" : PhotoTitle(k, p) = "" : TextData(k, p) = ""
                ' Each slot's nine TextTmp rows are emptied and TextTmpF is set to 12.
                For n = 0 To 8 : TextTmp(n, k, p) = "" : TextTmpF(n, k, p) = 12 : Next
                TextLine(k, p) = 5
                ' Page 1 gets photos in all three slots, page 2 only in slot 0.
                If p = 0 Or (p = 2 And k > 0) Then Continue For
                Using b As New Bitmap(400, 300)
                    Graphics.FromImage(b).Clear(Color.SteelBlue)
                    ' Names join page and slot, e.g. p10.jpg for page 1, slot 0.
                    FilePath(k, p) = Path.Combine(EnvPath, "p" & p & k & ".jpg")
                    b.Save(FilePath(k, p), Imaging.ImageFormat.Jpeg)
                End Using
                ' Row 8 mirrors the title and row 0 the note.
                PhotoTitle(k, p) = Rtf("Photo " & p & "-" & k & " 写真") : TextTmp(8, k, p) = PhotoTitle(k, p)
                TextData(k, p) = Rtf("Note " & p & "-" & k & " 説明") : TextTmp(0, k, p) = TextData(k, p)
            Next
        Next
    End Sub

    ' RichTextBox が書くとおり末尾に \par を付ける(Mono はこれを改行として読む)
    Private Shared Function Rtf(s As String) As String
        Return "{\rtf1\ansi{\fonttbl{\f0\fnil MS Gothic;}}\f0\fs24 " & String.Concat(s.Select(Function(c) If(AscW(c) < 128, c.ToString(), "\u" & AscW(c) & "?"))) & "\par" & vbCrLf & "}"
    End Function

    ' job の間に開くダイアログに act で答え、メッセージなどほかのダイアログは閉じる
    Private Sub Answering(act As Action(Of Form), job As Action)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   ' ToList snapshots OpenForms because closing forms changes it;
                                   ' the main form is skipped.
                                   For Each fm In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot f).ToList
                                       If TypeOf fm Is FrmPrint Or TypeOf fm Is FrmPDFready Or TypeOf fm Is PrintPreviewDialog Or fm.GetType().Name = "DialogForm" Then act(fm) Else fm.Close()
                                   Next
                               End Sub
            t.Start()
            ' job runs on this thread; its dialogs run modal loops in which the timer ticks.
            job()
        End Using
    End Sub

    Private Sub Invoke(name As String)
        GetType(FrmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
    End Sub

    ' PDF 出力のダイアログに choose で答え、保存ダイアログ(Mono)には album.pdf を入れて保存する
    Private Sub ExportPdf(choose As Action(Of FrmPDFready))
        Answering(Sub(fm)
                      If TypeOf fm Is FrmPDFready Then
                          choose(CType(fm, FrmPDFready))
                      Else
                          ' Mono's save dialog shows album as the name; the full path replaces it.
                          fm.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "album").Text = Path.Combine(EnvPath, "album.pdf")
                          fm.Controls.OfType(Of Button).First(Function(c) c.Text = "Save").PerformClick()
                      End If
                  End Sub, Sub() Invoke("PDF_Save"))
    End Sub

    <Fact>
    Public Sub PrintPrintsCoverIndexAndPagesForEachCopy()
        Answering(Sub(fm)
                      Dim p = CType(fm, FrmPrint)
                      p.numCopies.Value = 2 : p.RdbIndexYes.Checked = True
                      p.BtnOK.PerformClick()
                  End Sub, Sub() Invoke("PrintReady"))
        ' Two copies of cover 1, index 1 and photo pages 2 give 2, 2 and 4.
        Assert.Equal({2, 2, 4}, sheets)
        ' 表紙のみは、インデックスを「写真ページと一緒に」のままでも表紙だけ
        Array.Clear(sheets, 0, 3)
        Answering(Sub(fm)
                      CType(fm, FrmPrint).RdbCover.Checked = True
                      CType(fm, FrmPrint).BtnOK.PerformClick()
                  End Sub, Sub() Invoke("PrintReady"))
        Assert.Equal({2, 0, 0}, sheets)
        ' 読めない黒板の画像の枠には何も描かず、同じ欄の写真を描き替えない
        File.WriteAllText(EnvPath & "\bad.jpg", "x") : MamePath(0, 1) = EnvPath & "\bad.jpg" : Mamezu(0, 1) = 1
        ' Only page 1 is printed.
        PrtPage = 1 : LastPrtPage = 1
        ' 794 × 1123 px is A4 at 96 dpi.
        Using b As New Bitmap(794, 1123), g = Graphics.FromImage(b)
            g.Clear(Color.White)
            Dim e As New PrintPageEventArgs(g, Rectangle.Empty, Rectangle.Empty, f.PrtDocPage.DefaultPageSettings)
            GetType(FrmMain).GetMethod("PrtDocPage_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.PrtDocPage, e})
            ' 96 dpi で写真の中ほど (75, 49 mm) と黒板の枠の中ほど (168, 77 mm)
            Assert.True(b.GetPixel(283, 185).B > 150)
            Assert.Equal(Color.White.ToArgb, b.GetPixel(635, 291).ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub PdfOutputWritesCoverAndPagesAndPreviewStillDrawsPhotos()
        ' 1 ページ目の 1 枚目には読めない黒板の画像。その枠には写真を描き替えない
        File.WriteAllText(EnvPath & "\bad.jpg", "x") : MamePath(0, 1) = EnvPath & "\bad.jpg" : Mamezu(0, 1) = 1
        ExportPdf(Sub(p) p.BtnOK.PerformClick())
        Dim rd As New PdfReader(Path.Combine(EnvPath, "album.pdf"))
        ' The cover plus the two photo pages.
        Assert.Equal(3, rd.NumberOfPages)
        For n = 2 To 3
            Dim page = System.Text.Encoding.ASCII.GetString(rd.GetPageContent(n))
            Dim xo = rd.GetPageN(n).GetAsDict(PdfName.RESOURCES).GetAsDict(PdfName.XOBJECT)
            ' Images wider than 1 px count as photos: three on album page 1 and one on page 2.
            Assert.Equal(If(n = 2, 3, 1), xo.Keys.Cast(Of PdfName).Count(Function(k) CType(PdfReader.GetPdfObject(xo.Get(k)), PdfDictionary).GetAsNumber(PdfName.WIDTH).IntValue > 1)) ' 写真
            ' Text is drawn one character at a time, so each page has many Tj operators.
            Assert.True(page.Split({"Tj"}, StringSplitOptions.None).Length > 20) ' 見出しと説明を1字ずつ
        Next
        ' PDF 出力の後の写真ページプレビューにも写真(青)が見える
        Dim blue = False
        Answering(Sub(fm)
                      Dim c = CType(fm, PrintPreviewDialog).PrintPreviewControl
                      Using b As New Bitmap(c.Width, c.Height)
                          c.DrawToBitmap(b, c.ClientRectangle)
                          For x = 0 To b.Width - 1 Step 4
                              For y = 0 To b.Height - 1 Step 4
                                  ' SteelBlue (70, 130, 180) has blue 110 above red; white has
                                  ' none.
                                  If b.GetPixel(x, y).B > b.GetPixel(x, y).R + 60 Then blue = True
                              Next
                          Next
                      End Using
                      fm.Close()
                  End Sub, Sub() Invoke("Printpreview"))
        Assert.True(blue)
    End Sub

    <Fact>
    Public Sub PdfCoverOnlyWritesOnePage()
        ' 断られて開いたままなら閉じる。メッセージが出てもタイマー(入れ子では動かない)が閉じられるよう、OK は後で押す
        ExportPdf(Sub(p)
                      If p.RdbCover.Checked Then p.Close() : Return
                      p.RdbCover.Checked = True
                      ' BeginInvoke lets this tick's handler return before OK is clicked.
                      p.BeginInvoke(New Action(AddressOf p.BtnOK.PerformClick))
                  End Sub)
        Assert.Equal(1, New PdfReader(Path.Combine(EnvPath, "album.pdf")).NumberOfPages)
    End Sub

    <Fact>
    Public Sub CancelledDialogsPrintAndWriteNothing()
        ' 前に印刷した設定(表紙とすべてのページ)が残っていても、× では何も印刷しない
        Cxl = False : CoverPrint = True : startPrtPage = 1 : LastPrtPage = MaxPage
        Answering(Sub(fm) fm.Close(), Sub() Invoke("PrintReady")) ' × ボタン
        ExportPdf(Sub(p) p.BtnCxl.PerformClick())
        ' Nothing is counted for any document.
        Assert.Equal({0, 0, 0}, sheets)
        Assert.False(File.Exists(Path.Combine(EnvPath, "album.pdf")))
    End Sub

End Class
