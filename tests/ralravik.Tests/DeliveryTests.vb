Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml

' 電子納品モード: 分類フォルダへのドロップ・移動・削除、写真情報、印刷ページ、データチェック、出力
Public Class DeliveryTests
    Implements IDisposable

    Private ReadOnly f As FrmMain
    Private ReadOnly Kubun As String
    ''' <summary>
    ''' Its timer runs from construction until Dispose, which rethrows any failure after the folder
    ''' is deleted.
    ''' </summary>
    Private ReadOnly Answer As New Answerer     ' 確認メッセージに答える

    Public Sub New()
        EnvPath = Path.Combine(Path.GetTempPath(), "ralravik_den_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(EnvPath & "\pics")
        For i = 1 To 2
            ' Two 400×300 JPEGs whose red component differs (80 and 160), so the files are
            ' distinct.
            Using b As New Bitmap(400, 300)
                Graphics.FromImage(b).Clear(Color.FromArgb(80 * i, 90, 120))
                b.Save(Path.Combine(EnvPath, "pics", "p" & i & ".jpg"), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        SetupIni_R() : SetupIni_L()
        DN = " 【電子納品モード】" : DN_G = "工事完成R5.3" : DN_P = "デジタルR5.3"
        MaxPhotoNo = 1 : ReDim PhotoNo(1)
        ' データチェックは既定のインスタンスの FrmMain を読むので、プログラムと同じくそれを主画面にする
        f = Global.ralravik.My.MyProject.Forms.FrmMain
        BuildLoadParts(f)
        Run("ConstReady")
        ' 区分：施工状況写真 の下に工種フォルダ 000護岸工・001道路土工・002擁壁工
        Kubun = EnvPath & "\XML_Data\000工事\001施工状況写真"
        For Each n In {"000護岸工", "001道路土工", "002擁壁工"}
            ' Each kind folder gets the PhotoData subfolder that holds the .dta records; the
            ' folders exist before tv_folderLoad, so the tree includes them.
            Directory.CreateDirectory(Kubun & "\" & n & "\PhotoData")
        Next
        Run("tv_folderLoad")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        ChangeTag = ""
        Directory.Delete(EnvPath, True)
        Answer.Dispose()
    End Sub

    Private Sub Run(name As String, ParamArray args() As Object)
        GetType(FrmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    Private Shared Function Flat(ns As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Pre-order flattening: each node, then its whole subtree, recursively.
        Return ns.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(Flat(n.Nodes)))
    End Function

    Private Function Node(dirName As String) As TreeNode
        ' Node names hold the folder path; Single throws unless exactly one name ends with
        ' dirName.
        Return Flat(f.tv_Folder.Nodes).Single(Function(n) n.Name.EndsWith(dirName))
    End Function

    Private Shared Sub Raise(c As Control, name As String, e As EventArgs)
        ' Calls a protected OnX method, so the control's handlers run as if the user had acted.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' 写真2枚を護岸工の一覧へドロップし、1枚目の写真情報を書いて道路土工へ移すまで
    Private Sub DropTwoPhotos()
        f.tv_Folder.SelectedNode = Node("000護岸工")
        Dim d As New DataObject(DataFormats.FileDrop, {EnvPath & "\pics\p1.jpg", EnvPath & "\pics\p2.jpg"})
        ' Copy is both the allowed and the chosen effect; key state and point are zero.
        Raise(f.LstSMN, "OnDragDrop", New DragEventArgs(d, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    Private Function Dta(dirName As String, photo As String) As String()
        Return File.ReadAllLines(Kubun & "\" & dirName & "\PhotoData\" & photo & ".dta", System.Text.Encoding.Default)
    End Function

    <Fact>
    Public Sub DroppedPhotosAreRegisteredAndMoveWithRecord()
        DropTwoPhotos()
        ' Dropped files are renamed by number in drop order; OrderBy makes the comparison
        ' independent of directory listing order.
        Assert.Equal({"P0000001.JPG", "P0000002.JPG"}, Directory.GetFiles(Kubun & "\000護岸工").Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x))
        ' Line index 5 of the record holds the kind name.
        Assert.Equal("護岸工", Dta("000護岸工", "P0000001")(5))
        ' 一覧から 道路土工 の節へドラッグ
        GetType(FrmMain).GetField("SMNMove", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, Node("000護岸工").Name)
        Dim target = Node("001道路土工")
        ' CreateControl makes the handles, so node Bounds and PointToScreen give real coordinates.
        f.CreateControl()
        ' DragEventArgs X and Y are screen coordinates, so a point 2 px inside the target node is
        ' converted.
        Dim pt = f.tv_Folder.PointToScreen(New Point(target.Bounds.X + 2, target.Bounds.Y + 2))
        ' lstTmp names the files being moved; only P0000002.JPG goes.
        f.lstTmp.Items.Add("P0000002.JPG")
        Raise(f.tv_Folder, "OnDragDrop", New DragEventArgs(New DataObject("x"), 0, pt.X, pt.Y, DragDropEffects.Move, DragDropEffects.Move))
        Assert.True(File.Exists(Kubun & "\001道路土工\P0000002.JPG"))
        Assert.Equal("道路土工", Dta("001道路土工", "P0000002")(5))
        ' 読めない画像も登録され、後の写真は次の番号で入り、一覧はその後の写真まで並ぶ
        File.WriteAllText(EnvPath & "\pics\bad.jpg", "x")
        f.tv_Folder.SelectedNode = Node("000護岸工")
        Dim d As New DataObject(DataFormats.FileDrop, {EnvPath & "\pics\bad.jpg", EnvPath & "\pics\p2.jpg"})
        Raise(f.LstSMN, "OnDragDrop", New DragEventArgs(d, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        ' With P0000001 still in the folder and numbers 1 and 2 already used, bad.jpg takes
        ' P0000003 and p2 takes P0000004.
        Assert.Equal("護岸工", Dta("000護岸工", "P0000004")(5))
        ' P0000001, the unreadable photo and p2: both the list and its image list hold three.
        Assert.Equal({3, 3}, {f.LstSMN.Items.Count, f.ImgView2.Images.Count})
    End Sub

    ' イメージ表示の一覧からのドラッグは FileDrop でなくパス文字列（Dragpath）を運ぶ
    <Fact>
    Public Sub PhotoDraggedFromImageListIsRegistered()
        f.tv_Folder.SelectedNode = Node("002擁壁工")
        Dragpath = EnvPath & "\pics\p1.jpg"
        Raise(f.LstSMN, "OnDragDrop", New DragEventArgs(New DataObject(Dragpath), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        ' Dragpath is a shared global, so it is cleared for later tests.
        Dragpath = ""
        Assert.True(File.Exists(Kubun & "\002擁壁工\P0000001.JPG"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesFolderAndRenumbersLaterOnes()
        f.tv_Folder.SelectedNode = Node("001道路土工")
        ' The Answerer confirms the delete with the default button.
        Raise(f.btnFolderDel, "OnClick", EventArgs.Empty)
        ' 002擁壁工 is renumbered to 001擁壁工; ordinal ordering compares the names character by
        ' character.
        Assert.Equal({"000護岸工", "001擁壁工", "PhotoData"}, Directory.GetDirectories(Kubun).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x, StringComparer.Ordinal))
    End Sub

    ' 電子納品モードで保存したアルバムを開き直すと、写真ページの欄は保存したとおり空のまま（文字として RTF に包み直さない）
    <Fact>
    Public Sub SavedAlbumReopensWithSlotsAsWritten()
        f.TxtTitle.Text = "護岸工事"
        PathName = EnvPath & "\album.wpf" : PathNameB = ""
        Run("FileUpdate")
        ChangeTag = "" : Run("NewFile")
        BuOpen = True : PLUS = True   ' 保存は PathName を album\album.wpf に置き直している
        Run("FileOpen_Sub")
        ' Index (0, 1) is slot 0 of page 1.
        Assert.Equal({"護岸工事", "", ""}, {f.TxtTitle.Text, TextData(0, 1), PhotoTitle(0, 1)})
    End Sub

    ' 写真情報編集: 参考図の上書きを確かめたあとファイル選択を取り消すと、登録済みの参考図とその記録が残る
    <Fact>
    Public Sub CancelledDrawingReplaceKeepsDrawing()
        DropTwoPhotos()
        ' The drawing file already sits in PhotoData before the editor names it.
        Dim d = Kubun & "\000護岸工\PhotoData\D0000001.JPG"
        File.Copy(EnvPath & "\pics\p2.jpg", d)
        ' PreviewPath selects the photo that FrmPhotoEdit edits.
        PreviewPath = Kubun & "\000護岸工\P0000001.JPG"
        Using e As New FrmPhotoEdit
            e.Show()
            e.txtSanko1.Text = "D0000001.JPG"
            ' The record written when this editor closes is what the last assert finds.
            e.Close()
        End Using
        ' Only Mono's file dialog (DialogForm) is cancelled; the overwrite confirmation before it
        ' still gets the default button.
        Answer.Pick = Sub(x) If x.GetType().Name = "DialogForm" Then x.Controls.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick()
        Using e As New FrmPhotoEdit
            e.Show()
            ' The second tab holds the drawing buttons.
            e.TabControl1.SelectedIndex = 1
            e.btnSanko1.PerformClick()
            e.Close()
        End Using
        Assert.True(File.Exists(d))
        Assert.Contains("D0000001.JPG", Dta("000護岸工", "P0000001"))
    End Sub

    ' 写真情報編集で書いた記録から、印刷ページ・データチェックを通し、出力（TolE → FrmE_Data）は空でないフォルダを
    ' 一度断ってから空のフォルダへ書く
    <Fact>
    Public Sub RecordsFeedPrintPagesCheckAndValidOutput()
        DropTwoPhotos()
        Dim check As New FrmDataCheck
        check.Show()
        ' Before any titles are written, each of the two photos reports a missing title.
        Assert.Equal(2, check.lstErrList.Items.Cast(Of ListViewItem).Count(Function(r) r.Text = "写真タイトルを入力してください。"))
        check.Close()
        File.Copy(EnvPath & "\pics\p2.jpg", Kubun & "\000護岸工\PhotoData\D0000001.JPG")
        For Each p In {"P0000001", "P0000002"}
            PreviewPath = Kubun & "\000護岸工\" & p & ".JPG"
            Using e As New FrmPhotoEdit
                e.Show()
                e.txtTitle.Text = "題" & p
                ' Only the first photo gets the drawing and its title.
                If p = "P0000001" Then e.txtSanko1.Text = "D0000001.JPG" : e.txtSankoTitle1.Text = "図"
                e.Close()
            End Using
        Next
        check = New FrmDataCheck
        check.Show()
        Assert.DoesNotContain(check.lstErrList.Items.Cast(Of ListViewItem), Function(r) r.SubItems(1).Text = "写真情報項目")
        check.Close()

        ' Two photos fit on one page of three slots, so MaxPage is 1.
        Run("XMLtoP")
        Assert.Equal(1S, MaxPage)
        Assert.Equal("P0000001.JPG", Path.GetFileName(FilePath(0, 1)))
        ' Titles are stored as RTF; loading one into a box gives the plain text.
        f.RTxtWord.Rtf = PhotoTitle(0, 1)
        Assert.Equal("題P0000001", f.RTxtWord.Text)

        ' 出力前のチェックを通る工事件名等・場所・発注者・受注者（施設情報の要らない 工事完成R2.3 で）
        DN_G = "工事完成R2.3"
        ' Find searches child controls recursively; the first match for each txt name gets 1.
        For Each c In {"HaNo", "KoujiNo", "KoujiName", "KouTNo", "Kounai", "HNo", "HDai", "HChu", "UkeName", "W_do", "W_Min", "W_Sec", "E_Do", "E_Min", "E_Sec", "N_Do", "N_Min", "N_Sec", "S_Do", "S_Min", "S_Sec"}
            f.Controls.Find("txt" & c, True)(0).Text = "1"
        Next
        f.cmbBunya.SelectedIndex = 1 : f.cmbGyosyu.SelectedIndex = 1
        f.txtUkeName.Text = "山田&川口建設"    ' & を含む名前も正しい XML になる
        f.lstKousyu.Items.Add(New ListViewItem({"護岸工", "型式"})) : f.lstAdr.Items.Add(New ListViewItem({"13101", "千代田"}))
        ' busy already holds p1 and p2, so the first folder offered is not empty; tries counts how
        ' often FrmE_Data appears.
        Dim busy = EnvPath & "\pics", tries = 0
        Answer.Pick = Sub(x)
                          ' The first try offers busy, the second the empty out folder; the
                          ' Answerer then presses the default button.
                          If TypeOf x Is FrmE_Data Then CType(x, FrmE_Data).txtFolderPath.Text = If(tries = 0, busy, EnvPath & "\out") : tries += 1
                          If TryCast(x.CancelButton, Button)?.Text = "No" Then x.CancelButton.PerformClick()   ' 出力先を開くか: いいえ
                      End Sub
        ' 出力は DTD の雛形を Application.StartupPath から写す。Mono ではそれが argv[0] の場所で、テストホストでは
        ' vstest が起動する SDK の TestHostNetFramework になり、変える設定もない。ビルドが ralravik.exe の横に置いた
        ' 雛形を、テストの間だけそこへ置く
        Dim bin = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "bin"))
        ' Only templates absent at StartupPath are copied, so the Finally deletes only what the
        ' test put there.
        Dim tpl = Directory.GetFiles(bin, "*.DT_").Select(Function(x) Path.Combine(Application.StartupPath, Path.GetFileName(x))).Where(Function(x) Not File.Exists(x)).ToList
        tpl.ForEach(Sub(x) File.Copy(Path.Combine(bin, Path.GetFileName(x)), x))
        Try
            f.TolE.PerformClick()
        Finally
            tpl.ForEach(Sub(x) File.Delete(x))
        End Try
        ' FrmE_Data appeared twice, and busy still holds just its two pictures, so nothing was
        ' written to the refused folder.
        Assert.Equal({2, 2}, {tries, Directory.GetFileSystemEntries(busy).Length})
        ' ErrMess holds the output path from here on.
        ErrMess = EnvPath & "\out"
        Assert.True(File.Exists(ErrMess & "\PHOTO\DRA\D0000001.JPG"))
        Assert.Equal(2, Directory.GetFiles(ErrMess & "\PHOTO\PIC").Length)
        ' DTD validation with a resolver loads the DTD that each file references; an invalid
        ' document throws during Read.
        Dim s As New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Parse, .ValidationType = ValidationType.DTD, .XmlResolver = New XmlUrlResolver}
        Dim photos = 0
        For Each x In {ErrMess & "\PHOTO\PHOTO.XML", ErrMess & "\INDEX_C.XML"}
            Using r = XmlReader.Create(Path.GetFullPath(x), s)
                While r.Read()
                    If r.NodeType = XmlNodeType.Element AndAlso r.Name = "写真情報" Then photos += 1
                End While
            End Using
        Next
        ' The count sums both files and must equal the two photos.
        Assert.Equal(2, photos)
        ' 雛形が無いと、出力は知らせて止まり、作りかけのフォルダを残さない
        Directory.Delete(ErrMess, True)
        ' The templates were deleted in the Finally above, so this run has none.
        f.TolE.PerformClick()
        Assert.False(Directory.Exists(ErrMess))
    End Sub

End Class
