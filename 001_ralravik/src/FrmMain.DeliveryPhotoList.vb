' Runs the photo folder pane of the main form: a tree of classification folders on disk, and a
' list of the photos in the selected folder. Selecting a node sets which folder buttons can be
' used, then rebuilds the list with thumbnails. Dragging from the list or from outside copies or
' moves JPEG files into classification folders. Each photo has a record file in its folder's
' PhotoData subfolder, which PhotoDataRef writes from PreviewPath and the Tmp classification
' fields, so callers set PreviewPath first and clear those fields after each call. Deleting a
' folder or moving it up or down keeps the three-digit name prefixes in step with sibling order,
' then rebuilds the tree and selects the folder again.
Option Strict Off
Option Explicit On
Imports System.Drawing.Imaging
Imports System.Text
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the record for the photo at PreviewPath to PhotoData\&lt;name&gt;.dta beside it. An
    ''' existing record keeps its three header lines and everything from after 予備ここまで through
    ''' 施工予備3ここまで, and only the classification block between them is replaced. A new record gets a
    ''' header numbered from the file name, the EXIF shooting date and an empty skeleton of section
    ''' markers.
    ''' </summary>
    Private Sub PhotoDataRef()
        Dim Photodta_Path As String = IO.Path.GetDirectoryName(PreviewPath) & "\" & "PhotoData\" & IO.Path.GetFileNameWithoutExtension(PreviewPath) & ".dta"

        ' Joining all six fields gives an empty string only when each one is empty, so any preset
        ' value skips the path walk and is written as it stands.
        If TmpBunrui & TmpKubun & TmpKousyu & TmpSyubetu & TmpSaibetu & TmpYobi = "" Then
            Dim Syubetu(10) As String
            Dim i As Short = 0
            Dim Moji As Short = 1
            ' Walks the directory backwards one character per pass. Moto loses its last character
            ' each time, Moji counts the characters of the current segment, and Saki loses one
            ' whole segment and its backslash whenever Moto reaches a backslash. Segments land in
            ' Syubetu deepest first until XML_Data is reached. Example: ...\XML_Data\001AB\002CD
            ' gives Syubetu(0) = "CD" and Syubetu(1) = "AB".
            Dim Moto As String = IO.Path.GetDirectoryName(PreviewPath).Replace("/", "\")
            Dim Saki As String = Moto
            For si As Short = 1 To PreviewPath.Length
                If Microsoft.VisualBasic.Right(Moto, 1) = "\" Then
                    If Microsoft.VisualBasic.Right(Saki, Moji - 1) = "XML_Data" Then
                        Exit For
                    End If
                    ' A 未分類 segment is stored whole, with no prefix dropped, and it ends the walk.
                    If Microsoft.VisualBasic.Right(Saki, Moji - 1) = "未分類" Then
                        Syubetu(i) = "未分類"
                        i = i + 1
                        Exit For
                    End If

                    ' Moji - 1 is the segment length, so Moji - 4 drops the segment's first three
                    ' characters, its order prefix.
                    Syubetu(i) = Microsoft.VisualBasic.Right(Saki, Moji - 4)
                    Saki = Microsoft.VisualBasic.Left(Saki, Saki.Length - (Moji))
                    Moji = 1
                    i = i + 1
                    Moto = Microsoft.VisualBasic.Left(Moto, Moto.Length - 1)
                Else
                    Moto = Microsoft.VisualBasic.Left(Moto, Moto.Length - 1)
                    Moji = Moji + 1
                End If
            Next
            ' i now points at the shallowest segment and the fields are filled top down: the
            ' folder right under XML_Data becomes TmpBunrui, the next one TmpKubun, and so on
            ' through TmpSaibetu.
            i = i - 1
            If i <> -1 Then
                TmpBunrui = Syubetu(i)
                i = i - 1
            End If
            If i <> -1 Then
                TmpKubun = Syubetu(i)
                i = i - 1
            End If
            If i <> -1 Then
                TmpKousyu = Syubetu(i)
                i = i - 1
            End If
            If i <> -1 Then
                TmpSyubetu = Syubetu(i)
                i = i - 1
            End If
            If i <> -1 Then
                TmpSaibetu = Syubetu(i)
                i = i - 1
            End If

            ' Any deeper segments all go into TmpYobi, shallowest first, one per line, each ending
            ' with a line break.
            If i <> -1 Then
                For si As Short = i To 0 Step -1
                    TmpYobi = TmpYobi & Syubetu(si) & vbNewLine
                Next
            End If
        End If

        ' Layout read here: three header lines, five old classification lines, any 予備 lines up to
        ' the 予備ここまで marker, then the rest of the record up to 施工予備3ここまで.
        If IO.File.Exists(Photodta_Path) = True Then
            Dim TEMP As String
            Dim Buf(32) As String
            Dim DataFile2 As Short
            DataFile2 = FreeFile()
            FileOpen(DataFile2, Photodta_Path, OpenMode.Input)
            ' Buf(1) holds the three header lines joined by line breaks with no trailing one, so
            ' PrintLine writes them back as exactly three lines.
            For ix As Short = 1 To 2
                Buf(1) += LineInput(DataFile2) & vbNewLine
            Next
            Buf(1) += LineInput(DataFile2)
            ' The five old classification lines are read and discarded.
            For ix As Short = 1 To 5
                TEMP = LineInput(DataFile2)
            Next
            TEMP = LineInput(DataFile2)

            ' Old 予備 lines are read one at a time until the marker. Buf(9) to Buf(13) hold them,
            ' but nothing is written from them because TmpYobi replaces the whole block.
            If TEMP <> "予備ここまで" Then
                Buf(9) = TEMP
                TEMP = LineInput(DataFile2)
                If TEMP <> "予備ここまで" Then
                    Buf(10) = TEMP
                    TEMP = LineInput(DataFile2)
                    If TEMP <> "予備ここまで" Then
                        Buf(11) = TEMP
                        TEMP = LineInput(DataFile2)
                        If TEMP <> "予備ここまで" Then
                            Buf(12) = TEMP
                            TEMP = LineInput(DataFile2)
                            If TEMP <> "予備ここまで" Then
                                Buf(13) = TEMP
                                TEMP = LineInput(DataFile2)
                                If TEMP <> "予備ここまで" Then
                                    TEMP = LineInput(DataFile2)
                                End If

                            End If
                        End If
                    End If
                End If
            End If

            ' Collects every line after the classification block into Buf(2) up to the closing
            ' marker. The marker ends the loop and is appended once after it, so lines after that
            ' marker are not carried over.
            TEMP = ""
            Do
                TEMP = LineInput(DataFile2)
                If TEMP = "施工予備3ここまで" Then
                    Exit Do
                End If
                Buf(2) += TEMP + vbNewLine
            Loop While TEMP <> "施工予備3ここまで"
            Buf(2) += "施工予備3ここまで"
            FileClose(DataFile2)

            Dim DataFile As Short
            DataFile = FreeFile()

            ' Output mode truncates the file, so it is opened only after the reading handle has
            ' been closed.
            FileOpen(DataFile, IO.Path.GetDirectoryName(PreviewPath) & "\" & "PhotoData\" & IO.Path.GetFileNameWithoutExtension(PreviewPath) & ".dta", OpenMode.Output)
            PrintLine(DataFile, Buf(1))
            PrintLine(DataFile, TmpBunrui)
            PrintLine(DataFile, TmpKubun)
            PrintLine(DataFile, TmpKousyu)
            PrintLine(DataFile, TmpSyubetu)
            PrintLine(DataFile, TmpSaibetu)
            ' When TmpYobi holds segments it already ends in a line break, so PrintLine leaves a
            ' blank line before the marker; when it is empty it writes one blank line. Either way
            ' the reading branch skips straight to the marker.
            PrintLine(DataFile, TmpYobi)
            PrintLine(DataFile, "予備ここまで")

            PrintLine(DataFile, Buf(2))
            FileClose(DataFile)
        Else

            Dim DataFile As Short
            DataFile = FreeFile()
            FileOpen(DataFile, IO.Path.GetDirectoryName(PreviewPath) & "\" & "PhotoData\" & IO.Path.GetFileNameWithoutExtension(PreviewPath) & ".dta", OpenMode.Output)

            ' A new record's header comes from the file name. For P0000012.JPG, Left 8 gives
            ' P0000012 and Mid from 2 gives 0000012, so the first line is 12 and the third is
            ' 写真0012.JPG. A name not of that form makes Integer.Parse throw.
            PrintLine(DataFile, Integer.Parse(Microsoft.VisualBasic.Mid(Microsoft.VisualBasic.Left(IO.Path.GetFileName(PreviewPath), 8), 2)))
            PrintLine(DataFile, IO.Path.GetFileName(PreviewPath))
            PrintLine(DataFile, "写真" & Integer.Parse(Microsoft.VisualBasic.Mid(Microsoft.VisualBasic.Left(IO.Path.GetFileName(PreviewPath), 8), 2)).ToString("0000") & ".JPG")
            PrintLine(DataFile, TmpBunrui)
            PrintLine(DataFile, TmpKubun)
            PrintLine(DataFile, TmpKousyu)
            PrintLine(DataFile, TmpSyubetu)
            PrintLine(DataFile, TmpSaibetu)
            PrintLine(DataFile, TmpYobi)
            PrintLine(DataFile, "予備ここまで")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            'EXIFデータの取り出し（撮影日時）

            Dim d As Date = New Date(2001, 1, 1)
            ' A file that cannot be read as an image keeps the fallback date too, so the photo is still
            ' registered and the next one gets the next number.
            Try
                Dim image As System.Drawing.Bitmap = New System.Drawing.Bitmap(IO.Path.GetFullPath(PreviewPath))
                ' EXIF tag 0x9003 is the original shooting date and time, stored as ASCII text
                ' (type 2) in the form yyyy:MM:dd HH:mm:ss with a trailing null, which is trimmed
                ' before parsing.
                For Each pro As System.Drawing.Imaging.PropertyItem In image.PropertyItems
                    ' 日付を入れる
                    If (pro.Id = &H9003) And (pro.Type = 2) Then
                        Dim strDate As String = System.Text.Encoding.ASCII.GetString(pro.Value)
                        strDate = strDate.Trim(ControlChars.NullChar)
                        ' A year of 0000 is skipped. In that case, when the date cannot be read, and
                        ' when the tag is missing, the fallback date already in d is written.
                        Dim pd As Date
                        If Microsoft.VisualBasic.Left(strDate.ToString, 4) <> "0000" AndAlso Date.TryParseExact(strDate, "yyyy:MM:dd HH:mm:ss", Nothing, System.Globalization.DateTimeStyles.None, pd) Then
                            d = pd
                        End If
                    End If
                Next pro
                ' A Bitmap built from a path keeps the file locked until it is disposed.
                image.Dispose()
            Catch ex As Exception
            End Try
            ' Each part is zero padded, so month 5 is written as 05.
            Dim datestr As String = d.Year.ToString("0000") & "-" & d.Month.ToString("00") & "-" & d.Day.ToString("00")
            PrintLine(DataFile, datestr)
            ' The rest is an empty skeleton. Its section markers (施工管理, 請負, 施工予備1 to 3) are what
            ' the rewrite branch searches for, and 施工予備3ここまで must stay the last line that branch
            ' reads.
            PrintLine(DataFile, "")
            PrintLine(DataFile, "施工管理ここまで")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "請負ここまで")
            PrintLine(DataFile, "0")
            PrintLine(DataFile, "0")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "施工予備1ここまで")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "施工予備2ここまで")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "")
            PrintLine(DataFile, "施工予備3ここまで")
            FileClose(DataFile)

        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the photo list for the folder whose path is the selected node's Name. It lists
    ''' .jpg, .jpeg, .tif and .tiff files in ordinal name order and, unless the plain list option is
    ''' chosen, adds a thumbnail for each. The delete and edit buttons are disabled here and stay
    ''' disabled until other code enables them.
    ''' </summary>
    Private Sub LstSMN_Reflesh()

        Dim x As Integer, yoko As Integer, tate As Integer, rot As Integer

        Try

            Dim di As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(tv_Folder.SelectedNode.Name & "\")

            ' The size option sets the thumbnail box (x by tate) and the ImageList size to 37×28,
            ' 66×50 or 200×150. The plain list option leaves x and tate at 0, which is never used
            ' because no thumbnails are made then.
            If RdoImageN2.Checked Then
                LstSMN.View = View.List
            End If

            If RdoImageS2.Checked Then
                LstSMN.View = View.LargeIcon
                x = 37
                tate = 28
                ImgView2.ImageSize = New Size(width:=37, Height:=28)

            End If

            If RdoImageM2.Checked Then
                LstSMN.View = View.LargeIcon
                x = 66
                tate = 50
                ImgView2.ImageSize = New Size(width:=66, Height:=50)
            End If

            If RdoImageL2.Checked Then
                LstSMN.View = View.LargeIcon
                x = 200
                tate = 150
                ImgView2.ImageSize = New Size(width:=200, Height:=150)
            End If

            ' The list and the image list are cleared together because each item refers to its
            ' thumbnail by position.
            LstSMN.Clear()
            ImgView2.Images.Clear()
            GroupBox4.Enabled = False
            btnFileDel.Enabled = False

            btnPhotoEdit.Enabled = False
            Cursor = Cursors.WaitCursor
            lblStatus.Text = "一覧作成中．．．   "
            Me.Refresh()
            Try
                Dim f As System.IO.FileInfo

                Dim ref As String
                Dim lstitem As ListViewItem
                ' Ordinal ordering compares character codes, so P0000009 comes before P0000010 and
                ' the list follows the photo numbers.
                For Each f In di.GetFiles().OrderBy(Function(g) g.Name, StringComparer.Ordinal)


                    ' Only the last four characters are tested, in lower case, so both four-letter
                    ' extensions and dotted three-letter ones match: PHOTO.JPG passes, photo.png
                    ' does not.
                    ref = Microsoft.VisualBasic.Right(f.Name, 4).ToLower
                    If ref = ".jpg" Or ref = "jpeg" Or ref = ".tif" Or ref = "tiff" Then
                        lstitem = New ListViewItem(f.Name, LstSMN.Items.Count)
                        LstSMN.Items.Add(lstitem)
                    End If
                Next

                ' This first pass only counts matching files into rot; the list is emptied again
                ' before the real pass.
                rot = LstSMN.Items.Count
                LstSMN.Items.Clear()

                For Each f In di.GetFiles().OrderBy(Function(g) g.Name, StringComparer.Ordinal)

                    ref = Microsoft.VisualBasic.Right(f.Name, 4).ToLower
                    If ref = ".jpg" Or ref = "jpeg" Or ref = ".tif" Or ref = "tiff" Then
                        ' The image index passed is the item count before the add, so item n
                        ' points at image n. This holds only while exactly one image is added per
                        ' item.
                        lstitem = New ListViewItem(f.Name, LstSMN.Items.Count)
                        LstSMN.Items.Add(lstitem)
                        If RdoImageN2.Checked = False Then
                            ' A file that cannot be read as an image gets a blank thumbnail, so the
                            ' listing goes on and each later item keeps its own image.
                            Try
                                'ディスクに保存されているファイルから読込
                                Using st As System.IO.FileStream = System.IO.File.OpenRead(tv_Folder.SelectedNode.Name & "\" & f.Name)
                                    'Imageオブジェクトを作成する
                                    Dim img As System.Drawing.Image =
                                          System.Drawing.Image.FromStream(st, False, False)
                                    ' The source image is disposed once the thumbnail has been
                                    ' made, and the Using block closes the file stream.
                                    Dim myThumbnail As System.Drawing.Image =
                                        createThumbnail(img, x, tate)
                                    'ImageListに追加
                                    ImgView2.Images.Add(myThumbnail)
                                    img.Dispose()

                                End Using
                            Catch ex As Exception
                                ImgView2.Images.Add(New Bitmap(x, tate))
                            End Try
                        End If

                    End If
                Next
            Catch ex As Exception
            End Try
            ' Also reached when the inner listing fails, since that Catch is silent; the list then
            ' holds whatever was added before the error.
            lblStatus.Text = ""
            GroupBox4.Enabled = True
        Catch ex As Exception
            ' Any exception outside the inner block lands here, such as a missing selected node at
            ' the DirectoryInfo line.
            MsgBox("指定したフォルダへのアクセスが拒否されました。", MsgBoxStyle.Critical, "アクセスエラー")
            System.Windows.Forms.Cursor.Current = Cursors.Default
            GroupBox4.Enabled = True
            TxtFilePath.Text = ""
        End Try
        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Any of the four size options rebuilds the list at the new size.
    ''' </summary>
    Private Sub RdbImage2(sender As System.Object, e As System.EventArgs) Handles RdoImageL2.Click, RdoImageM2.Click, RdoImageS2.Click, RdoImageN2.Click

        LstSMN_Reflesh()

    End Sub

    ''' <summary>
    ''' The first two characters of the node text choose the folder kind. 未分類 allows no folder
    ''' buttons, classification folders allow all of them, top-level work-kind nodes allow only
    ''' btn_Folder, and any other node allows none.
    ''' </summary>
    Private Sub tv_Folder_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tv_Folder.AfterSelect
        Dim tmp As String = Microsoft.VisualBasic.Left(tv_Folder.SelectedNode.Text, 2)
        If tmp = "未分" Then

            lblF_Name.Text = "選択フォルダ：未分類"
            btnFolderU.Enabled = False
            btnFolderD.Enabled = False
            btnFolderDel.Enabled = False
            btnFReName.Enabled = False
            btn_Folder.Enabled = False
        ElseIf tmp = "区分" Or tmp = "工種" Or tmp = "種別" Or tmp = "細別" Then

            ' The label drops the first three characters of the node text here, and the first four
            ' for 予備 nodes.
            lblF_Name.Text = "選択フォルダ：" & Microsoft.VisualBasic.Mid(tv_Folder.SelectedNode.Text, 4)
            btnFolderU.Enabled = True
            btnFolderD.Enabled = True
            btnFolderDel.Enabled = True
            btnFReName.Enabled = True
            btn_Folder.Enabled = True
        ElseIf tmp = "予備" Then

            lblF_Name.Text = "選択フォルダ：" & Microsoft.VisualBasic.Mid(tv_Folder.SelectedNode.Text, 5)
            btnFolderU.Enabled = True
            btnFolderD.Enabled = True
            btnFolderDel.Enabled = True
            btnFReName.Enabled = True
            btn_Folder.Enabled = True
        ElseIf (tmp = "工事" And Microsoft.VisualBasic.Right(tv_Folder.SelectedNode.Name, 2) = "工事") Or tmp = "測量" Or tmp = "調査" Or tmp = "地質" Or tmp = "広報" Or tmp = "設計" Or tmp = "その" Then

            ' A 工事 node counts here only when its path also ends in 工事. The label is left at the
            ' bare prefix, which LstSMN_DragOver reads as a folder that takes no drops.
            lblF_Name.Text = "選択フォルダ："
            btnFolderU.Enabled = False
            btnFolderD.Enabled = False
            btnFolderDel.Enabled = False
            btnFReName.Enabled = False
            btn_Folder.Enabled = True

        Else


            lblF_Name.Text = "選択フォルダ："
            btnFolderU.Enabled = False
            btnFolderD.Enabled = False
            btnFolderDel.Enabled = False
            btnFReName.Enabled = False
            btn_Folder.Enabled = False


        End If
        ' DragFlag is True while the up and down buttons rearrange nodes, so selections made then
        ' do not list a folder. The n00 node and folders with no files at all get an empty list
        ' instead.
        If DragFlag = False And tv_Folder.SelectedNode.Name <> "n00" Then
            If System.IO.Directory.GetFiles(tv_Folder.SelectedNode.Name).Length <> 0 Then
                LstSMN_Reflesh()
            Else
                LstSMN.Clear()
                ImgView2.Images.Clear()
                btnFileDel.Enabled = False


                btnPhotoEdit.Enabled = False
            End If
        Else

            LstSMN.Clear()
            ImgView2.Images.Clear()
            btnFileDel.Enabled = False


            btnPhotoEdit.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Returns True when parentNode is any ancestor of childNode, found by climbing Parent links; 1
    ''' and 0 become True and False under Option Strict Off. A node is not its own child. A
    ''' root-level childNode gives False unless parentNode is Nothing.
    ''' </summary>
    Private Shared Function IsChildNode(ByVal parentNode As TreeNode, ByVal childNode As TreeNode) As Boolean
        If childNode.Parent Is parentNode Then
            Return 1
        ElseIf Not childNode.Parent Is Nothing Then
            Return IsChildNode(parentNode, childNode.Parent)
        Else
            Return 0
        End If
    End Function

    Private Sub LstSMN_DragOver(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles LstSMN.DragOver


        ' The bare label means the selected node takes no photos (see tv_Folder_AfterSelect).
        ' Otherwise any drag is a copy, and a drag started from this list is a move.
        If lblF_Name.Text = "選択フォルダ：" Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.Copy
        End If
        If SMNMove <> "" Then
            e.Effect = DragDropEffects.Move
        End If

    End Sub

    Private Sub LstSMN_ItemDrag(sender As System.Object, e As System.Windows.Forms.ItemDragEventArgs) Handles LstSMN.ItemDrag
        ' The drag carries only the source folder path. The selected file names go into lstTmp,
        ' which the tree's drop handler reads, and SMNMove marks a list drag until a drop handler
        ' clears it.
        SMNMove = tv_Folder.SelectedNode.Name
        lstTmp.Clear()
        For x As Short = 0 To LstSMN.SelectedItems.Count - 1


            lstTmp.Items.Add(LstSMN.SelectedItems(x).Text)

        Next
        LstSMN.DoDragDrop(SMNMove, DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Files dropped from outside onto the list are registered in the selected folder. A drag that
    ''' began in the list itself ends in the same folder, so nothing moves.
    ''' </summary>
    Private Sub LstSMN_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles LstSMN.DragDrop
        ' A list drag carries a plain string rather than FileDrop data, so with Dragpath empty
        ' nothing is registered and only SMNMove is reset.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            PhotoDrop(tv_Folder.SelectedNode.Name, CType(e.Data.GetData(DataFormats.FileDrop), String()))
        ElseIf Dragpath <> "" Then
            PhotoDrop(tv_Folder.SelectedNode.Name, {Dragpath})
        End If
        SMNMove = ""
    End Sub

    ''' <summary>
    ''' Only 未分類 and the classification folders (区分/工種/種別/細別/予備) take photos, as on the list.
    ''' </summary>
    Private Sub tv_Folder_DragOver(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles tv_Folder.DragOver
        ' Finds the node under the cursor by converting screen coordinates to control coordinates;
        ' outside any node there is no effect. A file drop or a set Dragpath takes priority over a
        ' list move.
        Dim Nd As TreeNode = tv_Folder.GetNodeAt(tv_Folder.PointToClient(New Point(e.X, e.Y)))
        e.Effect = DragDropEffects.None
        If Nd Is Nothing Then Exit Sub
        Select Case Microsoft.VisualBasic.Left(Nd.Text, 2)
            Case "未分", "区分", "工種", "種別", "細別", "予備"
                If e.Data.GetDataPresent(DataFormats.FileDrop) Or Dragpath <> "" Then
                    e.Effect = DragDropEffects.Copy
                ElseIf SMNMove <> "" Then
                    e.Effect = DragDropEffects.Move
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Photos dragged from the list (names in lstTmp, source folder in SMNMove) move with their .dta
    ''' and reference drawings into the folder dropped on; files from outside are registered there.
    ''' </summary>
    Private Sub tv_Folder_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles tv_Folder.DragDrop
        ' Dir is the full folder path kept in the target node's Name. A list move onto the folder
        ' it came from does nothing.
        Dim Dir As String = tv_Folder.GetNodeAt(tv_Folder.PointToClient(New Point(e.X, e.Y))).Name
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            PhotoDrop(Dir, CType(e.Data.GetData(DataFormats.FileDrop), String()))
        ElseIf Dragpath <> "" Then
            PhotoDrop(Dir, {Dragpath})
        ElseIf SMNMove <> "" And SMNMove <> Dir Then
            For Each Itm As ListViewItem In lstTmp.Items
                Dim Dta As String = SMNMove & "\PhotoData\" & IO.Path.GetFileNameWithoutExtension(Itm.Text) & ".dta"
                ' The photo moves before its record. Each File.Move throws if the target already
                ' holds that name or the target PhotoData folder does not exist.
                IO.File.Move(SMNMove & "\" & Itm.Text, Dir & "\" & Itm.Text)
                If IO.File.Exists(Dta) Then
                    ' The reference drawings named in the record sit beside it and go with it.
                    For Each Ln As String In IO.File.ReadAllLines(Dta)
                        ' Every non-empty line of the record is tried as a file name in the source
                        ' PhotoData folder, so only lines naming an existing file there cause a
                        ' move.
                        If Ln <> "" AndAlso IO.File.Exists(SMNMove & "\PhotoData\" & Ln) Then
                            IO.File.Move(SMNMove & "\PhotoData\" & Ln, Dir & "\PhotoData\" & Ln)
                        End If
                    Next
                    IO.File.Move(Dta, Dir & "\PhotoData\" & IO.Path.GetFileName(Dta))
                End If
                ' PhotoDataRef rewrites the classification lines from the new folder path.
                PreviewPath = Dir & "\" & Itm.Text
                ' The Tmp fields are cleared after every call because PhotoDataRef rebuilds them
                ' from the path only when all are empty; if they were left set, the next photo
                ' would get this one's classification.
                PhotoDataRef()
                TmpBunrui = "" : TmpKubun = "" : TmpKousyu = "" : TmpSyubetu = "" : TmpSaibetu = "" : TmpYobi = ""
            Next
            ' Reloading on the source folder keeps it selected, so the list no longer shows the
            ' moved photos.
            FolderReload(SMNMove)
        End If
        SMNMove = ""
    End Sub

    ''' <summary>
    ''' Registers dropped JPEG files in Dir as P{next number}.JPG with a new .dta, as RenkeiAdd does
    ''' for imported photos, then reloads the tree so the counts are right.
    ''' </summary>
    Private Sub PhotoDrop(ByVal Dir As String, ByVal Files() As String)
        For Each F As String In Files
            ' Only .jpg and .jpeg files, in any letter case, are taken; other files are skipped
            ' without a message.
            If IO.Path.GetExtension(F).ToLower = ".jpg" Or IO.Path.GetExtension(F).ToLower = ".jpeg" Then
                ' 体験版は RenkeiAdd と同じく15枚まで
                If DEMO = True AndAlso MaxPhotoNo >= 16 Then
                    MsgBox("体験版で取り込める写真は15枚までです。")
                    Exit For
                End If
                ' The new name is P plus MaxPhotoNo in seven digits, so 12 gives P0000012.JPG, the
                ' form PhotoDataRef parses back to 12. File.Copy throws if that name already
                ' exists in Dir.
                PreviewPath = Dir & "\P" & MaxPhotoNo.ToString("0000000") & ".JPG"
                IO.File.Copy(F, PreviewPath)
                PhotoDataRef()
                TmpBunrui = "" : TmpKubun = "" : TmpKousyu = "" : TmpSyubetu = "" : TmpSaibetu = "" : TmpYobi = ""
                ' PhotoNo marks each used number. It grows by one each time, so index MaxPhotoNo
                ' stays valid for the next file.
                PhotoNo(MaxPhotoNo) = True
                MaxPhotoNo = MaxPhotoNo + 1
                ReDim Preserve PhotoNo(MaxPhotoNo)
            End If
        Next
        ' Reloads even when the demo limit stopped the loop, so photos copied before that point
        ' show up.
        FolderReload(Dir)
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from disk and selects the folder KeepName again, which refreshes the list.
    ''' </summary>
    Private Sub FolderReload(ByVal KeepName As String)
        ' tv_folderLoad replaces every node, so the folder is found again by its Name, which is
        ' its path. Selecting it raises AfterSelect, which lists it. If no node has that name, the
        ' selection is whatever the reload left.
        tv_folderLoad()
        For Each ItmND As TreeNode In GetAllNodes(tv_Folder.Nodes)
            If ItmND.Name = KeepName Then
                tv_Folder.SelectedNode = ItmND
                Exit For
            End If
        Next
        changeTagC()
        tv_Folder.Focus()
    End Sub

    ''' <summary>
    ''' 削除: deletes the selected classification folder with everything below it, then moves the
    ''' later siblings down one number so the prefixes stay contiguous, as FrmFolderADD's delete does.
    ''' </summary>
    Private Sub btnFolderDel_Click(sender As System.Object, e As System.EventArgs) Handles btnFolderDel.Click
        If MsgBox("このフォルダを削除するとこのフォルダ以下に登録されているサブフォルダ、写真情報なども消去されます。" & ControlChars.Cr & ControlChars.Cr & "フォルダを削除してもよろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "フォルダ削除") <> MsgBoxResult.Ok Then Exit Sub
        Dim Par As String = tv_Folder.SelectedNode.Parent.Name
        ' No is the deleted folder's three-digit prefix; a folder named 003Name gives 3.
        Dim No As Integer = CInt(Microsoft.VisualBasic.Left(IO.Path.GetFileName(tv_Folder.SelectedNode.Name), 3))
        IO.Directory.Delete(tv_Folder.SelectedNode.Name, True)
        Dim Dirs() As String = IO.Directory.GetDirectories(Par)
        ' Ascending order makes each rename land on a name just freed: after 003 is deleted, 004
        ' becomes 003 and then 005 becomes 004. Apart from PhotoData, every subfolder must start
        ' with three digits or CInt throws.
        Array.Sort(Dirs)
        For Each D As String In Dirs
            Dim N As String = IO.Path.GetFileName(D)
            If N <> "PhotoData" AndAlso CInt(Microsoft.VisualBasic.Left(N, 3)) > No Then
                IO.Directory.Move(D, Par & "\" & (CInt(Microsoft.VisualBasic.Left(N, 3)) - 1).ToString("000") & Mid(N, 4))
            End If
        Next
        ' The parent is selected afterwards because the deleted node no longer exists.
        FolderReload(Par)
    End Sub

    ''' <summary>
    ''' Moves the selected folder one place up among its siblings, both in the tree and on disk,
    ''' renaming so each folder's three-digit prefix equals its new index.
    ''' </summary>
    Private Sub btnFolderU_Click(sender As System.Object, e As System.EventArgs) Handles btnFolderU.Click
        Dim TMPNode As New TreeNode

        If tv_Folder.SelectedNode.Index <> 0 Then
            Dim x As Short
            DragFlag = True
            x = tv_Folder.SelectedNode.Index
            ' The node above is removed and appended, then each node after the selection is
            ' removed and appended in turn, which puts them back in order behind it. With A, B, C,
            ' D and C selected (x = 2): B goes to the end giving A, C, D, B, then D goes to the
            ' end giving A, C, B, D. C itself is never cloned, so it stays selected.
            TMPNode = tv_Folder.SelectedNode.Parent.Nodes(x - 1).Clone
            tv_Folder.SelectedNode.Parent.Nodes(x - 1).Remove()
            tv_Folder.SelectedNode.Parent.Nodes.Add(TMPNode)
            For i As Short = x To tv_Folder.SelectedNode.Parent.Nodes.Count - 2
                TMPNode = tv_Folder.SelectedNode.Parent.Nodes(x).Clone
                tv_Folder.SelectedNode.Parent.Nodes(x).Remove()
                tv_Folder.SelectedNode.Parent.Nodes.Add(TMPNode)
            Next
            DragFlag = False

            Dim Tmpstr As String = ""

            ' Finds the last backslash in the path; Right(Name, j - 4) is the folder name without
            ' its three-digit prefix. For a path ending in \002C, j = 5 and Right(Name, 1) gives
            ' C.
            For j As Short = 1 To tv_Folder.SelectedNode.Name.Length
                Tmpstr = Microsoft.VisualBasic.Right(tv_Folder.SelectedNode.Name, j)
                Tmpstr = Microsoft.VisualBasic.Left(Tmpstr, 1)
                If Tmpstr = "\" Then
                    Tmpstr = Microsoft.VisualBasic.Right(tv_Folder.SelectedNode.Name, j - 4)
                    Exit For
                End If
            Next

            Dim msk As Short
            Dim KEEPNA As String

            Dim C_path_Name As String

            msk = tv_Folder.SelectedNode.Index
            ' The selected folder is renamed first, which frees its old prefix for the sibling now
            ' below it. In the example, 002C becomes 001C and then 001B becomes 002B.
            C_path_Name = tv_Folder.SelectedNode.Parent.Name & "\" & msk.ToString("000") & Tmpstr
            System.IO.Directory.Move(tv_Folder.SelectedNode.Name, C_path_Name)
            tv_Folder.SelectedNode.Name = C_path_Name

            For j As Short = 1 To tv_Folder.SelectedNode.Parent.Nodes.Item(msk + 1).Name.Length
                Tmpstr = Microsoft.VisualBasic.Right(tv_Folder.SelectedNode.Parent.Nodes.Item(msk + 1).Name, j)
                Tmpstr = Microsoft.VisualBasic.Left(Tmpstr, 1)
                If Tmpstr = "\" Then
                    Tmpstr = Microsoft.VisualBasic.Right(tv_Folder.SelectedNode.Parent.Nodes.Item(msk + 1).Name, j - 4)
                    Exit For
                End If
            Next
            msk = msk + 1
            C_path_Name = tv_Folder.SelectedNode.Parent.Name & "\" & msk.ToString("000") & Tmpstr
            System.IO.Directory.Move(tv_Folder.SelectedNode.Parent.Nodes.Item(msk).Name, C_path_Name)
            tv_Folder.SelectedNode.Parent.Nodes.Item(msk).Name = C_path_Name

            ' The selected path is kept here because tv_folderLoad replaces every node.
            KEEPNA = tv_Folder.SelectedNode.Name


            tv_folderLoad()

            For Each tn As TreeNode In GetAllNodes(tv_Folder.Nodes)
                '見つかったときの処理
                If tn.Name = KEEPNA Then
                    tv_Folder.SelectedNode = tn
                    Exit For
                End If
            Next tn
        End If

        changeTagC()
        tv_Folder.Focus()
    End Sub

    ''' <summary>
    ''' Moves the selected folder one place down, the mirror of btnFolderU_Click.
    ''' </summary>
    Private Sub btnFolderD_Click(sender As System.Object, e As System.EventArgs) Handles btnFolderD.Click
        Dim TMPNode As New TreeNode

        If tv_Folder.SelectedNode.Index <> tv_Folder.SelectedNode.Parent.Nodes.Count - 1 Then
            Dim x As Short
            DragFlag = True
            x = tv_Folder.SelectedNode.Index
            ' Here the loop starts at the selected node itself, so that node is removed and
            ' re-added as a clone. With A, B, C, D and B selected (x = 1): C goes to the end
            ' giving A, B, D, C, then B and D follow giving A, C, B, D. The clone of B now sits at
            ' x + 1, which is why the selection is set there again.
            TMPNode = tv_Folder.SelectedNode.Parent.Nodes(x + 1).Clone
            tv_Folder.SelectedNode.Parent.Nodes(x + 1).Remove()
            tv_Folder.SelectedNode.Parent.Nodes.Add(TMPNode)
            For i As Short = x To tv_Folder.SelectedNode.Parent.Nodes.Count - 2
                TMPNode = tv_Folder.SelectedNode.Parent.Nodes(x).Clone
                tv_Folder.SelectedNode.Parent.Nodes(x).Remove()
                tv_Folder.SelectedNode.Parent.Nodes.Add(TMPNode)
            Next
            tv_Folder.SelectedNode = tv_Folder.SelectedNode.Parent.Nodes(x + 1)
            Dim Tmpstr As String = ""

            For j As Short = 1 To tv_Folder.SelectedNode.Name.Length
                Tmpstr = Microsoft.VisualBasic.Right(tv_Folder.SelectedNode.Name, j)
                Tmpstr = Microsoft.VisualBasic.Left(Tmpstr, 1)
                If Tmpstr = "\" Then
                    Tmpstr = Microsoft.VisualBasic.Right(tv_Folder.SelectedNode.Name, j - 4)
                    Exit For
                End If
            Next

            Dim msk As Short
            Dim KEEPNA As String

            Dim C_path_Name As String

            msk = tv_Folder.SelectedNode.Index
            ' The renames follow the same order as moving up: the selected folder takes its new
            ' prefix first (001B to 002B), then the sibling now above it takes the freed one (002C
            ' to 001C).
            C_path_Name = tv_Folder.SelectedNode.Parent.Name & "\" & msk.ToString("000") & Tmpstr
            System.IO.Directory.Move(tv_Folder.SelectedNode.Name, C_path_Name)
            tv_Folder.SelectedNode.Name = C_path_Name

            For j As Short = 1 To tv_Folder.SelectedNode.Parent.Nodes.Item(msk - 1).Name.Length
                Tmpstr = Microsoft.VisualBasic.Right(tv_Folder.SelectedNode.Parent.Nodes.Item(msk - 1).Name, j)
                Tmpstr = Microsoft.VisualBasic.Left(Tmpstr, 1)
                If Tmpstr = "\" Then
                    Tmpstr = Microsoft.VisualBasic.Right(tv_Folder.SelectedNode.Parent.Nodes.Item(msk - 1).Name, j - 4)
                    Exit For
                End If
            Next
            msk = msk - 1
            C_path_Name = tv_Folder.SelectedNode.Parent.Name & "\" & msk.ToString("000") & Tmpstr
            System.IO.Directory.Move(tv_Folder.SelectedNode.Parent.Nodes.Item(msk).Name, C_path_Name)
            tv_Folder.SelectedNode.Parent.Nodes.Item(msk).Name = C_path_Name

            DragFlag = False
            KEEPNA = tv_Folder.SelectedNode.Name


            tv_folderLoad()

            For Each tn As TreeNode In GetAllNodes(tv_Folder.Nodes)
                '見つかったときの処理
                If tn.Name = KEEPNA Then
                    tv_Folder.SelectedNode = tn
                    Exit For
                End If
            Next tn
            ' After the reload the whole tree is expanded, which moving up does not do.
            tv_Folder.ExpandAll()
        End If
        changeTagC()
        tv_Folder.Focus()
    End Sub
End Class
