''' <summary>
''' Picks one code from a combo box and hands it back through KanriTMP(0), which serves as both
''' input and output. On load, a non-empty value selects the matching item and relabels the button
''' and title for editing. OK writes the selected item's text back, and Cancel writes an empty
''' string so the caller can tell nothing was chosen.
''' </summary>
Public Class FrmKanriWayC

    Private Sub btnADD_Click(sender As Object, e As EventArgs) Handles btnADD.Click

        KanriTMP(0) = Me.cmbWayC.SelectedItem.ToString

        Me.Close()

    End Sub

    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click

        KanriTMP(0) = ""
        '追加をキャンセル

        Me.Close()

    End Sub

    Private Sub FrmKanriWayC_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        cmbWayC.SelectedIndex = 0

        If KanriTMP(0) <> "" Then

            Select Case KanriTMP(0)

                Case "00　不明"
                    cmbWayC.SelectedIndex = 0

                Case "01　左岸"
                    cmbWayC.SelectedIndex = 1
                Case "02　右岸"
                    cmbWayC.SelectedIndex = 2
                Case "03　中洲"
                    cmbWayC.SelectedIndex = 3
                Case "10　上り線"
                    cmbWayC.SelectedIndex = 4
                Case "20　下り線"
                    cmbWayC.SelectedIndex = 5
                Case "30　上下線共通"
                    cmbWayC.SelectedIndex = 6
                Case "99　その他"
                    cmbWayC.SelectedIndex = 7

                ' An unrecognised value keeps index 0, but the form still switches to the edit
                ' captions below.
                Case Else

            End Select

            btnADD.Text = "変更"
            Me.Text = "左右岸上下線コードの編集"

        End If

    End Sub
End Class
