' Builds the photo ledger PHOTO.XML under ErrMess\PHOTO for the delivery format chosen by DN_P,
' and copies the photos, reference drawings and matching DTD next to it. PHOTO05 writes the header
' and 基礎情報. It then walks the folder tree under EnvPath\XML_Data in name order and calls PhotoADD
' for each folder from the second to the tenth level. PhotoADD appends one 写真情報 element per photo,
' read from that photo's .dta record. Both methods write through the same open channel FileNo, and
' PhotoADD also extends the shared DraData table and its column index DraC. A failure during the
' walk, or a missing DTD, deletes the whole ErrMess folder.
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' ErrMess\PHOTO, ErrMess\PHOTO\PIC and ErrMess\PHOTO\DRA must already exist, because neither
    ''' FileOpen nor File.Copy creates missing directories.
    ''' </summary>
    Private Sub PHOTO05()

        Dim FileNo As Short             'ファイル識別番号

        ' The channel stays open through the whole folder walk, since PhotoADD prints its 写真情報
        ' elements into this same file.
        FileNo = FreeFile()
        FileOpen(FileNo, ErrMess & "\PHOTO\PHOTO.XML", OpenMode.Output)

        PrintLine(FileNo, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
        Dim PhotoVersion As String = "05"
        ' Maps the delivery format to the DTD number. For example, デジタル18.1 gives "04", so the
        ' DOCTYPE below names PHOTO04.DTD and DTD_version is "04". Any other value keeps the
        ' default "05".
        Select Case DN_P
            Case "デジタルR5.3"
                PhotoVersion = "05"
            Case "デジタルR2.3"
                PhotoVersion = "05"
            Case "デジタル28.3"
                PhotoVersion = "05"
            Case "デジタル22.9"
                PhotoVersion = "05"
            Case "デジタル20.5"
                PhotoVersion = "05"
            Case "デジタル18.1"
                PhotoVersion = "04"
            Case "デジタル16.6"
                PhotoVersion = "03"
            Case Else
        End Select
        ' The DTD file named here is the one copied into ErrMess\PHOTO at the end of the method,
        ' so both places must derive the same PhotoVersion.
        PrintLine(FileNo, "<!DOCTYPE photodata SYSTEM ""PHOTO" & PhotoVersion & ".DTD"">")
        PrintLine(FileNo, "<photodata DTD_version=""" & PhotoVersion & """>")
        PrintLine(FileNo, "<基礎情報>")
        PrintLine(FileNo, "    <写真フォルダ名>PHOTO/PIC</写真フォルダ名>")
        PrintLine(FileNo, "    <参考図フォルダ名>PHOTO/DRA</参考図フォルダ名>")
        Dim Kubun As String = "土木"
        ' The work category is taken from the last character of DN_G: 電 gives 電通, 機 gives 機械, and
        ' anything else stays 土木.
        If Strings.Right(DN_G, 1) = "電" Then
            Kubun = "電通"
        ElseIf Strings.Right(DN_G, 1) = "機" Then
            Kubun = "機械"
        End If
        ' PhotoVersion is reused to hold the 適用要領基準 text. For example, デジタルR5.3 with DN_G ending
        ' in 機 gives 機械202303-01.
        Select Case DN_P
            Case "デジタルR5.3"
                PhotoVersion = Kubun & "202303-01"
            Case "デジタルR2.3"
                PhotoVersion = Kubun & "202003-01"
            Case "デジタル28.3"
                PhotoVersion = Kubun & "201603-01"
            Case "デジタル22.9"
                PhotoVersion = Kubun & "201009-01"
            Case "デジタル20.5"
                PhotoVersion = Kubun & "200805-01"
            Case "デジタル18.1"
                PhotoVersion = Kubun & "200601-01"
            Case "デジタル16.6"
                PhotoVersion = Kubun & "200406-01"
            Case Else
        End Select
        PrintLine(FileNo, "    <適用要領基準>" & PhotoVersion & "</適用要領基準>")
        PrintLine(FileNo, "</基礎情報>")
        ' Any exception in the folder walk stops the output: the user is told, the file is closed
        ' and ErrMess is removed, as for a missing DTD.
        Try
            Dim dirinfo As DirectoryInfo
            With New DirectoryInfo(EnvPath & "\XML_Data\")
                ' Index 0 holds the current top-level folder and indices 1 to 9 hold the current
                ' folder at each deeper level. Each entry is overwritten as the walk moves on.
                Dim brfandir As String() = New String(10) {}
                ' Ordinal sorting makes the order of the photos in PHOTO.XML follow folder names
                ' byte by byte, independent of culture and of the order the file system returns.
                For Each dirinfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                    ' Top-level folders named PhotoData or 未分類 are skipped entirely. The other
                    ' top-level folders are not passed to PhotoADD themselves; only the folders
                    ' below them are.
                    If dirinfo.Name <> "PhotoData" And dirinfo.Name <> "未分類" Then
                        brfandir(0) = dirinfo.FullName
                        With New DirectoryInfo(brfandir(0) & "\")
                            For Each dirinfo1 As DirectoryInfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                If dirinfo1.Name <> "PhotoData" Then
                                    brfandir(1) = dirinfo1.FullName
                                    ' PhotoADD runs before the subfolders are entered, so a
                                    ' folder's photos are written ahead of those of its subfolders
                                    ' (pre-order).
                                    PhotoADD(FileNo, brfandir(1))
                                    With New DirectoryInfo(brfandir(1) & "\")
                                        For Each dirinfo2 As DirectoryInfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                            If dirinfo2.Name <> "PhotoData" Then
                                                brfandir(2) = dirinfo2.FullName
                                                PhotoADD(FileNo, brfandir(2))
                                                With New DirectoryInfo(brfandir(2) & "\")
                                                    For Each dirinfo3 As DirectoryInfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                        If dirinfo3.Name <> "PhotoData" Then
                                                            brfandir(3) = dirinfo3.FullName
                                                            PhotoADD(FileNo, brfandir(3))
                                                            With New DirectoryInfo(brfandir(3) & "\")
                                                                For Each dirinfo4 As DirectoryInfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                    If dirinfo4.Name <> "PhotoData" Then
                                                                        brfandir(4) = dirinfo4.FullName
                                                                        PhotoADD(FileNo, brfandir(4))
                                                                        With New DirectoryInfo(brfandir(4) & "\")
                                                                            For Each dirinfo5 As DirectoryInfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                                If dirinfo5.Name <> "PhotoData" Then
                                                                                    brfandir(5) = dirinfo5.FullName
                                                                                    PhotoADD(FileNo, brfandir(5))
                                                                                    With New DirectoryInfo(brfandir(5) & "\")
                                                                                        For Each dirinfo6 As DirectoryInfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                                            If dirinfo6.Name <> "PhotoData" Then
                                                                                                brfandir(6) = dirinfo6.FullName
                                                                                                PhotoADD(FileNo, brfandir(6))
                                                                                                With New DirectoryInfo(brfandir(6) & "\")
                                                                                                    For Each dirinfo7 As DirectoryInfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                                                        If dirinfo7.Name <> "PhotoData" Then
                                                                                                            brfandir(7) = dirinfo7.FullName
                                                                                                            PhotoADD(FileNo, brfandir(7))
                                                                                                            With New DirectoryInfo(brfandir(7) & "\")
                                                                                                                For Each dirinfo8 As DirectoryInfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                                                                    If dirinfo8.Name <> "PhotoData" Then
                                                                                                                        brfandir(8) = dirinfo8.FullName
                                                                                                                        PhotoADD(FileNo, brfandir(8))
                                                                                                                        With New DirectoryInfo(brfandir(8) & "\")
                                                                                                                            ' This is the deepest level visited. Folders below
                                                                                                                            ' brfandir(9) are never read.
                                                                                                                            For Each dirinfo9 As DirectoryInfo In .GetDirectories.OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                                                                                If dirinfo9.Name <> "PhotoData" Then
                                                                                                                                    brfandir(9) = dirinfo9.FullName
                                                                                                                                    PhotoADD(FileNo, brfandir(9))
                                                                                                                                End If
                                                                                                                            Next
                                                                                                                        End With
                                                                                                                    End If
                                                                                                                Next
                                                                                                            End With
                                                                                                        End If
                                                                                                    Next
                                                                                                End With
                                                                                            End If
                                                                                        Next
                                                                                    End With
                                                                                End If
                                                                            Next
                                                                        End With
                                                                    End If
                                                                Next
                                                            End With
                                                        End If
                                                    Next
                                                End With
                                            End If
                                        Next
                                    End With
                                End If
                            Next
                        End With
                    End If
                Next
            End With
        Catch ex As Exception
            MsgBox("写真フォルダの読み込みに失敗したため出力を続行できません。" + vbCr + vbCr + ex.Message, MsgBoxStyle.Critical, Title:="電子納品データ出力エラー")
            ' The output file is closed before the directory is deleted, because the still-open
            ' PHOTO.XML lies inside ErrMess.
            FileClose(FileNo)
            Directory.Delete(ErrMess, True)
            Exit Sub
        End Try
        ' Written after the Try once the walk has completed.
        PrintLine(FileNo, "</photodata>")
        FileClose(FileNo)
        ' SjisSave is called only after FileClose, so it receives the complete file including the
        ' closing </photodata> tag.
        SjisSave(ErrMess & "\PHOTO\PHOTO.XML")

        ' PhotoVersion now holds the 適用要領基準 text, so the DTD number has to be derived again from
        ' DN_P before it is used in the file names.
        Select Case DN_P
            Case "デジタルR5.3"
                PhotoVersion = "05"
            Case "デジタルR2.3"
                PhotoVersion = "05"
            Case "デジタル28.3"
                PhotoVersion = "05"
            Case "デジタル22.9"
                PhotoVersion = "05"
            Case "デジタル20.5"
                PhotoVersion = "05"
            Case "デジタル18.1"
                PhotoVersion = "04"
            Case "デジタル16.6"
                PhotoVersion = "03"
            Case Else
        End Select
        Try
            ' The .DT_ file shipped in the program folder is written out under the .DTD name used
            ' in the DOCTYPE, replacing any existing copy.
            File.Copy(Application.StartupPath & "\PHOTO" & PhotoVersion & ".DT_", (ErrMess & "\PHOTO\PHOTO" & PhotoVersion & ".DTD"), True)
        Catch ex As Exception
            MsgBox("DTDファイルが存在しないか壊れているため出力を続行できません。" + vbCr + vbCr + "ソフトウェアを再インストールしてください。", MsgBoxStyle.Critical, Title:="電子納品データ出力エラー")
            ' This removes the PHOTO.XML just written as well. No Exit Sub is needed because this
            ' is the last statement of the method.
            Directory.Delete(ErrMess, True)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one 写真情報 element to PHOTO.XML (channel FileNo) for each photo of DirPath that has a
    ''' PhotoData\<name>.dta, read in the line order FrmPhotoEdit writes. The photo is copied into
    ''' ErrMess\PHOTO\PIC and its reference drawings into ErrMess\PHOTO\DRA; the drawings are also
    ''' noted in DraData (row 0 the photo name, rows 1 to 3 the drawing paths) for the volume split.
    ''' </summary>
    Private Sub PhotoADD(FileNo As Short, DirPath As String)
        ' DTD 04 and 03 name the description 請負者説明文, DTD 05 受注者説明文.
        Dim Setsumei As String = "受注者説明文"
        If DN_P = "デジタル18.1" Or DN_P = "デジタル16.6" Then Setsumei = "請負者説明文"
        ' Every file in the folder is examined, but only those with a matching .dta record are
        ' written. Array.Sort uses the default string comparer here, not the ordinal one used for
        ' folders.
        Dim Files() As String = Directory.GetFiles(DirPath)
        Array.Sort(Files)
        For Each Pic As String In Files
            ' Two files with the same base name but different extensions would both find this same
            ' record.
            Dim Dta As String = DirPath & "\PhotoData\" & Path.GetFileNameWithoutExtension(Pic) & ".dta"
            If Not File.Exists(Dta) Then Continue For
            Dim L As New List(Of String)
            Dim DtaNo As Short = FreeFile()
            FileOpen(DtaNo, Dta, OpenMode.Input)
            ' The whole record is read into L before parsing, so the .dta channel is closed again
            ' before anything is printed.
            Do Until EOF(DtaNo)
                L.Add(LineInput(DtaNo))
            Loop
            FileClose(DtaNo)
            ' n walks the record; Blk returns the lines up to a marker and steps past it.
            Dim n As Integer = 8
            ' Blk reads and changes the captured n, so the calls must come in the record's own
            ' order. If a marker line is missing, L(n) runs past the end and throws, and that
            ' exception reaches PHOTO05's Try and stops the output.
            Dim Blk = Function(Mark As String) As List(Of String)
                          Dim r As New List(Of String)
                          Do While L(n) <> Mark
                              r.Add(L(n))
                              n += 1
                          Loop
                          n += 1
                          Return r
                      End Function
            Dim Yobi As List(Of String) = Blk("予備ここまで")
            Dim Title As String = L(n), Kasyo As String = L(n + 1), Satuei As String = L(n + 2)
            n += 3
            ' A multi-line value is joined with CRLF and trimmed at both ends, so it becomes a
            ' single element that keeps its inner line breaks.
            Dim Sekou As String = String.Join(vbCrLf, Blk("施工管理ここまで")).Trim
            Dim Ukeoi As String = String.Join(vbCrLf, Blk("請負ここまで")).Trim
            Dim Daihyou As String = L(n), Teihin As String = L(n + 1)
            n += 2

            ' Photos from different folders share the single PIC folder, so a later photo with the
            ' same file name overwrites an earlier one.
            File.Copy(Pic, ErrMess & "\PHOTO\PIC\" & Path.GetFileName(Pic), True)
            PrintLine(FileNo, "<写真情報>")
            PrintLine(FileNo, "    <写真ファイル情報>")
            PrintLine(FileNo, "        <シリアル番号>" & L(0).Trim & "</シリアル番号>")
            PrintLine(FileNo, "        <写真ファイル名>" & Path.GetFileName(Pic) & "</写真ファイル名>")
            PrintLine(FileNo, "        <写真ファイル日本語名>" & L(2) & "</写真ファイル日本語名>")
            ' The media number is always written as 1.
            PrintLine(FileNo, "        <メディア番号>1</メディア番号>")
            PrintLine(FileNo, "    </写真ファイル情報>")
            PrintLine(FileNo, "    <撮影工種区分>")
            PrintLine(FileNo, "        <写真-大分類>" & L(3) & "</写真-大分類>")
            PrintLine(FileNo, "        <写真区分>" & L(4) & "</写真区分>")
            PrintLine(FileNo, "        <工種>" & L(5) & "</工種>")
            PrintLine(FileNo, "        <種別>" & L(6) & "</種別>")
            PrintLine(FileNo, "        <細別>" & L(7) & "</細別>")
            PrintLine(FileNo, "        <写真タイトル>" & Title & "</写真タイトル>")
            ' Blank 予備 lines are dropped rather than written as empty elements.
            For Each Y As String In Yobi
                If Y <> "" Then PrintLine(FileNo, "        <工種区分予備>" & Y & "</工種区分予備>")
            Next
            PrintLine(FileNo, "    </撮影工種区分>")
            ' Three drawing slots: file name, Japanese name, title, then the 付加情報予備 lines.
            Dim Cnt As Short = 0
            ' Each of the three drawing slots in the record takes three lines plus its own 予備
            ' block.
            For k As Short = 1 To 3
                Dim SName As String = L(n), SNameJ As String = L(n + 1), STitle As String = L(n + 2)
                n += 3
                ' The slot's block is consumed even when SName is blank, which keeps n aligned for
                ' the next slot and for the end of the record. The marker for slot 2, for example,
                ' is 施工予備2ここまで.
                Dim SYobi As List(Of String) = Blk("施工予備" & k & "ここまで")
                If SName <> "" Then
                    PrintLine(FileNo, "    <付加情報>")
                    PrintLine(FileNo, "        <参考図ファイル名>" & SName & "</参考図ファイル名>")
                    PrintLine(FileNo, "        <参考図ファイル日本語名>" & SNameJ & "</参考図ファイル日本語名>")
                    PrintLine(FileNo, "        <参考図タイトル>" & STitle & "</参考図タイトル>")
                    For Each Y As String In SYobi
                        If Y <> "" Then PrintLine(FileNo, "        <付加情報予備>" & Y & "</付加情報予備>")
                    Next
                    PrintLine(FileNo, "    </付加情報>")
                    ' The drawing file is expected in the PhotoData folder beside the .dta record.
                    File.Copy(DirPath & "\PhotoData\" & SName, ErrMess & "\PHOTO\DRA\" & SName, True)
                    ' On a photo's first drawing, the current DraData column is reused if its row
                    ' 0 is still empty. Otherwise a new column is added, so each photo that has
                    ' drawings gets exactly one column, and photos without drawings get none.
                    If Cnt = 0 Then
                        If DraData(0, DraC) <> "" Then
                            DraC = DraC + 1
                            ' ReDim Preserve can only enlarge the last dimension, so DraData is
                            ' laid out with photos as columns and the four rows fixed.
                            ReDim Preserve DraData(3, DraC)
                        End If
                        DraData(0, DraC) = Path.GetFileName(Pic)
                    End If
                    Cnt = Cnt + 1
                    ' Drawings fill rows 1 to 3 in slot order with no gaps. For example, if only
                    ' slots 2 and 3 are filled, the column holds the photo name in row 0 and those
                    ' two paths in rows 1 and 2.
                    DraData(Cnt, DraC) = DirPath & "\PhotoData\" & SName
                End If
            Next
            PrintLine(FileNo, "    <撮影情報>")
            PrintLine(FileNo, "        <撮影箇所>" & Kasyo & "</撮影箇所>")
            PrintLine(FileNo, "        <撮影年月日>" & Satuei & "</撮影年月日>")
            PrintLine(FileNo, "    </撮影情報>")
            ' These four fields come from the lines that follow 請負ここまで and the two single lines
            ' after it, read earlier in record order but written after the drawings.
            PrintLine(FileNo, "    <代表写真>" & Daihyou & "</代表写真>")
            PrintLine(FileNo, "    <提出頻度写真>" & Teihin & "</提出頻度写真>")
            PrintLine(FileNo, "    <施工管理値>" & Sekou & "</施工管理値>")
            PrintLine(FileNo, "    <" & Setsumei & ">" & Ukeoi & "</" & Setsumei & ">")
            PrintLine(FileNo, "</写真情報>")
        Next
    End Sub

End Class
