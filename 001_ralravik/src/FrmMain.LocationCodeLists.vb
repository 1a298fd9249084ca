' Keeps several pairs of list views on FrmMain in step with each other and with per-point
' two-dimensional string arrays, for the Kasen, WayC, Soku and Kyori lists, plus a single GCode
' list that has no array. Each handler serves both copies of a list; it reads the selection from
' whichever copy is on the tab named by MainTab3.Text, then writes the change to both copies.
' Adding and editing go through a modal Kanri dialog, with the shared KanriTMP array carrying
' values both ways: the caller puts the current values in, and an empty result after the dialog
' closes means nothing is changed. Array rows are selected by cmbSuiNo.SelectedIndex and columns
' by list row, so the arrays must stay in row order with the list views. After each change
' changeTagC runs, and SuiChange runs after adds and deletes in every list except GCode.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Edits one Kasen row. The current text goes into KanriTMP(0) before FrmKanriKasen opens, and
    ''' whatever is left there after the dialog closes becomes the new value. If KanriTMP(0) is
    ''' empty after the dialog, the row and the array are left unchanged.
    ''' </summary>
    Private Sub lstKasen_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstKasen.MouseDoubleClick, lstKasen1.MouseDoubleClick

        Dim index As Int16

        ' The tab caption decides which copy holds the selection. The two copies have the same row
        ' order, so the index taken here is also valid for the other list.
        If MainTab3.Text = "工事管理項目" Then
            index = lstKasen.SelectedItems(0).Index
            KanriTMP(0) = lstKasen.SelectedItems(0).SubItems(1).Text
        Else
            index = lstKasen1.SelectedItems(0).Index
            KanriTMP(0) = lstKasen1.SelectedItems(0).SubItems(1).Text
        End If

        ' ShowDialog blocks, so KanriTMP(0) is read only after the dialog has closed.
        Dim frm As New FrmKanriKasen()
        '新しいウィンドウを開く
        frm.ShowDialog()

        ' Wide alphanumerics are converted to narrow ones before storing, so both list views and
        ' KanriKasen get the same converted text.
        If KanriTMP(0) <> "" Then

            'なんちゃらNarrowで半角に変換
            KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))

            ' Both copies and the array slot at the same index are updated, which keeps the two
            ' list views and KanriKasen row for row in step.
            lstKasen.Items(index).SubItems(1).Text = KanriTMP(0)
            lstKasen1.Items(index).SubItems(1).Text = KanriTMP(0)

            '配列にも追加
            KanriKasen(cmbSuiNo.SelectedIndex, index) = KanriTMP(0)

            '（0）への待避をクリア
            KanriTMP(0) = ""

            '接頭タグチェンジ
            changeTagC()

        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected Kasen row from both copies, then rebuilds the current point's
    ''' KanriKasen row from what remains in lstKasen. With no selection nothing is removed, but the
    ''' array is still rebuilt and the follow-up calls still run.
    ''' </summary>
    Private Sub btnKasenDel_Click(sender As Object, e As EventArgs) Handles btnKasenDel.Click, btnKasenDel1.Click

        Dim index As Int16

        If MainTab3.Text = "工事管理項目" Then

            If lstKasen.SelectedItems.Count <> 0 Then

                '現在の順番
                index = lstKasen.SelectedItems(0).Index

                '項目の削除
                lstKasen.SelectedItems(0).Remove()
                ' The twin is removed by position, because its item object is not the same as the
                ' selected one in the other list.
                lstKasen1.Items(index).Remove()

            End If

        Else

            If lstKasen1.SelectedItems.Count <> 0 Then

                '現在の順番
                index = lstKasen1.SelectedItems(0).Index

                '項目の削除
                lstKasen1.SelectedItems(0).Remove()
                lstKasen.Items(index).Remove()

            End If

        End If

        '一応配列クリア
        For i As Int16 = 0 To UBound(KanriKasen, 2)
            ' Every column of the current point's row is blanked first, so slots past the new list
            ' count do not keep stale values. For example, with three items a, b, c and b deleted,
            ' the row becomes a, c, then empty strings.
            KanriKasen(cmbSuiNo.SelectedIndex, i) = ""
        Next

        '配列からの削除
        If lstKasen.Items.Count <> 0 Then
            ' The array is refilled in list order, which closes the gap left by the deleted row.
            For i As Int16 = 0 To lstKasen.Items.Count - 1

                '項目の再入力
                KanriKasen(cmbSuiNo.SelectedIndex, i) = lstKasen.Items(i).SubItems(1).Text

            Next

            '全てクリア
            lstKasen.Items.Clear()
            ' Both list views are emptied once the array holds the remaining rows, and SuiChange
            ' runs after that.
            lstKasen1.Items.Clear()

        End If

        '手動タグ変更
        changeTagC()

        '水準点再描画
        SuiChange()

    End Sub


    ''' <summary>
    ''' Adds a WayC entry. The dialog opens with whatever KanriTMP(0) holds, and a non-empty result
    ''' is appended to both list views and stored at column Count-1 of the current point's KanriWayC
    ''' row.
    ''' </summary>
    Private Sub btnWayCADD_Click(sender As Object, e As EventArgs) Handles btnWayCADD.Click, btnWayCADD1.Click

        '=======================
        '新しいウインドウの作成
        '=======================
        '新しく開くウィンドウのFormクラスのインスタンスを作成する
        Dim frm As New FrmKanriWayC()
        '新しいウィンドウを開く
        frm.ShowDialog()

        '新しいウィンドウで受け取るようの変数を使用
        If KanriTMP(0) <> "" Then
            ' The first column is a one-based row number with a leading space. The second column
            ' is the value returned by the dialog.
            Dim work As String() =
                New String() {" " & (lstWayC.Items.Count + 1), KanriTMP(0)}
            lstWayC.Items.Add(New ListViewItem(work))
            lstWayC1.Items.Add(New ListViewItem(work))
            '配列にも追加
            KanriWayC(cmbSuiNo.SelectedIndex, lstWayC.Items.Count - 1) = KanriTMP(0)
            ' The slot for the new item has already been written, so this only makes sure the next
            ' add will fit. For example, if UBound is 4 and Count becomes 5, the array grows to
            ' columns 0 to 5. The first dimension stays at 50, and Preserve keeps the existing
            ' values.
            If UBound(KanriWayC, 2) < lstWayC.Items.Count Then
                ReDim Preserve KanriWayC(50, lstWayC.Items.Count)
            End If

            '（0）への待避をクリア
            KanriTMP(0) = ""

            SuiChange()

            '接頭タグチェンジ
            changeTagC()

        End If

    End Sub

    ''' <summary>
    ''' Edits one WayC row in the same way as the Kasen edit. Unlike Kasen, the text is not
    ''' converted to narrow characters before it is stored.
    ''' </summary>
    Private Sub lstWayC_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstWayC.MouseDoubleClick, lstWayC1.MouseDoubleClick

        Dim index As Int16

        If MainTab3.Text = "工事管理項目" Then
            index = lstWayC.SelectedItems(0).Index
            KanriTMP(0) = lstWayC.SelectedItems(0).SubItems(1).Text
        Else
            index = lstWayC1.SelectedItems(0).Index
            KanriTMP(0) = lstWayC1.SelectedItems(0).SubItems(1).Text
        End If

        Dim frm As New FrmKanriWayC()
        '新しいウィンドウを開く
        frm.ShowDialog()

        ' An empty KanriTMP(0) after the dialog closes leaves the row and array unchanged.
        If KanriTMP(0) <> "" Then

            lstWayC.Items(index).SubItems(1).Text = KanriTMP(0)
            lstWayC1.Items(index).SubItems(1).Text = KanriTMP(0)

            '配列にも追加
            KanriWayC(cmbSuiNo.SelectedIndex, index) = KanriTMP(0)

            '（0）への待避をクリア
            KanriTMP(0) = ""

            '接頭タグチェンジ
            changeTagC()

        End If

    End Sub

    ''' <summary>
    ''' Deletes a WayC row from both copies and rebuilds the current point's KanriWayC row from
    ''' lstWayC, in the same order as the Kasen delete.
    ''' </summary>
    Private Sub btnWayCDel_Click(sender As Object, e As EventArgs) Handles btnWayCDel.Click, btnWayCDel1.Click

        Dim index As Int16

        If MainTab3.Text = "工事管理項目" Then

            If lstWayC.SelectedItems.Count <> 0 Then

                '現在の順番
                index = lstWayC.SelectedItems(0).Index

                '項目の削除
                lstWayC.SelectedItems(0).Remove()
                lstWayC1.Items(index).Remove()

            End If

        Else

            If lstWayC1.SelectedItems.Count <> 0 Then

                '現在の順番
                index = lstWayC1.SelectedItems(0).Index


                '項目の削除
                lstWayC1.SelectedItems(0).Remove()
                lstWayC.Items(index).Remove()

            End If

        End If

        '一応配列クリア
        For i As Int16 = 0 To UBound(KanriWayC, 2)
            ' Clearing up to UBound blanks any slots left behind by earlier growth of the array.
            KanriWayC(cmbSuiNo.SelectedIndex, i) = ""
        Next

        '配列からの削除
        If lstWayC.Items.Count <> 0 Then
            ' The remaining items are copied back at indices 0 to Count-1, so the array follows
            ' the list's new order.
            For i As Int16 = 0 To lstWayC.Items.Count - 1

                '項目の再入力
                KanriWayC(cmbSuiNo.SelectedIndex, i) = lstWayC.Items(i).SubItems(1).Text
            Next

            '全てクリア
            lstWayC.Items.Clear()
            lstWayC1.Items.Clear()

        End If

        '手動タグ変更
        changeTagC()

        '水準点再描画
        SuiChange()

    End Sub

    ''' <summary>
    ''' Adds a Soku entry made of four parts. Parts 0 and 1 are shown joined by "+" in column 1, and
    ''' parts 2 and 3 in column 2. Any non-empty part is enough for a row to be added.
    ''' </summary>
    Private Sub btnSokuADD_Click(sender As Object, e As EventArgs) Handles btnSokuADD.Click, btnSokuADD1.Click

        '=======================
        '新しいウインドウの作成
        '=======================
        '新しく開くウィンドウのFormクラスのインスタンスを作成する
        Dim frm As New FrmKanriSoku()
        '新しいウィンドウを開く
        frm.ShowDialog()

        '新しいウィンドウで受け取るようの変数を使用
        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Or KanriTMP(2) <> "" Or KanriTMP(3) <> "" Then
            ' Empty parts still produce the "+". For example, KanriTMP = {"12","5","",""} gives
            ' the columns "12+5" and "+".
            Dim work As String() =
                New String() {" " & (lstSoku.Items.Count + 1), KanriTMP(0) & "+" & KanriTMP(1), KanriTMP(2) & "+" & KanriTMP(3)}
            lstSoku.Items.Add(New ListViewItem(work))
            lstSoku1.Items.Add(New ListViewItem(work))
            '配列にも追加
            If KanriTMP(0) <> "" Then
                ' Only non-empty parts are written, so an empty part leaves whatever was already
                ' in that array slot.
                KanriSo_StA(cmbSuiNo.SelectedIndex, lstSoku.Items.Count - 1) = KanriTMP(0)
            End If
            If KanriTMP(1) <> "" Then
                KanriSo_StB(cmbSuiNo.SelectedIndex, lstSoku.Items.Count - 1) = KanriTMP(1)
            End If
            If KanriTMP(2) <> "" Then
                KanriSo_EnA(cmbSuiNo.SelectedIndex, lstSoku.Items.Count - 1) = KanriTMP(2)
            End If
            If KanriTMP(3) <> "" Then
                KanriSo_EnB(cmbSuiNo.SelectedIndex, lstSoku.Items.Count - 1) = KanriTMP(3)
            End If

            ' The growth check looks only at KanriSo_StA. All four arrays are grown together so
            ' that they keep the same size.
            If UBound(KanriSo_StA, 2) < lstSoku.Items.Count Then
                ReDim Preserve KanriSo_StA(50, lstSoku.Items.Count)
                ReDim Preserve KanriSo_StB(50, lstSoku.Items.Count)
                ReDim Preserve KanriSo_EnA(50, lstSoku.Items.Count)
                ReDim Preserve KanriSo_EnB(50, lstSoku.Items.Count)
            End If

            '（0）への待避をクリア
            KanriTMP(0) = ""
            KanriTMP(1) = ""
            KanriTMP(2) = ""
            KanriTMP(3) = ""

            '手動接頭タグチェンジ
            changeTagC()

            ' The four KanriTMP slots are cleared before this point, so no dialog values are
            ' carried over into later handlers.
            SuiChange()

        End If

    End Sub

    ''' <summary>
    ''' Edits a Soku row. The four parts are loaded from the arrays rather than parsed from the
    ''' "+"-joined list text, so the dialog gets each part on its own.
    ''' </summary>
    Private Sub lstSoku_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstSoku.MouseDoubleClick, lstSoku1.MouseDoubleClick

        Dim index As Int16

        If MainTab3.Text = "工事管理項目" Then
            index = lstSoku.SelectedItems(0).Index
            ' The arrays are indexed by list row, which requires array order to match list order.
            ' The delete handler keeps that match by shifting entries down.
            KanriTMP(0) = KanriSo_StA(cmbSuiNo.SelectedIndex, index)
            KanriTMP(1) = KanriSo_StB(cmbSuiNo.SelectedIndex, index)
            KanriTMP(2) = KanriSo_EnA(cmbSuiNo.SelectedIndex, index)
            KanriTMP(3) = KanriSo_EnB(cmbSuiNo.SelectedIndex, index)
        Else
            index = lstSoku1.SelectedItems(0).Index
            KanriTMP(0) = KanriSo_StA(cmbSuiNo.SelectedIndex, index)
            KanriTMP(1) = KanriSo_StB(cmbSuiNo.SelectedIndex, index)
            KanriTMP(2) = KanriSo_EnA(cmbSuiNo.SelectedIndex, index)
            KanriTMP(3) = KanriSo_EnB(cmbSuiNo.SelectedIndex, index)
        End If

        Dim frm As New FrmKanriSoku()
        '新しいウィンドウを開く
        frm.ShowDialog()

        ' If the dialog leaves all four parts empty, nothing changes. Otherwise all four are
        ' written, including any empty ones, which replace the stored values.
        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Or KanriTMP(2) <> "" Or KanriTMP(3) <> "" Then

            lstSoku.Items(index).SubItems(1).Text = KanriTMP(0) & "+" & KanriTMP(1)
            lstSoku.Items(index).SubItems(2).Text = KanriTMP(2) & "+" & KanriTMP(3)

            lstSoku1.Items(index).SubItems(1).Text = KanriTMP(0) & "+" & KanriTMP(1)
            lstSoku1.Items(index).SubItems(2).Text = KanriTMP(2) & "+" & KanriTMP(3)

            '配列にも追加
            KanriSo_StA(cmbSuiNo.SelectedIndex, index) = KanriTMP(0)
            KanriSo_StB(cmbSuiNo.SelectedIndex, index) = KanriTMP(1)
            KanriSo_EnA(cmbSuiNo.SelectedIndex, index) = KanriTMP(2)
            KanriSo_EnB(cmbSuiNo.SelectedIndex, index) = KanriTMP(3)

            '（0）への待避をクリア
            KanriTMP(0) = ""
            KanriTMP(1) = ""
            KanriTMP(2) = ""
            KanriTMP(3) = ""

            '手動接頭タグチェンジ
            changeTagC()

        End If

    End Sub

    ''' <summary>
    ''' Deletes a Soku row. The four arrays are shifted down over the deleted index, the last
    ''' occupied slot is blanked, and the row is then removed from both list views. Exits early when
    ''' nothing is selected.
    ''' </summary>
    Private Sub btnSokuDel_Click(sender As Object, e As EventArgs) Handles btnSokuDel.Click, btnSokuDel1.Click

        Dim index As Int16

        If MainTab3.Text = "工事管理項目" Then

            If lstSoku.SelectedItems.Count = 0 Then Exit Sub

            '現在の順番
            index = lstSoku.SelectedItems(0).Index

            '前に詰める
            If lstSoku.Items.Count <> 1 Then

                ' For example, with Count 4 and index 1, column 2 moves to 1 and column 3 moves to
                ' 2, then slot 3 is blanked below. With Count 1 there is nothing to shift.
                For i As Int16 = index To lstSoku.Items.Count - 2

                    KanriSo_StA(cmbSuiNo.SelectedIndex, i) = KanriSo_StA(cmbSuiNo.SelectedIndex, i + 1)
                    KanriSo_StB(cmbSuiNo.SelectedIndex, i) = KanriSo_StB(cmbSuiNo.SelectedIndex, i + 1)
                    KanriSo_EnA(cmbSuiNo.SelectedIndex, i) = KanriSo_EnA(cmbSuiNo.SelectedIndex, i + 1)
                    KanriSo_EnB(cmbSuiNo.SelectedIndex, i) = KanriSo_EnB(cmbSuiNo.SelectedIndex, i + 1)

                Next

            End If

        Else

            If lstSoku1.SelectedItems.Count = 0 Then Exit Sub

            '現在の順番
            index = lstSoku1.SelectedItems(0).Index

            '前に詰める
            If lstSoku1.Items.Count <> 1 Then

                ' The loop bound uses lstSoku's count, which equals lstSoku1's because both copies
                ' always get the same rows.
                For i As Int16 = index To lstSoku.Items.Count - 2

                    KanriSo_StA(cmbSuiNo.SelectedIndex, i) = KanriSo_StA(cmbSuiNo.SelectedIndex, i + 1)
                    KanriSo_StB(cmbSuiNo.SelectedIndex, i) = KanriSo_StB(cmbSuiNo.SelectedIndex, i + 1)
                    KanriSo_EnA(cmbSuiNo.SelectedIndex, i) = KanriSo_EnA(cmbSuiNo.SelectedIndex, i + 1)
                    KanriSo_EnB(cmbSuiNo.SelectedIndex, i) = KanriSo_EnB(cmbSuiNo.SelectedIndex, i + 1)

                Next

            End If
        End If

        ' The counts are read before any item is removed, so Count-1 is the old last slot. After
        ' the shift it holds a duplicate of the entry before it.
        KanriSo_StA(cmbSuiNo.SelectedIndex, lstSoku.Items.Count - 1) = ""
        KanriSo_StB(cmbSuiNo.SelectedIndex, lstSoku.Items.Count - 1) = ""
        KanriSo_EnA(cmbSuiNo.SelectedIndex, lstSoku.Items.Count - 1) = ""
        KanriSo_EnB(cmbSuiNo.SelectedIndex, lstSoku.Items.Count - 1) = ""

        ' Removal comes after the array work, because the steps above depend on the old count and
        ' index.
        lstSoku.Items(index).Remove()
        lstSoku1.Items(index).Remove()

        '手動接頭タグチェンジ
        changeTagC()

        SuiChange()

    End Sub

    ''' <summary>
    ''' Adds a Kyori entry from FrmKanriDis, using the same four-part scheme, "+"-joined columns and
    ''' growth rule as the Soku add, with the KanriDi arrays.
    ''' </summary>
    Private Sub btnKyoriADD_Click(sender As Object, e As EventArgs) Handles btnKyoriADD.Click, btnKyoriADD1.Click

        '=======================
        '新しいウインドウの作成
        '=======================
        '新しく開くウィンドウのFormクラスのインスタンスを作成する
        Dim frm As New FrmKanriDis()
        '新しいウィンドウを開く
        frm.ShowDialog()

        '新しいウィンドウで受け取るようの変数を使用
        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Or KanriTMP(2) <> "" Or KanriTMP(3) <> "" Then
            ' The row number is Count+1, taken before the add, so rows are numbered from 1.
            Dim work As String() =
                New String() {" " & (lstKyori.Items.Count + 1), KanriTMP(0) & "+" & KanriTMP(1), KanriTMP(2) & "+" & KanriTMP(3)}
            lstKyori.Items.Add(New ListViewItem(work))
            lstKyori1.Items.Add(New ListViewItem(work))
            '配列にも追加
            If KanriTMP(0) <> "" Then
                KanriDi_StA(cmbSuiNo.SelectedIndex, lstKyori.Items.Count - 1) = KanriTMP(0)
            End If
            If KanriTMP(1) <> "" Then
                KanriDi_StB(cmbSuiNo.SelectedIndex, lstKyori.Items.Count - 1) = KanriTMP(1)
            End If
            If KanriTMP(2) <> "" Then
                KanriDi_EnA(cmbSuiNo.SelectedIndex, lstKyori.Items.Count - 1) = KanriTMP(2)
            End If
            If KanriTMP(3) <> "" Then
                KanriDi_EnB(cmbSuiNo.SelectedIndex, lstKyori.Items.Count - 1) = KanriTMP(3)
            End If

            '配列が超えたら追加
            If UBound(KanriDi_StA, 2) < lstKyori.Items.Count Then
                ' All four KanriDi arrays are grown together so that they stay the same size as
                ' KanriDi_StA.
                ReDim Preserve KanriDi_StA(50, lstKyori.Items.Count)
                ReDim Preserve KanriDi_StB(50, lstKyori.Items.Count)
                ReDim Preserve KanriDi_EnA(50, lstKyori.Items.Count)
                ReDim Preserve KanriDi_EnB(50, lstKyori.Items.Count)
            End If


            '（0）への待避をクリア
            KanriTMP(0) = ""
            KanriTMP(1) = ""
            KanriTMP(2) = ""
            KanriTMP(3) = ""

            changeTagC()

            SuiChange()

        End If

    End Sub

    ''' <summary>
    ''' Edits a Kyori row by loading its four parts from the KanriDi arrays into KanriTMP before the
    ''' dialog opens.
    ''' </summary>
    Private Sub lstKyori_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstKyori.MouseDoubleClick, lstKyori1.MouseDoubleClick

        Dim index As Int16

        If MainTab3.Text = "工事管理項目" Then
            index = lstKyori.SelectedItems(0).Index
            KanriTMP(0) = KanriDi_StA(cmbSuiNo.SelectedIndex, index)
            KanriTMP(1) = KanriDi_StB(cmbSuiNo.SelectedIndex, index)
            KanriTMP(2) = KanriDi_EnA(cmbSuiNo.SelectedIndex, index)
            KanriTMP(3) = KanriDi_EnB(cmbSuiNo.SelectedIndex, index)
        Else
            index = lstKyori1.SelectedItems(0).Index
            KanriTMP(0) = KanriDi_StA(cmbSuiNo.SelectedIndex, index)
            KanriTMP(1) = KanriDi_StB(cmbSuiNo.SelectedIndex, index)
            KanriTMP(2) = KanriDi_EnA(cmbSuiNo.SelectedIndex, index)
            KanriTMP(3) = KanriDi_EnB(cmbSuiNo.SelectedIndex, index)

        End If
        Dim frm As New FrmKanriDis()
        '新しいウィンドウを開く
        frm.ShowDialog()

        ' If all four parts are empty after the dialog, the row is left unchanged. In this handler
        ' changeTagC runs before KanriTMP is cleared, so KanriTMP still holds the edited values
        ' during that call.
        If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Or KanriTMP(2) <> "" Or KanriTMP(3) <> "" Then

            lstKyori.Items(index).SubItems(1).Text = KanriTMP(0) & "+" & KanriTMP(1)
            lstKyori.Items(index).SubItems(2).Text = KanriTMP(2) & "+" & KanriTMP(3)

            lstKyori1.Items(index).SubItems(1).Text = KanriTMP(0) & "+" & KanriTMP(1)
            lstKyori1.Items(index).SubItems(2).Text = KanriTMP(2) & "+" & KanriTMP(3)

            '配列にも追加
            KanriDi_StA(cmbSuiNo.SelectedIndex, index) = KanriTMP(0)
            KanriDi_StB(cmbSuiNo.SelectedIndex, index) = KanriTMP(1)
            KanriDi_EnA(cmbSuiNo.SelectedIndex, index) = KanriTMP(2)
            KanriDi_EnB(cmbSuiNo.SelectedIndex, index) = KanriTMP(3)

            '手動接頭タグチェンジ
            changeTagC()

            '（0）への待避をクリア
            KanriTMP(0) = ""
            KanriTMP(1) = ""
            KanriTMP(2) = ""
            KanriTMP(3) = ""

        End If

    End Sub


    ''' <summary>
    ''' Deletes a Kyori row by the same shift, blank and remove steps as the Soku delete, applied to
    ''' the KanriDi arrays.
    ''' </summary>
    Private Sub btnKyoriDel_Click(sender As Object, e As EventArgs) Handles btnKyoriDel.Click, btnKyoriDel1.Click

        Dim index As Int16

        If MainTab3.Text = "工事管理項目" Then

            If lstKyori.SelectedItems.Count = 0 Then Exit Sub

            '現在の順番
            index = lstKyori.SelectedItems(0).Index

            '前に詰める
            If lstKyori.Items.Count <> 1 Then

                For i As Int16 = index To lstKyori.Items.Count - 2

                    KanriDi_StA(cmbSuiNo.SelectedIndex, i) = KanriDi_StA(cmbSuiNo.SelectedIndex, i + 1)
                    KanriDi_StB(cmbSuiNo.SelectedIndex, i) = KanriDi_StB(cmbSuiNo.SelectedIndex, i + 1)
                    KanriDi_EnA(cmbSuiNo.SelectedIndex, i) = KanriDi_EnA(cmbSuiNo.SelectedIndex, i + 1)
                    KanriDi_EnB(cmbSuiNo.SelectedIndex, i) = KanriDi_EnB(cmbSuiNo.SelectedIndex, i + 1)

                Next

            End If

        Else

            If lstKyori1.SelectedItems.Count = 0 Then Exit Sub

            '現在の順番
            index = lstKyori1.SelectedItems(0).Index

            '前に詰める
            If lstKyori1.Items.Count <> 1 Then

                For i As Int16 = index To lstKyori.Items.Count - 2

                    KanriDi_StA(cmbSuiNo.SelectedIndex, i) = KanriDi_StA(cmbSuiNo.SelectedIndex, i + 1)
                    KanriDi_StB(cmbSuiNo.SelectedIndex, i) = KanriDi_StB(cmbSuiNo.SelectedIndex, i + 1)
                    KanriDi_EnA(cmbSuiNo.SelectedIndex, i) = KanriDi_EnA(cmbSuiNo.SelectedIndex, i + 1)
                    KanriDi_EnB(cmbSuiNo.SelectedIndex, i) = KanriDi_EnB(cmbSuiNo.SelectedIndex, i + 1)

                Next

            End If
        End If

        ' The slot at the old Count-1 is blanked after the shift, so no duplicate entry is left
        ' past the new end of the list.
        KanriDi_StA(cmbSuiNo.SelectedIndex, lstKyori.Items.Count - 1) = ""
        KanriDi_StB(cmbSuiNo.SelectedIndex, lstKyori.Items.Count - 1) = ""
        KanriDi_EnA(cmbSuiNo.SelectedIndex, lstKyori.Items.Count - 1) = ""
        KanriDi_EnB(cmbSuiNo.SelectedIndex, lstKyori.Items.Count - 1) = ""

        lstKyori.Items(index).Remove()
        lstKyori1.Items(index).Remove()

        '手動接頭タグチェンジ
        changeTagC()

        SuiChange()

    End Sub

    ''' <summary>
    ''' Fills the degree, minute and second boxes for W, E, N and S on both tabs with the fixed
    ''' values 9999 and 99.
    ''' </summary>
    Private Sub btnNon_Click(sender As Object, e As EventArgs) Handles btnNon.Click, btnNon1.Click
        txtW_Do.Text = "9999"
        txtW_Min.Text = "99"
        txtW_Sec.Text = "99"
        txtE_Do.Text = "9999"
        txtE_Min.Text = "99"
        txtE_Sec.Text = "99"
        txtN_Do.Text = "9999"
        txtN_Min.Text = "99"
        txtN_Sec.Text = "99"
        txtS_Do.Text = "9999"
        txtS_Min.Text = "99"
        txtS_Sec.Text = "99"
        txtW_Do1.Text = "9999"
        txtW_Min1.Text = "99"
        txtW_Sec1.Text = "99"
        txtE_Do1.Text = "9999"
        txtE_Min1.Text = "99"
        txtE_Sec1.Text = "99"
        txtN_Do1.Text = "9999"
        txtN_Min1.Text = "99"
        txtN_Sec1.Text = "99"
        txtS_Do1.Text = "9999"
        txtS_Min1.Text = "99"
        txtS_Sec1.Text = "99"
    End Sub

    ''' <summary>
    ''' Four buttons share this handler. It hands a fixed web address to the system's default
    ''' handler through Process.Start.
    ''' </summary>
    Private Sub btnShien_Click(sender As Object, e As EventArgs) Handles btnShien.Click, btnShien1.Click, btnShien2.Click, btnShien3.Click
        Process.Start("http://psgsv.gsi.go.jp/koukyou/rect/index.html")
    End Sub

    ''' <summary>
    ''' Adds a GCode entry. GCode uses one list view with no twin and no array in this code, and
    ''' adding an entry re-enables the delete button.
    ''' </summary>
    Private Sub btnGCAdd_Click(sender As Object, e As EventArgs) Handles btnGCAdd.Click

        '新しく開くウィンドウのFormクラスのインスタンスを作成する
        Dim frm As New FrmKanriGC()
        '新しいウィンドウを開く
        frm.ShowDialog()

        '新しいウィンドウで受け取るようの変数を使用
        If KanriTMP(0) <> "" Then

            'なんちゃらNarrowで半角に変換
            KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))

            ' The value is added to the list only, since no array stores GCode entries here.
            lstGCode.Items.Add(KanriTMP(0))
            KanriTMP(0) = ""

            '有効に
            btnGCDel.Enabled = True

            'チェンジ
            changeTagC()


        End If


    End Sub


    ''' <summary>
    ''' Edits the selected GCode item in place. The dialog gets the current text through
    ''' KanriTMP(0), and an empty result leaves the item unchanged.
    ''' </summary>
    Private Sub lstGCode_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstGCode.MouseDoubleClick

        ' GCode items have a single column, so SubItems(0) is the item text itself.
        KanriTMP(0) = lstGCode.SelectedItems(0).SubItems(0).Text

        '新しく開くウィンドウのFormクラスのインスタンスを作成する
        Dim frm As New FrmKanriGC()
        '新しいウィンドウを開く
        frm.ShowDialog()

        If KanriTMP(0) <> "" Then

            'なんちゃらNarrowで半角に変換
            KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))

            lstGCode.SelectedItems(0).SubItems(0).Text = KanriTMP(0)
            KanriTMP(0) = ""

            changeTagC()

        End If

    End Sub

    ''' <summary>
    ''' Removes the selected GCode item, if any. changeTagC runs whether or not anything was
    ''' removed.
    ''' </summary>
    Private Sub btnGCDel_Click(sender As Object, e As EventArgs) Handles btnGCDel.Click

        If lstGCode.SelectedItems.Count <> 0 Then

            '項目の削除
            lstGCode.SelectedItems(0).Remove()

        End If

        '無効に
        If lstGCode.Items.Count = 0 Then
            ' The delete button is disabled once the list is empty, and the GCode add handler
            ' enables it again.
            btnGCDel.Enabled = False
        End If

        'チェンジ
        changeTagC()

    End Sub

End Class
