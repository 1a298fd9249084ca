Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports ralravik

' 管理項目の参照画面と分類フォルダ画面を主画面のボタンから開き、行を選んで OK を押したとき主画面が受け取るものを確かめる
' (マスタはビルドが作る bin/sekisan_H20.dta)
Public Class LookupTests
    Implements IDisposable

    Private ReadOnly f As FrmMain
    Private Failure As Exception

    Public Sub New()
        ' |DataDirectory| in connection strings resolves to bin, where the master lives.
        AppDomain.CurrentDomain.SetData("DataDirectory", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "bin")))
        EnvPath = Path.Combine(Path.GetTempPath(), "ralravik_kanri_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(EnvPath)
        SetupIni_R() : SetupIni_L()
        DN = " 【電子納品モード】" : DN_G = "工事完成R5.3" : DN_P = "デジタルR5.3" : PLUS = True
        ' The form is never shown; the dialogs open modally from button clicks.
        f = New FrmMain
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        ChangeTag = ""
        Directory.Delete(EnvPath, True)
    End Sub

    Private Sub Run(name As String)
        GetType(FrmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
    End Sub

    ' 主画面のボタンを押し、開いた画面 T を利用者のように操作する（操作の失敗はテストの失敗にする）
    Private Sub Press(Of T As Form)(button As Control, act As Action(Of T))
        ' A WinForms timer keeps ticking inside the modal loop that the click starts.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.OfType(Of T).FirstOrDefault()
                                ' 画面の Load が途中で呼ぶ DoEvents の中では操作しない（Load を終えてから）
                                If d Is Nothing OrElse Not d.Visible OrElse New StackTrace().ToString().Contains("DoEvents") Then Return
                                ' The timer stops first, so act runs once even if it opens nested
                                ' loops.
                                tm.Stop()
                                Try
                                    act(d)
                                Catch ex As Exception
                                    ' Closing the form ends the modal loop, so Click returns.
                                    Failure = ex : d.Close()
                                End Try
                            End Sub
        tm.Start()
        ' Blocks until the dialog closes.
        Click(button)
        tm.Dispose()
        ' The form's type name labels the wrapped failure.
        If Failure IsNot Nothing Then Throw New Exception(GetType(T).Name, Failure)
    End Sub

    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' 一覧の行をクリックする
    Private Shared Sub Pick(g As DataGridView, row As Integer)
        ' CurrentCell must be a visible cell, so the first visible column is used.
        Dim c = g.Columns.Cast(Of DataGridViewColumn).First(Function(x) x.Visible).Index
        g.CurrentCell = g(c, row)
        ' OnCellClick is protected; calling it raises CellClick as a click would.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(c, row)})
    End Sub

    ' 一覧の行を順にクリックして OK を押す（一覧と行番号を組で並べる）
    Private Shared Sub Choose(ok As Button, ParamArray gridRows() As Object)
        ' Arguments come in (grid, row) pairs, so i steps by 2.
        For i = 0 To gridRows.Length - 1 Step 2
            Pick(gridRows(i), gridRows(i + 1))
        Next
        ok.PerformClick()
    End Sub

    Private Shared Function Items(l As ListView) As String
        ' Rows are joined by commas and subitems by slashes, e.g. コンクリート工/現場打ち.
        Return String.Join(",", l.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("/", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
    End Function

    ' 工種・工法: 工種を選ぶとその工法だけが出て、OK で名前の組が工種一覧に入る
    <Fact>
    Public Sub KouReturnsWorkTypeAndMethod()
        ' Row 1 of the work types, then row 0 of the methods it filters to.
        Press(Of FrmKanriKou)(f.btnKouADD, Sub(d) Choose(d.btnADD, d.dgv_Kousyu, 1, d.dgv_Kouhou, 0))
        Assert.Equal("コンクリート工/現場打ち", Items(f.lstKousyu))
    End Sub

    ' 住所: 都道府県と市区町村を選ぶとコードと住所が決まり、OK で両方の住所一覧に入る
    <Fact>
    Public Sub AdrReturnsCodeAndAddress()
        Press(Of FrmKanriAdr)(f.btnAdrADD, Sub(d) Choose(d.btnADD, d.dgv_Ken, 1, d.dgv_shi, 0))
        Assert.Equal("27100/大阪府大阪市", Items(f.lstAdr))
        Assert.Equal("27100/大阪府大阪市", Items(f.lstAdr1))
    End Sub

    ' 水系・路線: 追加した番号に、選んだ区分・種別（水系はコードの降順）・名称の名前をつないだものが入る
    <Fact>
    Public Sub SuikeiReturnsJoinedName()
        Run("ConstReady")
        ' A number is added first, so the chosen name has an entry to go into.
        Click(f.cmbSuiADD)
        Press(Of FrmKanriSuikei)(f.btn_SuiSel, Sub(d) Choose(d.btnADD, d.dgv_kubun, 0, d.dgv_syubetu, 0, d.dgv_SuiName, 0))
        Assert.Equal("水系二級水系境川", f.txtRosen.Text)
    End Sub

    ' 水系・路線の消去: 業務管理項目で選んだ最後の番号を消すと、残る番号が選ばれる
    <Fact>
    Public Sub SuikeiDeleteLastOnServiceTab()
        ' ConstReady runs after DN_G changes, so it prepares for the design standard.
        DN_G = "土木設計R5.3"
        Run("ConstReady")
        ' Two numbers are added; deleting the last leaves one, selected at index 0.
        Click(f.cmbSuiADD1) : Click(f.cmbSuiADD1)
        ' The Answerer confirms the delete and rethrows any failure on Dispose.
        Using New Answerer
            Click(f.cmbSuiDel1)
        End Using
        Assert.Equal({1, 0}, {f.cmbSuiNo1.Items.Count, f.cmbSuiNo1.SelectedIndex})
    End Sub

    ' 発注機関: 工事の基準は 発注 表から工事管理項目へ、設計の基準は 発注T 表から業務管理項目へ
    <Fact>
    Public Sub HacchuKikanBothFamilies()
        ' One chain of four grids serves both buttons.
        Dim chain = Sub(d As FrmKanriHC) Choose(d.btnADD, d.dgv_Dai, 1, d.dgv_Chu, 0, d.dgv_Sho, 0, d.dgv_Sai, 0)
        Run("ConstReady")
        Press(Of FrmKanriHC)(f.btnHC, chain)
        Assert.Equal("2130101/東京都/建設局/第一建設事務所", String.Join("/", f.txtHNo.Text, f.txtHDai.Text, f.txtHChu.Text, f.txtHSho.Text))
        ' ConstReady is run again after DN_G changes.
        DN_G = "土木設計R5.3"
        Run("ConstReady")
        Press(Of FrmKanriHC)(f.btnHC1, chain)
        Assert.Equal("2130101/建設局第一建設事務所", f.txtHKiC.Text & "/" & f.txtHKiN.Text)
    End Sub

    ' 業務分野コード: 5 つの一覧を順に選び、OK で 5 つのコードをつないだものが一覧に入る
    <Fact>
    Public Sub GCReturnsJoinedCode()
        ' Row 1 of the third grid, and row 0 of each of the others.
        Press(Of FrmKanriGC)(f.btnGCAdd, Sub(d) Choose(d.btnADD, d.dgv_Code1, 0, d.dgv_Code2, 0, d.dgv_Code3, 1, d.dgv_Code4, 0, d.dgv_Code5, 0))
        Assert.Equal("11211", Items(f.lstGCode))
    End Sub

    ' 業務キーワード: 分類を選んでキーワードをクリックし、OK でキーワードが一覧に入る
    <Fact>
    Public Sub GKReturnsKeyword()
        ' lstGKAdd is the control clicked to open the keyword screen.
        Press(Of FrmKanriGK)(f.lstGKAdd, Sub(d) Choose(d.btnADD, d.dgv_Bunrui, 0, d.dgv_word, 1))
        Assert.Equal("橋梁設計", Items(f.lstGKey))
    End Sub

    ' 分類フォルダ: 区分の下に、カ行ボタン（濁音を含む）で絞った工種を追加し、その名を変えると中の写真の情報も新しい名になる
    <Fact>
    Public Sub FolderAddAndRename()
        Run("ConstReady")
        Dim kubun = EnvPath & "\XML_Data\000工事\001施工状況写真"
        ' Nodes.Find matches node names, which hold the full folder path.
        f.tv_Folder.SelectedNode = f.tv_Folder.Nodes.Find(kubun, True)(0)
        Press(Of FrmFolderADD)(f.btn_Folder, Sub(d)
                                                 ' The カ row button narrows the kinds to one.
                                                 d.btn_KA.PerformClick()
                                                 Assert.Equal(1, d.dgv_Lv2.RowCount)
                                                 Choose(d.btn_OK, d.dgv_Lv2, 0)
                                                 ' 追加した工種の下には、その工種の種別だけが出る（すべて表示で全種別）
                                                 d.tv_Folder.SelectedNode = d.tv_Folder.SelectedNode.LastNode
                                                 Assert.Equal(1, d.dgv_Lv2.RowCount)
                                                 d.chkAll.Checked = True
                                                 ' With everything shown, four kinds appear.
                                                 Assert.Equal(4, d.dgv_Lv2.RowCount)
                                                 d.btn_Cxl.PerformClick()
                                             End Sub)
        Dim kou = kubun & "\000護岸工"
        ' The new node is selected; its label ends with a space while it holds no photos.
        Assert.Equal("工種：護岸工 ", f.tv_Folder.SelectedNode.Text)
        Assert.True(Directory.Exists(kou & "\PhotoData"))

        File.WriteAllText(kou & "\P0000001.JPG", "")
        File.WriteAllLines(kou & "\PhotoData\P0000001.dta", {"1", "P0000001.JPG", "写真0001.JPG", "工事", "施工状況写真", "護岸工", "", "", "予備ここまで", "説明", "施工予備3ここまで"}, Text.Encoding.Default)
        ' Reloading counts the new photo, which shows as (1) after the rename.
        Run("tv_folderLoad")
        f.tv_Folder.SelectedNode = f.tv_Folder.Nodes.Find(kou, True)(0)
        Press(Of FrmFolderADD)(f.btnFReName, Sub(d)
                                                 ' Row 2 is the kind the folder is renamed to, 擁壁工.
                                                 Choose(d.btn_OK, d.dgv_Lv2, 2)
                                                 d.btn_Cxl.PerformClick()
                                             End Sub)
        Assert.Equal("工種：擁壁工 (1)", f.tv_Folder.SelectedNode.Text)
        Assert.Equal({"工事", "施工状況写真", "擁壁工", "説明"}, File.ReadAllLines(kubun & "\000擁壁工\PhotoData\P0000001.dta", Text.Encoding.Default).Where(Function(x, i) {3, 4, 5, 10}.Contains(i)))
    End Sub

End Class
