Option Strict Off
Option Explicit On
Imports System.IO

''' <summary>
''' アプリ全体で共有する変数と、初期設定ファイル(setup.ini)の読み書き。
''' </summary>
Public Module MdlMain

#Region "パス・ファイル"
    ' 作業フォルダー(ユーザー毎、末尾の\なし)。setup.ini・Temp・DataBackUp などを置く。
    Public EnvPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "WorkPhotoMaker")
    Public PathName, OldPathName, PreviewPath, T_Path, TreeFocus As String
    Public PathNameB As String = ""
    Public Dragpath As String = ""
    Public Nfile As String = ".wpf"    'プロジェクトファイル
    Public Bfile As String = ".wpb"    'バイナリ(zip)ファイル
    Public FindPath, FindFileName, FindFileSize As String
    Public FindFilepath() As String
    Public FindCxl As Boolean
    Public ReName As Boolean           'フォルダー名の変更モード
#End Region

#Region "ページ・写真"
    ''' <summary>
    ''' Page and Btn_No pick the page and the slot on it; the (slot, page) arrays below are all
    ''' indexed by this pair, as in FilePath(Btn_No, Page).
    ''' </summary>
    Public Page, Btn_No, NowLayout As Short
    Public MaxPage As Short = 1   ' 画面を作る間の TrackBar の表示(Page 1/ 1)にも使われる
    Public ChangePage As Boolean
    ' (スロット0～2, ページ0～301)
    Public FilePath(2, 301), MamePath(2, 301), DrawPath(2, 301), PhotoCutSave(2, 301), MameCutSave(2, 301) As String
    Public TextData(2, 301), PhotoTitle(2, 301), PhotoDate(2, 301) As String
    Public FileSize(2, 301), MameSize(2, 301), DrawSize(2, 301) As String
    ''' <summary>
    ''' The first index of TextTmp and TextTmpF runs 0 to 8, giving nine entries per slot and page.
    ''' </summary>
    Public TextTmp(8, 2, 301) As String
    Public TextTmpF(8, 2, 301) As Short
    Public TextLine(2, 301), PhotoTurn(2, 301), MameTurn(2, 301), Mamezu(2, 301) As Short
    Public PT_Change(2, 301) As Boolean
    Public PageLayout(301) As Short
    Public PT_G, PT_K As Boolean
    Public tmpImg(2), MametmpImg(2) As Bitmap
#End Region

#Region "状態・モード"
    ''' <summary>
    ''' Cxl serves as a shared result flag: FrmPrint sets it False only on a successful OK, and
    ''' SetupIni_L sets it True when the file cannot be used.
    ''' </summary>
    Public Cxl, SS, PLUS, DEMO, Renkei, BuOpen, SizeCheck, D_SaveOPT As Boolean
    Public ChangeTag As String = ""
    Public ErrMess As String = ""
    Public DN As String = ""
    Public RegComp As String = ""
    Public D_SaveType, D_SaveType2 As Short
#End Region

#Region "印刷"
    Public PrtPage, startPrtPage, LastPrtPage, IndexPrint As Short
    Public PrtPage_bu As Short = 1
    Public CoverPrint, Ryomen As Boolean
    Public PageColor As Boolean = True
    Public PrinterN As String
    Public PrintImgQ As Short = 2
    Public D_PagePrint As Boolean = True
    Public D_CountStart As Short = 1
#End Region

#Region "プレビュー・描画"
    Public ViewZ As Short = 1
    Public DrawBNo As Short = 1
    Public DrawPenF As Short
    Public Pnt3, DrawLocate As Point
    Public BmpTemp As Bitmap
    Public TCut As Double
    Public Dash, DrawReset, PreviewBool, PreviewBool2, MamePreview As Boolean
    Public DrawColor As Color = Color.Black
    Public DrawSm As Boolean = True
#End Region

