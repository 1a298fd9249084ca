''' <summary>
''' Lets the user pick a code and address from two linked grids and passes the result back through
''' the shared KanriTMP array. On load, non-empty KanriTMP entries are put in the text boxes.
''' Choosing a dgv_Ken row reloads dgv_shi, and clicking a dgv_shi row fills the boxes; add or
''' double-click writes them back, while cancel blanks both entries.
''' </summary>
Public Class FrmKanriAdr

    Private Sub btnADD_Click(sender As Object, e As EventArgs) Handles btnADD.Click

        KanriTMP(0) = txtCode.Text
        KanriTMP(1) = txtAdr.Text
        Me.Close()

    End Sub

    Private Sub dgv_shi_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_shi.CellDoubleClick
        ' A header row reports RowIndex -1, so a double-click there changes nothing and the form
        ' stays open.
        If e.RowIndex = -1 Then Exit Sub

        KanriTMP(0) = txtCode.Text
        KanriTMP(1) = txtAdr.Text
        Me.Close()
    End Sub

    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        KanriTMP(0) = ""
        KanriTMP(1) = ""
        Me.Close()
    End Sub

    Private Sub FrmKanriAdr_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.地域コード1TableAdapter.Fill(Me.Sekisan_H20DS_dta.地域コード1)

        ' The entries are joined before the test, so text in either one, such as code "" and
        ' address "X", switches the form to editing.
        If KanriTMP(0) & KanriTMP(1) <> "" Then
            txtCode.Text = KanriTMP(0)
            txtAdr.Text = KanriTMP(1)
            btnADD.Text = "変更"
            Me.Text = "住所情報の編集"

        End If

    End Sub

    Private Sub dgv_Ken_SelectionChanged(sender As Object, e As EventArgs) Handles dgv_Ken.SelectionChanged

        ' Any exception, such as a missing current row, skips the reload and leaves btnADD as it
        ' was.
        Try

            Dim KenCD As String = dgv_Ken(0, dgv_Ken.CurrentRow.Index).Value
            Me.地域コード2TableAdapter.Todou(Me.Sekisan_H20DS_dta.地域コード2, KenCD)

            btnADD.Enabled = True

        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgv_shi_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_shi.CellClick

        txtCode.Text = dgv_shi(0, dgv_shi.CurrentRow.Index).Value
        ' The address is column 1 of the current dgv_Ken row followed directly by column 1 of the
        ' dgv_shi row, with no separator.
        txtAdr.Text = dgv_Ken(1, dgv_Ken.CurrentRow.Index).Value & dgv_shi(1, dgv_shi.CurrentRow.Index).Value


    End Sub
End Class
