' Handles part of the main form: copying the chosen font onto every page's title or body text,
' opening the folder add or rename dialog and rebuilding the folder tree, guarding tab switches,
' and building the startup folder layout and blank input state. Stored page text lives in the
' MdlMain arrays PhotoTitle, TextData, TextTmp and TextTmpF, indexed by slot 0 to 2 and page
' number. The hidden RTxtWord and RTxtTemp boxes act as scratch editors: stored RTF is loaded into
' them, edited through the selection, and written back through RtfU. Checks on DN and DN_G decide
' between the two folder layouts and which tab moves are allowed. Folder tree nodes are keyed by
' their full directory path, and FolderADD relies on this when it reselects a node by Name after
' reloading the tree.
Option Explicit On
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "******　メニュー・ツールバー操作　******"
    ''' <summary>
    ''' Builds one font from the font, size and style combos and applies it, after a Yes/No
    ''' confirmation, to every page's three title slots or to every page's three body slots. It then
    ''' reapplies the font to the title or body box currently visible. Both combos must have a
    ''' selection, because SelectedItem.ToString and CSng are called on them without checks.
    ''' </summary>
    Private Sub MenuFontStyle_Click(sender As Object, e As System.EventArgs) Handles MenuFontStyle.Click

        'ループ用
        Dim I, PageNo, J As Integer
        '文字数
        Dim LineCount As Short

        '選択されている事項により文字飾りを設定
        'サイズは再度選択させる
        Dim MyFont As New Font(cmbFont.SelectedItem.ToString, CSng(cmbSize.SelectedItem), FontStyle.Regular)

        '選択した書式への変更
        '選択された項目へスタイル変更
        Select Case cmbStyle.Text
            ' If cmbStyle's text matches none of these cases, MyFont keeps the regular-style font
            ' built just above.
            Case "標準"
                MyFont = New Font(cmbFont.SelectedItem.ToString, CSng(cmbSize.SelectedItem), FontStyle.Regular)
            Case "斜体"
                MyFont = New Font(cmbFont.SelectedItem.ToString, CSng(cmbSize.SelectedItem), FontStyle.Italic)
            Case "太字"
                MyFont = New Font(cmbFont.SelectedItem.ToString, CSng(cmbSize.SelectedItem), FontStyle.Bold)
            Case "太字斜体"
                MyFont = New Font(cmbFont.SelectedItem.ToString, CSng(cmbSize.SelectedItem), FontStyle.Italic Or FontStyle.Bold)
        End Select

        ' TxtFont stays True for the whole operation. It is reset on both cancel paths and at the
        ' end, so other handlers can tell that box contents are being changed by code.
        TxtFont = True
        ' The title branch is chosen when any title box is visible; otherwise the body branch
        ' runs.
        If RTxtPhotoTitleR1.Visible = True Or RTxtPhotoTitleR2.Visible = True Or RTxtPhotoTitleR3.Visible = True Then
            'タイトルのテキストフォント変更
            If MsgBox("現在選択中の書式をすべてのタイトルテキストへコピーしますか？" & vbCr & vbCr & _
                            "実行後は元に戻せませんのでご注意ください。", _
                        vbYesNo + vbExclamation, "タイトルフォント変更") = vbYes Then
                ' Pages 1 to MaxPage and slots 0 to 2 are each loaded into RTxtWord, recoloured,
                ' refonted and stored back into PhotoTitle.
                Dim TitleCountS As Integer
                For PageNo = 1 To MaxPage
                    For TitleCountS = 0 To 2
                        RTxtWord.Rtf = MdlMain.PhotoTitle(TitleCountS, PageNo)
                        RTxtWord.SelectAll()
                        'フォント色変更
                        RTxtWord.SelectionColor = ColorBox.ForeColor
                        ' LineCount is a Short holding a character count taken from
                        ' SelectionLength, so it can hold lengths only up to 32767.
                        LineCount = RTxtWord.SelectionLength
                        'タイトル最大フォントサイズ
                        MdlMain.TextTmpF(8, TitleCountS, PageNo) = 8
                        ' With no text, setting SelectionFont on the empty selection stores the
                        ' font at the caret, so text typed later into the title uses it.
                        If LineCount = 0 Then
                            'フォント設定
                            RTxtWord.SelectionFont = MyFont
                        Else
                            'コピーループ開始
                            For J = 0 To LineCount - 1
                                'フォント設定
                                '1文字毎に設定
                                RTxtWord.SelectionStart = J
                                ' The font is set one character at a time, and the maximum size is
                                ' read back per character.
                                RTxtWord.SelectionLength = 1
                                RTxtWord.SelectionFont = MyFont
                                'フォントサイズの最大値を検索
                                If RTxtWord.SelectionFont.Size > MdlMain.TextTmpF(8, TitleCountS, PageNo) Then
                                    ' TextTmpF(8, …) records the largest title font size, starting
                                    ' from 8. Because every character has just been given MyFont,
                                    ' the result is the larger of 8 and MyFont's size: a 10.5 pt
                                    ' font gives 10.5, while a 6 pt font leaves 8.
                                    MdlMain.TextTmpF(8, TitleCountS, PageNo) = RTxtWord.SelectionFont.Size
                                End If
                            Next J
                        End If
                        'フォント後データ格納
                        MdlMain.PhotoTitle(TitleCountS, PageNo) = RtfU(RTxtWord.Rtf)
                    Next TitleCountS
                Next PageNo

                '再設定
                If RTxtPhotoTitleR1.Visible = True Then RTxtWord.Rtf = RtfU(RTxtPhotoTitleR1.Rtf)
                ' If several title boxes are visible, each later line overwrites RTxtWord, so R3's
                ' text wins over R2's and R2's over R1's. Every visible box then receives that
                ' same text below.
                If RTxtPhotoTitleR2.Visible = True Then RTxtWord.Rtf = RtfU(RTxtPhotoTitleR2.Rtf)
                If RTxtPhotoTitleR3.Visible = True Then RTxtWord.Rtf = RtfU(RTxtPhotoTitleR3.Rtf)
                RTxtWord.SelectAll()
                'フォント色変更
                RTxtWord.SelectionColor = ColorBox.ForeColor
                ' If the chosen visible box is empty, nothing is written back to the boxes or to
                ' the current page's PhotoTitle entry.
                LineCount = RTxtWord.SelectionLength
                If LineCount <> 0 Then

                    'コピーループ開始
                    For J = 0 To LineCount - 1
                        'フォント設定
                        '1文字毎に設定
                        RTxtWord.SelectionStart = J
                        RTxtWord.SelectionLength = 1
                        RTxtWord.SelectionFont = MyFont
                    Next J

                    If RTxtPhotoTitleR1.Visible = True Then
                        RTxtPhotoTitleR1.Rtf = RtfU(RTxtWord.Rtf)
                        '修正取り消し用配列へ代入
                        MdlMain.PhotoTitle(0, Page) = RtfU(RTxtWord.Rtf)
                        RTxtPhotoTitleR1.Focus()
                    End If
                    If RTxtPhotoTitleR2.Visible = True Then
                        RTxtPhotoTitleR2.Rtf = RtfU(RTxtWord.Rtf)
                        MdlMain.PhotoTitle(1, Page) = RtfU(RTxtWord.Rtf)
                        RTxtPhotoTitleR2.Focus()
                    End If
                    If RTxtPhotoTitleR3.Visible = True Then
                        RTxtPhotoTitleR3.Rtf = RtfU(RTxtWord.Rtf)
                        MdlMain.PhotoTitle(2, Page) = RtfU(RTxtWord.Rtf)
                        RTxtPhotoTitleR3.Focus()
                    End If
                End If
                'ボディへコピー元データを保存(レイアウト作成用)
                RTxtWord.Clear()
            Else
                ' Choosing No leaves all stored text untouched and returns before PageReflesh and
                ' changeTagC run.
                TxtFont = False
                Exit Sub
            End If
        Else
            ' Body branch: the same font copy as for titles runs over TextData. It also rebuilds
            ' the per-line layout arrays TextTmp and TextTmpF for the first eight display lines of
            ' each slot.
            If MsgBox("現在選択中の書式をすべてのメインテキストへコピーしますか？" & vbCr & vbCr & _
                            "実行後は元に戻せませんのでご注意ください。", _
                        vbYesNo + vbExclamation, "テキストフォント変更") = vbYes Then
                'メインのテキストフォント変更
                '標準書式の選択

                Dim I2 As Integer  '1行目のカウントに使用

                Dim TextCountS As Integer 'メイン部分のカウントに使用
                For PageNo = 1 To MaxPage
                    For TextCountS = 0 To 2
                        ' Each page and slot of TextData is loaded into the scratch box, given the
                        ' colour and font, and stored back before its lines are split.
                        RTxtWord.Rtf = MdlMain.TextData(TextCountS, PageNo)
                        RTxtWord.SelectAll()
                        'フォント色変更
                        RTxtWord.SelectionColor = ColorBox.ForeColor
                        LineCount = RTxtWord.SelectionLength
                        If LineCount = 0 Then
                            'フォント設定
                            RTxtWord.SelectionFont = MyFont
                        Else
                            'コピーループ開始
                            For J = 0 To LineCount - 1
                                'フォント設定
                                '1文字毎に設定
                                RTxtWord.SelectionStart = J
                                RTxtWord.SelectionLength = 1
                                RTxtWord.SelectionFont = MyFont
                            Next J
                        End If
                        'フォント後
                        MdlMain.TextData(TextCountS, PageNo) = RtfU(RTxtWord.Rtf)
                        'レイアウト調整用変数クリア
                        For I = 0 To 7
                            ' All eight line slots are reset first: empty RTF and size 8. Text
                            ' with fewer than eight display lines keeps these defaults for the
                            ' lines it does not have.
                            MdlMain.TextTmp(I, TextCountS, PageNo) = ""
                            MdlMain.TextTmpF(I, TextCountS, PageNo) = 8
                        Next I

                        '1行目だけをレイアウトするループ開始
                        RTxtWord.Select(RTxtWord.TextLength, 0)     '改行追加
                        ' A line break is appended at the end so that the last real line has a
                        ' following line. Without it, the search below would never see a line
                        ' index change for the final line.
                        RTxtWord.SelectedText = vbCrLf
                        For I2 = 0 To 7
                            '1文字づつテキストに対して、改行があるかを調査する
                            For J = 1 To RTxtWord.Text.Length
                                ' For each of up to eight lines, the selection grows from index 0
                                ' one character at a time until the character just past it falls
                                ' on a later display line.
                                RTxtWord.SelectionStart = 0
                                RTxtWord.SelectionLength = J
                                If RTxtWord.GetLineFromCharIndex(RTxtWord.SelectionLength) <> 0 Then
                                    ' The first display line's RTF is copied into RTxtTemp and
                                    ' refonted there, and its largest character size is stored as
                                    ' that line's TextTmpF value.
                                    RTxtTemp.Rtf = RtfU(RTxtWord.SelectedRtf)    '改行があれば一時保存A
                                    For I = 0 To RTxtTemp.Text.Length
                                        RTxtTemp.SelectionStart = I
                                        RTxtTemp.SelectionLength = 1
                                        RTxtTemp.SelectionFont = MyFont
                                        RTxtTemp.SelectionColor = RTxtTemp.SelectionColor
                                        '一時保存Aのフォントサイズを検索
                                        If RTxtTemp.SelectionFont.Size > MdlMain.TextTmpF(I2, TextCountS, PageNo) Then
                                            MdlMain.TextTmpF(I2, TextCountS, PageNo) = RTxtTemp.SelectionFont.Size
                                        End If
                                    Next I
                                    'レイアウトフォント設定
                                    MdlMain.TextTmp(I2, TextCountS, PageNo) = RtfU(RTxtTemp.Rtf)
                                    '選択されている部分を削除し上にずらす
                                    RTxtWord.SelectedText = ""
                                    Exit For
                                End If
                            Next J
                        Next I2
                        ' RTxtTemp is cleared between slots so that no line RTF from one slot
                        ' carries into the next.
                        RTxtTemp.Clear()
                    Next TextCountS
                Next PageNo


                '再設定
                If RTxtBoxR1.Visible = True Then RTxtWord.Rtf = RtfU(RTxtBoxR1.Rtf)
                ' As in the title branch, the last visible body box wins as the source, and every
                ' visible body box receives the refonted text.
                If RTxtBoxR2.Visible = True Then RTxtWord.Rtf = RtfU(RTxtBoxR2.Rtf)
                If RTxtBoxR3.Visible = True Then RTxtWord.Rtf = RtfU(RTxtBoxR3.Rtf)

                RTxtWord.SelectAll()
                'フォント色変更
                RTxtWord.SelectionColor = ColorBox.ForeColor
                LineCount = RTxtWord.SelectionLength
                If LineCount <> 0 Then
                    'コピーループ開始
                    For J = 0 To LineCount - 1
                        'フォント設定
                        '1文字毎に設定
                        RTxtWord.SelectionStart = J
                        RTxtWord.SelectionLength = 1
                        RTxtWord.SelectionFont = MyFont
                    Next J


                    ' The visible box and the current page's TextData entry are both updated. The
                    ' current page's TextTmp line entries keep the values computed in the loop
                    ' above.
                    If RTxtBoxR1.Visible = True Then
                        RTxtBoxR1.Rtf = RtfU(RTxtWord.Rtf)
                        '修正取り消し用配列へ代入
                        MdlMain.TextData(0, Page) = RtfU(RTxtWord.Rtf)
                        RTxtBoxR1.Focus()
                    End If
                    If RTxtBoxR2.Visible = True Then
                        RTxtBoxR2.Rtf = RtfU(RTxtWord.Rtf)
                        MdlMain.TextData(1, Page) = RtfU(RTxtWord.Rtf)
                        RTxtBoxR2.Focus()
                    End If
                    If RTxtBoxR3.Visible = True Then
                        RTxtBoxR3.Rtf = RtfU(RTxtWord.Rtf)
                        MdlMain.TextData(2, Page) = RtfU(RTxtWord.Rtf)
                        RTxtBoxR3.Focus()
                    End If
                End If
                ' The scratch box is emptied so that no page text is left in it after the copy.
                RTxtWord.Clear()
            Else
                TxtFont = False
                Exit Sub
            End If
        End If

        '既存BOXのフォントサイズ、書式を再表示
        PageReflesh()
        ' TxtFont is cleared only after PageReflesh has redrawn the boxes. changeTagC then runs
        ' once both branches have finished successfully.
        TxtFont = False

        changeTagC()
        '***画面テキスト整理*****
        '******　メニュー・ツールバー操作終了　******
    End Sub

