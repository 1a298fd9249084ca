Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a photo-book file from PathName into form controls and the shared page arrays, reading
    ''' one line at a time with LineInput, then moves drawing, trimming and image files into working
    ''' folders under EnvPath. The file has no field tags, so its layout is the exact order of reads
    ''' below. One missing or extra line shifts every later field, and usually ends in a conversion
    ''' error.
    ''' </summary>
    Private Sub Load_wpf5DN()
        Dim GEncode, PEncode, Buf As String
        Dim RDNum As Boolean
        Dim i, j, k As Short
        Dim UriBase As String
        Dim OldPath, ImageData As Boolean

        ' Buf must start empty because the multi-line text blocks in the delivery sections append
        ' to it and only reset it after each block.
        Buf = ""

        'Ver6.0.2 電子納品情報の前に描画データと画像データをコピー
        If Directory.Exists(Path.GetDirectoryName(PathName) + "\画像データ") Then
            ' The 画像データ folder next to the book is required, and its contents replace
            ' EnvPath\XML_Data before any field is read. The old XML_Data is deleted first so
            ' files from a previously opened book do not remain. A failed delete is ignored, and
            ' the copy below then overwrites on top of whatever is left.
            If Directory.Exists(EnvPath & "\XML_Data") Then
                Try
                    Directory.Delete(EnvPath & "\XML_Data", True)
                Catch ex As Exception
                End Try
            End If
            ' Overwrite is True, so existing files of the same name in XML_Data are replaced
            ' rather than raising an error.
            My.Computer.FileSystem.CopyDirectory(Path.GetDirectoryName(PathName) + "\画像データ", EnvPath & "\XML_Data", True)
        Else
            ' Without the image folder nothing is read. The status is cleared, PathName goes back
            ' to the untitled label, the open form titled ファイルを開いています is closed if present, and
            ' Cxl is set True before returning. Cancellation is reported through that field, not
            ' through an exception.
            MsgBox("写真帳ファイルと同じフォルダ内に画像データが存在しないため読み込みを中止します。", vbCritical, "ファイルオープンエラー")
            lblStatus.Text = ""

            PathName = "（無題）"
            For Each forms As Form In My.Application.OpenForms
                If forms.Text = "ファイルを開いています" Then
                    forms.Close()
                    Exit For
                End If
            Next

            Cxl = True
            Exit Sub
        End If

        Dim FileNum1 As Short

        ' FreeFile supplies an unused file number. The Try around the reads, with FileClose in its
        ' Finally, releases that number even when a read or conversion fails partway.
        FileNum1 = FreeFile()

        FileOpen(FileNum1, PathName, OpenMode.Input)
        Try

        ' The first line is a format tag. Later gates compare only its first 13 characters, which
        ' is the tag up to and including the character after wpf. For example, ファイルチェック：wpfCDN
        ' counts as wpfC for every optional section.
        tempVer = LineInput(FileNum1)

        ' Each wpf6 tag is rewritten to its wpf5 form. Such files then match none of the wpf7–wpfC
        ' gates below and skip those optional fields.
        Select Case tempVer
            Case "ファイルチェック：wpf6DNb"
                tempVer = "ファイルチェック：wpf5DNb"
            Case "ファイルチェック：wpf6DN"
                tempVer = "ファイルチェック：wpf5DN"
            Case "ファイルチェック：wpf6"
                tempVer = "ファイルチェック：wpf5"
            Case "ファイルチェック：wpf6b"
                tempVer = "ファイルチェック：wpf5b"
            Case Else
        End Select

        '必須項目
        GEncode = LineInput(FileNum1)
        ' The page count bounds every per-page loop below. A non-numeric line raises
        ' InvalidCastException, and a count of 0 makes those loops read nothing.
        MaxPage = CType(GEncode, Short)

        GEncode = LineInput(FileNum1)
        TxtNoYear.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtKou.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtTitle.Text = GEncode

        GEncode = LineInput(FileNum1)
        TxtPlace.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtAddress.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtCoName.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtYear1.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtYear2.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtMonth1.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtMonth2.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtDate1.Text = GEncode
        GEncode = LineInput(FileNum1)
        TxtDate2.Text = GEncode
        GEncode = LineInput(FileNum1)
        ' OldPathName is the location recorded inside the file. When it differs from the current
        ' PathName, FilePath and MamePath entries are resolved against the recorded location.
        ' Drawing and trimming paths are resolved against PathName later on.
        OldPathName = GEncode

        'Ver6.3.4電子納品ファイル起動時のUri作成が間違っていた
        If (OldPathName <> PathName) Then
            UriBase = OldPathName
        Else
            UriBase = PathName
        End If

        'Ver6.3.4コメントに改行を追加
        Do
            ' Lines up to the end-of-comment marker are joined with CrLf, and the marker itself is
            ' not kept. PEncode starts as Nothing, which concatenation treats as an empty string.
            GEncode = LineInput(FileNum1)
            If GEncode = "コメント終了サイン" Then
                Exit Do
            Else
                PEncode = PEncode + GEncode + vbCrLf
            End If
        Loop Until GEncode = "コメント終了サイン"
        ' Drops the trailing CrLf. Lines "a" and "b" give a CrLf b CrLf, length 6, and Left(…, 4)
        ' leaves a CrLf b. The block needs at least one line before the marker: with none, Len is
        ' 0 and Left receives -2, which raises ArgumentException.
        PEncode = Microsoft.VisualBasic.Left(PEncode, Len(PEncode) - 2)
        TxtCom.Text = PEncode

        ' Uri1 is the base for resolving the relative file names stored per slot, so UriBase must
        ' be an absolute path such as C:\work\book.wpf.
        Dim Uri1 As System.Uri = New System.Uri(UriBase)

        ' Slots are read page-major: page 1 slots 0, 1, 2, then page 2, and so on. Arrays are
        ' indexed (slot, page), with three slots per page.
        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)

                If GEncode <> "" Then
                    ' Resolving against a file URI replaces its last segment. With base
                    ' C:\work\book.wpf and entry img/p1.jpg, LocalPath gives C:\work\img\p1.jpg.
                    ' UnescapeDataString then decodes any percent escapes that remain, and forward
                    ' slashes become backslashes.
                    Dim Uri2 As System.Uri = New System.Uri(Uri1, GEncode)
                    FilePath(j, i) = Uri2.LocalPath
                    'Ver6.3.4
                    FilePath(j, i) = Uri.UnescapeDataString(FilePath(j, i))
                    FilePath(j, i) = FilePath(j, i).Replace("/", "\")
                Else
                    ' An empty line means the slot has no file. An empty string is stored, and
                    ' later checks test for "" to skip the slot.
                    FilePath(j, i) = ""
                End If
            Next j

        Next i

        PEncode = ""
        ' Three marker-terminated text sections follow in fixed order: one block per slot for
        ' TextData, eight per slot for TextTmp, then one per slot for PhotoTitle.
        For i = 1 To MaxPage
            For j = 0 To 2
                Do
                    GEncode = LineInput(FileNum1)

                    If GEncode <> "コメント終了サイン" Then
                        PEncode = PEncode + GEncode + vbCrLf
                        If GEncode = "コメント終了サイン" Then Exit Do
                    End If
                Loop Until GEncode = "コメント終了サイン"

                ' Uses the same trailing-CrLf trim as the header comment. PEncode is cleared after
                ' each slot so consecutive blocks never run together.
                PEncode = Microsoft.VisualBasic.Left(PEncode, Len(PEncode) - 2)
                '必須項目

                TextData(j, i) = PEncode
                PEncode = ""
            Next j
        Next i

        PEncode = ""
        For i = 1 To MaxPage
            For j = 0 To 2
                ' Eight blocks per slot means this section consumes MaxPage*3*8 blocks. For
                ' example, 2 pages give 48 marker-terminated blocks.
                For k = 0 To 7
                    Do
                        GEncode = LineInput(FileNum1)
                        If GEncode <> "コメント終了サイン" Then
                            PEncode = PEncode + GEncode + vbCrLf
                            If GEncode = "コメント終了サイン" Then Exit Do
                        End If
                    Loop Until GEncode = "コメント終了サイン"

                    PEncode = Microsoft.VisualBasic.Left(PEncode, Len(PEncode) - 2)

                    '必須項目
                    TextTmp(k, j, i) = PEncode
                    PEncode = ""
                Next k
            Next j
        Next i

        PEncode = ""
        For i = 1 To MaxPage
            For j = 0 To 2
                Do
                    GEncode = LineInput(FileNum1)

                    If GEncode <> "コメント終了サイン" Then
                        PEncode = PEncode + GEncode + vbCrLf
                        If GEncode = "コメント終了サイン" Then Exit Do
                    End If
                Loop Until GEncode = "コメント終了サイン"

                PEncode = Microsoft.VisualBasic.Left(PEncode, Len(PEncode) - 2)

                '必須項目
                PhotoTitle(j, i) = PEncode

                PEncode = ""
            Next j
        Next i

        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                PEncode = LineInput(FileNum1)

                ' Only this field tolerates padding: blank lines are skipped until a non-empty one
                ' is found, and that line is converted to Short.
                If PEncode = "" Then
                    Do Until PEncode <> ""
                        PEncode = LineInput(FileNum1)
                    Loop
                End If
                PhotoTurn(j, i) = CType(PEncode, Short)
            Next j
        Next i
        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                PEncode = LineInput(FileNum1)

                FileSize(j, i) = PEncode
            Next j
        Next i
        ' The layout value is per page, not per slot, so this loop reads exactly MaxPage lines.
        For i = 1 To MaxPage
                '必須項目
                PEncode = LineInput(FileNum1)

                PageLayout(i) = CType(PEncode, Short)
        Next i

        '電子納品項目

        '第２工事情報
        'タイトル
        GEncode = LineInput(FileNum1)
        ' These header fields follow one another with no separators or tags. Inserting or dropping
        ' one read here would misalign everything after it.
        txtTitle2.Text = GEncode
        '工事番号
        GEncode = LineInput(FileNum1)
        txtKouNo.Text = GEncode
        '年度
        GEncode = LineInput(FileNum1)
        txtNendo.Text = GEncode
        '工事名
        GEncode = LineInput(FileNum1)
        txtKouName.Text = GEncode
        '工事箇所
        GEncode = LineInput(FileNum1)
        txtKouKasyo.Text = GEncode
        '工事概要
        GEncode = LineInput(FileNum1)
        txtKouAdd.Text = GEncode
        '工期
        GEncode = LineInput(FileNum1)
        txtKouki.Text = GEncode
        '着手
        GEncode = LineInput(FileNum1)
        txtChaku.Text = GEncode
        '終了
        GEncode = LineInput(FileNum1)
        txtShun.Text = GEncode
        '施工体制
        GEncode = LineInput(FileNum1)
        txtSekou.Text = GEncode
        '年号
        GEncode = LineInput(FileNum1)
        txtNengo.Text = GEncode

        '開始番号
        GEncode = LineInput(FileNum1)
        txtStartPage.Text = GEncode

        '写真管理表出力オプション
        GEncode = LineInput(FileNum1)
        ' CType to Boolean accepts text such as True and False. The two radio options are stored
        ' as separate lines and assigned in this order.
        RdbPrintNo.Checked = CType(GEncode, Boolean)
        GEncode = LineInput(FileNum1)
        RdbPrintYes.Checked = CType(GEncode, Boolean)

        'Ver6.0.3文字の大きさ・行数を記録

        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)

                ' Per-slot line counts are converted to Short, so a blank or non-numeric line here
                ' raises InvalidCastException.
                TextLine(j, i) = CType(GEncode, Short)
            Next j
        Next i

        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)

                If GEncode <> "" Then
                    ' When UriBase has the Bfile extension, the entry is a bare file name placed
                    ' under EnvPath\Temp. Otherwise it is resolved against Uri1 in the same way as
                    ' FilePath.
                    If System.IO.Path.GetExtension(UriBase) = Bfile Then
                        MamePath(j, i) = EnvPath & "\Temp\" & GEncode
                    Else
                        Dim Uri2 As System.Uri = New System.Uri(Uri1, GEncode)
                        MamePath(j, i) = Uri2.LocalPath
                        'Ver6.3.4
                        MamePath(j, i) = Uri.UnescapeDataString(MamePath(j, i))
                        MamePath(j, i) = MamePath(j, i).Replace("/", "\")
                    End If
                Else
                    MamePath(j, i) = ""
                End If
            Next j
        Next i
        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)

                MameTurn(j, i) = CType(GEncode, Short)
            Next j
        Next i
        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)

                MameSize(j, i) = GEncode
            Next j
        Next i
        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)

                Mamezu(j, i) = CType(GEncode, Short)
            Next j
        Next i

        ' Uri1 is rebuilt from the current PathName. The drawing, PhotoCutSave and MameCutSave
        ' entries therefore resolve against where the book is now, not against a recorded
        ' OldPathName.
        Uri1 = New System.Uri(PathName)

        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)
                If GEncode <> "" Then
                    If System.IO.Path.GetExtension(UriBase) = Bfile Then
                        DrawPath(j, i) = EnvPath & "\Temp\" & GEncode
                    Else
                        Dim Uri2 As System.Uri = New System.Uri(Uri1, GEncode)
                        DrawPath(j, i) = Uri2.LocalPath
                        'Ver6.3.4
                        DrawPath(j, i) = Uri.UnescapeDataString(DrawPath(j, i))
                        DrawPath(j, i) = DrawPath(j, i).Replace("/", "\")
                    End If
                Else
                    DrawPath(j, i) = ""
                End If
            Next j
        Next i
        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)

                DrawSize(j, i) = GEncode
            Next j
        Next i

        '必須項目

        For i = 1 To MaxPage
            For j = 0 To 2
                GEncode = LineInput(FileNum1)

                PT_Change(j, i) = CType(GEncode, Boolean)
            Next j
        Next i

        'Ver6.0.2必須項目
        Uri1 = New System.Uri(PathName)

        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)

                If GEncode <> "" Then
                    If System.IO.Path.GetExtension(UriBase) = Bfile Then
                        PhotoCutSave(j, i) = EnvPath & "\Temp\" & GEncode
                    Else
                        Dim Uri2 As System.Uri = New System.Uri(Uri1, GEncode)
                        PhotoCutSave(j, i) = Uri2.LocalPath
                        'Ver6.3.4
                        PhotoCutSave(j, i) = Uri.UnescapeDataString(PhotoCutSave(j, i))
                        PhotoCutSave(j, i) = PhotoCutSave(j, i).Replace("/", "\")
                    End If
                Else
                    PhotoCutSave(j, i) = ""
                End If
            Next j
        Next i

        Uri1 = New System.Uri(PathName)

        For i = 1 To MaxPage
            For j = 0 To 2
                '必須項目
                GEncode = LineInput(FileNum1)

                If GEncode <> "" Then
                    If System.IO.Path.GetExtension(UriBase) = Bfile Then
                        MameCutSave(j, i) = EnvPath & "\Temp\" & GEncode
                    Else
                        Dim Uri2 As System.Uri = New System.Uri(Uri1, GEncode)
                        MameCutSave(j, i) = Uri2.LocalPath
                        'Ver6.3.4
                        MameCutSave(j, i) = Uri.UnescapeDataString(MameCutSave(j, i))
                        MameCutSave(j, i) = MameCutSave(j, i).Replace("/", "\")
                    End If
                Else
                    MameCutSave(j, i) = ""
                End If
            Next j
        Next i

        'Ver6.0.2描画統合対応
        DN_G = LineInput(FileNum1)
        DN_P = LineInput(FileNum1)
        DN = " 【電子納品モード】"

        ConstReady()

        Dim l, m As Short
        ' The first character of DN_G selects one of two layouts for the rest of this section.
        ' When it is 工, the fields without the 1 suffix are read; otherwise the set with the 1
        ' suffix is read. The two layouts hold different numbers of lines.
        If Microsoft.VisualBasic.Left(DN_G, 1) = "工" Then
            txtHaNo.Text = LineInput(FileNum1)
            txtKoujiNo.Text = LineInput(FileNum1)
            txtKoujiName.Text = LineInput(FileNum1)
            cmbVerNo.Text = LineInput(FileNum1)
            txtKouTNo.Text = LineInput(FileNum1)
            cmbBunya.Text = LineInput(FileNum1)
            cmbGyosyu.Text = LineInput(FileNum1)
            ' m is an item count followed by m pairs of lines, and each pair becomes one
            ' two-column ListViewItem. A count of 0 means no pairs follow.
            m = CType(LineInput(FileNum1), Short)
            If m <> 0 Then
                For l = 0 To m - 1
                    Dim ListStr() As String = {LineInput(FileNum1), LineInput(FileNum1)}
                    lstKousyu.Items.Add(New ListViewItem(ListStr))
                Next
            End If

            m = CType(LineInput(FileNum1), Short)
            If m <> 0 Then
                For l = 0 To m - 1
                    Dim ListStr() As String = {LineInput(FileNum1), LineInput(FileNum1)}
                    ' Each list gets its own new ListViewItem built from the same array, because a
                    ' single ListViewItem instance cannot belong to two ListViews.
                    lstAdr.Items.Add(New ListViewItem(ListStr))
                    lstAdr1.Items.Add(New ListViewItem(ListStr))
                Next
            End If

            ' CType to Date parses with the current culture, and a line it cannot parse raises
            ' InvalidCastException.
            dtpStDate.Value = CType(LineInput(FileNum1), Date)
            dtpEdDate.Value = CType(LineInput(FileNum1), Date)

            Do
                PEncode = LineInput(FileNum1)
                If PEncode = "コメント終了サイン" Then
                    Exit Do
                Else
                    Buf = Buf + PEncode + vbCrLf
                End If
            Loop Until PEncode = "コメント終了サイン"
            Buf = Microsoft.VisualBasic.Left(Buf, Len(Buf) - 2)
            txtKounai.Text = Buf
            Buf = ""

            cmbSoku.Items.Clear()

            ' The choice list is rebuilt on each load. It always has 00 and 01, and gets 02 only
            ' for the DN_G values listed.
            cmbSoku.Items.Add("00")
            cmbSoku.Items.Add("01")
            If DN_G = "工事完成R2.3" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3電" Or DN_G = "工事完成28.3機" Or
                DN_G = "工事完成R2.3" Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3電" Or DN_G = "工事完成31.3機" Or
                DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3機" Or DN_G = "工事完成R4.3電" Or
                DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3機" Or DN_G = "工事完成R5.3電" Then
                cmbSoku.Items.Add("02")
            End If

            PEncode = LineInput(FileNum1)
            ' The stored code selects an item by position. An unlisted code leaves the selection
            ' unchanged. 02 requires the third item added above; with only two items,
            ' SelectedIndex 2 raises ArgumentOutOfRangeException.
            Select Case PEncode
                Case "00"
                    cmbSoku.SelectedIndex = 0
                Case "01"
                    cmbSoku.SelectedIndex = 1
                Case "02"
                    cmbSoku.SelectedIndex = 2
                Case Else
            End Select
            ' The degree, minute and second values are copied as raw text with no numeric check.
            txtW_do.Text = LineInput(FileNum1)
            txtW_Min.Text = LineInput(FileNum1)
            txtW_Sec.Text = LineInput(FileNum1)
            txtE_Do.Text = LineInput(FileNum1)
            txtE_Min.Text = LineInput(FileNum1)
            txtE_Sec.Text = LineInput(FileNum1)
            txtN_Do.Text = LineInput(FileNum1)
            txtN_Min.Text = LineInput(FileNum1)
            txtN_Sec.Text = LineInput(FileNum1)

            txtS_Do.Text = LineInput(FileNum1)
            txtS_Min.Text = LineInput(FileNum1)
            txtS_Sec.Text = LineInput(FileNum1)

            txtShisetsu.Text = LineInput(FileNum1)

            txtHNo.Text = LineInput(FileNum1)
            txtHDai.Text = LineInput(FileNum1)
            txtHChu.Text = LineInput(FileNum1)
            txtHSho.Text = LineInput(FileNum1)

            txtUkeC.Text = LineInput(FileNum1)
            txtUkeName.Text = LineInput(FileNum1)

            Do
                PEncode = LineInput(FileNum1)
                If PEncode = "コメント終了サイン" Then
                    Exit Do
                Else
                    Buf = Buf + PEncode + vbCrLf
                End If
            Loop Until PEncode = "コメント終了サイン"
            Buf = Microsoft.VisualBasic.Left(Buf, Len(Buf) - 2)
            txtYobi.Text = Buf
            Buf = ""

            ' Optional trailing fields depend on the tag. wpf7 onward add cbDF, wpf8 onward add
            ' txt_SekouYEN, wpfB and wpfC add txtHtan, and wpfC adds two combo indexes. Each field
            ' present is exactly one line.
            If Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpf7" Or Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpf8" Or
                Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpf9" Or Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfA" Or
                Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfB" Or Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfC" Then
                cbDF.Text = LineInput(FileNum1)
            End If
            If Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpf8" Or Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpf9" Or
                Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfA" Or Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfB" Or
                Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfC" Then
                txt_SekouYEN.Text = LineInput(FileNum1)
            End If
            If Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfB" Or
                Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfC" Then
                txtHtan.Text = LineInput(FileNum1)
            End If

            If Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfC" Then
                ' CInt indexes must fall within each combo's items; otherwise SelectedIndex raises
                ' ArgumentOutOfRangeException.
                cmbICON.SelectedIndex = CInt(LineInput(FileNum1))
                cmbBIMCIM.SelectedIndex = CInt(LineInput(FileNum1))
            End If

        Else
            ' This branch mirrors the one above using the controls with the 1 suffix, and reads
            ' its own field list. Here lstAdr1 is filled before lstAdr.
            cmbVerNo1.Text = LineInput(FileNum1)
            txtKouGNo.Text = LineInput(FileNum1)
            txtSCode.Text = LineInput(FileNum1)
            txtGName.Text = LineInput(FileNum1)
            m = CType(LineInput(FileNum1), Short)
            If m <> 0 Then
                For l = 0 To m - 1
                    Dim ListStr() As String = {LineInput(FileNum1), LineInput(FileNum1)}
                    lstAdr1.Items.Add(New ListViewItem(ListStr))
                    lstAdr.Items.Add(New ListViewItem(ListStr))
                Next
            End If
            dtpStDate1.Value = CType(LineInput(FileNum1), Date)
            dtpEdDate1.Value = CType(LineInput(FileNum1), Date)

            cmbSoku1.Items.Clear()

            cmbSoku1.Items.Add("00")
            cmbSoku1.Items.Add("01")
            If DN_G = "土木設計28.3" Or DN_G = "土木設計28.3電" Or DN_G = "土木設計28.3機" Or
                DN_G = "土木設計R2.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R4.3電" Or DN_G = "土木設計R4.3機" Or
                DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
                cmbSoku1.Items.Add("02")
            End If

            PEncode = LineInput(FileNum1)
            Select Case PEncode
                Case "00"
                    cmbSoku1.SelectedIndex = 0
                Case "01"
                    cmbSoku1.SelectedIndex = 1
                Case "02"
                    cmbSoku1.SelectedIndex = 2
                Case Else
            End Select
            txtW_Do1.Text = LineInput(FileNum1)
            txtW_Min1.Text = LineInput(FileNum1)
            txtW_Sec1.Text = LineInput(FileNum1)
            txtE_Do1.Text = LineInput(FileNum1)
            txtE_Min1.Text = LineInput(FileNum1)
            txtE_Sec1.Text = LineInput(FileNum1)
            txtN_Do1.Text = LineInput(FileNum1)
            txtN_Min1.Text = LineInput(FileNum1)
            txtN_Sec1.Text = LineInput(FileNum1)

            txtS_Do1.Text = LineInput(FileNum1)
            txtS_Min1.Text = LineInput(FileNum1)
            txtS_Sec1.Text = LineInput(FileNum1)

            txtShisetsu1.Text = LineInput(FileNum1)

            txtHKiC.Text = LineInput(FileNum1)
            txtHKiN.Text = LineInput(FileNum1)

            txtJuC.Text = LineInput(FileNum1)
            txtJuN.Text = LineInput(FileNum1)

            cmbGNai.Text = LineInput(FileNum1)
            m = CType(LineInput(FileNum1), Short)
            If m <> 0 Then
                For l = 0 To m - 1
                    ' lstGCode and lstGKey items are single-column, so each item uses one line
                    ' after its count.
                    Dim ListStr() As String = {LineInput(FileNum1)}
                    lstGCode.Items.Add(New ListViewItem(ListStr))
                Next

            End If
            m = CType(LineInput(FileNum1), Short)
            If m <> 0 Then
                For l = 0 To m - 1
                    Dim ListStr() As String = {LineInput(FileNum1)}
                    lstGKey.Items.Add(New ListViewItem(ListStr))
                Next
            End If
            Do
                PEncode = LineInput(FileNum1)
                If PEncode = "コメント終了サイン" Then
                    Exit Do
                Else
                    Buf = Buf + PEncode + vbCrLf
                End If
            Loop Until PEncode = "コメント終了サイン"
            Buf = Microsoft.VisualBasic.Left(Buf, Len(Buf) - 2)
            txtGaiyo.Text = Buf
            Buf = ""

            Do
                PEncode = LineInput(FileNum1)
                If PEncode = "コメント終了サイン" Then
                    Exit Do
                Else
                    Buf = Buf + PEncode + vbCrLf
                End If
            Loop Until PEncode = "コメント終了サイン"
            Buf = Microsoft.VisualBasic.Left(Buf, Len(Buf) - 2)
            txtYobi1.Text = Buf
            Buf = ""

            ' Only wpfC files carry these three extra lines for this branch.
            If Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfC" Then
                txtTanto.Text = LineInput(FileNum1)
                cmbICON_G.SelectedIndex = CInt(LineInput(FileNum1))
                cmbBIMCIM_G.SelectedIndex = CInt(LineInput(FileNum1))
            End If
        End If

        '流末処理情報
        m = CType(LineInput(FileNum1), Short)
        ' ReDim with m gives indices 0 to m, one more than the m routes filled, and discards any
        ' previous contents. The combo labels are zero-padded, so l = 0 becomes 001.
        ReDim KanriRosen(m)
        ReDim KanriRosenC(m)
        ReDim KanriKendo(m)

        If m <> 0 Then
            For l = 0 To m - 1

                cmbSuiNo.Items.Add(((l + 1).ToString("000")))
                cmbSuiNo1.Items.Add(((l + 1).ToString("000")))

                KanriRosen(l) = LineInput(FileNum1)
                KanriRosenC(l) = LineInput(FileNum1)
                KanriKendo(l) = CType(LineInput(FileNum1), Short)

                ' Each route is followed by four counted lists. A count j means j+1 entries are
                ' read, since k runs 0 to j: j = 2 reads three lines, and j = 0 reads none. ReDim
                ' Preserve changes only the last dimension, keeping rows 0 to 50 and any values
                ' inside the new bounds.
                j = CType(LineInput(FileNum1), Short)

                ReDim Preserve KanriKasen(50, j)
                If j <> 0 Then
                    For k = 0 To j
                        KanriKasen(l, k) = LineInput(FileNum1)
                    Next k
                End If

                j = CType(LineInput(FileNum1), Short)

                ReDim Preserve KanriWayC(50, j)
                If j <> 0 Then
                    For k = 0 To j
                        KanriWayC(l, k) = LineInput(FileNum1)
                    Next k
                End If

                j = CType(LineInput(FileNum1), Short)

                ' These four arrays are resized together and read four lines per k, in the order
                ' StA, StB, EnA, EnB. The same pattern repeats for the Di arrays.
                ReDim Preserve KanriSo_StA(50, j)
                ReDim Preserve KanriSo_StB(50, j)
                ReDim Preserve KanriSo_EnA(50, j)
                ReDim Preserve KanriSo_EnB(50, j)
                If j <> 0 Then
                    For k = 0 To j
                        KanriSo_StA(l, k) = LineInput(FileNum1)
                        KanriSo_StB(l, k) = LineInput(FileNum1)
                        KanriSo_EnA(l, k) = LineInput(FileNum1)
                        KanriSo_EnB(l, k) = LineInput(FileNum1)
                    Next k
                End If
                j = CType(LineInput(FileNum1), Short)
                ReDim Preserve KanriDi_StA(50, j)
                ReDim Preserve KanriDi_StB(50, j)
                ReDim Preserve KanriDi_EnA(50, j)
                ReDim Preserve KanriDi_EnB(50, j)
                If j <> 0 Then
                    For k = 0 To j
                        KanriDi_StA(l, k) = LineInput(FileNum1)
                        KanriDi_StB(l, k) = LineInput(FileNum1)
                        KanriDi_EnA(l, k) = LineInput(FileNum1)
                        KanriDi_EnB(l, k) = LineInput(FileNum1)
                    Next k
                End If
            Next l
            ' The route editing controls on both tabs are enabled only when at least one route was
            ' loaded.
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

        End If

        '施設点検情報
        If Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfA" Or Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfB" Or
            Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfC" Then


            ' The facility section exists only for wpfA to wpfC, and its arrays are sized 0 to m.
            ' Each facility consumes 13 lines, so 2 facilities read 26 lines.
            m = CType(LineInput(FileNum1), Short)
            ReDim ShisetsuCode(m)
            ReDim ShisetsuName(m)
            ReDim ShisetsuSoku(m)

            '経度緯度
            ReDim I_Do(m)
            ReDim I_Min(m)
            ReDim I_Sec(m)
            '高度経度
            ReDim K_Do(m)
            ReDim K_Min(m)
            ReDim K_Sec(m)
            ReDim KeiNo(m)
            '平面直角座標
            ReDim Z_X(m)
            ReDim Z_Y(m)
            '度分秒
            If m <> 0 Then
                For l = 0 To m - 1

                    cmbShisetsuNo.Items.Add(((l + 1).ToString("000")))
                    cmbShisetsuNo1.Items.Add(((l + 1).ToString("000")))
                    ShisetsuCode(l) = CType(LineInput(FileNum1), Short)
                    ShisetsuName(l) = LineInput(FileNum1)
                    ShisetsuSoku(l) = CType(LineInput(FileNum1), Short)

                    I_Do(l) = LineInput(FileNum1)
                    I_Min(l) = LineInput(FileNum1)
                    I_Sec(l) = LineInput(FileNum1)
                    K_Do(l) = LineInput(FileNum1)
                    K_Min(l) = LineInput(FileNum1)
                    K_Sec(l) = LineInput(FileNum1)
                    KeiNo(l) = CType(LineInput(FileNum1), Short)

                    Z_X(l) = LineInput(FileNum1)
                    Z_Y(l) = LineInput(FileNum1)

                    IDO(l) = CType(LineInput(FileNum1), Short)

                Next l

                ' The plane-coordinate groups stay disabled while the other facility controls on
                ' both tabs are enabled.
                cmbShisetsuCode.Enabled = True
                txtShisetsuName.Enabled = True
                cmbShisetsuSoku.Enabled = True
                grbDaihyo.Enabled = True
                grbIdoKei.Enabled = True
                grbHeiZahyo.Enabled = False
                btnShisetsuDEL.Enabled = True

                cmbShisetsuCode1.Enabled = True
                txtShisetsuName1.Enabled = True
                cmbShisetsuSoku1.Enabled = True
                grbDaihyo1.Enabled = True
                grbIdoKei1.Enabled = True
                grbHeiZahyo1.Enabled = False
                btnShisetsuDEL1.Enabled = True

            End If
        End If

        'Ver4.2.5.2プロポーショナルカメラ設定
        Try
            ' TextTmpF holds eight Short values per slot, which is MaxPage*3*8 lines. Any failure
            ' inside this Try is discarded, Ver2 is then not set, and loading carries on with the
            ' next section.
            For i = 1 To MaxPage
                For j = 0 To 2
                    For k = 0 To 7
                        '条件写真の追加修正の数
                        TextTmpF(k, j, i) = CType(LineInput(FileNum1), Short)
                    Next k
                Next j
            Next i

            'Ver6.0.2
            Ver2 = "Ver603"
        Catch ex As Exception
        End Try

        ' wpf7 onward add two flags, one PhotoDate line per slot, and then D_SaveOPT, in that
        ' order.
        If Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpf7" Or
          Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpf8" Or
          Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpf9" Or
          Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfA" Or
          Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfB" Or
          Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfC" Then
            'Ver6.0.3測定位置の表示・非表示設定
            PT_G = CType(LineInput(FileNum1), Boolean)
            PT_K = CType(LineInput(FileNum1), Boolean)

            'Ver6.0.3撮影日の設定
            For i = 1 To MaxPage
                For j = 0 To 2
                    PhotoDate(j, i) = LineInput(FileNum1)
                Next j
            Next i

            'Ver6.0.4リネーム保存出力時に描画データ・トリミングデータを保存するかしないか
            D_SaveOPT = CType(LineInput(FileNum1), Boolean)
        End If

        ' SizeCheck is a single line present only from wpf9 onward.
        If Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpf9" Or
           Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfA" Or
           Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfB" Or
           Microsoft.VisualBasic.Left(tempVer, 13) = "ファイルチェック：wpfC" Then
            'Ver6.0.6サイズチェック
            SizeCheck = CType(LineInput(FileNum1), Boolean)
        End If

        '別和暦表記
        Try
            ' These two lines are optional. If reading them fails, the error is discarded and the
            ' text boxes keep their previous contents.
            txtNengo2.Text = LineInput(FileNum1)
            txtNengo1.Text = LineInput(FileNum1)
        Catch ex As Exception

        End Try

        Finally
            ' The file is closed on success and on failure alike. An exception from any read
            ' outside the inner Try blocks still propagates after this.
            FileClose(FileNum1)
        End Try

        ' Both route combos were filled identically, so cmbSuiNo's count stands for both. Only the
        ' combo matching the DN_G branch gets its first entry selected, and the same applies to
        ' the facility combos below.
        If cmbSuiNo.Items.Count <> 0 Then
            If Microsoft.VisualBasic.Left(DN_G, 1) = "工" Then
                cmbSuiNo.SelectedIndex = 0
            Else
                cmbSuiNo1.SelectedIndex = 0
            End If
        End If

        If cmbShisetsuNo.Items.Count <> 0 Then
            If Microsoft.VisualBasic.Left(DN_G, 1) = "工" Then
                cmbShisetsuNo.SelectedIndex = 0
            Else
                cmbShisetsuNo1.SelectedIndex = 0
            End If
        End If

        Dim SavePath As String

        ' RDNum and OldPath record that a drawing or trimming folder is missing. DrawData and
        ' ImageData record that at least one such file was found.
        SavePath = ""
        RDNum = False
        DrawData = False
        OldPath = False
        ImageData = False

        ' The check covers page 0 as well as 1 to MaxPage. An entry whose folder no longer exists
        ' is cleared and flagged. Otherwise SavePath takes that folder, so it ends as the folder
        ' of the last existing entry checked, with trimming entries checked after drawing ones.
        For i = 0 To MaxPage
            For j = 0 To 2
                If DrawPath(j, i) <> "" Then
                    If Directory.Exists(Path.GetDirectoryName(DrawPath(j, i))) = False Then
                        DrawPath(j, i) = ""
                        RDNum = True
                    Else
                        SavePath = Path.GetDirectoryName(DrawPath(j, i))
                        DrawData = True
                    End If
                End If
            Next j
        Next i

        For i = 0 To MaxPage
            For j = 0 To 2
                If PhotoCutSave(j, i) <> "" Then
                    If Directory.Exists(Path.GetDirectoryName(PhotoCutSave(j, i))) = False Then
                        PhotoCutSave(j, i) = ""
                        OldPath = True
                    Else
                        SavePath = Path.GetDirectoryName(PhotoCutSave(j, i))
                        ImageData = True
                    End If

                End If
                If MameCutSave(j, i) <> "" Then
                    If Directory.Exists(Path.GetDirectoryName(MameCutSave(j, i))) = False Then
                        MameCutSave(j, i) = ""
                        OldPath = True
                    Else
                        SavePath = Path.GetDirectoryName(MameCutSave(j, i))
                        ImageData = True
                    End If

                End If
            Next j
        Next i

        ' One message is shown per kind of data, however many entries were cleared.
        If RDNum = True Then
            MsgBox("描画データが規定の保存場所に存在しないため読み込みできません。", vbExclamation, "ファイルオープンエラー")
        End If
        If OldPath = True Then
            MsgBox("トリミングデータが規定の保存場所に存在しないため読み込みできません。", vbExclamation, "ファイルオープンエラー")
        End If

        'Ver6.3.6電子納品フォルダ内に図面・写真データが存在する場合にそのデータ内に一時保存（編集終了あるいは閉じたら削除)
        If DrawData = True Or ImageData = True Then
            ' For Bfile books the files are taken from EnvPath\Temp. Files whose names start with
            ' drawP or CutIma are copied into EnvPath\DrawTemp, overwriting older copies. Each
            ' non-empty path is then pointed at its copy by file name.
            If System.IO.Path.GetExtension(UriBase) = Bfile Then
                SavePath = EnvPath & "\Temp"
            End If

            IO.Directory.CreateDirectory(EnvPath & "\DrawTemp")

            Dim DiDI As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(SavePath)
            Dim Di As System.IO.FileInfo

            For Each Di In DiDI.GetFiles()
                If Microsoft.VisualBasic.Left(Di.Name, 5) = "drawP" Or Microsoft.VisualBasic.Left(Di.Name, 6) = "CutIma" Then
                    Di.CopyTo(EnvPath & "\DrawTemp\" & Di.Name, True)
                End If
            Next Di

            For i = 0 To MaxPage
                For j = 0 To 2
                    If DrawPath(j, i) <> "" Then
                        DrawPath(j, i) = EnvPath & "\DrawTemp\" & IO.Path.GetFileName(DrawPath(j, i))
                    End If

                    If PhotoCutSave(j, i) <> "" Then
                        PhotoCutSave(j, i) = EnvPath & "\DrawTemp\" & IO.Path.GetFileName(PhotoCutSave(j, i))

                        Dim CutTemp As String

                        ' After pointing at the DrawTemp copy, the value is swapped with FilePath.
                        ' FilePath now refers to the copy, and PhotoCutSave keeps the original
                        ' photo path.
                        CutTemp = PhotoCutSave(j, i)
                        PhotoCutSave(j, i) = FilePath(j, i)
                        FilePath(j, i) = CutTemp
                    End If

                    If MameCutSave(j, i) <> "" Then
                        MameCutSave(j, i) = EnvPath & "\DrawTemp\" & IO.Path.GetFileName(MameCutSave(j, i))

                        Dim CutTemp As String

                        ' Uses the same swap for the other pair: MamePath now refers to the
                        ' DrawTemp copy, and MameCutSave keeps the previous MamePath.
                        CutTemp = MameCutSave(j, i)
                        MameCutSave(j, i) = MamePath(j, i)
                        MamePath(j, i) = CutTemp
                    End If
                Next j
            Next i
        End If

        ' For Bfile books, files starting with image are copied from Temp into EnvPath\ImgTemp.
        ' This runs after the swap, so the paths now held in PhotoCutSave and MameCutSave are
        ' redirected to ImgTemp copies by file name. FilePath is redirected only when DN equals
        ' the 工事写真モード label.
        If System.IO.Path.GetExtension(UriBase) = Bfile Then
            SavePath = EnvPath & "\Temp"

            IO.Directory.CreateDirectory(EnvPath & "\ImgTemp")

            Dim DiDI As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(SavePath)
            Dim Di As System.IO.FileInfo

            For Each Di In DiDI.GetFiles()
                If Microsoft.VisualBasic.Left(Di.Name, 5) = "image" Then
                    Di.CopyTo(EnvPath & "\ImgTemp\" & Di.Name, True)
                End If
            Next Di
            For i = 0 To MaxPage
                For j = 0 To 2
                    '通常画像
                    If DN = " 【工事写真モード】" Then
                        If FilePath(j, i) <> "" Then
                            FilePath(j, i) = EnvPath & "\ImgTemp\" & Path.GetFileName(FilePath(j, i))
                        End If
                    End If

                    If PhotoCutSave(j, i) <> "" Then
                        PhotoCutSave(j, i) = EnvPath & "\ImgTemp\" & Path.GetFileName(PhotoCutSave(j, i))
                    End If

                    '黒板画像
                    If MamePath(j, i) <> "" Then
                        MamePath(j, i) = EnvPath & "\ImgTemp\" & Path.GetFileName(MamePath(j, i))
                    End If

                    If MameCutSave(j, i) <> "" Then
                        MameCutSave(j, i) = EnvPath & "\ImgTemp\" & Path.GetFileName(MameCutSave(j, i))
                    End If
                Next j
            Next i
        End If

        ' When inFindPath leaves PathNameB non-empty, PathName switches to it. EnvPath\Temp\画像データ
        ' is then copied over XML_Data, overwriting existing files.
        inFindPath()
        If PathNameB <> "" Then
            PathName = PathNameB
            My.Computer.FileSystem.CopyDirectory(EnvPath & "\Temp\画像データ", EnvPath & "\XML_Data", True)
        End If

        ' The folder view is loaded only after every path array holds its final location.
        tv_folderLoad()

        lblStatus.Text = ""

        ' Selecting tab 2 and then tab 1 guarantees a SelectedIndexChanged event for tab 1.
        ' Setting the index it already has would raise no event.
        TabMain.SelectedIndex = 2
        TabMain.SelectedIndex = 1

    End Sub

End Class
