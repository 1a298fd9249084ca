' Loads a saved project text file into this form: a sequence of LineInput calls fills the header
' text boxes and the per-page arrays, indexed as (slot J 0–2, page I 1..MaxPage), so the read
' order must match the order in which the file was written line for line. The version line read
' first decides which blocks exist and whether text and titles are single lines or multi-line
' blocks ending in a sentinel line. Stored relative image paths are resolved to full Windows
' paths. After the file is closed, drawing and trimming paths whose folders are missing are
' cleared and reported. The remaining files are copied into DrawTemp or ImgTemp under EnvPath, and
' the arrays are repointed at those copies. Any exception in the main sequence closes the file,
' resets PathName and shows a load error instead of propagating.
Option Strict Off
Option Explicit On

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Runtime.CompilerServices
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Reads whatever file PathName names and writes its results straight into form controls and
    ''' shared fields, so nothing is returned; a read past the end of the file in the main sequence
    ''' lands in the outer Catch.
    ''' </summary>
    Private Sub Load_wpf4_5()


        Dim ReadFF As Short
        Dim ReadData As String
        Dim Comment As String = ""

        Try
            ' FreeFile hands out an unused file number; the same number is closed both on success
            ' and in the Catch.
            ReadFF = FreeFile()
            FileOpen(ReadFF, PathName, OpenMode.Input)
            'ファイルのバージョンを取得
            tempVer = LineInput(ReadFF)
            '総ページ数
            ReadData = LineInput(ReadFF)
            ' Option Strict Off lets the text line convert implicitly to the page count; a
            ' non-numeric line throws and ends the load through the outer Catch.
            MaxPage = ReadData
            '工事NO年度
            ReadData = LineInput(ReadFF)
            TxtNoYear.Text = ReadData
            '工事名
            ReadData = LineInput(ReadFF)
            TxtKou.Text = ReadData
            '撮影編集パック
            ReadData = LineInput(ReadFF)
            TxtTitle.Text = ReadData
            '場所
            ReadData = LineInput(ReadFF)
            TxtPlace.Text = ReadData
            '住所
            ReadData = LineInput(ReadFF)
            TxtAddress.Text = ReadData
            '施工会社名
            ReadData = LineInput(ReadFF)
            TxtCoName.Text = ReadData
            '撮影日 年
            ReadData = LineInput(ReadFF)
            TxtYear1.Text = ReadData
            '～
            ReadData = LineInput(ReadFF)
            TxtYear2.Text = ReadData
            '撮影日月
            ReadData = LineInput(ReadFF)
            TxtMonth1.Text = ReadData
            '～
            ReadData = LineInput(ReadFF)
            TxtMonth2.Text = ReadData
            '撮影日 日
            ReadData = LineInput(ReadFF)
            TxtDate1.Text = ReadData
            '～
            ReadData = LineInput(ReadFF)
            TxtDate2.Text = ReadData

            '保存先フォルダ
            ReadData = LineInput(ReadFF)
            ' This is the folder the project was saved from, as written in the file, and it can
            ' differ from where the file is opened now.
            OldPathName = ReadData

            Dim BasePath As String
            If OldPathName <> PathName Then
                BasePath = OldPathName
            Else
                BasePath = PathName
            End If


            '写真のコメント
            '注意保存の時に改行されている為1個ずつ改行を抜いて読み込む
            Do
                ReadData = LineInput(ReadFF)
                If ReadData = "コメント終了サイン" Then Exit Do
                ' Each line is stored with a CRLF appended, so the trim below removes only the
                ' final pair. For example, lines "a", "b" and then the sentinel give "a\r\nb\r\n",
                ' and cutting 2 characters leaves "a\r\nb". An empty block makes the Left length
                ' negative, which raises an exception handled by the outer Catch.
                Comment = Comment & ReadData & vbCrLf
            Loop While ReadData <> "コメント終了サイン"
            '最後の2個分ｶｯﾄ
            Comment = Strings.Left(Comment, Len(Comment) - 2)

            TxtCom.Text = Comment
            ' Relative entries resolve against the folder of BasePath. For example, base
            ' C:\a\proj.x with entry img\1.jpg gives C:\a\img\1.jpg. UnescapeDataString undoes percent
            ' escapes, and the slash replace gives a Windows path.
            Dim BaseUri As New System.Uri(BasePath)
            Dim FileUri As System.Uri
            Dim I As Short, J As Short, k As Short
            ' Three path lines per page, one per slot; an empty line clears the slot instead of
            ' resolving.
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    If ReadData <> "" Then
                        ' When the stored base path has the Bfile extension, only the stored name
                        ' is kept and it is placed under EnvPath\Temp, so the stored base folder
                        ' is not used for these entries.
                        If System.IO.Path.GetExtension(BasePath) = Bfile Then
                            FilePath(J, I) = EnvPath & "\Temp\" & ReadData
                        Else
                            FileUri = New System.Uri(BaseUri, ReadData)
                            FilePath(J, I) = FileUri.LocalPath
                            FilePath(J, I) = Uri.UnescapeDataString(FilePath(J, I))
                            FilePath(J, I) = FilePath(J, I).Replace("/", "\")
                        End If
                    Else : FilePath(J, I) = ""
                    End If
                Next
            Next
            'コメント
            Comment = ""
            ' Per page, three sentinel-terminated blocks are read in turn into slots 0, 1 and 2. J
            ' moves on only when a sentinel arrives, and the loop exits after the third.
            For I = 1 To MaxPage
                J = 0
                Do
                    ReadData = LineInput(ReadFF)
                    If ReadData <> "コメント終了サイン" Then
                        Comment = Comment & ReadData & vbCrLf
                        If ReadData <> "コメント終了サイン" Then Continue Do
                    End If
                    ' Same CRLF trim as the header comment: the block text minus its final line
                    ' break.
                    Comment = Strings.Left(Comment, Len(Comment) - 2)
                    TextData(J, I) = Comment
                    Comment = ""
                    J = J + 1

                    If J > 2 Then Exit Do
                Loop
            Next
            'テキストデータ
            If tempVer = "ファイルチェック：wpf4" Or tempVer = "ファイルチェック：wpf4b" Then
                ' In wpf4 and wpf4b files, each of the 8 text entries per slot is exactly one
                ' line, with no sentinel.
                For I = 1 To MaxPage
                    For J = 0 To 2
                        For k = 0 To 7
                            ReadData = LineInput(ReadFF)
                            TextTmp(k, J, I) = ReadData
                        Next
                    Next
                Next
            Else
                ' In other versions, each of the 8 text entries per slot is a multi-line block
                ' ending in the sentinel, so 24 blocks are read per page.
                Comment = ""
                For I = 1 To MaxPage
                    For J = 0 To 2
                        k = 0
                        Do
                            ReadData = LineInput(ReadFF)
                            If ReadData <> "コメント終了サイン" Then
                                Comment = Comment & ReadData & vbCrLf
                                If ReadData <> "コメント終了サイン" Then Continue Do
                            End If
                            Comment = Strings.Left(Comment, Len(Comment) - 2)
                            TextTmp(k, J, I) = Comment
                            Comment = ""

                            k = k + 1
                            If k > 7 Then Exit Do
                        Loop
                    Next
                Next
            End If
            'タイトル
            If tempVer = "ファイルチェック：wpf4" Or tempVer = "ファイルチェック：wpf4b" Then
                ' Titles follow the same version split: one line per slot in wpf4 and wpf4b files,
                ' a sentinel-terminated block per slot otherwise.
                For I = 1 To MaxPage
                    For J = 0 To 2
                        ReadData = LineInput(ReadFF)
                        PhotoTitle(J, I) = ReadData
                    Next
                Next
            Else
                Comment = ""
                For I = 1 To MaxPage
                    J = 0
                    Do
                        ReadData = LineInput(ReadFF)
                        If ReadData <> "コメント終了サイン" Then
                            Comment = Comment & ReadData & vbCrLf
                            If ReadData <> "コメント終了サイン" Then Continue Do
                        End If
                        Comment = Strings.Left(Comment, Len(Comment) - 2)
                        PhotoTitle(J, I) = Comment
                        Comment = ""
                        J = J + 1
                        If J > 2 Then Exit Do
                    Loop
                Next
            End If



            'フリー入力指定
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    ' Blank lines are skipped here until a non-empty one arrives, so PhotoTurn
                    ' never receives an empty value. This can shift alignment if a blank line is a
                    ' real value.
                    If ReadData = "" Then
                        Do While ReadData = ""
                            ReadData = LineInput(ReadFF)
                        Loop
                    End If
                    PhotoTurn(J, I) = ReadData
                Next
            Next

            ' FileSize, PageLayout and the later per-slot blocks are stored as raw text lines,
            ' without the blank skipping used above.
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    FileSize(J, I) = ReadData

                Next
            Next
            'ページ切り替わり
            For I = 1 To MaxPage
                ReadData = LineInput(ReadFF)
                PageLayout(I) = ReadData
            Next

            '作成日
            ReadData = LineInput(ReadFF)
            txtTitle2.Text = ReadData

            '工事no
            ReadData = LineInput(ReadFF)
            txtKouNo.Text = ReadData
            '作成年度
            ReadData = LineInput(ReadFF)
            txtNendo.Text = ReadData
            '工事名（ヘッダー）
            ReadData = LineInput(ReadFF)
            txtKouName.Text = ReadData

            '施工場所
            ReadData = LineInput(ReadFF)
            txtKouKasyo.Text = ReadData '写-00



            '施工場所2
            ReadData = LineInput(ReadFF)
            txtKouAdd.Text = ReadData
            '工期

            ReadData = LineInput(ReadFF)
            txtKouki.Text = ReadData

            '着手
            ReadData = LineInput(ReadFF)
            txtChaku.Text = ReadData

            '竣工
            ReadData = LineInput(ReadFF)
            txtShun.Text = ReadData

            '請負者
            ReadData = LineInput(ReadFF)
            txtSekou.Text = ReadData

            '写-00元号
            ReadData = LineInput(ReadFF)
            txtNengo.Text = ReadData


            '写-00開始番号
            ReadData = LineInput(ReadFF)
            txtStartPage.Text = ReadData


            '印刷目次
            ReadData = LineInput(ReadFF)
            ' The two radio buttons take the stored text through implicit string-to-Boolean
            ' conversion under Option Strict Off, so the lines must read as Boolean values such as
            ' "True" or "False".
            RdbPrintNo.Checked = ReadData
            '印刷目次yes
            ReadData = LineInput(ReadFF)
            RdbPrintYes.Checked = ReadData
            '文字列指定
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    TextLine(J, I) = ReadData
                Next
            Next


            ' MamePath entries use the same resolution rules as FilePath, against the stored save
            ' folder.
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    If ReadData <> "" Then
                        If System.IO.Path.GetExtension(BasePath) = Bfile Then
                            MamePath(J, I) = EnvPath & "\Temp\" & ReadData
                        Else
                            FileUri = New System.Uri(BaseUri, ReadData)
                            MamePath(J, I) = FileUri.LocalPath
                            MamePath(J, I) = Uri.UnescapeDataString(MamePath(J, I))
                            MamePath(J, I) = MamePath(J, I).Replace("/", "\")
                        End If
                    Else : MamePath(J, I) = ""
                    End If
                Next
            Next
            '見本写真移動
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    MameTurn(J, I) = ReadData
                Next
            Next
            '見本写真サイズ
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    MameSize(J, I) = ReadData
                Next
            Next
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    Mamezu(J, I) = ReadData
                Next
            Next

            ' Drawing paths resolve against the file's current location (PathName), not the stored
            ' save folder. The Bfile check below still uses BasePath.
            BaseUri = New System.Uri(PathName)
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    If ReadData <> "" Then
                        If System.IO.Path.GetExtension(BasePath) = Bfile Then
                            DrawPath(J, I) = EnvPath & "\Temp\" & ReadData
                        Else
                            FileUri = New System.Uri(BaseUri, ReadData)
                            DrawPath(J, I) = FileUri.LocalPath
                            DrawPath(J, I) = Uri.UnescapeDataString(DrawPath(J, I))
                            DrawPath(J, I) = DrawPath(J, I).Replace("/", "\")
                        End If
                    Else : DrawPath(J, I) = ""
                    End If

                Next
            Next
            For I = 1 To MaxPage
                For J = 0 To 2
                    ReadData = LineInput(ReadFF)
                    DrawSize(J, I) = ReadData
                Next
            Next

            '矢印の値と入れ替えたみたい
            If tempVer <> "ファイルチェック：wpf4" And tempVer <> "ファイルチェック：wpf4b" Then
                ' PT_Change and the two cut-save path blocks exist only in versions other than
                ' wpf4 and wpf4b; in those files they are not read here.
                For I = 1 To MaxPage
                    For J = 0 To 2
                        ReadData = LineInput(ReadFF)
                        PT_Change(J, I) = ReadData

                    Next
                Next
                BaseUri = New System.Uri(PathName)
                For I = 1 To MaxPage
                    For J = 0 To 2
                        ReadData = LineInput(ReadFF)
                        If ReadData <> "" Then
                            If System.IO.Path.GetExtension(BasePath) = Bfile Then
                                PhotoCutSave(J, I) = EnvPath & "\Temp\" & ReadData
                            Else
                                FileUri = New System.Uri(BaseUri, ReadData)
                                PhotoCutSave(J, I) = FileUri.LocalPath
                                PhotoCutSave(J, I) = Uri.UnescapeDataString(PhotoCutSave(J, I))
                                PhotoCutSave(J, I) = PhotoCutSave(J, I).Replace("/", "\")
                            End If
                        Else : PhotoCutSave(J, I) = ""
                        End If

                    Next
                Next


                BaseUri = New System.Uri(PathName)
                For I = 1 To MaxPage
                    For J = 0 To 2
                        ReadData = LineInput(ReadFF)
                        If ReadData <> "" Then
                            If System.IO.Path.GetExtension(BasePath) = Bfile Then
                                MameCutSave(J, I) = EnvPath & "\Temp\" & ReadData
                            Else
                                FileUri = New System.Uri(BaseUri, ReadData)
                                MameCutSave(J, I) = FileUri.LocalPath
                                MameCutSave(J, I) = Uri.UnescapeDataString(MameCutSave(J, I))
                                MameCutSave(J, I) = MameCutSave(J, I).Replace("/", "\")
                            End If
                        Else : MameCutSave(J, I) = ""
                        End If

                    Next
                Next
            End If
            ' The extra TextTmpF block is optional. If the file ends before all MaxPage*3*8 lines
            ' are read, the exception is swallowed, the remaining optional blocks also fail, and
            ' Ver2 is left unchanged.
            Try
                'テキストデータとパレットをとりあえず拾う

                For I = 1 To MaxPage
                    For J = 0 To 2
                        For k = 0 To 7
                            TextTmpF(k, J, I) = LineInput(ReadFF)
                        Next
                    Next
                Next
                ' Reached only when every TextTmpF line was read.
                Ver2 = "Ver603"
            Catch ex As Exception
            End Try

            ' The first 13 characters cover the version prefix followed by the digit, so later
            ' variants of wpf7, wpf8 or wpf9 with extra suffix characters also match here.
            If Strings.Left(tempVer, 13) = "ファイルチェック：wpf7" Or Strings.Left(tempVer, 13) = "ファイルチェック：wpf8" Or Strings.Left(tempVer, 13) = "ファイルチェック：wpf9" Then
                '作成日
                PT_G = LineInput(ReadFF)
                PT_K = LineInput(ReadFF)
                For I = 1 To MaxPage
                    For J = 0 To 2
                        PhotoDate(J, I) = LineInput(ReadFF)
                    Next
                Next
                D_SaveOPT = LineInput(ReadFF)
            End If

            ' Only wpf9-prefixed files carry the SizeCheck line, and it follows the date block
            ' above.
            If Strings.Left(tempVer, 13) = "ファイルチェック：wpf9" Then
                SizeCheck = LineInput(ReadFF)
            End If

            ' The two era-name lines are optional trailing data; if they are absent, the boxes
            ' keep their previous text and loading continues.
            Try
                '年号
                ReadData = LineInput(ReadFF)
                txtNengo2.Text = ReadData
                '年号
                ReadData = LineInput(ReadFF)
                txtNengo1.Text = ReadData

            Catch ex As Exception

            End Try

            ' The file is closed before the folder checks, so everything below works only on the
            ' arrays.
            FileClose(ReadFF)
            'チェックの後パスを確認する
            Dim DrawDataPath As String = ""
            Dim ErrorD As Boolean = False
            Dim ErrorM As Boolean = False
            Dim CutData As Boolean = False


            ' DrawData and CutData record whether at least one drawing or trimming path survived
            ' the existence check; they decide whether the DrawTemp copy runs.
            DrawData = False


            ' These loops start at page 0, so row 0 is checked too, using whatever it held before
            ' this load, since the reading code fills only pages 1..MaxPage.
            For I = 0 To MaxPage
                For J = 0 To 2
                    If DrawPath(J, I) <> "" Then
                        If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(DrawPath(J, I))) Then
                            DrawPath(J, I) = ""
                            ErrorD = True
                        Else
                            ' DrawDataPath keeps the folder of the last existing entry found, and
                            ' it is the single folder copied from below.
                            DrawDataPath = System.IO.Path.GetDirectoryName(DrawPath(J, I))
                            DrawData = True
                        End If
                    End If
                Next
            Next

            For I = 0 To MaxPage
                For J = 0 To 2
                    If PhotoCutSave(J, I) <> "" Then
                        If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(PhotoCutSave(J, I))) Then
                            PhotoCutSave(J, I) = ""
                            ErrorM = True
                        Else
                            DrawDataPath = System.IO.Path.GetDirectoryName(PhotoCutSave(J, I))
                            CutData = True
                        End If
                    End If
                    If MameCutSave(J, I) <> "" Then
                        If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(MameCutSave(J, I))) Then
                            MameCutSave(J, I) = ""
                            ErrorM = True
                        Else
                            DrawDataPath = System.IO.Path.GetDirectoryName(MameCutSave(J, I))
                            CutData = True
                        End If
                    End If
                Next
            Next


            ' At most one message per kind is shown, however many slots were cleared.
            If ErrorD Then MsgBox("描画データが規定の保存場所に存在しないため読み込みできません。", MsgBoxStyle.Exclamation, "ファイルオープンエラー")
            If ErrorM Then MsgBox("トリミングデータが規定の保存場所に存在しないため読み込みできません。", MsgBoxStyle.Exclamation, "ファイルオープンエラー")

            Dim TextBuf As String
            If DrawData Or CutData Then
                'フォルダ初期化
                If System.IO.Path.GetExtension(BasePath) = Bfile Then DrawDataPath = EnvPath & "\Temp"
                ' CreateDirectory does nothing if DrawTemp already exists; the copy then
                ' overwrites same-named files because overwrite is True.
                System.IO.Directory.CreateDirectory(EnvPath & "\DrawTemp")
                'フォルダ内をコピーする
                Dim di As New System.IO.DirectoryInfo(DrawDataPath)
                Dim diar1 As System.IO.FileInfo() = di.GetFiles()
                For Each dra1 As System.IO.FileInfo In diar1
                    ' Only files whose names start with drawP or CutIma are copied; other files in
                    ' the folder are left where they are.
                    If Strings.Left(dra1.Name, 5) = "drawP" Or Strings.Left(dra1.Name, 6) = "CutIma" Then
                        dra1.CopyTo(EnvPath & "\DrawTemp\" & dra1.Name, True)
                    End If
                Next


                '.pdwファイルのパスを書き換える


                For I = 0 To MaxPage
                    For J = 0 To 2
                        If DrawPath(J, I) <> "" Then
                            DrawPath(J, I) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName(DrawPath(J, I))
                        End If
                        ' The cut image and the photo are swapped: FilePath now points at the
                        ' trimmed copy in DrawTemp and PhotoCutSave keeps the previous photo path.
                        ' Later code therefore sees the trimmed image as the photo itself.
                        If PhotoCutSave(J, I) <> "" Then
                            PhotoCutSave(J, I) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName(PhotoCutSave(J, I))
                            TextBuf = PhotoCutSave(J, I)
                            PhotoCutSave(J, I) = FilePath(J, I)
                            FilePath(J, I) = TextBuf
                        End If

                        ' Same swap for the sample photo: MamePath takes the trimmed copy, and
                        ' MameCutSave keeps the previous sample path.
                        If MameCutSave(J, I) <> "" Then
                            MameCutSave(J, I) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName(MameCutSave(J, I))
                            TextBuf = MameCutSave(J, I)
                            MameCutSave(J, I) = MamePath(J, I)
                            MamePath(J, I) = TextBuf

                        End If
                    Next
                Next


            End If

            ' For Bfile projects, image files in EnvPath\Temp are copied to ImgTemp, and all image
            ' paths are rebased onto those copies.
            If System.IO.Path.GetExtension(BasePath) = Bfile Then
                DrawDataPath = EnvPath & "\Temp"
                System.IO.Directory.CreateDirectory(EnvPath & "\ImgTemp")
                'フォルダ内をコピーする
                Dim di As New System.IO.DirectoryInfo(DrawDataPath)
                Dim diar1 As System.IO.FileInfo() = di.GetFiles()
                For Each dra1 As System.IO.FileInfo In diar1
                    If Strings.Left(dra1.Name, 5) = "image" Then
                        dra1.CopyTo(EnvPath & "\ImgTemp\" & dra1.Name, True)
                    End If
                Next
                'ImgTempに移動する
                For I = 0 To MaxPage
                    For J = 0 To 2
                        If FilePath(J, I) <> "" Then
                            FilePath(J, I) = EnvPath & "\ImgTemp\" & System.IO.Path.GetFileName(FilePath(J, I))
                        End If
                        ' After the swap above, a non-empty PhotoCutSave holds the photo, which
                        ' lives in ImgTemp, while FilePath holds the trimmed image, so FilePath is
                        ' pointed back into DrawTemp.
                        If PhotoCutSave(J, I) <> "" Then
                            PhotoCutSave(J, I) = EnvPath & "\ImgTemp\" & System.IO.Path.GetFileName(PhotoCutSave(J, I))
                            FilePath(J, I) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName(FilePath(J, I))
                        End If

                        If MamePath(J, I) <> "" Then
                            MamePath(J, I) = EnvPath & "\ImgTemp\" & System.IO.Path.GetFileName(MamePath(J, I))
                        End If

                        If MameCutSave(J, I) <> "" Then
                            MameCutSave(J, I) = EnvPath & "\ImgTemp\" & System.IO.Path.GetFileName(MameCutSave(J, I))
                            MamePath(J, I) = EnvPath & "\DrawTemp\" & System.IO.Path.GetFileName(MamePath(J, I))
                        End If
                    Next
                Next


            End If

            lblStatus.Text = ""

            ' This runs only after every path has been rewritten, so it sees the final locations.
            inFindPath()

            ' A non-empty PathNameB replaces PathName once loading has succeeded.
            If PathNameB <> "" Then PathName = PathNameB

        Catch ex As Exception
            ' The file is closed here too, because the exception may have left it open. PathName
            ' is reset to the untitled name, so a partially loaded state is not tied to the broken
            ' file.
            FileClose(ReadFF)
            lblStatus.Text = ""
            MsgBox("ファイルが壊れているか互換性がない為、読み込みできません。", MsgBoxStyle.OkOnly, "ファイルロードエラー")
            PathName = "（無題）"
            ' The progress form is found by its caption and closed, and this form is re-enabled,
            ' so the UI is usable again after the failure.
            For Each ac As Form In My.Application.OpenForms
                If ac.Text = "ファイルを開いています" Then
                    ac.Close()
                    Exit For
                End If
            Next
            Me.Enabled = True
        End Try

    End Sub
End Class