#End Region


#Region "******　フォルダ新規作成　******"

    ''' <summary>
    ''' Rename and add share FolderADD. The only difference here is the ReName flag, which is set
    ''' before the dialog opens.
    ''' </summary>
    Private Sub btnFReName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFReName.Click
        ReName = True

        'フォルダー追加フォーム呼び出し
        FolderADD()
    End Sub

    ''' <summary>
    ''' Same path as rename, with ReName cleared so the dialog is opened in add mode.
    ''' </summary>
    Private Sub btn_Folder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Folder.Click
        ReName = False
        FolderADD()
    End Sub

    ''' <summary>
    ''' Remembers the selected tree node's Name (its directory path) in TreeFocus and shows
    ''' FrmFolderADD modally. It then rebuilds the whole tree and reselects the node whose Name
    ''' equals MdlMain.TreeFocus.
    ''' </summary>
    Private Sub FolderADD()

        'ツリー部分にフォーカスを当てる
        Dim TreeNodeF As New System.Windows.Forms.TreeNode
        TreeNodeF = tv_Folder.SelectedNode
        ' With no node selected, SelectedNode is Nothing. Reading its Name throws, and the catch
        ' falls back to the root node's name. An empty tree would make the fallback throw as well.
        Try
            TreeFocus = TreeNodeF.Name
        Catch ex As Exception
            TreeFocus = tv_Folder.Nodes(0).Name
        End Try
        'フォルダー追加フォーム呼び出し
        Dim folderAddForm As New FrmFolderADD
        ' ShowDialog blocks until the dialog closes, so the tree reload below sees any folders
        ' created or renamed there.
        folderAddForm.ShowDialog()

        ' The tree is cleared and reloaded from disk rather than patched, so every node object is
        ' new and must be found again by Name.
        changeTagC()
        'フォルダ作成後のリフレッシュ
        tv_Folder.Nodes.Clear()
        'フォルダを再読み込みする
        tv_folderLoad()
        'ツリーフォーカス場所を検索
        For Each ItmND As TreeNode In GetAllNodes(tv_Folder.Nodes)
            ' MdlMain.TreeFocus is read after the dialog, so whatever value is left there at that
            ' point decides which node is reselected. If no node matches, the selection stays as
            ' the reload left it.
            If ItmND.Name = MdlMain.TreeFocus Then
                tv_Folder.SelectedNode = ItmND
                tv_Folder.Focus()
                Exit For
            End If
        Next
        tv_Folder.Focus()
    End Sub
    ''' <summary>
    ''' 親から指定したインデックスからノードを特定する。
    ''' </summary>
    ''' <param name="Nodes">階層化されたTreeノードコレクション</param>
    ''' <param name="Indexes">第1引数のノードコレクション内でのインデックス。
    ''' 2番目以降の要素は下位階層のインデックス。</param>
    ''' <returns>最後に指定したインデックスが指すノード</returns>
    Private Function GetNodeFromPosition(ByVal Nodes As TreeNodeCollection,
                               ByVal ParamArray Indexes As Integer()
                              ) As TreeNode

        'まず第1引数の配列インデックスを見て第1ノードの特定
        Dim Nd As TreeNode = Nodes(Indexes(0))

        Dim i As Integer
        'もし第2要素以降が指定されていた場合、第2階層以降を探索
        For i = 1 To Indexes.Length - 1
            ' Each later index steps one level deeper. For example, (Nodes, 0, 1, 2) returns
            ' Nodes(0).Nodes(1).Nodes(2). An index outside its collection throws, and an empty
            ' Indexes array fails already at Indexes(0).
            Nd = Nd.Nodes(Indexes(i))
        Next i

        '以上の処理から適合するノードが得られる筈

        Return Nd    '返り値にセット
    End Function

    ''' <summary>
    ''' 指定されたツリーノード内の全てのノードの一覧を取得する
    ''' 再帰呼び出しが用いられている。
    ''' </summary>
    ''' <param name="Nodes">一覧を取得するノードを含むノードコレクション</param>
    ''' <returns>ArrayList:引数のノードコレクション内の全てのノードが格納
    ''' 要素は必ずTreeNodeオブジェクト。
    ''' ノードを参照するときはCType関数を用いて下さい。
    ''' </returns>
    Private Function GetAllNodes(ByVal Nodes As TreeNodeCollection) As ArrayList

        ' The list is built depth first, each parent before its children. For a root with children
        ' A (which has child A1) and B, the result is root, A, A1, B.
        Dim result As New ArrayList               'フル列挙した配列を生成
        Dim Nd As TreeNode

        For Each Nd In Nodes

            result.Add(Nd)          'まず自ノードを列挙群に加える
            ' GetNodeCount(False) counts only direct children. The recursive call collects deeper
            ' levels, so leaf nodes are added without recursing.
            If Nd.GetNodeCount(False) > 0 Then        '子がいれば
                '自ノードの子以降を再帰列挙して列挙群に加える
                result.AddRange(GetAllNodes(Nd.Nodes))
            End If
        Next

        ' The returned ArrayList is untyped. Callers such as FolderADD's For Each rely on every
        ' element being a TreeNode.
        Return result
    End Function

