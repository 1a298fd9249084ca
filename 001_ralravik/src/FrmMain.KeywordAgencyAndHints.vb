' Handles the management-item part of the main form: add, edit and delete buttons for the number
' list, pickers for the ordering organization and the water-system and route entry, text
' normalization on leaving fields, and guidance text shown when a control is hovered or focused.
' The buttons open modal dialogs (FrmKanriGK, FrmKanriHC, FrmKanriSuikei) and exchange values with
' them through the shared KanriTMP array. Each handler reads KanriTMP only after ShowDialog
' returns, treats empty slots as "nothing entered", and then resets the slots it used. The hint
' handlers write a caption to gbKoukan and a sentence to lblKoukantxt, choosing the sentence by
' comparing DN_G with fixed strings.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '管理・検索の項目
    ''' <summary>
    ''' 管理項目の 工事番号 の設定ボタンを押した際の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub lstGKAdd_Click(sender As Object, e As EventArgs) Handles lstGKAdd.Click 'addボタン
        ' The dialog is modal, so the lines below run only after it closes; the entered value is
        ' then read from KanriTMP(0).
        Dim frm As FrmKanriGK = New FrmKanriGK
        frm.ShowDialog()
        ' An empty slot means the dialog gave back nothing, so the list is left untouched and no
        ' tag update runs.
        If KanriTMP(0) = "" Then Exit Sub
        KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))

        ' The value is added as a new item after it has passed through WideAlphaNumToNarrow, so
        ' the list always holds the converted text.
        lstGKey.Items.Add(KanriTMP(0))
        ' Clearing the shared slot keeps the empty-string test meaningful the next time any
        ' handler reads KanriTMP(0).
        KanriTMP(0) = ""
        ' At least one item now exists, so Delete is enabled; lstGKDel_Click disables it again
        ' once the list is empty.
        lstGKDel.Enabled = True
        ' changeTagC is called after every change to this list: add, edit and delete.
        changeTagC()
    End Sub
    ''' <summary>
    ''' 管理項目の 工事番号 のリスト部分をダブルクリックした時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub lstGKey_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstGKey.MouseDoubleClick 'list 更新　ダブルクリック
        ' The first selected item's text is placed in KanriTMP(0) before the dialog opens, so the
        ' edit handler, unlike the add handler, leaves the slot filled when the dialog starts.
        KanriTMP(0) = lstGKey.SelectedItems(0).SubItems(0).Text
        Dim frm As FrmKanriGK = New FrmKanriGK
        frm.ShowDialog()
        ' If the dialog leaves the slot empty, the selected item keeps its old text and the slot
        ' stays empty.
        If KanriTMP(0) = "" Then Exit Sub

        KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))

        ' The first selected item is overwritten in place, so its position in the list does not
        ' change.
        lstGKey.SelectedItems(0).SubItems(0).Text = KanriTMP(0)

        KanriTMP(0) = ""
        changeTagC()
    End Sub
    ''' <summary>
    ''' 管理項目の 工事番号 のDELボタンを押した際の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub lstGKDel_Click(sender As Object, e As EventArgs) Handles lstGKDel.Click 'list 削除ボタン
        ' Only the first selected item is removed, even when several are selected; with no
        ' selection nothing is removed.
        If lstGKey.SelectedItems.Count <> 0 Then
            lstGKey.SelectedItems(0).Remove()
        End If
        ' Delete stays enabled while any item remains, which mirrors the enabling step in
        ' lstGKAdd_Click.
        If lstGKey.Items.Count = 0 Then lstGKDel.Enabled = False
        changeTagC()
    End Sub
    ''' <summary>
    ''' 管理項目の 発注者機関・工事番号の設定のボタンを押した際の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnHC_Click(sender As Object, e As EventArgs) Handles btnHC1.Click, btnHC.Click
        ' btnHC and btnHC1 share this handler; afterwards KanriTMP slots 0 to 4 are read as the
        ' dialog's result.
        Dim frm As FrmKanriHC = New FrmKanriHC
        frm.ShowDialog()

        ' Joining five slots gives an empty string only when all five are empty, so any one filled
        ' slot counts as a result; for example "", "X", "", "", "" joins to "X" and the copy goes
        ' ahead.
        If KanriTMP(0) & KanriTMP(1) & KanriTMP(2) & KanriTMP(3) & KanriTMP(4) <> "" Then
            ' The MainTab3 caption picks the target boxes: on the "工事管理項目" tab slots 0 to 3 go
            ' into four separate fields, otherwise into a code box and a name box.
            If MainTab3.Text = "工事管理項目" Then
                txtHNo.Text = KanriTMP(0)
                txtHDai.Text = KanriTMP(1)
                txtHChu.Text = KanriTMP(2)
                txtHSho.Text = KanriTMP(3)
            Else
                ' For the three 土木設計28.3 values the name box gets slots 1, 2 and 3 joined with no
                ' separator.
                If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then
                    txtHKiC.Text = KanriTMP(0)
                    txtHKiN.Text = KanriTMP(1) & KanriTMP(2) & KanriTMP(3)
                Else
                    txtHKiC.Text = KanriTMP(0)
                    ' In every other case slots 1 and 2 are joined unless they are equal, which
                    ' avoids a doubled name; "A","B" gives "AB" while "A","A" gives "A".
                    If KanriTMP(1) <> KanriTMP(2) Then
                        txtHKiN.Text = KanriTMP(1) & KanriTMP(2)
                    Else
                        txtHKiN.Text = KanriTMP(1)
                    End If
                End If
            End If
        End If
        ' Slots 0 to 3 are reset whether or not anything was copied, so a cancelled dialog does
        ' not leave values for the next caller.
        KanriTMP(0) = ""
        KanriTMP(1) = ""
        KanriTMP(2) = ""
        KanriTMP(3) = ""
    End Sub
    ''' <summary>
    ''' 管理項目の 水系情報 のaddボタンを押した際の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_SuiSel_Click(sender As Object, e As EventArgs) Handles btn_SuiSel.Click, btn_SuiSel1.Click
        ' btn_SuiSel and btn_SuiSel1 share this handler; slot 0 carries the code and slot 1 the
        ' name, as the assignments below show.
        Dim frm As FrmKanriSuikei = New FrmKanriSuikei
        frm.ShowDialog()
        ' Either slot being filled is enough to store and show the result.
        If KanriTMP(0) & KanriTMP(1) <> "" Then

            ' Only the name in slot 1 passes through WideAlphaNumToNarrow; the code in slot 0 is
            ' stored unchanged.
            KanriTMP(1) = WideAlphaNumToNarrow(KanriTMP(1))

            ' The entry is stored at the index currently chosen in cmbSuiNo, in both KanriRosen
            ' and KanriRosenC, so the same index keys the name and the code; this needs a
            ' selection whose index lies inside both arrays.
            KanriRosen(cmbSuiNo.SelectedIndex) = KanriTMP(1)
            KanriRosenC(cmbSuiNo.SelectedIndex) = KanriTMP(0)
            ' The "工事管理項目" tab shows only the name, while the other tab shows the code and the
            ' name in separate boxes.
            If MainTab3.Text = "工事管理項目" Then
                txtRosen.Text = KanriTMP(1)
            Else
                txtRosenC.Text = KanriTMP(0)
                txtRosen1.Text = KanriTMP(1)
            End If
        End If
        ' Both slots used by this dialog are reset on every path, including when nothing was
        ' returned.
        KanriTMP(0) = ""
        KanriTMP(1) = ""
    End Sub


    ''' <summary>
    ''' Leaving either box converts both boxes, so they stay converted whichever one lost focus.
    ''' </summary>
    Private Sub txtKoujiName_Leave(sender As Object, e As EventArgs) Handles txtKoujiName.Leave, txtKounai.Leave
        txtKoujiName.Text = WideAlphaNumToNarrow(txtKoujiName.Text)
        txtKounai.Text = WideAlphaNumToNarrow(txtKounai.Text)
    End Sub

    ''' <summary>
    ''' Each of the seven handled boxes triggers a pass over the same seven boxes, so leaving any
    ''' one of them converts them all.
    ''' </summary>
    Private Sub txtShisetsu_Leave(sender As Object, e As EventArgs) Handles txtShisetsu.Leave, txtUkeName.Leave, txtHDai.Leave, txtHSho.Leave, txtHChu.Leave, txtYobi.Leave, txtHtan.Leave
        txtYobi.Text = WideAlphaNumToNarrow(txtYobi.Text)
        txtUkeName.Text = WideAlphaNumToNarrow(txtUkeName.Text)
        txtShisetsu.Text = WideAlphaNumToNarrow(txtShisetsu.Text)
        txtHSho.Text = WideAlphaNumToNarrow(txtHSho.Text)
        txtHDai.Text = WideAlphaNumToNarrow(txtHDai.Text)
        txtHChu.Text = WideAlphaNumToNarrow(txtHChu.Text)
        txtHtan.Text = WideAlphaNumToNarrow(txtHtan.Text)
    End Sub

    ''' <summary>
    ''' Same pattern for the six fields of the other tab: leaving any of them converts all six.
    ''' </summary>
    Private Sub txtShisetsu1_Leave(sender As Object, e As EventArgs) Handles txtGaiyo.Leave, txtYobi1.Leave, txtShisetsu1.Leave, txtHKiN.Leave, txtJuN.Leave, txtGName.Leave
        txtYobi1.Text = WideAlphaNumToNarrow(txtYobi1.Text)
        txtJuN.Text = WideAlphaNumToNarrow(txtJuN.Text)
        txtShisetsu1.Text = WideAlphaNumToNarrow(txtShisetsu1.Text)
        txtHKiN.Text = WideAlphaNumToNarrow(txtHKiN.Text)
        txtGaiyo.Text = WideAlphaNumToNarrow(txtGaiyo.Text)
        txtGName.Text = WideAlphaNumToNarrow(txtGName.Text)
    End Sub


    '管理・検索項目20191408

    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub tpG1_MouseEnter(sender As Object, e As EventArgs) Handles tpG1.MouseEnter, tpG3.MouseEnter, tpG2.MouseEnter
        ' Entering one of the tab pages clears the hint panel, so guidance from the last control
        ' does not stay on screen.
        gbKoukan.Text = ""
        lblKoukantxt.Text = ""
    End Sub

    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub cmbVerNo1_MouseEnter(sender As Object, e As EventArgs) Handles cmbVerNo1.MouseEnter, cmbVerNo1.Enter
        ' Each hint handler follows this shape: set the caption, then compare DN_G with a fixed
        ' list of strings; a match picks the first text, and any other value, empty included,
        ' falls to the Else text.
        gbKoukan.Text = "業務実績システムバージョン番号"
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or DN_G = "土木設計31.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計31.3電" Or DN_G = "土木設計31.3機" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "国土交通省「電子納品に関する要領・基準」Web サイトを参照し記入する。"
        Else
            lblKoukantxt.Text = "管理項目の記入で参照しているTECRIS のマニュアル(コード表)のバージョン(システムのバージョン)を記入する。"
        End If
    End Sub

    Private Sub txtKouGNo_MouseEnter(sender As Object, e As EventArgs) Handles txtKouGNo.MouseEnter, txtKouGNo.Enter
        gbKoukan.Text = "業務実績システム登録番号"
        ' This list holds the same eleven DN_G values as the version-number hint above.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or DN_G = "土木設計31.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計31.3電" Or DN_G = "土木設計31.3機" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "コリンズ・テクリスセンターが発行する登録内容確認書に記載される番号を記入する。テクリス登録番号がない業務は、「0」を記入する。"
        Else
            lblKoukantxt.Text = "TECRIS センターが発行する受領書に記載される番号を記入する。TECRIS 登録番号がない業務は、「0」を記入する。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtSCode_MouseEnter(sender As Object, e As EventArgs) Handles txtSCode.Enter, txtSCode.MouseEnter
        ' No DN_G check here, so every value gets the same text.
        gbKoukan.Text = "設計書コード"
        lblKoukantxt.Text = "各発注者機関で業務1 件につき固有の番号として付されるもので、発注機関の指示に従い記入する。"
    End Sub

    Private Sub txtGName_MouseEnter(sender As Object, e As EventArgs) Handles txtGName.Enter, txtGName.MouseEnter
        gbKoukan.Text = "業務名称"
        lblKoukantxt.Text = "設計図書に記載されている契約上の正式な業務名称を記入する。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub btnAdrADD1_MouseEnter(sender As Object, e As EventArgs) Handles btnAdrADD1.MouseEnter, lstAdr1.MouseEnter, btnADDDel1.MouseEnter, btnADDDel1.Enter, btnAdrADD1.Enter, lstAdr1.Enter
        gbKoukan.Text = "住所情報"
        ' Same eleven-value DN_G list as the registration-number hint.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or DN_G = "土木設計31.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計31.3電" Or DN_G = "土木設計31.3機" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "該当地域の住所コードを記入する。該当がない場合は「99999」とする。（複数記入可）"
        Else
            lblKoukantxt.Text = "該当地域の住所コードをTECRIS の表より選択し記入する。該当がない場合は「99999」とする。また、該当地域の住所を記入する。（複数記入可）"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub dtpStDate1_MouseEnter(sender As Object, e As EventArgs) Handles dtpStDate1.MouseEnter, dtpEdDate1.MouseEnter, dtpStDate1.Enter, dtpEdDate1.Enter
        gbKoukan.Text = "履行期間"
        ' A fixed hint for both date pickers on both tabs, for mouse entry and keyboard focus
        ' alike.
        lblKoukantxt.Text = "契約上の履行期間の着手年月日、及び完了年月日をCCYY-MM-DD 方式で記入する。月または日が1 桁の数の場合「0」を付加して、必ず10 桁で記入する。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub cmbSoku1_MouseEnter(sender As Object, e As EventArgs) Handles cmbSoku1.MouseEnter, cmbSoku.MouseEnter, cmbSoku1.Enter, cmbSoku.Enter
        gbKoukan.Text = "測地系"
        ' This list is wider and holds both the 工事完成 and the 土木設計 strings; a match gets the text
        ' with three datum codes, and any other value gets the two-code text.
        If DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Or DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or DN_G = "工事完成R2.3" Or DN_G = "工事完成R4.3" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計R4.3" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" Or DN_G = "土木設計31.3" Or DN_G = "土木設計31.3電" Or DN_G = "土木設計31.3機" Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3機" Or DN_G = "工事完成R5.3電" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "日本測地系、世界測地系（JGD2000）、世界測地系（JGD2011）の区分コードを記入する。日本測地系は「00」、世界測地系（JGD2000）は「01」、世界測地系（JGD2011）は「02」を記入する。"
        Else
            lblKoukantxt.Text = "日本測地系、世界測地系（日本測地系2000）の区分コードを記入する。日本測地系は「00」、世界測地系（日本測地系2000）は「01」を記入する。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub cmbSuiADD1_MouseEnter(sender As Object, e As EventArgs) Handles cmbSuiADD1.MouseEnter, cmbSuiDel1.MouseEnter, cmbSuiADD.MouseEnter, cmbSuiDel.MouseEnter, cmbSuiNo.MouseEnter, cmbSuiNo1.MouseEnter, cmbSuiDel.Enter, cmbSuiDel1.Enter, cmbSuiADD.Enter, cmbSuiADD1.Enter, cmbSuiNo.Enter, cmbSuiNo1.Enter
        ' One handler serves the add and delete buttons and the number combo on both tabs, all
        ' with the same text.
        gbKoukan.Text = "水系‐路線情報追加・削除"
        lblKoukantxt.Text = "水系・路線情報を入力する場合は「追加」ボタンを押してください。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtRosen1_MouseEnter(sender As Object, e As EventArgs) Handles txtRosen.MouseEnter, txtRosen1.MouseEnter, txtRosen.Enter, txtRosen1.Enter
        gbKoukan.Text = "対象水系路線名"
        lblKoukantxt.Text = "対象水系路線名の情報がある場合に記入する。複数の水系・路線にまたがる業務の場合、関連する水系・路線名を記入する。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtRosenC_MouseEnter(sender As Object, e As EventArgs) Handles txtRosenC.MouseEnter, txtRosenC.Enter
        gbKoukan.Text = "対象水系路線コード"
        ' Only the three 28.3 values get the shorter text; every other value gets the text with
        ' the "99999" fallback code.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then
            lblKoukantxt.Text = "テクリス入力システムの業務対象水系・路線等コードを記入する。"
        Else
            lblKoukantxt.Text = "水系・路線コードをTECRIS の表より選択し記入する。複数の水系・路線にまたがる業務の場合、関連する水系・路線コードを記入する。該当がない場合は「99999」とする。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub cmbKendo1_MouseEnter(sender As Object, e As EventArgs) Handles cmbKendo1.MouseEnter, cmbKendo.MouseEnter, cmbKendo1.Enter, cmbKendo.Enter
        gbKoukan.Text = "現道-旧道区分"
        lblKoukantxt.Text = "「現道：1」、「旧道：2」、「新道：3」、「未調査：0」のいずれかを記入する。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub lstKasen1_MouseEnter(sender As Object, e As EventArgs) Handles lstKasen1.MouseEnter, lstKasen1.Enter, lstKasen.MouseEnter, lstKasen.Enter, btnKasenDel.Enter, btnKasenDel.MouseEnter, btnKasenADD.Enter, btnKasenADD.MouseEnter,
            btnKasenDel1.Enter, btnKasenDel1.MouseEnter, btnKasenADD1.Enter, btnKasenADD1.MouseEnter
        ' The handled controls include the list and the add and delete buttons on both tabs, so
        ' hovering any of them shows this text.
        gbKoukan.Text = "対象河川コード"
        lblKoukantxt.Text = "「河川コード仕様書」に準拠し発注者が指示する河川コードを記入する。（複数記入可）"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub lstWayC1_MouseEnter(sender As Object, e As EventArgs) Handles lstWayC.MouseEnter, lstWayC.Enter, lstWayC1.MouseEnter, lstWayC1.Enter, btnWayCDel.MouseEnter, btnWayCDel.Enter, btnWayCADD.MouseEnter, btnWayCADD.Enter,
            btnWayCDel1.Enter, btnWayCDel1.MouseEnter, btnWayCADD1.Enter, btnWayCADD1.MouseEnter
        gbKoukan.Text = "左右岸上下線コード"
        lblKoukantxt.Text = "河川の左岸・右岸の別または道路の上下線の別を示す左右岸上下線コードを記入する。（複数記入可）"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub lstSoku1_MouseEnter(sender As Object, e As EventArgs) Handles lstSoku.MouseEnter, lstSoku1.MouseEnter, lstSoku.Enter, btnSokuDel.MouseEnter, btnSokuADD.MouseEnter, btnSokuDel1.MouseEnter, btnSokuADD1.MouseEnter,
            btnSokuDel.Enter, btnSokuADD.Enter, btnSokuDel1.Enter, btnSokuADD1.Enter, lstSoku1.Enter
        gbKoukan.Text = "測点情報"
        ' The hint gives the station format as n of four digits plus m of three digits.
        lblKoukantxt.Text = "起点側測点、終点側測点をn（4桁）+m（3桁）で記入する。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub lstKyori1_MouseEnter(sender As Object, e As EventArgs) Handles lstKyori.MouseEnter, lstKyori.Enter, lstKyori1.MouseEnter, lstKyori1.Enter, btnKyoriDel.MouseEnter, btnKyoriDel.Enter, btnKyoriADD.MouseEnter, btnKyoriADD.Enter,
            btnKyoriDel1.Enter, btnKyoriDel1.MouseEnter, btnKyoriADD1.Enter, btnKyoriADD1.MouseEnter
        gbKoukan.Text = "距離標情報"
        ' The distance-marker hint uses n of three digits plus m of three digits, a shorter n than
        ' the station hint above.
        lblKoukantxt.Text = "起点側距離標、終点側距離標をn（3桁）+m（3桁）で記入する。"
    End Sub

    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtW_do1_MouseEnter(sender As Object, e As EventArgs) Handles txtW_do.MouseEnter, txtW_do1.MouseEnter, txtW_Min.MouseEnter, txtW_Min1.MouseEnter, txtW_Sec.MouseEnter, txtW_Sec1.MouseEnter,
            txtW_do.Enter, txtW_do1.Enter, txtW_Min.Enter, txtW_Min1.Enter, txtW_Sec.Enter, txtW_Sec1.Enter
        gbKoukan.Text = "西側境界座標経度"
        ' Unlike the other handlers, this list holds the three DN_G values that get the shorter
        ' text; every other value gets the text that adds the "9999 99 99" placeholder.
        If DN_G = "土木設計24.12機" Or DN_G = "土木設計18.3機" Or DN_G = "工事完成18.3機" Then
            lblKoukantxt.Text = "対象領域の最西端の外側境界の経度を記入する。度(4 桁) 分(2 桁) 秒(2 桁)"
        Else
            lblKoukantxt.Text = "対象領域の最西端の外側境界の経度を記入する。度(4 桁) 分(2 桁) 秒(2 桁)　該当がない場合は「9999 99 99」とする。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtE_do1_MouseEnter(sender As Object, e As EventArgs) Handles txtE_do.MouseEnter, txtE_do1.MouseEnter, txtE_Min.MouseEnter, txtE_Min1.MouseEnter, txtE_Sec.MouseEnter, txtE_Sec1.MouseEnter,
            txtE_do.Enter, txtE_do1.Enter, txtE_Min.Enter, txtE_Min1.Enter, txtE_Sec.Enter, txtE_Sec1.Enter
        gbKoukan.Text = "東側境界座標経度"
        ' Same three DN_G values and the same split as the west-boundary hint.
        If DN_G = "土木設計24.12機" Or DN_G = "土木設計18.3機" Or DN_G = "工事完成18.3機" Then
            lblKoukantxt.Text = "対象領域の最東端の外側境界の経度を記入する。度(4 桁) 分(2 桁) 秒(2 桁)"
        Else
            lblKoukantxt.Text = "対象領域の最東端の外側境界の経度を記入する。度(4 桁) 分(2 桁) 秒(2 桁)　該当がない場合は「9999 99 99」とする。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtN_do1_MouseEnter(sender As Object, e As EventArgs) Handles txtN_Do.MouseEnter, txtN_Do1.MouseEnter, txtN_Min.MouseEnter, txtN_Min1.MouseEnter, txtN_Sec.MouseEnter, txtN_Sec1.MouseEnter,
            txtN_Do.Enter, txtN_Do1.Enter, txtN_Min.Enter, txtN_Min1.Enter, txtN_Sec.Enter, txtN_Sec1.Enter
        gbKoukan.Text = "北側境界座標緯度"
        ' The same three-value rule applies to the degree, minute and second boxes on both tabs.
        If DN_G = "土木設計24.12機" Or DN_G = "土木設計18.3機" Or DN_G = "工事完成18.3機" Then
            lblKoukantxt.Text = "対象領域の最北端の外側境界の経度を記入する。度(4 桁) 分(2 桁) 秒(2 桁)"
        Else
            lblKoukantxt.Text = "対象領域の最北端の外側境界の経度を記入する。度(4 桁) 分(2 桁) 秒(2 桁)　該当がない場合は「9999 99 99」とする。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtS_do1_MouseEnter(sender As Object, e As EventArgs) Handles txtS_Do.MouseEnter, txtS_Do1.MouseEnter, txtS_Min.MouseEnter, txtS_Min1.MouseEnter, txtS_Sec.MouseEnter, txtS_Sec1.MouseEnter,
            txtS_Do.Enter, txtS_Do1.Enter, txtS_Min.Enter, txtS_Min1.Enter, txtS_Sec.Enter, txtS_Sec1.Enter
        gbKoukan.Text = "南側境界座標緯度"
        ' Same rule again for the south boundary; the four boundary hints differ only in caption
        ' and direction word.
        If DN_G = "土木設計24.12機" Or DN_G = "土木設計18.3機" Or DN_G = "工事完成18.3機" Then
            lblKoukantxt.Text = "対象領域の最南端の外側境界の経度を記入する。度(4 桁) 分(2 桁) 秒(2 桁)"
        Else
            lblKoukantxt.Text = "対象領域の最南端の外側境界の経度を記入する。度(4 桁) 分(2 桁) 秒(2 桁)　該当がない場合は「9999 99 99」とする。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub btnShien1_MouseEnter(sender As Object, e As EventArgs) Handles btnShien.MouseEnter, btnShien1.MouseEnter, btnShien.Enter, btnShien1.Enter
        gbKoukan.Text = "境界座標入力支援サービスを利用する"
        ' This handler only shows text; the button's own click behavior is not part of this
        ' handler.
        lblKoukantxt.Text = "国土地理院が提供する境界座標に関する入力支援サービスを開きます。インターネットの利用可能な環境が必要です。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub btnNon1_MouseEnter(sender As Object, e As EventArgs) Handles btnNon.MouseEnter, btnNon1.MouseEnter, btnNon.Enter, btnNon1.Enter
        gbKoukan.Text = "該当なしボタン"
        ' Explains the "not applicable" button, which fills every coordinate item with 9.
        lblKoukantxt.Text = "すべての座標項目に9を入力します。（特定の地域に該当しない場合）"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtShisetsu1_MouseEnter(sender As Object, e As EventArgs) Handles txtShisetsu1.MouseEnter, txtShisetsu.MouseEnter, txtShisetsu1.Enter, txtShisetsu.Enter
        gbKoukan.Text = "施設名称"
        ' Only the three 28.3 values get the extra sentence about separating several facilities
        ' with half-width commas.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then
            lblKoukantxt.Text = "施設名称を記入する。施設が複数存在する場合は、半角カンマで区切って記入する。"
        Else
            lblKoukantxt.Text = "施設名称を記入する。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub cbDF_MouseEnter(sender As Object, e As EventArgs) Handles cbDF.MouseEnter
        gbKoukan.Text = "台帳フォルダ"
        ' The hint spans two lines joined with vbCrLf, which the label shows as a line break.
        lblKoukantxt.Text = "台帳フォルダ（施設機器コード）の有無について記入する。（0:なし　1:あり）" & vbCrLf & _
                            "1:ありと記入した場合の詳細記入は、「電子納品要領（案）機械設備工事編 施設機器コード」を参照する。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtHKiC_MouseEnter(sender As Object, e As EventArgs) Handles txtHKiC.MouseEnter, txtHKiC.Enter
        gbKoukan.Text = "発注者機関コード"
        ' Same eleven DN_G values as the version-number hint, in a different order.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or DN_G = "土木設計31.3" Or DN_G = "土木設計31.3電" Or DN_G = "土木設計31.3機" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "発注者機関コードを記入する。"
        Else
            lblKoukantxt.Text = "発注者機関コードをTECRIS コード表から選択して記入する。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtHKiN_MouseEnter(sender As Object, e As EventArgs) Handles txtHKiN.MouseEnter, txtHKiN.Enter
        gbKoukan.Text = "発注者機関事務所名"
        ' A fixed text with no DN_G check.
        lblKoukantxt.Text = "発注機関・事務所の名称を記入する。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtJuC_MouseEnter(sender As Object, e As EventArgs) Handles txtJuC.MouseEnter, txtJuC.Enter
        gbKoukan.Text = "受注者コード"
        ' Again the eleven-value list; both texts tell the user to enter "0" when there is no
        ' contractor code.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or DN_G = "土木設計31.3" Or DN_G = "土木設計31.3電" Or DN_G = "土木設計31.3機" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "コリンズ・テクリスセンターから通知される企業IDを記入する。受注者コードを持たない受注者は、「0」を記入する。"
        Else
            lblKoukantxt.Text = "TECRIS センターから通知されるコードを記入する。受注者コードを持たない受注者は、「0」を記入する。"
        End If
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub txtJuN_MouseEnter(sender As Object, e As EventArgs) Handles txtJuN.MouseEnter, txtJuN.Enter
        gbKoukan.Text = "受注者名"
        ' A fixed text for both mouse entry and focus.
        lblKoukantxt.Text = "企業名（正式名称）を記入する。"
    End Sub
    '管理項目のテキストボックスマウスオーバー時の動作
    Private Sub cmbGNai_MouseEnter(sender As Object, e As EventArgs) Handles cmbGNai.MouseEnter, cmbGNai.Enter
        gbKoukan.Text = "主な業務の内容"
        ' The list continues across the line break and holds the same eleven values; the Else text
        ' differs only by pointing to the code table as the source for the choice.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or DN_G = "土木設計31.3" Or DN_G = "土木設計31.3電" Or DN_G = "土木設計31.3機" _
            Or DN_G = "土木設計R2.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "主な業務の内容を「1.調査設計」「2.地質調査」「3.測量」「4.その他」から選択し番号を記入する。"
        Else
            lblKoukantxt.Text = "TECRIS コード表より、主な業務の内容を「1.調査設計」「2.地質調査」「3.測量」「4.その他」から選択し番号を記入する。"
        End If
    End Sub
End Class