#Region "初期設定(setup.ini)"
    Public D_Path, D_CoName As String
    Public D_Title, D_KouNo, D_Nendo, D_Kou, D_Dai, D_Gou, D_KouName, D_KouKasyo, D_KouAdd, D_Kouki, D_Chaku, D_Shun, D_Sekou, D_Nengo As String
    Public D_SText(23) As String
    Public D_Text1, D_Text2 As String
    Public D_TitleF, D_TextF, D_CoverF, D_CoverText As String
    Public D_TitleK, D_PDF_TitleF, D_PDF_TextF, D_PDF_CoverF, D_PDF_CoverText As Short
    Public D_PhotoStyle, D_TextStyle, D_PhotoLine, D_TextLine As Short
    Public D_FileName, D_DateH, D_DateP, D_Blank As Boolean
    Public D_Yohaku, D_PrintSize, D_PrintSizeC As String
    Public D_CoverP, D_TojiSM, D_TojiSC, D_HojoLine As Short
    ''' <summary>
    ''' Nine values in a default order; SetupIni_L overwrites them element by element and SetupIni_R
    ''' puts back a fresh copy of the same list.
    ''' </summary>
    Public DenText() As Short = {13, 1, 2, 3, 4, 5, 6, 11, 12}
    Public W_Locate As Point
    Public W_SizeW, W_SizeH As Integer
    Public W_Max As Boolean
#End Region

#Region "電子納品"
    Public DN_G As String = ""
    Public DN_P As String = ""
    Public KanriTMP() As String = {"", "", "", "", ""}
    Public CusCap As Integer
    Public PhotoNo(), SankoNo() As Boolean
    Public MaxPhotoNo, MaxSankoNo As Short
    Public ShisetsuCode(0), ShisetsuSoku(0), KeiNo(0) As Short
    Public ShisetsuName(0), I_Do(0), I_Min(0), I_Sec(0), K_Do(0), K_Min(0), K_Sec(0), Z_X(0), Z_Y(0) As String
    Public IDO(50) As Short
