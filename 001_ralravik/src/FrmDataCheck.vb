' Checks the project's electronic-delivery data and lists every problem in lstErrList, then takes
' the user from a chosen problem to the place where it can be fixed. On load, ReLoad clears the
' list and runs KoujiCheck or GyoumuCheck against FrmMain's fields, choosing by whether DN_G
' starts with 工. It then walks the folders under EnvPath\XML_Data and calls PhotoDataK for each
' file, which checks that file's PhotoData\*.dta record. Each problem row has three columns:
' message, section label and field key. ErrJump switches on the key, or for photo rows on the
' message, so those texts must match exactly between the checks and ErrJump. Edits made through
' helper dialogs pass values in and out through the shared KanriTMP array, and changeTagC marks
' the project as modified.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Text.RegularExpressions

Public Class FrmDataCheck

    ''' <summary>
    ''' Holds the full path of the file a photo problem row is about, stored at that row's index in
    ''' lstErrList. Slots that belong to rows from KoujiCheck or GyoumuCheck are left Nothing by
    ''' ReDim Preserve. ErrJump reads this array by the selected row's Index, so an entry has to be
    ''' written at exactly the index its row will get.
    ''' </summary>
    Dim ErrTMP() As String
    ''' <summary>
    ''' Counts the files PhotoDataK has been called for during one ReLoad. ReLoad adds the no-photo
    ''' row when the count is still 0 after the walk, then resets it.
    ''' </summary>
    Dim Photo_H As Short = 0

    ''' <summary>
    ''' Marks the open project as changed. It sets the shared ChangeTag to 変更 and rebuilds FrmMain's
    ''' caption from the assembly name, DN and the project file name without extension, followed by
    ''' two spaces and an asterisk. ErrJump calls it only after a dialog edit has actually changed
    ''' one of FrmMain's lists.
    ''' </summary>
    Private Sub changeTagC()
        ChangeTag = "変更"
        FrmMain.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName().Name & DN & " - " & Path.GetFileNameWithoutExtension(PathName) & "  *"
    End Sub
    ''' <summary>
    ''' Converts full-width digits, full-width Latin letters, the full-width comma and the
    ''' full-width period to half-width, and leaves every other character unchanged. The regex
    ''' matches runs of a single kind. For example ＡＢ１２， is matched as ＡＢ, １２ and ， and comes back
    ''' as AB12,.
    ''' </summary>
    Private Function WideAlphaNumToNarrow(ByVal inString As String) As String
        Return Regex.Replace(inString, "[０-９]+|[ａ-ｚ]+|[Ａ-Ｚ]+|，|．", AddressOf ToNarrow)
    End Function
    ''' <summary>
    ''' MatchEvaluator for WideAlphaNumToNarrow: it passes each matched run through StrConv with
    ''' VbStrConv.Narrow. It is Shared because it touches no form state.
    ''' </summary>
    Private Shared Function ToNarrow(ByVal m As Match) As String
        Return StrConv(m.ToString(), VbStrConv.Narrow)
    End Function

    ''' <summary>
    ''' The wait text is set and the form repainted before ReLoad because the folder walk runs on
    ''' the UI thread. Without the repaint, the message would not appear until the walk had
    ''' finished.
    ''' </summary>
    Private Sub FrmDataCheck_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtCheck.Text = "しばらくお待ちください..."
        Me.Refresh()
        Me.Update()
        ReLoad()
        txtCheck.Text = ""
        ' A clean result while ErrMess is How sets ErrMess to OK and returns without the message
        ' box. If problems were found, ErrMess is left as it was and the list is shown.
        If lstErrList.Items.Count = 0 And ErrMess = "How" Then
            ErrMess = "OK"
            Exit Sub
        End If
        ' Only an empty list gets the confirmation box; when problems exist, the list itself is
        ' the result.
        If lstErrList.Items.Count = 0 Then
            MsgBox("情報に不備はありません。", MsgBoxStyle.Information, "電子納品データ確認終了")
        End If
    End Sub
    Private Sub ReLoad()
        Dim Direc0 As DirectoryInfo
        Dim Direc1 As DirectoryInfo
        Dim Direc2 As DirectoryInfo
        Dim Direc3 As DirectoryInfo
        Dim Direc4 As DirectoryInfo
        Dim Direc5 As DirectoryInfo
        Dim Direc6 As DirectoryInfo
        Dim Direc7 As DirectoryInfo
        Dim Direc8 As DirectoryInfo
        Dim FI As FileInfo

        ' The list is cleared first so row indexes restart at 0, which PhotoDataK relies on when
        ' it sizes ErrTMP from the row count. btnErr stays disabled until
        ' lstErrList_SelectedIndexChanged sees a selection.
        lstErrList.Items.Clear()
        btnErr.Enabled = False
        ' A DN_G starting with 工 selects the construction checks, and any other value selects the
        ' design-work checks. ErrJump uses the same test to choose which keys it handles.
        If Strings.Left(DN_G, 1) = "工" Then
            KoujiCheck()
        Else
            GyoumuCheck()
        End If

        ' The field checks above run before this walk, so their rows come first. For example, with
        ' 4 field rows the first photo row gets index 4, and its path is stored in ErrTMP(4).
        Dim DI As DirectoryInfo = New DirectoryInfo(EnvPath & "\XML_Data\") 'Z:\koujix\XML_Data\(工事名)
        Dim FN(10) As String
        Dim DirecS0() As DirectoryInfo, DirecS1() As DirectoryInfo, DirecS2() As DirectoryInfo, DirecS3() As DirectoryInfo
        Dim DirecS4() As DirectoryInfo, DirecS5() As DirectoryInfo, DirecS6() As DirectoryInfo, DirecS7() As DirectoryInfo, DirecS8() As DirectoryInfo
        Dim SubFile0() As FileInfo, SubFile1() As FileInfo, SubFile2() As FileInfo, SubFile3() As FileInfo, SubFile4() As FileInfo, SubFile5() As FileInfo
        Dim SubFile6() As FileInfo, SubFile7() As FileInfo, SubFile8() As FileInfo

        ' Each top-level folder except PhotoData and 未分類 is entered. Below it, every subfolder not
        ' named PhotoData has its files checked and is then descended into, down to nine levels
        ' below the top-level folder. Files that lie directly inside a top-level folder are not
        ' passed to PhotoDataK. PhotoData folders are skipped because they hold the .dta records
        ' that PhotoDataK reads.
        DirecS0 = DI.GetDirectories() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）
        For Each Direc0 In DirecS0
            If Direc0.Name <> "PhotoData" And Direc0.Name <> "未分類" Then
                ' FN(n) is the path of the folder at depth n and always ends in a backslash, so
                ' the next level's path is just this value plus a folder name and another
                ' backslash.
                FN(0) = EnvPath & "\XML_Data\" & Direc0.Name & "\"  'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\
                Dim DI_0 As DirectoryInfo = New DirectoryInfo(FN(0))
                DirecS1 = DI_0.GetDirectories() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）
                For Each Direc1 In DirecS1
                    If Direc1.Name <> "PhotoData" Then 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）
                        ' Files at a level are checked before that level's subfolders are
                        ' descended into, so photo rows appear in parent-before-child order.
                        SubFile1 = Direc1.GetFiles() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ファイル）
                        For Each FI In SubFile1
                            PhotoDataK(FI.FullName)
                        Next

                        FN(1) = FN(0) & Direc1.Name & "\"  'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\
                        Dim DI_1 As DirectoryInfo = New DirectoryInfo(FN(1))
                        DirecS2 = DI_1.GetDirectories() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）
                        For Each Direc2 In DirecS2
                            If Direc2.Name <> "PhotoData" Then 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）
                                SubFile2 = Direc2.GetFiles() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ファイル）
                                For Each FI In SubFile2
                                    PhotoDataK(FI.FullName)
                                Next

                                FN(2) = FN(1) & Direc2.Name & "\"    'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\
                                Dim DI_2 As DirectoryInfo = New DirectoryInfo(FN(2))
                                DirecS3 = DI_2.GetDirectories() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ディレクトリ003）
                                For Each Direc3 In DirecS3
                                    If Direc3.Name <> "PhotoData" Then 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ディレクトリ003）
                                        SubFile3 = Direc3.GetFiles() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ディレクトリ003）\（ファイル）
                                        For Each FI In SubFile3
                                            PhotoDataK(FI.FullName)
                                        Next

                                        FN(3) = FN(2) & Direc3.Name & "\"   'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ディレクトリ003）\
                                        Dim DI_3 As DirectoryInfo = New DirectoryInfo(FN(3))
                                        DirecS4 = DI_3.GetDirectories() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ディレクトリ003）\（ディレクトリ004）
                                        For Each Direc4 In DirecS4
                                            If Direc4.Name <> "PhotoData" Then 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ディレクトリ003）\（ディレクトリ004）\
                                                SubFile4 = Direc4.GetFiles() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ディレクトリ003）\（ディレクトリ004）\（ファイル）
                                                For Each FI In SubFile4
                                                    PhotoDataK(FI.FullName)
                                                Next

                                                FN(4) = FN(3) & Direc4.Name & "\"   'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ディレクトリ003）\（ディレクトリ004）\
                                                Dim DI_4 As DirectoryInfo = New DirectoryInfo(FN(4))
                                                DirecS5 = DI_4.GetDirectories() 'Z:\koujix\XML_Data\(工事名)\（ディレクトリ000）\（ディレクトリ001）\（ディレクトリ002）\（ディレクトリ003）\（ディレクトリ004）\（ディレクトリ005）
                                                For Each Direc5 In DirecS5
                                                    If Direc5.Name <> "PhotoData" Then
                                                        SubFile5 = Direc5.GetFiles()
                                                        For Each FI In SubFile5
                                                            PhotoDataK(FI.FullName)
                                                        Next

                                                        FN(5) = FN(4) & Direc5.Name & "\"
                                                        Dim DI_5 As DirectoryInfo = New DirectoryInfo(FN(5))
                                                        DirecS6 = DI_5.GetDirectories()
                                                        For Each Direc6 In DirecS6
                                                            If Direc6.Name <> "PhotoData" Then
                                                                SubFile6 = Direc6.GetFiles()
                                                                For Each FI In SubFile6
                                                                    PhotoDataK(FI.FullName)
                                                                Next

                                                                FN(6) = FN(5) & Direc6.Name & "\"
                                                                Dim DI_6 As DirectoryInfo = New DirectoryInfo(FN(6))
                                                                DirecS7 = DI_6.GetDirectories()
                                                                For Each Direc7 In DirecS7
                                                                    If Direc7.Name <> "PhotoData" Then
                                                                        SubFile7 = Direc7.GetFiles()
                                                                        For Each FI In SubFile7
                                                                            PhotoDataK(FI.FullName)
                                                                        Next

                                                                        FN(7) = FN(6) & Direc7.Name & "\"
                                                                        Dim DI_7 As DirectoryInfo = New DirectoryInfo(FN(7))
                                                                        DirecS8 = DI_7.GetDirectories()
                                                                        For Each Direc8 In DirecS8
                                                                            If Direc8.Name <> "PhotoData" Then
                                                                                SubFile8 = Direc8.GetFiles()
                                                                                For Each FI In SubFile8
                                                                                    PhotoDataK(FI.FullName)
                                                                                Next
                                                                                ' FN(8) is the last built path. Subfolders of the
                                                                                ' depth-8 folder have their files checked but are
                                                                                ' not entered, so nothing deeper than this is
                                                                                ' visited.
                                                                                FN(8) = FN(7) & Direc8.Name & "\"
                                                                                Dim DI_8 As DirectoryInfo = New DirectoryInfo(FN(8))
                                                                                Dim DirecS9() As DirectoryInfo, Direc9 As DirectoryInfo
                                                                                DirecS9 = DI_8.GetDirectories()
                                                                                For Each Direc9 In DirecS9
                                                                                    If Direc9.Name <> "PhotoData" Then
                                                                                        Dim SubFile9() As FileInfo, FI2 As FileInfo
                                                                                        SubFile9 = Direc9.GetFiles()
                                                                                        ' FI2 is declared separately only for this innermost
                                                                                        ' level; it plays the same role as FI at the levels
                                                                                        ' above.
                                                                                        For Each FI2 In SubFile9
                                                                                            PhotoDataK(FI2.FullName)
                                                                                        Next
                                                                                    End If
                                                                                Next
                                                                            End If
                                                                        Next
                                                                    End If
                                                                Next
                                                            End If
                                                        Next
                                                    End If
                                                Next
                                            End If
                                        Next
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        Next
        ' Photo_H still 0 means the walk found no file anywhere. This row's field key is empty, so
        ' ErrJump recognises it only by its message text and simply closes the form.
        If Photo_H = 0 Then
            Dim ButuName() As String = {"出力する写真がありません。", "写真情報", ""}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        ' Reset here so that the next ReLoad, including one started by btnReLoad_Click, counts
        ' from zero.
        Photo_H = 0

    End Sub

    ''' <summary>
    ''' Checks the photo record that belongs to one file. The record path is the file's folder, then
    ''' PhotoData, then the file name with the extension .dta; for example ...\A\IMG01.JPG maps to
    ''' ...\A\PhotoData\IMG01.dta. A missing record produces one row. Otherwise the record is read
    ''' line by line in a fixed layout, and a row is added for an empty photo title and for each
    ''' reference drawing (1 to 3) that is marked present but has an empty title line.
    ''' </summary>
    Private Sub PhotoDataK(FNTmp As String)
        Dim FName As String
        Dim p_short As Int16
        Dim PH_TMP As String
        Dim LN As String
        Dim SubErr As String

        ' Counted before the existence test, so every file visited raises Photo_H whether or not
        ' its record exists.
        Photo_H = Photo_H + 1
        FName = Path.GetDirectoryName(FNTmp) & "\PhotoData\" & Path.GetFileNameWithoutExtension(FNTmp) & ".dta"
        If File.Exists(FName) = False Then
            ' ErrTMP is grown to the index the new row will receive, which is the row count before
            ' Add. For example, with 5 rows already listed, ReDim makes indexes 0 to 5, the path
            ' goes into ErrTMP(5) and the new row becomes row 5. Earlier slots keep their values
            ' because of Preserve.
            ReDim Preserve ErrTMP(lstErrList.Items.Count)
            ErrTMP(lstErrList.Items.Count) = FNTmp
            SubErr = "写真情報を入力してください。"
            Dim ButuName() As String = {SubErr, "写真情報項目", Path.GetFileName(ErrTMP(lstErrList.Items.Count))}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        Else
            PH_TMP = ""
            ' FreeFile returns a file number that is not in use. The Finally below closes it on
            ' every path out of the Try, including exceptions.
            p_short = FreeFile()
            FileOpen(p_short, FName, OpenMode.Input)
            Try
            ' The first eight lines of a record are skipped without being checked.
            LN = LineInput(p_short)
            LN = LineInput(p_short)
            LN = LineInput(p_short)
            LN = LineInput(p_short)
            LN = LineInput(p_short)
            LN = LineInput(p_short)
            LN = LineInput(p_short)
            LN = LineInput(p_short)

            ' Reads the variable-length block that ends with the marker line 予備ここまで; the marker
            ' itself is consumed and never appended. If the marker is absent, LineInput reads past
            ' the end of the file and throws, and the remaining checks for this file are not
            ' reached.
            Do
                LN = LineInput(p_short)
                If LN = "予備ここまで" Then Exit Do
                PH_TMP = PH_TMP & LN & vbCrLf
            Loop While LN <> "予備ここまで"
            ' Drops the trailing CR LF (two characters) from the joined block; for example a CRLF
            ' b CRLF becomes a CRLF b. The emptiness guard matters because Strings.Left throws
            ' when given a negative length.
            If PH_TMP <> "" Then PH_TMP = Strings.Left(PH_TMP, Len(PH_TMP) - 2)
            PH_TMP = ""
            ' The line straight after the 予備ここまで marker is the photo title, and an empty line is
            ' reported as a missing title.
            LN = LineInput(p_short) 'PhotoName TitName Renban Sinario "写真情報項目"
            If LN = "" Then
                ReDim Preserve ErrTMP(lstErrList.Items.Count)
                ErrTMP(lstErrList.Items.Count) = FNTmp
                SubErr = "写真タイトルを入力してください。"
                Dim ButuName() As String = {SubErr, "写真情報項目", Path.GetFileName(FNTmp)}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
            ' Two fixed lines are passed over before the next marker-ended block begins.
            LN = LineInput(p_short) 'CamType CamName SatsName FirTime Weather SekoRyo SekoKei Kikaku
            LN = LineInput(p_short)
            ' This block ends at 施工管理ここまで and the next one at 請負ここまで. Both are read only to move
            ' past them to the reference-drawing lines.
            Do
                LN = LineInput(p_short)
                If LN = "施工管理ここまで" Then Exit Do
                PH_TMP = PH_TMP & LN & vbCrLf
            Loop While LN <> "施工管理ここまで"
            If PH_TMP <> "" Then PH_TMP = Strings.Left(PH_TMP, Len(PH_TMP) - 2)
            LN = PH_TMP
            PH_TMP = ""
            Do
                LN = LineInput(p_short)
                If LN = "請負ここまで" Then Exit Do
                PH_TMP = PH_TMP & LN & vbCrLf
            Loop While LN <> "請負ここまで"
            If PH_TMP <> "" Then PH_TMP = Strings.Left(PH_TMP, Len(PH_TMP) - 2)
            LN = PH_TMP
            PH_TMP = ""

            ' Of these three lines, only the third is tested. If it is non-empty, reference
            ' drawing 1 is treated as present and its title becomes required.
            LN = LineInput(p_short) : LN = LineInput(p_short) : LN = LineInput(p_short)
            If LN <> "" Then
                'OTROTit ex: OtroRyo OtroKei JyouDai SetsumeiTit "参考図タイトル"
                LN = LineInput(p_short) : LN = LineInput(p_short)
                ' The second of the two lines just read is drawing 1's title, and an empty title
                ' is reported. The else branch reads the same two lines, so the read position is
                ' the same whichever branch runs.
                If LN = "" Then
                    ReDim Preserve ErrTMP(lstErrList.Items.Count)
                    ErrTMP(lstErrList.Items.Count) = FNTmp
                    SubErr = "参考図1のタイトルを入力してください。"
                    Dim ButuName() As String = {SubErr, "写真情報項目", Path.GetFileName(FNTmp)}
                    lstErrList.Items.Add(New ListViewItem(ButuName))
                End If
            Else
                'OtroRyo OtroKei JyouDai
                LN = LineInput(p_short) : LN = LineInput(p_short)
                ' SetsumeiTit ex: SetsumeiTit "参考図タイトル"
            End If
            ' This block ends at 施工予備1ここまで. Drawings 2 and 3 then follow the same pattern: one
            ' presence line, two lines with the title second, and their own end marker.
            Do
                LN = LineInput(p_short)
                If LN = "施工予備1ここまで" Then Exit Do
                PH_TMP = PH_TMP & LN & vbCrLf
            Loop While LN <> "施工予備1ここまで"
            If PH_TMP <> "" Then PH_TMP = Strings.Left(PH_TMP, Len(PH_TMP) - 2)
            LN = PH_TMP
            PH_TMP = ""

            ' Presence line for reference drawing 2: a non-empty value means the drawing exists
            ' and its title must be filled in.
            LN = LineInput(p_short)
            If LN <> "" Then
                LN = LineInput(p_short) : LN = LineInput(p_short)
                If LN = "" Then
                    ReDim Preserve ErrTMP(lstErrList.Items.Count)
                    ErrTMP(lstErrList.Items.Count) = FNTmp
                    SubErr = "参考図2のタイトルを入力してください。"
                    Dim ButuName() As String = {SubErr, "写真情報項目", Path.GetFileName(FNTmp)}
                    lstErrList.Items.Add(New ListViewItem(ButuName))
                End If
            Else
                LN = LineInput(p_short) : LN = LineInput(p_short)
            End If
            Do
                LN = LineInput(p_short)
                If LN = "施工予備2ここまで" Then Exit Do
                PH_TMP = PH_TMP & LN & vbCrLf
            Loop While LN <> "施工予備2ここまで"
            If PH_TMP <> "" Then PH_TMP = Strings.Left(PH_TMP, Len(PH_TMP) - 2)
            LN = PH_TMP
            PH_TMP = ""

            ' Presence line for reference drawing 3, with the same rule as drawings 1 and 2.
            LN = LineInput(p_short)
            If LN <> "" Then
                LN = LineInput(p_short) : LN = LineInput(p_short)
                If LN = "" Then
                    ReDim Preserve ErrTMP(lstErrList.Items.Count)
                    ErrTMP(lstErrList.Items.Count) = FNTmp
                    SubErr = "参考図3のタイトルを入力してください。"
                    Dim ButuName() As String = {SubErr, "写真情報項目", Path.GetFileName(FNTmp)}
                    lstErrList.Items.Add(New ListViewItem(ButuName))
                End If
            Else
                LN = LineInput(p_short) : LN = LineInput(p_short)
            End If
            ' Last block read; nothing after the 施工予備3ここまで marker is examined.
            Do
                LN = LineInput(p_short)
                If LN = "施工予備3ここまで" Then Exit Do
                PH_TMP = PH_TMP & LN & vbCrLf
            Loop While LN <> "施工予備3ここまで"
            If PH_TMP <> "" Then PH_TMP = Strings.Left(PH_TMP, Len(PH_TMP) - 2)
            LN = PH_TMP
            PH_TMP = ""
            Finally
                ' Releases the file number whether the reads finished or threw, so a malformed
                ' record does not leave the file open.
                FileClose(p_short)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Construction checks. For each required item, it compares one of FrmMain's construction
    ''' controls or lists against an empty string or a zero count and adds one row when the item is
    ''' missing. Which items are required depends on DN_G: some are demanded only for certain
    ''' values, and others are skipped for certain values. Column 0 is the message shown, column 1 a
    ''' section label, and column 2 the key that ErrJump's Select Case matches.
    ''' </summary>
    Private Sub KoujiCheck()
        Dim ButuName() As String

        '工事情報のチェック
        If FrmMain.txtHaNo.Text = "" Then
            ButuName = New String() {"発注年度を入力してください。", "工事件名等", "発注年度"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtKoujiNo.Text = "" Then
            ButuName = New String() {"工事番号を入力してください。", "工事件名等", "工事番号"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtKoujiName.Text = "" Then
            ButuName = New String() {"工事名称を入力してください。", "工事件名等", "工事名称"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        ' An empty version number is reported only when DN_G is not one of the listed values. For
        ' the listed values an empty field is accepted.
        If FrmMain.cmbVerNo.Text = "" Then
            If DN_G = "工事完成22.9" Or DN_G = "工事完成22.9電" Or DN_G = "工事完成24.12機" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" Or DN_G = "工事完成R2.3" Or DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" Or DN_G = "工事完成R4.3機" Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then
            Else
                ButuName = New String() {"工事実績システムバージョン番号を入力してください。", "工事件名等", "工事実績システムバージョン番号"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
        End If
        ' And binds tighter than Or, so this means: the amount is empty and DN_G is one of the
        ' five 機 values. For example, an empty amount with 工事完成28.3機 adds the row, but with
        ' 工事完成28.3 it does not.
        If FrmMain.txt_SekouYEN.Text = "" And DN_G = "工事完成24.12機" Or FrmMain.txt_SekouYEN.Text = "" And DN_G = "工事完成28.3機" Or FrmMain.txt_SekouYEN.Text = "" And DN_G = "工事完成31.3機" Or FrmMain.txt_SekouYEN.Text = "" And DN_G = "工事完成R4.3機" Or FrmMain.txt_SekouYEN.Text = "" And DN_G = "工事完成R5.3機" Then
            ButuName = New String() {"施工金額を入力してください。", "工事件名等", "施工金額"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        ' This check is skipped entirely for 工事完成16.6電. For 工事完成18.3機, an empty txtKouTNo is
        ' reported under the 施工金額 key, and ErrJump's 施工金額 case sends that value back to txtKouTNo.
        If FrmMain.txtKouTNo.Text = "" And DN_G <> "工事完成16.6電" Then
            If DN_G = "工事完成18.3機" Then
                ButuName = New String() {"施工金額を入力してください。", "工事件名等", "施工金額"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            Else
                ButuName = New String() {"工事実績システム登録番号を入力してください。", "工事件名等", "工事実績システム登録番号"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
        End If
        If FrmMain.cmbBunya.Text = "" Then
            ButuName = New String() {"工事分野を入力してください。", "工事件名等", "工事分野"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.cmbGyosyu.Text = "" Then
            ButuName = New String() {"工事業種を入力してください。", "工事件名等", "工事業種"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        ' An empty list gives a single row whose key has no row number. ErrJump handles that key
        ' by opening the dialog to add a new row.
        If FrmMain.lstKousyu.Items.Count = 0 Then
            ButuName = New String() {"工種-工法型式を入力してください。", "工事件名等", "工種-工法型式"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        ' Every lstKousyu row needs both columns filled. The key carries the 1-based row number;
        ' for example the third row gives 工種 (行:3), which ErrJump parses back to index 2.
        If FrmMain.lstKousyu.Items.Count <> 0 Then
            For i As Short = 0 To FrmMain.lstKousyu.Items.Count - 1
                If FrmMain.lstKousyu.Items(i).SubItems(0).Text = "" Then
                    ButuName = New String() {"工種を入力してください。", "工事件名等", "工種 (行:" & i + 1 & ")"}
                    lstErrList.Items.Add(New ListViewItem(ButuName))
                End If
                If FrmMain.lstKousyu.Items(i).SubItems(1).Text = "" Then
                    ButuName = New String() {"工法型式を入力してください。", "工事件名等", "工法型式 (行:" & i + 1 & ")"}
                    lstErrList.Items.Add(New ListViewItem(ButuName))
                End If
            Next
        End If
        If FrmMain.txtKounai.Text = "" Then
            ButuName = New String() {"工事内容を入力してください。", "工事件名等", "工事内容"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        ' Address rows are checked the same way as lstKousyu: an empty list gives one row, and
        ' each incomplete row gives a key such as 住所コード (行:n).
        If FrmMain.lstAdr.Items.Count = 0 Then
            ButuName = New String() {"住所情報を入力してください。", "場所情報", "住所情報"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.lstAdr.Items.Count <> 0 Then
            For i As Short = 0 To FrmMain.lstAdr.Items.Count - 1
                If FrmMain.lstAdr.Items(i).SubItems(0).Text = "" Then
                    ButuName = New String() {"住所コードを入力してください。", "場所情報", "住所コード (行:" & i + 1 & ")"}
                    lstErrList.Items.Add(New ListViewItem(ButuName))
                End If
                If FrmMain.lstAdr.Items(i).SubItems(1).Text = "" Then
                    ButuName = New String() {"詳細住所を入力してください。", "場所情報", "詳細住所 (行:" & i + 1 & ")"}
                    lstErrList.Items.Add(New ListViewItem(ButuName))
                End If
            Next
        End If

        ' Boundary coordinates are required except for the listed 機 values. A side is reported
        ' when any one of its degree, minute or second boxes is empty.
        If DN_G <> "工事完成24.12機" And DN_G <> "工事完成18.3機" And DN_G <> "工事完成28.3機" And DN_G <> "工事完成31.3機" And DN_G <> "工事完成R4.3機" And DN_G <> "工事完成R5.3機" Then
            If FrmMain.txtW_do.Text = "" Or FrmMain.txtW_Min.Text = "" Or FrmMain.txtW_Sec.Text = "" Then
                ButuName = New String() {"西側境界座標経度を入力してください。", "場所情報", "西側境界座標経度"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
            If FrmMain.txtE_Do.Text = "" Or FrmMain.txtE_Min.Text = "" Or FrmMain.txtE_Sec.Text = "" Then
                ButuName = New String() {"東側境界座標経度を入力してください。", "場所情報", "東側境界座標経度"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
            If FrmMain.txtN_Do.Text = "" Or FrmMain.txtN_Min.Text = "" Or FrmMain.txtN_Sec.Text = "" Then
                ButuName = New String() {"北側境界座標経度を入力してください。", "場所情報", "北側境界座標経度"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
            If FrmMain.txtS_Do.Text = "" Or FrmMain.txtS_Min.Text = "" Or FrmMain.txtS_Sec.Text = "" Then
                ButuName = New String() {"南側境界座標経度を入力してください。", "場所情報", "南側境界座標経度"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
        End If

        ' Facility and department checks apply only to the R4.3 and R5.3 values. Facility m is
        ' read from ShisetsuCode, ShisetsuName, ShisetsuSoku, KeiNo, Z_X and Z_Y at index m, once
        ' for each entry in cmbShisetsuNo, and 0 or an empty string counts as missing.
        If DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" Or DN_G = "工事完成R4.3機" Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then
            If FrmMain.cmbShisetsuNo.Items.Count = 0 Then
                ButuName = New String() {"施設情報を入力してください。", "施設情報", "施設情報"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
            If FrmMain.cmbShisetsuNo.Items.Count > 0 Then
                Dim m As Int16 = 0
                For m = 0 To FrmMain.cmbShisetsuNo.Items.Count - 1
                    ' Rows do not record which facility is incomplete, so two facilities missing a
                    ' code produce two identical rows. ErrJump then selects the first facility
                    ' whose value is still missing.
                    If ShisetsuCode(m) = 0 Then
                        ButuName = New String() {"施設コードを入力してください。", "施設情報", "施設コード"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                    If ShisetsuName(m) = "" Then
                        ButuName = New String() {"施設名称を入力してください。", "施設情報", "施設名称"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                    If ShisetsuSoku(m) = 0 Then
                        ButuName = New String() {"施設情報-測地系を選択してください。", "施設情報", "測地系"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                    If KeiNo(m) = 0 Then
                        ButuName = New String() {"施設代表点-平面直角座標を入力してください。", "施設情報", "平面直角座標"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                    If Z_X(m) = "" Then
                        ButuName = New String() {"施設代表点-平面直角座標-X座標を入力してください。", "施設情報", "平面直角X座標"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                    If Z_Y(m) = "" Then
                        ButuName = New String() {"施設代表点-平面直角座標-Y座標を入力してください。", "施設情報", "平面直角Y座標"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                Next
            End If

            If FrmMain.txtHtan.Text = "" Then
                ButuName = New String() {"工事担当課を入力してください。", "発注者情報", "工事担当課"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
        End If
        ' The orderer code and classifications are checked for every construction value, unlike
        ' the department check above.
        If FrmMain.txtHNo.Text = "" Then
            ButuName = New String() {"発注者コードを入力してください。", "発注者情報", "発注者コード"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtHDai.Text = "" Then
            ButuName = New String() {"発注者-大分類を入力してください。", "発注者情報", "発注者-大分類"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtHChu.Text = "" Then
            ButuName = New String() {"発注者-中分類を入力してください。", "発注者情報", "発注者-中分類"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        ' An empty txtUkeName is reported with 受注者 wording for the listed values and with 請負者
        ' wording for all other values. ErrJump sends both keys to txtUkeName.
        If FrmMain.txtUkeName.Text = "" Then
            If DN_G = "工事完成22.9" Or DN_G = "工事完成22.9電" Or DN_G = "工事完成24.12機" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成28.3電" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" Or DN_G = "工事完成R2.3" Or DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" Or DN_G = "工事完成R4.3機" Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then
                ButuName = New String() {"受注者名を入力してください。", "受注者情報", "受注者名"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            Else
                ButuName = New String() {"請負者名を入力してください。", "請負者情報", "請負者名"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Design-work checks, used for values of DN_G that do not start with 工. They follow the same
    ''' row format as KoujiCheck but read the design-work controls, whose names end in 1, and the
    ''' lists lstAdr1, lstGCode and lstGKey.
    ''' </summary>
    Private Sub GyoumuCheck()
        Dim ButuName() As String

        ' This status text replaces the wait text set by the caller, and the caller clears
        ' txtCheck after ReLoad returns.
        txtCheck.Text = "業務管理項目のチェックをしています..."
        '業務情報のチェック
        'GyomuInfo
        If FrmMain.cmbVerNo1.Text = "" Then
            ButuName = New String() {"業務実績システムバージョン番号を入力してください。", "業務件名等", "業務実績システムバージョン番号"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtKouGNo.Text = "" Then
            ButuName = New String() {"業務実績システム登録番号を入力してください。", "業務件名等", "業務実績システム登録番号"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtSCode.Text = "" Then
            ButuName = New String() {"設計コードを入力してください。", "業務件名等", "設計コード"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtGName.Text = "" Then
            ButuName = New String() {"業務名称を入力してください。", "業務件名等", "業務名称"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.lstAdr1.Items.Count = 0 Then
            ButuName = New String() {"住所情報を入力してください。", "場所情報", "住所情報"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        ' Rows of lstAdr1 produce the same 住所コード (行:n) and 詳細住所 (行:n) keys as KoujiCheck, so
        ' ErrJump handles both kinds of data through one shared address block.
        If FrmMain.lstAdr1.Items.Count <> 0 Then
            For i As Short = 0 To FrmMain.lstAdr1.Items.Count - 1
                If FrmMain.lstAdr1.Items(i).SubItems(0).Text = "" Then
                    ButuName = New String() {"住所コードを入力してください。", "場所情報", "住所コード (行:" & i + 1 & ")"}
                    lstErrList.Items.Add(New ListViewItem(ButuName))
                End If
                If FrmMain.lstAdr1.Items(i).SubItems(1).Text = "" Then
                    ButuName = New String() {"詳細住所を入力してください。", "場所情報", "詳細住所 (行:" & i + 1 & ")"}
                    lstErrList.Items.Add(New ListViewItem(ButuName))
                End If
            Next
        End If

        ' Boundary coordinates are not required for the listed 土木設計 機 values; for all other
        ' values, any empty part of a side is reported.
        If DN_G <> "土木設計24.12機" And DN_G <> "土木設計18.3機" And DN_G <> "土木設計28.3機" And DN_G <> "土木設計31.3機" And DN_G <> "土木設計R5.3機" Then
            If FrmMain.txtW_Do1.Text = "" Or FrmMain.txtW_Min1.Text = "" Or FrmMain.txtW_Sec1.Text = "" Then
                ButuName = New String() {"西側境界座標経度を入力してください。", "場所情報", "西側境界座標経度"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
            If FrmMain.txtE_Do1.Text = "" Or FrmMain.txtE_Min1.Text = "" Or FrmMain.txtE_Sec1.Text = "" Then
                ButuName = New String() {"東側境界座標経度を入力してください。", "場所情報", "東側境界座標経度"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
            If FrmMain.txtN_Do1.Text = "" Or FrmMain.txtN_Min1.Text = "" Or FrmMain.txtN_Sec1.Text = "" Then
                ButuName = New String() {"北側境界座標経度を入力してください。", "場所情報", "北側境界座標経度"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
            If FrmMain.txtS_Do1.Text = "" Or FrmMain.txtS_Min1.Text = "" Or FrmMain.txtS_Sec1.Text = "" Then
                ButuName = New String() {"南側境界座標経度を入力してください。", "場所情報", "南側境界座標経度"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
        End If

        ' Facility checks apply to four design values. They index the same facility arrays as
        ' KoujiCheck but count entries in cmbShisetsuNo1.
        If DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
            If FrmMain.cmbShisetsuNo1.Items.Count = 0 Then
                ButuName = New String() {"施設情報を入力してください。", "施設情報", "施設情報"}
                lstErrList.Items.Add(New ListViewItem(ButuName))
            End If
            If FrmMain.cmbShisetsuNo1.Items.Count > 0 Then
                Dim m As Int16 = 0
                For m = 0 To FrmMain.cmbShisetsuNo1.Items.Count - 1
                    If ShisetsuCode(m) = 0 Then
                        ButuName = New String() {"施設コードを入力してください。", "施設情報", "施設コード"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If

                    If ShisetsuName(m) = "" Then
                        ButuName = New String() {"施設名称を入力してください。", "施設情報", "施設名称"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                    If ShisetsuSoku(m) = 0 Then
                        ButuName = New String() {"施設情報-測地系を選択してください。", "施設情報", "測地系"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                    If KeiNo(m) = 0 Then
                        ButuName = New String() {"施設代表点-平面直角座標を入力してください。", "施設情報", "平面直角座標"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                    If Z_X(m) = "" Then
                        ButuName = New String() {"施設代表点-平面直角座標-X座標を入力してください。", "施設情報", "平面直角X座標"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If
                    If Z_Y(m) = "" Then
                        ButuName = New String() {"施設代表点-平面直角座標-Y座標を入力してください。", "施設情報", "平面直角Y座標"}
                        lstErrList.Items.Add(New ListViewItem(ButuName))
                    End If

                Next
            End If

        End If
        If FrmMain.txtHKiC.Text = "" Then
            ButuName = New String() {"機関コードを入力してください。", "発注者情報", "機関コード"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtHKiN.Text = "" Then
            ButuName = New String() {"機関事務所名を入力してください。", "発注者情報", "機関事務所名"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtTanto.Text = "" Then
            ButuName = New String() {"業務担当課を入力してください。", "発注者情報", "業務担当課"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtJuC.Text = "" Then
            ButuName = New String() {"受注者コードを入力してください。", "受注者情報", "受注者コード"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If
        If FrmMain.txtJuN.Text = "" Then
            ButuName = New String() {"受注者名を入力してください。", "受注者情報", "受注者名"}
            lstErrList.Items.Add(New ListViewItem(ButuName))
        End If

        If FrmMain.cmbGNai.Text = "" Then

            ButuName = New String() {"主な業務の内容を入力してください。", "業務情報", "主な業務の内容"}

            lstErrList.Items.Add(New ListViewItem(ButuName))

        End If

        ' For the code and keyword lists only presence is checked; the entries themselves are not
        ' inspected.
        If FrmMain.lstGCode.Items.Count = 0 Then

            ButuName = New String() {"業務分野コードを入力してください。", "業務情報", "業務分野コード"}

            lstErrList.Items.Add(New ListViewItem(ButuName))

        End If

        If FrmMain.lstGKey.Items.Count = 0 Then

            ButuName = New String() {"業務キーワードを入力してください。", "業務情報", "業務キーワード"}

            lstErrList.Items.Add(New ListViewItem(ButuName))

        End If


        If FrmMain.txtGaiyo.Text = "" Then

            ButuName = New String() {"業務概要を入力してください。", "業務情報", "業務概要"}

            lstErrList.Items.Add(New ListViewItem(ButuName))

        End If

    End Sub

    Private Sub lstErrList_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstErrList.MouseDoubleClick
        Call ErrJump()
    End Sub

    ''' <summary>
    ''' The button and a double-click both lead to ErrJump. The button is enabled only while a row
    ''' is selected.
    ''' </summary>
    Private Sub btnErr_Click(sender As Object, e As EventArgs) Handles btnErr.Click
        Call ErrJump()
    End Sub
    ''' <summary>
    ''' Sends the user to where the selected problem can be fixed, then closes this form. Column 2's
    ''' key picks the FrmMain tab page and control to focus, or opens an input dialog. Photo
    ''' problems are recognised by the column 0 message and open FrmPhotoEdit on the path stored in
    ''' ErrTMP. Needs at least one selected row, because SelectedItems(0) is read without a check.
    ''' </summary>
    Private Sub ErrJump()
        Dim SelectTxt, SelectTxt1, SelectTxt2 As String
        SelectTxt = lstErrList.SelectedItems(0).SubItems(0).Text
        SelectTxt1 = lstErrList.SelectedItems(0).SubItems(1).Text
        SelectTxt2 = lstErrList.SelectedItems(0).SubItems(2).Text

        ' Construction keys. Each case selects TabMain page 2, then the page of tabKoukan20_5 that
        ' the code uses for that field: page 0 for case fields, page 1 for coordinates, the
        ' second-to-last page for facilities and the last page for orderer and contractor fields.
        If Strings.Left(DN_G, 1) = "工" Then
            Select Case SelectTxt2
                Case "発注年度"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0
                    FrmMain.txtHaNo.Focus()

                Case "工事番号"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0
                    FrmMain.txtKoujiNo.Focus()

                Case "工事名称"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0
                    FrmMain.txtKoujiName.Focus()

                Case "工事実績システムバージョン番号"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0
                    FrmMain.cmbVerNo.Focus()


                Case "工事実績システム登録番号"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0
                    FrmMain.txtKouTNo.Focus()
                ' This key covers two sources. For 工事完成18.3機, KoujiCheck files a missing txtKouTNo
                ' under it, so focus returns to txtKouTNo; otherwise it goes to txt_SekouYEN.
                Case "施工金額"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0
                    If DN_G = "工事完成18.3機" Then
                        FrmMain.txtKouTNo.Focus()
                    Else
                        FrmMain.txt_SekouYEN.Focus()
                    End If

                Case "工事分野"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0
                    FrmMain.cmbBunya.Focus()

                Case "工事業種"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0
                    FrmMain.cmbGyosyu.Focus()

                Case "工種-工法型式"
                    ' Opens FrmKanriKou modally. On return, a non-empty KanriTMP(0) or KanriTMP(1)
                    ' is treated as new input: it is narrowed to half-width and added as a new
                    ' lstKousyu row. KanriTMP is then cleared so the next dialog starts empty.
                    Me.TopLevel = False

                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0

                    Dim F As New FrmKanriKou
                    F.ShowDialog()

                    If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Then
                        KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
                        KanriTMP(1) = WideAlphaNumToNarrow(KanriTMP(1))
                        Dim ButuName() As String = {KanriTMP(0), KanriTMP(1)}
                        FrmMain.lstKousyu.Items.Add(New ListViewItem(ButuName))
                        KanriTMP(0) = ""
                        KanriTMP(1) = ""
                        FrmMain.btnKouDel.Enabled = True
                        changeTagC()
                    End If

                Case "住所情報"
                    Me.TopLevel = False

                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0

                    ' A new address is added to both lstAdr and lstAdr1 so the two lists keep
                    ' matching rows. The row-edit block below depends on this when it writes to
                    ' both lists at one index.
                    Dim F As New FrmKanriAdr
                    F.ShowDialog()

                    If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Then
                        KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
                        KanriTMP(1) = WideAlphaNumToNarrow(KanriTMP(1))
                        Dim ButuName() As String = {KanriTMP(0), KanriTMP(1)}
                        FrmMain.lstAdr.Items.Add(New ListViewItem(ButuName))
                        FrmMain.lstAdr1.Items.Add(New ListViewItem(ButuName))
                        KanriTMP(0) = ""
                        KanriTMP(1) = ""
                        FrmMain.btnADDDel.Enabled = True
                        FrmMain.btnADDDel1.Enabled = True
                        changeTagC()
                    End If

                Case "工事内容"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 0
                    FrmMain.txtKounai.Focus()

                Case "西側境界座標経度"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 1
                    FrmMain.txtW_do.Focus()

                Case "東側境界座標経度"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 1
                    FrmMain.txtE_Do.Focus()

                Case "北側境界座標経度"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 1
                    FrmMain.txtN_Do.Focus()

                Case "南側境界座標経度"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = 1
                    FrmMain.txtS_Do.Focus()

                Case "施設情報"
                    FrmMain.TabMain.SelectedIndex = 2
                    ' The facility page is located by its position from the end (second-to-last)
                    ' rather than by a fixed index.
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 2
                    FrmMain.btnShisetsuADD.Focus()

                Case "施設コード"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 2
                    ' The row does not name the incomplete facility, so the first facility whose
                    ' code is still 0 is selected in cmbShisetsuNo before focus moves. If none is
                    ' found, the current selection is left as it is.
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo.Items.Count - 1
                        If ShisetsuCode(IHaN) = 0 Then
                            FrmMain.cmbShisetsuNo.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.cmbShisetsuNo.Focus()
                Case "施設名称"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo.Items.Count - 1
                        If ShisetsuName(IHaN) = "" Then
                            FrmMain.cmbShisetsuNo.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.txtShisetsuName.Focus()
                Case "測地系"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo.Items.Count - 1
                        If ShisetsuSoku(IHaN) = 0 Then
                            FrmMain.cmbShisetsuNo.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.cmbShisetsuSoku.Focus()
                Case "平面直角座標"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo.Items.Count - 1
                        If ShisetsuSoku(IHaN) = 0 Then
                            FrmMain.cmbShisetsuNo.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.cmbShisetsuSoku.Focus()
                Case "平面直角X座標"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo.Items.Count - 1
                        If Z_X(IHaN) = "" Then
                            FrmMain.cmbShisetsuNo.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.txtZ_X.Focus()
                Case "平面直角Y座標"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo.Items.Count - 1
                        If Z_Y(IHaN) = "" Then
                            FrmMain.cmbShisetsuNo.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.txtZ_Y.Focus()

                ' Orderer and contractor fields are on the last page of tabKoukan20_5.
                Case "発注者コード"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 1
                    FrmMain.txtHNo.Focus()

                Case "発注者-大分類"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 1
                    FrmMain.txtHDai.Focus()

                Case "発注者-中分類"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 1
                    FrmMain.txtHChu.Focus()

                Case "発注者-小分類"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 1
                    FrmMain.txtHSho.Focus()

                Case "工事担当課"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 1
                    FrmMain.txtHtan.Focus()
                Case "請負者名"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 1
                    FrmMain.txtUkeName.Focus()
                Case "受注者名"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabKoukan20_5.SelectedIndex = FrmMain.tabKoukan20_5.TabPages.Count - 1
                    FrmMain.txtUkeName.Focus()
            End Select

            ' Row-specific keys are parsed back to a list index. For 工種 (行:3), Mid from character
            ' 7 gives 3), dropping the last character gives 3, and subtracting 1 gives index 2.
            ' For 工法型式 (行:3), the same digits start at character 9. Numbers of more than one digit
            ' work the same way, since only the closing bracket is removed.
            If Strings.Left(SelectTxt2, 5) = "工種 (行" Or Strings.Left(SelectTxt2, 5) = "工法型式 " Then
                Me.TopLevel = False

                If Strings.Left(SelectTxt2, 5) = "工種 (行" Then
                    SelectTxt2 = Mid(SelectTxt2, 7)
                Else
                    SelectTxt2 = Mid(SelectTxt2, 9)
                End If
                Dim GyoumuNo As Short
                GyoumuNo = Integer.Parse(Strings.Left(SelectTxt2, SelectTxt2.Length - 1))
                GyoumuNo = GyoumuNo - 1
                ' The row's current values are passed to FrmKanriKou through KanriTMP. The row is
                ' overwritten only if the dialog leaves a non-empty value.
                KanriTMP(0) = FrmMain.lstKousyu.Items(GyoumuNo).SubItems(0).Text
                KanriTMP(1) = FrmMain.lstKousyu.Items(GyoumuNo).SubItems(1).Text

                Dim F As New FrmKanriKou
                F.ShowDialog()

                If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Then
                    KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
                    KanriTMP(1) = WideAlphaNumToNarrow(KanriTMP(1))
                    FrmMain.lstKousyu.Items(GyoumuNo).SubItems(0).Text = KanriTMP(0)
                    FrmMain.lstKousyu.Items(GyoumuNo).SubItems(1).Text = KanriTMP(1)
                    KanriTMP(0) = ""
                    KanriTMP(1) = ""
                    changeTagC()
                End If
            End If

        End If

            ' This block lies outside the construction branch, so it handles address row keys for
            ' both kinds of data. For 住所コード (行:2), Mid from character 10 gives 2); for 詳細住所 (行:2),
            ' Mid from character 9 gives the same. Both lead to index 1.
            If Strings.Left(SelectTxt2, 6) = "住所コード " Or Strings.Left(SelectTxt2, 6) = "詳細住所 (" Then
                Me.TopLevel = False

                If Strings.Left(SelectTxt2, 6) = "住所コード " Then
                    SelectTxt2 = Mid(SelectTxt2, 10)
                Else
                    SelectTxt2 = Mid(SelectTxt2, 9)
                End If
                Dim GyoumuNo As Short
                Dim DoxNum As Short
                GyoumuNo = Integer.Parse(Strings.Left(SelectTxt2, SelectTxt2.Length - 1))
                GyoumuNo = GyoumuNo - 1
                ' The caption of FrmMain.MainTab3 decides which list the current values come from.
                ' The result, however, is written to both lstAdr and lstAdr1 at the same index, so
                ' both lists must contain that row.
                If FrmMain.MainTab3.Text = "工事管理項目" Then
                    DoxNum = FrmMain.lstAdr.Items(GyoumuNo).Index
                    KanriTMP(0) = FrmMain.lstAdr.Items(GyoumuNo).SubItems(0).Text
                    KanriTMP(1) = FrmMain.lstAdr.Items(GyoumuNo).SubItems(1).Text
                Else
                    DoxNum = FrmMain.lstAdr1.Items(GyoumuNo).Index
                    KanriTMP(0) = FrmMain.lstAdr1.Items(GyoumuNo).SubItems(0).Text
                    KanriTMP(1) = FrmMain.lstAdr1.Items(GyoumuNo).SubItems(1).Text
                End If
                Dim F As New FrmKanriAdr
                F.ShowDialog()

                If KanriTMP(0) <> "" Or KanriTMP(1) <> "" Then
                    KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
                    KanriTMP(1) = WideAlphaNumToNarrow(KanriTMP(1))
                    FrmMain.lstAdr.Items(DoxNum).SubItems(0).Text = KanriTMP(0)
                    FrmMain.lstAdr.Items(DoxNum).SubItems(1).Text = KanriTMP(1)
                    FrmMain.lstAdr1.Items(DoxNum).SubItems(0).Text = KanriTMP(0)
                    FrmMain.lstAdr1.Items(DoxNum).SubItems(1).Text = KanriTMP(1)
                    KanriTMP(0) = ""
                    KanriTMP(1) = ""
                    changeTagC()
                End If
            End If

        ' Design-work keys use tabDoboku20_5 in the same way the construction keys use
        ' tabKoukan20_5: page 0 for case fields, page 1 for coordinates, the second-to-last page
        ' for facilities and the last page for the rest.
        If Strings.Left(DN_G, 1) <> "工" Then


            Select Case SelectTxt2
                Case "業務実績システムバージョン番号"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = 0
                    FrmMain.cmbVerNo1.Focus()

                Case "業務実績システム登録番号"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = 0
                    FrmMain.txtKouGNo.Focus()

                Case "設計コード"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = 0
                    FrmMain.txtSCode.Focus()

                Case "業務名称"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = 0
                    FrmMain.txtGName.Focus()

                Case "住所情報"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = 0
                    FrmMain.btnAdrADD1.Focus()

                Case "西側境界座標経度"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = 1
                    FrmMain.txtW_Do1.Focus()

                Case "東側境界座標経度"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = 1
                    FrmMain.txtE_Do1.Focus()

                Case "北側境界座標経度"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = 1
                    FrmMain.txtN_Do1.Focus()

                Case "南側境界座標経度"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = 1
                    FrmMain.txtS_Do1.Focus()

                Case "施設情報"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 2
                    FrmMain.btnShisetsuADD1.Focus()

                ' As in the construction branch, the first facility in cmbShisetsuNo1 whose code
                ' is still 0 is selected before focus moves.
                Case "施設コード"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo1.Items.Count - 1
                        If ShisetsuCode(IHaN) = 0 Then
                            FrmMain.cmbShisetsuNo1.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.cmbShisetsuNo1.Focus()
                Case "施設名称"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo1.Items.Count - 1
                        If ShisetsuName(IHaN) = "" Then
                            FrmMain.cmbShisetsuNo1.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.txtShisetsuName1.Focus()
                Case "測地系"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo1.Items.Count - 1
                        If ShisetsuSoku(IHaN) = 0 Then
                            FrmMain.cmbShisetsuNo1.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.cmbShisetsuSoku1.Focus()
                Case "平面直角座標"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo1.Items.Count - 1
                        If ShisetsuSoku(IHaN) = 0 Then
                            FrmMain.cmbShisetsuNo1.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.cmbShisetsuSoku1.Focus()
                Case "平面直角X座標"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo1.Items.Count - 1
                        If Z_X(IHaN) = "" Then
                            FrmMain.cmbShisetsuNo1.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.txtZ_X1.Focus()
                Case "平面直角Y座標"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 2
                    Dim IHaN As Int16 = 0
                    For IHaN = 0 To FrmMain.cmbShisetsuNo1.Items.Count - 1
                        If Z_Y(IHaN) = "" Then
                            FrmMain.cmbShisetsuNo1.SelectedIndex = IHaN
                            Exit For
                        End If
                    Next
                    FrmMain.txtZ_Y1.Focus()

                Case "機関コード"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 1
                    FrmMain.txtHKiC.Focus()

                Case "機関事務所名"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 1
                    FrmMain.txtHKiN.Focus()

                Case "業務担当課"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 1
                    FrmMain.txtTanto.Focus()
                Case "受注者コード"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 1
                    FrmMain.txtJuC.Focus()

                Case "受注者名"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 1
                    FrmMain.txtJuN.Focus()

                Case "主な業務の内容"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 1
                    FrmMain.cmbGNai.Focus()

                Case "業務分野コード"
                    Me.TopLevel = False
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 1

                    ' FrmKanriGC returns one value in KanriTMP(0). A non-empty value is narrowed
                    ' and appended to lstGCode, and KanriTMP(0) is cleared for the next dialog.
                    Dim F As New FrmKanriGC
                    F.ShowDialog()

                    If KanriTMP(0) <> "" Then
                        KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
                        FrmMain.lstGCode.Items.Add(KanriTMP(0))
                        KanriTMP(0) = ""
                        FrmMain.btnGCDel.Enabled = True
                        changeTagC()
                    End If

                Case "業務キーワード"
                    Me.TopLevel = False
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 1

                    ' Same exchange as the code dialog, but the result is appended to lstGKey and
                    ' lstGKDel is enabled.
                    Dim F As New FrmKanriGK
                    F.ShowDialog()

                    If KanriTMP(0) <> "" Then
                        KanriTMP(0) = WideAlphaNumToNarrow(KanriTMP(0))
                        FrmMain.lstGKey.Items.Add(KanriTMP(0))
                        KanriTMP(0) = ""
                        FrmMain.lstGKDel.Enabled = True
                        changeTagC()
                    End If

                Case "業務概要"
                    FrmMain.TabMain.SelectedIndex = 2
                    FrmMain.tabDoboku20_5.SelectedIndex = FrmMain.tabDoboku20_5.TabPages.Count - 1
                    FrmMain.txtGaiyo.Focus()

            End Select

        End If
        Me.TopLevel = False

        ' Photo problems are matched by their message text. The no-photo row only closes the form.
        ' For the others, the path stored in ErrTMP at the selected row's index goes into
        ' PreviewPath, and title problems also set ErrMess to P_Tit, D1, D2 or D3 before
        ' FrmPhotoEdit opens.
        If SelectTxt = "出力する写真がありません。" Then
            Me.Close()
        ElseIf SelectTxt = "写真情報を入力してください。" Then
            PreviewPath = ErrTMP(lstErrList.SelectedItems(0).Index)

            Dim F As New FrmPhotoEdit
            F.ShowDialog()
        ElseIf SelectTxt = "写真タイトルを入力してください。" Then
            PreviewPath = ErrTMP(lstErrList.SelectedItems(0).Index)
            ErrMess = "P_Tit"

            Dim F As New FrmPhotoEdit
            F.ShowDialog()
        ElseIf SelectTxt = "参考図1のタイトルを入力してください。" Then
            PreviewPath = ErrTMP(lstErrList.SelectedItems(0).Index)
            ErrMess = "D1"

            Dim F As New FrmPhotoEdit
            F.ShowDialog()
        ElseIf SelectTxt = "参考図2のタイトルを入力してください。" Then
            PreviewPath = ErrTMP(lstErrList.SelectedItems(0).Index)
            ErrMess = "D2"

            Dim F As New FrmPhotoEdit
            F.ShowDialog()
        ElseIf SelectTxt = "参考図3のタイトルを入力してください。" Then
            PreviewPath = ErrTMP(lstErrList.SelectedItems(0).Index)
            ErrMess = "D3"

            Dim F As New FrmPhotoEdit
            F.ShowDialog()
        End If

        ' Every path reaches this line, so the form closes after each jump, including plain focus
        ' moves. Listing the problems again needs a new check.
        Me.Close()
    End Sub

    Private Sub btnReLoad_Click(sender As Object, e As EventArgs)
        txtCheck.Text = "しばらくお待ちください..."
        Me.Refresh()
        ReLoad()
        txtCheck.Text = ""
    End Sub

    ''' <summary>
    ''' Keeps btnErr in step with the selection, because ErrJump reads SelectedItems(0) without
    ''' checking that a row is selected.
    ''' </summary>
    Private Sub lstErrList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstErrList.SelectedIndexChanged
        If lstErrList.SelectedItems.Count = 0 Then
            btnErr.Enabled = False
        Else
            btnErr.Enabled = True
        End If

    End Sub
End Class
