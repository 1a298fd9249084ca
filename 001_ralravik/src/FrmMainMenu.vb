''' <summary>
''' Shows the edit-mode menu and turns the user's choice into DN, DN_G, DN_P, PathName or Cxl before
''' the form closes. The user picks photo-book mode, electronic-delivery mode or opening an existing
''' file. In electronic-delivery mode, cbBunrui chooses a category, which refills cbAN1 and cbAN2,
''' and a change in cbAN1 preselects a matching cbAN2 entry. btnNew_Click reads the final indexes by
''' position, so its Select Case tables must follow the same item order as the lists built in
''' cbBunrui_SelectedIndexChanged. The MouseEnter handlers only rewrite the help text in GBox and
''' lblText.
''' </summary>
Public Class FrmMainMenu

    Private Sub FrmMainMenu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The window title is the running assembly's name followed by the edit-mode-menu suffix.
        Me.Text = (System.Reflection.Assembly.GetExecutingAssembly().GetName().Name + " - 編集モードメニュー")

        ' Starts with the photo-book mode description shown, as if the pointer were over rbNormal.
        GBox.Text = "工事写真モード"
        lblText.Text = "写真帳を素早く簡単に作成することが出来ます。レイアウトの変更や写真の回転、図形の書き込みが可能です。"

        ' cbBunrui must be set first. Its SelectedIndexChanged handler fills cbAN1 and cbAN2 and
        ' selects their first entries, so the next two assignments find items to select.
        cbBunrui.SelectedIndex = 0
        cbAN1.SelectedIndex = 0
        cbAN2.SelectedIndex = 0

        ' When DN already holds a value, the open-file choice and the cancel button are hidden,
        ' leaving only the two create modes.
        If DN <> "" Then
            rbOpen.Visible = False
            btnCxl.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Each MouseEnter handler below writes a heading into GBox and a description into lblText for
    ''' the control under the pointer.
    ''' </summary>
    Private Sub rbNormal_MouseEnter(sender As System.Object, e As System.EventArgs) Handles rbNormal.MouseEnter
        GBox.Text = "工事写真モード"
        lblText.Text = "写真帳をかんたんに作成することができます。レイアウトの変更や写真の回転、図形の書き込みが可能です。"
    End Sub

    Private Sub rbElec_MouseEnter(sender As System.Object, e As System.EventArgs) Handles rbElec.MouseEnter
        GBox.Text = "電子納品モード"
        lblText.Text = "電子納品出力に対応できる写真帳を作成できます。写真の回転や書き込みなど写真データの編集はできません。"
    End Sub

    ''' <summary>
    ''' Records the chosen mode and closes the form. For electronic delivery it also translates the
    ''' category and the two list positions into DN_G and DN_P. When neither create mode is checked,
    ''' it asks for a file to open instead.
    ''' </summary>
    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        Dim i As Integer
        Dim j As Integer

        ' The mode radios are tested in order. Anything other than rbNormal or rbElec falls to the
        ' open-file branch at the end.
        If rbNormal.Checked = True Then
            DN = " 【工事写真モード】"
        Else
            If rbElec.Checked = True Then
                DN = " 【電子納品モード】"
                ' Category 0 labels carry no suffix, category 1 labels end in 電, and every other
                ' category index ends in 機, mirroring the three list branches in
                ' cbBunrui_SelectedIndexChanged.
                If cbBunrui.SelectedIndex = 0 Then
                    ' Position in cbAN1 maps straight to a label, e.g. index 6 gives "工事完成31.3".
                    ' An index with no matching case, such as -1, leaves DN_G with whatever it
                    ' held before.
                    i = cbAN1.SelectedIndex
                    Select Case i
                        Case 0
                            DN_G = "工事完成R5.3"
                        Case 1
                            DN_G = "土木設計R5.3"
                        Case 2
                            DN_G = "工事完成R4.3"
                        Case 3
                            DN_G = "土木設計R4.3"

                        Case 4
                            DN_G = "工事完成R2.3"
                        Case 5
                            DN_G = "土木設計R2.3"
                        Case 6
                            DN_G = "工事完成31.3"
                        Case 7
                            DN_G = "土木設計31.3"

                        Case 8
                            DN_G = "工事完成28.3"
                        Case 9
                            DN_G = "土木設計28.3"
                        Case 10
                            DN_G = "工事完成22.9"
                        Case 11
                            DN_G = "工事完成20.5"
                        Case 12
                            DN_G = "土木設計20.5"
                    End Select
                    ' cbAN2 receives the same seven versions in every category, so this table and
                    ' its two copies below are identical. For example, index 2 gives "デジタル28.3".
                    j = cbAN2.SelectedIndex
                    Select Case j
                        Case 0
                            DN_P = "デジタルR5.3"
                        Case 1
                            DN_P = "デジタルR2.3"
                        Case 2
                            DN_P = "デジタル28.3"
                        Case 3
                            DN_P = "デジタル22.9"
                        Case 4
                            DN_P = "デジタル20.5"
                        Case 5
                            DN_P = "デジタル18.1"
                        Case 6
                            DN_P = "デジタル16.6"
                    End Select
                Else
                    ' The category 1 list has 11 entries, so cases run 0 to 10. Its order differs
                    ' from category 0: index 3 here is "土木設計31.3電".
                    If cbBunrui.SelectedIndex = 1 Then
                        i = cbAN1.SelectedIndex
                        Select Case i
                            Case 0
                                DN_G = "工事完成R5.3電"
                            Case 1
                                DN_G = "土木設計R5.3電"
                            Case 2
                                DN_G = "工事完成R4.3電"
                            Case 3
                                DN_G = "土木設計31.3電"
                            Case 4
                                DN_G = "工事完成31.3電"

                            Case 5
                                DN_G = "工事完成28.3電"
                            Case 6
                                DN_G = "土木設計28.3電"
                            Case 7
                                DN_G = "工事完成22.9電"
                            Case 8
                                DN_G = "工事完成16.6電"
                            Case 9
                                DN_G = "土木設計22.9電"
                            Case 10
                                DN_G = "土木設計16.6電"
                        End Select
                        j = cbAN2.SelectedIndex
                        Select Case j
                            Case 0
                                DN_P = "デジタルR5.3"
                            Case 1
                                DN_P = "デジタルR2.3"
                            Case 2
                                DN_P = "デジタル28.3"
                            Case 3
                                DN_P = "デジタル22.9"
                            Case 4
                                DN_P = "デジタル20.5"
                            Case 5
                                DN_P = "デジタル18.1"
                            Case 6
                                DN_P = "デジタル16.6"
                        End Select
                    Else
                        ' Reached for any category index other than 0 or 1. For example, cbAN1
                        ' index 7 gives "工事完成24.12機".
                        i = cbAN1.SelectedIndex
                        Select Case i
                            Case 0
                                DN_G = "工事完成R5.3機"
                            Case 1
                                DN_G = "土木設計R5.3機"
                            Case 2
                                DN_G = "工事完成R4.3機"
                            Case 3
                                DN_G = "土木設計31.3機"
                            Case 4
                                DN_G = "工事完成31.3機"
                            Case 5
                                DN_G = "工事完成28.3機"
                            Case 6
                                DN_G = "土木設計28.3機"
                            Case 7
                                DN_G = "工事完成24.12機"
                            Case 8
                                DN_G = "工事完成18.3機"
                            Case 9
                                DN_G = "土木設計24.12機"
                            Case 10
                                DN_G = "土木設計18.3機"
                        End Select
                        Select Case cbAN2.SelectedIndex
                            Case 0
                                DN_P = "デジタルR5.3"
                            Case 1
                                DN_P = "デジタルR2.3"
                            Case 2
                                DN_P = "デジタル28.3"
                            Case 3
                                DN_P = "デジタル22.9"
                            Case 4
                                DN_P = "デジタル20.5"
                            Case 5
                                DN_P = "デジタル18.1"
                            Case 6
                                DN_P = "デジタル16.6"
                        End Select
                    End If
                End If

            Else
                ' This is the open-file path. DN is assigned before the dialog, so it keeps this
                ' value even if the dialog is cancelled.
                DN = " 【工事写真モード】"

                With OpenFileDialog1

                    ' The first two characters of the assembly name choose the file extensions
                    ' offered. Each filter lists a combined entry, the standard extension, the
                    ' binary extension and all files. Names matching neither prefix get the
                    ' .wpf/.wpb set.
                    If Strings.Left(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, 2) = "ささ" Then
                        .Filter = "対応ﾌｧｲﾙ(*.spf,*.spb)|*.spf;*.spb|標準ﾌｧｲﾙ(*.spf)|*.spf|ﾊﾞｲﾅﾘﾌｧｲﾙ(*.spb)|*.spb|すべてのﾌｧｲﾙ(*.*)|*.*"
                    ElseIf Strings.Left(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, 2) = "はじ" Then
                        .Filter = "対応ﾌｧｲﾙ(*.hkpf,*.hkpb)|*.hkpf;*.hkpb|標準ﾌｧｲﾙ(*.hkpf)|*.hkpf|ﾊﾞｲﾅﾘﾌｧｲﾙ(*.hkpb)|*.hkpb|すべてのﾌｧｲﾙ(*.*)|*.*"
                    Else
                        .Filter = "対応ﾌｧｲﾙ(*.wpf,*.wpb)|*.wpf;*.wpb|標準ﾌｧｲﾙ(*.wpf)|*.wpf|ﾊﾞｲﾅﾘﾌｧｲﾙ(*.wpb)|*.wpb|すべてのﾌｧｲﾙ(*.*)|*.*"
                    End If

                    ' Cancelling returns before Me.Close, so the menu stays open and PathName is
                    ' left unchanged.
                    If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    Else
                        ' Only the selected path is stored here. Nothing in this form reads or
                        ' checks the file.
                        PathName = .FileName
                    End If

                End With

            End If
        End If

        ' Reached after either create mode is recorded or after a file is chosen. Cxl is not
        ' touched on this path.
        Me.Close()

    End Sub

    Private Sub rbElec_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbElec.CheckedChanged
        ' The standards group is usable only while electronic-delivery mode is checked.
        If rbElec.Checked = True Then
            gbDN.Enabled = True
        Else
            gbDN.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moving onto the bare form surface clears the help area.
    ''' </summary>
    Private Sub FrmMainMenu_MouseEnter(sender As System.Object, e As System.EventArgs) Handles MyBase.MouseEnter
        GBox.Text = ""
        lblText.Text = ""
    End Sub

    Private Sub btnNew_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnNew.MouseEnter
        GBox.Text = "実行"
        ' The help text for the execute button depends on whether it will create a new book or
        ' open a file.
        If rbOpen.Checked = False Then
            lblText.Text = "選択した編集モードで新規作成します。"
        Else
            lblText.Text = "作成済みのファイルを開きます。"
        End If
    End Sub

    Private Sub rbOpen_MouseEnter(sender As System.Object, e As System.EventArgs) Handles rbOpen.MouseEnter
        GBox.Text = "作成したファイルを開く"
        ' The wording names the product suite picked by the assembly-name prefix. A name matching
        ' none of the three prefixes leaves lblText showing its previous text.
        If Strings.Left(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, 2) = "サク" Then
            lblText.Text = "branovan！工事写真メーカーシリーズで作成した写真帳ファイル、電子納品ファイルを開きます。開いたファイル形式によって編集モードは自動的に切り替わります。"
        ElseIf Strings.Left(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, 2) = "かん" Then
            lblText.Text = "かんたん商人 工事写真台帳で作成した写真帳ファイル、電子納品ファイルを開きます。開いたファイル形式によって編集モードは自動的に切り替わります。"
        ElseIf Strings.Left(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, 2) = "はじ" Then
            lblText.Text = "はじめての工事写真作成で作成した写真帳ファイル、電子納品ファイルを開きます。開いたファイル形式によって編集モードは自動的に切り替わります。"
        End If
    End Sub

    Private Sub btnCxl_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnCxl.MouseEnter
        GBox.Text = "キャンセル"
        ' With DN set, cancel only closes this menu. With DN empty, the message says the
        ' application itself will end.
        If DN <> "" Then
            lblText.Text = "編集モードメニューを閉じます。"
        Else
            lblText.Text = (System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "を終了します。")
        End If

    End Sub

    Private Sub btnCxl_Click(sender As System.Object, e As System.EventArgs) Handles btnCxl.Click
        ' Cxl marks the cancel path, since btnNew_Click closes the same form without setting it.
        Cxl = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds both standards lists for the chosen category and selects the first entry of each.
    ''' btnNew_Click and cbAN1_SelectedIndexChanged both rely on the item order built here.
    ''' </summary>
    Private Sub cbBunrui_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBunrui.SelectedIndexChanged
        ' Clearing cbAN1 can drop its selection to -1. cbAN1_SelectedIndexChanged then matches no
        ' case and leaves cbAN2 alone.
        cbAN1.Items.Clear()
        cbAN2.Items.Clear()

        ' Index 0 gets 13 general entries, index 1 gets 11 electrical-communication entries, and
        ' any other index gets 11 machinery entries, with the current version listed first in
        ' each.
        If cbBunrui.SelectedIndex = 0 Then
            cbAN1.Items.Add("工事完成図書の電子納品要領　 令和 5年 3月")
            cbAN1.Items.Add("土木設計業務等の電子納品要領　 令和 5年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 令和 4年 3月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　 令和 4年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 令和 2年 3月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　 令和 2年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 平成31年 3月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　 平成31年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 平成28年 3月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　 平成28年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 平成22年 9月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領(案)平成20年 5月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領(案)平成20年 5月")

            ' Both lists are filled before either selection is set, because selecting in cbAN1
            ' triggers a write to cbAN2.SelectedIndex.
            cbAN2.Items.Add("デジタル写真管理情報基準　令和 5年 3月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準　令和 2年 3月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成28年 3月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成22年 9月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成20年 5月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成18年 1月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成16年 6月")
        ElseIf cbBunrui.SelectedIndex = 1 Then
            cbAN1.Items.Add("工事完成図書の電子納品要領　電気通信設備編 令和 5年 3月")
            cbAN1.Items.Add("土木設計業務等の電子納品要領　電気通信設備編 令和 5年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領　電気通信設備編 令和 4年 3月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　電気通信設備編 平成31年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領　電気通信設備編 平成31年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領　電気通信設備編 平成28年 3月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　電気通信設備編 平成28年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領　電気通信設備編 平成22年 9月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領(案)電気通信設備編 平成16年 6月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領 電気通信設備編 平成22年 9月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領(案)電気通信設備編 平成16年 6月")

            cbAN2.Items.Add("デジタル写真管理情報基準　令和 5年 3月")
            cbAN2.Items.Add("デジタル写真管理情報基準　令和 2年 3月")
            cbAN2.Items.Add("デジタル写真管理情報基準　平成28年 3月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成22年 9月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成20年 5月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成18年 1月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成16年 6月")
        Else
            ' The Else branch covers every category index other than 0 and 1, matching the Else
            ' branch in btnNew_Click.
            cbAN1.Items.Add("工事完成図書の電子納品等要領　機械設備工事編 令和 5年 3月")
            cbAN1.Items.Add("土木設計業務等の電子納品要領　機械設備工事編 令和 5年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品等要領　機械設備工事編 令和 4年 3月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　機械設備工事編 平成31年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品等要領　機械設備工事編 平成31年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品等要領　機械設備工事編 平成28年 3月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　機械設備工事編 平成28年 3月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品等要領(案)機械設備工事編 平成24年12月")
            cbAN1.Items.Add("旧：工事完成図書の電子納品要領(案)機械設備工事編 平成18年 3月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領(案)機械設備工事編 平成24年12月")
            cbAN1.Items.Add("旧：土木設計業務等の電子納品要領(案)機械設備工事編 平成18年 3月")

            cbAN2.Items.Add("デジタル写真管理情報基準　令和 5年 3月")
            cbAN2.Items.Add("デジタル写真管理情報基準　令和2年 3月")
            cbAN2.Items.Add("デジタル写真管理情報基準　平成28年 3月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成22年 9月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成20年 5月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成18年 1月")
            cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成16年 6月")
        End If

        ' This fires cbAN1_SelectedIndexChanged, which maps index 0 to cbAN2 index 0 in every
        ' category. The next line then confirms the same value.
        cbAN1.SelectedIndex = 0
        cbAN2.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Preselects the photo-standard version that pairs with the chosen delivery standard. The user
    ''' can still change cbAN2 afterwards, and btnNew_Click uses whatever cbAN2 finally shows.
    ''' </summary>
    Private Sub cbAN1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAN1.SelectedIndexChanged

        If cbBunrui.SelectedIndex = 0 Then
            ' In category 0, for example, index 6 selects cbAN2 index 2, and index 11 or 12
            ' selects index 4. Indexes with no case, including -1 after a Clear, change nothing.
            Select Case cbAN1.SelectedIndex
                Case 0
                    cbAN2.SelectedIndex = 0
                Case 1
                    cbAN2.SelectedIndex = 0
                Case 2
                    cbAN2.SelectedIndex = 1
                Case 3
                    cbAN2.SelectedIndex = 1
                Case 4
                    cbAN2.SelectedIndex = 1
                Case 5
                    cbAN2.SelectedIndex = 1
                Case 6
                    cbAN2.SelectedIndex = 2
                Case 7
                    cbAN2.SelectedIndex = 2
                Case 8
                    cbAN2.SelectedIndex = 2
                Case 9
                    cbAN2.SelectedIndex = 2
                Case 10
                    cbAN2.SelectedIndex = 3
                Case 11
                    cbAN2.SelectedIndex = 4
                Case 12
                    cbAN2.SelectedIndex = 4
            End Select
        ElseIf cbBunrui.SelectedIndex = 1 Then
            ' In category 1, the two oldest entries (indexes 8 and 10) select the last photo
            ' standard, index 6, while indexes 7 and 9 select index 3.
            Select Case cbAN1.SelectedIndex
                Case 0
                    cbAN2.SelectedIndex = 0
                Case 1
                    cbAN2.SelectedIndex = 0
                Case 2
                    cbAN2.SelectedIndex = 1
                Case 3
                    cbAN2.SelectedIndex = 2
                Case 4
                    cbAN2.SelectedIndex = 2
                Case 5
                    cbAN2.SelectedIndex = 2
                Case 6
                    cbAN2.SelectedIndex = 2
                Case 7
                    cbAN2.SelectedIndex = 3
                Case 8
                    cbAN2.SelectedIndex = 6
                Case 9
                    cbAN2.SelectedIndex = 3
                Case 10
                    cbAN2.SelectedIndex = 6
            End Select
        Else
            ' The machinery table matches category 1 except that indexes 8 and 10 select cbAN2
            ' index 5 instead of 6.
            Select Case cbAN1.SelectedIndex
                Case 0
                    cbAN2.SelectedIndex = 0
                Case 1
                    cbAN2.SelectedIndex = 0
                Case 2
                    cbAN2.SelectedIndex = 1
                Case 3
                    cbAN2.SelectedIndex = 2
                Case 4
                    cbAN2.SelectedIndex = 2
                Case 5
                    cbAN2.SelectedIndex = 2
                Case 6
                    cbAN2.SelectedIndex = 2
                Case 7
                    cbAN2.SelectedIndex = 3
                Case 8
                    cbAN2.SelectedIndex = 5
                Case 9
                    cbAN2.SelectedIndex = 3
                Case 10
                    cbAN2.SelectedIndex = 5
            End Select
        End If


    End Sub
End Class