#End Region

    ''' <summary>
    ''' Written as the first line of setup.ini and required there when reading, so a file in any
    ''' other layout is refused before any setting is read.
    ''' </summary>
    Private Const IniCheck As String = "ファイルチェック：setup8"

    ''' <summary>
    ''' setup.ini を読み込む。読めない・形式が違う時は Cxl = True (Cxl は戻さない)。
    ''' </summary>
    Public Sub SetupIni_L()
        Dim fn As Short
        Dim i As Short
        Try
            fn = FreeFile()
            FileOpen(fn, EnvPath & "\setup.ini", OpenMode.Input)
            ' A mismatch leaves through Finally, so the file is still closed.
            If LineInput(fn) <> IniCheck Then
                Cxl = True
                Exit Sub
            End If
            D_Path = LineInput(fn) : D_CoName = LineInput(fn)
            ' CShort and CBool throw on text they cannot convert, which lands in the Catch;
            ' settings read before that point keep their new values.
            D_PhotoStyle = CShort(LineInput(fn)) : D_PhotoLine = CShort(LineInput(fn))
            D_TextStyle = CShort(LineInput(fn)) : D_TextLine = CShort(LineInput(fn))
            D_SaveType = CShort(LineInput(fn)) : D_FileName = CBool(LineInput(fn))
            D_Title = LineInput(fn) : D_KouNo = LineInput(fn) : D_Nendo = LineInput(fn)
            D_Kou = LineInput(fn) : D_Dai = LineInput(fn) : D_Gou = LineInput(fn)
            D_KouName = LineInput(fn) : D_KouKasyo = LineInput(fn) : D_KouAdd = LineInput(fn)
            D_Kouki = LineInput(fn) : D_Chaku = LineInput(fn) : D_Shun = LineInput(fn)
            D_Sekou = LineInput(fn) : D_Nengo = LineInput(fn)
            D_TojiSC = CShort(LineInput(fn)) : D_PrintSizeC = LineInput(fn)
            D_HojoLine = CShort(LineInput(fn)) : D_CoverP = CShort(LineInput(fn))
            D_TojiSM = CShort(LineInput(fn)) : D_DateP = CBool(LineInput(fn)) : D_DateH = CBool(LineInput(fn))
            Ryomen = CBool(LineInput(fn)) : PrintImgQ = CShort(LineInput(fn))
            D_PagePrint = CBool(LineInput(fn)) : D_CountStart = CShort(LineInput(fn))
            D_Blank = CBool(LineInput(fn)) : D_Yohaku = LineInput(fn) : D_PrintSize = LineInput(fn)
            D_TitleF = LineInput(fn) : D_TitleK = CShort(LineInput(fn)) : D_TextF = LineInput(fn)
            D_CoverF = LineInput(fn) : D_CoverText = LineInput(fn)
            D_PDF_TitleF = CShort(LineInput(fn)) : D_PDF_TextF = CShort(LineInput(fn))
            D_PDF_CoverF = CShort(LineInput(fn)) : D_PDF_CoverText = CShort(LineInput(fn))
            ' Each call reads lines up to its own end marker, so it must sit exactly where
            ' SetupIni_S wrote the text and its marker.
            D_Text1 = IniText(fn) : D_Text2 = IniText(fn)
            For i = 0 To 23
                D_SText(i) = LineInput(fn)
            Next i
            For i = 0 To 8
                DenText(i) = CShort(LineInput(fn))
            Next i
            ' The arguments are read left to right, the X line before the Y line, matching the
            ' order SetupIni_S writes them.
            W_Locate = New Point(CInt(LineInput(fn)), CInt(LineInput(fn)))
            W_SizeW = CInt(LineInput(fn)) : W_SizeH = CInt(LineInput(fn)) : W_Max = CBool(LineInput(fn))
            ' At end of file AndAlso skips the read, so a file without this last line loads with
            ' D_SaveOPT False instead of failing.
            D_SaveOPT = Not EOF(fn) AndAlso CBool(LineInput(fn))    ' 以前の setup.ini には無い行
        Catch ex As Exception
            Cxl = True
        Finally
            FileClose(fn)
        End Try
    End Sub

    ''' <summary>
    ''' 複数行の文言をコメント終了サインまで読む。
    ''' </summary>
    Private Function IniText(fn As Short) As String
        Dim str As String
        Dim commento As String = ""
        ' Reaching end of file before the marker makes LineInput throw; SetupIni_L's Catch then
        ' sets Cxl.
        Do
            str = LineInput(fn)
            If str = "コメント終了サイン" Then Exit Do
            commento = commento & str & vbCrLf
        Loop
        ' Removes the vbCrLf added after the last line. Lines "a" and "b" give "a" & vbCrLf & "b";
        ' an empty text, saved as one empty line, first gives vbCrLf and is cut back to "".
        If commento <> "" Then commento = Strings.Left(commento, Len(commento) - 2)
        Return commento
    End Function

    ''' <summary>
    ''' setup.ini を保存する(SetupIni_L と同じ順)。FormClosing から呼ばれるので例外は外に出さない。
    ''' </summary>
    Public Sub SetupIni_S()
        Dim fn As Short
        Dim i As Short
        Try
            ' CreateDirectory does nothing if the folder already exists, so a save works even
            ' before the folder has ever been made.
            Directory.CreateDirectory(EnvPath)
            fn = FreeFile()
            FileOpen(fn, EnvPath & "\setup.ini", OpenMode.Output)
            ' Every line must match SetupIni_L's read order one for one; a new setting goes in the
            ' same place in both, or after D_SaveOPT with an end-of-file check like the one used
            ' there.
            PrintLine(fn, IniCheck)
            PrintLine(fn, D_Path) : PrintLine(fn, D_CoName)
            PrintLine(fn, CStr(D_PhotoStyle)) : PrintLine(fn, CStr(D_PhotoLine))
            PrintLine(fn, CStr(D_TextStyle)) : PrintLine(fn, CStr(D_TextLine))
            PrintLine(fn, CStr(D_SaveType)) : PrintLine(fn, CStr(D_FileName))
            PrintLine(fn, D_Title) : PrintLine(fn, D_KouNo) : PrintLine(fn, D_Nendo)
            PrintLine(fn, D_Kou) : PrintLine(fn, D_Dai) : PrintLine(fn, D_Gou)
            PrintLine(fn, D_KouName) : PrintLine(fn, D_KouKasyo) : PrintLine(fn, D_KouAdd)
            PrintLine(fn, D_Kouki) : PrintLine(fn, D_Chaku) : PrintLine(fn, D_Shun)
            PrintLine(fn, D_Sekou) : PrintLine(fn, D_Nengo)
            PrintLine(fn, CStr(D_TojiSC)) : PrintLine(fn, D_PrintSizeC)
            PrintLine(fn, CStr(D_HojoLine)) : PrintLine(fn, CStr(D_CoverP))
            PrintLine(fn, CStr(D_TojiSM)) : PrintLine(fn, CStr(D_DateP)) : PrintLine(fn, CStr(D_DateH))
            PrintLine(fn, CStr(Ryomen)) : PrintLine(fn, CStr(PrintImgQ))
            PrintLine(fn, CStr(D_PagePrint)) : PrintLine(fn, CStr(D_CountStart))
            PrintLine(fn, CStr(D_Blank)) : PrintLine(fn, D_Yohaku) : PrintLine(fn, D_PrintSize)
            PrintLine(fn, D_TitleF) : PrintLine(fn, CStr(D_TitleK)) : PrintLine(fn, D_TextF)
            PrintLine(fn, D_CoverF) : PrintLine(fn, D_CoverText)
            PrintLine(fn, CStr(D_PDF_TitleF)) : PrintLine(fn, CStr(D_PDF_TextF))
            PrintLine(fn, CStr(D_PDF_CoverF)) : PrintLine(fn, CStr(D_PDF_CoverText))
            ' A text containing line breaks is written as several lines; IniText gathers them back
            ' up to the marker line.
            PrintLine(fn, D_Text1) : PrintLine(fn, "コメント終了サイン")
            PrintLine(fn, D_Text2) : PrintLine(fn, "コメント終了サイン")
            For i = 0 To 23
                PrintLine(fn, D_SText(i))
            Next i
            For i = 0 To 8
                PrintLine(fn, CStr(DenText(i)))
            Next i
            PrintLine(fn, CStr(W_Locate.X)) : PrintLine(fn, CStr(W_Locate.Y))
            PrintLine(fn, CStr(W_SizeW)) : PrintLine(fn, CStr(W_SizeH)) : PrintLine(fn, CStr(W_Max))
            PrintLine(fn, CStr(D_SaveOPT))
        Catch ex As Exception
        Finally
            FileClose(fn)
        End Try
    End Sub

    ''' <summary>
    ''' 既定値の setup.ini を作る(初期設定画面の初期値)。
    ''' </summary>
    Public Sub SetupIni_R()
        D_Path = "" : D_CoName = ""
        D_PhotoStyle = 1 : D_PhotoLine = 1 : D_TextStyle = 1 : D_TextLine = 1
        D_SaveType = 0 : D_SaveOPT = False : D_FileName = True
        D_Title = "工事写真報告書" : D_KouNo = "工事番号" : D_Nendo = "年度"
        D_Kou = "工" : D_Dai = "第" : D_Gou = "号"
        D_KouName = "工事名" : D_KouKasyo = "工事箇所" : D_KouAdd = "工事住所" : D_Kouki = "工期"
        D_Chaku = "着手" : D_Shun = "竣工" : D_Sekou = "工事施工者" : D_Nengo = "令和"
        D_TojiSC = 0 : D_PrintSizeC = "A3" : D_HojoLine = 1 : D_CoverP = 1
        D_TojiSM = 0 : D_DateP = False : D_DateH = True
        Ryomen = False : PrintImgQ = 2 : D_PagePrint = True : D_CountStart = 1
        D_Blank = False : D_Yohaku = "余白" : D_PrintSize = "A4"
        D_TitleF = "" : D_TitleK = 1 : D_TextF = "" : D_CoverF = "" : D_CoverText = ""
        D_PDF_TitleF = 0 : D_PDF_TextF = 1 : D_PDF_CoverF = 1 : D_PDF_CoverText = 0
        D_Text1 = "" : D_Text2 = ""
        For i As Short = 0 To 23
            D_SText(i) = ""
        Next i
        ' A new array replaces the one SetupIni_L filled, restoring the default order.
        DenText = New Short() {13, 1, 2, 3, 4, 5, 6, 11, 12}
        W_Locate = New Point(0, 0) : W_SizeW = 0 : W_SizeH = 0 : W_Max = False
        ' Saving at once means the next SetupIni_L finds a valid file holding these defaults.
        SetupIni_S()
    End Sub

    ''' <summary>
    ''' 開くファイルを EnvPath\DataBackUp に控える。01 が最新で最大5件(メニューの5枠)。
    ''' 名前は 番号2文字 + 元の名前 + 24文字(日時) + 拡張子。エラーは無視する。
    ''' </summary>
    Public Sub BackupADD()
        Dim BuPath As String = EnvPath & "\DataBackUp"
        Dim i As Integer
        Try
            ' Nothing is backed up when PathName does not name an existing file; any later failure
            ' ends the routine silently, with moves already made left in place.
            If File.Exists(PathName) = False Then Exit Sub
            Directory.CreateDirectory(BuPath)
            ' Every file in the folder is counted, whatever its name; the ordinal sort puts them
            ' in order of their two-digit prefix.
            Dim BuFile As String() = Directory.GetFiles(BuPath)
            Array.Sort(BuFile, StringComparer.Ordinal)
            ' 古いものを消し、残りの番号を1つずつ繰り下げる
            For i = BuFile.Length - 1 To 0 Step -1
                If i >= 4 Then
                    File.Delete(BuFile(i))
                Else
                    ' Mid from the third character drops the old number, so at index 2 a name
                    ' starting 03Job becomes 04Job.
                    File.Move(BuFile(i), BuPath & "\" & Format(i + 2, "00") & Mid(Path.GetFileName(BuFile(i)), 3))
                End If
            Next i
            ' The new copy takes number 01, so a project Job.wpf is saved as 01Job_ followed by
            ' the timestamp, _bak and .wpf; an existing file of that name is overwritten.
            File.Copy(PathName, BuPath & "\01" & Path.GetFileNameWithoutExtension(PathName) & "_" & Now.ToString("yyyy-MM-dd_HH-mm-ss") & "_bak" & Path.GetExtension(PathName), True)
        Catch ex As Exception
        End Try
    End Sub

    ' Mono の RichTextBox は U+0080 以上の文字を \'D7 \'3A6 \'5199 のように桁を揃えない 16 進で書き出し、2 桁(U+00FF まで)は
    ' 読み戻せるが 3・4 桁は 2 桁で切って読むので化ける。後ろに数字や A～F が続くと桁数が決まらないので、日本語の文字・記号
    ' (U+2000～U+33FF, U+4E00～U+9FFF, U+F900～U+FAFF, U+FF00～U+FFEF)は 4 桁、ラテン・ギリシャ・キリル文字(U+0100～U+04FF)
    ' は 3 桁として \u20889? の形に直し、それ以外(× ° など 2 桁)はそのまま残す。
    ' また末尾の \par を改行として読む(読み書きのたびに 1 つ増え、その後ろを選ぶと SelectionFont が Nothing になる)ので除く
    ' 1 文字ずつ書式を付けた欄は文字の間に \b 1\b0 \b 0\b0 \b 0 のような付け外しを書き出し、読み戻すと文字のない区切りのたびに
    ' その前の 1 文字の書式を落とすので、文字の間に続く制御語のうち \b \i \fN は、同じ語の最後のものが前の文字と違うときだけ残す
    Public Function RtfU(ByVal rtf As String) As String
        ' rtf & "" turns Nothing into an empty string. The pattern removes one or more \par, with
        ' any whitespace, just before the final brace, so ...x\par\par } becomes ...x}.
        rtf = System.Text.RegularExpressions.Regex.Replace(rtf & "", "(\\par\s*)+\}\s*$", "}")
        ' Holds the last parameter seen for each control word name, carried from one run of
        ' control words to the next.
        Dim was As New Dictionary(Of String, String)
        ' Each match is an unbroken run of lowercase control words, each with an optional
        ' parameter and delimiting space.
        rtf = System.Text.RegularExpressions.Regex.Replace(rtf, "(\\[a-z]+-?\d* ?)+", Function(m)
                  ' A run starting with \pard forgets earlier values, so the first \b, \i or \f
                  ' after it is kept.
                  If m.Value.StartsWith("\pard") Then was.Clear()
                  Dim ws = System.Text.RegularExpressions.Regex.Matches(m.Value, "\\([a-z]+)(-?\d*) ?").Cast(Of System.Text.RegularExpressions.Match).ToList()
                  ' Words other than b, i and f are all kept. Of b, i and f only the last in the
                  ' run survives, and only when its parameter differs from the one recorded in
                  ' was. With was(b) = "0", the run \b\b0\b keeps only the final \b; with was(b) =
                  ' "" it is dropped.
                  Dim s = String.Concat(From w In ws Let n = w.Groups(1).Value
                                        Where Not {"b", "i", "f"}.Contains(n) OrElse (w Is ws.Last(Function(v) v.Groups(1).Value = n) AndAlso Not (was.ContainsKey(n) AndAlso was(n) = w.Groups(2).Value))
                                        Select w.Value)
                  ' All words of the run, kept or not, update was, so the next run is compared
                  ' with the state the whole run left.
                  For Each w In ws : was(w.Groups(1).Value) = w.Groups(2).Value : Next
                  ' If the run ended in a delimiter space that the kept text lost, one space is
                  ' added back so the text after the run stays separate; an emptied run adds
                  ' nothing.
                  Return s & If(s <> "" AndAlso m.Value.EndsWith(" ") AndAlso Not s.EndsWith(" "), " ", "")
              End Function)
        Return System.Text.RegularExpressions.Regex.Replace(rtf, "\\'(2[0-9A-F]{3}|3[0-3][0-9A-F]{2}|4[EF][0-9A-F]{2}|[5-9][0-9A-F]{3}|F[9A][0-9A-F]{2}|FF[0-E][0-9A-F]|[1-4][0-9A-F]{2})", Function(m) "\u" & CInt("&H" & m.Groups(1).Value) & "?")
    End Function

End Module
