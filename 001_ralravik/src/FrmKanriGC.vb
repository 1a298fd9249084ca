' A five-level cascading code picker whose only shared state is KanriTMP(0). Load fills the
' level-1 grid. A click in grid N refills grid N+1, filtered by the codes chosen in grids 1 to N,
' and refills every deeper grid with the placeholder "未選択" in place of each code. The add button
' is enabled only by a level-4 click and joins the five chosen codes into KanriTMP(0). Cancel
' clears KanriTMP(0).
Imports System.Data.SqlClient
Public Class FrmKanriGC


    Private Sub btnADD_Click(sender As Object, e As EventArgs) Handles btnADD.Click
        ' Codes are joined with no separator, so "1", "02", "3", "04", "5" give "1023045".
        KanriTMP(0) = dgv_Code1.Item(0, dgv_Code1.CurrentRow.Index).Value
        KanriTMP(0) &= dgv_Code2.Item(0, dgv_Code2.CurrentRow.Index).Value
        KanriTMP(0) &= dgv_Code3.Item(0, dgv_Code3.CurrentRow.Index).Value
        KanriTMP(0) &= dgv_Code4.Item(0, dgv_Code4.CurrentRow.Index).Value
        KanriTMP(0) &= dgv_Code5.Item(0, dgv_Code5.CurrentRow.Index).Value
        Me.Close()
    End Sub

    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        ' An empty result is also what Load reads as add mode on the next opening.
        KanriTMP(0) = ""
        Me.Close()
    End Sub

    Private Sub FrmKanriGC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.業務コード1_部門TableAdapter.Fill(Me.Sekisan_H20DS_dta._業務コード1_部門)

        ' A non-empty value on entry means an existing code is being edited, so the button and
        ' title switch to edit wording.
        If KanriTMP(0) <> "" Then
            btnADD.Text = "変更"
            Me.Text = "業務内容コードの編集"
        End If
    End Sub

    Private Sub dgv_Code1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Code1.CellClick
        ' A click on the column header row reports RowIndex -1 and is ignored.
        If e.RowIndex = -1 Then Exit Sub
        Dim dg1 As String = dgv_Code1.Item(0, dgv_Code1.CurrentRow.Index).Value
        Me.業務コード2_詳細部門TableAdapter.Gyoumu2(Me.Sekisan_H20DS_dta._業務コード2_詳細部門, dg1)
        ' Deeper levels get the placeholder so they keep no rows from a previously chosen branch.
        Me.業務コード3_業務段階TableAdapter.Gyoumu3(Me.Sekisan_H20DS_dta._業務コード3_業務段階, "未選択", "未選択")
        Me.業務コード4_業務内容TableAdapter.Gyoumu4(Me.Sekisan_H20DS_dta._業務コード4_業務内容, "未選択", "未選択", "未選択")
        Me.業務分野コードTableAdapter.Gyoumu5(Me.Sekisan_H20DS_dta.業務分野コード, "未選択", "未選択", "未選択", "未選択")

        ' Any change at a higher level invalidates the full selection until level 4 is clicked
        ' again.
        btnADD.Enabled = False
    End Sub


    Private Sub dgv_Code2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Code2.CellClick
        If e.RowIndex <> -1 Then
            Dim dg1 As String = dgv_Code1.Item(0, dgv_Code1.CurrentRow.Index).Value
            Dim dg2 As String = dgv_Code2.Item(0, dgv_Code2.CurrentRow.Index).Value

            Me.業務コード3_業務段階TableAdapter.Gyoumu3(Me.Sekisan_H20DS_dta._業務コード3_業務段階, dg1, dg2)
            Me.業務コード4_業務内容TableAdapter.Gyoumu4(Me.Sekisan_H20DS_dta._業務コード4_業務内容, "未選択", "未選択", "未選択")
            Me.業務分野コードTableAdapter.Gyoumu5(Me.Sekisan_H20DS_dta.業務分野コード, "未選択", "未選択", "未選択", "未選択")
            btnADD.Enabled = False
        End If
    End Sub

    Private Sub dgv_Code3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Code3.CellClick
        If e.RowIndex <> -1 Then
            Dim dg1 As String = dgv_Code1.Item(0, dgv_Code1.CurrentRow.Index).Value
            Dim dg2 As String = dgv_Code2.Item(0, dgv_Code2.CurrentRow.Index).Value
            Dim dg3 As String = dgv_Code3.Item(0, dgv_Code3.CurrentRow.Index).Value

            Me.業務コード4_業務内容TableAdapter.Gyoumu4(Me.Sekisan_H20DS_dta._業務コード4_業務内容, dg1, dg2, dg3)
            Me.業務分野コードTableAdapter.Gyoumu5(Me.Sekisan_H20DS_dta.業務分野コード, "未選択", "未選択", "未選択", "未選択")
            btnADD.Enabled = False
        End If
    End Sub

    Private Sub dgv_Code4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Code4.CellClick
        If e.RowIndex <> -1 Then
            Dim dg1 As String = dgv_Code1.Item(0, dgv_Code1.CurrentRow.Index).Value
            Dim dg2 As String = dgv_Code2.Item(0, dgv_Code2.CurrentRow.Index).Value
            Dim dg3 As String = dgv_Code3.Item(0, dgv_Code3.CurrentRow.Index).Value
            Dim dg4 As String = dgv_Code4.Item(0, dgv_Code4.CurrentRow.Index).Value

            Me.業務分野コードTableAdapter.Gyoumu5(Me.Sekisan_H20DS_dta.業務分野コード, dg1, dg2, dg3, dg4)
            ' This is the only place the add button becomes enabled.
            btnADD.Enabled = True
        End If
    End Sub


End Class
