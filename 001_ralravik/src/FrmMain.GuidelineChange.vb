' Reconfigures the main form for the selected guideline code and handles a few form events.
' DenChange reads DN_G and the end of DN_P and relabels the folder tree root. It then resets the
' 工事完成 and 土木設計 tab controls to a base layout and applies version checks in a fixed order, where
' later blocks overwrite earlier ones, before calling ShisetsuChange. The text-layout menu and the
' three photo-date labels each open a modal dialog, then redraw through changeTagC using shared
' form state such as Btn_No, Page and PageLayout. GetFolderSize totals the bytes under a folder
' recursively.
Imports System.Runtime.InteropServices
Imports System.IO
Imports iTextSharp.text.pdf  'PDFライブラリの導入
Imports iTextSharp.text
Imports System.Web



Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '電子納品の仕様書バージョンの変更
    Private Sub DenChange()
        ' Each known DN_G code maps to the spec name shown in the tree root. Any other code,
        ' including an empty one, falls to the Else branch and shows 土木設計業務(機)H18.3, so spec is
        ' never left unset.
        Dim spec As String

        If DN_G = "工事完成R2.3" Then
            spec = "工事完成図書R2.3"
        ElseIf DN_G = "工事完成31.3" Then
            spec = "工事完成図書H31.3"
        ElseIf DN_G = "土木設計R2.3" Then
            spec = "土木設計業務R2.3"
        ElseIf DN_G = "土木設計31.3" Then
            spec = "土木設計業務H31.3"

        ElseIf DN_G = "工事完成31.3電" Then
            spec = "工事完成図書(電)H31.3"
        ElseIf DN_G = "土木設計31.3電" Then
            spec = "土木設計業務(電)H31.3"
        ElseIf DN_G = "工事完成31.3機" Then
            spec = "工事完成図書(機)H31.3"
        ElseIf DN_G = "土木設計31.3機" Then
            spec = "土木設計業務(機)H31.3"

        ElseIf DN_G = "工事完成28.3" Then
            spec = "工事完成図書H28.3"
        ElseIf DN_G = "土木設計28.3" Then
            spec = "土木設計業務H28.3"

        ElseIf DN_G = "工事完成28.3電" Then
            spec = "工事完成図書(電)H28.3"
        ElseIf DN_G = "土木設計28.3電" Then
            spec = "土木設計業務(電)H28.3"
        ElseIf DN_G = "工事完成28.3機" Then
            spec = "工事完成図書(機)H28.3"
        ElseIf DN_G = "土木設計28.3機" Then
            spec = "土木設計業務(機)H28.3"

        ElseIf DN_G = "工事完成22.9" Then
            spec = "工事完成図書H22.9"
        ElseIf DN_G = "工事完成20.5" Then
            spec = "工事完成図書H20.5"
        ElseIf DN_G = "工事完成22.9電" Then
            spec = "工事完成図書(電)H22.9"
        ElseIf DN_G = "工事完成16.6電" Then
            spec = "工事完成図書(電)H16.6"
        ElseIf DN_G = "工事完成18.3機" Then
            spec = "工事完成図書(機)H18.3"
        ElseIf DN_G = "工事完成24.12機" Then
            spec = "工事完成図書(機)H24.12"

        ElseIf DN_G = "土木設計20.5" Then
            spec = "土木設計業務H20.5"
        ElseIf DN_G = "土木設計22.9電" Then
            spec = "土木設計業務(電)H22.9"
        ElseIf DN_G = "土木設計16.6電" Then
            spec = "土木設計業務(電)H16.6"
        ElseIf DN_G = "土木設計24.12機" Then
            spec = "土木設計業務(機)H24.12"

        ElseIf DN_G = "工事完成R4.3" Then
            spec = "工事完成図書R4.3"
        ElseIf DN_G = "土木設計R4.3" Then
            spec = "土木設計業務R4.3"
        ElseIf DN_G = "工事完成R4.3電" Then
            spec = "工事完成図書(電)R4.3"
        ElseIf DN_G = "工事完成R4.3機" Then
            spec = "工事完成図書(機)R4.3"
        ElseIf DN_G = "工事完成R5.3" Then
            spec = "工事完成図書R5.3"
        ElseIf DN_G = "土木設計R5.3" Then
            spec = "土木設計業務R5.3"
        ElseIf DN_G = "工事完成R5.3電" Then
            spec = "工事完成図書(電)R5.3"
        ElseIf DN_G = "工事完成R5.3機" Then
            spec = "工事完成図書(機)R5.3"
        ElseIf DN_G = "土木設計R5.3電" Then
            spec = "土木設計業務(電)R5.3"
        ElseIf DN_G = "土木設計R5.3機" Then
            spec = "土木設計業務(機)R5.3"

        Else '初期設定
            spec = "土木設計業務(機)H18.3"
        End If

        ' Takes the last four characters of DN_P and adds a space, putting an H in front unless
        ' they already start with R. A DN_P ending in R5.3 gives デジタル写真管理R5.3 followed by a space,
        ' and one ending in 31.3 gives デジタル写真管理H31.3 followed by a space. A DN_P shorter than four
        ' characters is used whole. The tree must already have a root node for Nodes(0).
        Dim shiyou As String = Strings.Right(DN_P, 4) + " "
        If Strings.Left(shiyou, 1) = "R" Then
            tv_Folder.Nodes(0).Text = spec + "/デジタル写真管理" + shiyou
        Else
            tv_Folder.Nodes(0).Text = spec + "/デジタル写真管理H" + shiyou

        End If

        '新レイアウトコントロールのレイアウト変更
        L_K1.Visible = True
        ' From here to the first version check, every control is put back into one base state. The
        ' checks below then only change what differs from that base, and settings from an earlier
        ' call with another code are not carried over.
        L_K2.Visible = True
        cmbVerNo.Visible = True '施工実績システム 区間コード

        txt_SekouYEN.Visible = False

        L_K3.Visible = True
        L_K4.Visible = True
        txtKouTNo.Visible = True

        L_K3.Location = New System.Drawing.Point(210, 100)
        L_K4.Location = New System.Drawing.Point(210, 112)
        txtKouTNo.Location = New System.Drawing.Point(307, 103)

        L_K3.Text = "工事実績システム"

        txtKouTNo.MaxLength = 11

        L_K1.Text = "工事実績システム"
        cmbVerNo.MaxLength = 12
        tpK3.Text = "施設/発注者/請負者情報"
        G_K1.Text = "請負者情報"
        L_K5.Text = "請負者コード"
        L_K6.Text = "請負者名"
        btnHC.Location = New System.Drawing.Point(204, 26)
        txtHNo.Size = New System.Drawing.Point(97, 20)
        txtHNo.MaxLength = 8
        txtHNo.TextAlign = HorizontalAlignment.Center

        '二十年度 工事完成の施設情報有無の初期状態
        gbShisetsu.Visible = True

        gbShisetsu.Location = New System.Drawing.Point(12, 13)
        gbHatsu.Location = New System.Drawing.Point(12, 75)
        gbHatsu.Width = 537
        gbHatsu.Height = 142

        ' The owner-contact row is hidden in the base layout and is shown again only by the
        ' 工事完成R4.3 and R5.3 block further down.
        txtHtanlbl.Visible = False
        txtHtan.Visible = False


        G_K1.Location = New System.Drawing.Point(12, 223)
        L_Yobi.Location = New System.Drawing.Point(24, 354)
        txtYobi.Location = New System.Drawing.Point(113, 330)

        L_K7.Text = "施設名称"
        cbDF.Visible = False
        txtShisetsu.Visible = True
        txtKounai.MaxLength = 127


        'アイコンと施設分類
        If DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then
            ' Only the three 工事完成R5.3 codes show the icon and BIM/CIM pickers. The 土木設計 block
            ' below does the same for its R5.3 codes and moves the summary field up 16 pixels (161
            ' to 145) to make room for them.
            L_ICON.Visible = True
            cmbICON.Visible = True
            L_BIMCIM.Visible = True
            cmbBIMCIM.Visible = True
        Else
            L_ICON.Visible = False
            cmbICON.Visible = False
            L_BIMCIM.Visible = False
            cmbBIMCIM.Visible = False
        End If
        'アイコンと施設分類
        If DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            L_ICON_G.Visible = True
            cmbICON_G.Visible = True
            L_BIMCIM_G.Visible = True
            cmbBIMCIM_G.Visible = True

            L_Gaiyo.Location = New System.Drawing.Point(14, 145)
            txtGaiyo.Location = New System.Drawing.Point(101, 141)
        Else
            L_ICON_G.Visible = False
            cmbICON_G.Visible = False
            L_BIMCIM_G.Visible = False
            cmbBIMCIM_G.Visible = False

            L_Gaiyo.Location = New System.Drawing.Point(14, 161)
            txtGaiyo.Location = New System.Drawing.Point(101, 157)
        End If


        '二十年度  工事完成の工事実績システム情報有無、施設名称の初期状態
        If DN_G = "工事完成22.9" Or DN_G = "工事完成22.9電" Or DN_G = "工事完成28.3" _
            Or DN_G = "工事完成28.3電" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3電" _
            Or DN_G = "工事完成R2.3" Or DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" _
            Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Then

            ' For these codes the L_K1/cmbVerNo row is hidden and the L_K3/txtKouTNo row slides
            ' left into its place. The contractor labels also change to 受注者 wording. 工事完成R4.3機 and
            ' R5.3機 are not in this list and get the same wording from the 機 block further down.
            L_K1.Visible = False
            L_K2.Visible = False
            cmbVerNo.Visible = False

            L_K3.Location = New System.Drawing.Point(22, 100)
            L_K4.Location = New System.Drawing.Point(22, 112)
            txtKouTNo.Location = New System.Drawing.Point(111, 103)
            tpK3.Text = "施設/発注者/受注者情報"
            G_K1.Text = "受注者情報"
            L_K5.Text = "受注者コード"
            L_K6.Text = "受注者名"

            ' Only 工事完成22.9 widens txtHNo into a 127-character left-aligned field. The other codes
            ' keep the centred 8-character box and cut any longer existing text straight away.
            If DN_G = "工事完成22.9" Then
                btnHC.Location = New System.Drawing.Point(406, 26)
                txtHNo.Size = New System.Drawing.Point(299, 20)
                txtHNo.MaxLength = 127
                txtHNo.TextAlign = HorizontalAlignment.Left
            Else
                btnHC.Location = New System.Drawing.Point(204, 26)
                txtHNo.Size = New System.Drawing.Point(97, 20)
                txtHNo.Text = Strings.Left(txtHNo.Text, 8)
                txtHNo.MaxLength = 8
                txtHNo.TextAlign = HorizontalAlignment.Center
            End If

        End If

        ' 工事完成16.6電 hides the whole L_K3/txtKouTNo row.
        If DN_G = "工事完成16.6電" Then
            L_K3.Visible = False
            L_K4.Visible = False
            txtKouTNo.Visible = False
        End If

        If DN_G = "工事完成18.3機" Then

            ' 工事完成18.3機 reuses the L_K3 row as an amount field with a 16-character limit. It also
            ' swaps the facility-name box for the cbDF picker.
            L_K3.Text = "施工金額"
            L_K3.Location = New System.Drawing.Point(248, 107)

            L_K4.Visible = False
            txtKouTNo.MaxLength = 16

            L_K7.Text = "台帳フォルダ"
            cbDF.Visible = True
            txtShisetsu.Visible = False
            cmbVerNo.MaxLength = 12

        End If

        ' The later 機 codes show txt_SekouYEN in place of cmbVerNo, hide the facility group and
        ' move the owner and contractor groups up. This block runs after the base layout, so its
        ' 127-character txtHNo limit replaces the base limit of 8.
        If DN_G = "工事完成24.12機" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成R4.3機" Or DN_G = "工事完成R5.3機" Then

            L_K1.Text = "施工金額"
            L_K1.Location = New System.Drawing.Point(22, 107)
            L_K2.Visible = False
            txtKouTNo.MaxLength = 11

            L_K2.Text = "登録番号"
            cmbVerNo.Visible = False
            txt_SekouYEN.Visible = True

            gbShisetsu.Visible = False
            gbHatsu.Location = New System.Drawing.Point(12, 13)
            G_K1.Location = New System.Drawing.Point(12, 161)

            L_Yobi.Location = New System.Drawing.Point(24, 292)
            txtYobi.Location = New System.Drawing.Point(113, 268)

            txtHNo.MaxLength = 127
            txtHNo.TextAlign = HorizontalAlignment.Left
            tpK3.Text = "発注者/受注者情報"
            G_K1.Text = "受注者情報"
            L_K5.Text = "受注者コード"
            L_K6.Text = "受注者名"
        End If

        ' MaxLength does not cut text that is already in the box or set from code, so both boxes
        ' are cut to the limit that this version ends up with.
        txtKouTNo.Text = Strings.Left(txtKouTNo.Text, txtKouTNo.MaxLength)
        ' For example, switching from 工事完成22.9 to 土木設計R2.3 cuts a 20-character txtHNo to its first
        ' 8 characters, because 土木設計 codes keep the base limit of 8.
        txtHNo.Text = Strings.Left(txtHNo.Text, txtHNo.MaxLength)

        'テンプレート28　３１　土木設計
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then
            ' Only the 土木設計28.3 codes set this index; every other code leaves cmbVerNo1 as it was.
            ' The combo needs at least four items, or the assignment throws.
            cmbVerNo1.SelectedIndex = 3
        End If

        '二十年度 工事完成の工事実績タグのｖ.3の初期状態
        tabKoukan20_5.TabPages.Remove(tpK4)

        ' tpK4 is always removed first and put back at position 2 only for these codes, so
        ' repeated calls never add it twice and other codes end without it. Insert(2) needs at
        ' least two pages left after the removal. This block runs after the 機 block, so it also
        ' applies to the 31.3 and later 機 codes.
        If DN_G = "工事完成31.3" Or DN_G = "工事完成R2.3" Or DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" Or DN_G = "工事完成R4.3機" _
            Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then
            txtKounai.MaxLength = 500
            tpK3.Text = "発注者/受注者情報"

            gbShisetsu.Visible = False
            gbHatsu.Location = New System.Drawing.Point(12, 13)

            G_K1.Location = New System.Drawing.Point(12, 161)
            L_Yobi.Location = New System.Drawing.Point(24, 292)
            txtYobi.Location = New System.Drawing.Point(113, 268)

            tabKoukan20_5.TabPages.Insert(2, tpK4)

        End If

        '10行の発注、施設、調書番号、調書名
        If DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" Or DN_G = "工事完成R4.3機" _
            Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then

            ' The taller owner group (142 to 168) makes room for the txtHtan row. This pushes the
            ' contractor group and the 予備 row 26 pixels below where the previous block put them:
            ' 161 to 187, 292 to 318 and 268 to 294.
            gbHatsu.Location = New System.Drawing.Point(12, 13) '発注者情報
            G_K1.Location = New System.Drawing.Point(12, 187) '受注者情報
            L_Yobi.Location = New System.Drawing.Point(24, 318)
            txtYobi.Location = New System.Drawing.Point(113, 294)

            gbHatsu.Width = 537
            gbHatsu.Height = 168 '12行

            txtHtanlbl.Visible = True
            txtHtan.Visible = True


        End If

        '施設/発注者/受注者情報の有無
        ShisetsuChange()

        '二十年度 管理用のテキスト図形のフタバにおける設定
        tabDoboku20_5.TabPages.Remove(tpG4)
        ' The 土木設計 tab uses the same remove-then-insert pattern for tpG4, starting from a base
        ' layout with the facility group shown and the owner group at y 68.
        txtGaiyo.MaxLength = 127
        tpG3.Text = "施設/発注者/受注者/業務情報"

        gbShisetsuG.Visible = True

        gbHatsuG.Location = New System.Drawing.Point(11, 68) '20181225
        gbHatsuG.Size = New System.Drawing.Point(537, 72)
        gbJuchu.Location = New System.Drawing.Point(11, 148)
        gbGyoumu.Location = New System.Drawing.Point(11, 231)

        L_YobiG.Location = New System.Drawing.Point(29, 459)
        txtYobi1.Location = New System.Drawing.Point(112, 440)

        L_Tanto.Visible = False
        txtTanto.Visible = False


        ' These three codes hide the facility group and move the owner, contractor and work groups
        ' and the 予備 row up 57 pixels: 68 to 11, 148 to 91, 231 to 174 and 459 to 402.
        If DN_G = "土木設計31.3" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計R4.3" Then
            txtGaiyo.MaxLength = 500
            tpG3.Text = "発注者/受注者/業務情報"

            gbShisetsuG.Visible = False

            gbHatsuG.Location = New System.Drawing.Point(11, 11) '20181225
            gbJuchu.Location = New System.Drawing.Point(11, 91)
            gbGyoumu.Location = New System.Drawing.Point(11, 174)

            L_YobiG.Location = New System.Drawing.Point(29, 402)
            txtYobi1.Location = New System.Drawing.Point(112, 383)

            tabDoboku20_5.TabPages.Insert(2, tpG4)

        ElseIf DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            ' The R5.3 codes grow gbHatsuG from 72 to 99 pixels high to fit the txtTanto row.
            ' gbJuchu and gbGyoumu therefore sit 29 pixels lower than in the branch above (91 to
            ' 120, 174 to 203), while the 予備 row keeps its base position.
            txtGaiyo.MaxLength = 500
            tpG3.Text = "発注者/受注者/業務情報"

            gbShisetsuG.Visible = False

            gbHatsuG.Location = New System.Drawing.Point(11, 11) '20181225
            gbHatsuG.Size = New System.Drawing.Point(537, 99)
            gbJuchu.Location = New System.Drawing.Point(11, 120)
            gbGyoumu.Location = New System.Drawing.Point(11, 203)

            L_Tanto.Visible = True
            txtTanto.Visible = True

            tabDoboku20_5.TabPages.Insert(2, tpG4)
        End If

    End Sub

    'テキストラベルの編集場所呼び出し
    Private Sub Mnu_TextC_Click(sender As Object, e As EventArgs) Handles Mnu_TextC.Click, TolTextLay.Click
        Dim i As Short
        ' The same handler serves the menu item and the toolbar button. The dialog is modal, so
        ' LayoutChange and the redraw below run only after it closes.
        TabMain.Focus()
        Dim F As New FrmTxtLayC
        F.ShowDialog()

        LayoutChange()

        ' Entries 5 to 7 of all six arrays are hidden first, so they start hidden whatever layout
        ' the page had before.
        For i = 5 To 7
            Line1(i).Visible = False
            Line2(i).Visible = False
            Line3(i).Visible = False
            RTxtLabel1(i).Visible = False
            RTxtLabel2(i).Visible = False
            RTxtLabel3(i).Visible = False
        Next

        ' A PageLayout value outside 0 to 3 matches no case and no TextLayout routine runs. Screen
        ' is still hidden and changeTagC still runs in that case.
        Select Case PageLayout(Page)
            Case 0 'レイアウト1の施工状況の表示
                TextLayout1()

            Case 1 'レイアウト2の施工状況の表示
                TextLayout2()

            Case 2 'レイアウト3の施工状況の表示
                TextLayout3()

            Case 3 'レイアウト4の施工状況の表示
                TextLayout4()
        End Select

        Screen.Visible = False

        changeTagC()

    End Sub

    'PhotoDateのクリックイベント
    Private Sub lblPhotoDate1_Click(sender As Object, e As EventArgs) Handles lblPhotoDate1.Click
        ' Btn_No holds this label's index (0 for the first, 1 and 2 for the others) while the date
        ' dialog is open. The tags and the page are refreshed only after the dialog closes.
        Btn_No = 0
        Dim FrmPDset2 As New FrmDateSet
        FrmPDset2.ShowDialog()
        changeTagC()
        PageReflesh()
    End Sub

    Private Sub lblPhotoDate2_Click(sender As Object, e As EventArgs) Handles lblPhotoDate2.Click
        Btn_No = 1
        Dim FrmPDset2 As New FrmDateSet
        FrmPDset2.ShowDialog()
        changeTagC()
        PageReflesh()
    End Sub

    Private Sub lblPhotoDate3_Click(sender As Object, e As EventArgs) Handles lblPhotoDate3.Click
        Btn_No = 2
        Dim FrmPDset2 As New FrmDateSet
        FrmPDset2.ShowDialog()
        changeTagC()
        PageReflesh()
    End Sub

    ''' <summary>
    ''' Adds up file lengths in FolderName and in every subfolder beneath it by recursion. For
    ''' example, a folder with files of 100 and 200 bytes and one subfolder holding 50 bytes returns
    ''' 350.
    ''' </summary>
    Private Function GetFolderSize(ByVal FolderName As String) As Long
        Dim di As New System.IO.DirectoryInfo(FolderName)

        Dim fi As System.IO.FileInfo
        Dim di2 As System.IO.DirectoryInfo
        Dim nGetFolderSize As Long

        Try

            'ファイルのサイズを合計する
            For Each fi In di.GetFiles()
                nGetFolderSize += fi.Length
            Next
            'サブフォルダのサイズを合計する（再帰）
            For Each di2 In di.GetDirectories()
                ' Each recursive call has its own Try. A subfolder that throws
                ' UnauthorizedAccessException returns what it had summed before the error, and the
                ' parent carries on with the next subfolder.
                nGetFolderSize += GetFolderSize(di2.FullName)
            Next
        Catch ex As UnauthorizedAccessException
            ' 無視する
        End Try
        ' An access error in this folder itself ends both loops and returns the sum so far. Other
        ' exceptions, such as DirectoryNotFoundException for a missing folder, reach the caller.
        Return nGetFolderSize
    End Function


End Class
