' Edits the photo date held in PhotoDate for the image picked by Btn_No and Page. On load, the
' picker shows the stored date, or today if none is stored. The Exif button can replace that value
' with the image file's DateTimeOriginal tag. OK writes the date back, or clears it. Cancel closes
' the form without writing anything.
Imports System.Drawing.Imaging
Public Class FrmDateSet

    Private Sub FrmDateSet_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If PhotoDate(Btn_No, Page) = "" Then
            Dim dtToday As Date = Today
            dtpDate.Value = dtToday
        Else
            ' The stored string is one that OK wrote as "yyyy/MM/dd", so it parses back into the
            ' same date.
            Dim dt As Date = Date.Parse(PhotoDate(Btn_No, Page))
            dtpDate.Value = dt
        End If

        ' In VB, + binds tighter than &, so the title number is one-based: Btn_No 0 shows "イメージ1".
        Text = "イメージ" & Btn_No + 1 & "　撮影日編集"
    End Sub
    Private Sub btnExif_Click(sender As Object, e As EventArgs) Handles btnExif.Click

        'イメージオブジェクトを生成 
        Dim bmp As New Bitmap(System.IO.Path.GetFullPath(FilePath(Btn_No, Page)))

        ' Exif情報を保持するためのオブジェクト
        Dim pi As PropertyItem
        ' flg stays 0 unless a valid Exif date reaches the picker, and that triggers the messages
        ' below.
        Dim flg As Int16 = 0

        'プロパティアイテムのコレクションを取得 
        For Each pi In bmp.PropertyItems
            'アイテムのIDが36867であればDateTimeOriginal
            If pi.Id = &H9003 And pi.Type = 2 Then
                ' 日時を取得
                Dim str As String = System.Text.Encoding.ASCII.GetString(pi.Value)
                ' Exif ASCII values end in a NUL byte, which would make the exact parse fail if
                ' left in.
                str = str.Trim(ChrW(0))

                ' A zero year means the camera recorded no date. Exif stores the date as
                ' "yyyy:MM:dd HH:mm:ss", e.g. "2019:05:03 14:22:10"; any other layout counts as none.
                Dim parsedDate As Date
                If Strings.Left(str.ToString, 4) = "0000" OrElse Not Date.TryParseExact(str, "yyyy:MM:dd HH:mm:ss", Nothing, Globalization.DateTimeStyles.None, parsedDate) Then
                        'Exif情報に日付データがない
                    Else
                        'Exifの日付データ取得
                        flg = 1
                        dtpDate.Value = parsedDate
                    End If
                End If
        Next

        If flg = 0 Then
            ' A non-empty PathNameB picks the message about binary-saved images over the generic
            ' one.
            If PathNameB <> "" Then
                MsgBox("一旦バイナリ形式で保存した画像のExif情報は取得できません。", MsgBoxStyle.Information, "Exif情報参照")
            Else
                MsgBox("画像のExif情報に日付データがありません。", vbOKOnly, "Exif情報取得エラー")
            End If
        End If

        'オブジェクトのリソースを解放する 
        bmp.Dispose()
 

    End Sub

    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        '撮影日情報の記録
        If cbClear.Checked Then
            PhotoDate(Btn_No, Page) = ""
        Else
            ' Uses the same format that Load parses back.
            PhotoDate(Btn_No, Page) = dtpDate.Value.ToString("yyyy/MM/dd")
        End If

        Me.Close()

    End Sub

    Private Sub cbClear_CheckedChanged(sender As Object, e As EventArgs) Handles cbClear.CheckedChanged
        ' While clearing is chosen, the date controls are locked, because OK ignores the picker.
        If cbClear.Checked Then
            dtpDate.Enabled = False
            btnExif.Enabled = False
        Else
            dtpDate.Enabled = True
            btnExif.Enabled = True
        End If
    End Sub
End Class
