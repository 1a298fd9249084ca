' Lets the user change the pair of electronic-delivery standard versions held in the shared
' strings DN_G and DN_P. DN_G selects the delivery guideline and DN_P selects the digital-photo
' standard. On load, the last character of DN_G chooses the category in cbBunrui, whose change
' handler refills cbAN1 and cbAN2; DN_G and DN_P are then turned back into list positions. Picking
' in cbAN1 moves cbAN2 to a paired photo standard; OK maps both positions back to code strings,
' while Cancel leaves them as they were. The first character of DN_G (工 or not) fixes which family
' of lists is shown, and OK only writes codes of that same family.
Imports ralravik.MdlMain

''' <summary>
''' List positions must agree in four places: the fill handler, the Load mapping, the OK mapping and
''' the pairing in cbAN1_SelectedIndexChanged. Adding or reordering an entry in one list means
''' changing all four.
''' </summary>
Public Class frmDenChange


    ''' <summary>
    ''' Order matters here: setting cbBunrui fills the lists, then setting cbAN1 fires its handler,
    ''' which picks a paired cbAN2 entry. Only after that is cbAN2 set from DN_P, so the saved photo
    ''' standard wins over the pairing. A DN_G or DN_P that matches no case leaves the position
    ''' already chosen by the handlers.
    ''' </summary>
    Private Sub frmDenChange_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '文字数を使った分類は廃止
        If Strings.Right(DN_G, 1) = "電" Then
            '電気
            cbBunrui.SelectedIndex = 1
        ElseIf Strings.Right(DN_G, 1) = "機" Then
            '機械
            cbBunrui.SelectedIndex = 2
        Else
            '一般土木
            cbBunrui.SelectedIndex = 0
        End If


        'cb1のデータの選択を行う。
        Select Case DN_G
            ' Indices count from the newest entry of each list, so one index means different
            ' versions per category. For example, 0 is R5.3 in every list, but 3 is 31.3 for
            ' general construction and 28.3 for construction electrical.
            Case "工事完成R5.3"
                cbAN1.SelectedIndex = 0
            Case "工事完成R4.3"
                cbAN1.SelectedIndex = 1
            Case "工事完成R2.3"
                cbAN1.SelectedIndex = 2
            Case "工事完成31.3"
                cbAN1.SelectedIndex = 3
            Case "工事完成28.3"
                cbAN1.SelectedIndex = 4
            Case "工事完成22.9"
                cbAN1.SelectedIndex = 5
            Case "工事完成20.5"
                cbAN1.SelectedIndex = 6
            ' The construction electrical list has no R2.3 entry, so from 31.3 on its positions
            ' are one lower than in the general list.
            Case "工事完成R5.3電"
                cbAN1.SelectedIndex = 0
            Case "工事完成R4.3電"
                cbAN1.SelectedIndex = 1
            Case "工事完成31.3電"
                cbAN1.SelectedIndex = 2
            Case "工事完成28.3電"
                cbAN1.SelectedIndex = 3
            Case "工事完成22.9電"
                cbAN1.SelectedIndex = 4
            Case "工事完成16.6電"
                cbAN1.SelectedIndex = 5
            ' The construction mechanical list also lacks R2.3, and its two oldest entries are
            ' 24.12 and 18.3 instead of 22.9 and 16.6.
            Case "工事完成R5.3機"
                cbAN1.SelectedIndex = 0
            Case "工事完成R4.3機"
                cbAN1.SelectedIndex = 1
            Case "工事完成31.3機"
                cbAN1.SelectedIndex = 2
            Case "工事完成28.3機"
                cbAN1.SelectedIndex = 3
            Case "工事完成24.12機"
                cbAN1.SelectedIndex = 4
            Case "工事完成18.3機"
                cbAN1.SelectedIndex = 5
            ' The design general list has no 22.9 entry, so 20.5 sits at position 5 rather than 6.
            Case "土木設計R5.3"
                cbAN1.SelectedIndex = 0
            Case "土木設計R4.3"
                cbAN1.SelectedIndex = 1
            Case "土木設計R2.3"
                cbAN1.SelectedIndex = 2
            Case "土木設計31.3"
                cbAN1.SelectedIndex = 3
            Case "土木設計28.3"
                cbAN1.SelectedIndex = 4
            Case "土木設計20.5"
                cbAN1.SelectedIndex = 5
            ' The design electrical list has neither R4.3 nor R2.3, so 31.3電 is already at
            ' position 1.
            Case "土木設計R5.3電"
                cbAN1.SelectedIndex = 0
            Case "土木設計31.3電"
                cbAN1.SelectedIndex = 1
            Case "土木設計28.3電"
                cbAN1.SelectedIndex = 2
            Case "土木設計22.9電"
                cbAN1.SelectedIndex = 3
            Case "土木設計16.6電"
                cbAN1.SelectedIndex = 4
            Case "土木設計R5.3機"
                cbAN1.SelectedIndex = 0
            Case "土木設計31.3機"
                cbAN1.SelectedIndex = 1
            Case "土木設計28.3機"
                cbAN1.SelectedIndex = 2
            Case "土木設計24.12機"
                cbAN1.SelectedIndex = 3
            Case "土木設計18.3機"
                cbAN1.SelectedIndex = 4
        End Select

        '土木設計の電気・機械は令和2年の基準が無いため1つずれる
        Dim pOffset As Integer = 0
        ' pOffset is 1 only for the design family with the electrical or mechanical category,
        ' whose photo list lacks the 令和2 line. Example: DN_G 土木設計28.3電 with DN_P デジタル28.3 gives 2
        ' - 1 = 1, the 平成28年 line of that six-item list. For the construction family, the same
        ' DN_P stays at 2.
        If Strings.Left(DN_G, 1) <> "工" AndAlso cbBunrui.SelectedIndex <> 0 Then pOffset = 1

        Select Case DN_P
            Case "デジタルR5.3"
                cbAN2.SelectedIndex = 0
            Case "デジタルR2.3"
                cbAN2.SelectedIndex = 1
            ' From here on the position is lowered by pOffset, as worked above.
            Case "デジタル28.3"
                cbAN2.SelectedIndex = 2 - pOffset
            Case "デジタル22.9"
                cbAN2.SelectedIndex = 3 - pOffset
            Case "デジタル20.5"
                cbAN2.SelectedIndex = 4 - pOffset
            Case "デジタル18.1"
                cbAN2.SelectedIndex = 5 - pOffset
            Case "デジタル16.6"
                cbAN2.SelectedIndex = 6 - pOffset
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds both lists for the family given by the first character of DN_G and the chosen
    ''' category, then selects the newest entry of each. Clearing first stops entries from piling up
    ''' on every category change. It runs whenever the index of cbBunrui changes, including the
    ''' assignment in Load, so a user change of category resets both choices to position 0.
    ''' </summary>
    Private Sub cbBunrui_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBunrui.SelectedIndexChanged

        'cb1とcb2の中身をクリア(弄ると中身が変わる）

        cbAN1.Items.Clear()
        cbAN2.Items.Clear()

        'cb1とcb2に中身をセット

        If Strings.Left(DN_G, 1) = "工" Then

            ' Construction family: the guideline list has seven entries for general and six for
            ' electrical and mechanical. All three categories share the same seven-entry photo
            ' list.
            If cbBunrui.SelectedIndex = 0 Then
                cbAN1.Items.Add("工事完成図書の電子納品要領　 令和 5年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 令和 4年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 令和 2年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 平成31年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 平成28年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領　 平成22年 9月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領(案)平成20年 5月")

                ' These photo positions match the DN_P cases in btnOK_Click and the unshifted
                ' cases in Load.
                cbAN2.Items.Add("デジタル写真管理情報基準　令和 5年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　令和2 年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成28年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成22年 9月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成20年 5月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成18年 1月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成16年 6月")

            ElseIf cbBunrui.SelectedIndex = 1 Then
                cbAN1.Items.Add("工事完成図書の電子納品要領　電気通信設備編 令和 5年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領　電気通信設備編 令和 4年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領　電気通信設備編 平成31年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領　電気通信設備編 平成28年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領　電気通信設備編 平成22年 9月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領(案)電気通信設備編 平成16年 6月")

                cbAN2.Items.Add("デジタル写真管理情報基準　令和 5年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　令和2 年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成28年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成22年 9月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成20年 5月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成18年 1月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成16年 6月")
            Else
                cbAN1.Items.Add("工事完成図書の電子納品等要領　機械設備工事編 令和 5年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品等要領　機械設備工事編 令和 4年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品等要領　機械設備工事編 平成31年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品等要領　機械設備工事編 平成28年 3月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品等要領(案)機械設備工事編 平成24年12月")
                cbAN1.Items.Add("旧：工事完成図書の電子納品要領(案)機械設備工事編 平成18年 3月")

                cbAN2.Items.Add("デジタル写真管理情報基準　令和 5年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　令和2 年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成28年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成22年 9月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成20年 5月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成18年 1月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成16年 6月")
            End If



        Else

            ' Design family: the general category keeps the seven-entry photo list. Electrical and
            ' mechanical get a six-entry list without the 令和2 line, which is why Load needs
            ' pOffset.
            If cbBunrui.SelectedIndex = 0 Then
                cbAN1.Items.Add("土木設計業務等の電子納品要領　 令和 5年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　 令和 4年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　 令和 2年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　 平成31年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　 平成28年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領(案)平成20年 5月")

                cbAN2.Items.Add("デジタル写真管理情報基準　令和 5年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　令和2 年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成28年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成22年 9月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成20年 5月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成18年 1月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成16年 6月")

            ElseIf cbBunrui.SelectedIndex = 1 Then
                cbAN1.Items.Add("土木設計業務等の電子納品要領　電気通信設備編 令和 5年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　電気通信設備編 平成31年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　電気通信設備編 平成28年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領 電気通信設備編 平成22年 9月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領(案)電気通信設備編 平成16年 6月")

                ' This is the same photo list as the mechanical branch below; its positions 1 to 5
                ' are the general list's positions 2 to 6.
                cbAN2.Items.Add("デジタル写真管理情報基準　令和 5年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成28年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成22年 9月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成20年 5月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成18年 1月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成16年 6月")
            Else
                cbAN1.Items.Add("土木設計業務等の電子納品要領　機械設備工事編 令和 5年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　機械設備工事編 平成31年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領　機械設備工事編 平成28年 3月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領(案)機械設備工事編 平成24年12月")
                cbAN1.Items.Add("旧：土木設計業務等の電子納品要領(案)機械設備工事編 平成18年 3月")

                cbAN2.Items.Add("デジタル写真管理情報基準　令和 5年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成28年 3月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準　平成22年 9月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成20年 5月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成18年 1月")
                cbAN2.Items.Add("旧：デジタル写真管理情報基準(案) 平成16年 6月")
            End If

        End If
        ' Setting cbAN1 fires cbAN1_SelectedIndexChanged, which pairs position 0 with photo
        ' position 0. cbAN2 is then set explicitly, so both lists start on their newest entry
        ' either way.
        cbAN1.SelectedIndex = 0
        cbAN2.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Closes without touching DN_G or DN_P, so the values from before the form opened stay in
    ''' effect.
    ''' </summary>
    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Converts the two list positions back into code strings, the inverse of the Load mapping. The
    ''' family branch reads the first character of DN_G before it is overwritten, so it follows the
    ''' family the lists were built for. A position with no case, such as -1 when nothing is
    ''' selected, leaves that string unchanged, and the form closes in every case.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        If Strings.Left(DN_G, 1) = "工" Then

            If cbBunrui.SelectedIndex = 0 Then

                'cb1とcb2の選択を行う。
                Select Case cbAN1.SelectedIndex
                    Case 0
                        DN_G = "工事完成R5.3"
                    Case 1
                        DN_G = "工事完成R4.3"
                    Case 2
                        DN_G = "工事完成R2.3"
                    Case 3
                        DN_G = "工事完成31.3"
                    Case 4
                        DN_G = "工事完成28.3"
                    Case 5
                        DN_G = "工事完成22.9"
                    Case 6
                        DN_G = "工事完成20.5"
                End Select

                ' All three construction categories use the seven-entry photo list, so this
                ' mapping repeats unchanged in each branch.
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

            ElseIf cbBunrui.SelectedIndex = 1 Then

                Select Case cbAN1.SelectedIndex
                    Case 0
                        DN_G = "工事完成R5.3電"
                    Case 1
                        DN_G = "工事完成R4.3電"
                    Case 2
                        DN_G = "工事完成31.3電"
                    Case 3
                        DN_G = "工事完成28.3電"
                    Case 4
                        DN_G = "工事完成22.9電"
                    Case 5
                        DN_G = "工事完成16.6電"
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

            Else

                ' Mechanical guideline codes end in 機, so the next Load picks category 2 from that
                ' last character.
                Select Case cbAN1.SelectedIndex
                    Case 0
                        DN_G = "工事完成R5.3機"
                    Case 1
                        DN_G = "工事完成R4.3機"
                    Case 2
                        DN_G = "工事完成31.3機"
                    Case 3
                        DN_G = "工事完成28.3機"
                    Case 4
                        DN_G = "工事完成24.12機"
                    Case 5
                        DN_G = "工事完成18.3機"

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

        Else

            If cbBunrui.SelectedIndex = 0 Then

                'cb1とcb2の選択を行う。
                Select Case cbAN1.SelectedIndex
                    Case 0
                        DN_G = "土木設計R5.3"
                    Case 1
                        DN_G = "土木設計R4.3"
                    Case 2
                        DN_G = "土木設計R2.3"
                    Case 3
                        DN_G = "土木設計31.3"
                    Case 4
                        DN_G = "土木設計28.3"
                    Case 5
                        DN_G = "土木設計20.5"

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

            ElseIf cbBunrui.SelectedIndex = 1 Then

                ' Design electrical codes likewise end in 電, so Load can recover category 1.
                Select Case cbAN1.SelectedIndex
                    Case 0
                        DN_G = "土木設計R5.3電"
                    Case 1
                        DN_G = "土木設計31.3電"
                    Case 2
                        DN_G = "土木設計28.3電"
                    Case 3
                        DN_G = "土木設計22.9電"
                    Case 4
                        DN_G = "土木設計16.6電"
                End Select

                ' This is the six-entry photo list without 令和2: position 1 is デジタル28.3, matching
                ' the list built for this category.
                Select Case cbAN2.SelectedIndex
                    Case 0
                        DN_P = "デジタルR5.3"
                    Case 1
                        DN_P = "デジタル28.3"
                    Case 2
                        DN_P = "デジタル22.9"
                    Case 3
                        DN_P = "デジタル20.5"
                    Case 4
                        DN_P = "デジタル18.1"
                    Case 5
                        DN_P = "デジタル16.6"
                End Select

            Else

                Select Case cbAN1.SelectedIndex
                    Case 0
                        DN_G = "土木設計R5.3機"
                    Case 1
                        DN_G = "土木設計31.3機"
                    Case 2
                        DN_G = "土木設計28.3機"
                    Case 3
                        DN_G = "土木設計24.12機"
                    Case 4
                        DN_G = "土木設計18.3機"
                End Select

                Select Case cbAN2.SelectedIndex
                    Case 0
                        DN_P = "デジタルR5.3"
                    Case 1
                        DN_P = "デジタル28.3"
                    Case 2
                        DN_P = "デジタル22.9"
                    Case 3
                        DN_P = "デジタル20.5"
                    Case 4
                        DN_P = "デジタル18.1"
                    Case 5
                        DN_P = "デジタル16.6"
                End Select

            End If

        End If

        Me.Close()

    End Sub


    ''' <summary>
    ''' Moves cbAN2 to a photo standard paired with the chosen guideline. It also runs when code
    ''' sets cbAN1, in the fill handler and in Load, which is why Load sets cbAN2 from DN_P only
    ''' afterwards. An index with no case leaves cbAN2 as it is.
    ''' </summary>
    Private Sub cbAN1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAN1.SelectedIndexChanged

        '分類が工事完成図書の場合（冒頭１文字）
        If Strings.Left(DN_G, 1) = "工" Then
            If cbBunrui.SelectedIndex = 0 Then
                'cb2のデータ選択
                Select Case cbAN1.SelectedIndex
                    ' Example: position 2 (令和2年 guideline) pairs with photo position 1 (令和2年).
                    ' Positions 3 and 4 (平成31年, 平成28年) both pair with photo position 2 (平成28年).
                    Case 0
                        cbAN2.SelectedIndex = 0
                    Case 1
                        cbAN2.SelectedIndex = 1
                    Case 2
                        cbAN2.SelectedIndex = 1
                    Case 3
                        cbAN2.SelectedIndex = 2
                    Case 4
                        cbAN2.SelectedIndex = 2
                    Case 5
                        cbAN2.SelectedIndex = 3
                    Case 6
                        cbAN2.SelectedIndex = 4
                End Select
            ElseIf cbBunrui.SelectedIndex = 1 Then
                'cb2のデータ選択
                Select Case cbAN1.SelectedIndex
                    ' The electrical and mechanical construction branches use the same pairing.
                    ' The oldest guideline, position 5, goes to the last photo entry, position 6.
                    Case 0
                        cbAN2.SelectedIndex = 0
                    Case 1
                        cbAN2.SelectedIndex = 1
                    Case 2
                        cbAN2.SelectedIndex = 2
                    Case 3
                        cbAN2.SelectedIndex = 2
                    Case 4
                        cbAN2.SelectedIndex = 3
                    Case 5
                        cbAN2.SelectedIndex = 6
                End Select
            Else
                'cb2のデータ選択
                Select Case cbAN1.SelectedIndex
                    Case 0
                        cbAN2.SelectedIndex = 0
                    Case 1
                        cbAN2.SelectedIndex = 1
                    Case 2
                        cbAN2.SelectedIndex = 2
                    Case 3
                        cbAN2.SelectedIndex = 2
                    Case 4
                        cbAN2.SelectedIndex = 3
                    Case 5
                        cbAN2.SelectedIndex = 6
                End Select
            End If
        Else
            If cbBunrui.SelectedIndex = 0 Then
                'cb2のデータ選択
                Select Case cbAN1.SelectedIndex
                    ' Position 5 (平成20年 guideline) pairs with photo position 4, the 平成20年 entry of
                    ' the seven-item list.
                    Case 0
                        cbAN2.SelectedIndex = 0
                    Case 1
                        cbAN2.SelectedIndex = 1
                    Case 2
                        cbAN2.SelectedIndex = 1
                    Case 3
                        cbAN2.SelectedIndex = 2
                    Case 4
                        cbAN2.SelectedIndex = 2
                    Case 5
                        cbAN2.SelectedIndex = 4
                End Select
            ElseIf cbBunrui.SelectedIndex = 1 Then
                'cb2のデータ選択
                Select Case cbAN1.SelectedIndex
                    ' These positions index the six-entry design photo list, so 5 is its last
                    ' line, 平成16年.
                    Case 0
                        cbAN2.SelectedIndex = 0
                    Case 1
                        cbAN2.SelectedIndex = 1
                    Case 2
                        cbAN2.SelectedIndex = 1
                    Case 3
                        cbAN2.SelectedIndex = 2
                    Case 4
                        cbAN2.SelectedIndex = 5
                End Select
            Else
                'cb2のデータ選択
                Select Case cbAN1.SelectedIndex

                    ' Only positions 0 to 3 have a case here; choosing position 4 leaves cbAN2
                    ' unchanged.
                    Case 0
                        cbAN2.SelectedIndex = 0
                    Case 1
                        cbAN2.SelectedIndex = 1
                    Case 2
                        cbAN2.SelectedIndex = 2
                    Case 3
                        cbAN2.SelectedIndex = 4
                End Select
            End If
        End If
    End Sub


End Class
