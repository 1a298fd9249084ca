Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes PHOTO\PHOTO.XML under ErrMess for the standard chosen in DN_P, lists photos via
    ''' PhotoADD, then copies the matching DTD. If that copy fails, the whole ErrMess folder is
    ''' deleted.
    ''' </summary>
    Private Sub PHOTO05()

        Dim FileNo As Short             'ファイル識別番号

        FileNo = FreeFile()
        ' OpenMode.Output replaces any existing PHOTO.XML. The PHOTO folder under ErrMess must
        ' already exist.
        FileOpen(FileNo, ErrMess & "\PHOTO\PHOTO.XML", OpenMode.Output)

        PrintLine(FileNo, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
        ' The default "05" stays when DN_P matches no case. For example, "デジタル18.1" gives "04", so
        ' the file names PHOTO04.DTD and DTD_version="04".
        Dim PhotoVersion As String = "05"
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
        ' This DTD name must match the file copied at the end. Both come from the same DN_P
        ' mapping.
        PrintLine(FileNo, "<!DOCTYPE photodata SYSTEM ""PHOTO" & PhotoVersion & ".DTD"">")
        PrintLine(FileNo, "<photodata DTD_version=""" & PhotoVersion & """>")
        PrintLine(FileNo, "<基礎情報>")
        PrintLine(FileNo, "    <写真フォルダ名>PHOTO/PIC</写真フォルダ名>")
        PrintLine(FileNo, "    <参考図フォルダ名>PHOTO/DRA</参考図フォルダ名>")
        ' The last character of DN_G picks the category: 電 gives 電通, 機 gives 機械, anything else
        ' (including an empty DN_G) gives 土木.
        Dim Kubun As String = "土木"
        If Strings.Right(DN_G, 1) = "電" Then
            Kubun = "電通"
        ElseIf Strings.Right(DN_G, 1) = "機" Then
            Kubun = "機械"
        End If
        ' PhotoVersion is reused here for the standard label, e.g. 土木 & "202303-01" gives
        ' "土木202303-01". An unmatched DN_P leaves "05" in the element.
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
        ' Any exception in the folder walk is swallowed. The closing tag is still written and the
        ' file closed, so the index may list only part of the photos.
        Try
            Dim dirinfo As DirectoryInfo
            With CType(New DirectoryInfo(EnvPath & "\XML_Data\"), DirectoryInfo)
                ' Slot n holds the folder path at depth n. Only slots 0 to 9 are used.
                Dim brfandir As String() = New String(10) {}
                For Each dirinfo In .GetDirectories
                    ' Only the top level also skips 未分類. Every level skips PhotoData. Top-level
                    ' folders are never passed to PhotoADD, only their subfolders.
                    If dirinfo.Name <> "PhotoData" And dirinfo.Name <> "未分類" Then
                        brfandir(0) = dirinfo.FullName
                        With CType(New DirectoryInfo(brfandir(0) & "\"), DirectoryInfo)
                            For Each dirinfo1 As DirectoryInfo In .GetDirectories
                                If dirinfo1.Name <> "PhotoData" Then
                                    brfandir(1) = dirinfo1.FullName
                                    ' Each folder is written before its subfolders, so entries
                                    ' follow a depth-first, parent-first order.
                                    PhotoADD(FileNo, brfandir(1))
                                    With CType(New DirectoryInfo(brfandir(1) & "\"), DirectoryInfo)
                                        For Each dirinfo2 As DirectoryInfo In .GetDirectories
                                            If dirinfo2.Name <> "PhotoData" Then
                                                brfandir(2) = dirinfo2.FullName
                                                PhotoADD(FileNo, brfandir(2))
                                                With CType(New DirectoryInfo(brfandir(2) & "\"), DirectoryInfo)
                                                    For Each dirinfo3 As DirectoryInfo In .GetDirectories
                                                        If dirinfo3.Name <> "PhotoData" Then
                                                            brfandir(3) = dirinfo3.FullName
                                                            PhotoADD(FileNo, brfandir(3))
                                                            With CType(New DirectoryInfo(brfandir(3) & "\"), DirectoryInfo)
                                                                For Each dirinfo4 As DirectoryInfo In .GetDirectories
                                                                    If dirinfo4.Name <> "PhotoData" Then
                                                                        brfandir(4) = dirinfo4.FullName
                                                                        PhotoADD(FileNo, brfandir(4))
                                                                        With CType(New DirectoryInfo(brfandir(4) & "\"), DirectoryInfo)
                                                                            For Each dirinfo5 As DirectoryInfo In .GetDirectories
                                                                                If dirinfo5.Name <> "PhotoData" Then
                                                                                    brfandir(5) = dirinfo5.FullName
                                                                                    PhotoADD(FileNo, brfandir(5))
                                                                                    With CType(New DirectoryInfo(brfandir(5) & "\"), DirectoryInfo)
                                                                                        For Each dirinfo6 As DirectoryInfo In .GetDirectories
                                                                                            If dirinfo6.Name <> "PhotoData" Then
                                                                                                brfandir(6) = dirinfo6.FullName
                                                                                                PhotoADD(FileNo, brfandir(6))
                                                                                                With CType(New DirectoryInfo(brfandir(6) & "\"), DirectoryInfo)
                                                                                                    For Each dirinfo7 As DirectoryInfo In .GetDirectories
                                                                                                        If dirinfo7.Name <> "PhotoData" Then
                                                                                                            brfandir(7) = dirinfo7.FullName
                                                                                                            PhotoADD(FileNo, brfandir(7))
                                                                                                            With CType(New DirectoryInfo(brfandir(7) & "\"), DirectoryInfo)
                                                                                                                For Each dirinfo8 As DirectoryInfo In .GetDirectories
                                                                                                                    If dirinfo8.Name <> "PhotoData" Then
                                                                                                                        brfandir(8) = dirinfo8.FullName
                                                                                                                        PhotoADD(FileNo, brfandir(8))
                                                                                                                        With CType(New DirectoryInfo(brfandir(8) & "\"), DirectoryInfo)
                                                                                                                            For Each dirinfo9 As DirectoryInfo In .GetDirectories
                                                                                                                                If dirinfo9.Name <> "PhotoData" Then
                                                                                                                                    brfandir(9) = dirinfo9.FullName
                                                                                                                                    ' This is the deepest level visited: ten levels
                                                                                                                                    ' below XML_Data. Folders below it are not listed.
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

        End Try
        ' Written after the Try so the root element is closed even when the walk fails.
        PrintLine(FileNo, "</photodata>")
        ' The file must be closed before the delete below, or the removal of ErrMess could fail on
        ' the open PHOTO.XML.
        FileClose(FileNo)

        ' Recomputed because PhotoVersion now holds the standard label, not the DTD number. This
        ' mapping must stay in step with the first one.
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
            ' The .DT_ shipped beside the executable is copied as .DTD, overwriting any copy
            ' already in the output.
            File.Copy(Application.StartupPath & "\PHOTO" & PhotoVersion & ".DT_", (ErrMess & "\PHOTO\PHOTO" & PhotoVersion & ".DTD"), True)
        Catch ex As Exception
            MsgBox("DTDファイルが存在しないか壊れているため出力を続行できません。" + vbCr + vbCr + "ソフトウェアを再インストールしてください。", MsgBoxStyle.Critical, Title:="電子納品データ出力エラー")
            ' Deletes ErrMess recursively, removing the PHOTO.XML just written and everything else
            ' in that folder, so no incomplete delivery is left.
            Directory.Delete(ErrMess, True)
        End Try

    End Sub


End Class
