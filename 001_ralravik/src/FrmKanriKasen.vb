''' <summary>
''' Edits a 10-digit code shared through KanriTMP(0): Load prefills it and switches to edit mode
''' when nonempty, Add writes the validated value back, and Cancel clears it to "" before closing.
''' </summary>
Public Class FrmKanriKasen
    Private Sub btnADD_Click(sender As Object, e As EventArgs) Handles btnADD.Click
        ' With an empty box nothing happens and the form stays open.
        If txtCode.Text <> "" Then '管理番号入力あるか
            '1文字ずつ数字なのかを判定
            For myCnt As Int16 = txtCode.Text.Length To 1 Step -1
                ' Right then Left takes the character at position Length-myCnt+1, so counting down
                ' scans left to right; for "12a" the third pass checks "a".
                If Char.IsDigit(CChar(Strings.Left(Strings.Right(txtCode.Text, myCnt), 1))) = False Then
                    MsgBox("数字以外の文字は入力できません。", vbInformation, "河川コード")
                    txtCode.Focus()
                    Exit Sub
                ElseIf txtCode.Text.Length <> 10 Then
                    MsgBox("桁数が不足しています。河川コードは10桁固定です。", vbInformation, "河川コード")
                    txtCode.Focus()
                    Exit Sub
                End If
            Next myCnt
            KanriTMP(0) = txtCode.Text '一時変数へ値を渡す
            Me.Close() '閉じる
        End If
    End Sub

    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        KanriTMP(0) = ""
        Me.Close()
    End Sub

    Private Sub FrmKanriKasen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If KanriTMP(0) <> "" Then
            txtCode.Text = KanriTMP(0)
            btnADD.Text = "変更"
            Me.Text = "河川コードの編集"
        End If
    End Sub
End Class
