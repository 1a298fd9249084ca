''' <summary>
''' OK turns the radio choice into shared settings: the second option gives D_SaveType2 2 with
''' D_SaveOPT off, any other gives 1 with it on; Check sets SizeCheck.
''' </summary>
Public Class FrmSaveSizeC

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        If rdbSave2.Checked = True Then
            D_SaveType2 = 2
            D_SaveOPT = False
        Else
            D_SaveType2 = 1
            D_SaveOPT = True
        End If
        If Check.Checked = True Then
            SizeCheck = True
        Else
            SizeCheck = False
        End If
        Me.TopMost = False
        Me.Close()
    End Sub

    Private Sub FrmSaveSizeC_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.TopMost = True
    End Sub
End Class
