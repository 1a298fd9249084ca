''' <summary>
''' A dialog that edits four three-digit station numbers, two for the start side and two for the end
''' side, and exchanges them with the caller through the four-slot KanriTMP array. On load, any
''' existing values are copied into the text boxes and the form switches to edit wording. Confirming
''' validates each field, writes all four back to KanriTMP and closes the form. Cancelling empties
''' all four slots and closes.
''' </summary>
Public Class FrmKanriDis

    Private Sub btnADD_Click(sender As Object, e As EventArgs) Handles btnADD.Click
        ' A blank field is skipped. Otherwise the loop walks the characters left to right, because
        ' Right(text, i) then Left(…, 1) gives position Len−i+1. A non-digit raises the digit
        ' message, and a digit raises the length message unless the length is 3. For example, "12"
        ' fails on the length check at '1', while "1a3" passes at '1' and then fails at 'a'.
        If txtStA.Text <> "" Then
            For i As Int16 = txtStA.Text.Length To 1 Step -1
                If Char.IsDigit(Strings.Left(Strings.Right(txtStA.Text, i), 1)) = False Then
                    MsgBox("数字以外の文字は入力できません。", MsgBoxStyle.Information, "距離標情報")
                    txtStA.Focus()
                    txtStA.SelectAll()
                    Exit Sub
                ElseIf txtStA.Text.Length <> 3 Then
                    MsgBox("桁数が不足しています。起点側測点は3桁固定です。", MsgBoxStyle.Information, "距離標情報")
                    txtStA.Focus()
                    txtStA.SelectAll()
                    Exit Sub
                End If
            Next
        End If
        If txtStB.Text <> "" Then
            For i As Int16 = txtStB.Text.Length To 1 Step -1
                If Char.IsDigit(Strings.Left(Strings.Right(txtStB.Text, i), 1)) = False Then
                    MsgBox("数字以外の文字は入力できません。", MsgBoxStyle.Information, "距離標情報")
                    txtStB.Focus()
                    txtStB.SelectAll()
                    Exit Sub
                ElseIf txtStB.Text.Length <> 3 Then
                    MsgBox("桁数が不足しています。起点側測点は3桁固定です。", MsgBoxStyle.Information, "距離標情報")
                    txtStB.Focus()
                    txtStB.SelectAll()
                    Exit Sub
                End If
            Next
        End If
        If txtEnA.Text <> "" Then
            For i As Int16 = txtEnA.Text.Length To 1 Step -1
                If Char.IsDigit(Strings.Left(Strings.Right(txtEnA.Text, i), 1)) = False Then
                    MsgBox("数字以外の文字は入力できません。", MsgBoxStyle.Information, "距離標情報")
                    txtEnA.Focus()
                    txtEnA.SelectAll()
                    Exit Sub
                ElseIf txtEnA.Text.Length <> 3 Then
                    MsgBox("桁数が不足しています。終点側測点は3桁固定です。", MsgBoxStyle.Information, "距離標情報")
                    txtEnA.Focus()
                    txtEnA.SelectAll()
                    Exit Sub
                End If
            Next
        End If
        If txtEnB.Text <> "" Then
            For i As Int16 = txtEnB.Text.Length To 1 Step -1
                If Char.IsDigit(Strings.Left(Strings.Right(txtEnB.Text, i), 1)) = False Then
                    MsgBox("数字以外の文字は入力できません。", MsgBoxStyle.Information, "距離標情報")
                    txtEnB.Focus()
                    txtEnB.SelectAll()
                    Exit Sub
                ElseIf txtEnB.Text.Length <> 3 Then
                    MsgBox("桁数が不足しています。終点側測点は3桁固定です。", MsgBoxStyle.Information, "距離標情報")
                    txtEnB.Focus()
                    txtEnB.SelectAll()
                    Exit Sub
                End If
            Next
        End If
        ' The slots are written only after all four fields pass, so a rejected entry leaves
        ' KanriTMP unchanged. Blank fields are stored as empty strings.
        KanriTMP(0) = txtStA.Text
        KanriTMP(1) = txtStB.Text
        KanriTMP(2) = txtEnA.Text
        KanriTMP(3) = txtEnB.Text
        Me.Close()

    End Sub

    ''' <summary>
    ''' Clearing every slot means the caller reads an empty result, and the next opening of this
    ''' form starts in add mode.
    ''' </summary>
    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        KanriTMP(0) = ""
        KanriTMP(1) = ""
        KanriTMP(2) = ""
        KanriTMP(3) = ""
        Me.Close()
    End Sub

    Private Sub FrmKanriDis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A single non-empty slot is enough to load all four values and relabel the button and
        ' title for editing.
        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Or KanriTMP(2) <> "" Or KanriTMP(3) <> "" Then
            txtStA.Text = KanriTMP(0)
            txtStB.Text = KanriTMP(1)
            txtEnA.Text = KanriTMP(2)
            txtEnB.Text = KanriTMP(3)
            btnADD.Text = "変更"
            Me.Text = "距離標情報の編集"
        End If
    End Sub


End Class
