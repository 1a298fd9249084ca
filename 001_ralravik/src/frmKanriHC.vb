''' <summary>
''' Lets the user pick an ordering-agency code by drilling down through four linked grids. The top
''' level is filled on open, and each cell click in the large, middle or small grid refills the
''' grids below it through table-adapter queries filtered by the choices above. In every handler,
''' DN_G decides which of two parallel sets of tables and adapters is used. Only a click in the
''' small grid enables OK, which copies the chosen values into the shared KanriTMP array and closes;
''' Cancel blanks that array instead, so the caller reads KanriTMP after the form closes.
''' </summary>
Public Class FrmKanriHC
    Private Sub 発注機関コード_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This test on DN_G recurs in every handler: a first character of 工 or one of the three
        ' exact names selects the non-T tables, and any other value selects the T tables.
        If Strings.Left(DN_G, 1) = "工" Or DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then
            Me.発注_大TableAdapter.Fill(Me.Sekisan_H20DS_dta._発注_大)
            Me.dgv_Sai.Columns.Item(2).Visible = False
        Else

            ' Only this branch binds the grids in code, pointing them at the T binding sources
            ' before the top-level table is filled.
            Me.dgv_Dai.DataSource = Me.発注大TBindingSource
            Me.dgv_Chu.DataSource = Me.発注中TBindingSource
            Me.dgv_Sho.DataSource = Me.発注小TBindingSource
            Me.dgv_Sai.DataSource = 発注機関コードTBindingSource

            Me.発注_大TTableAdapter.Fill(Me.Sekisan_H20DS_dta._発注_大T)
            ' Column 2 of the final grid is hidden in both branches, but the width is set only for
            ' the T layout.
            Me.dgv_Sai.Columns.Item(2).Visible = False
            Me.dgv_Sai.Columns.Item(1).Width = 233

        End If
    End Sub

    'OKボタン押下時
    Private Sub btnADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnADD.Click

        If Strings.Left(DN_G, 1) = "工" Or DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then
            ' Every value is read from a grid's current row, so each grid read here must have one
            ' when OK is pressed.
            KanriTMP(0) = dgv_Sai.Item(0, dgv_Sai.CurrentRow.Index).Value
            KanriTMP(1) = dgv_Chu.Item(1, dgv_Chu.CurrentRow.Index).Value
            KanriTMP(2) = dgv_Sho.Item(1, dgv_Sho.CurrentRow.Index).Value
            ' This branch fills four slots, taking the middle and small values from column 1; the
            ' other branch fills three and leaves slot 3 unchanged.
            KanriTMP(3) = dgv_Sai.Item(1, dgv_Sai.CurrentRow.Index).Value.ToString
        Else
            KanriTMP(0) = dgv_Sai.Item(0, dgv_Sai.CurrentRow.Index).Value
            KanriTMP(1) = dgv_Sho.Item(1, dgv_Sho.CurrentRow.Index).Value
            KanriTMP(2) = dgv_Sai.Item(1, dgv_Sai.CurrentRow.Index).Value
        End If

        Me.Close()
    End Sub

    'キャンセル時
    Private Sub btnCxl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCxl.Click
        ' Setting slots 0 to 4 to empty strings lets the caller tell a cancelled choice from a
        ' real one.
        KanriTMP(0) = ""
        KanriTMP(1) = ""
        KanriTMP(2) = ""
        KanriTMP(3) = ""
        KanriTMP(4) = ""
        Me.Close()
    End Sub


    '大分類選択時
    Private Sub dgv_Dai_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv_Dai.SelectionChanged

    End Sub


    '中分類選択時
    Private Sub dgv_Chu_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv_Chu.SelectionChanged

    End Sub

    '-----------------------------------------------------
    '大分類クリック時
    '-----------------------------------------------------
    Private Sub dgv_Dai_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Dai.CellClick
        '↓この記述がないと、ヘッダークリック時にエラーがでます
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' Column 0 of the selected large row is the key that filters the lower levels.
        Dim strDai As String = dgv_Dai.Item(0, dgv_Dai.SelectedRows(0).Index).Value

        If Strings.Left(DN_G, 1) = "工" Or DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then
            Me.発注_中TableAdapter.H_Chu(Me.Sekisan_H20DS_dta._発注_中, strDai)
            ' The literal is passed for each level not yet chosen, so the small and final grids
            ' are requeried rather than keeping rows from an earlier pick.
            Me.発注_小TableAdapter.H_Sho(Me.Sekisan_H20DS_dta._発注_小, strDai, "未選択")
            Me.発注機関コードTableAdapter.H_sai(Me.Sekisan_H20DS_dta.発注機関コード, "未選択", "未選択", "未選択")
        Else
            Me.発注_中TTableAdapter.H_Chu(Me.Sekisan_H20DS_dta._発注_中T, strDai)
            Me.発注_小TTableAdapter.H_Sho(Me.Sekisan_H20DS_dta._発注_小T, strDai, "未選択")
            Me.発注機関コードTTableAdapter.H_Sai(Me.Sekisan_H20DS_dta.発注機関コードT, "未選択", "未選択", "未選択")
        End If

        ' A new upper choice makes any earlier final selection stale, so OK stays disabled until a
        ' small row is clicked again.
        btnADD.Enabled = False

    End Sub


    '-----------------------------------------------------
    '中分類クリック時
    '-----------------------------------------------------
    Private Sub dgv_Chu_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Chu.CellClick
        '↓この記述がないと、ヘッダークリック時にエラーがでます
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' The large choice is read again from its grid, so that grid must still have a selected
        ' row.
        Dim strDai As String = dgv_Dai.Item(0, dgv_Dai.SelectedRows(0).Index).Value
        Dim strChu As String = dgv_Chu.Item(0, dgv_Chu.SelectedRows(0).Index).Value

        If Strings.Left(DN_G, 1) = "工" Or DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then
            Me.発注_小TableAdapter.H_Sho(Me.Sekisan_H20DS_dta._発注_小, strDai, strChu)
            Me.発注機関コードTableAdapter.H_sai(Me.Sekisan_H20DS_dta.発注機関コード, "未選択", "未選択", "未選択")
        Else
            Me.発注_小TTableAdapter.H_Sho(Me.Sekisan_H20DS_dta._発注_小T, strDai, strChu)
            Me.発注機関コードTTableAdapter.H_Sai(Me.Sekisan_H20DS_dta.発注機関コードT, "未選択", "未選択", "未選択")
        End If

        btnADD.Enabled = False

    End Sub


    '-----------------------------------------------------
    '小分類クリック時
    '-----------------------------------------------------
    Private Sub dgv_Sho_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Sho.CellClick
        '↓この記述がないと、ヘッダークリック時にエラーがでます
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        Dim strDai As String = dgv_Dai.Item(0, dgv_Dai.SelectedRows(0).Index).Value
        Dim strChu As String = dgv_Chu.Item(0, dgv_Chu.SelectedRows(0).Index).Value
        Dim strSho As String = dgv_Sho.Item(0, dgv_Sho.SelectedRows(0).Index).Value

        If Strings.Left(DN_G, 1) = "工" Or DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then
            ' All three chosen codes filter the final grid, so its rows match the full path picked
            ' above.
            Me.発注機関コードTableAdapter.H_sai(Me.Sekisan_H20DS_dta.発注機関コード, strDai, strChu, strSho)
        Else
            Me.発注機関コードTTableAdapter.H_Sai(Me.Sekisan_H20DS_dta.発注機関コードT, strDai, strChu, strSho)
        End If

        ' Because OK is enabled only here, btnADD_Click runs only after a small row has been
        ' picked.
        btnADD.Enabled = True

    End Sub

End Class
