' Loads a saved project file, line by line, into the form's text boxes and the form-level page
' arrays, such as FilePath, TextData and TextTmp. Load_wpf1 reads one layout. If that parse
' throws, it reopens the file and retries with a shorter header, then wraps each page's text into
' display lines by measuring the rendered width in LblText. Load_wpf2_3 reads a later layout where
' the first line, kept in tempVer, decides which extra fields exist, and relative image paths are
' resolved against the path stored in the file. PathName must be set before either call, and on
' failure both show an error, reset PathName, close the progress form and re-enable this form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "メンバー変数"

#End Region
#Region "開く処理"
#Region "ワープロ１"
    ''' <summary>
    ''' Each field is one line in a fixed order; the first line goes to tempVer and is not checked
    ''' here.
    ''' </summary>
    Private Sub Load_wpf1()

        Dim fn As Short
        Dim str As String

        Dim commento As String = ""
        Try
            ' FreeFile returns a file number not yet in use, which every following LineInput and
            ' FileClose must share.
            fn = FreeFile()
            FileOpen(fn, PathName, OpenMode.Input)

            tempVer = LineInput(fn)

            str = LineInput(fn)
            ' CShort throws on a blank or non-numeric line, which sends control to the Catch and
            ' its retry with the shorter header.
            MaxPage = CShort(str)

            str = LineInput(fn)
            TxtNoYear.Text = str

            str = LineInput(fn)
            TxtKou.Text = str

            str = LineInput(fn)
            TxtKou.Text = TxtKou.Text & " " & D_Kou & "　　" & D_Dai & " " & str & " " & D_Gou

            str = LineInput(fn)
            TxtTitle.Text = str

            str = LineInput(fn)
            TxtPlace.Text = str

            str = LineInput(fn)
            TxtAddress.Text = str

            str = LineInput(fn)
            TxtCoName.Text = str

            str = LineInput(fn)
            TxtYear1.Text = str

            str = LineInput(fn)
            TxtYear2.Text = str

            str = LineInput(fn)
            TxtMonth1.Text = str

            str = LineInput(fn)
            TxtMonth2.Text = str

            str = LineInput(fn)
            TxtDate1.Text = str

            str = LineInput(fn)
            TxtDate2.Text = str
            ' Lines are collected with CRLF after each until the sentinel line "コメント終了サイン", which
            ' is itself not stored.
            Do
                str = LineInput(fn)
                If str = "コメント終了サイン" Then
                    Exit Do
                Else
                    commento = commento & str & vbCrLf
                End If
            Loop Until str = "コメント終了サイン"

            ' Drops the last CRLF; if the sentinel came first, commento is empty, the length
            ' becomes -2 and Strings.Left throws, ending in the Catch.
            commento = Strings.Left(commento, Len(commento) - 2)
            TxtCom.Text = commento

            ' MaxPage becomes the last zero-based page index, so a file reporting 3 pages fills
            ' indices 0 to 2.
            MaxPage = MaxPage - 1

            'ファイル
            For i As Short = 0 To MaxPage
                ' Each page holds three image paths, stored as FilePath(slot, page).
                For n As Short = 0 To 2
                    str = LineInput(fn)
                    FilePath(n, i) = str
                Next n
            Next i

            commento = ""
            '文字挿入
            For i As Short = 0 To MaxPage   'ページ
                Dim n As Short = 0 'ナンバー
                ' Each page holds three sentinel-terminated text blocks; Continue Do jumps to the
                ' Loop Until test with n unchanged, so reading continues until a sentinel closes
                ' the current block.
                Do
                    str = LineInput(fn)
                    If str <> "コメント終了サイン" Then
                        commento = commento & str & vbCrLf
                        If str <> "コメント終了サイン" Then
                            Continue Do
                        End If
                    End If
                    ' Strips the final CRLF before storing; an empty block throws here just as the
                    ' comment block does.
                    commento = Strings.Left(commento, Len(commento) - 2)
                    TextData(n, i) = commento
                    commento = ""
                    n = n + 1
                Loop Until n > 2
            Next i

            FileClose(fn)

        Catch ex As Exception
            ' Retry: this header has no TxtNoYear, TxtKou, number or company lines, so those
            ' fields are cleared and TxtCoName falls back to D_CoName.
            Try
                ' Closing first and opening under a new number restarts reading from the first
                ' line of the file.
                FileClose(fn)
                fn = FreeFile()
                FileOpen(fn, PathName, OpenMode.Input)
                tempVer = LineInput(fn)

                str = LineInput(fn)
                ' The minus one is applied here at once, so the loops below cover 0 to MaxPage
                ' just as in the first parse.
                MaxPage = CShort(str) - 1
                TxtNoYear.Text = ""
                TxtKou.Text = ""
                TxtCoName.Text = D_CoName
                commento = ""

                str = LineInput(fn)
                TxtTitle.Text = str

                str = LineInput(fn)
                TxtPlace.Text = str

                str = LineInput(fn)
                TxtAddress.Text = str

                str = LineInput(fn)
                TxtYear1.Text = str

                str = LineInput(fn)
                TxtYear2.Text = str

                str = LineInput(fn)
                TxtMonth1.Text = str

                str = LineInput(fn)
                TxtMonth2.Text = str

                str = LineInput(fn)
                TxtDate1.Text = str

                str = LineInput(fn)
                TxtDate2.Text = str
                Do
                    str = LineInput(fn)
                    If str = "コメント終了サイン" Then
                        Exit Do
                    Else
                        commento = commento & str & vbCrLf
                    End If
                Loop Until str = "コメント終了サイン"

                commento = Strings.Left(commento, Len(commento) - 2)
                TxtCom.Text = commento

                For i As Short = 0 To MaxPage
                    For n As Short = 0 To 2
                        str = LineInput(fn)
                        FilePath(n, i) = str
                    Next n
                Next i

                commento = ""
                For i As Short = 0 To MaxPage   'ページ
                    Dim n As Short = 0 'ナンバー
                    Do
                        str = LineInput(fn)
                        If str <> "コメント終了サイン" Then
                            commento = commento & str & vbCrLf
                            If str <> "コメント終了サイン" Then
                                Continue Do
                            End If
                        End If
                        commento = Strings.Left(commento, Len(commento) - 2)
                        TextData(n, i) = commento
                        commento = ""
                        n = n + 1
                    Loop Until n > 2
                Next i

                FileClose(fn)

            Catch ex2 As Exception
                ' Both parses failed; with no Exit Sub after this block, control still reaches the
                ' wrapping loop below.
                FileClose(fn)
                lblStatus.Text = ""
                MsgBox("ファイルが壊れているか互換性がない為、読み込みできません。", MsgBoxStyle.OkOnly, "ファイルロードエラー")
                PathName = "（無題）"
                ' The progress form is found by its caption, and only the first match is closed.
                For Each form_ As Form In My.Application.OpenForms
                    If form_.Text = "ファイルを開いています" Then
                        form_.Close()
                        Exit For
                    End If
                Next
                Me.Enabled = True


            End Try
        End Try

        ' Wraps each page's three text blocks into TextTmp(line, slot, page), up to eight lines
        ' each; the loop starts at page 1, so index 0 is not wrapped here.
        For i As Short = 1 To MaxPage   'ページ
            Btn_No = 0  'ボタンナンバー
            Do
                ' The appended CRLF makes sure the last line also ends with a break that InStr can
                ' find; PhotoTitle is cleared because this layout stores no titles.
                str = TextData(Btn_No, i) & vbCrLf
                PhotoTitle(Btn_No, i) = ""

                For n As Short = 0 To 7
                    ' The prefix grows one character at a time in LblText. A line ends at the
                    ' first CRLF (the w-1 characters are kept and the CRLF is skipped) or when the
                    ' label width reaches 262 (the w-1 characters that fit are kept). E.g.
                    ' "AB"+CRLF gives w=3, TextTmp="AB" and an empty rest. Once str is empty the w
                    ' loop runs zero times, and the remaining slots keep their old values.
                    For w As Short = 1 To CShort(Len(str))
                        LblText.Text = Strings.Left(str, w - 1)
                        If InStr(str, vbCrLf) = w Then
                            TextTmp(n, Btn_No, i) = Strings.Left(str, w - 1)
                            str = Strings.Right(str, Len(str) - (w + 1))
                            Exit For
                        ElseIf LblText.Size.Width >= 262 Then
                            TextTmp(n, Btn_No, i) = Strings.Left(str, w - 1)
                            str = Strings.Right(str, Len(str) - (w - 1))
                            Exit For
                        End If
                    Next w
                Next n
                Btn_No = Btn_No + 1
            Loop Until Btn_No > 2
        Next i

        ' Btn_No is a form-level field used here as the slot counter, so it is set back to 0
        ' afterwards.
        Btn_No = 0

        LblText.Text = ""
        lblStatus.Text = ""

    End Sub

