''' <summary>
''' イメージ（Btn_No, Page）のタイトル・テキスト・行数・豆図の編集。OK で書き込み、
''' ページ・印刷・PDF が読む行ごとのデータ（TextTmp / TextTmpF）も作り直す。
''' </summary>
Public Class FrmTextEdit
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
        If TitleRtf <> RtfU(RTxtTitle.Rtf) Or TextRtf <> RtfU(RTxtText.Rtf) Or TextLine(Btn_No, Page) <> Val(cmbLine.Text) Or cbMame.Checked <> (Mamezu(Btn_No, Page) = 1) Then
            ChangeTag = "変更"
        End If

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

        TtxtReflesh()
        TxtReflesh()

        Me.Close()
    End Sub

    ''' <summary>
    ''' FrmMain.TtxtReflesh と同じ：タイトルを1行目だけにし、その最大の文字サイズを TextTmpF(8) に記録する。
    ''' </summary>
    Private Sub TtxtReflesh()
        Dim Cnt As Short
        Dim RCnt As Short
        Dim CL As Integer

        RTxtPhotoTitle.Rtf = PhotoTitle(Btn_No, Page)
        RTxtPhotoTitle.Select(RTxtPhotoTitle.TextLength, 0)
        RTxtPhotoTitle.SelectedText = vbCrLf

        TextTmpF(8, Btn_No, Page) = 8

        For Cnt = 1 To RTxtPhotoTitle.Text.Length
            RTxtPhotoTitle.SelectionStart = 0
            RTxtPhotoTitle.SelectionLength = Cnt
            CL = RTxtPhotoTitle.GetLineFromCharIndex(RTxtPhotoTitle.SelectionLength)
            If CL <> 0 Then
                RTxtTemp.Rtf = RtfU(RTxtPhotoTitle.SelectedRtf)
                For RCnt = 0 To RTxtTemp.Text.TrimEnd(ControlChars.Lf).Length - 1
                    RTxtTemp.SelectionStart = RCnt
                    RTxtTemp.SelectionLength = 1
                    RTxtTemp.SelectionFont = New Font(RTxtTemp.SelectionFont.FontFamily, RTxtTemp.SelectionFont.Size, RTxtTemp.SelectionFont.Style)
                    RTxtTemp.SelectionColor = RTxtTemp.SelectionColor
                    If RTxtTemp.SelectionFont.Size > TextTmpF(8, Btn_No, Page) Then
                        TextTmpF(8, Btn_No, Page) = RTxtTemp.SelectionFont.Size
                    End If
                Next
                PhotoTitle(Btn_No, Page) = RtfU(RTxtTemp.Rtf)
                RTxtPhotoTitle.SelectedText = ""
                Exit For
            End If
        Next

        RTxtWord.Clear()
        RTxtTemp.Clear()
    End Sub

    ''' <summary>
    ''' FrmMain.TxtReflesh と同じ：テキストを最大8行に分け、各行の RTF を TextTmp(0..7)、最大の文字サイズを TextTmpF(0..7) に記録する。
    ''' </summary>
    Private Sub TxtReflesh()
        Dim Cnt As Integer
        Dim RCnt As Integer
        Dim TCnt As Integer
        Dim CL As Integer

        For Cnt = 0 To 7
            TextTmp(Cnt, Btn_No, Page) = ""
            TextTmpF(Cnt, Btn_No, Page) = 8
        Next

        RTxtWord.Rtf = TextData(Btn_No, Page)
        RTxtWord.Select(RTxtWord.TextLength, 0)
        RTxtWord.SelectedText = vbCrLf

        For Cnt = 0 To 7
            For RCnt = 1 To RTxtWord.Text.Length
                RTxtWord.SelectionStart = 0
                RTxtWord.SelectionLength = RCnt
                CL = RTxtWord.GetLineFromCharIndex(RTxtWord.SelectionLength)
                If CL <> 0 Then
                    RTxtTemp.Rtf = RtfU(RTxtWord.SelectedRtf)
                    For TCnt = 0 To RTxtTemp.Text.TrimEnd(ControlChars.Lf).Length - 1
                        RTxtTemp.SelectionStart = TCnt
                        RTxtTemp.SelectionLength = 1
                        RTxtTemp.SelectionFont = New Font(RTxtTemp.SelectionFont.FontFamily, RTxtTemp.SelectionFont.Size, RTxtTemp.SelectionFont.Style)
                        RTxtTemp.SelectionColor = RTxtTemp.SelectionColor
                        If RTxtTemp.SelectionFont.Size > TextTmpF(Cnt, Btn_No, Page) Then
                            TextTmpF(Cnt, Btn_No, Page) = RTxtTemp.SelectionFont.Size
                        End If
                    Next
                    TextTmp(Cnt, Btn_No, Page) = RtfU(RTxtTemp.Rtf)
                    RTxtWord.SelectedText = ""
                    Exit For
                End If
            Next
        Next

        RTxtWord.Clear()
        RTxtTemp.Clear()
    End Sub
End Class
