' Builds the folder tree from the directories under EnvPath\XML_Data. While it does so, it records
' in MdlMain.PhotoNo and MdlMain.SankoNo which photo and reference numbers existing file names
' already use, growing those arrays and MaxPhotoNo/MaxSankoNo as it goes. Each TreeNode's Name
' holds a full folder path, and tv_folderLoad, AddSubNodes and AddSubNodes2 read it back to find
' the next folder to scan. inFindPath reads a saved file to set FindPath, which ImgExist then uses
' to repoint missing image paths before it falls back to the PhotoOpenEr dialog. The remaining
' methods choose between the normal and B-format save routines from PathName, PathNameB and the
' save-type settings.
Option Explicit On
Imports System.IO
Imports System.Web

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds tv_Folder in this order: a root node for XML_Data, then the 未分類 node, then the
    ''' other folders through AddSubNodes. It then expands all nodes and calls DenChange. The
    ''' photo-number arrays are only added to here and are not cleared, so numbers marked by an
    ''' earlier load stay marked.
    ''' </summary>
    Private Sub tv_folderLoad()
        lblStatus.Text = "登録済みのフォルダを復元しています。"

        ' 電子納品
        Dim sPath As String = EnvPath & "\XML_Data"
        ' Clearing first means each call starts from an empty tree. The root is added with the
        ' XML_Data path as its key, so its Name is the folder that AddSubNodes lists.
        tv_Folder.Nodes.Clear()
        tv_Folder.Nodes.Add(sPath, " ")


        '<<未分類をセット>>
        sPath = EnvPath & "\XML_Data\未分類"

        Dim oNode1 As TreeNode
        Dim oNode2 As TreeNode = tv_Folder.Nodes(0)

        oNode1 = New TreeNode("未分類 ")
        oNode1.Name = sPath
        ' The 未分類 folder is created when it does not exist yet, so the GetFiles and DirectoryInfo
        ' calls on oNode1.Name below have a folder to read.
        If Not Directory.Exists(sPath) Then
            Directory.CreateDirectory(sPath)
        End If


        Dim nCount As Short
        ' The PhotoData scan and the bracketed count both run only when 未分類 holds files directly.
        ' An empty 未分類 gets a plain label, and its PhotoData folder is not read.
        If Directory.GetFiles(oNode1.Name).Length <> 0 Then

            Dim diPicInfo As New DirectoryInfo(oNode1.Name)
            Dim aryFI As FileInfo() = diPicInfo.GetFiles()
            Dim oFI As FileInfo
            For Each oFI In aryFI
                Dim tmpStr As String = Mid(Path.GetFileNameWithoutExtension(oFI.Name), 2)

                ' Everything after the first character of the file name must parse as an integer
                ' that fits in a Short. For example, a name with "12" after its first letter gives
                ' photo number 12. A non-numeric name or a value above 32767 is skipped and gives
                ' no photo number.
                If Not Short.TryParse(tmpStr, nCount) Then Continue For
                ' Grows the array when a number reaches MaxPhotoNo. For example, with MaxPhotoNo =
                ' 5, a file named P12 with any extension gives 12. MaxPhotoNo then becomes 13 and
                ' PhotoNo is resized to 0..13.
                If MdlMain.MaxPhotoNo <= nCount Then
                    MdlMain.MaxPhotoNo = nCount + 1
                    ' ReDim Preserve keeps the earlier True marks while the upper bound grows.
                    ' Because the bound is MaxPhotoNo, which is nCount + 1, index nCount fits.
                    ReDim Preserve MdlMain.PhotoNo(0 To MdlMain.MaxPhotoNo)
                End If
                MdlMain.PhotoNo(nCount) = True
            Next

            ' Only PhotoData files whose names begin with D count as reference numbers. They use
            ' the same after-first-character rule and the same growth as PhotoNo, and other files
            ' in PhotoData are ignored.
            If Not Directory.Exists(oNode1.Name & "\PhotoData") Then
                Directory.CreateDirectory(oNode1.Name & "\PhotoData")
            End If
            Dim diPicInfo0 As New DirectoryInfo(oNode1.Name & "\PhotoData")
            Dim aryFI0 As FileInfo() = diPicInfo0.GetFiles()
            Dim oFI0 As FileInfo
            For Each oFI0 In aryFI0
                If Microsoft.VisualBasic.Left(oFI0.Name, 1) = "D" Then
                    Dim nCount0 As Short
                    If Not Short.TryParse(Mid(Path.GetFileNameWithoutExtension(oFI0.Name), 2), nCount0) Then Continue For
                    If MdlMain.MaxSankoNo <= nCount0 Then
                        MdlMain.MaxSankoNo = nCount0 + 1
                        ReDim Preserve MdlMain.SankoNo(0 To MdlMain.MaxSankoNo)
                    End If
                    MdlMain.SankoNo(nCount0) = True
                End If
            Next

            '---ここから写真登録枚数を表示(2011/06/13)---

            oNode1.Text = oNode1.Text & "(" & Directory.GetFiles(oNode1.Name).Length & ")"
            ' The bracketed count is the number of files directly in 未分類, not in its PhotoData
            ' folder. The bold font marks a folder that holds files.
            oNode1.NodeFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)

            '---ここまで写真登録枚数を表示(2011/06/13)---
        End If
        ' 未分類 is added before AddSubNodes runs, so it is the root's first child. AddSubNodes skips
        ' the folder of that name so no second node is made for it.
        oNode2.Nodes.Add(oNode1)
        ' AddSubNodes receives the root, so the first-level folders under XML_Data become its
        ' children after 未分類.
        Call AddSubNodes(oNode2)

        lblStatus.Text = ""

        '<<すべて表示>>
        tv_Folder.ExpandAll()

        'DIN設定判定
        Call DenChange()

    End Sub
    ''' <summary>
    ''' Adds one node for each folder under ParentNode's path, then walks down through nine more
    ''' nested levels. AddSubNodes2 labels those levels 区分, 工種, 種別, 細別 and 予備1 to 予備5, and folders
    ''' below 予備5 are not read. PhotoData folders never become nodes, and at the first level 未分類 is
    ''' skipped as well.
    ''' </summary>
    Private Sub AddSubNodes(ByVal ParentNode As TreeNode)
        Try
            Dim diSubFolder As New DirectoryInfo(ParentNode.Name & "\")


            '<<最大10階層まで>>
            Dim oNode As TreeNode
            ' Only slots 0 to 8 are used. Slot 0 holds the current first-level node, slot 1 its
            ' current 区分 node, and so on up to slot 8 for 予備4, and each inner loop uses the slot
            ' above it as its parent.
            Dim ChildNode(10) As TreeNode
            Dim pData As String

            ' フォルダ内のすべてのサブフォルダ名を取得
            For Each diPicInfo0 As DirectoryInfo In diSubFolder.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)

                ' Lets the form repaint and handle input between first-level folders, since the
                ' whole scan runs on the form's thread.
                Application.DoEvents()

                ' Any exception inside one first-level folder's subtree ends the rest of that
                ' subtree. This can be an unreadable directory, or a failed delete or missing node
                ' after AddSubNodes2. Nodes already added stay, and the loop moves on to the next
                ' first-level folder.
                Try
                ' PhotoDataフォルダでない場合
                If Not diPicInfo0.Name = "PhotoData" And Not diPicInfo0.Name = "未分類" Then

                    ' ノードを作成
                    oNode = New TreeNode(Mid(diPicInfo0.Name, 4))
                    ' The label drops the first three characters of the folder name, so a folder
                    ' 01_Road shows as Road. The Name keeps the full path for the deeper scans.
                    oNode.Name = ParentNode.Name & "\" & diPicInfo0.Name

                    '---ここから写真登録枚数を表示(2011/06/01)---

                    If Directory.GetFiles(oNode.Name).Length <> 0 Then

                        ' Only the file count is shown at this level. Unlike 未分類 and the deeper
                        ' levels, these files are not parsed into PhotoNo, and their PhotoData
                        ' folder is not scanned for SankoNo.
                        oNode.Text = oNode.Text & "(" & Directory.GetFiles(oNode.Name).Length & ")"
                        oNode.NodeFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)

                    End If

                    '---ここまで写真登録枚数を表示(2011/06/01)---

                    ' ノードを追加
                    ParentNode.Nodes.Add(oNode)

                    ' 追加したノードを子孫ノードの追加先にする
                    ChildNode(0) = ParentNode.Nodes(ParentNode.Nodes.Count - 1)
                    ' A PhotoData folder is created under each first-level folder before its
                    ' subfolders are listed. The new folder then appears in GetDirectories and is
                    ' skipped by the name check below.
                    Dim diSubFolder1 As New DirectoryInfo(ChildNode(0).Name & "\")
                    If Not IO.Directory.Exists(diSubFolder1.FullName & "PhotoData") Then
                        IO.Directory.CreateDirectory(diSubFolder1.FullName & "PhotoData")
                    End If
                    ' フォルダ内のすべてのサブフォルダ名を取得
                    For Each diPicInfo1 As DirectoryInfo In diSubFolder1.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                        ' PhotoDataフォルダでない場合
                        If Not diPicInfo1.Name = "PhotoData" Then
                            ' When AddSubNodes2 returns normally, its node is the last child of
                            ' ChildNode(0). Nodes(Count - 1) on the next line is therefore the
                            ' node for diPicInfo1, and it becomes the parent for the next level.
                            pData = "区分："
                            Call AddSubNodes2(pData, diPicInfo1, ChildNode(0))

                            ChildNode(1) = ChildNode(0).Nodes(ChildNode(0).Nodes.Count - 1)
                            Dim diSubFolder2 As New DirectoryInfo(ChildNode(1).Name & "\")
                            If Not IO.Directory.Exists(diSubFolder2.FullName & "PhotoData") Then
                                IO.Directory.CreateDirectory(diSubFolder2.FullName & "PhotoData")
                            End If
                            ' フォルダ内のすべてのサブフォルダ名を取得
                            For Each diPicInfo2 As DirectoryInfo In diSubFolder2.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                ' PhotoDataフォルダでない場合
                                If Not diPicInfo2.Name = "PhotoData" Then
                                    ' Each deeper level repeats the same steps with the next label
                                    ' and the next ChildNode slot. It adds the node, takes it as
                                    ' the new parent, makes sure its PhotoData folder exists, then
                                    ' lists its subfolders.
                                    pData = "工種："
                                    Call AddSubNodes2(pData, diPicInfo2, ChildNode(1))

                                    ChildNode(2) = ChildNode(1).Nodes(ChildNode(1).Nodes.Count - 1)
                                    Dim diSubFolder3 As New DirectoryInfo(ChildNode(2).Name & "\")
                                    If Not IO.Directory.Exists(diSubFolder3.FullName & "PhotoData") Then
                                        IO.Directory.CreateDirectory(diSubFolder3.FullName & "PhotoData")
                                    End If
                                    ' フォルダ内のすべてのサブフォルダ名を取得
                                    For Each diPicInfo3 As DirectoryInfo In diSubFolder3.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                        ' PhotoDataフォルダでない場合
                                        If Not diPicInfo3.Name = "PhotoData" Then
                                            pData = "種別："
                                            Call AddSubNodes2(pData, diPicInfo3, ChildNode(2))

                                            ChildNode(3) = ChildNode(2).Nodes(ChildNode(2).Nodes.Count - 1)
                                            Dim diSubFolder4 As New DirectoryInfo(ChildNode(3).Name & "\")
                                            If Not IO.Directory.Exists(diSubFolder4.FullName & "PhotoData") Then
                                                IO.Directory.CreateDirectory(diSubFolder4.FullName & "PhotoData")
                                            End If
                                            ' フォルダ内のすべてのサブフォルダ名を取得
                                            For Each diPicInfo4 As DirectoryInfo In diSubFolder4.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                ' PhotoDataフォルダでない場合
                                                If Not diPicInfo4.Name = "PhotoData" Then
                                                    pData = "細別："
                                                    Call AddSubNodes2(pData, diPicInfo4, ChildNode(3))

                                                    ChildNode(4) = ChildNode(3).Nodes(ChildNode(3).Nodes.Count - 1)
                                                    Dim diSubFolder5 As New DirectoryInfo(ChildNode(4).Name & "\")
                                                    If Not IO.Directory.Exists(diSubFolder5.FullName & "PhotoData") Then
                                                        IO.Directory.CreateDirectory(diSubFolder5.FullName & "PhotoData")
                                                    End If
                                                    ' フォルダ内のすべてのサブフォルダ名を取得
                                                    For Each diPicInfo5 As DirectoryInfo In diSubFolder5.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                        ' PhotoDataフォルダでない場合
                                                        If Not diPicInfo5.Name = "PhotoData" Then
                                                            pData = "予備1："
                                                            Call AddSubNodes2(pData, diPicInfo5, ChildNode(4))

                                                            ChildNode(5) = ChildNode(4).Nodes(ChildNode(4).Nodes.Count - 1)
                                                            Dim diSubFolder6 As New DirectoryInfo(ChildNode(5).Name & "\")
                                                            If Not IO.Directory.Exists(diSubFolder6.FullName & "PhotoData") Then
                                                                IO.Directory.CreateDirectory(diSubFolder6.FullName & "PhotoData")
                                                            End If
                                                            ' フォルダ内のすべてのサブフォルダ名を取得
                                                            For Each diPicInfo6 As DirectoryInfo In diSubFolder6.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                ' PhotoDataフォルダでない場合
                                                                If Not diPicInfo6.Name = "PhotoData" Then
                                                                    pData = "予備2："
                                                                    Call AddSubNodes2(pData, diPicInfo6, ChildNode(5))

                                                                    ChildNode(6) = ChildNode(5).Nodes(ChildNode(5).Nodes.Count - 1)
                                                                    Dim diSubFolder7 As New DirectoryInfo(ChildNode(6).Name & "\")
                                                                    If Not IO.Directory.Exists(diSubFolder7.FullName & "PhotoData") Then
                                                                        IO.Directory.CreateDirectory(diSubFolder7.FullName & "PhotoData")
                                                                    End If
                                                                    ' フォルダ内のすべてのサブフォルダ名を取得
                                                                    For Each diPicInfo7 As DirectoryInfo In diSubFolder7.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                        ' PhotoDataフォルダでない場合
                                                                        If Not diPicInfo7.Name = "PhotoData" Then
                                                                            pData = "予備3："
                                                                            Call AddSubNodes2(pData, diPicInfo7, ChildNode(6))

                                                                            ChildNode(7) = ChildNode(6).Nodes(ChildNode(6).Nodes.Count - 1)
                                                                            Dim diSubFolder8 As New DirectoryInfo(ChildNode(7).Name & "\")
                                                                            If Not IO.Directory.Exists(diSubFolder8.FullName & "PhotoData") Then
                                                                                IO.Directory.CreateDirectory(diSubFolder8.FullName & "PhotoData")
                                                                            End If
                                                                            ' フォルダ内のすべてのサブフォルダ名を取得
                                                                            For Each diPicInfo8 As DirectoryInfo In diSubFolder8.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                                ' PhotoDataフォルダでない場合
                                                                                If Not diPicInfo8.Name = "PhotoData" Then
                                                                                    pData = "予備4："
                                                                                    Call AddSubNodes2(pData, diPicInfo8, ChildNode(7))

                                                                                    ChildNode(8) = ChildNode(7).Nodes(ChildNode(7).Nodes.Count - 1)
                                                                                    Dim diSubFolder9 As New DirectoryInfo(ChildNode(8).Name & "\")
                                                                                    If Not IO.Directory.Exists(diSubFolder9.FullName & "PhotoData") Then
                                                                                        IO.Directory.CreateDirectory(diSubFolder9.FullName & "PhotoData")
                                                                                    End If
                                                                                    ' フォルダ内のすべてのサブフォルダ名を取得
                                                                                    For Each diPicInfo9 As DirectoryInfo In diSubFolder9.GetDirectories().OrderBy(Function(d) d.Name, StringComparer.Ordinal)
                                                                                        ' PhotoDataフォルダでない場合
                                                                                        If Not diPicInfo9.Name = "PhotoData" Then
                                                                                            ' 予備5 is the deepest level read. Its node is added,
                                                                                            ' but its subfolders are not listed and no PhotoData
                                                                                            ' folder is created for it here.
                                                                                            pData = "予備5："
                                                                                            Call AddSubNodes2(pData, diPicInfo9, ChildNode(8))

                                                                                            '二大次層以降を表示しない=2013/04/02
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
                Catch ex1 As Exception
                    ' A first-level folder that cannot be read is skipped, and the scan goes on.
                End Try


            Next
        Catch ex As Exception
            ' A failure outside a single first-level folder stops the scan here without a message.
            ' The tree keeps the nodes added so far, and PhotoNo and SankoNo keep the numbers
            ' already recorded.
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Creates the node for one labelled folder under P_Node. When the folder holds files, it
    ''' records their photo numbers, deletes files whose names fail the digit check, records
    ''' reference numbers from PhotoData and shows the count of files left. KB is the level label
    ''' placed before the shortened folder name.
    ''' </summary>
    Private Sub AddSubNodes2(ByVal KB As String, ByVal oFolder As DirectoryInfo, ByVal P_Node As TreeNode)

        ' ノードを作成
        Dim oNode2 As TreeNode = New TreeNode(KB & Mid(oFolder.Name, 4) & " ")
        ' The node text is the label, then the folder name without its first three characters,
        ' then a space. For example, 工種： with folder 02_Paving gives 工種：Paving followed by a
        ' space.
        oNode2.Name = P_Node.Name & "\" & oFolder.Name


        Dim diPicInfo2 As New DirectoryInfo(oNode2.Name)

        '---ここから写真登録枚数を表示(2011/06/01)---

        If Directory.GetFiles(oNode2.Name).Length <> 0 Then

            Dim aryFI As FileInfo() = diPicInfo2.GetFiles()
            Dim oFI As FileInfo
            For Each oFI In aryFI
                '非xmlを削除する
                Dim j As Short
                ' FileNo is the name without its extension, from the second character on. For
                ' example, A0007.xml gives 0007, which passes the digit check and parses to 7.
                Dim FileNo As String = Mid(Path.GetFileNameWithoutExtension(oFI.Name), 2)

                Dim Res As Boolean = True
                ' Any name whose part after the first character has a non-digit is deleted from
                ' disk on every tree load. A one-character name leaves FileNo empty, so Res stays
                ' True and the file is kept but gives no photo number.
                For j = 0 To FileNo.Length - 1
                    If Char.IsDigit(FileNo, j) = False Then
                        Res = False
                    End If
                Next

                If Res = True Then
                    'ファイル名通りの場合は処理に反映

                    Dim nCount As Short
                    ' A name that is all digits but still fails Short.TryParse, such as a number
                    ' above 32767, moves on to the next file and is neither deleted nor recorded.
                    If Not Short.TryParse(FileNo, nCount) Then Continue For
                    ' Same growth rule as in tv_folderLoad, through the shared MdlMain fields, so
                    ' numbers from every labelled level end up in the one PhotoNo array.
                    If MdlMain.MaxPhotoNo <= nCount Then
                        MdlMain.MaxPhotoNo = nCount + 1
                        ReDim Preserve MdlMain.PhotoNo(0 To MdlMain.MaxPhotoNo)
                    End If
                    MdlMain.PhotoNo(nCount) = True

                Else
                    'ファイルを削除（非XML）
                    Call System.IO.File.Delete(diPicInfo2.FullName & "\" & oFI.Name)

                End If
            Next


            ' Here PhotoData is created only for a folder that holds files. AddSubNodes creates it
            ' for levels up to 予備4 in any case, so a 予備5 folder gets one only through this line.
            If Not Directory.Exists(oNode2.Name & "\PhotoData") Then
                Directory.CreateDirectory(oNode2.Name & "\PhotoData")
            End If
            Dim diPicInfo0 As New DirectoryInfo(oNode2.Name & "\PhotoData")
            Dim aryFI0 As FileInfo() = diPicInfo0.GetFiles()
            Dim oFI0 As FileInfo
            For Each oFI0 In aryFI0
                If Microsoft.VisualBasic.Left(oFI0.Name, 1) = "D" Then
                    Dim nCount0 As Short
                    If Not Short.TryParse(Mid(Path.GetFileNameWithoutExtension(oFI0.Name), 2), nCount0) Then Continue For
                    If MdlMain.MaxSankoNo <= nCount0 Then
                        MdlMain.MaxSankoNo = nCount0 + 1
                        ReDim Preserve MdlMain.SankoNo(0 To MdlMain.MaxSankoNo)
                    End If
                    MdlMain.SankoNo(nCount0) = True
                End If
            Next

            ' The count is read again after the deletes above, so the bracketed number shows only
            ' the files that are left.
            oNode2.Text = oNode2.Text & "(" & Directory.GetFiles(oNode2.Name).Length & ")"
            oNode2.NodeFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)

            '---ここまで写真登録枚数を表示(2011/06/01)---
        End If

        ' Adding the node is the last step, so a caller that reads P_Node.Nodes(Count - 1) after
        ' this returns gets this node. If an exception stops the method earlier, no node is added.
        P_Node.Nodes.Add(oNode2)

    End Sub



    '<<改造>>
    Private Sub inFindPath()

        '<<改造2>>
        Dim buff As String = ""
        ' Reads the saved file at PathName. It skips a header of 15 lines, or 16 when the first
        ' line is the wpf2 marker, then collects the comment block up to its end marker. The next
        ' line is read as a path relative to the saved file, and its folder is stored in FindPath.
        Dim FN As Short
        Dim Indata As String
        FN = FreeFile()
        ' FN is closed in Finally, even if a read fails.
        FileOpen(FN, PathName, OpenMode.Input)
        Try
        Indata = LineInput(FN)

        Dim i As Short
        ' A file whose first line is the wpf2 marker has one more header line, so one extra line
        ' is skipped before the comment block.
        If Indata = "ファイルチェック：wpf2" Then
            For i = 1 To 15
                Indata = LineInput(FN)
            Next i
        Else
            For i = 1 To 14
                Indata = LineInput(FN)
            Next i
        End If

        ' Reads lines into buff until the end marker, which is not added to buff. If the marker is
        ' missing, LineInput reads past the end of the file and throws, and Finally still closes
        ' FN.
        Do
            Indata = LineInput(FN)
            If Indata = "コメント終了サイン" Then
                Exit Do
            End If
            ' text-buffer = its content and one "new line" charater
            buff = buff & Indata & vbNewLine
        Loop Until Indata = "コメント終了サイン"


        ' Removes the vbNewLine pair after the last comment line. When the comment is empty, buff
        ' stays empty and the length check keeps Left from getting a negative length.
        If Len(buff) >= 2 Then
            buff = Microsoft.VisualBasic.Left(buff, Len(buff) - 2)
        End If

        ' PathName as a Uri gives the saved file's location as the base for resolving the relative
        ' path read next.
        Dim baseUri As New Uri(PathName)

        Indata = LineInput(FN)

        ' An empty line leaves FindPath as it was. For example, PathName C:\work\a.dat with the
        ' line photos/img1.jpg resolves to C:\work\photos\img1.jpg, so FindPath becomes
        ' C:\work\photos\.
        If Not Indata = "" Then
            ' relativeUriをbaseUriで設定されたベースURL基準のURLに変換する
            Dim absoluteUri As New Uri(baseUri, Indata)
            FindPath = absoluteUri.LocalPath

            FindPath = Uri.UnescapeDataString(FindPath)
            FindPath = FindPath.Replace("/", "\")
            ' Only the folder is kept, with a trailing backslash, so ImgExist can append a bare
            ' file name to it.
            FindPath = System.IO.Path.GetDirectoryName(FindPath) & "\"

        End If

        Finally
            FileClose(FN)
        End Try

    End Sub

    ''' <summary>
    ''' For each of the three slots on the current Page, checks that the FilePath and MamePath
    ''' entries still point to existing files. A missing file is first looked for by name in
    ''' FindPath. If it is not there, the entry is cleared when FindCxl is True; otherwise
    ''' PhotoOpenEr is shown and its FindFileName becomes the new path.
    ''' </summary>
    Private Sub ImgExist()

        ' Btn_No is not declared in this method, so the loop writes a Btn_No declared outside it.
        For Btn_No = 0 To 2
            '---元写真---
            If Not FilePath(Btn_No, Page) = "" Then
                If File.Exists(FilePath(Btn_No, Page)) = False Then
                    ' When FindPath is empty, the folder lookup is skipped and the missing file
                    ' goes straight to the FindCxl check in the Else branch.
                    If Not FindPath = "" Then
                        ' Only the file name is kept from the old path. C:\old\p1.jpg with
                        ' FindPath D:\new\ is tried as D:\new\p1.jpg, and on success the path is
                        ' replaced and changeTagC is called.
                        If File.Exists(FindPath & System.IO.Path.GetFileName(FilePath(Btn_No, Page))) = True Then
                            FilePath(Btn_No, Page) = FindPath & System.IO.Path.GetFileName(FilePath(Btn_No, Page))
                            Call changeTagC()

                        Else
                            If FindCxl = True Then
                                FilePath(Btn_No, Page) = ""
                            Else
                                ' FindFileName and FindFileSize pass the missing file's path and
                                ' its recorded size to PhotoOpenEr. Whatever FindFileName holds
                                ' after the dialog closes is written back to the slot.
                                FindFileName = FilePath(Btn_No, Page)
                                FindFileSize = FileSize(Btn_No, Page)
                                Dim frm1 As PhotoOpenEr = New PhotoOpenEr
                                frm1.ShowDialog()

                                FilePath(Btn_No, Page) = FindFileName

                                ' When ChangeTag is 変更, the title is rebuilt from the assembly
                                ' name, DN and the saved file's name without its extension,
                                ' followed by an asterisk.
                                If ChangeTag = "変更" Then
                                    Me.Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & _
                                              DN & " - " & Path.GetFileNameWithoutExtension(PathName) & _
                                                "  *"
                                End If

                                Refresh()
                            End If
                        End If
                    Else
                        ' Same FindCxl check and dialog as above, used when FindPath is empty.
                        If FindCxl = True Then
                            FilePath(Btn_No, Page) = ""
                        Else
                            FindFileName = FilePath(Btn_No, Page)
                            FindFileSize = FileSize(Btn_No, Page)
                            Dim frm1 As PhotoOpenEr = New PhotoOpenEr
                            frm1.ShowDialog()

                            FilePath(Btn_No, Page) = FindFileName

                            If ChangeTag = "変更" Then
                                Me.Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & _
                                              DN & " - " & Path.GetFileNameWithoutExtension(PathName) & _
                                                "  *"
                            End If

                            Refresh()
                        End If
                    End If
                End If


            End If


            '---エクセルマクロ写真---
            If Not MamePath(Btn_No, Page) = "" Then
                ' The macro photo path goes through the same steps as the original photo, using
                ' MamePath and MameSize in place of FilePath and FileSize.
                If File.Exists(MamePath(Btn_No, Page)) = False Then
                    If Not FindPath = "" Then
                        If File.Exists(FindPath & System.IO.Path.GetFileName(MamePath(Btn_No, Page))) = True Then
                            MamePath(Btn_No, Page) = FindPath & System.IO.Path.GetFileName(MamePath(Btn_No, Page))
                            Call changeTagC()
                        Else
                            If FindCxl = True Then
                                MamePath(Btn_No, Page) = ""
                            Else
                                FindFileName = MamePath(Btn_No, Page)
                                FindFileSize = MameSize(Btn_No, Page)
                                Dim frm2 As PhotoOpenEr = New PhotoOpenEr
                                frm2.ShowDialog()

                                MamePath(Btn_No, Page) = FindFileName

                                If ChangeTag = "変更" Then
                                    Me.Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & _
                                              DN & " - " & Path.GetFileNameWithoutExtension(PathName) & _
                                                "  *"
                                End If

                                Refresh()
                            End If
                        End If
                    Else
                        If FindCxl = True Then
                            MamePath(Btn_No, Page) = ""
                        Else
                            FindFileName = MamePath(Btn_No, Page)
                            FindFileSize = MameSize(Btn_No, Page)
                            Dim frm2 As PhotoOpenEr = New PhotoOpenEr
                            frm2.ShowDialog()

                            MamePath(Btn_No, Page) = FindFileName

                            If ChangeTag = "変更" Then
                                Me.Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & _
                                              DN & " - " & Path.GetFileNameWithoutExtension(PathName) & _
                                                "  *"
                            End If

                            Refresh()
                        End If
                    End If
                End If
            End If
        Next Btn_No

        ' The loop leaves Btn_No at 3, one past the last slot, so it is set back to 0.
        Btn_No = 0

    End Sub
    ''' <summary>
    ''' Overwrite save. An untitled document, where PathName is （無題）, goes to a new save chosen by
    ''' D_SaveType, or by the FrmSaveType choice in D_SaveType2 when D_SaveType is neither 1 nor 2.
    ''' Otherwise the document is saved in B format to PathNameB when that is set, or to PathName
    ''' when it is not.
    ''' </summary>
    Private Sub FileUpdate()
        Dim frm As Form
        '<<電子納品開いてた場合>>
        TabMain.Focus()
        ' Closes the first open form titled 電子納品データの確認 before saving. Leaving the loop right after
        ' Close also stops enumerating OpenForms, which Close changes.
        For Each frm In My.Application.OpenForms
            If frm.Text = "電子納品データの確認" Then
                frm.Close()
                Exit For
            End If
        Next

        If PathName = "（無題）" Then
            If D_SaveType = 1 Then
                Call FileNewSave()
                Exit Sub
            ElseIf D_SaveType = 2 Then
                Call FileNewSaveB()
                Exit Sub
            End If

            Dim frm1 As FrmSaveType = New FrmSaveType
            frm1.ShowDialog()
            Refresh()

            ' If D_SaveType2 is neither 1 nor 2 after the dialog, nothing is saved.
            If D_SaveType2 = 1 Then
                Call FileNewSave()
            ElseIf D_SaveType2 = 2 Then
                Call FileNewSaveB()
            End If
            Exit Sub
        End If
        If PathNameB = "" Then
            '<<通常の上書き保存の場合>>
            Call FileSave(PathName)
        Else
            '<<B形式の上書き>>
            Call FileSaveB(PathNameB)
        End If
    End Sub

    ''' <summary>
    ''' Always asks for the format through FrmSaveType, whatever D_SaveType is, and does not close
    ''' the 電子納品データの確認 form first.
    ''' </summary>
    Private Sub Mnu_BSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu_BSave.Click

        Dim frm1 As FrmSaveType = New FrmSaveType
        frm1.ShowDialog()
        Refresh()

        If D_SaveType2 = 1 Then
            Call FileNewSave()
        ElseIf D_SaveType2 = 2 Then
            Call FileNewSaveB()
        End If

    End Sub
    ''' <summary>
    ''' Save As. First closes the 電子納品データの確認 form. A document with PathNameB set is always saved in
    ''' B format; otherwise the format comes from D_SaveType or, when that is neither 1 nor 2, from
    ''' the FrmSaveType dialog.
    ''' </summary>
    Private Sub Mnu_NewSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu_NewSave.Click

        '<<電子納品開いてた場合>>
        Dim frm As Form
        For Each frm In My.Application.OpenForms
            If frm.Text = "電子納品データの確認" Then
                frm.Close()
                Exit For
            End If
        Next

        If PathNameB = "" Then
            '<<通常の名前を付けて保存>>

            If D_SaveType = 1 Then
                Call FileNewSave()
                Exit Sub
            ElseIf D_SaveType = 2 Then
                Call FileNewSaveB()
                Exit Sub
            End If

            Dim frm1 As FrmSaveType = New FrmSaveType
            frm1.ShowDialog()
            Refresh()

            If D_SaveType2 = 1 Then
                Call FileNewSave()
            ElseIf D_SaveType2 = 2 Then
                Call FileNewSaveB()
            End If
        Else
            '<<B形式の名前を付けて保存>>
            Call FileNewSaveB()
        End If
    End Sub

End Class
