''' <summary>
''' イメージ（Btn_No, Page）のタイトル・テキスト・行数・豆図の編集。OK で書き込み、
''' ページ・印刷・PDF が読む行ごとのデータ（TextTmp / TextTmpF）も作り直す。
''' </summary>
Public Class FrmTextEdit
    ''' <summary>
    ''' Title and body RTF as loaded, after RtfU, so OK can tell whether the user changed them.
    ''' </summary>
    Dim TitleRtf As String
    Dim TextRtf As String

    Private Sub FrmTextEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RTxtTitle.Font = New Font(D_TitleF, 12)
        RTxtText.Font = New Font(D_TextF, 12)
        RTxtTitle.Rtf = PhotoTitle(Btn_No, Page)
        RTxtText.Rtf = TextData(Btn_No, Page)
        ' 空の RTF は Mono では改行1つとして読まれるので、空欄から始める
        If RTxtTitle.Text.Trim = "" Then RTxtTitle.Clear()
        If RTxtText.Text.Trim = "" Then RTxtText.Clear()
        TitleRtf = RtfU(RTxtTitle.Rtf)
        TextRtf = RtfU(RTxtText.Rtf)
        cmbLine.Text = TextLine(Btn_No, Page)
        cbMame.Checked = (Mamezu(Btn_No, Page) = 1)

        Text = "イメージ" & Btn_No + 1 & "　テキスト・図"
    End Sub

    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Compares the normalised RTF, line count and figure flag with what was loaded; any
        ' difference sets ChangeTag, which this form never clears. Val turns an unreadable line
        ' count into 0.
        If TitleRtf <> RtfU(RTxtTitle.Rtf) Or TextRtf <> RtfU(RTxtText.Rtf) Or TextLine(Btn_No, Page) <> Val(cmbLine.Text) Or cbMame.Checked <> (Mamezu(Btn_No, Page) = 1) Then
            ChangeTag = "変更"
        End If

        ' The values are written back whether or not anything changed, and both RTF texts go
        ' through the same RtfU clean-up as at load.
        PhotoTitle(Btn_No, Page) = RtfU(RTxtTitle.Rtf)
        TextData(Btn_No, Page) = RtfU(RTxtText.Rtf)
        TextLine(Btn_No, Page) = Val(cmbLine.Text)

        ' 豆図なしにすると、MenuMameNo と同じく豆図の情報を消去する。
        If cbMame.Checked Then
            Mamezu(Btn_No, Page) = 1
        Else
            Mamezu(Btn_No, Page) = 0
            MameSize(Btn_No, Page) = ""
            MameTurn(Btn_No, Page) = 0
            MamePath(Btn_No, Page) = ""
            MameCutSave(Btn_No, Page) = ""
        End If

        FrmMain.TtxtReflesh()
        FrmMain.TxtReflesh()

        Me.Close()
    End Sub
End Class
