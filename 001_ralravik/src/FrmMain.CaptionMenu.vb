' Handles the form's menu commands that insert stock phrases into the rich text boxes, set how
' many text lines print, switch the Mamezu setting on or off with its rotation, and toggle the
' per-box PT_Change layout buttons. A phrase item fills the scratch box RTxtTemp and selects all
' of it. MenuTextIn then copies that RTF into whichever title box and text box are visible, and
' TextInU puts the caret back after the inserted text. Each per-box setting lives in a
' two-dimensional array indexed by box and by the current Page. The box is 0 when RTxtBoxR1 is
' visible, 1 when RTxtBoxR2 is, and 2 otherwise. After changing stored state the handlers call
' changeTagC, and the Mamezu handlers also call MameChange.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Function"

    ''' <summary>
    ''' Rebuilds the 24 phrase menu items from D_SText, which must hold at least 24 entries; item N
    ''' reads index N-1. Every item is first reset to the placeholder caption and disabled, so a
    ''' phrase cleared since the last call does not keep its old caption or stay clickable.
    ''' </summary>
    Private Sub MenuTanReload()
        MenuTan1.Text = "未登録"
        MenuTan1.Enabled = False
        MenuTan2.Text = "未登録"
        MenuTan2.Enabled = False
        MenuTan3.Text = "未登録"
        MenuTan3.Enabled = False
        MenuTan4.Text = "未登録"
        MenuTan4.Enabled = False
        MenuTan5.Text = "未登録"
        MenuTan5.Enabled = False
        MenuTan6.Text = "未登録"
        MenuTan6.Enabled = False
        MenuTan7.Text = "未登録"
        MenuTan7.Enabled = False
        MenuTan8.Text = "未登録"
        MenuTan8.Enabled = False
        MenuTan9.Text = "未登録"
        MenuTan9.Enabled = False
        MenuTan10.Text = "未登録"
        MenuTan10.Enabled = False
        MenuTan11.Text = "未登録"
        MenuTan11.Enabled = False
        MenuTan12.Text = "未登録"
        MenuTan12.Enabled = False
        MenuTan13.Text = "未登録"
        MenuTan13.Enabled = False
        MenuTan14.Text = "未登録"
        MenuTan14.Enabled = False
        MenuTan15.Text = "未登録"
        MenuTan15.Enabled = False
        MenuTan16.Text = "未登録"
        MenuTan16.Enabled = False
        MenuTan17.Text = "未登録"
        MenuTan17.Enabled = False
        MenuTan18.Text = "未登録"
        MenuTan18.Enabled = False
        MenuTan19.Text = "未登録"
        MenuTan19.Enabled = False
        MenuTan20.Text = "未登録"
        MenuTan20.Enabled = False
        MenuTan21.Text = "未登録"
        MenuTan21.Enabled = False
        MenuTan22.Text = "未登録"
        MenuTan22.Enabled = False
        MenuTan23.Text = "未登録"
        MenuTan23.Enabled = False
        MenuTan24.Text = "未登録"
        MenuTan24.Enabled = False

        ' In VB a Nothing string compares equal to "", so empty and unset entries both leave their
        ' item disabled. A disabled item cannot be clicked, so the placeholder caption is never
        ' inserted as text.
        If Not D_SText(0) = "" Then
            MenuTan1.Text = D_SText(0)
            MenuTan1.Enabled = True
        End If
        If Not D_SText(1) = "" Then
            MenuTan2.Text = D_SText(1)
            MenuTan2.Enabled = True
        End If
        If Not D_SText(2) = "" Then
            MenuTan3.Text = D_SText(2)
            MenuTan3.Enabled = True
        End If
        If Not D_SText(3) = "" Then
            MenuTan4.Text = D_SText(3)
            MenuTan4.Enabled = True
        End If
        If Not D_SText(4) = "" Then
            MenuTan5.Text = D_SText(4)
            MenuTan5.Enabled = True
        End If
        If Not D_SText(5) = "" Then
            MenuTan6.Text = D_SText(5)
            MenuTan6.Enabled = True
        End If
        If Not D_SText(6) = "" Then
            MenuTan7.Text = D_SText(6)
            MenuTan7.Enabled = True
        End If
        If Not D_SText(7) = "" Then
            MenuTan8.Text = D_SText(7)
            MenuTan8.Enabled = True
        End If
        If Not D_SText(8) = "" Then
            MenuTan9.Text = D_SText(8)
            MenuTan9.Enabled = True
        End If
        If Not D_SText(9) = "" Then
            MenuTan10.Text = D_SText(9)
            MenuTan10.Enabled = True
        End If
        If Not D_SText(10) = "" Then
            MenuTan11.Text = D_SText(10)
            MenuTan11.Enabled = True
        End If
        If Not D_SText(11) = "" Then
            MenuTan12.Text = D_SText(11)
            MenuTan12.Enabled = True
        End If
        If Not D_SText(12) = "" Then
            MenuTan13.Text = D_SText(12)
            MenuTan13.Enabled = True
        End If
        If Not D_SText(13) = "" Then
            MenuTan14.Text = D_SText(13)
            MenuTan14.Enabled = True
        End If
        If Not D_SText(14) = "" Then
            MenuTan15.Text = D_SText(14)
            MenuTan15.Enabled = True
        End If
        If Not D_SText(15) = "" Then
            MenuTan16.Text = D_SText(15)
            MenuTan16.Enabled = True
        End If
        If Not D_SText(16) = "" Then
            MenuTan17.Text = D_SText(16)
            MenuTan17.Enabled = True
        End If
        If Not D_SText(17) = "" Then
            MenuTan18.Text = D_SText(17)
            MenuTan18.Enabled = True
        End If
        If Not D_SText(18) = "" Then
            MenuTan19.Text = D_SText(18)
            MenuTan19.Enabled = True
        End If
        If Not D_SText(19) = "" Then
            MenuTan20.Text = D_SText(19)
            MenuTan20.Enabled = True
        End If
        If Not D_SText(20) = "" Then
            MenuTan21.Text = D_SText(20)
            MenuTan21.Enabled = True
        End If
        If Not D_SText(21) = "" Then
            MenuTan22.Text = D_SText(21)
            MenuTan22.Enabled = True
        End If
        If Not D_SText(22) = "" Then
            MenuTan23.Text = D_SText(22)
            MenuTan23.Enabled = True
        End If
        If Not D_SText(23) = "" Then
            MenuTan24.Text = D_SText(23)
            MenuTan24.Enabled = True
        End If

        ' The two free-text items keep their captions and only follow whether D_Text1 and D_Text2
        ' hold text, because their click handlers insert those strings rather than the caption.
        If D_Text1 = "" Then
            MenuText1.Enabled = False
        Else
            MenuText1.Enabled = True
        End If
        If D_Text2 = "" Then
            MenuText2.Enabled = False
        Else
            MenuText2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Expects RTxtTemp to hold the text to insert with all of it selected. The two If chains run
    ''' independently. The first visible title box, checked in order R1, R2, R3, gets the text, or
    ''' none does if none is visible. The text-box chain always inserts into one box and falls back
    ''' to RTxtBoxR3 when neither R1 nor R2 is visible. A single click can therefore insert into two
    ''' boxes.
    ''' </summary>
    Private Sub MenuTextIn()
        If RTxtPhotoTitleR1.Visible = True Then
            ' The scratch font is set from the target's selection before SelectedRtf is read, so
            ' the inserted RTF carries the target's family, size and style. SelectionFont is
            ' Nothing when the target selection spans more than one font; the box's own font is
            ' taken then.
            RTxtTemp.Font = If(RTxtPhotoTitleR1.SelectionFont, RTxtPhotoTitleR1.Font)
            TextInU(RTxtPhotoTitleR1, RTxtTemp.SelectedRtf)
        ElseIf RTxtPhotoTitleR2.Visible = True Then
            RTxtTemp.Font = If(RTxtPhotoTitleR2.SelectionFont, RTxtPhotoTitleR2.Font)
            TextInU(RTxtPhotoTitleR2, RTxtTemp.SelectedRtf)
        ElseIf RTxtPhotoTitleR3.Visible = True Then
            RTxtTemp.Font = If(RTxtPhotoTitleR3.SelectionFont, RTxtPhotoTitleR3.Font)
            TextInU(RTxtPhotoTitleR3, RTxtTemp.SelectedRtf)
        End If
        ' The scratch font is set again here, so the second insertion takes the text box's font
        ' rather than the title box's font from the first chain.
        If RTxtBoxR1.Visible = True Then
            RTxtTemp.Font = If(RTxtBoxR1.SelectionFont, RTxtBoxR1.Font)
            TextInU(RTxtBoxR1, RTxtTemp.SelectedRtf)
        ElseIf RTxtBoxR2.Visible = True Then
            RTxtTemp.Font = If(RTxtBoxR2.SelectionFont, RTxtBoxR2.Font)
            TextInU(RTxtBoxR2, RTxtTemp.SelectedRtf)
        Else
            RTxtTemp.Font = If(RTxtBoxR3.SelectionFont, RTxtBoxR3.Font)
            TextInU(RTxtBoxR3, RTxtTemp.SelectedRtf)
        End If
        ' Clearing the scratch box afterwards means the next click starts from an empty box and a
        ' fresh selection.
        RTxtTemp.Clear()
    End Sub

    ' Mono の SelectedRtf は欄の末尾に入れるとキャレットを 1 文字手前に残し、次の語がその前に入るので、入れた文字の後ろに置き直す
    Private Sub TextInU(ByVal Box As RichTextBox, ByVal Rtf As String)
        ' n is the length the box keeps apart from the insert: its current length minus the
        ' selection that is about to be replaced.
        Dim n As Integer = Box.TextLength - Box.SelectionLength
        Dim s As Integer = Box.SelectionStart
        ' The RTF is passed through RtfU before assignment. Setting SelectedRtf replaces the
        ' current selection, or inserts at the caret when the selection is empty.
        Box.SelectedRtf = RtfU(Rtf)
        ' After the replacement, TextLength - n is the inserted length, so the caret lands right
        ' after it. Example: "abcdef" with "cd" selected (start 2, length 2) gives n = 4.
        ' Inserting "XYZ" gives "abXYZef", length 7, and the caret goes to 2 + 7 - 4 = 5, just
        ' after Z.
        Box.SelectionStart = s + Box.TextLength - n
    End Sub

    ''' <summary>
    ''' Each phrase item inserts its own caption. SelectAll is needed because MenuTextIn reads
    ''' SelectedRtf, which covers only the selection; without it nothing would be inserted.
    ''' </summary>
    Private Sub MenuTan1_Click(sender As Object, e As EventArgs) Handles MenuTan1.Click
        RTxtTemp.Text = MenuTan1.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan2_Click(sender As Object, e As EventArgs) Handles MenuTan2.Click
        RTxtTemp.Text = MenuTan2.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan3_Click(sender As Object, e As EventArgs) Handles MenuTan3.Click
        RTxtTemp.Text = MenuTan3.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan4_Click(sender As Object, e As EventArgs) Handles MenuTan4.Click
        RTxtTemp.Text = MenuTan4.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan5_Click(sender As Object, e As EventArgs) Handles MenuTan5.Click
        RTxtTemp.Text = MenuTan5.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan6_Click(sender As Object, e As EventArgs) Handles MenuTan6.Click
        RTxtTemp.Text = MenuTan6.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan7_Click(sender As Object, e As EventArgs) Handles MenuTan7.Click
        RTxtTemp.Text = MenuTan7.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan8_Click(sender As Object, e As EventArgs) Handles MenuTan8.Click
        RTxtTemp.Text = MenuTan8.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan9_Click(sender As Object, e As EventArgs) Handles MenuTan9.Click
        RTxtTemp.Text = MenuTan9.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan10_Click(sender As Object, e As EventArgs) Handles MenuTan10.Click
        RTxtTemp.Text = MenuTan10.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan11_Click(sender As Object, e As EventArgs) Handles MenuTan11.Click
        RTxtTemp.Text = MenuTan11.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan12_Click(sender As Object, e As EventArgs) Handles MenuTan12.Click
        RTxtTemp.Text = MenuTan12.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan13_Click(sender As Object, e As EventArgs) Handles MenuTan13.Click
        RTxtTemp.Text = MenuTan13.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan14_Click(sender As Object, e As EventArgs) Handles MenuTan14.Click
        RTxtTemp.Text = MenuTan14.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan15_Click(sender As Object, e As EventArgs) Handles MenuTan15.Click
        RTxtTemp.Text = MenuTan15.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan16_Click(sender As Object, e As EventArgs) Handles MenuTan16.Click
        RTxtTemp.Text = MenuTan16.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan17_Click(sender As Object, e As EventArgs) Handles MenuTan17.Click
        RTxtTemp.Text = MenuTan17.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan18_Click(sender As Object, e As EventArgs) Handles MenuTan18.Click
        RTxtTemp.Text = MenuTan18.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan19_Click(sender As Object, e As EventArgs) Handles MenuTan19.Click
        RTxtTemp.Text = MenuTan19.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan20_Click(sender As Object, e As EventArgs) Handles MenuTan20.Click
        RTxtTemp.Text = MenuTan20.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan21_Click(sender As Object, e As EventArgs) Handles MenuTan21.Click
        RTxtTemp.Text = MenuTan21.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan22_Click(sender As Object, e As EventArgs) Handles MenuTan22.Click
        RTxtTemp.Text = MenuTan22.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan23_Click(sender As Object, e As EventArgs) Handles MenuTan23.Click
        RTxtTemp.Text = MenuTan23.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuTan24_Click(sender As Object, e As EventArgs) Handles MenuTan24.Click
        RTxtTemp.Text = MenuTan24.Text
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub

    ''' <summary>
    ''' The free-text items insert the stored D_Text1 and D_Text2 strings the same way, not the item
    ''' caption.
    ''' </summary>
    Private Sub MenuText1_Click(sender As Object, e As EventArgs) Handles MenuText1.Click
        RTxtTemp.Text = D_Text1
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub
    Private Sub MenuText2_Click(sender As Object, e As EventArgs) Handles MenuText2.Click
        RTxtTemp.Text = D_Text2
        RTxtTemp.SelectAll()
        MenuTextIn()
    End Sub

    Private Sub MenuG5_Click(sender As Object, e As EventArgs) Handles MenuG5.Click
        If RTxtBoxR1.Visible = True Then
            TextLine(0, Page) = 5
        ElseIf RTxtBoxR2.Visible = True Then
            TextLine(1, Page) = 5
        Else
            TextLine(2, Page) = 5
        End If
        MenuG5.Checked = True
        MenuG6.Checked = False
        MenuG7.Checked = False
        MenuG8.Checked = False
        lblStatus.Text = "※6行目以降は印刷されません。"
        changeTagC()
    End Sub
    Private Sub MenuG6_Click(sender As Object, e As EventArgs) Handles MenuG6.Click
        If RTxtBoxR1.Visible = True Then
            TextLine(0, Page) = 6
        ElseIf RTxtBoxR2.Visible = True Then
            TextLine(1, Page) = 6
        Else
            TextLine(2, Page) = 6
        End If
        MenuG5.Checked = False
        MenuG6.Checked = True
        MenuG7.Checked = False
        MenuG8.Checked = False
        lblStatus.Text = "※7行目以降は印刷されません。"
        changeTagC()
    End Sub
    ''' <summary>
    ''' Same sequence with a count of 7.
    ''' </summary>
    Private Sub MenuG7_Click(sender As Object, e As EventArgs) Handles MenuG7.Click
        If RTxtBoxR1.Visible = True Then
            TextLine(0, Page) = 7
        ElseIf RTxtBoxR2.Visible = True Then
            TextLine(1, Page) = 7
        Else
            TextLine(2, Page) = 7
        End If
        MenuG5.Checked = False
        MenuG6.Checked = False
        MenuG7.Checked = True
        MenuG8.Checked = False
        lblStatus.Text = "※8行目以降は印刷されません。"
        changeTagC()
    End Sub
    ''' <summary>
    ''' Same sequence with a count of 8, the largest count these items offer.
    ''' </summary>
    Private Sub MenuG8_Click(sender As Object, e As EventArgs) Handles MenuG8.Click
        If RTxtBoxR1.Visible = True Then
            TextLine(0, Page) = 8
        ElseIf RTxtBoxR2.Visible = True Then
            TextLine(1, Page) = 8
        Else
            TextLine(2, Page) = 8
        End If
        MenuG5.Checked = False
        MenuG6.Checked = False
        MenuG7.Checked = False
        MenuG8.Checked = True
        lblStatus.Text = "※9行目以降は印刷されません。"
        changeTagC()
    End Sub
    ''' <summary>
    ''' Turns Mamezu on for the active box and enables the rotation submenu. It then checks the
    ''' rotation item that matches the box's stored MameTurn, so the submenu shows the saved value
    ''' for this box and page rather than the last item clicked.
    ''' </summary>
    Private Sub MenuMameYes_Click(sender As Object, e As EventArgs) Handles MenuMameYes.Click
        MenuMameYes.Checked = True
        MenuMameNo.Checked = False
        If RTxtBoxR1.Visible = True Then
            Mamezu(0, Page) = 1
        ElseIf RTxtBoxR2.Visible = True Then
            Mamezu(1, Page) = 1
        Else
            Mamezu(2, Page) = 1
        End If
        MenuMTurn.Enabled = True
        MenuM0.Checked = False
        MenuM90R.Checked = False
        MenuM90L.Checked = False
        MenuM180.Checked = False
        ' The box index is rebuilt inline with the same R1, R2, else rule. MameTurn codes map 0 to
        ' no turn, 1 to 90 right, 2 to 180 and 3 to 90 left; any other stored value leaves all
        ' four items unchecked.
        Select Case MameTurn(If(RTxtBoxR1.Visible, 0, If(RTxtBoxR2.Visible, 1, 2)), Page)
            Case 0
                MenuM0.Checked = True
            Case 1
                MenuM90R.Checked = True
            Case 2
                MenuM180.Checked = True
            Case 3
                MenuM90L.Checked = True
        End Select
        changeTagC()
        MameChange()
    End Sub

    ''' <summary>
    ''' Turns Mamezu off and resets every stored value for the active box: size, path and cut-save
    ''' become empty and turn becomes 0. Switching it back on therefore starts with no rotation and
    ''' an empty path. The rotation submenu is disabled, and its check marks are left as they were.
    ''' </summary>
    Private Sub MenuMameNo_Click(sender As Object, e As EventArgs) Handles MenuMameNo.Click
        MenuMameYes.Checked = False
        MenuMameNo.Checked = True
        If RTxtBoxR1.Visible = True Then
            MameSize(0, Page) = ""
            MameTurn(0, Page) = 0
            MamePath(0, Page) = ""
            Mamezu(0, Page) = 0
            MameCutSave(0, Page) = ""
        ElseIf RTxtBoxR2.Visible = True Then
            Mamezu(1, Page) = 0
            MameSize(1, Page) = ""
            MameTurn(1, Page) = 0
            MamePath(1, Page) = ""
            Mamezu(1, Page) = 0
            MameCutSave(1, Page) = ""
        Else
            Mamezu(2, Page) = 0
            MameSize(2, Page) = ""
            MameTurn(2, Page) = 0
            MamePath(2, Page) = ""
            Mamezu(2, Page) = 0
            MameCutSave(2, Page) = ""
        End If
        MenuMTurn.Enabled = False
        changeTagC()
        MameChange()
    End Sub
    ''' <summary>
    ''' Each rotation handler writes its code into MameTurn for the active box, clears all four
    ''' checks, and re-derives the checked item from the stored value, so the check mark always
    ''' mirrors the array. changeTagC and MameChange then run, in that order.
    ''' </summary>
    Private Sub MenuM0_Click(sender As Object, e As EventArgs) Handles MenuM0.Click
        If RTxtBoxR1.Visible = True Then
            MameTurn(0, Page) = 0
        ElseIf RTxtBoxR2.Visible = True Then
            MameTurn(1, Page) = 0
        Else
            MameTurn(2, Page) = 0
        End If
        MenuM0.Checked = False
        MenuM90R.Checked = False
        MenuM90L.Checked = False
        MenuM180.Checked = False
        Select Case MameTurn(If(RTxtBoxR1.Visible, 0, If(RTxtBoxR2.Visible, 1, 2)), Page)
            Case 0
                MenuM0.Checked = True
            Case 1
                MenuM90R.Checked = True
            Case 2
                MenuM180.Checked = True
            Case 3
                MenuM90L.Checked = True
        End Select
        changeTagC()
        MameChange()
    End Sub
    ''' <summary>
    ''' 90 right is stored as 1.
    ''' </summary>
    Private Sub MenuM90R_Click(sender As Object, e As EventArgs) Handles MenuM90R.Click
        If RTxtBoxR1.Visible = True Then
            MameTurn(0, Page) = 1
        ElseIf RTxtBoxR2.Visible = True Then
            MameTurn(1, Page) = 1
        Else
            MameTurn(2, Page) = 1
        End If
        MenuM0.Checked = False
        MenuM90R.Checked = False
        MenuM90L.Checked = False
        MenuM180.Checked = False
        Select Case MameTurn(If(RTxtBoxR1.Visible, 0, If(RTxtBoxR2.Visible, 1, 2)), Page)
            Case 0
                MenuM0.Checked = True
            Case 1
                MenuM90R.Checked = True
            Case 2
                MenuM180.Checked = True
            Case 3
                MenuM90L.Checked = True
        End Select
        changeTagC()
        MameChange()
    End Sub

    ''' <summary>
    ''' 90 left is stored as 3, one step past 180 (2), so the codes count quarter turns to the
    ''' right: 0, 90, 180, 270.
    ''' </summary>
    Private Sub MenuM90L_Click(sender As Object, e As EventArgs) Handles MenuM90L.Click
        If RTxtBoxR1.Visible = True Then
            MameTurn(0, Page) = 3
        ElseIf RTxtBoxR2.Visible = True Then
            MameTurn(1, Page) = 3
        Else
            MameTurn(2, Page) = 3
        End If
        MenuM0.Checked = False
        MenuM90R.Checked = False
        MenuM90L.Checked = False
        MenuM180.Checked = False
        Select Case MameTurn(If(RTxtBoxR1.Visible, 0, If(RTxtBoxR2.Visible, 1, 2)), Page)
            Case 0
                MenuM0.Checked = True
            Case 1
                MenuM90R.Checked = True
            Case 2
                MenuM180.Checked = True
            Case 3
                MenuM90L.Checked = True
        End Select
        changeTagC()
        MameChange()
    End Sub

    ''' <summary>
    ''' 180 is stored as 2.
    ''' </summary>
    Private Sub MenuM180_Click(sender As Object, e As EventArgs) Handles MenuM180.Click
        If RTxtBoxR1.Visible = True Then
            MameTurn(0, Page) = 2
        ElseIf RTxtBoxR2.Visible = True Then
            MameTurn(1, Page) = 2
        Else
            MameTurn(2, Page) = 2
        End If
        MenuM0.Checked = False
        MenuM90R.Checked = False
        MenuM90L.Checked = False
        MenuM180.Checked = False
        Select Case MameTurn(If(RTxtBoxR1.Visible, 0, If(RTxtBoxR2.Visible, 1, 2)), Page)
            Case 0
                MenuM0.Checked = True
            Case 1
                MenuM90R.Checked = True
            Case 2
                MenuM180.Checked = True
            Case 3
                MenuM90L.Checked = True
        End Select
        changeTagC()
        MameChange()
    End Sub
    ''' <summary>
    ''' Undo and Paste are enabled if any of the six boxes qualifies, not just the box the menu was
    ''' opened over. Or evaluates every operand, so all six boxes are always queried.
    ''' </summary>
    Private Sub MenuText_Opened(sender As Object, e As EventArgs) Handles MenuText.Opened
        If RTxtPhotoTitleR1.CanUndo = True Or RTxtPhotoTitleR2.CanUndo = True Or RTxtPhotoTitleR3.CanUndo = True Or RTxtBoxR1.CanUndo = True Or RTxtBoxR2.CanUndo = True Or RTxtBoxR3.CanUndo = True Then
            MenuUndo.Enabled = True
        Else
            MenuUndo.Enabled = False
        End If
        ' CanPaste is asked only about plain text, so clipboard data offered only in other formats
        ' leaves Paste disabled.
        Dim MenuPasteStrFormat As DataFormats.Format = DataFormats.GetFormat(DataFormats.Text)
        If RTxtPhotoTitleR1.CanPaste(MenuPasteStrFormat) = True Or RTxtPhotoTitleR2.CanPaste(MenuPasteStrFormat) = True Or RTxtPhotoTitleR3.CanPaste(MenuPasteStrFormat) = True Or RTxtBoxR1.CanPaste(MenuPasteStrFormat) = True Or RTxtBoxR2.CanPaste(MenuPasteStrFormat) = True Or RTxtBoxR3.CanPaste(MenuPasteStrFormat) = True Then
            MenuPaste.Enabled = True
        Else
            MenuPaste.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Flips PT_Change for box 0 on the current page and then lays the page out again with
    ''' LayoutChange.
    ''' </summary>
    Private Sub btnPTChange1_Click(sender As Object, e As EventArgs) Handles btnPTChange1.Click

        If PT_Change(0, Page) = False Then
            PT_Change(0, Page) = True
        Else
            PT_Change(0, Page) = False
        End If
        LayoutChange()

        ' Rows 5 to 7 of the Line1-3 and RTxtLabel1-3 arrays are hidden in all three sets before
        ' the text layout runs, so each array needs at least 8 elements. Rows below 5 are left as
        ' they are.
        Dim I As Int16
        For I = 5 To 7
            Line1(I).Visible = False
            Line2(I).Visible = False
            Line3(I).Visible = False

            RTxtLabel1(I).Visible = False
            RTxtLabel2(I).Visible = False
            RTxtLabel3(I).Visible = False

        Next I
        ' PageLayout values 0 to 3 select TextLayout1 to TextLayout4. Any other value skips the
        ' text layout, and rows 5 to 7 stay hidden.
        Select Case PageLayout(Page)
            Case 0
                TextLayout1()
            Case 1
                TextLayout2()
            Case 2
                TextLayout3()
            Case 3
                TextLayout4()
        End Select
        ' The form member named Screen is hidden and changeTagC runs only after both layout steps
        ' have finished.
        Screen.Visible = False
        changeTagC()
    End Sub

    ''' <summary>
    ''' Same toggle-and-relayout sequence as btnPTChange1, for box 1.
    ''' </summary>
    Private Sub btnPTChange2_Click(sender As Object, e As EventArgs) Handles btnPTChange2.Click
        If PT_Change(1, Page) = False Then
            PT_Change(1, Page) = True
        Else
            PT_Change(1, Page) = False
        End If
        LayoutChange()
        Dim I As Int16
        For I = 5 To 7
            Line1(I).Visible = False
            Line2(I).Visible = False
            Line3(I).Visible = False

            RTxtLabel1(I).Visible = False
            RTxtLabel2(I).Visible = False
            RTxtLabel3(I).Visible = False

        Next I
        Select Case PageLayout(Page)
            Case 0
                TextLayout1()
            Case 1
                TextLayout2()
            Case 2
                TextLayout3()
            Case 3
                TextLayout4()
        End Select
        Screen.Visible = False
        changeTagC()

    End Sub

    ''' <summary>
    ''' Same toggle-and-relayout sequence as btnPTChange1, for box 2.
    ''' </summary>
    Private Sub btnPTChange3_Click(sender As Object, e As EventArgs) Handles btnPTChange3.Click
        If PT_Change(2, Page) = False Then
            PT_Change(2, Page) = True
        Else
            PT_Change(2, Page) = False
        End If
        LayoutChange()
        Dim I As Int16
        For I = 5 To 7
            Line1(I).Visible = False
            Line2(I).Visible = False
            Line3(I).Visible = False

            RTxtLabel1(I).Visible = False
            RTxtLabel2(I).Visible = False
            RTxtLabel3(I).Visible = False

        Next I
        Select Case PageLayout(Page)
            Case 0
                TextLayout1()
            Case 1
                TextLayout2()
            Case 2
                TextLayout3()
            Case 3
                TextLayout4()
        End Select
        Screen.Visible = False
        changeTagC()

    End Sub
#End Region

End Class
