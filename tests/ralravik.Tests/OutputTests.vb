Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports iTextSharp.text.pdf

' 印刷(FrmPrint → PrintPage)と PDF 出力(FrmPDFready → PDF_Save)を 2 ページのアルバムで動かす
Public Class OutputTests

    Private ReadOnly f As FrmMain
    Private ReadOnly ctl As PreviewPrintController() = {New PreviewPrintController, New PreviewPrintController, New PreviewPrintController}

    Public Sub New()
        Environment.SetEnvironmentVariable("windir", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs", "windir")))
        EnvPath = Path.Combine(Path.GetTempPath(), "ralravik_out_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(EnvPath)
        SetupIni_R()
        f = New FrmMain
        f.txtTitle2.Text = "テスト工事" : f.TxtCoName.Text = "テスト建設"
        f.PrtCoverPage.PrintController = ctl(0) : f.PrtDocPage.PrintController = ctl(1) : f.PrtIndexPage.PrintController = ctl(2)
        PathName = Path.Combine(EnvPath, "album.wpf")
        MaxPage = 2 : Page = 1
        For p As Short = 1 To 2
            PageLayout(p) = 0
            For k As Short = 0 To 2
                FilePath(k, p) = "" : PhotoTitle(k, p) = "" : TextData(k, p) = ""
                For n = 0 To 8 : TextTmp(n, k, p) = "" : TextTmpF(n, k, p) = 12 : Next
                TextLine(k, p) = 5
                If p = 2 And k > 0 Then Continue For
                Using b As New Bitmap(400, 300)
                    Graphics.FromImage(b).Clear(Color.SteelBlue)
                    FilePath(k, p) = Path.Combine(EnvPath, "p" & p & k & ".jpg")
                    b.Save(FilePath(k, p), Imaging.ImageFormat.Jpeg)
                End Using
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
                                   For Each fm In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot f).ToList
                                       If TypeOf fm Is FrmPrint Or TypeOf fm Is FrmPDFready Or fm.GetType().Name = "DialogForm" Then act(fm) Else fm.Close()
                                   Next
                               End Sub
            t.Start()
            job()
        End Using
    End Sub

    Private Sub Invoke(name As String)
        GetType(FrmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
    End Sub

    <Fact>
    Public Sub PrintDialogSetsJobAndHandlersRenderPages()
        Cxl = True
        Answering(Sub(fm)
                      Dim p = CType(fm, FrmPrint)
                      p.numCopies.Value = 2 : p.RdbIndexYes.Checked = True : p.RdbImgH.Checked = True
                      p.BtnOK.PerformClick()
                  End Sub, Sub() Call New FrmPrint().ShowDialog())
        Assert.False(Cxl)
        Assert.Equal({2S, 1S, 2S, 3S}, {PrtPage_bu, IndexPrint, LastPrtPage, PrintImgQ})
        Assert.Equal(New PrinterSettings().PrinterName, PrinterN)
        ' FilePrint と同じ順に、表紙・インデックス・写真ページをプレビュー用コントローラーに描かせる
        Invoke("PrePrint")
        For Each d In {f.PrtCoverPage, f.PrtIndexPage, f.PrtDocPage}
            PrtPage = startPrtPage
            d.Print()
        Next
        Assert.Equal({1, 2, 1}, ctl.Select(Function(c) c.GetPreviewPageInfo().Length).ToArray)
    End Sub

    <Fact>
    Public Sub PdfOutputWritesCoverAndPagesWithImagesAndText()
        Answering(Sub(fm)
                      If TypeOf fm Is FrmPDFready Then
                          CType(fm, FrmPDFready).BtnOK.PerformClick()
                      Else ' 保存ダイアログ(Mono)にファイル名を入れて保存
                          fm.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "album").Text = Path.Combine(EnvPath, "album.pdf")
                          fm.Controls.OfType(Of Button).First(Function(c) c.Text = "Save").PerformClick()
                      End If
                  End Sub, Sub() Invoke("PDF_Save"))
        Dim rd As New PdfReader(Path.Combine(EnvPath, "album.pdf"))
        Assert.Equal(3, rd.NumberOfPages)
        For n = 2 To 3
            Dim page = System.Text.Encoding.ASCII.GetString(rd.GetPageContent(n))
            Assert.Contains(" Do", page)                                      ' 写真
            Assert.True(page.Split({"Tj"}, StringSplitOptions.None).Length > 20) ' 見出しと説明を1字ずつ
        Next
    End Sub

    <Fact>
    Public Sub CancelledDialogsPrintAndWriteNothing()
        Cxl = False
        Answering(Sub(fm) fm.Close(), Sub() Invoke("PrintReady")) ' × ボタン
        Assert.True(Cxl)
        Answering(Sub(fm) CType(fm, FrmPDFready).BtnCxl.PerformClick(), Sub() Invoke("PDF_Save"))
        Assert.True(Cxl)
        Assert.All(ctl, Sub(c) Assert.Empty(c.GetPreviewPageInfo()))
        Assert.False(File.Exists(Path.Combine(EnvPath, "album.pdf")))
    End Sub

End Class
