' Enforces a startup trial limit kept in registry settings and swaps everything tied to two photo
' slots, each addressed by a slot index and a page number. RegCon stores an end date and a launch
' counter, raises the counter on each run, and either ends the process or offers a registration
' dialog. The swap buttons all call DrawRename, then ImgCash, PageReflesh and changeTagC, in that
' order, so the cache and page view are rebuilt from arrays that are already swapped. DrawRename
' works on the shared per-slot arrays and on slot files under EnvPath. The rest of the file sets
' hover help in lblStatus and applies a picked colour to the visible rich text boxes.
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Math
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one of two trial schemes: the DEMO build uses the "KantanS" key, and other builds use
    ''' "WorkPhotosys8" only when the assembly name matches the check further down. In both, a
    ''' missing or unreadable setting jumps to a label that seeds a default, and Resume then re-runs
    ''' the line that failed.
    ''' </summary>
    Private Sub RegCon()
        Dim LimCon As Short
        Dim LimDateR As Date
        Dim LimDateK As Date


        If DEMO = True Then
            ' When EndDate is absent, GetSetting returns "" and converting it to Date throws, so
            ' LimMiss2 writes today plus 31 days and Resume reads it again.
            On Error GoTo LimMiss2
            LimDateK = GetSetting("KantanS", "Startup", "EndDate", "")
            On Error GoTo limMiss3
            LimCon = GetSetting("KantanS", "Startup", "Limit", "")
            ' Every launch counts. With 49 stored, this run saves 50, is still allowed because the
            ' test is "> 50", and reports 0 launches left. The next launch saves 51 and ends.
            LimCon = LimCon + 1
            SaveSetting("KantanS", "Startup", "Limit", LimCon)

            ' End stops the process at once, so no later startup code runs after the trial
            ' expires.
            If LimDateK < Today Or LimCon > 50 Then
                MsgBox("体験版の試用期間が終わりました。製品版をお買い求めください。")
                End
            Else
                MsgBox("体験版の試用期限は " & LimDateK & " 、" & vbNewLine & "もしくはあと " & (50 - LimCon) & " 回まで起動できます。", MsgBoxStyle.Information)
            End If
            ' Leaving here keeps a demo build out of the registration path below.
            Exit Sub
        End If

        ' Builds whose assembly name does not start with these two characters get no limit at all.
        If Strings.Left(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, 2) <> "サク" Then Exit Sub

        Dim RegStr As String
        Dim f26 As New FrmPass
        Dim CompStr As String

        ' The expected registration value depends on the PLUS flag and is compared with the
        ' RegComp setting.
        If PLUS = False Then
            CompStr = "405100586-186-08"
        Else
            CompStr = "1618686405-0308"
        End If


        RegStr = GetSetting("WorkPhotosys8", "Startup", "UserName", "")
        ' Seeds a display name on the first run so that later reads find a value.
        If RegStr = "" Then SaveSetting("WorkPhotosys8", "Startup", "UserName", "未登録")
        RegComp = GetSetting("WorkPhotosys8", "Startup", "RegComp", "")
        ' A stored value equal to CompStr skips the counter and every prompt.
        If RegComp = CompStr Then Exit Sub
        ' Any other stored value is overwritten with the placeholder before counting starts.
        SaveSetting("WorkPhotosys8", "Startup", "RegComp", "未登録")
        On Error GoTo LimMiss
        ' Same recovery as the demo branch: LimMiss seeds the end date and LimMiss19 seeds the
        ' counter with 0, then each retries its read.
        LimDateR = GetSetting("WorkPhotosys8", "Startup", "EndDate", "")
        On Error GoTo LimMiss19
        LimCon = GetSetting("WorkPhotosys8", "Startup", "Limit", "")
        LimCon = LimCon + 1
        SaveSetting("WorkPhotosys8", "Startup", "Limit", LimCon)

        ' When expired, the process continues only if RegComp equals CompStr after the dialog
        ' closes. Otherwise End terminates it.
        If LimDateR < Today Or LimCon > 50 Then
            MsgBox("試用期間が終わりました。ライセンスキーを入力してください。")
            f26.ShowDialog()
            If RegComp = CompStr Then Exit Sub
            End
        Else
            ' Before expiry the user is only offered the dialog, and the method returns whether or
            ' not it is taken.
            If MsgBox("このプログラムの試用期限は " & LimDateR & " 、" & vbNewLine & "もしくはあと " & (50 - LimCon) & " 回まで起動できます。" & vbNewLine & vbNewLine & _
                  "今すぐライセンスキーの入力をしますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                f26.ShowDialog()
                Exit Sub
            End If
        End If
        Exit Sub

LimMiss:
        SaveSetting("WorkPhotosys8", "Startup", "EndDate", Today.AddDays(31))
        ' Resume with no target re-executes the statement that raised the error, so each handler
        ' must write a value that can be converted.
        Resume
LimMiss19:
        SaveSetting("WorkPhotosys8", "Startup", "Limit", 0)
        Resume

LimMiss2:

        SaveSetting("KantanS", "Startup", "EndDate", Today.AddDays(31))
        Resume
limMiss3:
        SaveSetting("KantanS", "Startup", "Limit", 0)
        Resume

    End Sub

    ''' <summary>
    ''' On entering TabPage2 with a source path set, this refreshes the image list and disables the
    ''' three image buttons, preview and context items 0 to 4. Without a path it shows a prompt
    ''' instead.
    ''' </summary>
    Private Sub TabCon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCon.SelectedIndexChanged
        Dim i As Short

        If TabCon.SelectedTab.Name = "TabPage2" Then

            If TxtFilePath.Text <> "" Then
                TxtImage.Visible = False
                Call imgListReflesh()
                BtnImage1.Enabled = False
                BtnImage2.Enabled = False
                BtnImage3.Enabled = False
                BtnPreview.Enabled = False
                For i = 0 To 4
                    CtxFilelist.Items(i).Enabled = False
                Next
            Else
                TxtImage.Visible = True
                TxtImage.Text = "画像データの参照先を指定してください。"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps slot 0 of this page with the last filled slot of the previous page. PageLayout 0 means
    ''' that page uses slot 2; any other value means slot 1.
    ''' </summary>
    Private Sub btnUP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUP1.Click

        If PageLayout(Page - 1) = 0 Then
            Call DrawRename(0, Page, 2, Page - 1)
        Else
            Call DrawRename(0, Page, 1, Page - 1)
        End If
        Call ImgCash()
        Call PageReflesh()
        Call changeTagC()

    End Sub

    ''' <summary>
    ''' Exchanges all per-slot state between (Btn1, P1) and (Btn2, P2). The parameters are ByRef but
    ''' never assigned. Plain values are swapped in memory. Drawing and cut-image files are swapped
    ''' on disk so that each slot's stored path keeps pointing at a file that belongs to it.
    ''' </summary>
    Private Sub DrawRename(ByRef Btn1 As Short, ByRef P1 As Short, ByRef Btn2 As Short, ByRef P2 As Short)
        Dim sTmp As String
        Dim sTmp2 As Short

        ' Image paths are swapped here only when neither slot has a cut image. Otherwise the
        ' cut-image block below moves FilePath together with the file.
        If PhotoCutSave(Btn1, P1) = "" And PhotoCutSave(Btn2, P2) = "" Then
            sTmp = FilePath(Btn1, P1)
            FilePath(Btn1, P1) = FilePath(Btn2, P2)
            FilePath(Btn2, P2) = sTmp
        End If
        sTmp = TextData(Btn1, P1)
        TextData(Btn1, P1) = TextData(Btn2, P2)
        TextData(Btn2, P2) = sTmp

        sTmp = PhotoTitle(Btn1, P1)
        PhotoTitle(Btn1, P1) = PhotoTitle(Btn2, P2)
        PhotoTitle(Btn2, P2) = sTmp
        sTmp2 = PhotoTurn(Btn1, P1)
        PhotoTurn(Btn1, P1) = PhotoTurn(Btn2, P2)
        PhotoTurn(Btn2, P2) = sTmp2

        sTmp = FileSize(Btn1, P1)
        FileSize(Btn1, P1) = FileSize(Btn2, P2)
        FileSize(Btn2, P2) = sTmp
        sTmp2 = TextLine(Btn1, P1)
        TextLine(Btn1, P1) = TextLine(Btn2, P2)
        TextLine(Btn2, P2) = sTmp2


        ' The same rule applies to MamePath, which is left to the MameCutSave block when either
        ' slot has a saved cut.
        If MameCutSave(Btn1, P1) = "" And MameCutSave(Btn2, P2) = "" Then
            sTmp = MamePath(Btn1, P1)
            MamePath(Btn1, P1) = MamePath(Btn2, P2)
            MamePath(Btn2, P2) = sTmp
        End If

        sTmp2 = MameTurn(Btn1, P1)
        MameTurn(Btn1, P1) = MameTurn(Btn2, P2)
        MameTurn(Btn2, P2) = sTmp2

        sTmp2 = Mamezu(Btn1, P1)
        Mamezu(Btn1, P1) = Mamezu(Btn2, P2)
        Mamezu(Btn2, P2) = sTmp2

        sTmp = PhotoDate(Btn1, P1)
        PhotoDate(Btn1, P1) = PhotoDate(Btn2, P2)
        PhotoDate(Btn2, P2) = sTmp

        Dim jj As Short
        ' TextTmp holds 8 entries per slot (0 to 7) and TextTmpF holds 9 (0 to 8). Both are
        ' swapped element by element.
        For jj = 0 To 7
            sTmp = TextTmp(jj, Btn1, P1)
            TextTmp(jj, Btn1, P1) = TextTmp(jj, Btn2, P2)
            TextTmp(jj, Btn2, P2) = sTmp
        Next

        For jj = 0 To 8
            sTmp = TextTmpF(jj, Btn1, P1)
            TextTmpF(jj, Btn1, P1) = TextTmpF(jj, Btn2, P2)
            TextTmpF(jj, Btn2, P2) = sTmp
        Next

        ' With both drawings present, the path strings stay where they are and the file contents
        ' cross. For Btn1=0, P1=3, Btn2=2, P2=2, the first file becomes EnvPath\drawP2-3.png and
        ' the second becomes drawP3-1.png, and each is then moved onto the other slot's path. Btn2
        ' + 1 is added before the & joins, so the name uses the 1-based slot number.
        If DrawPath(Btn1, P1) <> "" And DrawPath(Btn2, P2) <> "" Then
            File.Move(DrawPath(Btn1, P1), EnvPath & "\drawP" & P2 & "-" & Btn2 + 1 & ".png")
            File.Move(DrawPath(Btn2, P2), EnvPath & "\drawP" & P1 & "-" & Btn1 + 1 & ".png")

            File.Move(EnvPath & "\drawP" & P2 & "-" & Btn2 + 1 & ".png", DrawPath(Btn2, P2))
            File.Move(EnvPath & "\drawP" & P1 & "-" & Btn1 + 1 & ".png", DrawPath(Btn1, P1))


        ElseIf DrawPath(Btn1, P1) <> "" And DrawPath(Btn2, P2) = "" Then
            ' When only one slot has a drawing, the file moves to a DrawTemp name built for the
            ' target slot, and the source path is cleared to mark it empty.
            DrawPath(Btn2, P2) = EnvPath & "\DrawTemp\drawP" & P2 & "-" & Btn2 + 1 & ".png"
            File.Move(DrawPath(Btn1, P1), DrawPath(Btn2, P2))
            DrawPath(Btn1, P1) = ""

        ElseIf DrawPath(Btn1, P1) = "" And DrawPath(Btn2, P2) <> "" Then
            DrawPath(Btn1, P1) = EnvPath & "\DrawTemp\drawP" & P1 & "-" & Btn1 + 1 & ".png"
            File.Move(DrawPath(Btn2, P2), DrawPath(Btn1, P1))
            DrawPath(Btn2, P2) = ""
        End If

        ' Cut photos use the same crossing through temporary CutImageP names in EnvPath, after
        ' which the PhotoCutSave values are exchanged.
        If PhotoCutSave(Btn1, P1) <> "" And PhotoCutSave(Btn2, P2) <> "" Then
            File.Move(FilePath(Btn1, P1), EnvPath & "\CutImageP" & P2 & "-" & Btn2 + 1 & ".jpg")
            File.Move(FilePath(Btn2, P2), EnvPath & "\CutImageP" & P1 & "-" & Btn1 + 1 & ".jpg")
            File.Move(EnvPath & "\CutImageP" & P2 & "-" & Btn2 + 1 & ".jpg", FilePath(Btn2, P2))
            File.Move(EnvPath & "\CutImageP" & P1 & "-" & Btn1 + 1 & ".jpg", FilePath(Btn1, P1))

            sTmp = PhotoCutSave(Btn1, P1)
            PhotoCutSave(Btn1, P1) = PhotoCutSave(Btn2, P2)
            PhotoCutSave(Btn2, P2) = sTmp

        ElseIf PhotoCutSave(Btn1, P1) <> "" And PhotoCutSave(Btn2, P2) = "" Then
            ' The target's uncut path is kept so the source slot can take it. This completes the
            ' FilePath swap that was skipped above when a cut image existed.
            sTmp = FilePath(Btn2, P2)
            PhotoCutSave(Btn2, P2) = PhotoCutSave(Btn1, P1)
            FilePath(Btn2, P2) = EnvPath & "\DrawTemp\CutImageP" & P2 & "-" & Btn2 + 1 & ".jpg"
            File.Move(FilePath(Btn1, P1), FilePath(Btn2, P2))
            FilePath(Btn1, P1) = sTmp
            PhotoCutSave(Btn1, P1) = ""


        ElseIf PhotoCutSave(Btn1, P1) = "" And PhotoCutSave(Btn2, P2) <> "" Then
            sTmp = FilePath(Btn1, P1)
            PhotoCutSave(Btn1, P1) = PhotoCutSave(Btn2, P2)
            FilePath(Btn1, P1) = EnvPath & "\DrawTemp\CutImageP" & P1 & "-" & Btn1 + 1 & ".jpg"
            File.Move(FilePath(Btn2, P2), FilePath(Btn1, P1))
            FilePath(Btn2, P2) = sTmp
            PhotoCutSave(Btn2, P2) = ""

        End If

        ' MamePath and MameCutSave follow the same three cases as the cut photos, with CutImageM
        ' names.
        If MameCutSave(Btn1, P1) <> "" And MameCutSave(Btn2, P2) <> "" Then
            File.Move(MamePath(Btn1, P1), EnvPath & "\CutImageM" & P2 & "-" & Btn2 + 1 & ".jpg")
            File.Move(MamePath(Btn2, P2), EnvPath & "\CutImageM" & P1 & "-" & Btn1 + 1 & ".jpg")
            File.Move(EnvPath & "\CutImageM" & P2 & "-" & Btn2 + 1 & ".jpg", MamePath(Btn2, P2))
            File.Move(EnvPath & "\CutImageM" & P1 & "-" & Btn1 + 1 & ".jpg", MamePath(Btn1, P1))

            sTmp = MameCutSave(Btn1, P1)
            MameCutSave(Btn1, P1) = MameCutSave(Btn2, P2)
            MameCutSave(Btn2, P2) = sTmp

        ElseIf MameCutSave(Btn1, P1) <> "" And MameCutSave(Btn2, P2) = "" Then
            sTmp = MamePath(Btn2, P2)
            MameCutSave(Btn2, P2) = MameCutSave(Btn1, P1)
            MamePath(Btn2, P2) = EnvPath & "\DrawTemp\CutImageM" & P2 & "-" & Btn2 + 1 & ".jpg"
            File.Move(MamePath(Btn1, P1), MamePath(Btn2, P2))
            MamePath(Btn1, P1) = sTmp
            MameCutSave(Btn1, P1) = ""


        ElseIf MameCutSave(Btn1, P1) = "" And MameCutSave(Btn2, P2) <> "" Then
            sTmp = MamePath(Btn1, P1)
            MameCutSave(Btn1, P1) = MameCutSave(Btn2, P2)
            MamePath(Btn1, P1) = EnvPath & "\DrawTemp\CutImageM" & P1 & "-" & Btn1 + 1 & ".jpg"
            File.Move(MamePath(Btn2, P2), MamePath(Btn1, P1))
            MamePath(Btn2, P2) = sTmp
            MameCutSave(Btn2, P2) = ""
        End If
    End Sub

    Private Sub btnDown1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown1.Click
        Call Image1to2()
    End Sub

    ''' <summary>
    ''' Slots 0 and 1 on the current page form one pair, so both btnDown1 and btnUP2 route here.
    ''' </summary>
    Private Sub Image1to2()
        Call DrawRename(0, Page, 1, Page)
        Call ImgCash()
        Call PageReflesh()
        Call changeTagC()
    End Sub

    Private Sub btnUP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUP2.Click
        Call Image1to2()
    End Sub

    Private Sub btnDown2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown2.Click
        ' In layout 0 the page has a third slot, so slot 1 trades with slot 2. Otherwise slot 1 is
        ' last on the page and trades with slot 0 of the next page.
        If PageLayout(Page) = 0 Then
            Call DrawRename(2, Page, 1, Page)
        Else
            Call DrawRename(1, Page, 0, Page + 1)
        End If
        Call ImgCash()
        Call PageReflesh()
        Call changeTagC()
    End Sub

    Private Sub btnUP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUP3.Click
        ' Always swaps slots 2 and 1 of the current page, which is the same pair btnDown2 uses in
        ' layout 0.
        Call DrawRename(2, Page, 1, Page)
        Call ImgCash()
        Call PageReflesh()
        Call changeTagC()
    End Sub

    Private Sub btnDown3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown3.Click
        ' Swaps the last slot of this page with the first slot of the next page.
        Call DrawRename(2, Page, 0, Page + 1)
        Call ImgCash()
        Call PageReflesh()
        Call changeTagC()
    End Sub

    Private Sub BtnView1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles BtnView1.MouseLeave, TrackBar.MouseLeave _
            , BtnLast.MouseLeave, btnPTChange1.MouseLeave, btnPTChange2.MouseLeave _
            , btnPTChange3.MouseLeave, BtnDel1.MouseLeave, btnUP2.MouseLeave, btnDown1.MouseLeave _
            , btnDown2.MouseLeave, btnDown3.MouseLeave, btnUP3.MouseLeave, BtnView2.MouseLeave _
            , BtnDel2.MouseLeave, BtnTurn2.MouseLeave, BtnText2.MouseLeave, BtnView3.MouseLeave _
            , BtnDel3.MouseLeave, BtnTurn3.MouseLeave, BtnText3.MouseLeave, BtnLayout.MouseLeave _
            , BtnPageDel.MouseLeave, BtnTop.MouseLeave, BtnBack.MouseLeave, BtnNext.MouseLeave _
            , BtnTurn1.MouseLeave, BtnText1.MouseLeave, btnUP1.MouseLeave

        ' A single handler clears the hover help for every control that sets it on MouseEnter.
        lblStatus.Text = ""

    End Sub

    Private Sub BtnView1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles BtnView1.MouseEnter, BtnView2.MouseEnter, BtnView3.MouseEnter

        lblStatus.Text = "【拡大・描画ボタン】　読み込んだ画像の拡大表示や画像への書き込みが可能です。"

    End Sub

    Private Sub BtnDel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
              Handles BtnDel1.MouseEnter, BtnDel2.MouseEnter, BtnDel3.MouseEnter
        lblStatus.Text = "【消去・挿入ボタン】　画像、テキストデータの消去や削除、挿入を行います。"

    End Sub

    Private Sub BtnTurn1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
             Handles BtnTurn1.MouseEnter, BtnTurn2.MouseEnter, BtnTurn3.MouseEnter

        lblStatus.Text = "【回転ボタン】　クリックのたびに読み込んだ画像が時計回りに９０°回転します。"

    End Sub

    Private Sub BtnText1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles BtnText1.MouseEnter, BtnText2.MouseEnter, BtnText3.MouseEnter

        lblStatus.Text = "【テキスト・図ボタン】　写真のタイトルや説明テキストの入力フォームを開きます。テキスト行数変更や豆図の切り替えも可能です。"

    End Sub

    Private Sub btnUP1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUP1.MouseEnter
        ' Chooses its wording with the same PageLayout test btnUP1_Click uses, so the hint names
        ' the slot that will actually be swapped.
        If PageLayout(Page - 1) = 0 Then
            lblStatus.Text = "【データ入れ替えボタン】　現在のページのイメージ１と前ページのイメージ３のデータを入れ替えます。"
        Else
            lblStatus.Text = "【データ入れ替えボタン】　現在のページのイメージ１と前ページのイメージ２のデータを入れ替えます。"
        End If
    End Sub

    Private Sub btnDown1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles btnDown1.MouseEnter, btnUP2.MouseEnter
        lblStatus.Text = "【データ入れ替えボタン】　イメージ１とイメージ２のデータを入れ替えます。"
    End Sub

    Private Sub btnDown2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles btnDown2.MouseEnter, btnUP3.MouseEnter
        ' Follows the layout test in btnDown2_Click. The same text is also shown for btnUP3, whose
        ' swap does not depend on the layout.
        If PageLayout(Page) = 0 Then
            lblStatus.Text = "【データ入れ替えボタン】　イメージ２とイメージ３のデータを入れ替えます。"
        Else
            lblStatus.Text = "【データ入れ替えボタン】　現在のページのイメージ２と次ページのイメージ１のデータを入れ替えます。"
        End If
    End Sub

    Private Sub btnDown3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown3.MouseEnter
        lblStatus.Text = "【データ入れ替えボタン】　現在のページのイメージ３と次ページのイメージ１のデータを入れ替えます。"
    End Sub

    Private Sub TrackBar_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar.MouseEnter
        lblStatus.Text = "【ページ移動バー】　バーをマウスで操作すると任意のページへ移動することができます。"
    End Sub

    Private Sub BtnLayout_MouseEnter(sender As Object, e As System.EventArgs) Handles BtnLayout.MouseEnter
        lblStatus.Text = "【レイアウト変更ボタン】　ページのレイアウトを変更できます。"

    End Sub

    Private Sub BtnPageDel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPageDel.MouseEnter
        lblStatus.Text = "【消去・挿入ボタン】　ページの消去や削除、挿入ができます。"
    End Sub

    Private Sub BtnTop_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTop.MouseEnter
        lblStatus.Text = "【ページ移動ボタン】　先頭のページへ移動します。"
    End Sub

    Private Sub BtnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.MouseEnter
        lblStatus.Text = "【ページ移動ボタン】　１ページ前へ移動します。"
    End Sub

    Private Sub BtnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNext.MouseEnter
        lblStatus.Text = "【ページ移動ボタン】　次のページへ移動します。"

    End Sub

    Private Sub BtnLast_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnLast.MouseEnter
        lblStatus.Text = "【ページ移動ボタン】　最後のページへ移動します。"

    End Sub

    Private Sub btnPTChange1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPTChange1.MouseEnter
        lblStatus.Text = "【イメージ・テキスト入れ替えボタン】　イメージとテキストの場所を入れ替えます。"
    End Sub

    Private Sub btnPTChange2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPTChange2.MouseEnter

        lblStatus.Text = "【イメージ・テキスト入れ替えボタン】　イメージとテキストの場所を入れ替えます。"
    End Sub

    Private Sub btnPTChange3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPTChange3.MouseEnter
        lblStatus.Text = "【イメージ・テキスト入れ替えボタン】　イメージとテキストの場所を入れ替えます。"
    End Sub

    ''' <summary>
    ''' TxtFont is True only while the dialog is open. The dialog starts from ColorBox's current
    ''' colour.
    ''' </summary>
    Private Sub ColorBox_Click_1(sender As Object, e As System.EventArgs) Handles ColorBox.Click
        Dim ft6 As New ColorDialog()

        TxtFont = True
        ft6.Color = ColorBox.ForeColor
        ft6.AllowFullOpen = True
        ft6.SolidColorOnly = False


        If ft6.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ColorBox.ForeColor = ft6.Color

            ' Only the selection in visible boxes is recoloured; hidden title and text boxes keep
            ' their colour.
            If RTxtPhotoTitleR1.Visible = True Then RTxtPhotoTitleR1.SelectionColor = ColorBox.ForeColor
            If RTxtPhotoTitleR2.Visible = True Then RTxtPhotoTitleR2.SelectionColor = ColorBox.ForeColor
            If RTxtPhotoTitleR3.Visible = True Then RTxtPhotoTitleR3.SelectionColor = ColorBox.ForeColor
            If RTxtBoxR1.Visible = True Then RTxtBoxR1.SelectionColor = ColorBox.ForeColor
            If RTxtBoxR2.Visible = True Then RTxtBoxR2.SelectionColor = ColorBox.ForeColor
            If RTxtBoxR3.Visible = True Then RTxtBoxR3.SelectionColor = ColorBox.ForeColor

        End If
        TxtFont = False
        cmbFont_Leave(sender, e)   'Mono では色の画面を閉じてもフォーカスが欄に戻らず、欄が確定されないまま残るので戻す
    End Sub

End Class
