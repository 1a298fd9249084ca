Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms

' 工事写真モードの写真ページ: 貼付(ボタン・メニュー・ドロップ)、FrmPreview、FrmTextEdit、レイアウト２、
' .wpf / .wpb の保存と読込
Public Class PhotoPageTests
    Implements IDisposable

    ''' <summary>
    ''' The main form under test. xUnit builds a new instance of this class for each test, so each
    ''' test gets its own form and its own temporary folder.
    ''' </summary>
    Private ReadOnly f As FrmMain
    ''' <summary>
    ''' Folder inside EnvPath that holds the three generated sample photos, p1.jpg to p3.jpg.
    ''' </summary>
    Private ReadOnly Pics As String
    Private ReadOnly Answer As New Answerer     ' 保存・読込中のメッセージや確認に答える

    ''' <summary>
    ''' Points EnvPath at a new GUID-named temp folder and writes three 400×300 JPEGs there. Then it
    ''' writes and loads setup.ini and opens a new photo-mode album with its file list aimed at
    ''' those photos.
    ''' </summary>
    Public Sub New()
        ' EnvPath must be set before SetupIni_R and SetupIni_L, because they write and read
        ' setup.ini in this folder.
        EnvPath = Path.Combine(Path.GetTempPath(), "ralravik_pho_" & Guid.NewGuid().ToString("N"))
        Pics = Path.Combine(EnvPath, "pics")
        Directory.CreateDirectory(Pics)
        For i = 1 To 3
            Using b As New Bitmap(400, 300)
                ' The red channel is 60 * i, which gives 60, 120 and 180, so each of the three
                ' photos has a different colour.
                Graphics.FromImage(b).Clear(Color.FromArgb(60 * i, 90, 120))
                b.Save(Path.Combine(Pics, "p" & i & ".jpg"), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        ' SetupIni_R writes setup.ini into the new EnvPath and SetupIni_L reads it back, so the D_
        ' settings start from that file.
        SetupIni_R() : SetupIni_L()
        ' Module-level state is shared by every test, which is why StartTests turns off parallel
        ' runs, so it is reset here before FrmMain is created.
        DN = " 【工事写真モード】" : PLUS = True : ChangeTag = "" : BuOpen = False
        f = New FrmMain
        BuildLoadParts(f)
        ' ChangeTag is cleared again just before NewFile, as the tests also do before NewFile or a
        ' file open.
        ChangeTag = "" : Run("NewFile")
        ' Photo mode is switched on and the folder path is set, so list entries like "p1.jpg"
        ' resolve to full paths under Pics.
        f.btnPhoto.Checked = True : f.TxtFilePath.Text = Pics
    End Sub

    ''' <summary>
    ''' Disposes the form, deletes the per-test folder recursively with everything written into it
    ''' (photos, DrawTemp, out), then disposes the answerer.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        Directory.Delete(EnvPath, True)
        Answer.Dispose()
    End Sub

    ''' <summary>
    ''' Calls a private instance method of FrmMain by name through reflection, with no arguments. A
    ''' misspelled or public name makes GetMethod return Nothing, so the Invoke throws and the test
    ''' fails.
    ''' </summary>
    Private Sub Run(name As String)
        GetType(FrmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
    End Sub

    ''' <summary>
    ''' Calls Control's protected On* raisers such as OnClick, OnDragDrop and OnMouseDown through
    ''' reflection, so the handlers run without real mouse or drag input. Virtual dispatch still
    ''' reaches overrides in the control's own class.
    ''' </summary>
    Private Shared Sub Raise(c As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Turns stored RTF into plain text by loading it into a throwaway RichTextBox. Callers Trim
    ''' the result before they compare it.
    ''' </summary>
    Private Shared Function Plain(rtf As String) As String
        Using r As New RichTextBox With {.Rtf = rtf}
            Return r.Text
        End Using
    End Function

    ' 一覧の写真が、ボタン・右クリックメニュー・外からのドロップで各イメージに入る
    <Fact>
    Public Sub ButtonMenuAndDropPutPhotosInSlots()
        ' Reading Handle forces the ListView's window handle to exist before FocusedItem and
        ' Selected are set on its items.
        f.LstFile.Items.Add("p1.jpg") : f.LstFile.Items.Add("p2.jpg") : f.LstFile.Handle.ToString()
        f.LstFile.FocusedItem = f.LstFile.Items(0)
        ' Button 1 takes the focused item, p1.jpg, into slot 0 of the current page.
        Raise(f.BtnImage1, "OnClick", EventArgs.Empty)
        f.LstFile.FocusedItem = f.LstFile.Items(1) : f.LstFile.Items(1).Selected = True
        ' The image 2 menu item uses p2.jpg, which is now both focused and selected.
        f.イメージ２へ貼付ToolStripMenuItem.PerformClick()
        ' A FileDrop holding a full path from outside the list, dropped on photo 3.
        Dim d As New DataObject(DataFormats.FileDrop, New String() {Pics & "\p3.jpg"})
        Raise(f.PctPhoto3, "OnDragDrop", New DragEventArgs(d, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        ' FilePath(slot, page): slots 0 to 2 of page 1 must now hold the full paths. The list
        ' names are joined to TxtFilePath, and the drop uses its own path.
        Assert.Equal({Pics & "\p1.jpg", Pics & "\p2.jpg", Pics & "\p3.jpg"}, {FilePath(0, 1), FilePath(1, 1), FilePath(2, 1)})
        Assert.NotNull(f.PctPhoto3.BackgroundImage)
        Assert.Equal("", Dragpath)
        ' 文字のドラッグは写真にも豆図にも落とせない
        For Each c As Control In {f.PctPhoto1, f.PctMame1}
            ' DataObject("text") carries a string and no FileDrop, so both the photo box and the
            ' mame box must refuse it with Effect None.
            Dim t As New DragEventArgs(New DataObject("text"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
            Raise(c, "OnDragEnter", t)
            Assert.Equal(DragDropEffects.None, t.Effect)
        Next
        ' 豆図のファイルが読めなくなっていると、ページは前の豆図を残さずに描ける
        Mamezu(0, 1) = 1 : MamePath(0, 1) = Pics & "\p1.jpg" : Run("PageReflesh")
        Assert.NotNull(f.PctMame1.Image)
        ' Overwriting p1.jpg with the text "x" makes it an unreadable image. After the refresh,
        ' MamePath is cleared and the box shows no image.
        File.WriteAllText(Pics & "\p1.jpg", "x") : Run("PageReflesh")
        Assert.Equal({"", Nothing}, {MamePath(0, 1), f.PctMame1.Image})
        ' 読めない p1.jpg があっても、フォルダの一覧は残りの写真まで続く
        Run("imgListReflesh")
        Assert.Equal({3, 3}, {f.LstFile.Items.Count, f.ImgView.Images.Count})
    End Sub

    ' FrmPreview は開くと写真を読み、ドラッグした範囲をトリミングし、描画 ON で閉じると描画を DrawTemp に保存する
    <Fact>
    Public Sub PreviewTrimsAndSavesDrawingOnClose()
        ' Btn_No = 0 and Page = 1 choose slot 0 of page 1 for the preview, and PreviewPath is the
        ' file it reads.
        Btn_No = 0 : Page = 1 : PreviewBool = False : MamePreview = False
        FilePath(0, 1) = Pics & "\p1.jpg" : PreviewPath = FilePath(0, 1)
        Using p As New FrmPreview
            p.Show()
            ' In cut mode, a left drag from (50, 50) to (250, 200) on ImgDraw marks the area to
            ' trim.
            p.btnCut.PerformClick()
            For Each m In {"OnMouseDown", "OnMouseMove", "OnMouseUp"}
                Raise(p.ImgDraw, m, New MouseEventArgs(MouseButtons.Left, 1, If(m = "OnMouseDown", 50, 250), If(m = "OnMouseDown", 50, 200), 0))
            Next
        End Using
        ' After the form is disposed, the slot points to a trimmed copy named
        ' CutImageP{page}-{slot+1}, here CutImageP1-1.jpg in DrawTemp.
        Assert.Equal(EnvPath & "\DrawTemp\CutImageP1-1.jpg", FilePath(0, 1))
        Assert.True(File.Exists(FilePath(0, 1)))
        Using p As New FrmPreview
            p.Show()
            ' The second preview reads the trimmed copy, so it is narrower than the original 400
            ' px.
            Assert.True(p.ImgPhoto.Image.Width < 400)
            p.rdbDrawON.Checked = True
            p.Close()
        End Using
        ' Closing with drawing ON saves the drawing under the same naming scheme: drawP1-1.png for
        ' page 1, slot 0.
        Assert.Equal(EnvPath & "\DrawTemp\drawP1-1.png", DrawPath(0, 1))
        Assert.True(File.Exists(DrawPath(0, 1)))
    End Sub

    ' FrmTextEdit の OK がタイトル・テキスト・行数・豆図と行ごとのデータを書き、キャンセルは何も変えない
    <Fact>
    Public Sub TextEditWritesSlotAndLineData()
        ' Btn_No = 1 targets slot 1, the second image, of page 1.
        Btn_No = 1 : Page = 1
        Using t As New FrmTextEdit
            t.Show()
            t.RTxtTitle.Text = "工事写真１" : t.RTxtText.Text = "line1" & vbLf & "line2"
            ' Six lines and the mame box should become TextLine(1, 1) = 6 and Mamezu(1, 1) = 1.
            t.cmbLine.Text = "6" : t.cbMame.Checked = True
            t.btnOK.PerformClick()
        End Using
        ' OK marks the album as changed by setting ChangeTag to "変更".
        Assert.Equal("変更", ChangeTag)
        Assert.Equal({6S, 1S}, {TextLine(1, 1), Mamezu(1, 1)})
        Assert.Equal({"工事写真１", "line1", "line2"}, {Plain(PhotoTitle(1, 1)), Plain(TextTmp(0, 1, 1)), Plain(TextTmp(1, 1, 1))}.Select(Function(x) x.Trim()))
        Assert.Equal(12S, TextTmpF(1, 1, 1))
        ' ChangeTag is cleared, so the check below proves that cancel did not set it again.
        ChangeTag = ""
        Using t As New FrmTextEdit
            t.Show()
            t.RTxtText.Text = "other" : t.btnCxl.PerformClick()
        End Using
        ' Cancel leaves ChangeTag empty and keeps "line1", even though the box now said "other".
        Assert.Equal({"", "line1"}, {ChangeTag, Plain(TextTmp(0, 1, 1)).Trim()})
    End Sub

    ' レイアウト２では、上下２枚の写真の横に各テキストの行が140 px の帯で並ぶ
    <Fact>
    Public Sub Layout2SpreadsTextLinesBesidePhotos()
        ' Page 1 goes to layout 2; slot 0 gets 5 text lines and slot 1 gets 6.
        PageLayout(1) = 1 : TextLine(0, 1) = 5 : TextLine(1, 1) = 6
        ' LayoutChange runs before PageReflesh, so the labels are placed for the new layout.
        Run("LayoutChange") : Run("PageReflesh")
        ' Line1 and Line2 are private Label arrays on FrmMain, read here through reflection.
        Dim L1 = CType(GetType(FrmMain).GetField("Line1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Label())
        Dim L2 = CType(GetType(FrmMain).GetField("Line2", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Label())
        ' The expected tops mean 32 px steps for the five lines of photo 1 ((226-98)/4) and 26 px
        ' steps for the six lines of photo 2 ((516-386)/5). The second block starts 288 px below
        ' the first.
        Assert.Equal({98, 226, 386, 516}, {L1(0).Top, L1(4).Top, L2(0).Top, L2(5).Top})
    End Sub

    ' 写真・描画・テキスト入りのアルバムを .wpf / .wpb で保存し、閉じて開き直すと同じ内容が戻る
    <Theory, InlineData(".wpf"), InlineData(".wpb")>
    Public Sub SavedAlbumReopens(ext As String)
        ' Adds page 2, so the saved album has two pages; MaxPage checks this after reopening.
        Run("NextPage")
        For p As Short = 1 To 2
            FilePath(0, p) = Pics & "\p" & p & ".jpg"
            Using r As New RichTextBox With {.Text = "text" & p}
                TextData(0, p) = r.Rtf
            End Using
            ' Btn_No and Page point at slot 0 of page p before TxtReflesh processes that slot's
            ' TextData.
            Btn_No = 0 : Page = p : Run("TxtReflesh")
        Next
        ' A turn value on page 2, slot 0, that must survive the save and reopen.
        PhotoTurn(0, 2) = 1
        ' 空白と + を含む写真の名前もそのまま戻る
        File.Copy(FilePath(0, 2), Pics & "\p 2+.jpg") : FilePath(0, 2) = Pics & "\p 2+.jpg"
        Directory.CreateDirectory(EnvPath & "\DrawTemp")
        DrawPath(0, 1) = EnvPath & "\DrawTemp\drawP1-1.png"
        Using b As New Bitmap(400, 300)
            b.Save(Path.GetFullPath(DrawPath(0, 1)), Imaging.ImageFormat.Png)
        End Using
        Directory.CreateDirectory(EnvPath & "\out")
        ' For the Bfile extension the same path also goes into PathNameB; otherwise PathNameB is
        ' emptied. The file checked below is chosen by the same rule.
        PathName = EnvPath & "\out\album" & ext : PathNameB = If(ext = Bfile, PathName, "")
        Run("FileUpdate")
        Dim fn = If(ext = Bfile, PathNameB, PathName)
        Assert.True(File.Exists(fn))
        ' In the Nfile format, drawings go into a 描画データ folder inside a folder named after the
        ' album.
        If ext = Nfile Then Assert.True(File.Exists(EnvPath & "\out\album\描画データ\drawP1-1.png"))

        ' NewFile empties the slots, as the blank FilePath(0, 2) shows, so every later value must
        ' come from the saved file.
        ChangeTag = "" : Run("NewFile")
        Assert.Equal("", FilePath(0, 2))
        BuOpen = True : PathName = fn
        Run("FileOpen_Sub")
        Assert.Equal(2S, MaxPage)
        ' The reopened photo paths are only checked to exist; they are not compared with the
        ' original paths.
        Assert.True(File.Exists(FilePath(0, 1)) And File.Exists(FilePath(0, 2)))
        Assert.Equal(1S, PhotoTurn(0, 2))
        Assert.True(File.Exists(DrawPath(0, 1)))
        Assert.Equal({"text1", "text2"}, {Plain(TextTmp(0, 0, 1)).Trim(), Plain(TextTmp(0, 0, 2)).Trim()})
    End Sub

    ' 開くたびに控えが DataBackUp に増えて番号が繰り下がっても、バックアップメニューの各項目は名前のとおりの控えを復元する
    <Fact>
    Public Sub BackupMenuRestoresTheFileItNames()
        Directory.CreateDirectory(EnvPath & "\out")
        ' Each name is saved and then reopened, which adds a copy to DataBackUp.
        For Each n In {"a", "b", "c"}
            PathName = EnvPath & "\out\" & n & Nfile : PathNameB = ""
            Run("FileUpdate")
            BuOpen = True : Run("FileOpen_Sub") : BuOpen = False
            ' The backup menu is built once, after the first file, as it is at startup.
            If n = "a" Then Run("MnuBU_Set")    ' 起動時(FrmMain_Load)のメニュー
        Next
        ' 保存ダイアログ(Mono)は勧める名前のまま EnvPath に保存する
        Answer.Pick = Sub(x)
                          ' Only Mono's save dialog is answered. Its editable combo box gets
                          ' EnvPath put in front of the suggested name, and then Save is clicked.
                          If x.GetType().Name <> "DialogForm" Then Return
                          Dim c = x.Controls.OfType(Of ComboBox).First(Function(b) b.DropDownStyle = ComboBoxStyle.DropDown)
                          c.Text = Path.Combine(EnvPath, c.Text)
                          x.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                      End Sub
        For Each item In {f.Bu_Name1, f.Bu_Name2, f.Bu_Name3}
            Dim label = item.Text
            ChangeTag = "" : item.PerformClick()
            ' The expected name is the label without its first two and its last 24 characters. For
            ' example, a 30-character label keeps 4 characters starting at position 3.
            Assert.Equal(Mid(label, 3, Len(label) - 26), Path.GetFileNameWithoutExtension(PathName))
        Next
    End Sub

    ' ページの削除・挿入（BtnPageDel → FrmPageDel）で後ろのページが詰まり・ずれ、ページ表示が変わる
    <Fact>
    Public Sub PageDeleteAndInsertShiftPages()
        ' Two NextPage calls give three pages, each holding one photo, with page 2 current.
        Run("NextPage") : Run("NextPage")
        For p = 1 To 3
            FilePath(0, p) = Pics & "\p" & p & ".jpg"
        Next
        Page = 2
        Dim seen As New List(Of String)
        For Each choice In {"RdbDel", "RdbIns"}
            ' The answer ticks the chosen radio button on FrmPageDel and presses OK.
            Answer.Pick = Sub(x) If TypeOf x Is FrmPageDel Then CType(x.Controls.Find(choice, True)(0), RadioButton).Checked = True : CType(x, FrmPageDel).BtnOK.PerformClick()
            Raise(f.BtnPageDel, "OnClick", EventArgs.Empty)
            seen.Add(f.LblPage.Text & " " & f.lblPhotoName1.Text)
        Next
        ' Deleting page 2 moves p3 onto page 2 and leaves 2 pages. Inserting at page 2 puts a
        ' blank page there, p3 moves back to page 3, and there are 3 pages again.
        Assert.Equal({"Page 2/ 2 p3.jpg", "Page 2/ 3 "}, seen)
        Assert.Equal(Pics & "\p3.jpg", FilePath(0, 3))
    End Sub

    ' イメージの消去・削除・挿入（BtnDel1 → FrmImgDel）: 写真が詰まり・ずれ、描画ファイルは新しい位置の名前になる
    <Fact>
    Public Sub ImageClearDeleteInsertMoveSlotsAndDrawings()
        Directory.CreateDirectory(EnvPath & "\DrawTemp")
        For i = 0 To 2
            FilePath(i, 1) = Pics & "\p" & i + 1 & ".jpg"
        Next
        For i = 0 To 1
            ' The two drawings are 10 and 11 px wide, so a drawing's width shows which original it
            ' is after a rename.
            DrawPath(i, 1) = EnvPath & "\DrawTemp\drawP1-" & i + 1 & ".png"
            Using b As New Bitmap(10 + i, 10)
                b.Save(Path.GetFullPath(DrawPath(i, 1)), Imaging.ImageFormat.Png)
            End Using
        Next
        Dim seen As New List(Of String)
        For Each choice In {"RdbClear", "RdbDel", "RdbIns"}
            ' On FrmImgDel only the radio button is set here.
            Answer.Pick = Sub(x) If TypeOf x Is FrmImgDel Then CType(x.Controls.Find(choice, True)(0), RadioButton).Checked = True
            Raise(f.BtnDel1, "OnClick", EventArgs.Empty)
            seen.Add(String.Join(",", {f.lblPhotoName1.Text, f.lblPhotoName2.Text, f.lblPhotoName3.Text}.Concat(
                Directory.GetFiles(EnvPath & "\DrawTemp").Select(Function(x) Path.GetFileName(x) & "=" & Image.FromFile(Path.GetFullPath(x)).Width))))
        Next
        ' Clear empties slot 0 and its drawing, leaving drawP1-2 at 11 px. Delete moves p2 and p3
        ' up, and the 11 px drawing becomes drawP1-1. Insert adds a blank at slot 0, and the
        ' drawing becomes drawP1-2 again.
        Assert.Equal({",p2.jpg,p3.jpg,drawP1-2.png=11", "p2.jpg,p3.jpg,,drawP1-1.png=11", ",p2.jpg,p3.jpg,drawP1-2.png=11"}, seen)
    End Sub

    ' オートナンバー（FrmAutoNum）は全ページの写真タイトルの頭に連番を挿入する
    <Fact>
    Public Sub AutoNumberInsertsNumbersIntoTitles()
        Run("NextPage")
        Using r As New RichTextBox With {.Text = "題"}
            PhotoTitle(1, 1) = RtfU(r.Rtf)
        End Using
        ' The prefix typed into FrmAutoNum is "No.".
        Answer.Pick = Sub(x) If TypeOf x Is FrmAutoNum Then CType(x, FrmAutoNum).txtMae.Text = "No."
        f.TolAutoNo.PerformClick()
        ' Numbers are full-width and run slot by slot across pages: page 1 gets 1 to 3 and page 2
        ' gets 4 to 6. Page 1, slot 1 keeps its title 題 after the number.
        Assert.Equal({"No.１", "No.２題", "No.６"}, {PhotoTitle(0, 1), PhotoTitle(1, 1), PhotoTitle(2, 2)}.Select(Function(x) Plain(x).Trim()))
        ' The window title ends with "*" once the titles have changed.
        Assert.EndsWith("*", f.Text)
    End Sub

    ' 撮影日（FrmDateSet）の Exif ボタンは写真の DateTimeOriginal を読み、OK で写真の日付になる
    <Fact>
    Public Sub ShootingDateIsTakenFromExif()
        Dim jpg = File.ReadAllBytes(Pics & "\p1.jpg")
        ' APP1 Exif: IFD0 → Exif IFD → 0x9003 DateTimeOriginal (ASCII 20 バイト)
        Dim app1 = {&HFF, &HE1, 0, 72, 69, 120, 105, 102, 0, 0, 73, 73, 42, 0, 8, 0, 0, 0, 1, 0, &H69, &H87, 4, 0, 1, 0, 0, 0, 26, 0, 0, 0, 0, 0, 0, 0,
                    1, 0, 3, &H90, 2, 0, 20, 0, 0, 0, 44, 0, 0, 0, 0, 0, 0, 0}.Select(Function(b) CByte(b))
        ' The APP1 bytes go right after the JPEG's 2-byte start-of-image marker, followed by the
        ' 19-character date and a terminating NUL.
        File.WriteAllBytes(Pics & "\exif.jpg", jpg.Take(2).Concat(app1).Concat(System.Text.Encoding.ASCII.GetBytes("2019:05:03 14:22:10" & ChrW(0))).Concat(jpg.Skip(2)).ToArray())
        ' ImgCash is run after the slot switches to exif.jpg and before the date label is clicked.
        FilePath(0, 1) = Pics & "\exif.jpg" : Run("ImgCash")
        Answer.Pick = Sub(x) If TypeOf x Is FrmDateSet Then CType(x, FrmDateSet).btnExif.PerformClick() : CType(x, FrmDateSet).btnOK.PerformClick()
        Raise(f.lblPhotoDate1, "OnClick", EventArgs.Empty)
        ' The Exif date "2019:05:03 14:22:10" becomes "2019/05/03" in both PhotoDate and the
        ' label.
        Assert.Equal({"2019/05/03", "2019/05/03"}, {PhotoDate(0, 1), f.lblPhotoDate1.Text})
    End Sub

End Class
