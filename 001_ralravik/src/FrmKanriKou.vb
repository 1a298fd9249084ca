''' <summary>
''' Serves as a picker for a 工種 row and a 工法 row, handing the choice back through the shared
''' KanriTMP array. Selecting a row in dgv_Kousyu reloads the 工法 table using that row's column 0
''' key, so dgv_Kouhou lists only rows for that 工種. Confirming by button or double-click stores
''' column 1 of both current rows in KanriTMP(0) and KanriTMP(1), and cancelling empties both. On
''' load, existing KanriTMP values preselect matching rows.
''' </summary>
Public Class FrmKanriKou
    Private Sub btnADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnADD.Click
        KanriTMP(0) = dgv_Kousyu.Item(1, dgv_Kousyu.CurrentRow.Index).Value
        KanriTMP(1) = dgv_Kouhou.Item(1, dgv_Kouhou.CurrentRow.Index).Value
        Me.Close()
    End Sub

    Private Sub dgv_Kouhou_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Kouhou.CellDoubleClick
        ' RowIndex is -1 for a header double-click, which does not count as a choice.
        If e.RowIndex <> -1 Then
            KanriTMP(0) = dgv_Kousyu.Item(1, dgv_Kousyu.CurrentRow.Index).Value
            KanriTMP(1) = dgv_Kouhou.Item(1, dgv_Kouhou.CurrentRow.Index).Value
            Me.Close()
        End If
    End Sub

    Private Sub btnCxl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCxl.Click
        ' Both entries are emptied, so the Load check treats them as holding no prior selection.
        KanriTMP(0) = ""
        KanriTMP(1) = ""
        Me.Close()
    End Sub

    Private Sub FrmKanriKou_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.工種TableAdapter.Kousyu(Me.Sekisan_H20DS_dta.工種)

        ' The joined string is empty only when both entries are empty, so one filled entry is
        ' enough to preselect rows.
        If KanriTMP(0) & KanriTMP(1) <> "" Then
            '現在のデータを初期値に設定
            For I As Int16 = 0 To dgv_Kousyu.RowCount - 1
                If dgv_Kousyu.Rows(I).Cells(1).Value = KanriTMP(0) Then
                    dgv_Kousyu.CurrentCell = dgv_Kousyu.Rows(I).Cells(1)
                    dgv_Kousyu.Rows(I).Selected = True
                    Dim keycode As String = dgv_Kousyu.Item(0, dgv_Kousyu.SelectedRows(0).Index).Value
                    ' The 工法 rows are reloaded for the matched 工種 before the inner loop searches
                    ' them for KanriTMP(1).
                    Me.工法TableAdapter.Kouhou(Me.Sekisan_H20DS_dta.工法, keycode)
                    For Y As Int16 = 0 To dgv_Kouhou.RowCount - 1
                        If dgv_Kouhou.Rows(Y).Cells(1).Value = KanriTMP(1) Then
                            dgv_Kouhou.CurrentCell = dgv_Kouhou.Rows(Y).Cells(1)
                            dgv_Kouhou.Rows(Y).Selected = True
                        End If
                    Next
                End If
            Next
            btnADD.Text = "変更"
            Me.Text = "工種-工法・型式の編集"
        End If
    End Sub

    Private Sub dgv_Kousyu_SelectionChanged(sender As Object, e As EventArgs) Handles dgv_Kousyu.SelectionChanged
        Try
            Dim keycode As String = dgv_Kousyu.Item(0, dgv_Kousyu.CurrentRow.Index).Value
            Me.工法TableAdapter.Kouhou(Me.Sekisan_H20DS_dta.工法, keycode)
            btnADD.Enabled = True
        Catch ex As Exception
            ' The table is cleared and btnADD disabled only when a current row exists.
            If dgv_Kousyu.CurrentRow IsNot Nothing Then
                Me.Sekisan_H20DS_dta.工法.Clear()
                btnADD.Enabled = False
            End If
        End Try

    End Sub
End Class
