''' <summary>
''' Shows, one at a time, the photos whose paths are in FindFilepath, with back and next buttons
''' stepping the 1-based Count through the list. Choosing a photo copies that photo's folder into
''' FindPath and FindFileName and sets ChangeTag before closing. Cancelling closes with Cxl set True
''' instead.
''' </summary>
Public Class PhotoOpenEr2

    ''' <summary>
    ''' 1-based position, so every lookup uses Count - 1; Count 3 of 5 reads FindFilepath(2).
    ''' </summary>
    Private Count As Short = 1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Disposing first releases the file that Image.FromFile holds open before the next photo
        ' loads.
        If PctPhoto1.Image IsNot Nothing Then PctPhoto1.Image.Dispose()
        PctPhoto1.Image = Nothing
        Me.Refresh()
        Count = Count - 1
        lblCount.Text = Count & " / " & FindFilepath.Length
        PctPhoto1.Image = Image.FromFile(FindFilepath(Count - 1))
        lblPath.Text = IO.Path.GetDirectoryName(FindFilepath(Count - 1))
        ' At the first photo the back button is disabled; the next button is always re-enabled
        ' here.
        If Count = 1 Then
            Button1.Enabled = False
        End If
        Button2.Enabled = True
    End Sub

    Private Sub PhotoOpenEr2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblMsg.Text = "検索の結果、同名のファイルが " & FindFilepath.Length & " あります。"
        lblCount.Text = Count & " / " & FindFilepath.Length
        PctPhoto1.Image = Image.FromFile(FindFilepath(Count - 1))
        lblPath.Text = IO.Path.GetDirectoryName(FindFilepath(Count - 1))
        ' Cxl stays False unless Button4 closes the form.
        Cxl = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Cxl = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If PctPhoto1.Image IsNot Nothing Then PctPhoto1.Image.Dispose()
        PctPhoto1.Image = Nothing
        Me.Refresh()
        Count = Count + 1
        lblCount.Text = Count & " / " & FindFilepath.Length
        PctPhoto1.Image = Image.FromFile(FindFilepath(Count - 1))
        lblPath.Text = IO.Path.GetDirectoryName(FindFilepath(Count - 1))
        If Count = FindFilepath.Length Then
            Button2.Enabled = False
        End If
        Button1.Enabled = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Keeps the old file name but moves it to the shown photo's folder, with a trailing
        ' backslash.
        FindPath = IO.Path.GetDirectoryName(FindFilepath(Count - 1)) & "\"
        FindFileName = FindPath & IO.Path.GetFileName(FindFileName)
        ChangeTag = "変更"
        Me.Text = Reflection.Assembly.GetExecutingAssembly.GetName.Name & " - " & PathName & "  " & "*"
        Me.Close()
    End Sub

    Private Sub PhotoOpenEr2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If PctPhoto1.Image IsNot Nothing Then PctPhoto1.Image.Dispose()
        PctPhoto1.Image = Nothing
    End Sub

End Class
