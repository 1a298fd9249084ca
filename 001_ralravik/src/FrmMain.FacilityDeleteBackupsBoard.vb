' Handles the facility-information part of the main form, plus restoring backups and composing
' blackboard images. Facility data lives in parallel arrays (ShisetsuCode, Z_X, IDO and the rest)
' indexed by cmbShisetsuNo.SelectedIndex, and two mirrored control sets, the unsuffixed one and
' the "1" one, write into the same arrays. Deleting a facility shifts every array left and removes
' the last entry from both selector combos. Focus and hover handlers only swap the help caption
' and text, chosen by DN_G. MnuBU_Set and Bu_Name1_Click list the DataBackUp folder in the same
' ordinal order, so menu slot n restores the n-th file, and BoradPic composites a board image onto
' a canvas and repoints DrawPath at the saved PNG.
Option Strict Off
Option Explicit On
Imports iTextSharp.text.pdf
Imports System.IO
Imports System.IO.Directory
Imports System.Convert
Imports System.Drawing.Imaging
Imports iTextSharp.text

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by all four coordinate boxes, so leaving any one of them normalizes and stores both X
    ''' and Y of the set that is currently active.
    ''' </summary>
    Private Sub txtZ_X_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtZ_X.Leave, txtZ_Y.Leave, txtZ_X1.Leave, txtZ_Y1.Leave
        ' The tab caption decides which mirrored set holds the user's input; the other set is not
        ' read here.
        If MainTab3.Text = "工事管理項目" Then
            txtZ_X.Text = WideAlphaNumToNarrow(txtZ_X.Text)
            txtZ_Y.Text = WideAlphaNumToNarrow(txtZ_Y.Text)
            ' The converted text is written back both to the box and to the array slot of the
            ' selected facility, so the stored value always matches what is displayed.
            Z_X(cmbShisetsuNo.SelectedIndex) = txtZ_X.Text
            Z_Y(cmbShisetsuNo.SelectedIndex) = txtZ_Y.Text
        Else
            txtZ_X1.Text = WideAlphaNumToNarrow(txtZ_X1.Text)
            txtZ_Y1.Text = WideAlphaNumToNarrow(txtZ_Y1.Text)
            Z_X(cmbShisetsuNo.SelectedIndex) = txtZ_X1.Text
            Z_Y(cmbShisetsuNo.SelectedIndex) = txtZ_Y1.Text
        End If
    End Sub
    ''' <summary>
    ''' Every edit in either mirrored set, and in the BIM/CIM, icon and person-in-charge fields, is
    ''' routed to changeTagC, so no field can be changed without that call.
    ''' </summary>
    Private Sub txtShisetsuName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmbShisetsuCode.TextChanged, txtShisetsuName.TextChanged, cmbShisetsuSoku.TextChanged, txtI_Do.TextChanged,
                txtI_Min.TextChanged, txtI_Sec.TextChanged, txtK_Do.TextChanged, txtK_Min.TextChanged, txtK_Sec.TextChanged,
                cmbKeiNo.TextChanged, txtZ_X.TextChanged, txtZ_Y.TextChanged,
                cmbShisetsuCode1.TextChanged, txtShisetsuName1.TextChanged, cmbShisetsuSoku1.TextChanged, txtI_Do1.TextChanged,
                txtI_Min1.TextChanged, txtI_Sec1.TextChanged, txtK_Do1.TextChanged, txtK_Min1.TextChanged, txtK_Sec1.TextChanged,
                cmbKeiNo1.TextChanged, txtZ_X1.TextChanged, txtZ_Y1.TextChanged,
                cmbBIMCIM.SelectedIndexChanged, cmbICON.SelectedIndexChanged, cmbBIMCIM_G.SelectedIndexChanged,
                cmbICON_G.SelectedIndexChanged, txtTanto.TextChanged

        changeTagC()
    End Sub

    ''' <summary>
    ''' Removes the selected facility by sliding later entries down one slot, then dropping the
    ''' now-unused last slot from the arrays and from both selector combos.
    ''' </summary>
    Private Sub btnShisetsuDEL_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnShisetsuDEL.Click, btnShisetsuDEL1.Click
        If MsgBox("選択中の施設情報を消去してもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "施設情報消去") = MsgBoxResult.Ok Then
            ' DragFlag stays True while the arrays and combos are rearranged and is cleared on
            ' both exit paths below.
            DragFlag = True
            changeTagC()

            Dim CTL As Short
            ' CTL is the facility count before deletion; CTL - 1 is the last used slot, which ends
            ' up vacated.
            CTL = cmbShisetsuNo.Items.Count
            ' Deleting the last entry needs no shift. Otherwise every array must be shifted in
            ' this one loop, or the rows of different fields would fall out of step.
            If cmbShisetsuNo.SelectedIndex <> CTL - 1 Then
                Dim myInt_K As Short = cmbShisetsuNo.SelectedIndex
                ' Example: CTL = 3, deleting index 1 runs k = 1 only, copying slot 2 into slot 1;
                ' slot 2 is then cleared below and the combo shrinks to two entries.
                For k As Short = myInt_K To CTL - 2
                    ShisetsuCode(k) = ShisetsuCode(k + 1)
                    ShisetsuName(k) = ShisetsuName(k + 1)
                    ShisetsuSoku(k) = ShisetsuSoku(k + 1)
                    I_Do(k) = I_Do(k + 1)
                    I_Min(k) = I_Min(k + 1)
                    I_Sec(k) = I_Sec(k + 1)

                    K_Do(k) = K_Do(k + 1)
                    K_Min(k) = K_Min(k + 1)
                    K_Sec(k) = K_Sec(k + 1)

                    KeiNo(k) = KeiNo(k + 1)
                    Z_X(k) = Z_X(k + 1)
                    Z_Y(k) = Z_Y(k + 1)
                    IDO(k) = IDO(k + 1)
                Next k
            End If
            ' The arrays keep their size; the vacated tail slot is reset to 0 or "" so a later add
            ' starts from empty values.
            ShisetsuCode(CTL - 1) = 0
            ShisetsuName(CTL - 1) = ""
            ShisetsuSoku(CTL - 1) = 0
            I_Do(CTL - 1) = ""
            I_Min(CTL - 1) = ""
            I_Sec(CTL - 1) = ""

            K_Do(CTL - 1) = ""
            K_Min(CTL - 1) = ""
            K_Sec(CTL - 1) = ""

            KeiNo(CTL - 1) = 0
            Z_X(CTL - 1) = ""
            Z_Y(CTL - 1) = ""
            IDO(CTL - 1) = 0


            ' When the last entry is deleted, selection moves to the one before it before the item
            ' is removed. With a single facility this sets SelectedIndex to -1.
            If cmbShisetsuNo.SelectedIndex = CTL - 1 Then
                cmbShisetsuNo.SelectedIndex = CTL - 2
            End If
            ' The last item is always removed, not the selected one, because the array contents
            ' have already been shifted to match.
            cmbShisetsuNo.Items.RemoveAt(CTL - 1)
            cmbShisetsuNo1.Items.RemoveAt(CTL - 1)

            ' With no facilities left, both control sets are disabled and blanked, since there is
            ' no array slot for them to show.
            If cmbShisetsuNo.Items.Count = 0 Then
                cmbShisetsuCode.Enabled = False
                txtShisetsuName.Enabled = False
                cmbShisetsuSoku.Enabled = False
                grbDaihyo.Enabled = False
                btnShisetsuDEL.Enabled = False

                cmbShisetsuCode.SelectedIndex = 0
                txtShisetsuName.Text = ""
                cmbShisetsuSoku.SelectedIndex = 0
                txtI_Do.Text = ""
                txtI_Min.Text = ""
                txtI_Sec.Text = ""

                txtK_Do.Text = ""
                txtK_Min.Text = ""
                txtK_Sec.Text = ""

                cmbKeiNo.SelectedIndex = 0
                txtZ_X.Text = ""
                txtZ_Y.Text = ""

                cmbShisetsuCode1.Enabled = False
                txtShisetsuName1.Enabled = False
                cmbShisetsuSoku1.Enabled = False
                grbDaihyo1.Enabled = False
                btnShisetsuDEL1.Enabled = False

                cmbShisetsuCode1.SelectedIndex = 0
                txtShisetsuName1.Text = ""
                cmbShisetsuSoku1.SelectedIndex = 0
                txtI_Do1.Text = ""
                txtI_Min1.Text = ""
                txtI_Sec1.Text = ""

                txtK_Do1.Text = ""
                txtK_Min1.Text = ""
                txtK_Sec1.Text = ""

                cmbKeiNo1.SelectedIndex = 0
                txtZ_X1.Text = ""
                txtZ_Y1.Text = ""
                ' This path leaves early, so ShisetsuChange is not called when the list becomes
                ' empty.
                DragFlag = False
                Exit Sub

            End If

        End If
        ' Also reached when the user cancels the confirmation, so ShisetsuChange runs then too.
        DragFlag = False
        ShisetsuChange()

    End Sub

    ''' <summary>
    ''' Focus and hover on the add/delete controls of either set show the same fixed guidance.
    ''' </summary>
    Private Sub cmbShisetsuNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmbShisetsuNo.MouseEnter, btnShisetsuADD.Enter, btnShisetsuADD.MouseEnter, btnShisetsuDEL.MouseEnter,
                cmbShisetsuNo.Enter, btnShisetsuDEL.Enter, btnShisetsuADD1.Enter, btnShisetsuADD1.MouseEnter, btnShisetsuDEL1.MouseEnter,
                cmbShisetsuNo1.Enter, btnShisetsuDEL1.Enter, cmbShisetsuNo1.MouseEnter
        gbKoukan.Text = "施設情報追加・削除"
        lblKoukantxt.Text = "施設情報を入力する場合は「追加」ボタンを押してください。"
    End Sub

    ''' <summary>
    ''' This and the following help handlers only set gbKoukan's caption and lblKoukantxt; DN_G
    ''' picks which wording applies, and any value not listed falls to the last branch.
    ''' </summary>
    Private Sub cmbShisetsuCode_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmbShisetsuCode.MouseEnter, cmbShisetsuCode.Enter, cmbShisetsuCode1.MouseEnter, cmbShisetsuCode1.Enter
        gbKoukan.Text = "施設コード"
        If DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text = "施設コードを記入する。対象施設が存在しない場合は、「0」と記入する。"
        Else
            lblKoukantxt.Text = "施設コードを記入する。"
        End If
    End Sub

    Private Sub txtShisetsuName_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtShisetsuName.MouseEnter, txtShisetsuName.Enter, txtShisetsuName1.MouseEnter, txtShisetsuName1.Enter
        gbKoukan.Text = "施設名称"
        If DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text =
                "施設名称を記入する。施設が複数存在する場合は、半角カンマで区切って記入する。施設が存在しない場合は、「なし」と記入する。"
        ElseIf DN_G = "土木設計31.3" Or DN_G = "土木設計R2.3" Then
            lblKoukantxt.Text = "施設名称を記入する。施設が複数存在する場合は、半角カンマで区切って記入する。"
        Else
            lblKoukantxt.Text = "施設名称を記入する。"
        End If

    End Sub

    Private Sub cmbShisetsuSoku_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmbShisetsuSoku.MouseEnter, cmbShisetsuSoku.Enter, cmbShisetsuSoku1.MouseEnter, cmbShisetsuSoku1.Enter
        gbKoukan.Text = "測地系"

        If DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            lblKoukantxt.Text =
                "日本測地系、世界測地系（JGD2000）、世界測地系（JGD2011）の区分コードを記入する。日本測地系は「00」、世界測地系（JGD2000）は「01」、世界測地系（JGD2011）は「02」を記入する。対象施設が存在しない場合は、「99」と記入する。"
        Else
            lblKoukantxt.Text =
                "日本測地系、世界測地系（JGD2000）、世界測地系（JGD2011）の区分コードを記入する。日本測地系は「00」、世界測地系（JGD2000）は「01」、世界測地系（JGD2011）は「02」を記入する。"
        End If

    End Sub

    ''' <summary>
    ''' Latitude degree, minute and second boxes in both sets share one help text.
    ''' </summary>
    Private Sub txtI_Do_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtI_Do.MouseEnter, txtI_Do.Enter, txtI_Min.MouseEnter, txtI_Min.Enter, txtI_Sec.MouseEnter,
                txtI_Sec.Enter, txtI_Do1.MouseEnter, txtI_Do1.Enter, txtI_Min1.MouseEnter, txtI_Min1.Enter,
                txtI_Sec1.MouseEnter, txtI_Sec1.Enter
        gbKoukan.Text = "施設情報緯度"

        If (DN_G = "工事完成R4.3") Or (DN_G = "工事完成R4.3電") Or (DN_G = "工事完成R4.3機") Or
             (DN_G = "土木設計R4.3") Or (DN_G = "工事完成R5.3") Or (DN_G = "工事完成R5.3電") Or (DN_G = "工事完成R5.3機") Or
            (DN_G = "土木設計R5.3") Or (DN_G = "土木設計R5.3電") Or (DN_G = "土木設計R5.3機") Then

            lblKoukantxt.Text =
                "施設の代表点の緯度を記入する。 度（4桁） 分（2桁） 秒（2桁）対象領域が南緯の場合は、頭文字に「-」を含み 4 桁とする。"

        Else
            lblKoukantxt.Text = "施設の代表点の緯度を記入する。 度（4桁） 分（2桁） 秒（2桁） 　緯度経度、平面直角座標のいずれか一方のみを記入する。"
        End If

    End Sub

    Private Sub txtK_Do_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtK_Do.MouseEnter, txtK_Do.Enter, txtK_Min.MouseEnter, txtK_Min.Enter, txtK_Sec.MouseEnter,
                txtK_Sec.Enter, txtK_Do1.MouseEnter, txtK_Do1.Enter, txtK_Min1.MouseEnter, txtK_Min1.Enter,
                txtK_Sec1.MouseEnter, txtK_Sec1.Enter

        gbKoukan.Text = "施設情報経度"
        If (DN_G = "工事完成R4.3") Or (DN_G = "工事完成R4.3電") Or (DN_G = "工事完成R4.3機") Or
              (DN_G = "土木設計R4.3") Or (DN_G = "工事完成R5.3") Or (DN_G = "工事完成R5.3電") Or (DN_G = "工事完成R5.3機") Or
             (DN_G = "土木設計R5.3") Or (DN_G = "土木設計R5.3電") Or (DN_G = "土木設計R5.3機") Then

            lblKoukantxt.Text =
                "施設の代表点の緯度を記入する。 度（4桁） 分（2桁） 秒（2桁）対象領域が西緯の場合は、頭文字に「-」を含み 4 桁とする。"
        Else
            lblKoukantxt.Text = "施設の代表点の経度を記入する。 度（4桁） 分（2桁） 秒（2桁） 　緯度経度、平面直角座標のいずれか一方のみを記入する。"
        End If
    End Sub

    Private Sub cmbKeiNo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmbKeiNo.MouseEnter, cmbKeiNo.Enter, cmbKeiNo1.MouseEnter, cmbKeiNo1.Enter
        gbKoukan.Text = "施設情報平面直角座標 系番号"
        ' Unlike the latitude and longitude help, there are three branches here, so the two groups
        ' of DN_G values get different wording.
        If (DN_G = "工事完成R4.3") Or (DN_G = "工事完成R4.3電") Or (DN_G = "工事完成R4.3機") Or
             (DN_G = "工事完成R5.3") Or (DN_G = "工事完成R5.3電") Or (DN_G = "工事完成R5.3機") Then
            lblKoukantxt.Text = "施設の代表点の平面直角座標（19系）の系番号を記入する。"
        ElseIf (DN_G = "土木設計R4.3") Or (DN_G = "土木設計R5.3") Or (DN_G = "土木設計R5.3電") Or (DN_G = "土木設計R5.3機") Then
            lblKoukantxt.Text =
                "施設の代表点の平面直角座標（19系）の系番号を記入する。対象施設が存在しない場合は、「0」と記入する。"
        Else
            lblKoukantxt.Text = "施設の代表点の平面直角座標（19系）の系番号を記入する。 　緯度経度、平面直角座標のいずれか一方のみを記入する。"
        End If

    End Sub

    Private Sub txtZ_X_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtZ_X.MouseEnter, txtZ_X.Enter, txtZ_X1.MouseEnter, txtZ_X1.Enter
        gbKoukan.Text = "施設情報平面直角座標 X座標"
        If (DN_G = "工事完成R4.3") Or (DN_G = "工事完成R4.3電") Or (DN_G = "工事完成R4.3機") Or
            (DN_G = "工事完成R5.3") Or (DN_G = "工事完成R5.3電") Or (DN_G = "工事完成R5.3機") Then
            lblKoukantxt.Text = "施設の代表点の平面直角座標（19系）をX座標で記入する。（m）"
        ElseIf (DN_G = "土木設計R4.3") Or (DN_G = "土木設計R5.3") Or (DN_G = "土木設計R5.3電") Or (DN_G = "土木設計R5.3機") Then
            lblKoukantxt.Text = "施設の代表点の平面直角座標（19系）をX座標で記入する。（m）対象施設が存在しない場合は、「0」と記入する。"
        Else
            lblKoukantxt.Text = "施設の代表点の平面直角座標（19系）をX座標で記入する。 　緯度経度、平面直角座標のいずれか一方のみを記入する。"
        End If

    End Sub

    Private Sub txtZ_Y_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtZ_Y.MouseEnter, txtZ_Y.Enter, txtZ_Y1.MouseEnter, txtZ_Y1.Enter
        gbKoukan.Text = "施設情報平面直角座標 Y座標"
        If (DN_G = "工事完成R4.3") Or (DN_G = "工事完成R4.3電") Or (DN_G = "工事完成R4.3機") Or
            (DN_G = "工事完成R5.3") Or (DN_G = "工事完成R5.3電") Or (DN_G = "工事完成R5.3機") Then
            lblKoukantxt.Text = "施設の代表点の平面直角座標（19系）をY座標で記入する。（m）"
        ElseIf (DN_G = "土木設計R4.3") Or (DN_G = "土木設計R5.3") Or (DN_G = "土木設計R5.3電") Or (DN_G = "土木設計R5.3機") Then
            lblKoukantxt.Text = "施設の代表点の平面直角座標（19系）をY座標で記入する。（m）対象施設が存在しない場合は、「0」と記入する。"
        Else
            lblKoukantxt.Text = "施設の代表点の平面直角座標（19系）をY座標で記入する。 　緯度経度、平面直角座標のいずれか一方のみを記入する。"
        End If

    End Sub

    ''' <summary>
    ''' Any of the three year boxes losing focus normalizes all three, so they never need separate
    ''' handlers.
    ''' </summary>
    Private Sub TxtNoYear_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtNoYear.Leave, TxtYear2.Leave, TxtYear1.Leave
        TxtYear2.Text = WideAlphaNumToNarrow(TxtYear2.Text)
        TxtYear1.Text = WideAlphaNumToNarrow(TxtYear1.Text)
        TxtNoYear.Text = WideAlphaNumToNarrow(TxtNoYear.Text)
    End Sub
    ''' <summary>
    ''' Fills the five backup menu items from the DataBackUp folder, searched recursively.
    ''' </summary>
    Private Sub MnuBU_Set()
        If Not Directory.Exists(EnvPath & "\DataBackUp") Then
            Directory.CreateDirectory(EnvPath & "\DataBackUp")
            ' A freshly created folder cannot hold files yet, so the menu labels are left as they
            ' are.
            Exit Sub
        End If
        ' Ordinal sorting gives the same order on every call; Bu_Name1_Click relies on this to map
        ' a slot to a file.
        Dim myFile_Temp As String() =
               Directory.GetFiles(EnvPath & "\DataBackUp", "*", System.IO.SearchOption.AllDirectories).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
        ' Slots past the file count get the "no file" text. Only the zero-file case disables
        ' items.
        Select Case myFile_Temp.Length
            Case 0
                Bu_Name1.Text = "1 ファイルがありません"
                Bu_Name1.Enabled = False
                Bu_Name2.Text = "2 ファイルがありません"
                Bu_Name2.Enabled = False
                Bu_Name3.Text = "3 ファイルがありません"
                Bu_Name3.Enabled = False
                Bu_Name4.Text = "4 ファイルがありません"
                Bu_Name4.Enabled = False
                Bu_Name5.Text = "5 ファイルがありません"
                Bu_Name5.Enabled = False
            Case 1
                ' Labels show the name without its extension; the click handler rebuilds the full
                ' path from the same index.
                Bu_Name1.Text = Path.GetFileNameWithoutExtension(myFile_Temp(0))
                Bu_Name1.Enabled = True
                Bu_Name2.Text = "2 ファイルがありません"
                Bu_Name3.Text = "3 ファイルがありません"
                Bu_Name4.Text = "4 ファイルがありません"
                Bu_Name5.Text = "5 ファイルがありません"

            Case 2
                Bu_Name1.Text = Path.GetFileNameWithoutExtension(myFile_Temp(0))
                Bu_Name1.Enabled = True
                Bu_Name2.Text = Path.GetFileNameWithoutExtension(myFile_Temp(1))
                Bu_Name2.Enabled = True
                Bu_Name3.Text = "3 ファイルがありません"
                Bu_Name4.Text = "4 ファイルがありません"
                Bu_Name5.Text = "5 ファイルがありません"
            Case 3
                Bu_Name1.Text = Path.GetFileNameWithoutExtension(myFile_Temp(0))
                Bu_Name1.Enabled = True
                Bu_Name2.Text = Path.GetFileNameWithoutExtension(myFile_Temp(1))
                Bu_Name2.Enabled = True
                Bu_Name3.Text = Path.GetFileNameWithoutExtension(myFile_Temp(2))
                Bu_Name3.Enabled = True
                Bu_Name4.Text = "4 ファイルがありません"
                Bu_Name5.Text = "5 ファイルがありません"
            Case 4
                Bu_Name1.Text = Path.GetFileNameWithoutExtension(myFile_Temp(0))
                Bu_Name1.Enabled = True
                Bu_Name2.Text = Path.GetFileNameWithoutExtension(myFile_Temp(1))
                Bu_Name2.Enabled = True
                Bu_Name3.Text = Path.GetFileNameWithoutExtension(myFile_Temp(2))
                Bu_Name3.Enabled = True
                Bu_Name4.Text = Path.GetFileNameWithoutExtension(myFile_Temp(3))
                Bu_Name4.Enabled = True
                Bu_Name5.Text = "5 ファイルがありません"
            Case 5
                Bu_Name1.Text = Path.GetFileNameWithoutExtension(myFile_Temp(0))
                Bu_Name1.Enabled = True
                Bu_Name2.Text = Path.GetFileNameWithoutExtension(myFile_Temp(1))
                Bu_Name2.Enabled = True
                Bu_Name3.Text = Path.GetFileNameWithoutExtension(myFile_Temp(2))
                Bu_Name3.Enabled = True
                Bu_Name4.Text = Path.GetFileNameWithoutExtension(myFile_Temp(3))
                Bu_Name4.Enabled = True
                Bu_Name5.Text = Path.GetFileNameWithoutExtension(myFile_Temp(4))
                Bu_Name5.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Restores the backup behind the clicked menu slot: offers to save pending edits, asks where
    ''' to put the copy, copies the backup there and opens it.
    ''' </summary>
    Private Sub Bu_Name1_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Bu_Name1.Click, Bu_Name2.Click, Bu_Name3.Click, Bu_Name4.Click, Bu_Name5.Click
        Dim result As MsgBoxResult
        If ChangeTag = "変更" Then
            ' OkCancel (1) plus AbortRetryIgnore (2) adds up to 3, the YesNoCancel style. Cancel
            ' aborts, Yes saves through FileUpdate first, and No goes on without saving.
            result = MsgBox(Path.GetFileNameWithoutExtension(PathName) & " の内容は変更されています。" & vbNewLine & "変更を保存しますか？",
                       MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question)
            If result = MsgBoxResult.Cancel Then
                Exit Sub
            ElseIf result = MsgBoxResult.Yes Then
                FileUpdate()
            End If
        End If
        ' The folder is listed again instead of reusing MnuBU_Set's result, so the index addresses
        ' the folder as it is at click time.
        Dim myFile_Temp As String() = Directory.GetFiles(EnvPath & "\DataBackUp", "*", System.IO.SearchOption.AllDirectories).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
        Dim num As Short = 0
        Dim tempName As String
        ' Anything other than items 1 to 4 is treated as item 5.
        If sender Is Bu_Name1 Then
            num = 0
        ElseIf sender Is Bu_Name2 Then
            num = 1
        ElseIf sender Is Bu_Name3 Then
            num = 2
        ElseIf sender Is Bu_Name4 Then
            num = 3
        Else
            num = 4
        End If
        ' The slot index picks from the listing in the same order as MnuBU_Set's menu labels.
        tempName = Path.GetFileNameWithoutExtension(myFile_Temp(num))

        With SaveFileDialog1
            .Filter = "専用ﾌｧｲﾙ(*" & Path.GetExtension(myFile_Temp(num)) & ")|*" &
                      Path.GetExtension(myFile_Temp(num))

            .Title = "バックアップデータの復元先を指定してください"
            ' The suggested name drops the last 24 characters and then the first 2. Example: a
            ' 40-character name keeps characters 3 to 16. Names shorter than 24 characters make
            ' Left fail.
            .FileName = Strings.Mid(Strings.Left(tempName, Strings.Len(tempName) - 24), 3)
            ' Cancelling sets Cxl and leaves before anything is copied or opened.
            If .ShowDialog = DialogResult.Cancel Then
                Cxl = True
                Exit Sub
            End If
            ' The backup's extension is appended only when the chosen name lacks it, so the copy
            ' keeps the format FileOpen_Sub expects.
            If Path.GetExtension(.FileName) = Path.GetExtension(myFile_Temp(num)) Then
                PathName = .FileName
            Else
                PathName = .FileName & Path.GetExtension(myFile_Temp(num))
            End If

            ' The copy overwrites an existing file at the target path without asking again.
            System.IO.File.Copy(myFile_Temp(num), PathName, True)  ''''Cpoy
            ' BuOpen is True only for the duration of FileOpen_Sub, so that routine can tell a
            ' restore from a normal open.
            BuOpen = True
            FileOpen_Sub()
            BuOpen = False

        End With  'SaveFileDialog1
    End Sub


    ''' <summary>
    ''' Switches the image list between the board-material folder and the previously used folder,
    ''' using T_Path to remember the latter.
    ''' </summary>
    Private Sub btnPhoto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnPhoto.CheckedChanged
        If btnPhotoB.Checked Then
            lbl_Renkei.Visible = True
            lbl_Renkei.Text = "黒板素材の読み込み"
            ' The current path must be saved before it is overwritten, or the else branch could
            ' not restore it.
            T_Path = TxtFilePath.Text
            TxtFilePath.Text = EnvPath & "\boardimage"
            imgListReflesh()
            ' After either refresh the image buttons start disabled. The folder button is enabled
            ' only outside board mode.
            BtnImage1.Enabled = False
            BtnImage2.Enabled = False
            BtnImage3.Enabled = False
            BtnPreview.Enabled = False
            BtnFolder.Enabled = False
            gbSizeB.Visible = True
            gbSizeB.Enabled = True


        Else
            lbl_Renkei.Visible = False
            lbl_Renkei.Text = "工事デジカメ写真管理連携フォルダー"
            TxtFilePath.Text = T_Path
            imgListReflesh()
            BtnImage1.Enabled = False
            BtnImage2.Enabled = False
            BtnImage3.Enabled = False
            BtnPreview.Enabled = False
            BtnFolder.Enabled = True
            gbSizeB.Visible = False
            gbSizeB.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Draws the board image for slot Btn_No of page Page onto a 1584×1188 canvas, or 1188×1584
    ''' when tmpImg is taller than wide, saves it as PNG and makes DrawPath point at it.
    ''' </summary>
    Private Sub BoradPic()
        ' The canvas orientation follows tmpImg(Btn_No), not the board image being drawn.
        Dim dstPic As New Bitmap(1584, 1188)
        If tmpImg(Btn_No).Width < tmpImg(Btn_No).Height Then
            dstPic.Dispose()
            dstPic = New Bitmap(1188, 1584)
        End If

        Dim g As Graphics = Graphics.FromImage(dstPic)
        Dim srcPic As System.Drawing.Image = System.Drawing.Image.FromFile(DrawPath(Btn_No, Page))
        ' tmpImg is scaled by 5.74 and centred. x is its left edge and y its bottom edge. Example:
        ' a 240×180 image scales to 1377.6×1033.2, giving x = 792 − 688.8 ≈ 103 and y = 77.4 +
        ' 1033.2 ≈ 1111.
        Dim x As Short = CShort(792 - tmpImg(Btn_No).Width * 5.74 / 2)
        Dim y As Short = CShort((1188 - (tmpImg(Btn_No).Height * 5.74)) / 2 + tmpImg(Btn_No).Height * 5.74)
        If tmpImg(Btn_No).Width < tmpImg(Btn_No).Height Then
            x = CShort((1188 - (tmpImg(Btn_No).Width * 5.74)) / 2)
            y = CShort((1584 - (tmpImg(Btn_No).Height * 5.74)) / 2 + tmpImg(Btn_No).Height * 5.74)
        End If
        ' The board is drawn as a square whose bottom-left corner sits at (x, y). With the example
        ' above and the 600 size, it covers (103, 511) to (703, 1111).
        If RdoImageBS.Checked Then '400
            g.DrawImage(srcPic, x, y - 400, 400, 400)
        End If
        If RdoImageBM.Checked Then '600
            g.DrawImage(srcPic, x, y - 600, 600, 600)
        End If
        If RdoImageBL.Checked Then '800
            g.DrawImage(srcPic, x, y - 800, 800, 800)
        End If
        ' Image.FromFile keeps the source file locked until disposal. Disposing first lets the
        ' save below overwrite a DrawTemp file that DrawPath already pointed to.
        srcPic.Dispose()
        g.Dispose()
        If Not Directory.Exists(EnvPath & "\DrawTemp") Then
            System.IO.Directory.CreateDirectory(EnvPath & "\DrawTemp")
        End If
        ' Addition binds tighter than &, so Page 2 and Btn_No 0 give drawP2-1.png.
        dstPic.Save(EnvPath & "\DrawTemp\drawP" & Page & "-" & Btn_No + 1 & ".png", System.Drawing.Imaging.ImageFormat.Png)

        dstPic.Dispose()
        ' Later reads of this slot get the composited image instead of the original board file.
        DrawPath(Btn_No, Page) = EnvPath & "\DrawTemp\drawP" & Page & "-" & Btn_No + 1 & ".png"
    End Sub

End Class
