' Opens a photo-book data file and rebuilds the whole screen from it. FileOpen_Sub offers to save
' unsaved changes and lets the user pick a file, unless BuOpen is set. It then clears the working
' folders under EnvPath, unpacks binary-format files into Temp and points PathName at the unpacked
' text file before calling FileLoad. FileLoad resets the document and reads the first line as a
' format tag to choose a loader. It then converts older formats' text to RTF, copies header fields
' into labels and crops drawing layers to each photo's aspect ratio. Both methods share PathName,
' PathNameB, ChangeTag, DN, Page, Btn_No, tempVer and Ver2, so PathName must be final before
' FileLoad runs.
Imports System.Drawing.Imaging
Imports System.IO

Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' When BuOpen is True, the save prompt and file dialog are skipped and whatever PathName
    ''' already holds is opened.
    ''' </summary>
    Private Sub FileOpen_Sub()
        Dim FBox As Form
        Dim FB2 As Form

        TabMain.Focus()

        ' Exit For comes straight after Close, so only the first matching form is closed and the
        ' OpenForms enumeration stops before it continues over a changed collection.
        For Each FB2 In My.Application.OpenForms
            If FB2.Text = "電子納品データの確認" Then
                FB2.Close()
                Exit For
            End If
        Next

        If BuOpen = False Then
            Dim pResult As MsgBoxResult
            ' Cancel abandons the whole open, Yes saves through FileUpdate first, and No continues
            ' and discards the changes.
            If ChangeTag = "変更" Then
                pResult = MsgBox(System.IO.Path.GetFileNameWithoutExtension(PathName) & " の内容は変更されています。" & vbNewLine & "変更を保存しますか？", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
                If pResult = MsgBoxResult.Cancel Then
                    Exit Sub
                ElseIf pResult = MsgBoxResult.Yes Then
                    'はい（Y）ボタンの処理をする
                    FileUpdate()
                End If
            End If

            With OpenFileDialog1
                ' The first two characters of the assembly name choose between the hkpf/hkpb and
                ' wpf/wpb filter sets; each set offers both types, text only, binary only and all
                ' files.
                If Strings.Left(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, 2) = "はじ" Then
                    .Filter = "対応ﾌｧｲﾙ(*.hkpf,*.hkpb)|*.hkpf;*.hkpb|標準ﾌｧｲﾙ(*.hkpf)|*.hkpf|ﾊﾞｲﾅﾘﾌｧｲﾙ(*.hkpb)|*.hkpb|すべてのﾌｧｲﾙ(*.*)|*.*"
                Else
                    .Filter = "対応ﾌｧｲﾙ(*.wpf,*.wpb)|*.wpf;*.wpb|標準ﾌｧｲﾙ(*.wpf)|*.wpf|ﾊﾞｲﾅﾘﾌｧｲﾙ(*.wpb)|*.wpb|すべてのﾌｧｲﾙ(*.*)|*.*"
                End If
                If .ShowDialog() = DialogResult.Cancel Then
                    Exit Sub
                End If

                PathName = .FileName
                ' The form stays disabled until the end of this method or one of the error exits
                ' that re-enable it.
                Me.Enabled = False
            End With
        End If

        ' Each working folder is deleted recursively and any failure is swallowed so the open
        ' still proceeds; files left behind in Temp can make the extraction below throw and take
        ' its error branch.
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
        If Directory.Exists(EnvPath & "\photobook_Data") Then
            Try
                Directory.Delete(EnvPath & "\photobook_Data", True)
            Catch ex As Exception

            End Try
        End If

        BackupADD()
        MnuBU_Set()   ' 控えの番号が繰り下がるので、メニューの名前を付け直す

        ' A file whose extension equals Bfile is treated as a zip archive. The archive path moves
        ' to PathNameB and PathName is redirected to b_file plus Nfile inside Temp, so FileLoad
        ' reads the extracted text file.
        If System.IO.Path.GetExtension(PathName) = Bfile Then
            Try
                System.IO.Compression.ZipFile.ExtractToDirectory(PathName, EnvPath & "\Temp")

                PathNameB = PathName
                PathName = (EnvPath & "\Temp\b_file") & Nfile
                lblStatus.Text = ""
            Catch ex As Exception
                Dim ERR_msg As String
                ERR_msg = ex.Message
                ' Exception messages starting with 'java. get a message about a missing runtime
                ' package; any other error shows its raw message text.
                If Strings.Left(ERR_msg, 6) = "'java." Then
                    MsgBox("バイナリデータが正しく展開できないため「Visual J#2.0パッケージ」が正しくインストールされていない可能性があります。" & vbCr & "ヘルプファイルを参照の上、パッケージをインストールしてください。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "この機能を使用するには【Visual J#2.0パッケージ】が必要です。")
                Else
                    MsgBox("予期せぬエラーが発生しました。" & vbCr & vbCr & "エラー内容-------------------------------------" & vbCr & ERR_msg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "予期せぬエラー")
                End If

                ' The extraction progress form is closed if it is open, and the form is re-enabled
                ' before the open is abandoned.
                For Each FBox In My.Application.OpenForms
                    If FBox.Text = "ファイルを展開しています．．．" Then
                        FBox.Close()
                        Exit For
                    End If
                Next

                Me.Enabled = True

                Exit Sub
            End Try
        Else
            ' Clearing PathNameB marks the loaded document as having no source archive.
            PathNameB = ""
        End If

        ' DN starts in photo mode; the check after FileLoad treats any value other than the
        ' delivery-mode text as photo mode.
        DN = " 【工事写真モード】"

        ' pnlBoard is only made visible here, when the assembly name equals either of two exact
        ' names; it is never hidden.
        If System.Reflection.Assembly.GetExecutingAssembly.GetName.Name = "はじめての工事写真作成5" Or
           System.Reflection.Assembly.GetExecutingAssembly.GetName.Name = "はじめての工事写真作成5 Lite" Then
            pnlBoard.Visible = True
        End If


        FileLoad()

        If DN <> " 【電子納品モード】" Then
            TabMain.SelectedIndex = 0 '写真帳管理タブへ
            MainTab1.Text = "写真帳管理"
        End If

        'ファイルを開いています中枠の終了処理
        FrmAccess.Close()

        Me.Enabled = True
        ' Setting TopMost and then clearing it brings the window to the front without leaving it
        ' pinned above other windows.
        TopMost = True
        Me.Refresh()
        TopMost = False
    End Sub

    ''' <summary>
    ''' Reads the file at PathName, which must already be a plain text file, with binary inputs
    ''' extracted beforehand.
    ''' </summary>
    Private Sub FileLoad()
        Dim FBox As Form

        ChangeTag = ""

        NewFile()  'ファイルクリア
        Me.Refresh()

        Dim F_No As Short
        Dim Buf As String
        Dim Page_B As Short
        Dim Btn_B As Short
        Dim T_No As Short

        '旧方式バイナリデータ用ステータスバー経緯表示
        Dim FileLoadAccess As New FrmAccess

        FileLoadAccess.Show()

        FileLoadAccess.Text = "ファイルを開いています"
        FileLoadAccess.P_Bar.Value = 30
        FileLoadAccess.Refresh()


        tv_Folder.Nodes.Clear()

        tabKoukan20_5.Visible = False
        tabDoboku20_5.Visible = False

        ' Only the first line, the format tag, is read here, and the file is closed at once; the
        ' chosen loader reads the contents.
        F_No = FreeFile()
        FileOpen(F_No, PathName, OpenMode.Input, OpenAccess.Default)

        tempVer = LineInput(F_No)
        ' Version 6 tags are mapped to their version 5 forms, so "…wpf6b" becomes "…wpf5b" and is
        ' handled by Load_wpf4_5.
        Select Case tempVer
            Case "ファイルチェック：wpf6DNb"
                tempVer = "ファイルチェック：wpf5DNb"
            Case "ファイルチェック：wpf6DN"
                tempVer = "ファイルチェック：wpf5DN"
            Case "ファイルチェック：wpf6"
                tempVer = "ファイルチェック：wpf5"
            Case "ファイルチェック：wpf6b"
                tempVer = "ファイルチェック：wpf5b"
        End Select

        FileClose(F_No)

        ' Without PLUS, delivery-format tags are refused: "…wpf5DNb" ends in "Nb" and "…wpf5DN"
        ' ends in "DN".
        If PLUS = False And (Strings.Right(tempVer, 2) = "Nb" Or Strings.Right(tempVer, 2) = "DN") Then
            MsgBox("このバージョンは電子納品形式データに対応しておりません。", MsgBoxStyle.OkOnly, "読み込みエラー")
            For Each FBox In My.Application.OpenForms
                If FBox.Text = "ファイルを開いています" Then
                    FBox.Close()
                    Exit For
                End If
            Next
            Me.Enabled = True
            Exit Sub
        End If

        ' Ver2 is cleared before the loader runs and later compared with "Ver603" to decide
        ' whether text rechecking is needed.
        Ver2 = ""

        ' DN and DNb tags for versions 5 and 7 to C go to Load_wpf5DN; plain and b tags for 4, 5,
        ' 7, 8 and 9 go to Load_wpf4_5; 2 and 3 go to Load_wpf2_3; the bare tag goes to Load_wpf1;
        ' any other tag is rejected.
        Select Case tempVer
            Case "ファイルチェック：wpfCDNb", "ファイルチェック：wpfCDN",
                "ファイルチェック：wpfBDNb", "ファイルチェック：wpfBDN",
                "ファイルチェック：wpfADNb", "ファイルチェック：wpfADN",
                "ファイルチェック：wpf9DNb", "ファイルチェック：wpf9DN",
                "ファイルチェック：wpf8DNb", "ファイルチェック：wpf8DN",
                "ファイルチェック：wpf7DNb", "ファイルチェック：wpf7DN"
                '要素番号（Ver5.0.2から対応）
                Load_wpf5DN()
            Case "ファイルチェック：wpf9", "ファイルチェック：wpf9b",
                "ファイルチェック：wpf8", "ファイルチェック：wpf8b",
                "ファイルチェック：wpf7", "ファイルチェック：wpf7b"
                Load_wpf4_5()
            Case "ファイルチェック：wpf5DNb", "ファイルチェック：wpf5DN"
                Load_wpf5DN()
            Case "ファイルチェック：wpf5", "ファイルチェック：wpf5b", "ファイルチェック：wpf4", "ファイルチェック：wpf4b"
                Load_wpf4_5()
            Case "ファイルチェック：wpf3", "ファイルチェック：wpf2"
                Load_wpf2_3()
            Case "ファイルチェック：wpf"
                Load_wpf1()
            Case Else
                FileClose(F_No)
                MsgBox("ファイル形式が異なるため読み込みできません", MsgBoxStyle.OkOnly, "読み込みエラー")
                For Each FBox In My.Application.OpenForms
                    If FBox.Text = "ファイルを開いています" Then
                        FBox.Close()
                        Exit For
                    End If
                Next

                Me.Enabled = True
                Exit Sub

        End Select

        ' When PathName holds the untitled value after the loader ran, everything is reset to an
        ' empty document instead of finishing the load.
        If PathName = "（無題）" Then '新規データだったら
            ChangeTag = ""
            NewFile()
            PathNameB = ""
            lblStatus.Text = ""
            changeTagR()
            Exit Sub
        End If

        FileLoadAccess.P_Bar.Value = 60
        FileLoadAccess.Refresh()

        ' The first 13 characters end at the version character, for example "ファイルチェック：wpf5". The
        ' bare 12-character tag and the 2, 3 and 4 tags match none of the listed values, so only
        ' those older formats are converted.
        Buf = Strings.Left(tempVer, 13)
        If Buf <> "ファイルチェック：wpf5" And Buf <> "ファイルチェック：wpf6" And Buf <> "ファイルチェック：wpf7" And Buf <> "ファイルチェック：wpf8" And
           Buf <> "ファイルチェック：wpf9" And Buf <> "ファイルチェック：wpfA" And Buf <> "ファイルチェック：wpfB" And Buf <> "ファイルチェック：wpfC" Then
            For Page_B = 1 To MaxPage
                For Btn_B = 0 To 2
                    ' Each photo has a caption, a title and eight TextTmp slots. Each is loaded as
                    ' plain text into RTxtWord, given a font and black color, and stored back as
                    ' RTF through RtfU.
                    RTxtWord.Text = TextData(Btn_B, Page_B)
                    RTxtWord.Font = New Font(D_TextF, 12)
                    RTxtWord.ForeColor = Color.Black
                    TextData(Btn_B, Page_B) = RtfU(RTxtWord.Rtf)

                    RTxtWord.Clear()
                    RTxtWord.Text = PhotoTitle(Btn_B, Page_B)
                    'taitel code
                    Select Case D_TitleK
                        Case 1
                            RTxtWord.Font = New Font(D_TitleF, 12, FontStyle.Regular)
                        Case 2
                            RTxtWord.Font = New Font(D_TitleF, 12, FontStyle.Italic)
                        Case 3
                            RTxtWord.Font = New Font(D_TitleF, 12, FontStyle.Bold)
                        Case 4
                            RTxtWord.Font = New Font(D_TitleF, 12, FontStyle.Bold Or FontStyle.Italic)
                    End Select

                    RTxtWord.SelectAll()
                    RTxtWord.SelectionColor = Color.Black
                    PhotoTitle(Btn_B, Page_B) = RtfU(RTxtWord.Rtf)
                    RTxtWord.Clear()

                    For T_No = 0 To 7
                        RTxtWord.Text = TextTmp(T_No, Btn_B, Page_B)
                        RTxtWord.Font = New Font(D_TextF, 12)
                        RTxtWord.SelectAll()
                        RTxtWord.SelectionColor = Color.Black
                        TextTmp(T_No, Btn_B, Page_B) = RtfU(RTxtWord.Rtf)
                        RTxtWord.Clear()
                    Next
                Next
            Next
        End If

        L_KouNo.Text = txtKouNo.Text
        L_Nendo.Text = txtNendo.Text
        L_Chaku.Text = txtChaku.Text
        L_KouAdd.Text = txtKouAdd.Text
        L_KouKasyo.Text = txtKouKasyo.Text
        L_Kouki.Text = txtKouki.Text
        L_KouName.Text = txtKouName.Text
        L_Nengo1.Text = txtNengo1.Text
        L_Nengo2.Text = txtNengo.Text
        L_Nengo3.Text = txtNengo2.Text
        L_Sekou.Text = txtSekou.Text
        L_Shun.Text = txtShun.Text

        FileLoadAccess.P_Bar.Value = 80
        FileLoadAccess.Refresh()

        changeTagR()

        FindCxl = False

        FileLoadAccess.Close()

        ' ImgExist runs once for each page, with the shared Page field set to that page.
        For Page = 1 To MaxPage
            ImgExist()
        Next

        FindCxl = False

        'kanteng
        If Ver2 <> "Ver603" Then
            Dim FBox2 As FrmAccess = New FrmAccess
            FBox2.Show()
            FBox2.Text = "テキストデータ確認中"
            For Page = 1 To MaxPage
                FBox2.P_Bar.Value = Int(Page / MaxPage * 100)
                FBox2.Refresh()
                Application.DoEvents()
                For Btn_No = 0 To 2

                    TxtReflesh()
                Next
            Next
            FBox2.Close()
        End If

        For Page = 1 To MaxPage
            For Btn_No = 0 To 2
                ' Only photos that have both a drawing layer and a source image get their drawing
                ' cropped to the rotated photo's shape.
                If DrawPath(Btn_No, Page) <> "" And FilePath(Btn_No, Page) <> "" Then

                    ' Each image is copied before its stream is closed, because an image read from a
                    ' stream needs that stream while it is rotated, measured and drawn.
                    Dim fs As New FileStream(FilePath(Btn_No, Page), FileMode.Open, FileAccess.Read)
                    Dim pictmp As Bitmap = New Bitmap(Image.FromStream(fs))
                    fs.Close()

                    '90度毎の回転
                    Select Case PhotoTurn(Btn_No, Page)
                        Case 0
                            pictmp.RotateFlip(RotateFlipType.RotateNoneFlipNone)
                        Case 1
                            pictmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Case 2
                            pictmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Case 3
                            pictmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                    End Select

                    ' Height/width after rotation. At 3/4 or less, the width is fixed at 1584;
                    ' otherwise the height is 1188. A 4000×3000 photo rotated 90 degrees gives a
                    ' ratio of 4/3, so tempW = 891 and tempH = 1188. Unrotated, the ratio is 0.75,
                    ' giving 1584×1188.
                    Dim I_Ratio As Single = pictmp.Height / pictmp.Width
                    Dim tempW As Short
                    Dim tempH As Short
                    If I_Ratio <= 3 / 4 Then
                        tempW = 1584
                        tempH = 1584 * I_Ratio
                    Else
                        tempW = 1188 / I_Ratio
                        tempH = 1188
                    End If

                    Dim fs2 As New FileStream(DrawPath(Btn_No, Page), FileMode.Open, FileAccess.Read)
                    pictmp = New Bitmap(Image.FromStream(fs2))
                    fs2.Close()

                    ' Only a 1584×1188 drawing whose target differs is cropped, around its center:
                    ' for 891 wide, x = CInt(346.5) = 346 and y = 0. The PNG replaces the drawing
                    ' file, so the next load finds 891×1188 and leaves it alone.
                    If pictmp.Width = 1584 And pictmp.Height = 1188 Then
                        If tempW <> pictmp.Width Or tempH <> pictmp.Height Then
                            Dim bmp As New Bitmap(tempW, tempH)
                            Dim g As Graphics = Graphics.FromImage(bmp)

                            g.DrawImage(New Bitmap(pictmp), 0, 0,
                            New Rectangle(CInt(pictmp.Width / 2 - tempW / 2),
                            CInt(pictmp.Height / 2 - tempH / 2), tempW, tempH),
                            GraphicsUnit.Pixel)

                            bmp.Save(Path.GetFullPath(DrawPath(Btn_No, Page)), System.Drawing.Imaging.ImageFormat.Png)
                        End If
                    End If
                End If
            Next
        Next

        ' The view returns to page 1 with ChangePage set before images, layout and the page are
        ' redrawn.
        Page = 1
        ChangePage = True
        ImgCash()
        LayoutChange()
        PageReflesh()
        lblStatus.Text = ""
    End Sub


End Class
