' Handles two jobs on the main form: importing photos produced by an external executable, and
' editing a list of up to 50 facility entries shown on two mirrored panels. The import launches
' the executable and waits for it. In one mode RenkeiAdd then renames the JPEGs in the delivered
' folder tree into numbered P#######.JPG files; in the other mode the file list is pointed at the
' delivered folder. The facility code keeps parallel arrays (ShisetsuCode, ShisetsuName, I_Do, IDO
' and the rest) indexed by entry number. ShisetsuChange copies one index into both panels, the
' Leave handlers write edits back choosing the panel by MainTab3's caption, and DragFlag mutes the
' selection handler while an entry is added.
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the first open form with the given caption, then branches on DN. One path imports a
    ''' folder tree of photos from the external program's XML_Tmp output; the other hands the saved
    ''' photo book to that program and shows the photobook_Data folder it leaves behind.
    ''' </summary>
    Private Sub BtnKanri_Click(sender As Object, e As EventArgs) Handles BtnKanri.Click
        Dim OH As Form
        ' The loop ends at the first matching caption, so at most one such form is closed.
        For Each OH In My.Application.OpenForms
            If OH.Text = "電子納品データの確認" Then
                OH.Close()
                Exit For
            End If
        Next
        ' The comparison is exact, including the leading space; any other DN value takes the
        ' folder-import path.
        If DN <> " 【工事写真モード】" Then
            If ChangeTag = "変更" Then
                ' Cancel returns before the external program starts, a Yes result saves through
                ' FileUpdate first, and any other result continues without saving.
                Dim t As MsgBoxResult = MsgBox("工事デジカメ写真管理2からデータを取り込むと編集中の写真データは消去されます。" & vbCr & "現在編集中のデータを保存しますか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.AbortRetryIgnore, "工事デジカメ写真管理2データ連携")
                If t = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                If t = MsgBoxResult.Yes Then
                    FileUpdate()
                End If
            End If
            Me.stLabel.Text = "かんたん商人　工事デジカメ写真管理2連携中..."
            ' The form is disabled while WaitForExit blocks this thread, and it is re-enabled
            ' right after, whether or not the launch succeeded.
            Me.Enabled = False
            Try
                ' Only the first character of DN_G picks the argument: "1" when it is 工, "2"
                ' otherwise. The relative path is resolved against the current working directory,
                ' and an exception from the launch is swallowed, so success is judged only by the
                ' folder check below.
                If Strings.Left(DN_G, 1) = "工" Then
                    System.Diagnostics.Process.Start(System.IO.Path.GetFullPath("..\KoujiDegicame\PhotoManagement.exe"), "1").WaitForExit()
                Else
                    System.Diagnostics.Process.Start(System.IO.Path.GetFullPath("..\KoujiDegicame\PhotoManagement.exe"), "2").WaitForExit()
                End If
            Catch ex As Exception
            End Try
            Me.Enabled = True
            Me.stLabel.Text = ""
            ' A missing XML_Tmp is taken as a cancelled run, and returning here leaves any earlier
            ' XML_Data in place.
            If Directory.Exists(EnvPath & "\XML_Tmp") = False Then
                MsgBox("工事デジカメ写真管理2のデータ連携を中止しました", MsgBoxStyle.Information, "工事デジカメ写真管理2データ連携")
                Exit Sub
            End If
            If Directory.Exists(EnvPath & "\XML_Data") = True Then
                Try
                    Directory.Delete(EnvPath & "\XML_Data", True)
                Catch ex As Exception
                    MsgBox("連携データフォルダーを削除できませんでした。" & vbCr & ex.Message, MsgBoxStyle.Critical, "工事デジカメ写真管理2データ連携")
                    Exit Sub
                End Try
            End If
            ' Directory.Move fails if XML_Data still exists. This step therefore depends on the
            ' delete above having succeeded, and an error from that delete ends the import.
            Directory.Move(EnvPath & "\XML_Tmp", EnvPath & "\XML_Data")
            ' Numbering restarts at 1 on every import, so the first JPEG found becomes
            ' P0000001.JPG.
            MaxPhotoNo = 1
            Dim di As DirectoryInfo
            Dim dsub As DirectoryInfo
            Dim dsubsub As DirectoryInfo
            Dim subsubsub As DirectoryInfo
            Dim subsubsubsub As DirectoryInfo
            Dim subsubsubsubsub As DirectoryInfo
            Dim subsubsubsubsubsub As DirectoryInfo
            Dim subsubsubsubsubsubsub As DirectoryInfo
            Dim subsubsubsubsubsubsubsub As DirectoryInfo
            ' The nested loops visit each directory from one to ten levels below XML_Data, parent
            ' before children; XML_Data itself and anything deeper are skipped. Each
            ' GetDirectories runs after RenkeiAdd on that folder, so the PhotoData subfolder
            ' RenkeiAdd just created is visited too and its JPEGs are renamed, without a further
            ' PhotoData inside it.
            Dim diTop As New DirectoryInfo(EnvPath & "\XML_Data\")
            For Each di In diTop.GetDirectories
                RenkeiAdd(di.FullName)
                Dim diTop1 As New DirectoryInfo(di.FullName & "\")
                For Each dsub In diTop1.GetDirectories
                    RenkeiAdd(dsub.FullName)
                    Dim diTop2 As New DirectoryInfo(dsub.FullName & "\")
                    For Each dsubsub In diTop2.GetDirectories
                        RenkeiAdd(dsubsub.FullName)
                        Dim diTop3 As New DirectoryInfo(dsubsub.FullName & "\")
                        For Each subsubsub In diTop3.GetDirectories
                            RenkeiAdd(subsubsub.FullName)
                            Dim diTop4 As New DirectoryInfo(subsubsub.FullName & "\")
                            For Each subsubsubsub In diTop4.GetDirectories
                                RenkeiAdd(subsubsubsub.FullName)
                                Dim diTop5 As New DirectoryInfo(subsubsubsub.FullName & "\")
                                For Each subsubsubsubsub In diTop5.GetDirectories
                                    RenkeiAdd(subsubsubsubsub.FullName)
                                    Dim diTop6 As New DirectoryInfo(subsubsubsubsub.FullName & "\")
                                    For Each subsubsubsubsubsub In diTop6.GetDirectories
                                        RenkeiAdd(subsubsubsubsubsub.FullName)
                                        Dim diTop7 As New DirectoryInfo(subsubsubsubsubsub.FullName & "\")
                                        For Each subsubsubsubsubsubsub In diTop7.GetDirectories
                                            RenkeiAdd(subsubsubsubsubsubsub.FullName)
                                            Dim diTop8 As New DirectoryInfo(subsubsubsubsubsubsub.FullName & "\")
                                            For Each subsubsubsubsubsubsubsub In diTop8.GetDirectories
                                                RenkeiAdd(subsubsubsubsubsubsubsub.FullName)
                                                Dim diTop9 As New DirectoryInfo(subsubsubsubsubsubsubsub.FullName & "\")
                                                For Each subsubsubsubsubsubsubsubsub As DirectoryInfo In diTop9.GetDirectories
                                                    RenkeiAdd(subsubsubsubsubsubsubsubsub.FullName)
                                                Next
                                            Next
                                        Next
                                    Next
                                Next
                            Next
                        Next
                    Next
                Next
            Next

            ' After the tree is rebuilt, TabMain moves to index 2 and back to 1 so that selecting
            ' 1 is a real index change and its selection handling runs even when tab 1 was already
            ' showing.
            tv_folderLoad()
            lblStatus.Text = ""
            Me.TabMain.SelectedIndex = 2
            Me.TabMain.SelectedIndex = 1
            LstSMN.Items.Clear()
            MsgBox("連携データの取り込みが完了しました", MsgBoxStyle.Information, "工事デジカメ写真管理2データ連携")
            changeTagC()
        Else
            ' With unsaved edits, Yes sets Renkei and saves, and a true Cxl after FileUpdate stops
            ' the hand-off; No leaves without launching.
            If ChangeTag = "変更" Then
                Select Case MsgBox("連携を行うには編集中の写真帳を保存する必要があります。" & vbCr & "写真帳を保存して工事デジカメ写真管理2を起動しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "工事デジカメ写真管理2データ連携")
                    Case MsgBoxResult.Yes
                        Renkei = True
                        FileUpdate()
                        If Cxl = True Then
                            Exit Sub
                        End If
                    Case MsgBoxResult.No
                        Exit Sub
                End Select
            End If
            Me.stLabel.Text = "かんたん商人　工事デジカメ写真管理2連携中..."
            ' Set here as well, so Renkei is true even when there were no unsaved edits and the
            ' prompt above was skipped.
            Renkei = True
            Me.Enabled = False
            Try
                System.Diagnostics.Process.Start(System.IO.Path.GetFullPath("..\KoujiDegicame\PhotoManagement.exe"), "3").WaitForExit()
            Catch ex As Exception
            End Try
            Me.Enabled = True
            Me.stLabel.Text = ""
            ' Success is judged only by whether photobook_Data exists; without it nothing on the
            ' form changes.
            If Directory.Exists(EnvPath & "\photobook_Data") = False Then
                MsgBox("工事デジカメ写真管理2のデータ連携を中止しました", MsgBoxStyle.Information, "工事デジカメ写真管理2データ連携")
                Exit Sub
            End If
            Me.lbl_Renkei.Visible = True
            Me.lbl_Renkei.Text = "工事デジカメ写真管理連携フォルダー"
            ' The file list is pointed at the hand-off folder and reloaded, then the image and
            ' preview buttons and the first five CtxFilelist entries are disabled, so CtxFilelist
            ' must hold at least five items.
            Me.TxtFilePath.Text = EnvPath & "\photobook_Data"
            imgListReflesh()
            Me.BtnImage1.Enabled = False
            Me.BtnImage2.Enabled = False
            Me.BtnImage3.Enabled = False
            Me.BtnPreview.Enabled = False
            For dc As Int16 = 0 To 4
                Me.CtxFilelist.Items(dc).Enabled = False
            Next
            MsgBox("連携データの取り込みが完了しました", MsgBoxStyle.Information, "工事デジカメ写真管理2データ連携")
            changeTagC()
        End If
    End Sub

    ''' <summary>
    ''' Renames each .jpg or .jpeg directly inside FolderPath (extension compared
    ''' case-insensitively) to P plus MaxPhotoNo padded to seven digits, records it through
    ''' PhotoDataRef and advances the shared counter. Subfolders are not read here; the caller walks
    ''' them.
    ''' </summary>
    Private Sub RenkeiAdd(ByVal FolderPath As String)

        Dim strGazouExt As String
        ' Each folder whose path does not end in PhotoData gets a PhotoData subfolder, even when
        ' it holds no photos; CreateDirectory does nothing if it already exists.
        If Strings.Right(FolderPath, 9) <> "PhotoData" Then
            Directory.CreateDirectory(FolderPath & "\PhotoData")
        End If

        ' GetFiles returns the whole list up front, so files renamed inside the loop are not seen
        ' again.
        For Each GazouFileName As String In System.IO.Directory.GetFiles(FolderPath)
            strGazouExt = Path.GetExtension(GazouFileName).ToLower() '画像ファイルの拡張子
            If strGazouExt = ".jpg" Or strGazouExt = ".jpeg" Then

                ' MaxPhotoNo reaching 16 means photos 1 to 15 are already numbered. Exit Sub
                ' leaves only this folder; the caller moves on, and the next folder holding a JPEG
                ' meets the same check and shows the message again.
                If DEMO = True AndAlso MaxPhotoNo >= 16 Then
                    MsgBox("体験版で取り込める写真は15枚までです。")
                    Exit Sub
                End If

                ' Example: MaxPhotoNo 12 gives P0000012.JPG in the same folder. File.Move throws
                ' if that name is already taken, and nothing here catches it.
                File.Move(GazouFileName, FolderPath & "\P" & MaxPhotoNo.ToString("0000000") & ".JPG")
                ' For each photo, PreviewPath is set to the new name before PhotoDataRef runs, and
                ' the Tmp fields are cleared after it.
                PreviewPath = FolderPath & "\P" & MaxPhotoNo.ToString("0000000") & ".JPG"
                PhotoDataRef()
                TmpBunrui = ""
                TmpKubun = ""
                TmpKousyu = ""
                TmpSyubetu = ""
                TmpSaibetu = ""
                TmpYobi = ""
                ' PhotoNo(n) marks number n as used; growing the array to the new MaxPhotoNo keeps
                ' the next slot valid before the next photo writes to it.
                PhotoNo(MaxPhotoNo) = True
                MaxPhotoNo = MaxPhotoNo + 1
                ReDim Preserve PhotoNo(MaxPhotoNo)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Both Add buttons share this handler, and it appends to both number lists together so their
    ''' counts stay equal.
    ''' </summary>
    Private Sub btnShisetsuADD_Click(sender As Object, e As EventArgs) Handles btnShisetsuADD.Click, btnShisetsuADD1.Click
        ' The 50 limit is checked against each list, and ic then comes from cmbShisetsuNo1 and
        ' serves as the new zero-based index. Example: 4 entries give ic 4, label "005", and
        ' arrays redimmed to upper bound 4, which is five slots.
        Dim ic As Int16 = cmbShisetsuNo.Items.Count
        If ic = 50 Then
            MsgBox("施設情報の追加は最大50までです。", MsgBoxStyle.Information, "施設情報追加")
            Exit Sub
        End If
        ic = cmbShisetsuNo1.Items.Count
        If ic = 50 Then
            MsgBox("施設情報の追加は最大50までです。", MsgBoxStyle.Information, "施設情報追加")
            Exit Sub
        End If
        cmbShisetsuNo.Items.Add((ic + 1).ToString("000"))
        cmbShisetsuNo1.Items.Add((ic + 1).ToString("000"))
        ' DragFlag mutes cmbShisetsuNo_SelectedIndexChanged during both selections, because
        ' ShisetsuChange would otherwise read index ic before the arrays below are grown to
        ' include it; ShisetsuChange is called once at the end instead.
        DragFlag = True
        cmbShisetsuNo.SelectedIndex = ic
        cmbShisetsuNo1.SelectedIndex = ic
        DragFlag = False
        ' ReDim Preserve keeps existing values, and the new slot holds the element type's default.
        ReDim Preserve ShisetsuCode(ic)
        ReDim Preserve ShisetsuName(ic)
        ReDim Preserve ShisetsuSoku(ic)
        ReDim Preserve I_Do(ic)
        ReDim Preserve I_Min(ic)
        ReDim Preserve I_Sec(ic)
        ReDim Preserve K_Do(ic)
        ReDim Preserve K_Min(ic)
        ReDim Preserve K_Sec(ic)
        ReDim Preserve KeiNo(ic)
        ReDim Preserve Z_X(ic)
        ReDim Preserve Z_Y(ic)
        cmbShisetsuCode.Enabled = True
        txtShisetsuName.Enabled = True
        cmbShisetsuSoku.Enabled = True
        grbDaihyo.Enabled = True
        grbIdoKei.Enabled = True
        ' grbHeiZahyo starts disabled here, and ShisetsuChange below re-sets both groups from DN_G
        ' and IDO.
        grbHeiZahyo.Enabled = False
        btnShisetsuDEL.Enabled = True
        cmbShisetsuCode1.Enabled = True
        txtShisetsuName1.Enabled = True
        cmbShisetsuSoku1.Enabled = True
        grbDaihyo1.Enabled = True
        grbIdoKei1.Enabled = True
        grbHeiZahyo1.Enabled = False
        btnShisetsuDEL1.Enabled = True
        ShisetsuChange()

    End Sub

    ''' <summary>
    ''' Loads the selected entry's values from the arrays into both panels. When MainTab3 shows
    ''' another caption, the second panel's number is copied to the first. If that changes the index
    ''' and DragFlag is not set, the selection handler re-enters this method, which finds both equal
    ''' and runs once more without recursing further.
    ''' </summary>
    Private Sub ShisetsuChange()
        If MainTab3.Text <> "工事管理項目" Then
            Me.cmbShisetsuNo.SelectedIndex = cmbShisetsuNo1.SelectedIndex
        End If
        ' With no entries, both panels are disabled and cleared. The combos are reset to index 0,
        ' so each must still hold at least one item.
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
            Exit Sub
        End If
        Dim i As Int16 = cmbShisetsuNo.SelectedIndex
        ' No selection falls back to entry 0.
        If i = -1 Then
            i = 0
        End If
        cmbShisetsuCode.SelectedIndex = ShisetsuCode(i)
        txtShisetsuName.Text = ShisetsuName(i)
        cmbShisetsuSoku.SelectedIndex = ShisetsuSoku(i)
        txtI_Do.Text = I_Do(i)
        txtI_Min.Text = I_Min(i)
        txtI_Sec.Text = I_Sec(i)
        txtK_Do.Text = K_Do(i)
        txtK_Min.Text = K_Min(i)
        txtK_Sec.Text = K_Sec(i)
        cmbKeiNo.SelectedIndex = KeiNo(i)
        txtZ_X.Text = Z_X(i)
        txtZ_Y.Text = Z_Y(i)
        ' For these exact DN_G values both groups stay enabled and the radio buttons give way to
        ' labels. For any other value IDO(i) picks one group: 0 enables grbIdoKei, anything else
        ' enables grbHeiZahyo.
        If DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" Or DN_G = "工事完成R4.3機" Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then
            grbIdoKei.Enabled = True
            grbHeiZahyo.Enabled = True
            rdbIdo.Visible = False
            rdbZahyo.Visible = False
            lblIdo.Visible = True
            lblZahyo.Visible = True
        Else
            rdbIdo.Visible = True
            rdbZahyo.Visible = True
            lblIdo.Visible = False
            lblZahyo.Visible = False
            If IDO(i) = 0 Then
                rdbIdo.Checked = True
                grbIdoKei.Enabled = True
                grbHeiZahyo.Enabled = False
            Else
                rdbZahyo.Checked = True
                grbIdoKei.Enabled = False
                grbHeiZahyo.Enabled = True
            End If
        End If

        cmbShisetsuCode1.SelectedIndex = ShisetsuCode(i)
        txtShisetsuName1.Text = ShisetsuName(i)
        cmbShisetsuSoku1.SelectedIndex = ShisetsuSoku(i)
        txtI_Do1.Text = I_Do(i)
        txtI_Min1.Text = I_Min(i)
        txtI_Sec1.Text = I_Sec(i)
        txtK_Do1.Text = K_Do(i)
        txtK_Min1.Text = K_Min(i)
        txtK_Sec1.Text = K_Sec(i)
        cmbKeiNo1.SelectedIndex = KeiNo(i)
        txtZ_X1.Text = Z_X(i)
        txtZ_Y1.Text = Z_Y(i)
        ' The second panel uses its own list of DN_G values but the same IDO(i) rule.
        If DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            grbIdoKei1.Enabled = True
            grbHeiZahyo1.Enabled = True
            rdbIdo1.Visible = False
            rdbZahyo1.Visible = False
            lblIdo1.Visible = True
            lblZahyo1.Visible = True
        Else
            rdbIdo1.Visible = True
            rdbZahyo1.Visible = True
            lblIdo1.Visible = False
            lblZahyo1.Visible = False
            If IDO(i) = 0 Then
                rdbIdo1.Checked = True
                grbIdoKei1.Enabled = True
                grbHeiZahyo1.Enabled = False
            Else
                rdbZahyo1.Checked = True
                grbIdoKei1.Enabled = False
                grbHeiZahyo1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles both radio buttons. Each event refreshes both panels' groups from their radios but
    ''' writes IDO only for the panel whose radio raised it: 0 when its rdbIdo is checked, 1
    ''' otherwise, matching the test in ShisetsuChange. CheckedChanged also fires on the radio being
    ''' unchecked, so switching away writes 1.
    ''' </summary>
    Private Sub rdbIdo_CheckedChanged(sender As Object, e As EventArgs) Handles rdbIdo.CheckedChanged, rdbIdo1.CheckedChanged
        If rdbIdo.Checked = True Then
            grbIdoKei.Enabled = True
            grbHeiZahyo.Enabled = False
            ' The Try swallows the out-of-range error when no entry is selected and SelectedIndex
            ' is -1.
            Try
                If sender Is rdbIdo Then IDO(cmbShisetsuNo.SelectedIndex) = 0
            Catch ex As Exception
            End Try
        Else
            grbIdoKei.Enabled = False
            grbHeiZahyo.Enabled = True
            Try
                If sender Is rdbIdo Then IDO(cmbShisetsuNo.SelectedIndex) = 1
            Catch ex As Exception
            End Try
        End If
        If rdbIdo1.Checked = True Then
            grbIdoKei1.Enabled = True
            grbHeiZahyo1.Enabled = False
            Try
                If sender Is rdbIdo1 Then IDO(cmbShisetsuNo1.SelectedIndex) = 0
            Catch ex As Exception
            End Try
        Else
            grbIdoKei1.Enabled = False
            grbHeiZahyo1.Enabled = True
            Try
                If sender Is rdbIdo1 Then IDO(cmbShisetsuNo1.SelectedIndex) = 1
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub cmbShisetsuNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShisetsuNo.SelectedIndexChanged, cmbShisetsuNo1.SelectedIndexChanged
        ' btnShisetsuADD_Click sets DragFlag around its selections, so this reload waits until the
        ' arrays have been grown.
        If DragFlag = False Then
            ShisetsuChange()
        End If
    End Sub

    ''' <summary>
    ''' Leaving either name box normalizes both through WideAlphaNumToNarrow, but only the panel
    ''' matching MainTab3's caption is stored, at that panel's selected index.
    ''' </summary>
    Private Sub txtShisetsuName_Leave(sender As Object, e As EventArgs) Handles txtShisetsuName.Leave, txtShisetsuName1.Leave
        txtShisetsuName.Text = WideAlphaNumToNarrow(txtShisetsuName.Text)
        txtShisetsuName1.Text = WideAlphaNumToNarrow(txtShisetsuName1.Text)
        If MainTab3.Text = "工事管理項目" Then
            ShisetsuName(cmbShisetsuNo.SelectedIndex) = txtShisetsuName.Text
        Else
            ShisetsuName(cmbShisetsuNo1.SelectedIndex) = txtShisetsuName1.Text
        End If
    End Sub

    ''' <summary>
    ''' Stores the selected position, not the text, so ShisetsuChange can restore it through
    ''' SelectedIndex.
    ''' </summary>
    Private Sub cmbShisetsuSoku_Leave(sender As Object, e As EventArgs) Handles cmbShisetsuSoku.Leave, cmbShisetsuSoku1.Leave
        If MainTab3.Text = "工事管理項目" Then
            ShisetsuSoku(cmbShisetsuNo.SelectedIndex) = cmbShisetsuSoku.SelectedIndex
        Else
            ShisetsuSoku(cmbShisetsuNo1.SelectedIndex) = cmbShisetsuSoku1.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Like the Soku handler, this keeps a list position that ShisetsuChange later applies to both
    ''' code combos.
    ''' </summary>
    Private Sub cmbShisetsuCode_Leave(sender As Object, e As EventArgs) Handles cmbShisetsuCode.Leave, cmbShisetsuCode1.Leave
        If MainTab3.Text = "工事管理項目" Then
            ShisetsuCode(cmbShisetsuNo.SelectedIndex) = cmbShisetsuCode.SelectedIndex
        Else
            ShisetsuCode(cmbShisetsuNo1.SelectedIndex) = cmbShisetsuCode1.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Serves all twelve coordinate boxes. Leaving any one of them normalizes and stores all six
    ''' boxes of the active panel at once.
    ''' </summary>
    Private Sub txtI_Do_Leave(sender As Object, e As EventArgs) Handles txtK_Sec.Leave, txtK_Min.Leave, txtK_Do.Leave, txtI_Sec.Leave, txtI_Min.Leave, txtI_Do.Leave, txtK_Sec1.Leave, txtK_Min1.Leave, txtK_Do1.Leave, txtI_Sec1.Leave, txtI_Min1.Leave, txtI_Do1.Leave
        If MainTab3.Text = "工事管理項目" Then
            txtI_Do.Text = WideAlphaNumToNarrow(txtI_Do.Text)
            txtI_Min.Text = WideAlphaNumToNarrow(txtI_Min.Text)
            txtI_Sec.Text = WideAlphaNumToNarrow(txtI_Sec.Text)
            I_Do(cmbShisetsuNo.SelectedIndex) = txtI_Do.Text
            I_Min(cmbShisetsuNo.SelectedIndex) = txtI_Min.Text
            I_Sec(cmbShisetsuNo.SelectedIndex) = txtI_Sec.Text
            txtK_Do.Text = WideAlphaNumToNarrow(txtK_Do.Text)
            txtK_Min.Text = WideAlphaNumToNarrow(txtK_Min.Text)
            txtK_Sec.Text = WideAlphaNumToNarrow(txtK_Sec.Text)
            K_Do(cmbShisetsuNo.SelectedIndex) = txtK_Do.Text
            K_Min(cmbShisetsuNo.SelectedIndex) = txtK_Min.Text
            K_Sec(cmbShisetsuNo.SelectedIndex) = txtK_Sec.Text
        Else
            txtI_Do1.Text = WideAlphaNumToNarrow(txtI_Do1.Text)
            txtI_Min1.Text = WideAlphaNumToNarrow(txtI_Min1.Text)
            txtI_Sec1.Text = WideAlphaNumToNarrow(txtI_Sec1.Text)
            I_Do(cmbShisetsuNo.SelectedIndex) = txtI_Do1.Text
            I_Min(cmbShisetsuNo.SelectedIndex) = txtI_Min1.Text
            I_Sec(cmbShisetsuNo.SelectedIndex) = txtI_Sec1.Text
            txtK_Do1.Text = WideAlphaNumToNarrow(txtK_Do1.Text)
            txtK_Min1.Text = WideAlphaNumToNarrow(txtK_Min1.Text)
            txtK_Sec1.Text = WideAlphaNumToNarrow(txtK_Sec1.Text)
            K_Do(cmbShisetsuNo.SelectedIndex) = txtK_Do1.Text
            K_Min(cmbShisetsuNo.SelectedIndex) = txtK_Min1.Text
            K_Sec(cmbShisetsuNo.SelectedIndex) = txtK_Sec1.Text
        End If
    End Sub

    ''' <summary>
    ''' As with the coordinate boxes, both branches index by cmbShisetsuNo.
    ''' </summary>
    Private Sub cmbKeiNo_Leave(sender As Object, e As EventArgs) Handles cmbKeiNo.Leave, cmbKeiNo1.Leave
        If MainTab3.Text = "工事管理項目" Then
            KeiNo(cmbShisetsuNo.SelectedIndex) = cmbKeiNo.SelectedIndex
        Else
            KeiNo(cmbShisetsuNo.SelectedIndex) = cmbKeiNo1.SelectedIndex
        End If
    End Sub

End Class
