Partial Public Class FrmSetup
    Inherits System.Windows.Forms.Form

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        ' Assigning Text raises TextChanged again, but the second pass is already within the cap,
        ' so it stops there. The same holds for every length cap below.
        If Len(txtTitle.Text) > 8 Then txtTitle.Text = Microsoft.VisualBasic.Left(txtTitle.Text, 8)
    End Sub
    Private Sub txtKouNo_TextChanged(sender As Object, e As EventArgs) Handles txtKouNo.TextChanged
        If Len(txtKouNo.Text) > 5 Then txtKouNo.Text = Microsoft.VisualBasic.Left(txtKouNo.Text, 5)
    End Sub
    Private Sub txtNendo_TextChanged(sender As Object, e As EventArgs) Handles txtNendo.TextChanged
        If Len(txtNendo.Text) > 2 Then txtNendo.Text = Microsoft.VisualBasic.Left(txtNendo.Text, 2)
    End Sub
    Private Sub txtKou_TextChanged(sender As Object, e As EventArgs) Handles txtKou.TextChanged
        If Len(txtKou.Text) > 1 Then txtKou.Text = Microsoft.VisualBasic.Left(txtKou.Text, 1)
    End Sub
    Private Sub txtDai_TextChanged(sender As Object, e As EventArgs) Handles txtDai.TextChanged
        If Len(txtDai.Text) > 1 Then txtDai.Text = Microsoft.VisualBasic.Left(txtDai.Text, 1)
    End Sub
    Private Sub txtGou_TextChanged(sender As Object, e As EventArgs) Handles txtGou.TextChanged
        If Len(txtGou.Text) > 1 Then txtGou.Text = Microsoft.VisualBasic.Left(txtGou.Text, 1)
    End Sub
    Private Sub txtKouName_TextChanged(sender As Object, e As EventArgs) Handles txtKouName.TextChanged
        If Len(txtKouName.Text) > 5 Then txtKouName.Text = Microsoft.VisualBasic.Left(txtKouName.Text, 5)
    End Sub
    Private Sub txtKouKasyo_TextChanged(sender As Object, e As EventArgs) Handles txtKouKasyo.TextChanged
        If Len(txtKouKasyo.Text) > 5 Then txtKouKasyo.Text = Microsoft.VisualBasic.Left(txtKouKasyo.Text, 5)
    End Sub
    Private Sub txtKouAdd_TextChanged(sender As Object, e As EventArgs) Handles txtKouAdd.TextChanged
        If Len(txtKouAdd.Text) > 5 Then txtKouAdd.Text = Microsoft.VisualBasic.Left(txtKouAdd.Text, 5)
    End Sub
    Private Sub txtKouki_TextChanged(sender As Object, e As EventArgs) Handles txtKouki.TextChanged
        If Len(txtKouki.Text) > 5 Then txtKouki.Text = Microsoft.VisualBasic.Left(txtKouki.Text, 5)
    End Sub

    Private Sub txtChaku_TextChanged(sender As Object, e As EventArgs) Handles txtChaku.TextChanged
        If Len(txtChaku.Text) > 5 Then txtChaku.Text = Microsoft.VisualBasic.Left(txtChaku.Text, 5)
    End Sub

    Private Sub txtShun_TextChanged(sender As Object, e As EventArgs) Handles txtShun.TextChanged
        If Len(txtShun.Text) > 5 Then txtShun.Text = Microsoft.VisualBasic.Left(txtShun.Text, 5)
    End Sub

    Private Sub txtSekou_TextChanged(sender As Object, e As EventArgs) Handles txtSekou.TextChanged
        If Len(txtSekou.Text) > 5 Then txtSekou.Text = Microsoft.VisualBasic.Left(txtSekou.Text, 5)

    End Sub

    Private Sub txtNengou_TextChanged(sender As Object, e As EventArgs) Handles txtNengou.TextChanged
        If Len(txtNengou.Text) > 2 Then txtNengou.Text = Microsoft.VisualBasic.Left(txtNengou.Text, 2)
    End Sub


    Private Sub cmbP_L_TextChanged(sender As Object, e As EventArgs) Handles cmbP_L.TextChanged
        ' An empty box becomes 1, not 0. Any out-of-range value is clamped to 0..4. Each
        ' assignment re-enters this handler once and then settles.
        If cmbP_L.Text = "" Then cmbP_L.Text = 1
        If cmbP_L.Text < 0 Then cmbP_L.Text = 0
        If cmbP_L.Text > 4 Then cmbP_L.Text = 4
    End Sub

    Private Sub cmbT_L_TextChanged(sender As Object, e As EventArgs) Handles cmbT_L.TextChanged
        If cmbT_L.Text = "" Then cmbT_L.Text = 1
        If cmbT_L.Text < 0 Then cmbT_L.Text = 0
        If cmbT_L.Text > 4 Then cmbT_L.Text = 4
    End Sub


    Private Sub txtStartPage_TextChanged(sender As Object, e As EventArgs) Handles txtStartPage.TextChanged
        ' Empty or non-numeric text resets to 1, and so does any value of 0 or below. The start
        ' page is therefore always a positive number, though fractions such as 2.5 are kept.
        If txtStartPage.Text = "" Then txtStartPage.Text = 1
        If IsNumeric(txtStartPage.Text) = False Then txtStartPage.Text = 1
        If IsNumeric(txtStartPage.Text) And txtStartPage.Text <= 0 Then txtStartPage.Text = 1

    End Sub

    ''' <summary>
    ''' Clicking the picture selects the matching paper-size option.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        RdbA4.Checked = True
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        rdbA3.Checked = True
    End Sub

    Private Sub rdbA3_CheckedChanged(sender As Object, e As EventArgs) Handles rdbA3.CheckedChanged
        ' A3 forces the rdbRyomenN choice and then locks GroupBox19. Setting the choice before
        ' disabling the group means the locked group never holds another option. Leaving A3
        ' unlocks the group but keeps rdbRyomenN selected.
        If rdbA3.Checked = True Then
            rdbRyomenN.Checked = True
            GroupBox19.Enabled = False

        Else
            GroupBox19.Enabled = True

        End If
    End Sub
    Private Sub rdbHA3_CheckedChanged(sender As Object, e As EventArgs) Handles rdbHA3.CheckedChanged

        ' GroupBox8 is usable only while rdbHA3 is checked.
        If rdbHA3.Checked = True Then
            GroupBox8.Enabled = True
        Else
            GroupBox8.Enabled = False

        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        MsgBox("専用ファイルへの関連付けを行います。")
        Try
            ' DEMO chooses which helper runs. Both names are built from the startup folder plus
            ' the assembly name, with a different suffix.
            If DEMO = True Then
                'インターナル用
                Dim p As System.Diagnostics.Process
                p = System.Diagnostics.Process.Start(Application.StartupPath & "\" & System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name) & "（体験版）関連付け.exe")
                ' The settings screen blocks until the helper exits.
                p.WaitForExit()
                p.Close()
                p.Dispose()


            Else
                'インターナル用
                Dim p As System.Diagnostics.Process
                p = System.Diagnostics.Process.Start(Application.StartupPath & "\" & System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name) & "関連付け.exe")
                p.WaitForExit()
                p.Close()
                p.Dispose()
            End If
        Catch ex As Exception
            ' Any exception here ends up as this message, including a missing helper or a launch
            ' that is refused.
            MsgBox("関連付けはキャンセルされました。")

        End Try

    End Sub

End Class
