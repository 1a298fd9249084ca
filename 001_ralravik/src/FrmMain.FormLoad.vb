' Builds and starts the main form: the Load handler trims the UI by assembly name, lays out the
' display boxes and rules of the three-slot page panel at fixed coordinates, loads settings, fills
' the edit fields from them and seeds the per-page text arrays, then opens the command-line file
' or shows the start menu. The order matters: SetupLoad must fill the D_ settings before fonts and
' fields are taken from them, and page 1 is seeded only after the editor fonts are set. changeTagC
' and changeTagR set or clear the unsaved mark in ChangeTag and the caption. SetupLoad and
' Setupini find or create setup.ini and run an external association program. The title click
' handlers open the editable overlay for one slot of the current page.
Option Explicit On
Imports System.IO
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Design
Imports System.IO.Compression
Imports System.Windows.Forms.ComponentModel.Com2Interop

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PLUS starts True and becomes False only for the Lite assembly name; together with SS it
    ''' decides which tabs and menus survive, and later branches here and in changeTagC/changeTagR
    ''' read these flags.
    ''' </summary>
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim FontFamily As FontFamily
        Dim FontItem As Integer
        SS = False
        PLUS = True
        DEMO = False

        If System.Reflection.Assembly.GetExecutingAssembly.GetName.Name = "はじめての工事写真作成5 Lite" Then
            PLUS = False
        End If
        '試供品、体験版はタブの数が異なる
        If PLUS = False Or SS = True Then
            ' In the reduced case the extra buttons, menu items and tab pages are disposed, not
            ' hidden. Tab 2 goes before tab 1 so that index 1 still names the same page after the
            ' first removal.
            TolE_c.Dispose()
            TolE.Dispose()
            ToolStripSeparator23.Dispose()
            Mnu_DenH.Dispose()
            Mnu_DenC.Dispose()
            Mnu_DenS.Dispose()
            ToolStripSeparator22.Dispose()
            TabMain.TabPages(2).Dispose()
            TabMain.TabPages(1).Dispose()
        End If

        ' The splash is shown and refreshed at once because the rest of Load runs on the UI thread
        ' without pumping messages; it is faded and closed near the end.
        Dim AboutStart2 As New FrmAboutStart
        If SS = False Then
            AboutStart2.Show()
            AboutStart2.Refresh()
        End If

        ' Screen is sized, shown and kept in front while the panel is built, and hidden again once
        ' page 1's default RTF has been captured.
        Screen.Width = 626
        Screen.Height = 606

        Screen.BringToFront()
        Screen.Visible = True

        Me.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name
        ' Mono の RichTextBox は一度も表示されないと末尾の文字を 1 文字で選べず(SelectionLength が 2 になり SelectionFont が
        ' NullReferenceException)、フォント・サイズ・スタイルの変更と書式の統一が落ちるので、作業用の RTxtWord を一度表示して隠す。
        ' ページに描く行の写しを作る RTxtTemp も同じで、そのままでは末尾の文字の色が落ちる
        RTxtWord.Visible = True
        RTxtWord.Visible = False
        RTxtTemp.Visible = True
        RTxtTemp.Visible = False
        '枠
        For I = 0 To 7
            Line1(I) = New Label
            MainTab1.Controls.Add(Line1(I))
            Line1(I).Top = 54 + 20 * I
            Line1(I).Left = 364
            Line1(I).Width = 259
            Line1(I).Height = 1
            Line1(I).BackColor = Color.Black
            AddHandler Line1(I).Click, AddressOf Text1_Click
        Next I
        For I = 0 To 7
            Line2(I) = New Label
            MainTab1.Controls.Add(Line2(I))
            Line2(I).Top = 254 + 20 * I
            Line2(I).Left = 364
            Line2(I).Width = 259
            Line2(I).Height = 1
            Line2(I).BackColor = Color.Black
            AddHandler Line2(I).Click, AddressOf Text2_Click
        Next I
        For I = 0 To 7
            Line3(I) = New Label
            MainTab1.Controls.Add(Line3(I))
            Line3(I).Top = 454 + 20 * I
            Line3(I).Left = 364
            Line3(I).Width = 259
            Line3(I).Height = 1
            Line3(I).BackColor = Color.Black
            AddHandler Line3(I).Click, AddressOf Text3_Click
        Next I


        'テキストBOX表示
        For I = 0 To 7

            RTxtLabel1(I) = New RichTextBox
            MainTab1.Controls.Add(RTxtLabel1(I))
            RTxtLabel1(I).Top = 38 + 20 * I - 2
            RTxtLabel1(I).Left = 362
            RTxtLabel1(I).Width = 263
            RTxtLabel1(I).Height = 16
            RTxtLabel1(I).BorderStyle = BorderStyle.None
            RTxtLabel1(I).ForeColor = Color.Black
            RTxtLabel1(I).Enabled = False
            RTxtLabel1(I).ScrollBars = RichTextBoxScrollBars.None
            RTxtLabel1(I).Multiline = False
            AddHandler RTxtLabel1(I).Click, AddressOf Text1_Click

            RTxtLabel2(I) = New RichTextBox
            MainTab1.Controls.Add(RTxtLabel2(I))
            RTxtLabel2(I).Top = 238 + 20 * I - 2
            RTxtLabel2(I).Left = 362
            RTxtLabel2(I).Width = 263
            RTxtLabel2(I).Height = 16
            RTxtLabel2(I).BorderStyle = BorderStyle.None
            RTxtLabel2(I).Enabled = False
            RTxtLabel2(I).ScrollBars = RichTextBoxScrollBars.None
            RTxtLabel2(I).Multiline = False
            AddHandler RTxtLabel2(I).Click, AddressOf Text2_Click

            RTxtLabel3(I) = New RichTextBox
            MainTab1.Controls.Add(RTxtLabel3(I))
            RTxtLabel3(I).Top = 438 + 20 * I - 2
            RTxtLabel3(I).Left = 362
            RTxtLabel3(I).Width = 263
            RTxtLabel3(I).Height = 16
            RTxtLabel3(I).BorderStyle = BorderStyle.None
            RTxtLabel3(I).Enabled = False
            RTxtLabel3(I).ScrollBars = RichTextBoxScrollBars.None
            RTxtLabel3(I).Multiline = False
            AddHandler RTxtLabel3(I).Click, AddressOf Text3_Click
        Next I

        'タイトルテキストボックス
        RTxtPhotoTitle1 = New RichTextBox
        MainTab1.Controls.Add(RTxtPhotoTitle1)
        RTxtPhotoTitle1.Top = 5
        RTxtPhotoTitle1.Left = 362
        RTxtPhotoTitle1.Width = 263
        RTxtPhotoTitle1.Height = 22
        RTxtPhotoTitle1.BorderStyle = BorderStyle.None
        RTxtPhotoTitle1.Enabled = False
        RTxtPhotoTitle1.ScrollBars = RichTextBoxScrollBars.None
        RTxtPhotoTitle1.Multiline = False
        RTxtPhotoTitle1.AutoSize = True
        AddHandler RTxtPhotoTitle1.Click, AddressOf RTxtPhotoTitle1_Click

        RTxtPhotoTitle2 = New RichTextBox
        MainTab1.Controls.Add(RTxtPhotoTitle2)
        RTxtPhotoTitle2.Top = 205
        RTxtPhotoTitle2.Left = 362
        RTxtPhotoTitle2.Width = 263
        RTxtPhotoTitle2.Height = 22
        RTxtPhotoTitle2.BorderStyle = BorderStyle.None
        RTxtPhotoTitle2.Enabled = False
        RTxtPhotoTitle2.ScrollBars = RichTextBoxScrollBars.None
        RTxtPhotoTitle2.Multiline = False
        RTxtPhotoTitle2.AutoSize = True
        AddHandler RTxtPhotoTitle2.Click, AddressOf RTxtPhotoTitle2_Click

        RTxtPhotoTitle3 = New RichTextBox
        MainTab1.Controls.Add(RTxtPhotoTitle3)
        RTxtPhotoTitle3.Top = 405
        RTxtPhotoTitle3.Left = 362
        RTxtPhotoTitle3.Width = 263
        RTxtPhotoTitle3.Height = 22
        RTxtPhotoTitle3.BorderStyle = BorderStyle.None
        RTxtPhotoTitle3.Enabled = False
        RTxtPhotoTitle3.ScrollBars = RichTextBoxScrollBars.None
        RTxtPhotoTitle3.Multiline = False
        RTxtPhotoTitle3.AutoSize = True
        AddHandler RTxtPhotoTitle3.Click, AddressOf RTxtPhotoTitle3_Click

        '写真・本分のボックス表示
        For I = 0 To 2

            ' TxtBox frames each slot's text area (30, 230, 430, height 168) and TTxtBox its title
            ' area (3, 203, 403, height 25) with a sunken border; their Click handlers are
            ' attached per index after the loop.
            TxtBox(I) = New Label
            MainTab1.Controls.Add(TxtBox(I))
            TxtBox(I).Top = 30 + 200 * I
            TxtBox(I).Left = 361
            TxtBox(I).Width = 265
            TxtBox(I).Height = 168
            TxtBox(I).BorderStyle = BorderStyle.Fixed3D

            TTxtBox(I) = New Label
            MainTab1.Controls.Add(TTxtBox(I))
            TTxtBox(I).Top = 3 + 200 * I
            TTxtBox(I).Left = 361
            TTxtBox(I).Width = 265
            TTxtBox(I).Height = 25
            TTxtBox(I).BorderStyle = BorderStyle.Fixed3D
        Next I

        AddHandler TxtBox(0).Click, AddressOf Text1_Click
        AddHandler TxtBox(1).Click, AddressOf Text2_Click
        AddHandler TxtBox(2).Click, AddressOf Text3_Click
        AddHandler TTxtBox(0).Click, AddressOf RTxtPhotoTitle1_Click
        AddHandler TTxtBox(1).Click, AddressOf RTxtPhotoTitle2_Click
        AddHandler TTxtBox(2).Click, AddressOf RTxtPhotoTitle3_Click
        ' Mono では使用不可の表示用ボックス(タイトル・各行)へのクリックが下の枠に届かず親の MainTab1 に来るので、
        ' その位置の表示用ボックスの Click として渡す
        AddHandler MainTab1.MouseClick, Sub(o, m)
                                            ' Invisible children are skipped, so a hidden overlay
                                            ' at the same spot is not picked. Only a RichTextBox
                                            ' hit is forwarded; clicks on labels or empty space do
                                            ' nothing here.
                                            Dim c = TryCast(MainTab1.GetChildAtPoint(m.Location, GetChildAtPointSkip.Invisible), RichTextBox)
                                            If c IsNot Nothing Then InvokeOnClick(c, m)
                                        End Sub

        RTxtBoxR1.SendToBack()
        RTxtPhotoTitleR1.BringToFront()
        RTxtPhotoTitleR2.BringToFront()
        RTxtPhotoTitleR3.BringToFront()

        RTxtBoxR1.BringToFront()
        RTxtBoxR2.BringToFront()
        RTxtBoxR3.BringToFront()


        SizeCheck = False
        MnuBU_Set()

        btnPhoto.Checked = True

        ' Command() gives the whole argument string; when it starts with a quote the first and
        ' last characters are dropped, so a quoted "a b.x" becomes a b.x.
        PathName = Command()
        If Strings.Left(PathName, 1) = """" Then
            PathName = Strings.Left(PathName, Len(PathName) - 1)
            PathName = Strings.Right(PathName, Len(PathName) - 1)
        End If

        'ページをレイアウトに割り当て
        Page = 1
        MaxPage = 1
        PageLayout(Page) = 0
        NowLayout = 1

        PctPhoto1.AllowDrop = True
        PctPhoto2.AllowDrop = True
        PctPhoto3.AllowDrop = True

        PctMame1.AllowDrop = True
        PctMame2.AllowDrop = True
        PctMame3.AllowDrop = True

        ' Reparenting the name and date labels and the small picture boxes onto each photo box
        ' makes their positions relative to that photo and draws them over it; they also hide when
        ' the photo box is hidden.
        lblPhotoName1.Parent = PctPhoto1
        lblPhotoName2.Parent = PctPhoto2
        lblPhotoName3.Parent = PctPhoto3

        lblPhotoDate1.Parent = PctPhoto1
        lblPhotoDate2.Parent = PctPhoto2
        lblPhotoDate3.Parent = PctPhoto3

        PctMame1.Parent = PctPhoto1
        PctMame2.Parent = PctPhoto2
        PctMame3.Parent = PctPhoto3

        tv_Folder.AllowDrop = True
        LstSMN.AllowDrop = True

        tv_Folder.ExpandAll()

        MaxPhotoNo = 1
        MaxSankoNo = 1
        ' Both counters start at 1, so the arrays are resized to hold index 1.
        ReDim Preserve PhotoNo(MaxPhotoNo)
        ReDim Preserve SankoNo(MaxSankoNo)

        ' SetupLoad fills the D_ settings read below. A font name shorter than three characters
        ' counts as unset and gets a default.
        SetupLoad()

        If Len(D_CoverF) < 3 Then D_CoverF = "ＭＳ ゴシック"
        If Len(D_CoverText) < 3 Then D_CoverText = "ＭＳ 明朝"
        If Len(D_TitleF) < 3 Then D_TitleF = "ＭＳ ゴシック"
        If Len(D_TextF) < 3 Then D_TextF = "ＭＳ 明朝"

        TxtCoName.Text = D_CoName
        TxtFilePath.Text = D_Path
        L_KouNo.Text = D_KouNo
        L_Nendo.Text = D_Nendo
        L_Chaku.Text = D_Chaku
        L_KouAdd.Text = D_KouAdd
        L_KouKasyo.Text = D_KouKasyo
        L_Kouki.Text = D_Kouki
        L_KouName.Text = D_KouName
        L_Nengo1.Text = D_Nengo
        L_Nengo2.Text = D_Nengo
        L_Nengo3.Text = D_Nengo
        L_Sekou.Text = D_Sekou
        L_Shun.Text = D_Shun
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


        ' Pages 0–300 and slots 0–2 each start with 8 lines, an empty title and text, and nine
        ' line buffers at size 12. The arrays must already be dimensioned to at least these
        ' bounds.
        For J = 0 To 300
            For I = 0 To 2
                TextLine(I, J) = 8
                TextData(I, J) = "" : PhotoTitle(I, J) = ""   'Mono の Rtf は Nothing を受け付けない（未使用ページを "" に）

                For K = 0 To 8
                    TextTmpF(K, I, J) = 12
                    TextTmp(K, I, J) = ""
                Next K
            Next I
        Next J

        Dim Fonts As New System.Drawing.Text.InstalledFontCollection
        ' Families without a regular style are left out of the font list.
        For Each FontFamily In Fonts.Families
            If FontFamily.IsStyleAvailable(FontStyle.Regular) Then
                cmbFont.Items.Add(FontFamily.Name)
            End If
        Next

        RTxtPhotoTitleR1.Font = New System.Drawing.Font(D_TitleF, 12)
        RTxtPhotoTitleR2.Font = New System.Drawing.Font(D_TitleF, 12)
        RTxtPhotoTitleR3.Font = New System.Drawing.Font(D_TitleF, 12)


        RTxtBoxR1.Font = New System.Drawing.Font(D_TextF, 12)
        RTxtBoxR2.Font = New System.Drawing.Font(D_TextF, 12)
        RTxtBoxR3.Font = New System.Drawing.Font(D_TextF, 12)

        '文字サイズ読み込み
        For FontItem = 0 To cmbFont.Items.Count - 1
            If cmbFont.Items.Item(FontItem) = RTxtBoxR1.Font.Name Then cmbFont.SelectedIndex = FontItem
        Next FontItem

        ' The defaults are picked by position, so reordering the size or style items changes them.
        cmbSize.SelectedIndex = 4
        cmbStyle.SelectedIndex = 0

        ' Page 1's three slots are seeded from the empty editors, so they carry the default title
        ' and text fonts just set. Other pages keep the empty string.
        For J = 0 To 2
            TextData(J, 1) = RtfU(RTxtBoxR1.Rtf)
            PhotoTitle(J, 1) = RtfU(RTxtPhotoTitleR1.Rtf)
        Next J

        Screen.Visible = False

        RTxtBoxR1.LanguageOption = RichTextBoxLanguageOptions.UIFonts
        RTxtBoxR2.LanguageOption = RichTextBoxLanguageOptions.UIFonts
        RTxtBoxR3.LanguageOption = RichTextBoxLanguageOptions.UIFonts

        RTxtPhotoTitleR1.LanguageOption = RichTextBoxLanguageOptions.UIFonts
        RTxtPhotoTitleR2.LanguageOption = RichTextBoxLanguageOptions.UIFonts
        RTxtPhotoTitleR3.LanguageOption = RichTextBoxLanguageOptions.UIFonts

        If D_FileName = False Then

            lblPhotoName1.Visible = False
            lblPhotoName2.Visible = False
            lblPhotoName3.Visible = False
        End If
        If D_DateH = False Then

            lblPhotoDate1.Visible = False
            lblPhotoDate2.Visible = False
            lblPhotoDate3.Visible = False
        End If
        ' A saved position with any negative coordinate is reset to the origin before the form is
        ' placed.
        If W_Locate.X < 0 Or W_Locate.Y < 0 Then
            W_Locate = New Point(0, 0)
        End If
        Me.Location = New Point(W_Locate.X, W_Locate.Y)

        ' Work folders left from a previous run are deleted; a failure such as a locked file is
        ' ignored so start-up goes on. Temp must be empty because a Bfile archive is extracted
        ' into it below, and ExtractToDirectory throws when a target file already exists.
        If Directory.Exists(EnvPath & "\Temp") Then
            Try
                Directory.Delete(EnvPath & "\Temp", True)
            Catch ex As Exception
            End Try
        End If
        If Directory.Exists(EnvPath & "\DrawTemp") Then
            Try
                Directory.Delete(EnvPath & "\DrawTemp", True)
            Catch ex As Exception
            End Try
        End If
        If Directory.Exists(EnvPath & "\ImgTemp") Then
            Try
                Directory.Delete(EnvPath & "\ImgTemp", True)
            Catch ex As Exception
            End Try
        End If
        If Directory.Exists(EnvPath & "\XML_Data") Then
            Try
                Directory.Delete(EnvPath & "\XML_Data", True)
            Catch ex As Exception
            End Try
        End If

        MenuTanReload()
        Me.Refresh()
        changeTagR()

        If SS = False Then
            ' The splash stays 1.5 seconds, then fades in 20 steps of 0.05 opacity with pauses of
            ' 0 to 19 ms (about 190 ms in all), reaching 0 before it closes.
            System.Threading.Thread.Sleep(1500)
            For I = 0 To 19
                AboutStart2.Opacity = AboutStart2.Opacity - 0.05
                System.Threading.Thread.Sleep(I)
            Next I
            AboutStart2.Close()

            ' The first two characters of the assembly name choose the menu variant: names not
            ' starting with サク show Mnu_Komatta and hide Mnu_Regist, かん and はじ get their own help
            ' captions, and はじ also changes the project extensions Nfile and Bfile.
            If Strings.Left(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, 2) <> "サク" Then
                Mnu_Komatta.Visible = True
                Mnu_Regist.Visible = False
                Select Case Strings.Left(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, 2)
                    Case "かん"
                        Mnu_Help.Text = "オンラインヘルプ(&C)..."
                    Case "はじ"
                        Mnu_Help.Text = "オンラインマニュアル(&M)..."
                        Nfile = ".hkpf"
                        Bfile = ".hkpb"
                End Select
                ToolStripSeparator11.Visible = False
                ToolStripSeparator10.Visible = False
            End If

            If Strings.Left(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, 2) <> "かん" Then
                BtnKanri.Visible = False
            End If
            RegCon()
        Else
            ' When SS is True the company field is hidden with a fixed text, and the help,
            ' registration and their separators are removed.
            L_Sekou.Visible = False
            TxtCoName.Visible = False
            TxtCoName.Text = "サンプル建材 合同会社"
            Mnu_Help.Visible = False
            Mnu_Regist.Visible = False
            ToolStripSeparator10.Visible = False
            ToolStripSeparator11.Visible = False
        End If


        Me.Refresh()

        ' With no file argument, the full edition shows FrmMainMenu modally. If Cxl is True
        ' afterwards the form closes before any document opens. The reduced edition goes straight
        ' to photo mode.
        If PathName = "" Then
            If PLUS Then
                Cxl = False
                Dim frm4 As New FrmMainMenu
                frm4.ShowIcon = True
                frm4.ShowInTaskbar = True
                frm4.ShowDialog()
                If Cxl = True Then
                    Me.Close()
                    Exit Sub
                End If
            Else
                DN = " 【工事写真モード】"
            End If
        End If

        If System.Reflection.Assembly.GetExecutingAssembly.GetName.Name = "はじめての工事写真作成5" Or System.Reflection.Assembly.GetExecutingAssembly.GetName.Name = "はじめての工事写真作成5 Lite" Then
            pnlBoard.Visible = True
        End If
        ' Toggling TopMost brings the main window to the front after the splash and menu dialog
        ' have closed.
        Me.TopMost = True
        Me.TopMost = False

        If PathName <> "" Then
            BackupADD()
            MnuBU_Set()   ' 控えの番号が繰り下がるので、メニューの名前を付け直す

            ' The extension alone decides how the argument is opened. Nfile loads directly. Bfile
            ' is a zip extracted into Temp and loaded from its b_file entry. Anything else is
            ' rejected and the form closes.
            If Path.GetExtension(PathName) = Nfile Then
                DN = " 【工事写真モード】"
                FileLoad()
                If Cxl Then
                    Close()
                    Exit Sub
                End If
            ElseIf Path.GetExtension(PathName) = Bfile Then
                DN = " 【工事写真モード】"
                ' The form stays disabled through extraction and loading so no input reaches it.
                ' PathNameB keeps the archive path while PathName points into Temp. The error path
                ' re-enables the form before its message.
                Me.Enabled = False
                Try
                    ZipFile.ExtractToDirectory(PathName, EnvPath & "\Temp")
                    PathNameB = PathName
                    PathName = EnvPath & "\Temp\b_file" & Nfile
                    lblStatus.Text = ""
                    FileLoad()
                Catch ex As Exception
                    Me.Enabled = True
                    MsgBox("ファイル形式が異なるため読み込みできません", , "読み込みエラー")
                    Close()
                    Exit Sub
                End Try
                Me.Enabled = True
                Exit Sub
            Else
                MsgBox("ファイル形式が異なるため読み込みできません", , "読み込みエラー")
                Close()
                Exit Sub
            End If
        Else
            ' A new document is titled （無題）, and changeTagR shows it in the caption without the
            ' unsaved mark.
            PathName = "（無題）"
            changeTagR()
            If DN = " 【電子納品モード】" Then
                ConstReady()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Marks the document as changed: ChangeTag gets its text and "  *" follows the file name in
    ''' the caption. The reduced edition leaves the DN mode text out of the caption.
    ''' </summary>
    Private Sub changeTagC()

        If PLUS = False Or SS = True Then
            ChangeTag = "変更"
            Me.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & " - " & System.IO.Path.GetFileNameWithoutExtension(MdlMain.PathName) & "  *"
        Else
            ChangeTag = "変更"
            Me.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & DN & " - " & System.IO.Path.GetFileNameWithoutExtension(MdlMain.PathName) & "  *"
        End If
    End Sub
    ''' <summary>
    ''' Clears the changed mark: ChangeTag is emptied and the caption is rebuilt as in changeTagC,
    ''' without the trailing "  *".
    ''' </summary>
    Private Sub changeTagR()

        If PLUS = False Or SS = True Then
            ChangeTag = ""
            Me.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & " - " & System.IO.Path.GetFileNameWithoutExtension(MdlMain.PathName)
        Else
            ChangeTag = ""
            Me.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & DN & " - " & System.IO.Path.GetFileNameWithoutExtension(MdlMain.PathName)
        End If
    End Sub

    ''' <summary>
    ''' When setup.ini is missing under EnvPath, a copy in the roaming ApplicationData folder is
    ''' imported, creating EnvPath first; errors in that step are swallowed. If the file is still
    ''' missing, Setupini creates it before it is read.
    ''' </summary>
    Private Sub SetupLoad()
        Dim FName As String
        FName = EnvPath & "\setup.ini"

        Try
            If File.Exists(FName) = False Then
                If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\WorkPhotoMaker\setup.ini") Then

                    Directory.CreateDirectory(EnvPath)
                    File.Copy(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\WorkPhotoMaker\setup.ini", FName, True)

                End If
            End If
        Catch ex As Exception

        End Try
        If File.Exists(FName) = False Then
            Setupini()
        End If

        ' If SetupIni_L leaves Cxl True, Setupini rewrites the file; the last SetupIni_L call runs
        ' in both cases.
        Cxl = False
        SetupIni_L()

        If Cxl Then
            Setupini()
        End If
        SetupIni_L()

    End Sub
    ''' <summary>
    ''' SetupIni_R writes the settings. Then the association program beside the executable, named
    ''' from the assembly name plus a suffix, is started and waited for. The DEMO branch picks the
    ''' trial program, but Load sets DEMO to False. If the program cannot start, the exception is
    ''' caught and a cancel message is shown.
    ''' </summary>
    Private Sub Setupini()

        SetupIni_R()
        MsgBox("専用ファイルへの関連付けを行います。")
        Try
            If DEMO Then
                With System.Diagnostics.Process.Start(Application.StartupPath & "\" & Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name) & "（体験版）関連付け.exe")
                    .WaitForExit()
                    .Close()
                    .Dispose()
                End With
            Else
                With System.Diagnostics.Process.Start(Application.StartupPath & "\" & Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name) & "関連付け.exe")
                    .WaitForExit()
                    .Close()
                    .Dispose()
                End With
            End If
        Catch ex As Exception
            MsgBox("関連付けはキャンセルされました。")
        End Try

    End Sub

    ''' <summary>
    ''' Editing a title works only in photo mode. The overlay is made visible, cleared of any
    ''' selection and focused, then given the stored RTF for slot 0 of the current page.
    ''' </summary>
    Private Sub RTxtPhotoTitle1_Click(sender As Object, e As EventArgs)
        If DN = " 【工事写真モード】" Then
            TabCon.Focus()   'Mono は新しい欄の Enter が前の欄の LostFocus より先に来るので、先に前の欄を確定させる

            RTxtPhotoTitleR1.HideSelection = False
            Me.Refresh()
            RTxtPhotoTitleR1.Visible = True
            RTxtPhotoTitleR1.Select(0, 0)   'Mono が残す前の選択を外す（Text1_Click 参照）

            RTxtPhotoTitleR1.Focus()
            RTxtPhotoTitleR1.Rtf = PhotoTitle(0, Page)
            ' The control's RTF is passed through RtfU and stored back, so the array holds the
            ' form the control produces.
            PhotoTitle(0, Page) = RtfU(RTxtPhotoTitleR1.Rtf)

            cmbFont.Enabled = True
            cmbSize.Enabled = True
            cmbStyle.Enabled = True
            ColorBox.Enabled = True
            ' Btn_No records which slot the font, size, style and colour controls apply to. The
            ' text, line and Mame menus are disabled while a title is edited.
            Btn_No = 0
            SubMenuReload()
            MenuText1.Enabled = False
            MenuText2.Enabled = False
            MenuLine.Enabled = False
            MenuMame.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps as RTxtPhotoTitle1_Click for slot 1, with RTxtPhotoTitleR2 and PhotoTitle(1,
    ''' Page).
    ''' </summary>
    Private Sub RTxtPhotoTitle2_Click(sender As Object, e As EventArgs)

        If DN = " 【工事写真モード】" Then
            TabCon.Focus()   'Mono は新しい欄の Enter が前の欄の LostFocus より先に来るので、先に前の欄を確定させる

            RTxtPhotoTitleR2.HideSelection = False
            Me.Refresh()
            RTxtPhotoTitleR2.Visible = True
            RTxtPhotoTitleR2.Select(0, 0)

            RTxtPhotoTitleR2.Focus()
            RTxtPhotoTitleR2.Rtf = PhotoTitle(1, Page)
            PhotoTitle(1, Page) = RtfU(RTxtPhotoTitleR2.Rtf)

            cmbFont.Enabled = True
            cmbSize.Enabled = True
            cmbStyle.Enabled = True
            ColorBox.Enabled = True
            Btn_No = 1
            SubMenuReload()
            MenuText1.Enabled = False
            MenuText2.Enabled = False
            MenuLine.Enabled = False
            MenuMame.Enabled = False
        End If

    End Sub

End Class