#End Region
#Region "ワープロ2/3　処理"
    ''' <summary>
    ''' Unlike Load_wpf1, pages are read as a fixed 1 to 50 whatever MaxPage says, and MaxPage is
    ''' not decremented.
    ''' </summary>
    Private Sub Load_wpf2_3()

        Dim fn As Short
        Dim str As String

        Dim commento As String = ""
        Try
            fn = FreeFile()
            FileOpen(fn, PathName, OpenMode.Input)

            tempVer = LineInput(fn)

            str = LineInput(fn)
            MaxPage = CShort(str)

            str = LineInput(fn)
            TxtNoYear.Text = str

            str = LineInput(fn)
            TxtKou.Text = str

            ' Only the wpf2 marker has the extra number line; for any other marker no line is read
            ' here, so the next line becomes TxtTitle. The suffixes are added only when their part
            ' is non-empty.
            If tempVer = "ファイルチェック：wpf2" Then
                If TxtKou.Text <> "" Then
                    TxtKou.Text = TxtKou.Text & " " & D_Kou & "　　"
                End If

                str = LineInput(fn)
                If str <> "" Then
                    TxtKou.Text = TxtKou.Text & D_Dai & " " & str & " " & D_Gou
                End If
            End If

            str = LineInput(fn)
            TxtTitle.Text = str

            str = LineInput(fn)
            TxtPlace.Text = str

            str = LineInput(fn)
            TxtAddress.Text = str

            str = LineInput(fn)
            TxtCoName.Text = str

            str = LineInput(fn)
            TxtYear1.Text = str

            str = LineInput(fn)
            TxtYear2.Text = str

            str = LineInput(fn)
            TxtMonth1.Text = str

            str = LineInput(fn)
            TxtMonth2.Text = str

            str = LineInput(fn)
            TxtDate1.Text = str

            str = LineInput(fn)
            TxtDate2.Text = str

            str = LineInput(fn)
            ' OldPathName is the path stored inside the file, and it serves as the base for
            ' resolving relative image paths.
            OldPathName = str

            Dim PathChk As String
            ' Both branches give the same string as OldPathName, since in the Else case it equals
            ' PathName.
            If OldPathName <> PathName Then
                PathChk = OldPathName
            Else
                PathChk = PathName
            End If

            Do
                str = LineInput(fn)
                If str = "コメント終了サイン" Then
                    Exit Do
                Else
                    commento = commento & str & vbCrLf
                End If
            Loop Until str = "コメント終了サイン"


            'コメント
            commento = Strings.Left(commento, Len(commento) - 2)
            TxtCom.Text = commento

            ' Uri(String) throws on a relative or empty path, which ends the load in the Catch.
            Dim _uri As New Uri(PathChk)
            Dim _uri_load As Uri

            'ファイル
            For i As Short = 1 To 50
                For n As Short = 0 To 2
                    str = LineInput(fn)
                    If str <> "" Then
                        ' A relative entry resolves against the base file's folder, e.g. base
                        ' C:\a\b.wpf and "img/1.jpg" give C:\a\img\1.jpg; the %-escapes are then
                        ' decoded and slashes turned into backslashes. A blank line means the slot
                        ' has no image.
                        _uri_load = New Uri(_uri, str)
                        FilePath(n, i) = _uri_load.LocalPath
                        FilePath(n, i) = Uri.UnescapeDataString(FilePath(n, i))
                        FilePath(n, i) = FilePath(n, i).Replace("/", "\")
                    Else
                        FilePath(n, i) = ""
                    End If
                Next n
            Next i


            commento = ""
            '文字挿入
            For i As Short = 1 To 50    'ページ
                Dim n As Short = 0 'ナンバー
                Do
                    str = LineInput(fn)
                    If str <> "コメント終了サイン" Then
                        commento = commento & str & vbCrLf
                        If str <> "コメント終了サイン" Then
                            Continue Do
                        End If
                    End If
                    commento = Strings.Left(commento, Len(commento) - 2)
                    TextData(n, i) = commento
                    commento = ""
                    n = n + 1
                Loop Until n > 2
            Next i

            '文字データ
            For i As Short = 1 To 50    'ページ
                For n As Short = 0 To 2 'ナンバー
                    For w As Short = 0 To 7
                        str = LineInput(fn)
                        TextTmp(w, n, i) = str
                    Next w
                Next n
            Next i


            'タイトル
            For i As Short = 1 To 50    'ページ
                For n As Short = 0 To 2 'ナンバー
                    str = LineInput(fn)
                    PhotoTitle(n, i) = str
                Next n
            Next i

            'ローテーション
            For i As Short = 1 To 50    'ページ
                For n As Short = 0 To 2 'ナンバー
                    str = LineInput(fn)
                    ' Rotation, layout and the later Short tables go through CShort, so a blank
                    ' line aborts the whole load.
                    PhotoTurn(n, i) = CShort(str)
                Next n
            Next i

            'ファイルサイズ
            For i As Short = 1 To 50    'ページ
                For n As Short = 0 To 2 'ナンバー
                    str = LineInput(fn)
                    FileSize(n, i) = str
                Next n
            Next i

            'ページレイアウト
            For i As Short = 1 To 50    'ページ
                str = LineInput(fn)
                PageLayout(i) = CShort(str)
            Next i

            ' Only the wpf3 marker has this trailing block; otherwise the fields are filled from
            ' the D_ defaults instead.
            If tempVer = "ファイルチェック：wpf3" Then
                str = LineInput(fn)
                txtTitle2.Text = str
                str = LineInput(fn)
                txtKouNo.Text = str
                str = LineInput(fn)
                txtNendo.Text = str
                str = LineInput(fn)
                txtKouName.Text = str
                str = LineInput(fn)
                txtKouKasyo.Text = str
                str = LineInput(fn)
                txtKouAdd.Text = str
                str = LineInput(fn)
                txtKouki.Text = str
                str = LineInput(fn)
                txtChaku.Text = str
                str = LineInput(fn)
                txtShun.Text = str
                str = LineInput(fn)
                txtSekou.Text = str
                str = LineInput(fn)
                txtNengo.Text = str
                str = LineInput(fn)
                txtStartPage.Text = str
                str = LineInput(fn)
                ' CBool accepts the strings "True" and "False" as well as numbers; anything else
                ' throws.
                RdbPrintNo.Checked = CBool(str)
                str = LineInput(fn)
                RdbPrintYes.Checked = CBool(str)


                '”写真番号文字行”
                For i As Short = 1 To 50 'ページ
                    For n As Short = 0 To 2 'ナンバー
                        str = LineInput(fn)
                        TextLine(n, i) = CShort(str)
                    Next n
                Next i

                'マメ位置
                For i As Short = 1 To 50 'ページ
                    For n As Short = 0 To 2 'ナンバー
                        str = LineInput(fn)
                        If str <> "" Then
                            ' Resolved the same way as FilePath, against the same stored base
                            ' path.
                            _uri_load = New Uri(_uri, str)
                            MamePath(n, i) = _uri_load.LocalPath
                            MamePath(n, i) = Uri.UnescapeDataString(MamePath(n, i))
                            MamePath(n, i) = MamePath(n, i).Replace("/", "\")
                        Else
                            MamePath(n, i) = ""
                        End If
                    Next n
                Next i


                'マメ回転
                For i As Short = 1 To 50 'ページ
                    For n As Short = 0 To 2 'ナンバー
                        str = LineInput(fn)
                        MameTurn(n, i) = CShort(str)
                    Next n
                Next i


                'マメサイズ
                For i As Short = 1 To 50 'ページ
                    For n As Short = 0 To 2 'ナンバー
                        str = LineInput(fn)
                        MameSize(n, i) = str
                    Next n
                Next i


                ' A fourth 50×3 table of Short values, stored in Mamezu.
                For i As Short = 1 To 50 'ページ
                    For n As Short = 0 To 2 'ナンバー
                        str = LineInput(fn)
                        Mamezu(n, i) = CShort(str)
                    Next n
                Next i

            Else
                ' Each default goes into both the label and its text box.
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
                txtStartPage.Text = CStr(D_CountStart)
                ' Only one radio button is set; the other is left to the radio group to clear.
                If D_PagePrint = False Then
                    RdbPrintNo.Checked = True
                Else
                    RdbPrintYes.Checked = True
                End If
            End If

            FileClose(fn)

            lblStatus.Text = ""

            ' Runs only when the whole file has been parsed without an exception.
            inFindPath()

        Catch ex As Exception
            ' Unlike Load_wpf1, there is no retry with another layout; any failure goes straight
            ' to the error message and reset.
            FileClose(fn)

            lblStatus.Text = ""
            MsgBox("ファイルが壊れているか互換性がない為、読み込みできません。", MsgBoxStyle.OkOnly, "ファイルロードエラー")
            PathName = "（無題）"
            For Each form_ As Form In My.Application.OpenForms
                If form_.Text = "ファイルを開いています" Then
                    form_.Close()
                    Exit For
                End If
            Next

            Me.Enabled = True

        End Try
    End Sub
#End Region
#End Region
End Class
