' Exports the electronic delivery data: the user confirms, a data check runs, and its outcome in
' the shared ErrMess decides whether output continues. PHOTO05 then builds the output and leaves
' its folder path in ErrMess. With no capacity limit (CusCap = 0), that folder is indexed once.
' Otherwise each picture, with its matching drawings, is spread over numbered folders so that none
' goes over CusCap megabytes, using GetDirectorySize. Each numbered folder is then indexed by
' INDEX_C or INDEX_D, chosen by the first character of DN_G.
Partial Public Class FrmMain
    Inherits Form

    Private Sub TolE_Click(sender As Object, e As EventArgs) Handles Mnu_DenS.Click, TolE.Click

        ' 開いている場合は閉じる
        Dim frm As Form
        ' Any check window already open is found by its title and closed, so a fresh one is used
        ' below.
        For Each frm In My.Application.OpenForms 'ウィンドウを巡回する
            If frm.Text = "電子納品データの確認" Then
                frm.Close()
                Exit For
            End If
        Next
        If MsgBox("電子納品データの出力を行います。" & vbCr & vbCr & _
  "OKボタンをクリックしてデータチェックを行ってください。", _
                            MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "電子納品データ出力") = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' ErrMess is given a placeholder value before the check runs, and only "OK" left in it
        ' afterwards lets output go on.
        ErrMess = "How"
        Dim FrmF_Data As New FrmDataCheck
        FrmF_Data.Show()
        FrmF_Data.Close()
        If ErrMess = "OK" Then
            MsgBox("情報に不備はありません。データ出力を続行します。", MsgBoxStyle.Information, "電子納品データの確認終了")
            Dim FrmD_Data As New FrmE_Data
            FrmD_Data.ShowDialog()
        Else
            MsgBox("情報に不備があります。内容を確認してください。", MsgBoxStyle.Information, "電子納品データの確認終了")
            ' On failure the check form is shown again modally so the user can read the problems,
            ' then disposed, and output stops.
            Dim FrmD_Data1 As New FrmDataCheck
            FrmD_Data1.ShowDialog()
            FrmD_Data1.Dispose()
            Exit Sub
        End If
        If ErrMess = "" Then Exit Sub
        ' The progress form stays open while the output is built and is closed on each exit path
        ' below.
        Dim F As New FrmAccess
        F.Show()
        DraC = 0
        ' DraC and DraData are reset before PHOTO05, so entries from an earlier run are not
        ' carried over.
        ReDim DraData(3, 0)
        PHOTO05()
        ' PHOTO05 removes ErrMess when it cannot finish, and has told the user why.
        If Not System.IO.Directory.Exists(ErrMess) Then F.Close() : Exit Sub
        Dim idx As Short
        Dim kIdx As Short
        idx = 1
        kIdx = 1
        ' A CusCap of zero means there is no size limit, so the whole output is indexed once as
        ' folder 1 of 1.
        If CusCap = 0 Then
            Dim TmpPath As String
            TmpPath = ErrMess
            If Strings.Left(DN_G, 1) = "工" Then
                INDEX_C(idx, kIdx, TmpPath)
            Else
                INDEX_D(idx, kIdx, TmpPath)
            End If
        Else

            '写真データが置かれているフォルダを取得
            Dim picDir As New System.IO.DirectoryInfo(ErrMess & "\PHOTO\PIC")
            Dim TmpPath As String

            Dim picInfo As System.IO.FileInfo
            For Each picInfo In picDir.GetFiles()
                ' Folders are named "<n>枚目", starting at 1; idx is the folder currently being
                ' filled.
                TmpPath = ErrMess & "\" & CStr(idx) & "枚目"
                ' A new folder gets the PHOTO skeleton, a copy of PHOTO.XML and a DTD template
                ' from the startup folder. The .DT_ template is saved as .DTD and is chosen by
                ' DN_P: "04" for 18.1, "03" for 16.6, and "05" for the newer values and any
                ' unlisted value.
                If System.IO.Directory.Exists(TmpPath) = False Then
                    System.IO.Directory.CreateDirectory(TmpPath)
                    System.IO.Directory.CreateDirectory(TmpPath & "\PHOTO\PIC")
                    System.IO.Directory.CreateDirectory(TmpPath & "\PHOTO\DRA")
                    System.IO.File.Copy(ErrMess & "\PHOTO\PHOTO.XML", TmpPath & "\PHOTO\PHOTO.XML", True)
                    Dim Sho As String
                    Sho = "05"
                    Select Case DN_P
                        Case "デジタルR5.3"
                            Sho = "05"
                        Case "デジタルR2.3"
                            Sho = "05"
                        Case "デジタル28.3"
                            Sho = "05"
                        Case "デジタル22.9"
                            Sho = "05"
                        Case "デジタル20.5"
                            Sho = "05"
                        Case "デジタル18.1"
                            Sho = "04"
                        Case "デジタル16.6"
                            Sho = "03"
                    End Select
                    System.IO.File.Copy(Application.StartupPath & "\PHOTO" & Sho & ".DT_", TmpPath & "\PHOTO\PHOTO" & Sho & ".DTD", True)
                End If
                ' The picture is copied first, and the folder is measured afterwards, so the size
                ' check below includes it.
                System.IO.File.Copy(picInfo.FullName, TmpPath & "\PHOTO\PIC\" & picInfo.Name, True)
                Dim n As Short
                ' Drawings are matched by base name without extension, so a DraData(0, n) of the
                ' same stem as P0001.JPG matches it. Column 1 is always copied; columns 2 and 3
                ' are copied only when they are not empty.
                For n = 0 To DraC
                    If System.IO.Path.GetFileNameWithoutExtension(picInfo.Name) = System.IO.Path.GetFileNameWithoutExtension(DraData(0, n)) Then
                        System.IO.File.Copy(DraData(1, n), TmpPath & "\PHOTO\DRA\" & System.IO.Path.GetFileName(DraData(1, n)), True)
                        If DraData(2, n) <> "" Then
                            System.IO.File.Copy(DraData(2, n), TmpPath & "\PHOTO\DRA\" & System.IO.Path.GetFileName(DraData(2, n)), True)
                        End If
                        If DraData(3, n) <> "" Then
                            System.IO.File.Copy(DraData(3, n), TmpPath & "\PHOTO\DRA\" & System.IO.Path.GetFileName(DraData(3, n)), True)
                        End If
                    End If
                Next
                Dim dirSiz As Long
                dirSiz = GetDirectorySize(New System.IO.DirectoryInfo(TmpPath))
                ' dirSiz is in bytes, and dividing by 1024^2 gives MB. With CusCap = 650 and a
                ' folder of 700 MB, 650 < 700, so the last picture and its drawings are taken back
                ' out and moved on to the next folder.
                If CusCap < dirSiz / 1024 ^ 2 Then
                    System.IO.File.Delete(TmpPath & "\PHOTO\PIC\" & picInfo.Name)
                    For n = 0 To DraC
                        If System.IO.Path.GetFileNameWithoutExtension(picInfo.Name) = System.IO.Path.GetFileNameWithoutExtension(DraData(0, n)) Then
                            System.IO.File.Delete(TmpPath & "\PHOTO\DRA\" & System.IO.Path.GetFileName(DraData(1, n)))
                            If DraData(2, n) <> "" Then
                                System.IO.File.Delete(TmpPath & "\PHOTO\DRA\" & System.IO.Path.GetFileName(DraData(2, n)))
                            End If
                            If DraData(3, n) <> "" Then
                                System.IO.File.Delete(TmpPath & "\PHOTO\DRA\" & System.IO.Path.GetFileName(DraData(3, n)))
                            End If
                        End If
                    Next
                    idx = idx + 1

                    ' kIdx records the highest folder number used, which later becomes the total
                    ' passed to the index writers.
                    kIdx = idx
                    TmpPath = ErrMess & "\" & CStr(idx) & "枚目"
                    ' The overflow folder is set up the same way as above, and the picture that
                    ' did not fit becomes its first content.
                    If System.IO.Directory.Exists(TmpPath) = False Then
                        System.IO.Directory.CreateDirectory(TmpPath)
                        System.IO.Directory.CreateDirectory(TmpPath & "\PHOTO\PIC")
                        System.IO.Directory.CreateDirectory(TmpPath & "\PHOTO\DRA")
                        System.IO.File.Copy(ErrMess & "\PHOTO\PHOTO.XML", TmpPath & "\PHOTO\PHOTO.XML", True)
                        Dim Sho As String
                        Sho = "05"
                        Select Case DN_P
                            Case "デジタルR5.3"
                                Sho = "05"
                            Case "デジタルR2.3"
                                Sho = "05"
                            Case "デジタル28.3"
                                Sho = "05"
                            Case "デジタル22.9"
                                Sho = "05"
                            Case "デジタル20.5"
                                Sho = "05"
                            Case "デジタル18.1"
                                Sho = "04"
                            Case "デジタル16.6"
                                Sho = "03"
                        End Select
                        System.IO.File.Copy(Application.StartupPath & "\PHOTO" & Sho & ".DT_", TmpPath & "\PHOTO\PHOTO" & Sho & ".DTD", True)
                        System.IO.File.Copy(picInfo.FullName, TmpPath & "\PHOTO\PIC\" & picInfo.Name, True)
                        For n = 0 To DraC
                            If System.IO.Path.GetFileNameWithoutExtension(picInfo.Name) = System.IO.Path.GetFileNameWithoutExtension(DraData(0, n)) Then
                                System.IO.File.Copy(DraData(1, n), TmpPath & "\PHOTO\DRA\" & System.IO.Path.GetFileName(DraData(1, n)), True)
                                If DraData(2, n) <> "" Then
                                    System.IO.File.Copy(DraData(2, n), TmpPath & "\PHOTO\DRA\" & System.IO.Path.GetFileName(DraData(2, n)), True)
                                End If
                                If DraData(3, n) <> "" Then
                                    System.IO.File.Copy(DraData(3, n), TmpPath & "\PHOTO\DRA\" & System.IO.Path.GetFileName(DraData(3, n)), True)
                                End If
                            End If
                        Next

                    End If
                End If


            Next
            ' Once every picture has been distributed, the source PHOTO folder is removed, leaving
            ' only the numbered folders.
            System.IO.Directory.Delete(ErrMess & "\PHOTO", True)

            ' Each folder is indexed with its own number and the total kIdx. For example, three
            ' folders give the calls (1,3), (2,3) and (3,3).
            For idx = 1 To kIdx
                TmpPath = ErrMess & "\" & CStr(idx) & "枚目"
                If Strings.Left(DN_G, 1) = "工" Then
                    INDEX_C(idx, kIdx, TmpPath)
                Else
                    INDEX_D(idx, kIdx, TmpPath)
                End If
            Next
        End If
        Cxl = False
        F.Close()
        ' ErrMess now holds the output path. Explorer opens it in a new window only if the user
        ' answers Yes.
        If MsgBox("データ出力が完了しました。出力先のフォルダを表示しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "電子納品データ出力") = MsgBoxResult.Yes Then Process.Start("EXPLORER.EXE", "/n, " & ErrMess)

    End Sub

    ''' <summary>
    ''' Returns the total size in bytes of all files below dirInfo, adding up its own files and then
    ''' recursing into each subfolder. An empty tree returns 0.
    ''' </summary>
    Public Shared Function GetDirectorySize(ByVal dirInfo As System.IO.DirectoryInfo) As Long
        Dim size As Long = 0
        Dim fi As System.IO.FileInfo
        Dim di As System.IO.DirectoryInfo
        For Each fi In dirInfo.GetFiles()
            size += fi.Length
        Next
        For Each di In dirInfo.GetDirectories()
            size += GetDirectorySize(di)
        Next
        Return size
    End Function
    ''' <summary>
    ''' The XML writers print in the system code page: Shift_JIS on Japanese Windows, but UTF-8
    ''' under Mono. The files declare shift_jis, so they are saved again in it.
    ''' </summary>
    Private Shared Sub SjisSave(ByVal FileName As String)
        ' The whole file is read into memory and decoded with the default code page. It is then
        ' written back to the same path in shift_jis, replacing the original.
        System.IO.File.WriteAllText(FileName, System.IO.File.ReadAllText(FileName, System.Text.Encoding.Default), System.Text.Encoding.GetEncoding("shift_jis"))
    End Sub
End Class
