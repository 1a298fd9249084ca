''' <summary>
''' Edits a business keyword through KanriTMP(0), which serves as both input and result: non-empty
''' on load means edit mode, the add button stores the text box there, and cancel empties it;
''' picking a category lists its keywords, and picking a keyword fills the text box.
''' </summary>
Public Class FrmKanriGK
    Private Sub btnADD_Click(sender As System.Object, e As System.EventArgs) Handles btnADD.Click
        KanriTMP(0) = txtCode.Text
        Close()
    End Sub

    Private Sub btnCxl_Click(sender As System.Object, e As System.EventArgs) Handles btnCxl.Click
        ' An empty value is the cancelled result, the same value Load treats as a new entry.
        KanriTMP(0) = ""
        Close()
    End Sub
    Private Sub FrmKanriGK_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.業務キー_分類TableAdapter.Fill(Me.Sekisan_H20DS_dta._業務キー_分類)

        If KanriTMP(0) <> "" Then
            txtCode.Text = KanriTMP(0)
            btnADD.Text = "変更"
            Me.Text = "業務キーワードの編集"
        End If
        ' Only these three DN_G values set the limit to 20 characters; any other value leaves the
        ' designer's limit.
        If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Then txtCode.MaxLength = 20

    End Sub

    Private Sub dgv_Ken_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Bunrui.CellClick
        If e.RowIndex <> -1 Then
            Dim NBunrui As String
            ' Column 0 of the current row supplies the category that filters the keyword query.
            NBunrui = dgv_Bunrui.Item(0, dgv_Bunrui.CurrentRow.Index).Value
            Me.業務キーワードTableAdapter.Gyoumu_K(Me.Sekisan_H20DS_dta.業務キーワード, NBunrui)
            btnADD.Enabled = True
        End If
    End Sub

    Private Sub dgv_word_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_word.CellClick
        If e.RowIndex <> -1 Then
            txtCode.Text = dgv_word.Item(0, dgv_word.CurrentRow.Index).Value
        End If
    End Sub

End Class
