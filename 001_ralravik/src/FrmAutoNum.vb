''' <summary>
''' Writes a running number, wrapped in the text of txtMae and txtAto, into the photo titles held in
''' PhotoTitle over a chosen range of pages and image slots. The page and slot controls keep the
''' start no later than the end, and each slot list holds three entries where PageLayout for that
''' page is 0 and two otherwise. The other handlers refresh the preview in lblRei as the inputs
''' change. After a Yes to the warning, BtnOK_Click rewrites each title's RTF, sets ChangeTag and
''' closes the form, while Cancel closes it without writing anything.
''' </summary>
Public Class FrmAutoNum
    Dim Num As String
    Private Sub FrmAutoNum_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Num = "１"
        ' At load the preview uses the fixed full-width digit in Num rather than StartNum, until
        ' one of the handlers below rewrites lblRei.
        lblRei.Text = txtMae.Text + Num + txtAto.Text
        StartPage.Maximum = MaxPage
        StartPage.Value = 1
        StartImage.SelectedIndex = 0
        LastPage.Maximum = MaxPage
        ' When this changes the value, LastPage_ValueChanged runs, which fills LastImage and
        ' selects its last slot.
        LastPage.Value = MaxPage
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim pp As Short, II As Short, kk As Short
        ' NNN goes up once per slot and carries across pages. Example: start 5, pages 1 to 2,
        ' start slot index 1, page 1 layout 0, last slot index 2 gives titles 5 and 6 on page 1
        ' and 7, 8 and 9 on page 2.
        Dim NNN As Short = CShort(StartNum.Value)
        Dim SI, EI As Short
        If MsgBox("オートナンバーを挿入すると元に戻せません。" & vbCr & vbCr & "実行してもよろしいですか？",
                           MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton1, "確認") = MsgBoxResult.Yes Then
            ' The page range is inclusive, and only the first and last pages use the chosen slots.
            For pp = CShort(StartPage.Value) To CShort(LastPage.Value)
                If pp = StartPage.Value Then
                    SI = StartImage.SelectedIndex
                Else
                    SI = 0
                End If
                If pp = LastPage.Value Then
                    EI = LastImage.SelectedIndex
                Else
                    ' Pages between the first and last run to their final slot: index 2 for layout
                    ' 0 (three slots), index 1 otherwise.
                    If PageLayout(pp) = 0 Then
                        EI = 2
                    Else
                        EI = 1
                    End If
                End If
                For II = SI To EI
                    ' The selection is collapsed to position 0 so that SelectionFont reads the
                    ' first character's format. The rdbSou branches then insert the new text at
                    ' position 0, ahead of the existing title, while the other branches replace
                    ' the whole text.
                    RTxtPhotoTitle.Rtf = PhotoTitle(II, pp)
                    RTxtPhotoTitle.SelectionStart = 0
                    RTxtPhotoTitle.SelectionLength = 0
                    ' rdbNone is tested first, so when it is checked the numbered branches below
                    ' are never reached; those branches then choose between the plain ToString
                    ' digits and the full-width ones.
                    If rdbNone.Checked = True And rdbSou.Checked = False Then
                        RTxtPhotoTitle.Text = txtMae.Text & txtAto.Text
                    ElseIf rdbNone.Checked = True And rdbSou.Checked = True Then
                        RTxtTemp.Text = txtMae.Text & txtAto.Text
                        RTxtTemp.SelectAll()
                        ' The inserted text takes the font family, size and style of the title's
                        ' first character so that it matches.
                        RTxtTemp.Font = New Font(RTxtPhotoTitle.SelectionFont.FontFamily, RTxtPhotoTitle.SelectionFont.Size, RTxtPhotoTitle.SelectionFont.Style)
                        RTxtPhotoTitle.SelectedRtf = RtfU(RTxtTemp.SelectedRtf)
                    ElseIf rdbZen.Checked = False And rdbSou.Checked = False Then
                        RTxtPhotoTitle.Text = txtMae.Text & NNN & txtAto.Text
                    ElseIf rdbZen.Checked = False And rdbSou.Checked = True Then
                        RTxtTemp.Text = txtMae.Text & NNN & txtAto.Text
                        RTxtTemp.SelectAll()
                        RTxtTemp.Font = New Font(RTxtPhotoTitle.SelectionFont.FontFamily, RTxtPhotoTitle.SelectionFont.Size, RTxtPhotoTitle.SelectionFont.Style)
                        RTxtPhotoTitle.SelectedRtf = RtfU(RTxtTemp.SelectedRtf)
                    ElseIf rdbZen.Checked = True And rdbSou.Checked = False Then
                        ' StrConv with Wide turns the digits into full-width forms, so 12 becomes
                        ' １２.
                        RTxtPhotoTitle.Text = txtMae.Text & StrConv(NNN.ToString, VbStrConv.Wide, 0) & txtAto.Text
                    ElseIf rdbZen.Checked = True And rdbSou.Checked = True Then
                        RTxtTemp.Text = txtMae.Text & StrConv(NNN.ToString, VbStrConv.Wide, 0) & txtAto.Text
                        RTxtTemp.SelectAll()
                        RTxtTemp.Font = New Font(RTxtPhotoTitle.SelectionFont.FontFamily, RTxtPhotoTitle.SelectionFont.Size, RTxtPhotoTitle.SelectionFont.Style)
                        RTxtPhotoTitle.SelectedRtf = RtfU(RTxtTemp.SelectedRtf)
                    End If
                    ' Each character's own colour is applied again one at a time after the text is
                    ' written. The range stops at Length - 1: Mono throws for a selection starting at
                    ' Length, which Windows accepted.
                    For kk = 0 To RTxtPhotoTitle.Text.Length - 1
                        RTxtPhotoTitle.SelectionStart = kk
                        RTxtPhotoTitle.SelectionLength = 1
                        RTxtPhotoTitle.SelectionColor = RTxtPhotoTitle.SelectionColor
                    Next kk
                    ' The rewritten title goes back into the same slot and page, which is why the
                    ' warning says the change can't be undone.
                    PhotoTitle(II, pp) = RtfU(RTxtPhotoTitle.Rtf)
                    ' NNN still advances when rdbNone is checked, but it isn't used then.
                    NNN = NNN + 1
                Next II
            Next pp
            ' ChangeTag is set only on the confirmed path; Cancel and a No answer leave it
            ' unchanged.
            ChangeTag = "変更"
            Me.Close()
        End If
    End Sub
    Private Sub NumADD()
    End Sub
    Private Sub txtMae_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMae.TextChanged
        If rdbZen.Checked = True Then
            ' The preview picks Wide for rdbZen and Narrow for rdbHan, and shows only the prefix
            ' and suffix when neither is checked.
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Wide, 0) + txtAto.Text
        ElseIf rdbHan.Checked = True Then
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Narrow, 0) + txtAto.Text
        Else
            lblRei.Text = txtMae.Text + txtAto.Text
        End If
    End Sub
    Private Sub txtAto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAto.TextChanged
        If rdbZen.Checked = True Then
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Wide, 0) + txtAto.Text
        ElseIf rdbHan.Checked = True Then
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Narrow, 0) + txtAto.Text
        Else
            lblRei.Text = txtMae.Text + txtAto.Text
        End If
    End Sub

    ''' <summary>
    ''' KeyUp is also handled so that typed digits refresh the preview. There is no rdbNone case
    ''' here because StartNum is disabled while rdbNone is checked.
    ''' </summary>
    Private Sub StartNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartNum.ValueChanged, StartNum.KeyUp
        If rdbZen.Checked = True Then
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Wide, 0) + txtAto.Text
        Else
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Narrow, 0) + txtAto.Text
        End If
    End Sub
    Private Sub StartNum_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartNum.Leave
    End Sub
    Private Sub BtnCxl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCxl.Click
        Me.Close()
    End Sub

    Private Sub rdbZen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbZen.CheckedChanged
        If rdbZen.Checked = True Then
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Wide, 0) + txtAto.Text
        Else
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Narrow, 0) + txtAto.Text
        End If
    End Sub

    Private Sub StartPage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartPage.KeyUp, StartPage.ValueChanged
        ' Raising LastPage keeps the range from inverting, and that assignment runs
        ' LastPage_ValueChanged, which rebuilds LastImage.
        If LastPage.Value <= StartPage.Value Then
            LastPage.Value = StartPage.Value
        End If
        StartImage.Items.Clear()
        StartImage.Items.Add(" 1")
        StartImage.Items.Add(" 2")
        If PageLayout(StartPage.Value) = 0 Then
            StartImage.Items.Add(" 3")
        End If
        ' Changing the start page resets the start slot to the first image.
        StartImage.SelectedIndex = 0
    End Sub
    Private Sub LastPage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastPage.KeyUp, LastPage.ValueChanged
        If StartPage.Value >= LastPage.Value Then
            ' Lowering StartPage runs StartPage_ValueChanged, which resets StartImage to slot 0.
            StartPage.Value = LastPage.Value
        End If
        LastImage.Items.Clear()
        LastImage.Items.Add(" 1")
        LastImage.Items.Add(" 2")
        If PageLayout(LastPage.Value) = 0 Then
            LastImage.Items.Add(" 3")
            LastImage.SelectedIndex = 2
        Else
            LastImage.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' On a single page, a start slot after the end slot is swapped with it. For example, start
    ''' index 2 and end index 1 become 1 and 2. The assignments re-enter these handlers, but once
    ''' swapped the test is false, so it settles.
    ''' </summary>
    Private Sub StartImage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartImage.SelectedIndexChanged
        Dim si As Short
        If StartPage.Value = LastPage.Value Then
            If StartImage.SelectedIndex > LastImage.SelectedIndex Then
                si = LastImage.SelectedIndex
                LastImage.SelectedIndex = StartImage.SelectedIndex
                StartImage.SelectedIndex = si
            End If
        End If
    End Sub

    Private Sub LastImage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastImage.SelectedIndexChanged
        Dim si As Short
        ' This is the same swap, triggered from the end list, so either list can be changed first.
        If LastPage.Value = StartPage.Value Then
            If StartImage.SelectedIndex > LastImage.SelectedIndex Then
                si = StartImage.SelectedIndex
                StartImage.SelectedIndex = LastImage.SelectedIndex
                LastImage.SelectedIndex = si
            End If
        End If
    End Sub
    Private Sub rdbNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbNone.CheckedChanged
        ' Checking this disables the number controls and reduces the preview to the prefix and
        ' suffix; unchecking re-enables them without rebuilding the preview.
        If rdbNone.Checked = True Then
            StartNum.Enabled = False
            GroupBox3.Enabled = False
            GroupBox4.Enabled = False
            Label9.Enabled = False
            lblRei.Text = txtMae.Text + txtAto.Text
            Exit Sub
        End If
        StartNum.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        Label9.Enabled = True
    End Sub

    Private Sub rdbHan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbHan.CheckedChanged
        ' This runs both when rdbHan is checked and when it is unchecked, so the width comes from
        ' rdbZen rather than from rdbHan itself.
        If rdbZen.Checked = True Then
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Wide) + txtAto.Text
        Else
            lblRei.Text = txtMae.Text + StrConv(StartNum.Value, VbStrConv.Narrow) + txtAto.Text
        End If

    End Sub
End Class
