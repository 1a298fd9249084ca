''' <summary>
''' Sets the True/False values in PT_Change for indices 0 to 2 on a chosen set of pages, then
''' closes; Cancel closes without writing anything. rbG picks even pages and rbK odd pages, and
''' otherwise all pages are set. rbRight writes False and any other choice writes True, and the same
''' value goes into PT_G, PT_K or both.
''' </summary>
Public Class FrmTxtLayC

    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim i As Short, j As Short
        If rbG.Checked Then
            ' Pages 2, 4, … up to MaxPage; if MaxPage is below 2 this loop never runs and PT_G
            ' keeps its old value.
            For j = 2 To MaxPage Step 2
                For i = 0 To 2
                    If rbRight.Checked Then
                        PT_Change(i, j) = False
                        PT_G = False
                    Else
                        PT_Change(i, j) = True
                        PT_G = True
                    End If
                Next i
            Next j
        ElseIf rbK.Checked Then
            ' Pages 1, 3, 5, … up to MaxPage.
            For j = 1 To MaxPage Step 2
                For i = 0 To 2
                    If rbRight.Checked Then
                        PT_Change(i, j) = False
                        PT_K = False
                    Else
                        PT_Change(i, j) = True
                        PT_K = True
                    End If
                Next i
            Next j
        Else
            For j = 1 To MaxPage
                For i = 0 To 2
                    If rbRight.Checked Then
                        PT_Change(i, j) = False
                        PT_G = False
                        PT_K = False
                    Else
                        PT_Change(i, j) = True
                        PT_G = True
                        PT_K = True
                    End If
                Next i
            Next j
        End If
        Close()
    End Sub
End Class
