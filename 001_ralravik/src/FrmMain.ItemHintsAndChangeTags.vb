' Shows a guidance caption and sentence for whichever input field the mouse hovers over or
' keyboard focus enters, writing both into the shared gbKoukan group box caption and lblKoukantxt
' label. Where wording differs between formats, the handler compares the string in DN_G against
' fixed names and picks one of two texts. A second group of handlers routes every text or value
' change of the form's input controls to changeTagC, and a last handler opens FrmDataCheck as a
' modal dialog. All hint handlers share the same two controls, so the most recent MouseEnter or
' Enter event decides what is shown.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '業務分野コード
    Private Sub lstGCode_MouseEnter(sender As Object, e As EventArgs) Handles lstGCode.MouseEnter, btnGCAdd.MouseEnter, btnGCDel.MouseEnter, btnGCAdd.Enter, btnGCDel.Enter, lstGCode.Enter
        ' Each hint handler is wired to both MouseEnter and Enter, so the hint appears on hover
        ' and also when the field is reached with Tab. It overwrites both caption and text, so
        ' nothing from the previous field remains.
        gbKoukan.Text = "業務分野コード"
        ' The match is exact against eleven names. For example, "土木設計R4.3" gets the shorter
        ' wording, but "土木設計R4.3電" is not listed and falls to the TECRIS wording.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or DN_G = "土木設計31.3" Or DN_G = "土木設計31.3電" Or DN_G = "土木設計31.3機" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" _
        Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "業務分野コード表より選択し記入する。（複数記入可能）"
        Else
            lblKoukantxt.Text = "業務分野コードをTECRIS コード表より選択し記入する。(複数記入可能)"
        End If
    End Sub

    '業務キーワード
    Private Sub lstGKey_MouseEnter(sender As Object, e As EventArgs) Handles lstGKey.MouseEnter, lstGKDel.MouseEnter, lstGKAdd.MouseEnter, lstGKDel.Enter, lstGKAdd.Enter, lstGKey.Enter
        gbKoukan.Text = "業務キーワード"
        ' Uses the same eleven names as the business field code hint, so a new name added to one
        ' list must also go into the other to keep the two hints in the same wording.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or DN_G = "土木設計31.3" Or DN_G = "土木設計31.3電" Or DN_G = "土木設計31.3機" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" _
        Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "業務キーワード集より選択し記入する。(複数記入可能)"
        Else
            lblKoukantxt.Text = "TECRIS 業務キーワード集より選択し記入する。(複数記入可能)"
        End If
    End Sub

    '業務概要
    Private Sub txtGaiyo_MouseEnter(sender As Object, e As EventArgs) Handles txtGaiyo.MouseEnter, txtGaiyo.Enter
        gbKoukan.Text = "業務概要"
        lblKoukantxt.Text = "業務の概要を記入する。業務の要点が理解しやすいように簡潔かつ正確に記入する。"
    End Sub

    '予備
    Private Sub txtYobi1_MouseEnter(sender As Object, e As EventArgs) Handles txtYobi1.MouseEnter, txtYobi1.Enter, txtYobi.MouseEnter, txtYobi.Enter
        gbKoukan.Text = "予備"
        lblKoukantxt.Text = "特記事項がある場合に記入する。（複数記入可）"
    End Sub

    '発注年度
    Private Sub txtHaNo_MouseEnter(sender As Object, e As EventArgs) Handles txtHaNo.MouseEnter, txtHaNo.Enter
        gbKoukan.Text = "発注年度"
        lblKoukantxt.Text = "工事の発注年度を西暦4 桁で記入する。"
    End Sub

    '工事番号
    Private Sub txtKoujiNo_MouseEnter(sender As Object, e As EventArgs) Handles txtKoujiNo.MouseEnter, txtKoujiNo.Enter
        gbKoukan.Text = "工事番号"
        lblKoukantxt.Text = "地方整備局単位で設定しているCCMS 設計書番号（数字8 桁～16 桁）を記入する。"
    End Sub

    '工事名称
    Private Sub txtKoujiName_MouseEnter(sender As Object, e As EventArgs) Handles txtKoujiName.MouseEnter, txtKoujiName.Enter
        gbKoukan.Text = "工事名称"
        lblKoukantxt.Text = "契約図書に記載されている正式の工事名称を記入する。"
    End Sub


    '工事実績システムバージョン番号
    Private Sub cmbVerNo_MouseEnter(sender As Object, e As EventArgs) Handles cmbVerNo.MouseEnter, cmbVerNo.Enter
        gbKoukan.Text = "工事実績システムバージョン番号"
        lblKoukantxt.Text = "管理項目の記入で参照しているコリンズ のマニュアル(コード表)のバージョン(システムのバージョン)を記入する。"
    End Sub

    '工事実績システム登録番号
    Private Sub txtKouTNo_MouseEnter(sender As Object, e As EventArgs) Handles txtKouTNo.MouseEnter, txtKouTNo.Enter
        ' Only the exact value "工事完成18.3機" turns this field's hint into the 施工金額 caption and text,
        ' the same pair set by the txt_SekouYEN handler. Every other value keeps the
        ' registration-number caption.
        If DN_G = "工事完成18.3機" Then
            gbKoukan.Text = "施工金額"
            lblKoukantxt.Text = "コリンズの「請負金額」に従って記入する。"
        Else
            gbKoukan.Text = "工事実績システム登録番号"
            ' Among the remaining values, only the three 28.3 names get the 登録内容確認書 wording. Every
            ' other value, including an empty DN_G, gets the 受領書 wording.
            If DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Then
                lblKoukantxt.Text = "コリンズ・テクリスセンターが発行する登録内容確認書に記載される番号を記入する。コリンズ登録番号がない工事は「0」を記入する。"
            Else
                lblKoukantxt.Text = "コリンズ センターが発行する受領書に記載される番号を記入する。コリンズ 登録番号がない工事は「0」を記入する。"
            End If
        End If
    End Sub

    '施工金額
    Private Sub txt_SekouYEN_MouseEnter(sender As Object, e As EventArgs) Handles txt_SekouYEN.MouseEnter, txt_SekouYEN.Enter
        gbKoukan.Text = "施工金額"
        lblKoukantxt.Text = "コリンズの「請負金額」に従って記入する。"
    End Sub

    '工事分野
    Private Sub cmbBunya_MouseEnter(sender As Object, e As EventArgs) Handles cmbBunya.MouseEnter, cmbBunya.Enter
        gbKoukan.Text = "工事分野"
        ' Nine names select the 公共事業の分野 wording, and the 工事業種 hint below checks the same nine.
        ' Note that "工事完成22.9" is in this list but not in the seven-name list of the address hint,
        ' so one format can get different wording styles for different fields.
        If DN_G = "工事完成R2.3" Or DN_G = "工事完成22.9" Or DN_G = "工事完成22.9電" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" Then
            lblKoukantxt.Text = "コリンズの「公共事業の分野」に従って記入する。"
        Else
            lblKoukantxt.Text = "コリンズ の「工事の分野」に従って記入する。"
        End If
    End Sub

    '工事業種
    Private Sub cmbGyosyu_MouseEnter(sender As Object, e As EventArgs) Handles cmbGyosyu.MouseEnter, cmbGyosyu.Enter
        gbKoukan.Text = "工事業種"
        If DN_G = "工事完成R2.3" Or DN_G = "工事完成22.9" Or DN_G = "工事完成22.9電" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" Then
            lblKoukantxt.Text = "コリンズの「本件登録工事の受注に対応した建設業許可業種」に従って記入する。"
        Else
            lblKoukantxt.Text = "コリンズ の「工事の業種」に従って記入する。"
        End If
    End Sub

    '工種‐工法型式
    Private Sub lstKousyu_MouseEnter(sender As Object, e As EventArgs) Handles lstKousyu.MouseEnter, lstKousyu.Enter, btnKouADD.MouseEnter, btnKouADD.Enter, btnKouDel.MouseEnter, btnKouDel.Enter
        gbKoukan.Text = "工種‐工法型式"
        lblKoukantxt.Text = "コリンズの「工種、工法・型式」の「工種」及び「工法・型式」を記入する。（複数記入可）"
    End Sub

    '住所情報
    Private Sub btnAdrADD_MouseEnter(sender As Object, e As EventArgs) Handles btnAdrADD.MouseEnter, btnAdrADD.Enter, btnADDDel.MouseEnter, btnADDDel.Enter, lstAdr.MouseEnter, lstAdr.Enter
        gbKoukan.Text = "住所情報"
        ' Seven names select the shorter wording. The 22.9 variants and "工事完成24.12機" are not among
        ' them and get the wording that refers to the コリンズ table.
        If DN_G = "工事完成R2.3" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" Then
            lblKoukantxt.Text = "該当地域の住所、及び住所コードを記入する。該当がない場合は「99999」とする。（複数記入可）"
        Else
            lblKoukantxt.Text = "該当地域の住所、及び住所コードをコリンズ の表より選択し記入する。該当がない場合は「99999」とする。（複数記入可）"
        End If
    End Sub

    '工期
    Private Sub dtpStDate_MouseEnter(sender As Object, e As EventArgs) Handles dtpStDate.MouseEnter, dtpEdDate.MouseEnter, dtpStDate.Enter, dtpEdDate.Enter
        gbKoukan.Text = "工期"
        lblKoukantxt.Text = "工期の開始日、及び終了日の年月日をCCYY-MM-DD 方式で記入する。月または日が1 桁の数の場合「0」を付加して、必ず10 桁で記入する。"
    End Sub

    '工事内容
    Private Sub txtKounai_MouseEnter(sender As Object, e As EventArgs) Handles txtKounai.MouseEnter, txtKounai.Enter
        gbKoukan.Text = "工事内容"
        lblKoukantxt.Text = "工事概要及び主工種とその数量を記入する。"
    End Sub

    '発注者コード
    Private Sub txtHNo_MouseEnter(sender As Object, e As EventArgs) Handles txtHNo.MouseEnter, txtHNo.Enter
        gbKoukan.Text = "発注者コード"
        ' This ten-name list also contains "工事完成24.12機". The 受注者コード and 受注者名 handlers repeat the
        ' same ten names, so the three stay aligned only if edited together.
        If DN_G = "工事完成22.9" Or DN_G = "工事完成22.9電" Or DN_G = "工事完成24.12機" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Or DN_G = "工事完成R2.3" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" Then
            lblKoukantxt.Text = "発注機関の発注者のコードを記入する。"
        Else
            lblKoukantxt.Text = "コリンズの発注機関コード」に従い、発注者のコードを記入する。大分類（1 桁）、中分類（2 桁）、小分類（2 桁）、細分類（3 桁）をあわせ、8 桁で取り扱う。"
        End If
    End Sub

    '発注者-大分類
    Private Sub txtHDai_MouseEnter(sender As Object, e As EventArgs) Handles txtHDai.MouseEnter, txtHDai.Enter
        gbKoukan.Text = "発注者-大分類"
        lblKoukantxt.Text = "コリンズの「発注機関名・中分類」に従い、発注者の官庁名、団体名等を記入する。"
    End Sub

    '発注者-中分類
    Private Sub txtHChu_MouseEnter(sender As Object, e As EventArgs) Handles txtHChu.MouseEnter, txtHChu.Enter
        gbKoukan.Text = "発注者-中分類"
        lblKoukantxt.Text = "コリンズの「発注機関名・小分類」に従い、発注者の局名、支社名等を記入する。"
    End Sub

    '発注者-小分類
    Private Sub txtHSho_MouseEnter(sender As Object, e As EventArgs) Handles txtHSho.MouseEnter, txtHSho.Enter
        gbKoukan.Text = "発注者-小分類"
        lblKoukantxt.Text = "コリンズの「発注機関名・細分類」に従い、記入する。「発注機関名・細分類」が空白の場合は、記入は不要とする。"
    End Sub

    '発注者-工事担当課
    Private Sub txtHtan_MouseEnter(sender As Object, e As EventArgs) Handles txtHtan.MouseEnter, txtHtan.Enter
        gbKoukan.Text = "発工事担当課"
        lblKoukantxt.Text = "工事担当課を記入する。"
    End Sub

    '受注者コード
    Private Sub txtUkeC_MouseEnter(sender As Object, e As EventArgs) Handles txtUkeC.MouseEnter, txtUkeC.Enter
        ' Here the format decides the caption as well as the sentence, switching between the 受注者
        ' and 請負者 terms.
        If DN_G = "工事完成22.9" Or DN_G = "工事完成22.9電" Or DN_G = "工事完成24.12機" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Or DN_G = "工事完成R2.3" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" Then
            gbKoukan.Text = "受注者コード"
            lblKoukantxt.Text = "発注者が定める受注者コードを記入する。国土交通省では各地方整備局で受注者コードを整備している。"
        Else
            gbKoukan.Text = "請負者コード"
            lblKoukantxt.Text = "発注者が定める請負者コードを記入する。国土交通省では各地方整備局で請負者コードを整備している。"
        End If
    End Sub

    '受注者名
    Private Sub txtUkeName_MouseEnter(sender As Object, e As EventArgs) Handles txtUkeName.MouseEnter, txtUkeName.Enter
        If DN_G = "工事完成22.9" Or DN_G = "工事完成22.9電" Or DN_G = "工事完成24.12機" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Or DN_G = "工事完成R2.3" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" Then
            gbKoukan.Text = "受注者名"
            lblKoukantxt.Text = "受注者名の正式名称を記入する。JVの場合には、JVの正式名称及び代表会社名を続けて記入する。"
        Else
            gbKoukan.Text = "請負者名"
            lblKoukantxt.Text = "請負者名の正式名称を記入する。ＪＶの場合には、ＪＶの正式名称及び代表会社名を続けて記入する。"
        End If
    End Sub
    ''' <summary>
    ''' Entering the background of any of the three tab pages clears both the caption and the text,
    ''' so a hint is not left showing for a field the pointer has already left. This handler listens
    ''' to MouseEnter only, not Enter.
    ''' </summary>
    Private Sub tpK1_MouseEnter(sender As Object, e As EventArgs) Handles tpK1.MouseEnter, tpK2.MouseEnter, tpK3.MouseEnter
        gbKoukan.Text = ""
        lblKoukantxt.Text = ""
    End Sub
    '業務担当課
    Private Sub txtTanto_MouseEnter(sender As Object, e As EventArgs) Handles txtTanto.MouseEnter, txtTanto.Enter
        gbKoukan.Text = "業務担当課"
        lblKoukantxt.Text = "業務担当課を記入する。"
    End Sub


    'ICON 対象 
    Private Sub cmbICON_G_MouseEnter(sender As Object, e As EventArgs) Handles cmbICON_G.MouseEnter, cmbICON_G.Enter, cmbICON.MouseEnter, cmbICON.Enter
        gbKoukan.Text = "ICON 対象"
        lblKoukantxt.Text = "ICON対象業務の場合は「1」、ICON 対象業務に該当しない場合は「2」と記入する。"
    End Sub

    'BIMCIM 対象 
    Private Sub cmbBIMCIM_G_MouseEnter(sender As Object, e As EventArgs) Handles cmbBIMCIM_G.MouseEnter, cmbBIMCIM_G.Enter, cmbBIMCIM.MouseEnter, cmbBIMCIM.Enter
        gbKoukan.Text = "BIMCIM 対象"
        lblKoukantxt.Text = "BIMCIM対象業務の場合は「1」、BIMCIM対象業務に該当しない場合は「2」と記入する。"
    End Sub

    ''' <summary>
    ''' Each change handler forwards to changeTagC without passing sender. The result therefore does
    ''' not depend on which control changed, and the split into several handlers only groups the
    ''' event lists.
    ''' </summary>
    Private Sub txtHaNo_TextChanged(sender As Object, e As EventArgs) Handles _
        txtHaNo.TextChanged, txtKoujiNo.TextChanged, txtKoujiName.TextChanged, cmbVerNo.TextChanged, txtKouTNo.TextChanged, txt_SekouYEN.TextChanged, cmbBunya.TextChanged, cmbGyosyu.TextChanged, txtKounai.TextChanged

        changeTagC()
    End Sub

    ''' <summary>
    ''' The date pickers raise ValueChanged rather than TextChanged, so they need their own handlers
    ''' to reach the same changeTagC call.
    ''' </summary>
    Private Sub dtpStDate_ValueChanged(sender As Object, e As EventArgs) Handles _
        dtpStDate.ValueChanged, dtpEdDate.ValueChanged
        changeTagC()
    End Sub

    ''' <summary>
    ''' The fifteen events here cover cmbSoku, cmbKendo, txtRosen and the degree, minute and second
    ''' boxes for the S, N, E and W directions. Every keystroke in any of them calls changeTagC.
    ''' </summary>
    Private Sub cmbSoku_TextChanged(sender As Object, e As EventArgs) Handles cmbSoku.TextChanged, cmbKendo.TextChanged, txtRosen.TextChanged, txtS_Sec.TextChanged, txtS_Min.TextChanged, _
        txtS_Do.TextChanged, txtN_Sec.TextChanged, txtN_Min.TextChanged, txtN_Do.TextChanged, txtE_Sec.TextChanged, txtE_Min.TextChanged, _
        txtE_Do.TextChanged, txtW_Sec.TextChanged, txtW_Min.TextChanged, txtW_do.TextChanged
        changeTagC()
    End Sub

    Private Sub txtShisetsu_TextChanged(sender As Object, e As EventArgs) Handles _
        txtHDai.TextChanged, txtUkeC.TextChanged, txtUkeName.TextChanged, txtHNo.TextChanged, txtHSho.TextChanged, txtHChu.TextChanged, txtYobi.TextChanged, txtHtan.TextChanged, txtShisetsu.TextChanged
        changeTagC()
    End Sub

    ''' <summary>
    ''' A control left out of every Handles list in this group never triggers changeTagC when it is
    ''' edited, so a new input field must be added to one of these lists.
    ''' </summary>
    Private Sub cmbVerNo1_TextChanged(sender As Object, e As EventArgs) Handles _
        cmbVerNo1.TextChanged, txtGName.TextChanged, txtKouGNo.TextChanged, txtSCode.TextChanged
        changeTagC()
    End Sub

    Private Sub dtpStDate1_ValueChanged(sender As Object, e As EventArgs) Handles _
        dtpStDate1.ValueChanged, dtpEdDate1.ValueChanged

        changeTagC()
    End Sub

    ''' <summary>
    ''' This is the same set of controls as the handler for cmbSoku and its related boxes, but for
    ''' the controls ending in 1. txtRosenC is also included.
    ''' </summary>
    Private Sub cmbSoku1_TextChanged(sender As Object, e As EventArgs) Handles _
        cmbSoku1.TextChanged, cmbKendo1.TextChanged, txtRosen1.TextChanged, txtS_Sec1.TextChanged, txtS_Min1.TextChanged, _
        txtS_Do1.TextChanged, txtN_Sec1.TextChanged, txtN_Min1.TextChanged, txtN_Do1.TextChanged, txtE_Sec1.TextChanged, txtE_Min1.TextChanged, _
        txtE_Do1.TextChanged, txtW_Sec1.TextChanged, txtW_Min1.TextChanged, txtW_do1.TextChanged, txtRosenC.TextChanged
        changeTagC()
    End Sub


    ''' <summary>
    ''' This list also covers the business-side text boxes such as txtGaiyo and txtYobi1, whose
    ''' hints are set by the handlers above.
    ''' </summary>
    Private Sub txtShisetsu1_TextChanged(sender As Object, e As EventArgs) Handles _
        txtShisetsu1.TextChanged, cmbGNai.TextChanged, txtYobi1.TextChanged, txtGaiyo.TextChanged, _
        txtJuC.TextChanged, txtJuN.TextChanged, txtHKiC.TextChanged, txtHKiN.TextChanged

        changeTagC()
    End Sub

    ''' <summary>
    ''' Both click sources open the same dialog.
    ''' </summary>
    Private Sub TolE_c_Click(sender As Object, e As EventArgs) Handles TolE_c.Click, Mnu_DenC.Click
        Dim f As New FrmDataCheck
        ' ShowDialog blocks until the dialog closes.
        f.ShowDialog()
        ' A form closed after ShowDialog is hidden rather than disposed, so Dispose is called here
        ' to release it. Focus is moved only after this, once the dialog is gone.
        f.Dispose()

        'メニューのがメインフォームに移動しまうため
        LstSMN.Focus()
    End Sub

End Class
