''' <summary>
''' Collects four station values through a dialog and passes them back through the shared KanriTMP
''' array, indices 0 to 3 in field order. On open, any non-empty KanriTMP entry switches the form to
''' edit mode and prefills the fields. The add button checks each filled field for digits only and a
''' fixed length (4, 3, 4, 3) before storing all four and closing. Cancel empties all four entries
''' instead, so the caller sees blanks even if values were present before.
''' </summary>
Public Class FrmKanriSoku

    Private Sub btnADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnADD.Click

        ' An empty field skips validation entirely and is later stored as an empty string, so
        ' partial input is accepted.
        If txtStA.Text <> "" Then
            For I As Int16 = txtStA.Text.Length To 1 Step -1
                ' Right then Left picks the character at position Length-I+1, so the loop walks
                ' left to right; for "12a4", I=2 yields "a".
                If Char.IsDigit(CChar(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(txtStA.Text, I), 1))) = False Then
                    MsgBox("数字以外の文字は入力できません。", MsgBoxStyle.Information, "測点情報")
                    txtStA.Focus()
                    txtStA.SelectAll()
                    Exit Sub
                Else
                    ' The length test sits inside the loop and fires on the first digit character,
                    ' so "12a" reports the length message rather than the non-digit one.
                    If txtStA.Text.Length <> 4 Then
                        MsgBox("桁数が不足しています。起点側測点-nは4桁固定です。", MsgBoxStyle.Information, "測点情報")
                        txtStA.Focus()
                        txtStA.SelectAll()
                        Exit Sub
                    End If
                End If
            Next
        End If

        If txtStB.Text <> "" Then
            For I As Int16 = txtStB.Text.Length To 1 Step -1
                If Char.IsDigit(CChar(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(txtStB.Text, I), 1))) = False Then
                    MsgBox("数字以外の文字は入力できません。", MsgBoxStyle.Information, "測点情報")
                    txtStB.Focus()
                    txtStB.SelectAll()
                    Exit Sub
                Else
                    ' Same scheme as the first field, but with a fixed width of three digits.
                    If txtStB.Text.Length <> 3 Then
                        MsgBox("桁数が不足しています。起点側測点-mは3桁固定です。", MsgBoxStyle.Information, "測点情報")
                        txtStB.Focus()
                        txtStB.SelectAll()
                        Exit Sub
                    End If
                End If
            Next
        End If

        If txtEnA.Text <> "" Then
            For I As Int16 = txtEnA.Text.Length To 1 Step -1
                If Char.IsDigit(CChar(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(txtEnA.Text, I), 1))) = False Then
                    MsgBox("数字以外の文字は入力できません。", MsgBoxStyle.Information, "測点情報")
                    txtEnA.Focus()
                    txtEnA.SelectAll()
                    Exit Sub
                Else
                    ' End-side fields repeat the start-side rules: four digits here, three in the
                    ' next block.
                    If txtEnA.Text.Length <> 4 Then
                        MsgBox("桁数が不足しています。終点側測点-nは4桁固定です。", MsgBoxStyle.Information, "測点情報")
                        txtEnA.Focus()
                        txtEnA.SelectAll()
                        Exit Sub
                    End If
                End If
            Next
        End If

        If txtEnB.Text <> "" Then
            For I As Int16 = txtEnB.Text.Length To 1 Step -1
                If Char.IsDigit(CChar(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(txtEnB.Text, I), 1))) = False Then
                    MsgBox("数字以外の文字は入力できません。", MsgBoxStyle.Information, "測点情報")
                    txtEnB.Focus()
                    txtEnB.SelectAll()
                    Exit Sub
                Else
                    If txtEnB.Text.Length <> 3 Then
                        MsgBox("桁数が不足しています。終点側測点-mは3桁固定です。", MsgBoxStyle.Information, "測点情報")
                        txtEnB.Focus()
                        txtEnB.SelectAll()
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' Reached only when every filled field passed both checks, so KanriTMP never holds a
        ' partly validated set.
        KanriTMP(0) = txtStA.Text
        KanriTMP(1) = txtStB.Text
        KanriTMP(2) = txtEnA.Text
        KanriTMP(3) = txtEnB.Text

        Close()

    End Sub

    Private Sub btnCxl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCxl.Click

        KanriTMP(0) = ""
        KanriTMP(1) = ""
        KanriTMP(2) = ""
        KanriTMP(3) = ""
        Close()

    End Sub

    Private Sub FrmKanriSoku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If all four entries are empty, the default button caption and window title stay, marking
        ' a new entry rather than an edit.
        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Or KanriTMP(2) <> "" Or KanriTMP(3) <> "" Then
            txtStA.Text = KanriTMP(0)
            txtStB.Text = KanriTMP(1)
            txtEnA.Text = KanriTMP(2)
            txtEnB.Text = KanriTMP(3)
            btnADD.Text = "変更"
            Me.Text = "測点情報の編集"
        End If

    End Sub

End Class
