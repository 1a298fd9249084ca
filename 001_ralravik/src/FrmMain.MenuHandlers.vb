' Handles the main window's menu and toolbar commands, the reset to an empty document, saving on
' close, and Enter-key navigation between the cover fields. Several methods share the Cxl flag as
' a cancel signal: NewFile, FileUpdate or the mode dialog can set it, and callers check it right
' after the call to stop early. ChangeTag records unsaved edits, and both NewFile and
' FrmMain_Closing ask about saving when it holds the changed marker. The help, registration,
' settings and about commands first close any open form with the data-check title, and the help
' commands then choose links by the running assembly's name.
Option Explicit On
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Reflection

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The new-document flow runs in a fixed order: prompt to save and reset everything (NewFile),
    ''' delete the working folders, then pick a mode and refresh the change state. Cxl is cleared
    ''' first so that only a cancel raised during this call can stop it.
    ''' </summary>
    Private Sub Mnu_NewFile_Click(sender As Object, e As EventArgs) Handles Mnu_NewFile.Click, TolNewFile.Click

        TabMain.Focus()

        Cxl = False

        NewFile()
        SizeCheck = False
        ' When the save prompt was cancelled, or the save it started set Cxl, the flag is reset
        ' and the method returns. The current document's working folders are then left in place.
        If Cxl Then Cxl = False : Exit Sub

        ' Each working folder under EnvPath is deleted recursively, and any error is swallowed. A
        ' locked file therefore leaves that folder in place without stopping the new document.
        If Directory.Exists(EnvPath & "\Temp") Then
            Try : Directory.Delete(EnvPath & "\Temp", True) : Catch ex As Exception : End Try
        End If
        If Directory.Exists(EnvPath & "\DrawTemp") Then
            Try : Directory.Delete(EnvPath & "\DrawTemp", True) : Catch ex As Exception : End Try
        End If
        If Directory.Exists(EnvPath & "\ImgTemp") Then
            Try : Directory.Delete(EnvPath & "\ImgTemp", True) : Catch ex As Exception : End Try
        End If
        If Directory.Exists(EnvPath & "\XML_Data") Then
            Try : Directory.Delete(EnvPath & "\XML_Data", True) : Catch ex As Exception : End Try
        End If
        If Directory.Exists(EnvPath & "\photobook_Data") Then
            Try : Directory.Delete(EnvPath & "\photobook_Data", True) : Catch ex As Exception : End Try
        End If
        btnPhoto.Checked = True

        ' The board panel is shown only when the full assembly name matches one of the two edition
        ' names checked here. Other editions keep its current visibility.
        If Assembly.GetExecutingAssembly.GetName().Name = "はじめての工事写真作成5" Or Assembly.GetExecutingAssembly.GetName().Name = "はじめての工事写真作成5 Lite" Then
            pnlBoard.Visible = True
        End If

        PathNameB = ""
        Cxl = False
        ' With PLUS set, the mode is chosen in the FrmMainMenu dialog, and Cxl is reset just
        ' before it so the dialog can signal a cancel. Without PLUS, DN is fixed to the photo mode
        ' label.
        If PLUS Then
            Cxl = False
            Dim Dialog As FrmMainMenu
            Dialog = New FrmMainMenu()

            Dialog.ShowDialog()
        Else
            DN = " 【工事写真モード】"
        End If

        If Cxl = False Then
            PathName = "（無題）"
            ' changeTagR runs after NewFile. NewFile's text resets raise CoverText_Changed and so
            ' call changeTagC, and this call comes after whatever those programmatic edits
            ' recorded.
            changeTagR()
            ' Only the electronic-delivery mode label leads into ConstReady. Every other mode
            ' switches to the first tab and renames it.
            If DN = " 【電子納品モード】" Then
                ConstReady()
            Else
                TabMain.SelectedIndex = 0
                MainTab1.Text = "写真帳管理"
                Exit Sub
            End If
        End If
    End Sub

    Private Sub Mnu_Open_Click(sender As Object, e As EventArgs) Handles Mnu_Open.Click
        FileOpen_Sub()
    End Sub

    Private Sub Mnu_Save_Click(sender As Object, e As EventArgs) Handles Mnu_Save.Click
        FileUpdate()
    End Sub

    Private Sub Mnu_PDFSave_Click(sender As Object, e As EventArgs) Handles Mnu_PDFSave.Click
        PDF_Save()
    End Sub

    Private Sub Mnu_CoverP_Click(sender As Object, e As EventArgs) Handles Mnu_CoverP.Click
        Coverpreview()
    End Sub

    Private Sub Mnu_IndexP_Click(sender As Object, e As EventArgs) Handles Mnu_IndexP.Click
        Indexpreview()
    End Sub

    Private Sub Mnu_MainP_Click(sender As Object, e As EventArgs) Handles Mnu_MainP.Click
        Printpreview()
    End Sub

    Private Sub Mnu_Print_Click(sender As Object, e As EventArgs) Handles Mnu_Print.Click
        PrintReady()
    End Sub

    Private Sub Mnu_End_Click(sender As Object, e As EventArgs) Handles Mnu_End.Click
        Me.Close()
    End Sub

    Private Sub Mnu_Setup_Click(sender As Object, e As EventArgs) Handles Mnu_Setup.Click
        Setupdia()
    End Sub

    Private Sub Mnu_AutoNo_Click(sender As Object, e As EventArgs) Handles Mnu_AutoNo.Click
        Autonumber()
    End Sub

    ''' <summary>
    ''' Any open form with the data-check title is closed first. If several such forms are open,
    ''' only the first one found is closed.
    ''' </summary>
    Private Sub Mnu_Help_Click(sender As Object, e As EventArgs) Handles Mnu_Help.Click

        TabMain.Focus()

        Dim frm As Form
        For Each frm In My.Application.OpenForms
            If frm.Text = "電子納品データの確認" Then
                frm.Close()
                Exit For
            End If
        Next

        ' The first two characters of the assembly name choose the help source. One prefix opens
        ' the HelpProvider1 help file at its topic, and the other two open web manuals.
        Select Case Strings.Left(System.Reflection.Assembly.GetExecutingAssembly.GetName().Name, 2)
            Case "サク"
                Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic)
            Case "かん"
                System.Diagnostics.Process.Start("https://www.publisher-a.example/manual/koji_photo6/")
            Case "はじ"
                ' For the two full edition names this inner test fails, so only the Select below
                ' opens a page. Each build therefore opens exactly one manual.
                If Assembly.GetExecutingAssembly.GetName().Name <> "はじめての工事写真作成5" AndAlso Assembly.GetExecutingAssembly.GetName().Name <> "はじめての工事写真作成5 Lite" Then
                    System.Diagnostics.Process.Start("http://publisher-b.example/manual/hajimete_koji4/")
                End If
        End Select

        Select Case Assembly.GetExecutingAssembly.GetName().Name
            Case "はじめての工事写真作成5"
                System.Diagnostics.Process.Start("http://publisher-b.example/manual/hajimete_koji5/")

            Case "はじめての工事写真作成5 Lite"
                System.Diagnostics.Process.Start("http://publisher-b.example/manual/hajimete_koji5_lite/")
        End Select

    End Sub

    Private Sub Mnu_Komatta_Click(sender As Object, e As EventArgs) Handles Mnu_Komatta.Click

        ' This uses the same two-stage choice as the help command: first by name prefix, then by
        ' full edition name. The two names excluded here are handled only by the second Select.
        Select Case Strings.Left(System.Reflection.Assembly.GetExecutingAssembly.GetName().Name, 2)
            Case "かん"
                System.Diagnostics.Process.Start("https://www.publisher-a.example/faq/faq.php?product_id=PA-431")
            Case "はじ"
                If Assembly.GetExecutingAssembly.GetName().Name <> "はじめての工事写真作成5" AndAlso Assembly.GetExecutingAssembly.GetName().Name <> "はじめての工事写真作成5 Lite" Then
                    System.Diagnostics.Process.Start("http://faq.publisher-b.example/faq.htm?pro_id=PB0502")
                End If
        End Select

        Select Case Assembly.GetExecutingAssembly.GetName().Name

            Case "はじめての工事写真作成5"
                System.Diagnostics.Process.Start("https://faq.publisher-b.example/faq.htm?pro_id=PB0505")

            Case "はじめての工事写真作成5 Lite"
                System.Diagnostics.Process.Start("https://faq.publisher-b.example/faq.htm?pro_id=PB0506")
        End Select
    End Sub


    Private Sub Mnu_Regist_Click(sender As Object, e As EventArgs) Handles Mnu_Regist.Click

        Dim ref As String

        TabMain.Focus()
        Dim frm As Form
        For Each frm In My.Application.OpenForms
            If frm.Text = "電子納品データの確認" Then
                frm.Close()
                Exit For
            End If
        Next

        ' The value compared against RegComp depends on PLUS. When RegComp already equals it, the
        ' user is told a key is registered and the entry dialog is skipped.
        If PLUS = False Then
            ref = "405100586-186-08"
        Else
            ref = "1618686405-0308"
        End If

        If RegComp = ref Then
            MsgBox("ライセンスキーはすでに登録済みです。", MsgBoxStyle.Information, "ライセンス入力")
            Exit Sub
        End If

        Dim Dialog As FrmPass
        Dialog = New FrmPass()
        Dialog.ShowDialog()
    End Sub

    Private Sub Mnu_About_Click(sender As Object, e As EventArgs) Handles Mnu_About.Click
        TabMain.Focus()
        Dim frm As Form
        For Each frm In My.Application.OpenForms
            If frm.Text = "電子納品データの確認" Then
                frm.Close()
                Exit For
            End If
        Next

        ' SS selects which of the two About dialogs is shown. Both are modal.
        If SS = False Then
            Dim Dialog As FrmAbout
            Dialog = New FrmAbout()
            Dialog.ShowDialog()
        Else
            Dim Dialog2 As FrmAbout2
            Dialog2 = New FrmAbout2()
            Dialog2.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Asks about unsaved changes, then resets every per-page array, the cover fields, the font
    ''' controls and the commands enabled for an empty document. On cancel it sets Cxl and returns
    ''' before touching any state.
    ''' </summary>
    Private Sub NewFile()

        Dim pl, ro, ctr, ii As Short
        Dim loadF As System.Drawing.FontFamily
        Dim sMsg As MsgBoxResult

        If ChangeTag = "変更" Then
            ' The button flags combine as 2 Or 32 Or 1. The button bits 2 Or 1 give 3, which is
            ' YesNoCancel, so the dialog offers Yes, No and Cancel. No skips saving and continues
            ' with the reset.
            sMsg = MsgBox(Path.GetFileNameWithoutExtension(PathName) & " の内容は変更されています。" & vbCrLf & _
                          "変更を保存しますか？", vbAbortRetryIgnore Or vbQuestion Or vbOKCancel)
            If sMsg = vbCancel Then
                Cxl = True
                Exit Sub
            End If
            If sMsg = vbYes Then
                FileUpdate()
                ' If FileUpdate sets Cxl, for example when the save is cancelled, the reset is
                ' abandoned and the unsaved data stays intact.
                If Cxl Then Exit Sub
            End If
        End If

        DrawData = False

        Page = 1
        MaxPage = 1
        ' Pages 1 through 300 and rows 0 through 2 are cleared. Each cell also has nine template
        ' text slots (0–8) whose size defaults to 12.
        For pl = 1 To 300
            For ro = 0 To 2
                DrawPath(ro, pl) = ""
                DrawSize(ro, pl) = ""
                FilePath(ro, pl) = ""
                TextData(ro, pl) = ""
                PhotoTitle(ro, pl) = ""
                PhotoTurn(ro, pl) = 0
                FileSize(ro, pl) = ""
                MamePath(ro, pl) = ""
                MameTurn(ro, pl) = 0
                MameSize(ro, pl) = ""
                Mamezu(ro, pl) = 0
                PhotoTurn(ro, pl) = 0
                PhotoCutSave(ro, pl) = ""
                MameCutSave(ro, pl) = ""
                PT_Change(ro, pl) = False
                PhotoDate(ro, pl) = ""

                For ctr = 0 To 8
                    TextTmp(ctr, ro, pl) = ""
                    TextTmpF(ctr, ro, pl) = 12
                Next

            Next
            PageLayout(pl) = 0
        Next

        TxtNoYear.Text = ""
        TxtKou.Text = ""
        TxtTitle.Text = ""
        TxtPlace.Text = ""
        TxtAddress.Text = ""
        ' Assigning these texts raises CoverText_Changed for the cover boxes. The company name
        ' starts from the D_CoName default rather than empty.
        TxtCoName.Text = D_CoName
        TxtYear1.Text = ""
        TxtYear2.Text = ""
        TxtMonth1.Text = ""
        TxtMonth2.Text = ""
        TxtDate1.Text = ""
        TxtDate2.Text = ""
        TxtCom.Text = ""


        ' Each document-header field is filled from its D_ default in both its label and its edit
        ' box. The same D_Nengo value goes to all three era boxes.
        lblD_Title.Text = D_Title
        txtTitle2.Text = D_Title
        lblD_KouNo.Text = D_KouNo
        txtKouNo.Text = D_KouNo
        txtNendo.Text = D_Nendo
        lblD_KouName.Text = D_KouName
        txtKouName.Text = D_KouName
        lblD_KouKasyo.Text = D_KouKasyo
        txtKouKasyo.Text = D_KouKasyo
        lblD_KouAdd.Text = D_KouAdd
        txtKouAdd.Text = D_KouAdd
        lblD_Kouki.Text = D_Kouki
        txtKouki.Text = D_Kouki
        lblD_Chaku.Text = D_Chaku
        txtChaku.Text = D_Chaku
        lblD_Shun.Text = D_Shun
        txtShun.Text = D_Shun
        lblD_Sekou.Text = D_Sekou
        txtSekou.Text = D_Sekou
        txtNengo.Text = D_Nengo
        txtNengo2.Text = D_Nengo
        txtNengo1.Text = D_Nengo

        txtStartPage.Text = D_CountStart
        If D_PagePrint = False Then
            RdbPrintNo.Checked = True
        Else
            RdbPrintYes.Checked = True
        End If


        ' TextLine is reset over pages 0 through 301, a wider range than the loop above, with 8
        ' for every row.
        For pl = 0 To 301
            For ro = 0 To 2
                TextLine(ro, pl) = 8
            Next
        Next

        For ctr = 0 To 2
            RTxtBoxR1.Clear()
            RTxtPhotoTitleR1.Clear()
            TextData(ctr, 1) = RtfU(RTxtBoxR1.Rtf)
            PhotoTitle(ctr, 1) = RtfU(RTxtPhotoTitleR1.Rtf)
        Next

        ' The font list is rebuilt from the installed families, keeping only those that support
        ' the Regular style.
        Dim ifc As System.Drawing.Text.InstalledFontCollection = New System.Drawing.Text.InstalledFontCollection()
        Dim loadfs As System.Drawing.FontFamily() = ifc.Families
        cmbFont.Items.Clear()
        For Each loadF In loadfs
            If loadF.IsStyleAvailable(System.Drawing.FontStyle.Regular) = True Then
                cmbFont.Items.Add(loadF.Name)
            End If
        Next

        RTxtPhotoTitleR1.Font = New Font(D_TitleF, 12)
        RTxtPhotoTitleR2.Font = New Font(D_TitleF, 12)
        RTxtPhotoTitleR3.Font = New Font(D_TitleF, 12)
        RTxtBoxR1.Font = New Font(D_TextF, 12)
        RTxtBoxR2.Font = New Font(D_TextF, 12)
        RTxtBoxR3.Font = New Font(D_TextF, 12)

        ' The loop selects the entry whose name equals the body text font. It does not stop at the
        ' first hit, so the last match wins. If the family is not in the list, the earlier
        ' selection is kept.
        For ii = 0 To cmbFont.Items.Count - 1
            If cmbFont.Items.Item(ii) = RTxtBoxR1.Font.Name Then
                cmbFont.SelectedIndex = ii
            End If
        Next

        cmbSize.SelectedIndex = 4
        cmbStyle.SelectedIndex = 0

        ' Page 1's stored text and title are taken from the freshly cleared rich boxes after their
        ' fonts were set. The stored RTF therefore carries the default title and text fonts.
        For ctr = 0 To 2
            TextData(ctr, 1) = RtfU(RTxtBoxR1.Rtf)
            PhotoTitle(ctr, 1) = RtfU(RTxtPhotoTitleR1.Rtf)
        Next


        ' With SS set, the company name is replaced by a fixed sample value.
        If SS Then
            TxtCoName.Text = "テスト建材 株式会社"
        End If

        LayoutChange()

        PageReflesh()

        BtnLayout.Enabled = True
        Panel1.Enabled = True
        Panel2.Enabled = True
        Panel3.Enabled = True
        TolAutoNo.Enabled = True
        Mnu_AutoNo.Enabled = True

        Mnu_DenH.Enabled = False '升降ロック対応（修正：2015.06.17）
        Mnu_DenC.Enabled = False '升降ロック対応（修正：2015.06.17）
        Mnu_DenS.Enabled = False '升降ロック対応（修正：2015.06.17）

        TolE_c.Enabled = False '升降ロック対応（修正：2015.06.17）
        TolE.Enabled = False


        tabKoukan20_5.Visible = False
        tabDoboku20_5.Visible = False

        'ファイル情報を初期表示
        tv_Folder.Nodes.Clear()
        LstSMN.Items.Clear()

        BtnImage1.Enabled = False
        BtnImage2.Enabled = False
        BtnImage3.Enabled = False

        ' The first five items of the file-list context menu (indices 0–4) are disabled until
        ' files are loaded.
        For ii = 0 To 4
            CtxFilelist.Items(ii).Enabled = False
        Next

        lbl_Renkei.Visible = False
        Renkei = False

        TxtFilePath.Text = ""

        imgListReflesh()

        ' The management button stays visible only for assemblies whose name starts with the
        ' prefix tested here.
        If Strings.Left(System.Reflection.Assembly.GetExecutingAssembly.GetName().Name, 2) <> "かん" Then
            BtnKanri.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Gives the user a chance to save or cancel, stores the window geometry, then deletes the
    ''' working folders. Setting e.Cancel keeps the form open.
    ''' </summary>
    Private Sub FrmMain_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim sMsg As MsgBoxResult

        ' Moving focus to TabCon before the check lets the control being edited finish its edit,
        ' so it can still update ChangeTag.
        TabCon.Focus()

        If ChangeTag = "変更" Then
            sMsg = MsgBox(Path.GetFileNameWithoutExtension(PathName) & " の内容は変更されています。" & _
                          vbCrLf & "変更を保存しますか？", vbAbortRetryIgnore Or vbQuestion Or vbOKCancel)
            If sMsg = MsgBoxResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If

            ' Cxl is cleared before FileUpdate so that only this save can set it. A cancelled save
            ' also cancels the close and resets the flag.
            If sMsg = MsgBoxResult.Yes Then
                Cxl = False
                Refresh()
                FileUpdate()
                If Cxl Then Cxl = False : e.Cancel = True : Exit Sub
            End If
        End If

        Call SetupIni_L()

        ' The window position, size and maximized state are captured after SetupIni_L and before
        ' SetupIni_S. When maximized, the location and size recorded are those of the maximized
        ' window.
        W_Locate.X = Location.X
        W_Locate.Y = Location.Y
        W_SizeW = Width
        W_SizeH = Height
        If Me.WindowState = FormWindowState.Maximized Then
            W_Max = True
        Else
            W_Max = False
        End If

        Call SetupIni_S()

        '一時ファイルの削除
        If Directory.Exists(EnvPath & "\Temp") Then
            Try : Directory.Delete(EnvPath & "\Temp", True) : Catch ex As Exception : End Try
        End If
        If Directory.Exists(EnvPath & "\DrawTemp") Then
            Try : Directory.Delete(EnvPath & "\DrawTemp", True) : Catch ex As Exception : End Try
        End If
        If Directory.Exists(EnvPath & "\ImgTemp") Then
            Try : Directory.Delete(EnvPath & "\ImgTemp", True) : Catch ex As Exception : End Try
        End If
        If Directory.Exists(EnvPath & "\XML_Data") Then
            Try : Directory.Delete(EnvPath & "\XML_Data", True) : Catch ex As Exception : End Try
        End If
        If Directory.Exists(EnvPath & "\TempOPT") Then
            Try : Directory.Delete(EnvPath & "\TempOPT", True) : Catch ex As Exception : End Try
        End If
        If Directory.Exists(EnvPath & "\photobook_Data") Then
            Try : Directory.Delete(EnvPath & "\photobook_Data", True) : Catch ex As Exception : End Try
        End If

    End Sub

    ''' <summary>
    ''' Opens the modal settings dialog, then applies its results. Empty company and path boxes take
    ''' the defaults, the header labels are refreshed, and the photo name and date labels are shown
    ''' or hidden.
    ''' </summary>
    Private Sub Setupdia()

        TabMain.Focus()

        Dim frm As Form
        For Each frm In My.Application.OpenForms
            If frm.Text = "電子納品データの確認" Then
                frm.Close()
                Exit For
            End If
        Next

        Dim Dialog As FrmSetup
        Dialog = New FrmSetup()
        Dialog.ShowDialog()

        ' Only empty boxes are refilled, so a company name or path the user already typed survives
        ' a change of the defaults.
        If TxtCoName.Text = "" Then
            TxtCoName.Text = D_CoName
        End If

        If TxtFilePath.Text = "" Then
            TxtFilePath.Text = D_Path
        End If

        lblD_Title.Text = D_Title
        lblD_KouNo.Text = D_KouNo
        lblD_KouName.Text = D_KouName
        lblD_KouKasyo.Text = D_KouKasyo
        lblD_KouAdd.Text = D_KouAdd
        lblD_Kouki.Text = D_Kouki
        lblD_Chaku.Text = D_Chaku
        lblD_Shun.Text = D_Shun
        lblD_Sekou.Text = D_Sekou

        MenuTanReload()

        ' Each of the three photo-name labels follows D_FileName, and each of the three date
        ' labels follows D_DateH.
        If D_FileName = False Then
            lblPhotoName1.Visible = False
            lblPhotoName2.Visible = False
            lblPhotoName3.Visible = False
        Else
            lblPhotoName1.Visible = True
            lblPhotoName2.Visible = True
            lblPhotoName3.Visible = True
        End If

        If D_DateH = False Then
            lblPhotoDate1.Visible = False
            lblPhotoDate2.Visible = False
            lblPhotoDate3.Visible = False
        Else
            lblPhotoDate1.Visible = True
            lblPhotoDate2.Visible = True
            lblPhotoDate3.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Any edit in a cover field, including the programmatic resets in NewFile, calls changeTagC.
    ''' </summary>
    Private Sub CoverText_Changed(sender As Object, e As EventArgs) Handles TxtTitle.TextChanged, TxtPlace.TextChanged, _
    TxtNoYear.TextChanged, TxtMonth2.TextChanged, TxtMonth1.TextChanged, TxtKou.TextChanged, TxtDate2.TextChanged, _
    TxtDate1.TextChanged, TxtYear2.TextChanged, TxtYear1.TextChanged, TxtCoName.TextChanged, TxtCom.TextChanged, _
    TxtAddress.TextChanged
        changeTagC()
    End Sub

    ''' <summary>
    ''' Enter moves focus forward through the cover fields in the order NoYear, Kou, Title, Place,
    ''' Address, Year1, Month1, Date1, Year2, Month2, Date2, CoName. Setting Handled stops the Enter
    ''' character from reaching the box.
    ''' </summary>
    Private Sub TxtNoYear_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNoYear.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtKou.Focus()
        End If
    End Sub

    Private Sub TxtKou_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKou.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtTitle.Focus()
        End If
    End Sub


    Private Sub Txttitle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTitle.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtPlace.Focus()
        End If
    End Sub

    Private Sub TxtPlace_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPlace.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtAddress.Focus()
        End If
    End Sub

    Private Sub TxtAddress_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAddress.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtYear1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The start date is entered as year, month, then day before moving on to the end date.
    ''' </summary>
    Private Sub TxtYear1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtYear1.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtMonth1.Focus()
        End If
    End Sub
    Private Sub TxtMonth1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMonth1.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtDate1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' After the last part of the start date, focus moves to the end date's year.
    ''' </summary>
    Private Sub TxtDate1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDate1.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtYear2.Focus()
        End If
    End Sub
    Private Sub TxtYear2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtYear2.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtMonth2.Focus()
        End If
    End Sub
    Private Sub TxtMonth2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMonth2.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtDate2.Focus()
        End If
    End Sub
    Private Sub TxtDate2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDate2.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtCoName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter in the company name wraps back to the first cover field, closing the cycle.
    ''' </summary>
    Private Sub TxtConame_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCoName.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtNoYear.Focus()
        End If
    End Sub

End Class