#End Region


#Region "******　タブ変更　******"

    ''' <summary>
    ''' Reacts to main tab changes. Tab 0 opens the text-selection dialog except in
    ''' construction-photo mode. Tabs 1 and 2 send the user back to tab 0 in construction-photo mode
    ''' when the XML_Data folder does not exist.
    ''' </summary>
    Private Sub TabMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabMain.SelectedIndexChanged
        '部材ポップアップ調査
        Select Case TabMain.SelectedIndex
            ' This also runs when other code sets SelectedIndex to 0, including the redirects
            ' below. Because those redirects happen only in photo mode, this test then fails and
            ' the dialog is not shown.
            Case 0
                If DN <> " 【工事写真モード】" Then

                    '【新規作成】画面へ遷移・立ち上げ時

                    Dim TextC As String = FilePath(1, 1) & FilePath(2, 1) & FilePath(0, 1)
                    ' TextC gathers the FilePath entries and the plain text of page 1's three body
                    ' and title slots, read through the scratch box.
                    Dim TextCount3 As Short

                    '1ページ目のデータによる部材テンプレートメニュー作成
                    For TextCount3 = 0 To 2
                        RTxtWord.Rtf = MdlMain.TextData(TextCount3, 1)
                        TextC = TextC & RTxtWord.Text
                        RTxtWord.Rtf = MdlMain.PhotoTitle(TextCount3, 1)
                        TextC = TextC & (RTxtWord.Text)
                    Next TextCount3
                    Me.Refresh()

                    ' TabCon is switched before the modal FrmTextSel opens, and XMLtoP runs only
                    ' after that dialog closes.
                    TabCon.SelectedIndex = 0
                    Dim FrmTextSel As New FrmTextSel
                    FrmTextSel.ShowDialog()
                    XMLtoP()

                End If
            Case 1
                ' When XML_Data is missing, tab 1 is allowed outside construction-photo mode and
                ' refused inside it. When the folder exists, the tab is always allowed.
                If Not Directory.Exists(MdlMain.EnvPath & "\XML_Data") Then
                    If DN <> " 【工事写真モード】" Then
                        TabCon.SelectedIndex = 1
                    Else
                        MsgBox("工事写真モードで作動しています。電子納品モードに切り替える場合は「新規作成」をクリックしてください。", _
                                          vbInformation, "工事写真モード")
                        ' Setting SelectedIndex raises this handler again with index 0. In photo
                        ' mode the Case 0 test fails, so the user is only moved back.
                        TabMain.SelectedIndex = 0
                    End If
                Else
                    TabCon.SelectedIndex = 1
                End If
            Case 2
                ' Tab 2 gets the same photo-mode guard as tab 1, but it does not change TabCon.
                If Not Directory.Exists(MdlMain.EnvPath & "\XML_Data") Then
                    If DN = " 【工事写真モード】" Then
                        MsgBox("工事写真モードで作動しています。電子納品モードに切り替える場合は「新規作成」をクリックしてください。", _
                                          vbInformation, "工事写真モード")
                        TabMain.SelectedIndex = 0
                    End If
                End If
        End Select
    End Sub

#End Region

#Region "******　初期値作成　******"

    ''' <summary>
    ''' Startup initialisation. It resets the folder tree and, on first run, creates the XML_Data
    ''' folder layout. It then shows the construction or business page, blanks every input field and
    ''' combo, and resets the shared management arrays. It ends by calling changeTagR and focusing
    ''' the tree.
    ''' </summary>
    Private Sub ConstReady()

        ' Assigning SelectedIndex 2 and then 1 raises TabMain_SelectedIndexChanged whenever the
        ' index actually changes. Its XML_Data checks therefore run here, before any folders are
        ' created.
        TabMain.SelectedIndex = 2

        '本資料 v8.0用製品版でPDF合成機能及びエビデンス管理機能をカット
        If Strings.Left(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, 2) = "かん" Then
        Else
            ' BtnKanri stays visible only when the executing assembly's name starts with "かん".
            BtnKanri.Visible = False
        End If

        'ドラッグ・ドロップイメージボード
        pnlBoard.Visible = False
        'ファイルー覧ドラッグフラグを立てる
        DragFlag = True

        '一旦クリア用ログ
        Dim RESETLog As String

        'フォルダ構築
        tv_Folder.Nodes.Clear()
        LstSMN.Items.Clear()
        ' The folder tree and file list are cleared before the tree is rebuilt, so nodes from an
        ' earlier project cannot remain.
        TabMain.SelectedIndex = 1
        '自動作成モノクロボタン
        BtnLayout.Enabled = False

        'パネルプロパティ非表示
        Panel1.Enabled = False
        Panel2.Enabled = False
        Panel3.Enabled = False

        TolAutoNo.Enabled = False
        Mnu_AutoNo.Enabled = False

        ' The preview tab is shown, and the layout button, panels and auto-number controls stay
        ' disabled until other code enables them.
        TabCon.SelectedIndex = 1
        MainTab1.Text = "印刷プレビュー"
        '起動時：フォルダーツリーを空に設定

        If Strings.Left(DN_G, 1) = "工" Then
            'フォルダーツリーに項目追加
            'ルート名称追加
            RESETLog = EnvPath & "\XML_Data"
            ' The root node's key is the full XML_Data path and its text is a blank. Every child
            ' is keyed by its own full path, which FolderADD matches by Name.
            tv_Folder.Nodes.Add(RESETLog, " ")
            ' Folders and child nodes are created only when XML_Data does not exist yet. On later
            ' starts this method adds just the root node.
            If Not Directory.Exists(MdlMain.EnvPath & "\XML_Data") Then

                '初期デイレクトリー作成
                '第1階層（新規工事夫々の名称は別に設定の事ー数字は省く）

                '未分類フォルダ作成
                RESETLog = EnvPath & "\XML_Data\未分類"
                Directory.CreateDirectory(RESETLog)
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "未分類 ")



                '工事フォルダ
                RESETLog = EnvPath & "\XML_Data\000工事"
                ' Directory.CreateDirectory also creates missing parent folders, so creating
                ' PhotoData here creates 000工事 as well.
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "工事")


                '着手前フォルダ
                RESETLog = EnvPath & "\XML_Data\000工事\000着手前及び完成写真"
                ' Nodes(0).Nodes(1) is the 工事 node only because 未分類 was added first, at index 0.
                ' Reordering the adds above would attach the category folders to the wrong node.
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes(1).Nodes.Add(RESETLog, "区分：着手前及び完成写真 ")

                '施工状況フォルダ
                RESETLog = EnvPath & "\XML_Data\000工事\001施工状況写真"
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes(1).Nodes.Add(RESETLog, "区分：施工状況写真 ")

                '安全管理フォルダ
                RESETLog = EnvPath & "\XML_Data\000工事\002安全管理写真"
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes(1).Nodes.Add(RESETLog, "区分：安全管理写真 ")

                '使用材料フォルダ
                RESETLog = EnvPath & "\XML_Data\000工事\003使用材料写真"
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes(1).Nodes.Add(RESETLog, "区分：使用材料写真 ")

                '品質管理フォルダ
                RESETLog = EnvPath & "\XML_Data\000工事\004品質管理写真"
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes(1).Nodes.Add(RESETLog, "区分：品質管理写真 ")

                '出来形管理フォルダ
                RESETLog = EnvPath & "\XML_Data\000工事\005出来形管理写真"
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes(1).Nodes.Add(RESETLog, "区分：出来形管理写真 ")

                '災害フォルダ
                RESETLog = EnvPath & "\XML_Data\000工事\006災害写真"
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes(1).Nodes.Add(RESETLog, "区分：災害写真 ")

                'その他フォルダ
                RESETLog = EnvPath & "\XML_Data\000工事\007その他"
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes(1).Nodes.Add(RESETLog, "区分：その他 ")
            End If
            tv_Folder.ExpandAll()

            '【工事】
            tabKoukan20_5.Location = New System.Drawing.Point(32, 10)
            ' The construction page is moved into place and shown, and the business page is
            ' hidden. The business branch does the reverse, so exactly one of the two is visible.
            tabKoukan20_5.Visible = True
            tabDoboku20_5.Visible = False
            MainTab3.Text = "工事管理項目"
            '工事期間の文字入力エラー対策
            dtpStDate.Value = Date.Today
            ' Both date pickers are set to today, so they start from a valid date rather than
            ' whatever value they held before.
            dtpEdDate.Value = Date.Today

            '工事の場合画面上縦方向入力解除
            '別紙工種情報
            lstKousyu.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            '路線情報カラム設定
            lstAdr.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            lstKasen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            lstWayC.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            lstSoku.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            lstKyori.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            '路線名異常選択によるボタンドラッグの排除
            txtRosen.Enabled = False
            cmbKendo.Enabled = False
            btnKasenADD.Enabled = False
            btnKasenDel.Enabled = False
            btnWayCADD.Enabled = False
            btnWayCDel.Enabled = False
            btnSokuADD.Enabled = False
            btnSokuDel.Enabled = False
            btnKyoriADD.Enabled = False
            btnKyoriDel.Enabled = False

            cmbSuiDel.Enabled = False
            btnKouDel.Enabled = False
            btnADDDel.Enabled = False

            ' SelectedIndex = 0 needs the combo to hold items already; an empty list throws
            ' ArgumentOutOfRangeException. This and the other combo index assignments below
            ' therefore require the combos to be filled before ConstReady runs.
            cmbSoku.SelectedIndex = 0       '精度入力初期値設定

            '施設情報の入力ボタンクリック対策
            cmbShisetsuCode.Enabled = False
            txtShisetsuName.Enabled = False
            cmbShisetsuSoku.Enabled = False
            grbDaihyo.Enabled = False
            btnShisetsuDEL.Enabled = False

            '番号
            '背番号
            txtHaNo.Text = ""
            '工事番号
            txtKoujiNo.Text = ""
            '工事名
            txtKoujiName.Text = ""
            '電子納品XXXXバージョン
            cmbVerNo.Text = ""
            '工事担当者
            txtKouTNo.Text = ""
            '分野
            cmbBunya.SelectedIndex = 0
            '工種
            cmbGyosyu.SelectedIndex = 0
            '別紙工種
            lstKousyu.Items.Clear()
            '工事区間
            txtKounai.Text = ""
            '施設名称
            txtShisetsu.Text = ""
            'ExcelNo
            txtHNo.Text = ""
            '大分類 
            txtHDai.Text = ""
            '中分類 
            txtHChu.Text = ""
            '小分類 
            txtHSho.Text = ""
            '写真管理項目
            '受注者コード
            txtUkeC.Text = ""
            '受注者名
            txtUkeName.Text = ""
            '備考情報(自由入力)
            txtYobi.Text = ""
            'ExcelNo
            txtHtan.Text = ""
        Else
            ' Business layout: the same root node is added, and the first-run tree has seven
            ' top-level folders and no second level.
            RESETLog = EnvPath & "\XML_Data"
            tv_Folder.Nodes.Add(RESETLog, " ")
            If Not Directory.Exists(MdlMain.EnvPath & "\XML_Data") Then

                '初期デイレクトリー作成
                '第1階層（工事測量調査地質広報設計その他）
                '未分類フォルダ作成
                RESETLog = EnvPath & "\XML_Data\未分類"
                Directory.CreateDirectory(RESETLog)
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "未分類 ")

                '000工事
                RESETLog = EnvPath & "\XML_Data\000工事"
                Directory.CreateDirectory(RESETLog)
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "工事")

                '001測量
                RESETLog = EnvPath & "\XML_Data\001測量"
                Directory.CreateDirectory(RESETLog)
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "測量")

                '002調査
                RESETLog = EnvPath & "\XML_Data\002調査"
                Directory.CreateDirectory(RESETLog)
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "調査")

                '003地質
                RESETLog = EnvPath & "\XML_Data\003地質"
                Directory.CreateDirectory(RESETLog)
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "地質")

                '004広報
                RESETLog = EnvPath & "\XML_Data\004広報"
                Directory.CreateDirectory(RESETLog)
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "広報")

                '005設計
                RESETLog = EnvPath & "\XML_Data\005設計"
                Directory.CreateDirectory(RESETLog)
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "設計")

                '006その他
                RESETLog = EnvPath & "\XML_Data\006その他"
                Directory.CreateDirectory(RESETLog)
                Directory.CreateDirectory(RESETLog & "\PhotoData")
                'フォルダーツリーに項目追加
                tv_Folder.Nodes(0).Nodes.Add(RESETLog, "その他")
            End If
            '【業務】
            tabDoboku20_5.Location = New System.Drawing.Point(32, 10)
            ' Same swap as the construction branch, with the roles of the two pages reversed.
            tabDoboku20_5.Visible = True
            tabKoukan20_5.Visible = False
            MainTab3.Text = "業務管理項目"
            '業務期間の文字入力エラー対策
            dtpStDate1.Value = Date.Today
            dtpEdDate1.Value = Date.Today

            '土木の場合画面上縦方向入力解除
            '路線情報カラム設定
            lstAdr1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            lstKasen1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            lstWayC1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            lstSoku1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            lstKyori1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable

            '業務内容情報
            lstGCode.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            lstGKey.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable

            '路線名異常選択によるボタンドラッグの排除
            txtRosen1.Enabled = False
            cmbKendo1.Enabled = False
            btnKasenADD1.Enabled = False
            btnKasenDel1.Enabled = False
            btnWayCADD1.Enabled = False
            btnWayCDel1.Enabled = False
            btnSokuADD1.Enabled = False
            btnSokuDel1.Enabled = False
            btnKyoriADD1.Enabled = False
            btnKyoriDel1.Enabled = False

            cmbSuiDel1.Enabled = False
            '業務情報ドラッグしない
            txtRosenC.Enabled = False
            btnADDDel1.Enabled = False

            '文字無しモードの事前設定
            '極力初期値にてブランク排除
            btnGCDel.Enabled = False
            lstGKDel.Enabled = False

            '内外区分有無
            cmbGNai.SelectedIndex = 0       '精度入力初期値設定
            ' Same precondition as cmbSoku: cmbGNai and cmbSoku1 must already contain items.
            cmbSoku1.SelectedIndex = 0       '精度入力初期値設定
            cmbVerNo1.Text = ""
            '業務番号
            txtKouGNo.Text = ""
            '業務コード
            txtSCode.Text = ""
            '業務名称
            txtGName.Text = ""
            '施設名称
            txtShisetsu1.Text = ""

            '発注者情報
            '発注番号
            txtHKiC.Text = ""
            '発注名称
            txtHKiN.Text = ""
            '受注者情報
            '受注者コード
            txtJuC.Text = ""
            '受注者名称
            txtJuN.Text = ""
            '業務内容情報
            '業務内容コード
            lstGCode.Items.Clear()
            lstGKey.Items.Clear()

            txtGaiyo.Text = ""
            '備考情報(自由入力)
            txtYobi1.Text = ""

            '施設情報の入力ボタンクリック対策
            cmbShisetsuCode1.Enabled = False
            txtShisetsuName1.Enabled = False
            cmbShisetsuSoku1.Enabled = False
            grbDaihyo1.Enabled = False
            btnShisetsuDEL1.Enabled = False
        End If
        '書類作成時の階層設定は全て展開にする
        tv_Folder.ExpandAll()
        ' From here on, the coordinate, route and facility fields of both pages are cleared,
        ' whichever mode was chosen.
        DenChange()
        '写真情報関係
        '緯度関係
        lstAdr.Items.Clear()
        lstAdr1.Items.Clear()
        cmbSuiNo.Items.Clear()
        cmbSuiNo1.Items.Clear()
        txtRosen.Text = ""
        txtRosen1.Text = ""
        txtRosenC.Text = ""
        lstKasen.Items.Clear()
        lstWayC.Items.Clear()
        lstSoku.Items.Clear()
        lstKyori.Items.Clear()
        lstKasen1.Items.Clear()
        lstWayC1.Items.Clear()
        lstSoku1.Items.Clear()
        lstKyori1.Items.Clear()
        txtW_do.Text = ""
        txtW_Min.Text = ""
        txtW_Sec.Text = ""
        txtE_Do.Text = ""
        txtE_Min.Text = ""
        txtE_Sec.Text = ""
        txtN_Do.Text = ""
        txtN_Min.Text = ""
        txtN_Sec.Text = ""
        txtS_Do.Text = ""
        txtS_Min.Text = ""
        txtS_Sec.Text = ""
        txtW_Do1.Text = ""
        txtW_Min1.Text = ""
        txtW_Sec1.Text = ""
        txtE_Do1.Text = ""
        txtE_Min1.Text = ""
        txtE_Sec1.Text = ""
        txtN_Do1.Text = ""
        txtN_Min1.Text = ""
        txtN_Sec1.Text = ""
        txtS_Do1.Text = ""
        txtS_Min1.Text = ""
        txtS_Sec1.Text = ""

        cmbShisetsuNo.Items.Clear()
        ' cmbShisetsuCode, cmbShisetsuSoku, cmbKeiNo and their business counterparts must each
        ' hold at least one item. The icon and ledger combos further down need at least two,
        ' because they are set to index 1.
        cmbShisetsuCode.SelectedIndex = 0
        txtShisetsuName.Text = ""
        cmbShisetsuSoku.SelectedIndex = 0
        txtI_Do.Text = ""
        txtI_Min.Text = ""
        txtI_Sec.Text = ""
        txtK_Do.Text = ""
        txtK_Min.Text = ""
        txtK_Sec.Text = ""
        cmbKeiNo.SelectedIndex = 0
        txtZ_X.Text = ""
        txtZ_Y.Text = ""
        cmbShisetsuNo1.Items.Clear()
        cmbShisetsuCode1.SelectedIndex = 0
        txtShisetsuName1.Text = ""
        cmbShisetsuSoku1.SelectedIndex = 0
        txtI_Do1.Text = ""
        txtI_Min1.Text = ""
        txtI_Sec1.Text = ""
        txtK_Do1.Text = ""
        txtK_Min1.Text = ""
        txtK_Sec1.Text = ""
        cmbKeiNo1.SelectedIndex = 0
        txtZ_X1.Text = ""
        txtZ_Y1.Text = ""

        '種別アイコン
        cmbICON.SelectedIndex = 1
        '台帳
        cmbBIMCIM.SelectedIndex = 1
        '工事アイコン
        cmbICON_G.SelectedIndex = 1
        '工事台帳
        cmbBIMCIM_G.SelectedIndex = 1

        '電子納品メニュー行表示
        Mnu_DenH.Enabled = True
        Mnu_DenC.Enabled = True
        Mnu_DenS.Enabled = True

        TolE_c.Enabled = True
        TolE.Enabled = True


        '--------------------------------------
        'シーケンス変数の初期化(起動時)
        '--------------------------------------
        '路線名
        ReDim KanriRosen(0)
        '路線名コード
        ReDim KanriRosenC(0)
        '展開状況
        ReDim KanriKendo(0)
        ' ReDim without Preserve discards earlier contents. These two-dimensional arrays get rows
        ' 0 to 50 and a single column 0, and the one-dimensional ones get a single element 0,
        ' except IDO, which has 51.
        ReDim KanriKasen(50, 0)
        ReDim KanriWayC(50, 0)
        ReDim KanriSo_StA(50, 0)
        ReDim KanriSo_StB(50, 0)
        ReDim KanriSo_EnA(50, 0)
        ReDim KanriSo_EnB(50, 0)
        ReDim KanriDi_StA(50, 0)
        ReDim KanriDi_StB(50, 0)
        ReDim KanriDi_EnA(50, 0)
        ReDim KanriDi_EnB(50, 0)
        '施設コード
        ReDim ShisetsuCode(0)
        '施設名
        ReDim ShisetsuName(0)
        '精度
        ReDim ShisetsuSoku(0)
        '度数(座標法時用)
        ReDim IDO(50)
        '緯度
        '経度
        ReDim I_Do(0)
        ReDim I_Min(0)
        ReDim I_Sec(0)
        ReDim K_Do(0)
        ReDim K_Min(0)
        ReDim K_Sec(0)
        '系番号
        ReDim KeiNo(0)
        '平面直交座標系（X座標）
        ReDim Z_X(0)
        '平面直交座標系（Y座標）
        ReDim Z_Y(0)


        changeTagR()

        '写真一覧にフォーカスを戻す
        DragFlag = False
        ' DragFlag is lowered only after all controls are reset; it stayed raised from the start
        ' of this method.
        tv_Folder.Focus()

    End Sub

#End Region

End Class
