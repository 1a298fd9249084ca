' Handles caption formatting and clipboard editing for six rich-text fields, three photo titles
' and three boxes, acting on whichever of them are visible. Font, size and style changes go
' through the scratch field RTxtWord: the visible field's RTF is passed through RtfU into it, its
' selection is mirrored, the change is applied one character at a time, and the result is passed
' back through RtfU into each visible field. The reverse path runs on selection changes and reads
' the caret's font and color into cmbFont, cmbSize, cmbStyle and ColorBox. The shared flag TxtFont
' stops the combo handlers and the selection handler from re-entering one another while a pass
' runs. Cut, copy, paste, delete, undo and select-all pick one field from each group by
' visibility, and paste is routed through PasteU.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub cmbFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFont.SelectedIndexChanged

        ' TxtFont is True while another pass runs, including the selection handler's update of the
        ' combos, so a SelectedIndex set by code returns here without restyling any text.
        If TxtFont = True Then Exit Sub
        ' Set before any RTF or selection is assigned, so the SelectionChanged events those
        ' assignments raise stop at the guard in RTxtBoxR3_SelectionChanged instead of rewriting
        ' the combos mid-pass.
        TxtFont = True
        ' The six checks are independent Ifs, so if more than one field is visible, the last one
        ' in this order is the one left loaded in RTxtWord.
        If RTxtPhotoTitleR1.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR1.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR1.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR1.SelectionLength
        End If
        If RTxtPhotoTitleR2.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR2.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR2.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR2.SelectionLength
        End If
        If RTxtPhotoTitleR3.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR3.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR3.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR3.SelectionLength
        End If
        If RTxtBoxR1.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR1.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR1.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR1.SelectionLength
        End If
        If RTxtBoxR2.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR2.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR2.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR2.SelectionLength
        End If
        If RTxtBoxR3.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR3.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR3.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR3.SelectionLength
        End If
        ' Positions and lengths are held as Short, so the text must stay under 32768 characters; a
        ' larger value raises OverflowException on assignment.
        Dim i As Short
        Dim StLine As Short = RTxtWord.SelectionStart
        Dim ItemLine As Short = RTxtWord.SelectionLength
        ' A bare caret has no characters to change, so the font is set on the visible field's
        ' insertion point and applies to the text typed next.
        If ItemLine = 0 Then
            ' Size and style come from the character at the caret in the scratch copy, so only the
            ' family changes.
            Dim MyFont1 As New System.Drawing.Font(cmbFont.SelectedItem.ToString, RTxtWord.SelectionFont.Size, RTxtWord.SelectionFont.Style)
            If RTxtPhotoTitleR1.Visible = True Then
                RTxtPhotoTitleR1.SelectionFont = MyFont1
                RTxtPhotoTitleR1.Focus()
            End If
            If RTxtPhotoTitleR2.Visible = True Then
                RTxtPhotoTitleR2.SelectionFont = MyFont1
                RTxtPhotoTitleR2.Focus()
            End If
            If RTxtPhotoTitleR3.Visible = True Then
                RTxtPhotoTitleR3.SelectionFont = MyFont1
                RTxtPhotoTitleR3.Focus()
            End If
            If RTxtBoxR1.Visible = True Then
                RTxtBoxR1.SelectionFont = MyFont1
                RTxtBoxR1.Focus()
            End If
            If RTxtBoxR2.Visible = True Then
                RTxtBoxR2.SelectionFont = MyFont1
                RTxtBoxR2.Focus()
            End If
            If RTxtBoxR3.Visible = True Then
                RTxtBoxR3.SelectionFont = MyFont1
                RTxtBoxR3.Focus()
            End If

        Else

            ' Visits each selected character on its own. For example, start 3 and length 2 visit
            ' positions 3 and 4, and each keeps its own size and style even when the selection
            ' mixes them.
            For i = StLine To StLine + ItemLine - 1
                RTxtWord.SelectionStart = i
                RTxtWord.SelectionLength = 1
                ' Uses the one-character selection's current size and style, so only the family
                ' from cmbFont replaces the old one.
                RTxtWord.SelectionFont = New Font(cmbFont.SelectedItem.ToString, RTxtWord.SelectionFont.Size, RTxtWord.SelectionFont.Style)
            Next

            ' Each visible field receives the whole restyled RTF and gets its original selection
            ' back, so the user still sees the same range highlighted.
            If RTxtPhotoTitleR1.Visible = True Then
                RTxtPhotoTitleR1.Rtf = RtfU(RTxtWord.Rtf)
                RTxtPhotoTitleR1.SelectionStart = StLine
                RTxtPhotoTitleR1.SelectionLength = ItemLine
                RTxtPhotoTitleR1.Focus()
            End If
            If RTxtPhotoTitleR2.Visible = True Then
                RTxtPhotoTitleR2.Rtf = RtfU(RTxtWord.Rtf)
                RTxtPhotoTitleR2.SelectionStart = StLine
                RTxtPhotoTitleR2.SelectionLength = ItemLine
                RTxtPhotoTitleR2.Focus()
            End If
            If RTxtPhotoTitleR3.Visible = True Then
                RTxtPhotoTitleR3.Rtf = RtfU(RTxtWord.Rtf)
                RTxtPhotoTitleR3.SelectionStart = StLine
                RTxtPhotoTitleR3.SelectionLength = ItemLine
                RTxtPhotoTitleR3.Focus()
            End If
            If RTxtBoxR1.Visible = True Then
                RTxtBoxR1.Rtf = RtfU(RTxtWord.Rtf)
                RTxtBoxR1.SelectionStart = StLine
                RTxtBoxR1.SelectionLength = ItemLine
                RTxtBoxR1.Focus()
            End If
            If RTxtBoxR2.Visible = True Then
                RTxtBoxR2.Rtf = RtfU(RTxtWord.Rtf)
                RTxtBoxR2.SelectionStart = StLine
                RTxtBoxR2.SelectionLength = ItemLine
                RTxtBoxR2.Focus()
            End If
            If RTxtBoxR3.Visible = True Then
                RTxtBoxR3.Rtf = RtfU(RTxtWord.Rtf)
                RTxtBoxR3.SelectionStart = StLine
                RTxtBoxR3.SelectionLength = ItemLine
                RTxtBoxR3.Focus()
            End If
        End If

        ' Emptying the scratch field before clearing the flag leaves no stale text for the next
        ' pass to pick up.
        RTxtWord.Clear()
        TxtFont = False

    End Sub

    ''' <summary>
    ''' Follows the same pass as cmbFont_SelectedIndexChanged, but changes only the size, keeping
    ''' each character's family and style.
    ''' </summary>
    Private Sub cmbSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSize.SelectedIndexChanged


        If TxtFont = True Then Exit Sub
        TxtFont = True
        If RTxtPhotoTitleR1.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR1.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR1.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR1.SelectionLength
        End If
        If RTxtPhotoTitleR2.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR2.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR2.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR2.SelectionLength
        End If
        If RTxtPhotoTitleR3.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR3.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR3.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR3.SelectionLength
        End If
        If RTxtBoxR1.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR1.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR1.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR1.SelectionLength
        End If
        If RTxtBoxR2.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR2.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR2.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR2.SelectionLength
        End If
        If RTxtBoxR3.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR3.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR3.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR3.SelectionLength
        End If
        Dim i As Short
        Dim StLine As Short = RTxtWord.SelectionStart
        Dim ItemLine As Short = RTxtWord.SelectionLength
        If ItemLine = 0 Then
            ' SelectedItem is converted late-bound to the Single size argument, so every cmbSize
            ' item must convert to a number.
            Dim MyFont1 As New System.Drawing.Font(RTxtWord.SelectionFont.FontFamily, cmbSize.SelectedItem, RTxtWord.SelectionFont.Style)
            If RTxtPhotoTitleR1.Visible = True Then
                RTxtPhotoTitleR1.SelectionFont = MyFont1
                RTxtPhotoTitleR1.Focus()
            End If
            If RTxtPhotoTitleR2.Visible = True Then
                RTxtPhotoTitleR2.SelectionFont = MyFont1
                RTxtPhotoTitleR2.Focus()
            End If
            If RTxtPhotoTitleR3.Visible = True Then
                RTxtPhotoTitleR3.SelectionFont = MyFont1
                RTxtPhotoTitleR3.Focus()
            End If
            If RTxtBoxR1.Visible = True Then
                RTxtBoxR1.SelectionFont = MyFont1
                RTxtBoxR1.Focus()
            End If
            If RTxtBoxR2.Visible = True Then
                RTxtBoxR2.SelectionFont = MyFont1
                RTxtBoxR2.Focus()
            End If
            If RTxtBoxR3.Visible = True Then
                RTxtBoxR3.SelectionFont = MyFont1
                RTxtBoxR3.Focus()
            End If

        Else
            ' Shows the selection length in the status bar before the per-character loop runs.
            lblStatus.Text = "SelLength <> 0 :  " & ItemLine

            For i = StLine To StLine + ItemLine - 1
                RTxtWord.SelectionStart = i
                RTxtWord.SelectionLength = 1
                ' Each character keeps its own family and style; only the point size from cmbSize
                ' is replaced.
                RTxtWord.SelectionFont = New Font(RTxtWord.SelectionFont.FontFamily, cmbSize.SelectedItem, RTxtWord.SelectionFont.Style)
            Next

            If RTxtPhotoTitleR1.Visible = True Then
                RTxtPhotoTitleR1.Rtf = RtfU(RTxtWord.Rtf)
                RTxtPhotoTitleR1.SelectionStart = StLine
                RTxtPhotoTitleR1.SelectionLength = ItemLine
                RTxtPhotoTitleR1.Focus()
            End If
            If RTxtPhotoTitleR2.Visible = True Then
                RTxtPhotoTitleR2.Rtf = RtfU(RTxtWord.Rtf)
                RTxtPhotoTitleR2.SelectionStart = StLine
                RTxtPhotoTitleR2.SelectionLength = ItemLine
                RTxtPhotoTitleR2.Focus()
            End If
            If RTxtPhotoTitleR3.Visible = True Then
                RTxtPhotoTitleR3.Rtf = RtfU(RTxtWord.Rtf)
                RTxtPhotoTitleR3.SelectionStart = StLine
                RTxtPhotoTitleR3.SelectionLength = ItemLine
                RTxtPhotoTitleR3.Focus()
            End If
            If RTxtBoxR1.Visible = True Then
                RTxtBoxR1.Rtf = RtfU(RTxtWord.Rtf)
                RTxtBoxR1.SelectionStart = StLine
                RTxtBoxR1.SelectionLength = ItemLine
                RTxtBoxR1.Focus()
            End If
            If RTxtBoxR2.Visible = True Then
                RTxtBoxR2.Rtf = RtfU(RTxtWord.Rtf)
                RTxtBoxR2.SelectionStart = StLine
                RTxtBoxR2.SelectionLength = ItemLine
                RTxtBoxR2.Focus()
            End If
            If RTxtBoxR3.Visible = True Then
                RTxtBoxR3.Rtf = RtfU(RTxtWord.Rtf)
                RTxtBoxR3.SelectionStart = StLine
                RTxtBoxR3.SelectionLength = ItemLine
                RTxtBoxR3.Focus()
            End If

        End If

        RTxtWord.Clear()
        TxtFont = False

    End Sub

    ''' <summary>
    ''' Follows the same pass as cmbFont_SelectedIndexChanged, but replaces the style with the one
    ''' named in cmbStyle.
    ''' </summary>
    Private Sub cmbStyle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStyle.SelectedIndexChanged

        If TxtFont = True Then Exit Sub
        TxtFont = True
        If RTxtPhotoTitleR1.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR1.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR1.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR1.SelectionLength
        End If
        If RTxtPhotoTitleR2.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR2.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR2.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR2.SelectionLength
        End If
        If RTxtPhotoTitleR3.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR3.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR3.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR3.SelectionLength
        End If
        If RTxtBoxR1.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR1.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR1.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR1.SelectionLength
        End If
        If RTxtBoxR2.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR2.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR2.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR2.SelectionLength
        End If
        If RTxtBoxR3.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR3.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR3.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR3.SelectionLength
        End If
        Dim i As Short
        Dim StLine As Short = RTxtWord.SelectionStart
        Dim ItemLine As Short = RTxtWord.SelectionLength
        If ItemLine = 0 Then
            ' Starts as Regular, so a cmbStyle text that matches none of the four names below
            ' gives a regular font at the caret.
            Dim MyFont1 As New System.Drawing.Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, FontStyle.Regular)
            ' The four names map to Regular, Italic, Bold and Bold Or Italic, in the same order as
            ' the indexes the selection handler sets.
            Select Case cmbStyle.Text
                Case "標準"
                    MyFont1 = New System.Drawing.Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, FontStyle.Regular)
                Case "斜体"
                    MyFont1 = New System.Drawing.Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, FontStyle.Italic)
                Case "太字"
                    MyFont1 = New System.Drawing.Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, FontStyle.Bold)
                Case "太字斜体"
                    MyFont1 = New System.Drawing.Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, FontStyle.Bold Or FontStyle.Italic)
            End Select

            If RTxtPhotoTitleR1.Visible = True Then
                RTxtPhotoTitleR1.SelectionFont = MyFont1
                RTxtPhotoTitleR1.Focus()
            End If
            If RTxtPhotoTitleR2.Visible = True Then
                RTxtPhotoTitleR2.SelectionFont = MyFont1
                RTxtPhotoTitleR2.Focus()
            End If
            If RTxtPhotoTitleR3.Visible = True Then
                RTxtPhotoTitleR3.SelectionFont = MyFont1
                RTxtPhotoTitleR3.Focus()
            End If
            If RTxtBoxR1.Visible = True Then
                RTxtBoxR1.SelectionFont = MyFont1
                RTxtBoxR1.Focus()
            End If
            If RTxtBoxR2.Visible = True Then
                RTxtBoxR2.SelectionFont = MyFont1
                RTxtBoxR2.Focus()
            End If
            If RTxtBoxR3.Visible = True Then
                RTxtBoxR3.SelectionFont = MyFont1
                RTxtBoxR3.Focus()
            End If

        Else


            For i = StLine To StLine + ItemLine - 1
                RTxtWord.SelectionStart = i
                RTxtWord.SelectionLength = 1

                ' The chosen style replaces the whole style, so an underline or strikeout on a
                ' character is dropped. Text matching no name leaves that character unchanged.
                Select Case cmbStyle.Text
                    Case "標準"
                        RTxtWord.SelectionFont = New Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, FontStyle.Regular)
                    Case "斜体"
                        RTxtWord.SelectionFont = New Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, FontStyle.Italic)
                    Case "太字"
                        RTxtWord.SelectionFont = New Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, FontStyle.Bold)
                    Case "太字斜体"
                        RTxtWord.SelectionFont = New Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, FontStyle.Bold Or FontStyle.Italic)
                End Select
            Next

            If RTxtPhotoTitleR1.Visible = True Then
                RTxtPhotoTitleR1.Rtf = RtfU(RTxtWord.Rtf)
                RTxtPhotoTitleR1.SelectionStart = StLine
                RTxtPhotoTitleR1.SelectionLength = ItemLine
                RTxtPhotoTitleR1.Focus()
            End If
            If RTxtPhotoTitleR2.Visible = True Then
                RTxtPhotoTitleR2.Rtf = RtfU(RTxtWord.Rtf)
                RTxtPhotoTitleR2.SelectionStart = StLine
                RTxtPhotoTitleR2.SelectionLength = ItemLine
                RTxtPhotoTitleR2.Focus()
            End If
            If RTxtPhotoTitleR3.Visible = True Then
                RTxtPhotoTitleR3.Rtf = RtfU(RTxtWord.Rtf)
                RTxtPhotoTitleR3.SelectionStart = StLine
                RTxtPhotoTitleR3.SelectionLength = ItemLine
                RTxtPhotoTitleR3.Focus()
            End If
            If RTxtBoxR1.Visible = True Then
                RTxtBoxR1.Rtf = RtfU(RTxtWord.Rtf)
                RTxtBoxR1.SelectionStart = StLine
                RTxtBoxR1.SelectionLength = ItemLine
                RTxtBoxR1.Focus()
            End If
            If RTxtBoxR2.Visible = True Then
                RTxtBoxR2.Rtf = RtfU(RTxtWord.Rtf)
                RTxtBoxR2.SelectionStart = StLine
                RTxtBoxR2.SelectionLength = ItemLine
                RTxtBoxR2.Focus()
            End If
            If RTxtBoxR3.Visible = True Then
                RTxtBoxR3.Rtf = RtfU(RTxtWord.Rtf)
                RTxtBoxR3.SelectionStart = StLine
                RTxtBoxR3.SelectionLength = ItemLine
                RTxtBoxR3.Focus()
            End If
        End If

        RTxtWord.Clear()
        TxtFont = False

    End Sub

    ''' <summary>
    ''' Runs on every caret move and on entering any of the six fields, and shows the caret's font
    ''' and color in the combos and ColorBox without changing the text.
    ''' </summary>
    Private Sub RTxtBoxR3_SelectionChanged(sender As Object, e As EventArgs) Handles RTxtBoxR1.SelectionChanged, RTxtBoxR2.SelectionChanged, RTxtBoxR3.SelectionChanged _
    , RTxtPhotoTitleR1.SelectionChanged, RTxtPhotoTitleR2.SelectionChanged, RTxtPhotoTitleR3.SelectionChanged _
    , RTxtBoxR1.Enter, RTxtBoxR2.Enter, RTxtBoxR3.Enter _
    , RTxtPhotoTitleR1.Enter, RTxtPhotoTitleR2.Enter, RTxtPhotoTitleR3.Enter

        If TxtFont = True Then Exit Sub
        ' Mono's SelectionColor, SelectionFont and SelectionStart setter keep using the length last
        ' given to SelectionLength (a pick, コピー or すべて選択 sets one) after the caret moves, so a bare
        ' caret gets its 0 back before they are used.
        If sender.SelectionLength = 0 Then sender.SelectionLength = 0
        ' Loads the visible field into the scratch field as the formatting passes do, so the last
        ' visible field in this order is the one read.
        If RTxtPhotoTitleR1.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR1.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR1.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR1.SelectionLength
        End If
        If RTxtPhotoTitleR2.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR2.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR2.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR2.SelectionLength
        End If
        If RTxtPhotoTitleR3.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtPhotoTitleR3.Rtf)
            RTxtWord.SelectionStart = RTxtPhotoTitleR3.SelectionStart
            RTxtWord.SelectionLength = RTxtPhotoTitleR3.SelectionLength
        End If

        If RTxtBoxR1.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR1.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR1.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR1.SelectionLength
        End If
        If RTxtBoxR2.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR2.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR2.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR2.SelectionLength
        End If
        If RTxtBoxR3.Visible = True Then
            RTxtWord.Rtf = RtfU(RTxtBoxR3.Rtf)
            RTxtWord.SelectionStart = RTxtBoxR3.SelectionStart
            RTxtWord.SelectionLength = RTxtBoxR3.SelectionLength
        End If

        ' When the scratch field reports no single font, the combos and color are left showing
        ' their previous values.
        If RTxtWord.SelectionFont Is Nothing Then

        Else
            ' Only a bare caret updates the controls. With a range selected they keep their
            ' previous values, so a combo pick then applies across the whole range.
            If RTxtWord.SelectionLength <> 0 Then
                RTxtWord.Clear()
                Exit Sub
            End If

            Dim i As Short
            Dim MyFont1 As New System.Drawing.Font(RTxtWord.SelectionFont.FontFamily, RTxtWord.SelectionFont.Size, RTxtWord.SelectionFont.Style)

            ' Setting SelectedIndex raises the combo's SelectedIndexChanged when the index
            ' changes. TxtFont makes that handler return at once, so the box is not restyled.
            TxtFont = True
            ' The loop has no Exit For, so the last item equal to the font name wins. If none
            ' matches, the index stays where it was.
            For i = 0 To cmbFont.Items.Count - 1
                If cmbFont.Items.Item(i) = MyFont1.Name Then
                    cmbFont.SelectedIndex = i
                End If
            Next

            For i = 0 To cmbSize.Items.Count - 1
                ' Int truncates the size before the late-bound comparison. A 10.5-point font
                ' matches item 10, and a size with no item leaves cmbSize unchanged.
                If cmbSize.Items.Item(i) = Int(MyFont1.SizeInPoints) Then
                    cmbSize.SelectedIndex = i
                End If
            Next

            ' Only the four plain combinations are matched. A style that also carries underline or
            ' strikeout leaves cmbStyle as it was.
            Select Case MyFont1.Style
                Case FontStyle.Regular
                    cmbStyle.SelectedIndex = 0
                Case FontStyle.Italic
                    cmbStyle.SelectedIndex = 1
                Case FontStyle.Bold
                    cmbStyle.SelectedIndex = 2
                Case FontStyle.Bold Or FontStyle.Italic
                    cmbStyle.SelectedIndex = 3
            End Select
            TxtFont = False

            ' Starts from the scratch copy's color, then each visible field's own SelectionColor
            ' overwrites it, so the last visible field decides.
            ColorBox.ForeColor = RTxtWord.SelectionColor
            If RTxtPhotoTitleR1.Visible = True Then
                ColorBox.ForeColor = RTxtPhotoTitleR1.SelectionColor
            End If
            If RTxtPhotoTitleR2.Visible = True Then
                ColorBox.ForeColor = RTxtPhotoTitleR2.SelectionColor
            End If
            If RTxtPhotoTitleR3.Visible = True Then
                ColorBox.ForeColor = RTxtPhotoTitleR3.SelectionColor
            End If
            If RTxtBoxR1.Visible = True Then
                ColorBox.ForeColor = RTxtBoxR1.SelectionColor
            End If
            If RTxtBoxR2.Visible = True Then
                ColorBox.ForeColor = RTxtBoxR2.SelectionColor
            End If
            If RTxtBoxR3.Visible = True Then
                ColorBox.ForeColor = RTxtBoxR3.SelectionColor
            End If
        End If

        ' Reached on every path except the early exit above, which clears the scratch field
        ' itself.
        RTxtWord.Clear()

    End Sub

    ''' <summary>
    ''' Leaving any of the three combos sends focus back to the visible fields in order, so the last
    ''' visible one keeps it.
    ''' </summary>
    Private Sub cmbFont_Leave(sender As Object, e As EventArgs) Handles cmbFont.Leave, cmbSize.Leave, cmbStyle.Leave

        If RTxtPhotoTitleR1.Visible = True Then
            RTxtPhotoTitleR1.Focus()
        End If
        If RTxtPhotoTitleR2.Visible = True Then
            RTxtPhotoTitleR2.Focus()
        End If
        If RTxtPhotoTitleR3.Visible = True Then
            RTxtPhotoTitleR3.Focus()
        End If
        If RTxtBoxR1.Visible = True Then
            RTxtBoxR1.Focus()
        End If
        If RTxtBoxR2.Visible = True Then
            RTxtBoxR2.Focus()
        End If
        If RTxtBoxR3.Visible = True Then
            RTxtBoxR3.Focus()
        End If

    End Sub

    Private Sub MenuCut_Click(sender As Object, e As EventArgs) Handles MenuCut.Click

        M_Cut()

    End Sub

    Private Sub M_Cut()

        ' The copy runs first, while the selection still exists, before Cut removes the text.
        M_Copy()
        ' Within each group only the first visible field is cut.
        If RTxtPhotoTitleR1.Visible = True Then
            RTxtPhotoTitleR1.Cut()
        ElseIf RTxtPhotoTitleR2.Visible = True Then
            RTxtPhotoTitleR2.Cut()
        ElseIf RTxtPhotoTitleR3.Visible = True Then
            RTxtPhotoTitleR3.Cut()
        End If

        ' The box group has a final Else, so RTxtBoxR3 is cut whenever neither RTxtBoxR1 nor
        ' RTxtBoxR2 is visible, whether or not it is visible itself.
        If RTxtBoxR1.Visible = True Then
            RTxtBoxR1.Cut()
        ElseIf RTxtBoxR2.Visible = True Then
            RTxtBoxR2.Cut()
        Else
            RTxtBoxR3.Cut()
        End If

    End Sub

    Private Sub MenuCopy_Click(sender As Object, e As EventArgs) Handles MenuCopy.Click
        M_Copy()
    End Sub

    ''' <summary>
    ''' Copies the selection to the clipboard, leaving the field and its selection unchanged.
    ''' (Mono では Cut と Paste で貼り戻すと Mono の RTF を読み戻して日本語が化けるので Copy にする)
    ''' </summary>
    Private Sub M_Copy()
        ' Int16 holds the selection length and start, so positions above 32767 raise
        ' OverflowException.
        Dim i As Int16
        Dim j As Int16

        If RTxtPhotoTitleR1.Visible = True Then
            i = RTxtPhotoTitleR1.SelectionLength
            j = RTxtPhotoTitleR1.SelectionStart
            ' An empty selection in a visible title field leaves the whole method, so the box
            ' group is not copied in that call.
            If i = 0 Then Exit Sub
            RTxtPhotoTitleR1.Copy()
            RTxtPhotoTitleR1.SelectionStart = j
            RTxtPhotoTitleR1.SelectionLength = i

        ElseIf RTxtPhotoTitleR2.Visible = True Then
            i = RTxtPhotoTitleR2.SelectionLength
            j = RTxtPhotoTitleR2.SelectionStart
            If i = 0 Then Exit Sub
            RTxtPhotoTitleR2.Copy()
            RTxtPhotoTitleR2.SelectionStart = j
            RTxtPhotoTitleR2.SelectionLength = i

        ElseIf RTxtPhotoTitleR3.Visible = True Then
            i = RTxtPhotoTitleR3.SelectionLength
            j = RTxtPhotoTitleR3.SelectionStart
            If i = 0 Then Exit Sub
            RTxtPhotoTitleR3.Copy()
            RTxtPhotoTitleR3.SelectionStart = j
            RTxtPhotoTitleR3.SelectionLength = i

        End If

        ' Unlike the title group, an empty box selection is skipped without returning, and the
        ' final Else falls to RTxtBoxR3 whenever neither of the other boxes is visible.
        If RTxtBoxR1.Visible = True Then
            i = RTxtBoxR1.SelectionLength
            j = RTxtBoxR1.SelectionStart
            If i <> 0 Then
                RTxtBoxR1.Copy()
                RTxtBoxR1.SelectionStart = j
                RTxtBoxR1.SelectionLength = i
            End If

        ElseIf RTxtBoxR2.Visible = True Then
            i = RTxtBoxR2.SelectionLength
            j = RTxtBoxR2.SelectionStart
            If i <> 0 Then
                RTxtBoxR2.Copy()
                RTxtBoxR2.SelectionStart = j
                RTxtBoxR2.SelectionLength = i
            End If
        Else
            i = RTxtBoxR3.SelectionLength
            j = RTxtBoxR3.SelectionStart
            If i <> 0 Then
                RTxtBoxR3.Copy()
                RTxtBoxR3.SelectionStart = j
                RTxtBoxR3.SelectionLength = i
            End If
        End If

    End Sub

    ''' <summary>
    ''' Pastes into the first visible title field, then into one box field chosen the same way as in
    ''' M_Cut, so both groups can receive the clipboard in one click.
    ''' </summary>
    Private Sub MenuPaste_Click(sender As Object, e As EventArgs) Handles MenuPaste.Click
        If RTxtPhotoTitleR1.Visible = True Then
            PasteU(RTxtPhotoTitleR1)
        ElseIf RTxtPhotoTitleR2.Visible = True Then
            PasteU(RTxtPhotoTitleR2)
        ElseIf RTxtPhotoTitleR3.Visible = True Then
            PasteU(RTxtPhotoTitleR3)
        End If

        If RTxtBoxR1.Visible = True Then
            PasteU(RTxtBoxR1)
        ElseIf RTxtBoxR2.Visible = True Then
            PasteU(RTxtBoxR2)
        Else
            PasteU(RTxtBoxR3)
        End If
    End Sub

    ' Mono の Copy・Cut がクリップボードに置く RTF は \'6BB5 の形で、Paste がそのまま読むと日本語などが化けるので、
    ' RtfU で直して TextInU で入れる。Ctrl+V も同じく
    Private Sub PasteU(ByVal Box As RichTextBox)
        ' With no RTF on the clipboard, the field's own Paste inserts whatever other format the
        ' clipboard holds.
        If Clipboard.ContainsData(DataFormats.Rtf) Then TextInU(Box, Clipboard.GetData(DataFormats.Rtf)) Else Box.Paste()
    End Sub

    Private Sub RTxtBoxR1_KeyDown(sender As Object, e As KeyEventArgs) Handles RTxtBoxR1.KeyDown, RTxtBoxR2.KeyDown, RTxtBoxR3.KeyDown _
    , RTxtPhotoTitleR1.KeyDown, RTxtPhotoTitleR2.KeyDown, RTxtPhotoTitleR3.KeyDown
        ' Only an exact Ctrl+V is caught, so Ctrl+Shift+V still uses the default paste. Handled
        ' stops that default, so the text is inserted once, through PasteU, into the field that
        ' raised the key.
        If e.KeyData = (Keys.Control Or Keys.V) Then e.Handled = True : PasteU(sender)
    End Sub

    ''' <summary>
    ''' Assigning an empty SelectedText removes the selected range. At a bare caret nothing is
    ''' removed.
    ''' </summary>
    Private Sub MenuDel_Click(sender As Object, e As EventArgs) Handles MenuDel.Click
        ' Uses the same field choice as cut: the first visible title field, then a box field with
        ' RTxtBoxR3 as the fallback.
        If RTxtPhotoTitleR1.Visible = True Then
            RTxtPhotoTitleR1.SelectedText = ""
        ElseIf RTxtPhotoTitleR2.Visible = True Then
            RTxtPhotoTitleR2.SelectedText = ""
        ElseIf RTxtPhotoTitleR3.Visible = True Then
            RTxtPhotoTitleR3.SelectedText = ""
        End If

        If RTxtBoxR1.Visible = True Then
            RTxtBoxR1.SelectedText = ""
        ElseIf RTxtBoxR2.Visible = True Then
            RTxtBoxR2.SelectedText = ""
        Else
            RTxtBoxR3.SelectedText = ""
        End If

    End Sub

    ''' <summary>
    ''' Undo runs on one field from each group, chosen by the same visibility order as cut and
    ''' delete.
    ''' </summary>
    Private Sub MenuUndo_Click(sender As Object, e As EventArgs) Handles MenuUndo.Click
        If RTxtPhotoTitleR1.Visible = True Then
            RTxtPhotoTitleR1.Undo()
        ElseIf RTxtPhotoTitleR2.Visible = True Then
            RTxtPhotoTitleR2.Undo()
        ElseIf RTxtPhotoTitleR3.Visible = True Then
            RTxtPhotoTitleR3.Undo()
        End If

        If RTxtBoxR1.Visible = True Then
            RTxtBoxR1.Undo()
        ElseIf RTxtBoxR2.Visible = True Then
            RTxtBoxR2.Undo()
        Else
            RTxtBoxR3.Undo()
        End If
    End Sub

    ''' <summary>
    ''' Selects all text in the first visible title field and in one box field, falling back to
    ''' RTxtBoxR3, so the next Copy or Cut acts on the whole content.
    ''' </summary>
    Private Sub MenuAll_Click(sender As Object, e As EventArgs) Handles MenuAll.Click
        If RTxtPhotoTitleR1.Visible = True Then
            RTxtPhotoTitleR1.SelectAll()
        ElseIf RTxtPhotoTitleR2.Visible = True Then
            RTxtPhotoTitleR2.SelectAll()
        ElseIf RTxtPhotoTitleR3.Visible = True Then
            RTxtPhotoTitleR3.SelectAll()
        End If

        If RTxtBoxR1.Visible = True Then
            RTxtBoxR1.SelectAll()
        ElseIf RTxtBoxR2.Visible = True Then
            RTxtBoxR2.SelectAll()
        Else
            RTxtBoxR3.SelectAll()
        End If
    End Sub


End Class
