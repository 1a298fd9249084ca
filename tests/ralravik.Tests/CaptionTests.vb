Imports System.Reflection
Imports System.Windows.Forms

' 工事写真モードのタイトル欄: 入力・確定・保存・読込と、欄の間のコピー・貼り付け
Public Class CaptionTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own form and temp folder.
    ''' </summary>
    Private ReadOnly f As FrmMain

    Public Sub New()
        EnvPath = Path.Combine(Path.GetTempPath(), "ralravik_cap_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(EnvPath)
        SetupIni_R() : SetupIni_L()
        ' These are shared module globals, so each test resets them before the form is built.
        DN = " 【工事写真モード】" : PLUS = True : ChangeTag = "" : BuOpen = False
        f = New FrmMain
        BuildLoadParts(f)
        ChangeTag = "" : Run("NewFile")
        ' 欄の Visible が効くよう画面を出す（Load は BuildLoadParts の理由で外す）
        RemoveHandler f.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), f, "FrmMain_Load"), EventHandler)
        ' Show creates the handles that Visible and focus changes need.
        f.Show()
        f.RTxtWord.Visible = True : f.RTxtWord.Visible = False   ' Load と同じく作業用の欄を一度出す
        f.RTxtTemp.Visible = True : f.RTxtTemp.Visible = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        Directory.Delete(EnvPath, True)
    End Sub

    Private Sub Run(name As String, ParamArray args() As Object)
        ' With no arguments, Nothing is passed for parameterless methods; event handlers are
        ' called with (Nothing, EventArgs.Empty).
        GetType(FrmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, If(args.Length = 0, Nothing, args))
    End Sub

    ' タイトル欄を開き、入力した文字のまま欄を離れる
    Private Sub Edit(n As Integer, text As String)
        Run("RTxtPhotoTitle" & n & "_Click", Nothing, EventArgs.Empty)
        ' n = 1 edits R1; any other n edits R2.
        CType(If(n = 1, f.RTxtPhotoTitleR1, f.RTxtPhotoTitleR2), RichTextBox).Text = text
        ' Moving focus off the box and pumping messages lets its leave handling write the edit
        ' back before the next step.
        f.TabCon.Focus() : Application.DoEvents()
    End Sub

    Private Function Shown(n As Integer) As String
        ' Reads the private display box by reflection; TrimEnd drops any trailing line break or
        ' spaces.
        Return CType(GetType(FrmMain).GetField("RTxtPhotoTitle" & n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), RichTextBox).Text.TrimEnd()
    End Function

    ' 日本語・×・°・Φ の入ったタイトルが、欄を離れても、保存して開き直しても同じ文字で戻る
    <Fact>
    Public Sub CaptionSurvivesEditorAndSaveOpen()
        Const T = "段差解消工 100×200 45°C1 Φ300"
        Edit(1, T)
        Assert.Equal(T, Shown(1))
        PathName = EnvPath & "\album.wpf" : PathNameB = ""
        ' Save, clear to a new album, then reopen from PathName with BuOpen set; reopening the
        ' title editor shows the loaded text.
        Run("FileUpdate")
        ChangeTag = "" : Run("NewFile")
        BuOpen = True
        Run("FileOpen_Sub")
        Run("RTxtPhotoTitle1_Click", Nothing, EventArgs.Empty)
        Assert.Equal(T, f.RTxtPhotoTitleR1.Text)
    End Sub

    ' 1 つ目のタイトルの日本語をメニューのコピーで取り、2 つ目のタイトルに貼り付ける
    <Fact>
    Public Sub CopyPasteJapaneseBetweenCaptions()
        ' The second title is cleared first, so the final check sees only the pasted text.
        Edit(2, "")
        Edit(1, "段差解消工")
        Run("RTxtPhotoTitle1_Click", Nothing, EventArgs.Empty)
        f.RTxtPhotoTitleR1.SelectAll()
        f.MenuCopy.PerformClick()
        Assert.Equal("段差解消工", f.RTxtPhotoTitleR1.Text)
        f.TabCon.Focus() : Application.DoEvents()
        Run("RTxtPhotoTitle2_Click", Nothing, EventArgs.Empty)
        f.MenuPaste.PerformClick()
        f.TabCon.Focus() : Application.DoEvents()
        Assert.Equal({"段差解消工", "段差解消工"}, {Shown(1), Shown(2)})
    End Sub

    ' 本文 3 を行ごと青にして欄を離れると、ページに描く行の写しも最後の文字まで青だけになる
    <Fact>
    Public Sub WholeLineColourReachesEveryCharacter()
        Run("Text3_Click", Nothing, EventArgs.Empty)
        f.RTxtBoxR3.Text = "掘削埋戻し"
        f.RTxtBoxR3.SelectAll() : f.RTxtBoxR3.SelectionColor = Drawing.Color.Blue
        f.TabCon.Focus() : Application.DoEvents()
        Assert.Contains("{\colortbl \red0\green0\blue255;}", TextTmp(0, 2, Page))
    End Sub

    ' 本文 3 の日本語の後ろの「100」だけを太字にすると、欄にもページに描く行の写しにもその 3 文字だけ太字で残る
    <Fact>
    Public Sub PartLineBoldStaysOnItsCharacters()
        Run("Text3_Click", Nothing, EventArgs.Empty)
        f.RTxtBoxR3.Text = "段差解消工 100"
        ' Characters 6 to 8 are the 100 after the five kanji and the space; style index 2 applies
        ' bold here.
        f.RTxtBoxR3.Select(6, 3) : f.cmbStyle.SelectedIndex = 2
        ' \b sits right before 100, so the preceding space stays plain.
        Assert.Contains("\u24037? \b 100", RtfU(f.RTxtBoxR3.Rtf))
        f.TabCon.Focus() : Application.DoEvents()
        Assert.Contains("\u24037? \b 100", TextTmp(0, 2, Page))
    End Sub

    ' 行末の 1 文字だけを太字にして欄を離れると、ページに描く行の写しでもその文字が太字のまま
    <Fact>
    Public Sub LastCharacterKeepsItsOwnStyle()
        Run("Text3_Click", Nothing, EventArgs.Empty)
        f.RTxtBoxR3.Text = "vwxyz"
        ' Index 4 is z, the last character.
        f.RTxtBoxR3.Select(4, 1) : f.cmbStyle.SelectedIndex = 2
        f.TabCon.Focus() : Application.DoEvents()
        Assert.Contains("vwxy\b z", TextTmp(0, 2, Page))
    End Sub

    ' 行末の 1 文字を太字にしてから行末へ移っても、ピッカーの追従は欄の書式を変えず、その文字を消しても欄が描ける
    <Fact>
    Public Sub CaretFollowAtLineEndLeavesBoxDrawable()
        Run("Text3_Click", Nothing, EventArgs.Empty)
        Dim b = f.RTxtBoxR3
        b.Text = "vwxyz"
        b.Select(4, 1) : f.cmbStyle.SelectedIndex = 2
        ' A zero-length selection at 5 puts the caret at the line end; then z is reselected and
        ' deleted.
        b.Select(5, 0) : b.Select(4, 1) : b.SelectedText = ""
        ' The check is that drawing throws nothing.
        b.DrawToBitmap(New Drawing.Bitmap(b.Width, b.Height), b.ClientRectangle)
    End Sub

    ' 「wx」に書式を選んだ後の単語の挿入は、語の後ろに何も選ばないキャレットを置き、次の文字で「yz」が消えない
    <Fact>
    Public Sub StockWordAfterPickLeavesBareCaret()
        Run("Text3_Click", Nothing, EventArgs.Empty)
        Dim b = f.RTxtBoxR3
        b.Text = "vwxyz"
        ' Characters 1 and 2 are wx.
        b.Select(1, 2) : f.cmbStyle.SelectedIndex = 2
        f.MenuTan1.Text = "AB" : Run("MenuTan1_Click", Nothing, EventArgs.Empty)
        b.SelectedText = "q"
        ' AB replaced wx and q landed after it, so the caret held no selection.
        Assert.Equal("vABqyz", b.Text)
        ' 書式の違う文字にまたがる選択（SelectionFont が Nothing）も単語で置き換わる
        b.Select(0, 5) : Run("MenuTan1_Click", Nothing, EventArgs.Empty)
        Assert.Equal("ABz", b.Text)
    End Sub

End Class
