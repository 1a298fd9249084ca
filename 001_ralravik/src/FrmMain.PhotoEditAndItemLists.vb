' Handles the main form's photo deletion and editing, and the editing of several management lists:
' work types, addresses, and numbered water-system/route entries whose details live in parallel
' shared arrays indexed by the selected entry in cmbSuiNo. Each add or edit handler fills the
' shared KanriTMP array (for edits), opens a modal entry form, reads KanriTMP back after it
' closes, narrows full-width letters and digits, and clears KanriTMP so the next dialog starts
' empty. Address rows and route details are mirrored in two sets of controls (names with and
' without a trailing "1"), chosen by MainTab3.Text, and both sets must stay index-aligned.
' SuiChange rebuilds both sets from the arrays, and DragFlag stops SelectedIndexChanged from
' calling it while indexes are changed in code.
Option Explicit On
Option Strict Off
Imports System.IO
Imports System.Math
Imports System.Text
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes each selected photo file and its matching .dta file in the PhotoData subfolder, and
    ''' clears its PhotoNo flag. It then rebuilds the folder node's caption with the new file count
    ''' and refreshes the list. With nothing selected, the loop does not run, but the caption and
    ''' list are still refreshed.
    ''' </summary>
    Private Sub btnFileDel_Click(sender As Object, e As System.EventArgs) Handles btnFileDel.Click, MenuPhotoDel.Click
        If MsgBox("選択中の画像データを消去してもよろしいですか？" & vbCr & vbCr & "使用しない画像は「未分類」フォルダに移動して保管することも可能です。", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, "画像データ消去") = MsgBoxResult.Ok Then
            Dim I As Int16

            ' The list items are not removed inside this loop, so SelectedItems keeps the same
            ' indexes for every pass; LstSMN_Reflesh updates the list afterwards.
            For I = 0 To LstSMN.SelectedItems.Count - 1
                ' Parses the photo number from characters 2 to 8 of the file name, e.g.
                ' "P0012345.JPG" gives "P0012345", then "0012345", then 12345.
                PhotoNo(Integer.Parse(Mid(Strings.Left(LstSMN.SelectedItems(I).Text, 8), 2))) = False
                IO.File.Delete(tv_Folder.SelectedNode.Name & "\" & LstSMN.SelectedItems(I).Text)
                Dim dtaPath As String = tv_Folder.SelectedNode.Name & "\PhotoData\" & System.IO.Path.GetFileNameWithoutExtension(LstSMN.SelectedItems(I).Text) & ".dta"
                If System.IO.File.Exists(dtaPath) Then
                    IO.File.Delete(dtaPath)
                End If
            Next
            Dim Folder_bufA As String = tv_Folder.SelectedNode.Text

            Dim Folder_bufB As String
            Dim J As Int16
            ' Removes characters from the end of the caption until it ends with a space, which
            ' drops the old "(n)" count suffix before a new one is added below.
            For J = Folder_bufA.Length To 0 Step -1
                If Strings.Right(Folder_bufA, 1) = " " Then
                    Exit For
                End If
                Folder_bufA = Strings.Left(Folder_bufA, J - 1)
            Next
            ' GetFiles lists only files directly in the folder, so the .dta files in PhotoData are
            ' not counted. An empty folder gets a regular font and no count; otherwise the count
            ' is appended in bold.
            If IO.Directory.GetFiles(tv_Folder.SelectedNode.Name).Length = 0 Then
                tv_Folder.SelectedNode.Text = Folder_bufA
                tv_Folder.SelectedNode.NodeFont = New System.Drawing.Font("MS UI Gothic", 9, FontStyle.Regular)
            Else
                tv_Folder.SelectedNode.Text = Folder_bufA & "(" & IO.Directory.GetFiles(tv_Folder.SelectedNode.Name).Length & ")"
                tv_Folder.SelectedNode.NodeFont = New System.Drawing.Font("MS UI Gothic", 9, FontStyle.Bold)
            End If

            ' The first two caption characters pick how many leading characters to skip for the
            ' label: three for these four prefixes and four for "予備".
            Folder_bufB = Strings.Left(tv_Folder.SelectedNode.Text, 2)
            If Folder_bufB = "未分" Then
                lblF_Name.Text = "選択フォルダ：未分類"
            ElseIf Folder_bufB = "区分" Or Folder_bufB = "工種" Or Folder_bufB = "種別" Or Folder_bufB = "細別" Then
                lblF_Name.Text = "選択フォルダ：" & Mid(tv_Folder.SelectedNode.Text, 4)
            ElseIf Folder_bufB = "予備" Then
                lblF_Name.Text = "選択フォルダ：" & Mid(tv_Folder.SelectedNode.Text, 5)
            Else
                lblF_Name.Text = "選択フォルダ："
            End If
            LstSMN_Reflesh()
        End If
    End Sub

    ''' <summary>
    ''' Edit and delete are enabled only while at least one photo is selected.
    ''' </summary>
    Private Sub LstSMN_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LstSMN.SelectedIndexChanged
        If LstSMN.SelectedItems.Count = 0 Then
            btnFileDel.Enabled = False
            btnPhotoEdit.Enabled = False
        Else
            btnFileDel.Enabled = True
            btnPhotoEdit.Enabled = True
        End If
    End Sub

    Private Sub btnPhotoEdit_Click(sender As Object, e As System.EventArgs) Handles btnPhotoEdit.Click, MenuPhotoEdit.Click
		PhotoEditer()
	End Sub

	Private Sub LstSMN_DoubleClick(sender As Object, e As System.EventArgs) Handles LstSMN.DoubleClick
		PhotoEditer()

    End Sub

    ''' <summary>
    ''' Uses the focused item rather than the selection. PreviewPath is set before the modal editor
    ''' opens, so it is in place for as long as the editor is shown.
    ''' </summary>
    Private Sub PhotoEditer()
        PreviewPath = tv_Folder.SelectedNode.Name & "\" & LstSMN.FocusedItem.Text
        Dim F As New FrmPhotoEdit
        F.ShowDialog()
    End Sub
#Region "工事台帳"
    ''' <summary>
    ''' Cancelling the change and pinning NewWidth to the current width stops the user from resizing
    ''' columns. The handlers below do the same for the other lists.
    ''' </summary>
    Private Sub lstKousyu_ColumnWidthChanging(sender As Object, e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles lstKousyu.ColumnWidthChanging
        e.NewWidth = lstKousyu.Columns.Item(e.ColumnIndex).Width
        e.Cancel = True

    End Sub

#End Region

#Region "工事管理項目"
    Private Sub lstADD_ColumnWidthChanging(sender As Object, e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles lstAdr.ColumnWidthChanging
        e.NewWidth = lstAdr.Columns.Item(e.ColumnIndex).Width
        e.Cancel = True

    End Sub

    Private Sub lstKasen_ColumnWidthChanging(sender As Object, e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles lstKasen.ColumnWidthChanging
        e.NewWidth = lstKasen.Columns.Item(e.ColumnIndex).Width
        e.Cancel = True

    End Sub

    Private Sub lstWayC_ColumnWidthChanging(sender As Object, e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles lstWayC.ColumnWidthChanging
        e.NewWidth = lstWayC.Columns.Item(e.ColumnIndex).Width
        e.Cancel = True
    End Sub
    Private Sub lstSoku_ColumnWidthChanging(sender As Object, e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles lstSoku.ColumnWidthChanging
        e.NewWidth = lstSoku.Columns.Item(e.ColumnIndex).Width
        e.Cancel = True
    End Sub
    Private Sub lstKyori_ColumnWidthChanging(sender As Object, e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles lstKyori.ColumnWidthChanging
        e.NewWidth = lstKyori.Columns.Item(e.ColumnIndex).Width
        e.Cancel = True
    End Sub
#Region "全角から半角へ"
    ''' <summary>
    ''' Replaces each run of full-width digits, lower-case or upper-case letters, and each
    ''' full-width comma or period with its half-width form. For example, "ＡＢ１２，３" becomes "AB12,3".
    ''' Other characters, such as kana, do not match the pattern and are left as they are.
    ''' </summary>
    Private Function WideAlphaNumToNarrow(ByVal inString As String) As String
        Const patternStr As String = "[０-９]+|[ａ-ｚ]+|[Ａ-Ｚ]+|，|．"

        Dim reg As New System.Text.RegularExpressions.Regex(patternStr)

        Dim p As New System.Text.RegularExpressions.MatchEvaluator(AddressOf ToNarrow)
        Return reg.Replace(inString, p)
    End Function

    ''' <summary>
    ''' Match evaluator for the replacement above. StrConv with VbStrConv.Narrow converts the
    ''' matched text, and locale ID 0 selects the default locale.
    ''' </summary>
    Private Shared Function ToNarrow(ByVal m As System.Text.RegularExpressions.Match) As String
        Return StrConv(m.ToString(), VbStrConv.Narrow, 0)
    End Function
#End Region

    Private Sub btnKouADD_Click(sender As Object, e As System.EventArgs) Handles btnKouADD.Click
        Dim F As New FrmKanriKou
        F.ShowDialog()

        ' Both fields empty means no entry, so nothing is added. KanriTMP is cleared on every path
        ' below so later dialogs do not see old values.
        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Then
            Dim I As Int16
            For I = 0 To lstKousyu.Items.Count - 1
                ' A work type whose second column already exists is selected instead of added.
                ' The entered text is narrowed before this comparison.
                If lstKousyu.Items(I).SubItems(1).Text = WideAlphaNumToNarrow(KanriTMP(1)) Then
                    lstKousyu.Items(I).Selected = True
                    lstKousyu.Focus()
                    KanriTMP(0) = ""
                    KanriTMP(1) = ""
                    Exit Sub
                End If
            Next
            ' Both fields are narrowed before they are stored, which keeps stored text in the same
            ' form that the duplicate check above compares against.
            KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
            KanriTMP(1) = WideAlphaNumToNarrow(KanriTMP(1))
            Dim items() As String = {KanriTMP(0), KanriTMP(1)}
            lstKousyu.Items.Add(New ListViewItem(items))
            KanriTMP(0) = ""
            KanriTMP(1) = ""
			btnKouDel.Enabled = True
			changeTagC()
		End If
    End Sub

    ''' <summary>
    ''' Prefills KanriTMP with the selected row so the dialog can show it, then writes the narrowed
    ''' result back into the same row. Unlike the add path, there is no duplicate check here.
    ''' </summary>
    Private Sub lstKousyu_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lstKousyu.MouseDoubleClick
        KanriTMP(0) = lstKousyu.SelectedItems(0).SubItems(0).Text
        KanriTMP(1) = lstKousyu.SelectedItems(0).SubItems(1).Text
        Dim F As New FrmKanriKou
        F.ShowDialog()

        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Then
            KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
            KanriTMP(1) = WideAlphaNumToNarrow(KanriTMP(1))
            lstKousyu.SelectedItems(0).SubItems(0).Text = KanriTMP(0)
            lstKousyu.SelectedItems(0).SubItems(1).Text = KanriTMP(1)
            KanriTMP(0) = ""
            KanriTMP(1) = ""
			changeTagC()
		End If
    End Sub

    ''' <summary>
    ''' Removes only the first selected row. changeTagC runs even when nothing was removed.
    ''' </summary>
    Private Sub btnKouDel_Click(sender As Object, e As System.EventArgs) Handles btnKouDel.Click
        If lstKousyu.SelectedItems.Count <> 0 Then
            lstKousyu.SelectedItems(0).Remove()
        End If
        If lstKousyu.Items.Count = 0 Then
            btnKouDel.Enabled = False
        End If
        changeTagC()
    End Sub

    ''' <summary>
    ''' The same row is added to both address lists so they keep identical items at identical
    ''' indexes. The edit and delete handlers below rely on this.
    ''' </summary>
    Private Sub btnAdrADD_Click(sender As Object, e As System.EventArgs) Handles btnAdrADD.Click, btnAdrADD1.Click
        Dim F As New FrmKanriAdr
        F.ShowDialog()

        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Then
            KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
            KanriTMP(1) = WideAlphaNumToNarrow(KanriTMP(1))
            Dim items() As String = {KanriTMP(0), KanriTMP(1)}
            lstAdr.Items.Add(New ListViewItem(items))
            lstAdr1.Items.Add(New ListViewItem(items))
            KanriTMP(0) = ""
            KanriTMP(1) = ""
			btnADDDel.Enabled = True
			btnADDDel1.Enabled = True
			changeTagC()
		End If
    End Sub
    ''' <summary>
    ''' Takes the row index from whichever list is on the visible tab and writes the edit to that
    ''' index in both lists.
    ''' </summary>
    Private Sub lstAdr_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lstAdr.MouseDoubleClick, lstAdr1.MouseDoubleClick
        Dim lNo As Int16
        If MainTab3.Text = "工事管理項目" Then
            lNo = lstAdr.SelectedItems(0).Index
            KanriTMP(0) = lstAdr.SelectedItems(0).SubItems(0).Text
            KanriTMP(1) = lstAdr.SelectedItems(0).SubItems(1).Text
        Else
            lNo = lstAdr1.SelectedItems(0).Index
            KanriTMP(0) = lstAdr1.SelectedItems(0).SubItems(0).Text
            KanriTMP(1) = lstAdr1.SelectedItems(0).SubItems(1).Text

        End If

        Dim F As New FrmKanriAdr
        F.ShowDialog()

        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Then
            KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
            KanriTMP(1) = WideAlphaNumToNarrow(KanriTMP(1))
            lstAdr.Items(lNo).SubItems(0).Text = KanriTMP(0)
            lstAdr.Items(lNo).SubItems(1).Text = KanriTMP(1)
            lstAdr1.Items(lNo).SubItems(0).Text = KanriTMP(0)
            lstAdr1.Items(lNo).SubItems(1).Text = KanriTMP(1)

            KanriTMP(0) = ""
            KanriTMP(1) = ""
			changeTagC()
		End If
    End Sub
    ''' <summary>
    ''' The index is read from the visible list's selected item and removed from the other list
    ''' first; once the selected item is removed, its index can no longer be read.
    ''' </summary>
    Private Sub btnADDDel_Click(sender As Object, e As System.EventArgs) Handles btnADDDel.Click, btnADDDel1.Click
        If MainTab3.Text = "工事管理項目" Then
            If lstAdr.SelectedItems.Count <> 0 Then
                lstAdr1.Items.RemoveAt(lstAdr.SelectedItems(0).Index)
                lstAdr.SelectedItems(0).Remove()
            End If
            If lstAdr.Items.Count = 0 Then
                btnADDDel.Enabled = False
                btnADDDel1.Enabled = False
            End If
        Else
            If lstAdr1.SelectedItems.Count <> 0 Then
                lstAdr.Items.RemoveAt(lstAdr1.SelectedItems(0).Index)
                lstAdr1.SelectedItems(0).Remove()
            End If
            If lstAdr1.Items.Count = 0 Then
                btnADDDel.Enabled = False
                btnADDDel1.Enabled = False
            End If
        End If
        changeTagC()
    End Sub
#End Region

#Region "水系路線、河川名"
    ''' <summary>
    ''' Appends a new three-digit route number, e.g. with 4 entries the new one is "005" at index 4,
    ''' selects it in both combos, and grows the one-dimensional route arrays so their upper bound
    ''' matches the new index. The limit is 50 entries.
    ''' </summary>
    Private Sub cmbSuiADD_Click(sender As Object, e As System.EventArgs) Handles cmbSuiADD.Click, cmbSuiADD1.Click
        Dim Today As Int16 = cmbSuiNo.Items.Count
        If Today = 50 Then
            MsgBox("水系-路線情報の追加は最大50までです。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "水系-路線情報追加")
            Exit Sub
        End If
        cmbSuiNo.Items.Add((Today + 1).ToString("000"))
        cmbSuiNo1.Items.Add((Today + 1).ToString("000"))
        ' DragFlag stops the two SelectedIndex assignments from each calling SuiChange; it is
        ' called once at the end after the arrays are resized.
        DragFlag = True
        cmbSuiNo.SelectedIndex = Today
        cmbSuiNo1.SelectedIndex = Today
        DragFlag = False

        ReDim Preserve KanriRosen(Today)
        ReDim Preserve KanriRosenC(Today)
        ReDim Preserve KanriKendo(Today)

        txtRosen.Enabled = True
        cmbKendo.Enabled = True
        btnKasenADD.Enabled = True
        btnWayCADD.Enabled = True
        btnSokuADD.Enabled = True
        btnKyoriADD.Enabled = True
        cmbSuiDel.Enabled = True
        btn_SuiSel.Enabled = True

        txtRosen1.Enabled = True
        cmbKendo1.Enabled = True
        btnKasenADD1.Enabled = True
        btnWayCADD1.Enabled = True
        btnSokuADD1.Enabled = True
        btnKyoriADD1.Enabled = True
        cmbSuiDel1.Enabled = True

        txtRosenC.Enabled = True
        btn_SuiSel1.Enabled = True

        SuiChange()
	End Sub
    ''' <summary>
    ''' Deletes the selected route entry by shifting every later row of each route array down by one
    ''' and blanking the last row. Only the last combo item is removed, so numbers stay contiguous.
    ''' If the dialog is cancelled, control still reaches the end and SuiChange runs.
    ''' </summary>
    Private Sub cmbSuiDel_Click(sender As Object, e As System.EventArgs) Handles cmbSuiDel.Click, cmbSuiDel1.Click
		Dim buf_No As Int16
		If MsgBox("選択中の水系-路線情報を消去してもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, "水系-路線情報消去") = MsgBoxResult.Ok Then
            DragFlag = True
			changeTagC()
            Dim Today As Int16 = cmbSuiNo.Items.Count
            buf_No = cmbSuiNo.SelectedIndex
            Dim I As Int16
            Dim J As Int16
            ' Example: with 4 entries and index 1 deleted, rows 2 and 3 move to 1 and 2, and row 3
            ' is blanked below. Deleting the last row needs no shift.
            If buf_No <> Today - 1 Then
                For I = buf_No To Today - 2
                    KanriRosen(I) = KanriRosen(I + 1)
                    KanriRosenC(I) = KanriRosenC(I + 1)
                    KanriKendo(I) = KanriKendo(I + 1)

                    For J = 0 To UBound(KanriKasen, 2)
                        KanriKasen(I, J) = KanriKasen(I + 1, J)
                    Next
                    For J = 0 To UBound(KanriWayC, 2)
                        KanriWayC(I, J) = KanriWayC(I + 1, J)
                    Next
                    For J = 0 To UBound(KanriSo_StA, 2)
                        KanriSo_StA(I, J) = KanriSo_StA(I + 1, J)
                        KanriSo_StB(I, J) = KanriSo_StB(I + 1, J)
                        KanriSo_EnA(I, J) = KanriSo_EnA(I + 1, J)
                        KanriSo_EnB(I, J) = KanriSo_EnB(I + 1, J)
                    Next
                    For J = 0 To UBound(KanriDi_StA, 2)
                        KanriDi_StA(I, J) = KanriDi_StA(I + 1, J)
                        KanriDi_StB(I, J) = KanriDi_StB(I + 1, J)
                        KanriDi_EnA(I, J) = KanriDi_EnA(I + 1, J)
                        KanriDi_EnB(I, J) = KanriDi_EnB(I + 1, J)
                    Next
                Next
            End If

			KanriRosen(Today - 1) = ""
			KanriRosenC(Today - 1) = ""
			KanriKendo(Today - 1) = 0
			For I = 0 To UBound(KanriKasen, 2)
				KanriKasen(Today - 1, I) = ""
			Next
			For I = 0 To UBound(KanriWayC, 2)
				KanriWayC(Today - 1, I) = ""
			Next
			For I = 0 To UBound(KanriSo_StA, 2)
				KanriSo_StA(Today - 1, I) = ""
				KanriSo_StB(Today - 1, I) = ""
				KanriSo_EnA(Today - 1, I) = ""
				KanriSo_EnB(Today - 1, I) = ""
			Next
			For I = 0 To UBound(KanriDi_StA, 2)
				KanriDi_StA(Today - 1, I) = ""
				KanriDi_StB(Today - 1, I) = ""
				KanriDi_EnA(Today - 1, I) = ""
				KanriDi_EnB(Today - 1, I) = ""
			Next

			' If the last entry is selected, selection moves up one before that item is removed.
			' With a single entry this sets index -1, leaving nothing selected.
			If cmbSuiNo.SelectedIndex = Today - 1 Then
				cmbSuiNo.SelectedIndex = Today - 2
				cmbSuiNo1.SelectedIndex = Today - 2
			End If
			cmbSuiNo.Items.RemoveAt(Today - 1)
            cmbSuiNo1.Items.RemoveAt(Today - 1)
            ' When no entries remain, every dependent control on both tabs is disabled and
            ' cleared, and the method exits without calling SuiChange.
            If cmbSuiNo.Items.Count = 0 Then
                txtRosen.Enabled = False
                cmbKendo.Enabled = False
                btnKasenADD.Enabled = False
                btnKasenDel.Enabled = False
                btnWayCADD.Enabled = False
                btnWayCDel.Enabled = False
                btnSokuADD.Enabled = False
                btnSokuDel.Enabled = False
                btnKyoriADD.Enabled = False
                btnKyoriDel.Enabled = False
                cmbSuiDel.Enabled = False
                btn_SuiSel.Enabled = False

                txtRosen.Text = ""
                cmbKendo.SelectedIndex = 0
                lstKasen.Items.Clear()
                lstWayC.Items.Clear()
                lstSoku.Items.Clear()
                lstKyori.Items.Clear()

                txtRosen1.Enabled = False
                cmbKendo1.Enabled = False
                btnKasenADD1.Enabled = False
                btnKasenDel1.Enabled = False
                btnWayCADD1.Enabled = False
                btnWayCDel1.Enabled = False
                btnSokuADD1.Enabled = False
                btnSokuDel1.Enabled = False
                btnKyoriADD1.Enabled = False
                btnKyoriDel1.Enabled = False
                cmbSuiDel1.Enabled = False
                txtRosenC.Enabled = False
                btn_SuiSel1.Enabled = False

                txtRosen1.Text = ""
                txtRosenC.Text = ""
                cmbKendo1.SelectedIndex = 0
                lstKasen1.Items.Clear()
                lstWayC1.Items.Clear()
                lstSoku1.Items.Clear()
                lstKyori1.Items.Clear()
                DragFlag = False
                Exit Sub
            End If
        End If

        DragFlag = False
        SuiChange()
    End Sub
    ''' <summary>
    ''' Either combo changing triggers a rebuild unless code has set DragFlag while adjusting
    ''' indexes.
    ''' </summary>
    Private Sub cmbSuiNo_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSuiNo.SelectedIndexChanged, cmbSuiNo1.SelectedIndexChanged
        If DragFlag = False Then
            SuiChange()
        End If
    End Sub
    ''' <summary>
    ''' Reloads both tabs' route controls from the arrays for the selected entry, then enables each
    ''' delete button according to whether its list has rows. With no entries, it only clears the
    ''' controls.
    ''' </summary>
    Private Sub SuiChange()
        ' On the other tab, the second combo's selection is copied to the first, because the array
        ' index below is always read from cmbSuiNo.
        If MainTab3.Text <> "工事管理項目" Then
            cmbSuiNo.SelectedIndex = cmbSuiNo1.SelectedIndex
        End If
        If cmbSuiNo.Items.Count = 0 Then
            txtRosen.Text = ""
            cmbKendo.SelectedIndex = 0
            lstKasen.Items.Clear()
            lstWayC.Items.Clear()
            lstSoku.Items.Clear()
            lstKyori.Items.Clear()

            txtRosen1.Text = ""
            txtRosenC.Text = ""
            cmbKendo1.SelectedIndex = 0
            lstKasen1.Items.Clear()
            lstWayC1.Items.Clear()
            lstSoku1.Items.Clear()
            lstKyori1.Items.Clear()
            GoTo Line1
        End If

        Dim It As Int16
        It = cmbSuiNo.SelectedIndex
        txtRosen.Text = KanriRosen(It)
        txtRosenC.Text = KanriRosenC(It)
        cmbKendo.SelectedIndex = KanriKendo(It)

        lstKasen.Items.Clear()
        lstWayC.Items.Clear()
        lstSoku.Items.Clear()
        lstKyori.Items.Clear()

        txtRosen1.Text = KanriRosen(It)
        txtRosenC.Text = KanriRosenC(It)
        cmbKendo1.SelectedIndex = KanriKendo(It)

        lstKasen1.Items.Clear()
        lstWayC1.Items.Clear()
        lstSoku1.Items.Clear()
        lstKyori1.Items.Clear()

        Dim Cnt As Int16
        Dim items() As String

        Cnt = 0
        ' Rows are read until a blank entry or the last column of the second dimension. That last
        ' column is never shown; the river add handler keeps it as an empty spare. Display numbers
        ' are 1-based with a leading space, e.g. " 1".
        Do Until KanriKasen(It, Cnt) = "" Or UBound(KanriKasen, 2) = Cnt
            items = {" " & CType(Cnt + 1, String), KanriKasen(It, Cnt)}
            lstKasen.Items.Add(New ListViewItem(items))
            lstKasen1.Items.Add(New ListViewItem(items))
            Cnt = Cnt + 1
        Loop
        Cnt = 0
        Do Until KanriWayC(It, Cnt) = "" Or UBound(KanriWayC, 2) = Cnt
            items = {" " & CType(Cnt + 1, String), KanriWayC(It, Cnt)}
            lstWayC.Items.Add(New ListViewItem(items))
            lstWayC1.Items.Add(New ListViewItem(items))
            Cnt = Cnt + 1
        Loop

        Cnt = 0
        ' A survey row counts as empty only when all four parts are blank. Each side is shown as
        ' "A+B", e.g. "12" and "5" give "12+5". The distance rows below use the same rules.
        Do Until KanriSo_StA(It, Cnt) & KanriSo_StB(It, Cnt) & KanriSo_EnA(It, Cnt) & KanriSo_EnB(It, Cnt) = "" Or UBound(KanriSo_StA, 2) = Cnt
            items = {" " & CType(Cnt + 1, String), KanriSo_StA(It, Cnt) & "+" & KanriSo_StB(It, Cnt), KanriSo_EnA(It, Cnt) & "+" & KanriSo_EnB(It, Cnt)}
            lstSoku.Items.Add(New ListViewItem(items))
            lstSoku1.Items.Add(New ListViewItem(items))
            Cnt = Cnt + 1
        Loop
        Cnt = 0
        Do Until KanriDi_StA(It, Cnt) & KanriDi_StB(It, Cnt) & KanriDi_EnA(It, Cnt) & KanriDi_EnB(It, Cnt) = "" Or UBound(KanriDi_StA, 2) = Cnt
            items = {" " & CType(Cnt + 1, String), KanriDi_StA(It, Cnt) & "+" & KanriDi_StB(It, Cnt), KanriDi_EnA(It, Cnt) & "+" & KanriDi_EnB(It, Cnt)}
            lstKyori.Items.Add(New ListViewItem(items))
            lstKyori1.Items.Add(New ListViewItem(items))
            Cnt = Cnt + 1
        Loop

' Both tabs' delete buttons follow the counts of the first set of lists, which SuiChange always
' fills identically to the second set.
Line1:
        If lstKasen.Items.Count = 0 Then
            btnKasenDel.Enabled = False
            btnKasenDel1.Enabled = False
        Else
            btnKasenDel.Enabled = True
            btnKasenDel1.Enabled = True
        End If

        If lstWayC.Items.Count = 0 Then
            btnWayCDel.Enabled = False
            btnWayCDel1.Enabled = False
        Else
            btnWayCDel.Enabled = True
            btnWayCDel1.Enabled = True

        End If
        If lstSoku.Items.Count = 0 Then
            btnSokuDel.Enabled = False
            btnSokuDel1.Enabled = False
        Else
            btnSokuDel.Enabled = True
            btnSokuDel1.Enabled = True
        End If
        If lstKyori.Items.Count = 0 Then
            btnKyoriDel.Enabled = False
            btnKyoriDel1.Enabled = False
        Else
            btnKyoriDel.Enabled = True
            btnKyoriDel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Both boxes are narrowed, but only the box that lost focus is stored, under the currently
    ''' selected route index.
    ''' </summary>
    Private Sub txtRosen_Leave(sender As Object, e As System.EventArgs) Handles txtRosen.Leave, txtRosen1.Leave
        txtRosen.Text = WideAlphaNumToNarrow(txtRosen.Text)
        txtRosen1.Text = WideAlphaNumToNarrow(txtRosen1.Text)
		' The box that lost focus holds the current value.
		If sender Is txtRosen Then
			KanriRosen(cmbSuiNo.SelectedIndex) = txtRosen.Text
		Else
			KanriRosen(cmbSuiNo.SelectedIndex) = txtRosen1.Text
		End If
	End Sub

    Private Sub txtRosenC_Leave(sender As Object, e As System.EventArgs) Handles txtRosenC.Leave
        txtRosenC.Text = WideAlphaNumToNarrow(txtRosenC.Text)
        KanriRosenC(cmbSuiNo.SelectedIndex) = txtRosenC.Text
    End Sub

    ''' <summary>
    ''' The stored value is the combo index, not its text, taken from the combo on the visible tab.
    ''' </summary>
    Private Sub cmbKendo_Leave(sender As Object, e As System.EventArgs) Handles cmbKendo.Leave, cmbKendo1.Leave
        If MainTab3.Text = "工事管理項目" Then
            KanriKendo(cmbSuiNo.SelectedIndex) = cmbKendo.SelectedIndex
        Else
            KanriKendo(cmbSuiNo.SelectedIndex) = cmbKendo1.SelectedIndex
        End If

    End Sub
#End Region

#Region "河川名"
    ''' <summary>
    ''' Adds a river name to the selected route, numbered one past the current row count, and stores
    ''' it in the column matching its new list position.
    ''' </summary>
    Private Sub btnKasenADD_Click(sender As Object, e As System.EventArgs) Handles btnKasenADD.Click, btnKasenADD1.Click
		Dim F As New FrmKanriKasen
		F.ShowDialog()

		If KanriTMP(0) <> "" Then
			KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))

			Dim items() As String = {" " & CType(lstKasen.Items.Count + 1, String), KanriTMP(0)}
			lstKasen.Items.Add(New ListViewItem(items))
            lstKasen1.Items.Add(New ListViewItem(items))

            ' Writes before any resize. This works because the previous add left the upper bound
            ' at least equal to the new column. For example, with an upper bound of 3 and 3 rows,
            ' the fourth name goes to column 3, then 3 < 4 grows the bound to 4, so an empty spare
            ' column again follows the last name.
            KanriKasen(cmbSuiNo.SelectedIndex, lstKasen.Items.Count - 1) = KanriTMP(0)
			If UBound(KanriKasen, 2) < lstKasen.Items.Count Then
				' ReDim Preserve can change only the last dimension, so the first bound here has
				' to stay the same as the array's existing first bound.
				ReDim Preserve KanriKasen(50, lstKasen.Items.Count)
			End If
			KanriTMP(0) = ""
			changeTagC()
			' SuiChange clears and rebuilds both river lists from the array, replacing the two
			' rows added just above.
			SuiChange()
		End If

	End Sub

#End Region

End Class
