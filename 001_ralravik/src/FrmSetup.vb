Partial Public Class FrmSetup
    Inherits System.Windows.Forms.Form

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        ' Assigning Text raises TextChanged again, but the second pass is already within the cap,
        ' so it stops there. The same holds for every length cap below.
        If Len(txtTitle.Text) > 8 Then txtTitle.Text = Microsoft.VisualBasic.Left(txtTitle.Text, 8)
    End Sub
    ''' <summary>
    ''' Each cap handler from here on follows the txtTitle pattern. Caps are 5 for txtKouNo and the
    ''' other name boxes, 2 for txtNendo and txtNengou, and 1 for txtKou, txtDai and txtGou.
    ''' FrmSetup_Load fills these boxes from stored values, so a longer stored value is cut on load,
    ''' and BtnOK_Click then saves the cut text.
    ''' </summary>
    Private Sub txtKouNo_TextChanged(sender As Object, e As EventArgs) Handles txtKouNo.TextChanged
        If Len(txtKouNo.Text) > 5 Then txtKouNo.Text = Microsoft.VisualBasic.Left(txtKouNo.Text, 5)
    End Sub
    Private Sub txtNendo_TextChanged(sender As Object, e As EventArgs) Handles txtNendo.TextChanged
        ' Left keeps the leading characters. For example, pasting four characters here leaves only
        ' the first two.
        If Len(txtNendo.Text) > 2 Then txtNendo.Text = Microsoft.VisualBasic.Left(txtNendo.Text, 2)
    End Sub
    Private Sub txtKou_TextChanged(sender As Object, e As EventArgs) Handles txtKou.TextChanged
        ' With a cap of 1, a character typed in front of the existing one is kept and the old one
        ' is dropped, while a character typed after it is dropped.
        If Len(txtKou.Text) > 1 Then txtKou.Text = Microsoft.VisualBasic.Left(txtKou.Text, 1)
    End Sub
    Private Sub txtDai_TextChanged(sender As Object, e As EventArgs) Handles txtDai.TextChanged
        If Len(txtDai.Text) > 1 Then txtDai.Text = Microsoft.VisualBasic.Left(txtDai.Text, 1)
    End Sub
    Private Sub txtGou_TextChanged(sender As Object, e As EventArgs) Handles txtGou.TextChanged
        If Len(txtGou.Text) > 1 Then txtGou.Text = Microsoft.VisualBasic.Left(txtGou.Text, 1)
    End Sub
    Private Sub txtKouName_TextChanged(sender As Object, e As EventArgs) Handles txtKouName.TextChanged
        If Len(txtKouName.Text) > 5 Then txtKouName.Text = Microsoft.VisualBasic.Left(txtKouName.Text, 5)
    End Sub
    Private Sub txtKouKasyo_TextChanged(sender As Object, e As EventArgs) Handles txtKouKasyo.TextChanged
        If Len(txtKouKasyo.Text) > 5 Then txtKouKasyo.Text = Microsoft.VisualBasic.Left(txtKouKasyo.Text, 5)
    End Sub
    Private Sub txtKouAdd_TextChanged(sender As Object, e As EventArgs) Handles txtKouAdd.TextChanged
        If Len(txtKouAdd.Text) > 5 Then txtKouAdd.Text = Microsoft.VisualBasic.Left(txtKouAdd.Text, 5)
    End Sub
    Private Sub txtKouki_TextChanged(sender As Object, e As EventArgs) Handles txtKouki.TextChanged
        If Len(txtKouki.Text) > 5 Then txtKouki.Text = Microsoft.VisualBasic.Left(txtKouki.Text, 5)
    End Sub

    Private Sub txtChaku_TextChanged(sender As Object, e As EventArgs) Handles txtChaku.TextChanged
        If Len(txtChaku.Text) > 5 Then txtChaku.Text = Microsoft.VisualBasic.Left(txtChaku.Text, 5)
    End Sub

    Private Sub txtShun_TextChanged(sender As Object, e As EventArgs) Handles txtShun.TextChanged
        If Len(txtShun.Text) > 5 Then txtShun.Text = Microsoft.VisualBasic.Left(txtShun.Text, 5)
    End Sub

    Private Sub txtSekou_TextChanged(sender As Object, e As EventArgs) Handles txtSekou.TextChanged
        If Len(txtSekou.Text) > 5 Then txtSekou.Text = Microsoft.VisualBasic.Left(txtSekou.Text, 5)

    End Sub

    Private Sub txtNengou_TextChanged(sender As Object, e As EventArgs) Handles txtNengou.TextChanged
        If Len(txtNengou.Text) > 2 Then txtNengou.Text = Microsoft.VisualBasic.Left(txtNengou.Text, 2)
    End Sub


    Private Sub cmbP_L_TextChanged(sender As Object, e As EventArgs) Handles cmbP_L.TextChanged
        ' An empty or non-numeric box becomes 1, not 0. Any out-of-range value is clamped to
        ' 0..4. Each assignment re-enters this handler once and then settles.
        If IsNumeric(cmbP_L.Text) = False Then cmbP_L.Text = 1
        ' Both comparisons convert the text to a number at run time, and they depend on the line
        ' above having already made the text numeric. A fraction such as 2.5 passes unchanged and
        ' is rounded later by CShort in BtnOK_Click.
        If cmbP_L.Text < 0 Then cmbP_L.Text = 0
        If cmbP_L.Text > 4 Then cmbP_L.Text = 4
    End Sub

    Private Sub cmbT_L_TextChanged(sender As Object, e As EventArgs) Handles cmbT_L.TextChanged
        ' Same rules as cmbP_L: typing 9 gives 4, -3 gives 0, and non-numeric text such as x gives
        ' 1.
        If IsNumeric(cmbT_L.Text) = False Then cmbT_L.Text = 1
        If cmbT_L.Text < 0 Then cmbT_L.Text = 0
        If cmbT_L.Text > 4 Then cmbT_L.Text = 4
    End Sub


    Private Sub txtStartPage_TextChanged(sender As Object, e As EventArgs) Handles txtStartPage.TextChanged
        ' Empty or non-numeric text resets to 1, and so does any value of 0 or below. The start
        ' page is therefore always a positive number, though fractions such as 2.5 are kept.
        If txtStartPage.Text = "" Then txtStartPage.Text = 1
        If IsNumeric(txtStartPage.Text) = False Then txtStartPage.Text = 1
        If IsNumeric(txtStartPage.Text) And txtStartPage.Text <= 0 Then txtStartPage.Text = 1

    End Sub

    ''' <summary>
    ''' Clicking the picture selects the matching paper-size option.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Checking RdbA4 unchecks rdbA3, which raises rdbA3_CheckedChanged and unlocks GroupBox19.
        RdbA4.Checked = True
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' This raises rdbA3_CheckedChanged, so clicking the A3 picture also forces rdbRyomenN and
        ' locks GroupBox19.
        rdbA3.Checked = True
    End Sub

    Private Sub rdbA3_CheckedChanged(sender As Object, e As EventArgs) Handles rdbA3.CheckedChanged
        ' A3 forces the rdbRyomenN choice and then locks GroupBox19. Setting the choice before
        ' disabling the group means the locked group never holds another option. Leaving A3
        ' unlocks the group but keeps rdbRyomenN selected.
        If rdbA3.Checked = True Then
            rdbRyomenN.Checked = True
            GroupBox19.Enabled = False

        Else
            GroupBox19.Enabled = True

        End If
    End Sub
    Private Sub rdbHA3_CheckedChanged(sender As Object, e As EventArgs) Handles rdbHA3.CheckedChanged

        ' GroupBox8 is usable only while rdbHA3 is checked.
        If rdbHA3.Checked = True Then
            GroupBox8.Enabled = True
        Else
            GroupBox8.Enabled = False

        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        MsgBox("専用ファイルへの関連付けを行います。")
        Try
            ' DEMO chooses which helper runs. Both names are built from the startup folder plus
            ' the assembly name, with a different suffix.
            If DEMO = True Then
                'インターナル用
                Dim p As System.Diagnostics.Process
                ' The name is built from the assembly name passed through
                ' GetFileNameWithoutExtension, which drops the text after a final dot. For
                ' example, an assembly named My.App gives My followed by the suffix.
                p = System.Diagnostics.Process.Start(Application.StartupPath & "\" & System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name) & "（体験版）関連付け.exe")
                ' The settings screen blocks until the helper exits.
                p.WaitForExit()
                ' The process handle is released only after the helper has ended, and its exit
                ' code is never read.
                p.Close()
                p.Dispose()


            Else
                'インターナル用
                Dim p As System.Diagnostics.Process
                p = System.Diagnostics.Process.Start(Application.StartupPath & "\" & System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name) & "関連付け.exe")
                p.WaitForExit()
                p.Close()
                p.Dispose()
            End If
        Catch ex As Exception
            ' Any exception here ends up as this message, including a missing helper or a launch
            ' that is refused.
            MsgBox("関連付けはキャンセルされました。")

        End Try

    End Sub

    ''' <summary>
    ''' 開いた時に現在の設定(MdlMain の D_* など)を各コントロールへ表示する。
    ''' </summary>
    Private Sub FrmSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Short

        '<<基本>>
        txtD_path.Text = D_Path
        txtD_CoName.Text = D_CoName
        ' Stored values 2, 3 and 4 select their own buttons, and any other value selects rdbP_J.
        ' Because BtnOK_Click writes 1 for rdbP_J, a stored 0 or 7 becomes 1 once the user presses
        ' OK.
        Select Case D_PhotoStyle
            Case 2 : rdbP_T.Checked = True
            Case 3 : rdbP_H.Checked = True
            Case 4 : rdbP_I.Checked = True
            Case Else : rdbP_J.Checked = True
        End Select
        ' Assigning Text runs cmbP_L_TextChanged, so a stored 6 is shown, and later saved, as 4.
        cmbP_L.Text = D_PhotoLine
        Select Case D_TextStyle
            Case 2 : rdbT_T.Checked = True
            Case 3 : rdbT_H.Checked = True
            Case 4 : rdbT_I.Checked = True
            Case Else : rdbT_J.Checked = True
        End Select
        cmbT_L.Text = D_TextLine
        ' 複製は FrmSaveType と同じく 1 + D_SaveOPT で表す
        If D_SaveType = 2 Then
            ' Index 2 stands for D_SaveType 2 whatever D_SaveOPT holds. Index 3 stands for any
            ' type other than 1 or 2, which BtnOK_Click saves back as 0.
            cmbSaveType.SelectedIndex = 2
        ElseIf D_SaveType = 1 And D_SaveOPT = True Then
            cmbSaveType.SelectedIndex = 1
        ElseIf D_SaveType = 1 Then
            cmbSaveType.SelectedIndex = 0
        Else
            cmbSaveType.SelectedIndex = 3
        End If
        If D_FileName = True Then rdbNameYes.Checked = True Else rdbNameNo.Checked = True

        '<<表紙ページ>>
        txtTitle.Text = D_Title
        ' Each assignment goes through that box's length cap.
        txtKouNo.Text = D_KouNo
        txtNendo.Text = D_Nendo
        txtKou.Text = D_Kou
        txtDai.Text = D_Dai
        txtGou.Text = D_Gou
        txtKouName.Text = D_KouName
        txtKouKasyo.Text = D_KouKasyo
        txtKouAdd.Text = D_KouAdd
        txtKouki.Text = D_Kouki
        txtChaku.Text = D_Chaku
        txtShun.Text = D_Shun
        txtSekou.Text = D_Sekou
        txtNengou.Text = D_Nengo
        ' The same pattern as the photo style: 1 and 2 select their buttons, and anything else
        ' selects rdbTojiC1, which BtnOK_Click stores as 0.
        Select Case D_TojiSC
            Case 1 : rdbTojiC2.Checked = True
            Case 2 : rdbTojiC3.Checked = True
            Case Else : rdbTojiC1.Checked = True
        End Select
        ' Only the exact string A3 selects the A3 option, and any other stored text falls to A4.
        If D_PrintSizeC = "A3" Then rdbHA3.Checked = True Else rdbHA4.Checked = True
        If D_HojoLine = 2 Then rdbHojoY.Checked = True Else rdbHojoN.Checked = True
        If D_CoverP = 1 Then rdbC_R.Checked = True Else rdbC_L.Checked = True

        '<<写真ページ>>
        Select Case D_TojiSM
            Case 1 : rdbTojiM2.Checked = True
            Case 2 : rdbTojiM3.Checked = True
            Case Else : rdbTojiM1.Checked = True
        End Select
        rdbDateP.Checked = D_DateP
        rdbDateH.Checked = D_DateH
        If Ryomen = True Then rdbRyomenY.Checked = True Else rdbRyomenN.Checked = True
        ' PrintImgQ 1 and 3 select the low and high buttons, and every other value selects
        ' RdbImgM, which is saved back as 2.
        Select Case PrintImgQ
            Case 1 : RdbImgL.Checked = True
            Case 3 : RdbImgH.Checked = True
            Case Else : RdbImgM.Checked = True
        End Select
        If D_PagePrint = True Then RdbPrintYes.Checked = True Else RdbPrintNo.Checked = True
        ' The start-page handler runs here, so a stored 0 or a negative value is shown as 1.
        txtStartPage.Text = D_CountStart
        If D_Blank = True Then rdbYohakuYes.Checked = True Else rdbYohakuNo.Checked = True
        txtYohaku.Text = D_Yohaku
        ' A3 は両面印刷を「しない」にするので、両面印刷の後に設定する
        If D_PrintSize = "A3" Then rdbA3.Checked = True Else RdbA4.Checked = True

        '<<フォント>>
        Dim Fonts As New System.Drawing.Text.InstalledFontCollection
        For Each FontFamily In Fonts.Families
            If FontFamily.IsStyleAvailable(FontStyle.Regular) Then
                ComboBox1.Items.Add(FontFamily.Name)
                ComboBox2.Items.Add(FontFamily.Name)
                ComboBox3.Items.Add(FontFamily.Name)
                ComboBox4.Items.Add(FontFamily.Name)
            End If
        Next
        ' The lists are filled before the stored names are assigned to Text.
        ComboBox3.Text = D_TitleF
        ComboBox4.Text = D_TextF
        ComboBox1.Text = D_CoverF
        ComboBox2.Text = D_CoverText
        Select Case D_TitleK
            Case 2 : rdbS_K2.Checked = True
            Case 3 : rdbS_K3.Checked = True
            Case 4 : rdbS_K4.Checked = True
            Case Else : rdbS_K1.Checked = True
        End Select

        '<<PDF用フォント>>  1 = 明朝
        If D_PDF_TitleF = 1 Then rdbPDF_MNM.Checked = True Else rdbPDF_MNG.Checked = True
        If D_PDF_TextF = 1 Then rdbPDF_MTM.Checked = True Else rdbPDF_MTG.Checked = True
        If D_PDF_CoverF = 1 Then rdbPDF_HKM.Checked = True Else rdbPDF_HKG.Checked = True
        If D_PDF_CoverText = 1 Then rdbPDF_HTM.Checked = True Else rdbPDF_HTG.Checked = True

        '<<テキスト・単語>>
        txtWord1.Text = D_Text1
        txtWord2.Text = D_Text2
        ' Controls.Find searches nested containers, and (0) takes the first match. This loop
        ' therefore needs controls named txtTan1 through txtTan24 to exist and D_SText to hold at
        ' least 24 entries, or it throws.
        For i = 0 To 23
            Me.Controls.Find("txtTan" & (i + 1), True)(0).Text = D_SText(i)
        Next i
    End Sub

    ''' <summary>
    ''' 画面の値を各設定へ戻し、setup.ini に保存する。
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Dim i As Short

        '<<基本>>
        D_Path = txtD_path.Text
        D_CoName = txtD_CoName.Text
        If rdbP_T.Checked = True Then
            D_PhotoStyle = 2
        ElseIf rdbP_H.Checked = True Then
            D_PhotoStyle = 3
        ElseIf rdbP_I.Checked = True Then
            D_PhotoStyle = 4
        Else
            D_PhotoStyle = 1
        End If
        ' The cmbP_L handler keeps this text numeric and within 0..4. CShort rounds halves to
        ' even, so 2.5 is saved as 2 and 3.5 as 4.
        D_PhotoLine = CShort(cmbP_L.Text)
        If rdbT_T.Checked = True Then
            D_TextStyle = 2
        ElseIf rdbT_H.Checked = True Then
            D_TextStyle = 3
        ElseIf rdbT_I.Checked = True Then
            D_TextStyle = 4
        Else
            D_TextStyle = 1
        End If
        D_TextLine = CShort(cmbT_L.Text)
        ' A SelectedIndex of -1, meaning nothing is selected, falls to Case Else and stores 0.
        Select Case cmbSaveType.SelectedIndex
            Case 0
                D_SaveType = 1
                D_SaveOPT = False
            Case 1
                D_SaveType = 1
                D_SaveOPT = True
            ' D_SaveOPT keeps whatever value it had before, because only the type is written here.
            Case 2
                D_SaveType = 2
            Case Else
                D_SaveType = 0
        End Select
        D_FileName = rdbNameYes.Checked

        '<<表紙ページ>>
        D_Title = txtTitle.Text
        ' The values read here are already within their length caps, since the TextChanged
        ' handlers cut them while the user typed.
        D_KouNo = txtKouNo.Text
        D_Nendo = txtNendo.Text
        D_Kou = txtKou.Text
        D_Dai = txtDai.Text
        D_Gou = txtGou.Text
        D_KouName = txtKouName.Text
        D_KouKasyo = txtKouKasyo.Text
        D_KouAdd = txtKouAdd.Text
        D_Kouki = txtKouki.Text
        D_Chaku = txtChaku.Text
        D_Shun = txtShun.Text
        D_Sekou = txtSekou.Text
        D_Nengo = txtNengou.Text
        If rdbTojiC2.Checked = True Then
            D_TojiSC = 1
        ElseIf rdbTojiC3.Checked = True Then
            D_TojiSC = 2
        Else
            D_TojiSC = 0
        End If
        ' The cover size is read from rdbHA3, separately from the photo-page size saved from
        ' rdbA3.
        If rdbHA3.Checked = True Then D_PrintSizeC = "A3" Else D_PrintSizeC = "A4"
        If rdbHojoY.Checked = True Then D_HojoLine = 2 Else D_HojoLine = 1
        If rdbC_R.Checked = True Then D_CoverP = 1 Else D_CoverP = 0

        '<<写真ページ>>
        If rdbTojiM2.Checked = True Then
            D_TojiSM = 1
        ElseIf rdbTojiM3.Checked = True Then
            D_TojiSM = 2
        Else
            D_TojiSM = 0
        End If
        D_DateP = rdbDateP.Checked
        D_DateH = rdbDateH.Checked
        ' While A3 is selected, rdbA3_CheckedChanged has forced rdbRyomenN, so Ryomen is always
        ' saved as False for A3.
        Ryomen = rdbRyomenY.Checked
        If RdbImgL.Checked = True Then
            PrintImgQ = 1
        ElseIf RdbImgH.Checked = True Then
            PrintImgQ = 3
        Else
            PrintImgQ = 2
        End If
        D_PagePrint = RdbPrintYes.Checked
        ' The start-page handler ensures the text is a positive number. CShort still rounds 2.5 to
        ' 2, and text above 32767 makes CShort throw before SetupIni_S runs, after the earlier
        ' fields have already been assigned.
        D_CountStart = CShort(txtStartPage.Text)
        D_Blank = rdbYohakuYes.Checked
        D_Yohaku = txtYohaku.Text
        If rdbA3.Checked = True Then D_PrintSize = "A3" Else D_PrintSize = "A4"

        '<<フォント>>
        D_TitleF = ComboBox3.Text
        D_TextF = ComboBox4.Text
        D_CoverF = ComboBox1.Text
        D_CoverText = ComboBox2.Text
        If rdbS_K2.Checked = True Then
            D_TitleK = 2
        ElseIf rdbS_K3.Checked = True Then
            D_TitleK = 3
        ElseIf rdbS_K4.Checked = True Then
            D_TitleK = 4
        Else
            D_TitleK = 1
        End If

        '<<PDF用フォント>>
        If rdbPDF_MNM.Checked = True Then D_PDF_TitleF = 1 Else D_PDF_TitleF = 0
        If rdbPDF_MTM.Checked = True Then D_PDF_TextF = 1 Else D_PDF_TextF = 0
        If rdbPDF_HKM.Checked = True Then D_PDF_CoverF = 1 Else D_PDF_CoverF = 0
        If rdbPDF_HTM.Checked = True Then D_PDF_CoverText = 1 Else D_PDF_CoverText = 0

        '<<テキスト・単語>>
        D_Text1 = txtWord1.Text
        D_Text2 = txtWord2.Text
        For i = 0 To 23
            ' This mirrors the load loop, so the same txtTan1..txtTan24 controls must exist.
            D_SText(i) = Me.Controls.Find("txtTan" & (i + 1), True)(0).Text
        Next i

        ' Every module value is assigned before SetupIni_S runs, so it writes the complete new
        ' set. The form closes only after that call returns.
        SetupIni_S()
        Me.Close()
    End Sub

    Private Sub BtnCxl_Click(sender As Object, e As EventArgs) Handles BtnCxl.Click
        ' 設定は変えずに閉じる
        Me.Close()
    End Sub

    Private Sub btnFolder_Click(sender As Object, e As EventArgs) Handles btnFolder.Click
        ' The dialog opens at the current path. When it is cancelled, txtD_path keeps its text.
        FolderBrowserDialog1.SelectedPath = txtD_path.Text
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            txtD_path.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    '<<初期化ボタン：項目名を標準値に戻す>>
    Private Sub btnTitle_Click(sender As Object, e As EventArgs) Handles btnTitle.Click
        ' The default is 7 characters, which fits the cap of 8.
        txtTitle.Text = "工事写真報告書"
    End Sub
    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        ' Both defaults fit their caps: 4 characters against 5, and 2 against 2.
        txtKouNo.Text = "工事番号"
        txtNendo.Text = "年度"
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Each default is a single character, which matches the cap of 1.
        txtKou.Text = "工"
        txtDai.Text = "第"
        txtGou.Text = "号"
    End Sub
    Private Sub btnName_Click(sender As Object, e As EventArgs) Handles btnName.Click
        txtKouName.Text = "工事名"
    End Sub
    Private Sub btnKasyo_Click(sender As Object, e As EventArgs) Handles btnKasyo.Click
        txtKouKasyo.Text = "工事箇所"
    End Sub
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        txtKouAdd.Text = "工事住所"
    End Sub
    Private Sub btnKouki_Click(sender As Object, e As EventArgs) Handles btnKouki.Click
        txtKouki.Text = "工期"
    End Sub
    Private Sub btnChaku_Click(sender As Object, e As EventArgs) Handles btnChaku.Click
        txtChaku.Text = "着手"
    End Sub
    Private Sub btnShun_Click(sender As Object, e As EventArgs) Handles btnShun.Click
        txtShun.Text = "竣工"
    End Sub
    Private Sub btnSekou_Click(sender As Object, e As EventArgs) Handles btnSekou.Click
        ' The default is exactly 5 characters, the full cap for this box.
        txtSekou.Text = "工事施工者"
    End Sub
    Private Sub btnNengou_Click(sender As Object, e As EventArgs) Handles btnNengou.Click
        ' The default is exactly 2 characters, which fills the txtNengou cap.
        txtNengou.Text = "令和"
    End Sub

End Class
