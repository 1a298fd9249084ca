''' <summary>
''' Lets the user choose an entry through three linked grids: clicking a 区分 row reloads the 種別 list
''' and resets the name list, and clicking a 種別 row loads names for that 区分 and 種別 and enables Add.
''' Add joins the current rows of all three grids into both slots of MdlMain.KanriTMP, and Cancel
''' blanks both slots. Both buttons close the form, leaving the result in KanriTMP.
''' </summary>
Public Class FrmKanriSuikei


    Private Sub FrmKanriSuikei_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.水系_区分TableAdapter.Fill(Me.Sekisan_H20DS_dta._水系_区分)

    End Sub

    Private Sub btnADD_Click(sender As Object, e As EventArgs) Handles btnADD.Click
        MdlMain.KanriTMP(0) = dgv_kubun.Item(0, dgv_kubun.CurrentRow.Index).Value & dgv_syubetu.Item(0, dgv_syubetu.CurrentRow.Index).Value & dgv_SuiName.Item(0, dgv_SuiName.CurrentRow.Index).Value
        MdlMain.KanriTMP(1) = dgv_kubun.Item(1, dgv_kubun.CurrentRow.Index).Value & dgv_syubetu.Item(1, dgv_syubetu.CurrentRow.Index).Value & dgv_SuiName.Item(1, dgv_SuiName.CurrentRow.Index).Value

        Close()

    End Sub

    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        MdlMain.KanriTMP(0) = ""
        MdlMain.KanriTMP(1) = ""
        Close()
    End Sub

    Private Sub dgv_kubun_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_kubun.CellClick
        ' Header clicks give RowIndex -1 and are ignored.
        If e.RowIndex = -1 Then Exit Sub

        Dim TMP As String = dgv_kubun.Item(0, dgv_kubun.CurrentRow.Index).Value


        Me.水系_種別TableAdapter.Sui_syubetu(Me.Sekisan_H20DS_dta._水系_種別, TMP)
        ' The name list is requeried with 未選択 as both keys, and Add is disabled until a 種別 row is
        ' clicked.
        Me.水系路線名称TableAdapter.Sui_Name(Me.Sekisan_H20DS_dta.水系路線名称, "未選択", "未選択")
        btnADD.Enabled = False
        If dgv_kubun.Item(1, dgv_kubun.CurrentRow.Index).Value = "水系" Then
            水系種別BindingSource.Sort = "コード2 DESC"
        Else
            水系種別BindingSource.Sort = "コード2 ASC"
        End If


    End Sub

    Private Sub dgv_syubetu_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_syubetu.CellClick
        If e.RowIndex = -1 Then Exit Sub
        Dim kubun As String = dgv_kubun.Item(0, dgv_kubun.CurrentRow.Index).Value
        Dim TMP As String = dgv_syubetu.Item(0, dgv_syubetu.CurrentRow.Index).Value

        Me.水系路線名称TableAdapter.Sui_Name(Me.Sekisan_H20DS_dta.水系路線名称, kubun, TMP)
        btnADD.Enabled = True
    End Sub

End Class
