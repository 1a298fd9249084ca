Imports System.IO
Imports System.Drawing.Imaging

Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------------------
    'ＰＤＦ形式で保存
    '---------------------------------------------------------------------------------------------------
    Private Sub PDF_Save()

        '編集モードのフォーカスを外して確定する
        TabMain.Focus()

        '他の画面が開いている場合は閉じる
        Dim Frm As Form
        ' Closing a form removes it from OpenForms. Leaving the loop straight after keeps the
        ' enumeration from going on over a changed collection.
        For Each Frm In My.Application.OpenForms
            ' Open forms are matched by their caption text alone, so only a window whose Text
            ' equals this string exactly is closed here; every other open form stays up while the
            ' export runs, and the loop stops at the first match.
            If Frm.Text = "電子納品データの確認" Then
                Frm.Close()
                Exit For
            End If
        Next

        ' In this mode the first tab is selected before exporting.
        If DN = " 【電子納品モード】" And TabMain.SelectedIndex <> 0 Then
            TabMain.SelectedIndex = 0
        End If

        ' cnt is the slot index into the per-slot arrays (FilePath, TextTmp, TextLine, PT_Change,
        ' Mamezu and the rest) for the frame being drawn. The looped layouts count it down because
        ' their first BaseY is the lowest frame on the page, and the L0 handler reads it to pick
        ' which working bitmap to drop.
        Dim cnt As Short
        ' Offset is a local Short, so it starts at 0. Nothing assigns it before the cover is
        ' drawn, which leaves every cover coordinate unshifted. On photo pages it carries the
        ' per-frame horizontal shift: -354 for the caption column and insets, +189 for the photo
        ' frame.
        Dim Offset As Short
        ' Span is the sum of the measured pixel widths of every character in one caption line. It
        ' is reset to 0 before each line and then divides 168 in the advance formula, so it is
        ' only used inside the branches that first find the line non-empty.
        Dim Span As Single
        ' str is reused for three jobs in turn: the joined content used to test for empty data,
        ' the path chosen in the save dialog (which the FileStream below needs), and the text of
        ' the cover field currently being spaced out.
        Dim str As String
        Dim sChar() As String
        ' Slots 0 to 10 hold one character each for the spaced-out cover fields, so each of those
        ' fields fits only if it has at most 11 characters.
        ReDim sChar(10)
        ' i is a Short that serves as a character index, an x coordinate and a font size.
        ' Assigning a fractional value to it rounds to the nearest whole number, with exact halves
        ' going to the even neighbour, so cover positions and cover font sizes always come out as
        ' whole points.
        Dim i As Short
        ' j walks sChar while spaced characters are drawn, counts the steps for the right-aligned
        ' date numbers, and on photo pages indexes caption lines from the last one down to 0.
        Dim j As Short
        Dim FontHome As String
        ' Fonts are read from the Windows fonts folder by file name. ",0" picks the first face in
        ' each .ttc collection. IDENTITY_H lets the Japanese text be shown, and NOT_EMBEDDED
        ' leaves the font data out of the PDF.
        FontHome = Environment.GetEnvironmentVariable("windir") + "\fonts\"

        '印刷するページを設定（Ｐ．２）
        If RdbPrintNo.Checked = True Then
            '印刷しない場合
            D_PagePrint = False
        Else
            '印刷する場合
            D_PagePrint = True
        End If

        ' Shown before every PDF export, before the ready dialog.
        Call MsgBox("テキスト出力において任意のフォント名、字飾りは反映されません。" + vbCrLf + vbCrLf + "※初期設定でフォント名を選択することが可能です。", MsgBoxStyle.Information, "PDF形式で出力")

        ' The dialog is modal, so nothing below runs until it closes. After it the code reads
        ' shared values: Cxl, CoverPrint, LastPrtPage, startPrtPage and MdlMain.PrintImgQ. Cxl
        ' being True at the check further down ends the routine before the save dialog opens, so
        ' no file is created.
        Dim objFrm = New FrmPDFready()
        Call objFrm.ShowDialog()
        ' PrintImgQ は印刷と共通の画質 1～3。PDF では画像の幅(画素)に読み替える
        Dim PrintImgQ As Short = Choose(MdlMain.PrintImgQ, 320, 800, 1600)


        '出力データ確認
        str = TxtAddress.Text + TxtCoName.Text + TxtDate1.Text + TxtDate2.Text + TxtMonth1.Text + TxtMonth2.Text + TxtPlace.Text + TxtTitle.Text + TxtYear1.Text + TxtYear2.Text + TxtNoYear.Text + TxtKou.Text
        ' All cover fields empty drops the cover even when it was asked for, so a blank cover page
        ' is never written.
        If str = "" And CoverPrint = True Then
            Call MsgBox("現場情報が未入力の為、表紙は出力されません。", MsgBoxStyle.Information, "印刷データ確認")
            ' CoverPrint is not declared in this routine, so clearing it here also leaves it False
            ' after the routine returns. The 'nothing to export' test below then sees the cover as
            ' off, and with LastPrtPage 0 as well the export stops there.
            CoverPrint = False
        End If

        ' Only page 1's photo, drawing and inset paths, captions and titles are joined here. The
        ' rich text goes through RTxtWord so RTF markup alone does not count as content. The test
        ' below acts only when LastPrtPage is 1.
        str = FilePath(1, 1) & FilePath(2, 1) & FilePath(0, 1)
        ' All three slots of page 1 are joined whatever the page's layout, so a caption or title
        ' left in slot 2 of a two-photo page still counts as content and keeps the page from being
        ' dropped.
        For i = 0 To 2
            RTxtWord.Rtf = TextData(i, 1)
            str = str & RTxtWord.Text
            RTxtWord.Rtf = PhotoTitle(i, 1)
            str = str & RTxtWord.Text
        Next

        '出力無し？
        If str = "" And LastPrtPage = 1 Then
            Call MsgBox("写真ページに印刷データがない為、写真ページは出力されません。", MsgBoxStyle.Information, "印刷データ確認")
            ' LastPrtPage 0 skips the whole photo-page block further down. If the cover has also
            ' been turned off, the next check ends the routine before any dialog or file.
            LastPrtPage = 0
        End If

        '出力するものが無い場合は終了
        If Cxl = True Or (CoverPrint = False And LastPrtPage = 0) Then Exit Sub

        '保存するファイル名を設定
        With SaveFileDialog1
            ' The PDF is offered under the same base name as PathName.
            .FileName = System.IO.Path.GetFileNameWithoutExtension(PathName)
            .Filter = "PDFファイル(*.pdf)|*.pdf"
            .Title = "PDF形式で出力"
            Dim clickedBtn As DialogResult = .ShowDialog()
            ' Cancel here returns before the FileStream below, so an existing file of the same
            ' name is left untouched.
            If clickedBtn = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ' str now holds the full path chosen in the dialog. FileMode.Create below makes a new
            ' file or truncates an existing one of that name, so the old contents are gone as soon
            ' as the writer is created.
            str = .FileName
        End With

        lblStatus.Text = "PDF出力準備中．．．"
        ' Refresh repaints the form so the status text appears before the long synchronous work
        ' starts. The UI thread is busy from here on, except for the DoEvents call once per page.
        Me.Refresh()

        '出力する用紙を設定（A4縦）
        Dim doc As Document = New Document(PageSize.A4)
        '保存するファイル名を設定
        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, New FileStream(str, FileMode.Create))
        'ファイルへの書き込みを開始する
        doc.Open()

        '１ページ目（表紙）

        If CoverPrint = True Then
            '表紙を構成するオブジェクトを宣言
            Dim gr As New PdfContentByte(writer)
            ' gr is a separate content stream for the cover's rules, built up here and added to
            ' DirectContent when finished. Coordinates are points measured from the bottom-left
            ' corner of the A4 page, which is 595 by 842 points.
            With gr
                ' The heavier rules mark the title (644) and contractor (154) lines. The lighter
                ' 0.4-point rules are the detail rows.
                .SetLineWidth(2.1!)
                '大枠
                .Rectangle(59 + Offset, 83, 478 + Offset, 694)
                ' Rectangle takes x, y, width and height, so the outer frame covers x 59 to 537
                ' and y 83 to 777. It is stroked before SetLineWidth changes, because a PDF path
                ' takes the width in force when it is stroked, not when it was built; stroking
                ' later would draw it at 1.6.
                .Stroke()
                .SetLineWidth(1.6!)
                '工事名
                .MoveTo(180 + Offset, 644)
                ' The title rule ends at 439, short of the 510 used by the other rows, and the
                ' spaced title characters above it run from 184 to about 420 so they stay over the
                ' rule.
                .LineTo(439 + Offset, 644)
                '施工業者
                .MoveTo(180 + Offset, 154)
                .LineTo(510 + Offset, 154)
                ' This one Stroke paints the title and contractor rules together at 1.6 points,
                ' before the width drops to 0.4 for the detail rows.
                .Stroke()
                .SetLineWidth(0.4!)
                '工事場所
                .MoveTo(180 + Offset, 553)
                ' The detail rules sit 62 points apart (553, 491, 429, 367, 305), and each spaced
                ' label below is drawn on a baseline 6 points above its rule, for example 559 over
                ' 553.
                .LineTo(510 + Offset, 553)
                '期間
                .MoveTo(180 + Offset, 491)
                .LineTo(510 + Offset, 491)
                '着手時期
                .MoveTo(180 + Offset, 429)
                .LineTo(510 + Offset, 429)
                '完成時期
                .MoveTo(180 + Offset, 367)
                .LineTo(510 + Offset, 367)
                '元号
                .MoveTo(269 + Offset, 305)
                ' The two date rules start at 269 rather than 180, leaving the stretch from 180 to
                ' 269 for the start and finish labels, which are spread over 200 to 247.
                .LineTo(510 + Offset, 305)
                '元号
                .MoveTo(269 + Offset, 255)
                .LineTo(510 + Offset, 255)
                ' One Stroke paints all six 0.4-point rules built since the previous Stroke; the
                ' line width for all of them is the value set just before.
                .Stroke()
            End With
            'ファイルに描く
            writer.DirectContent.Add(gr)

            ' Content is the writer's direct content itself. gr was added to it just above, so the
            ' cover text written here comes after the rules in the page stream and is painted on
            ' top of them.
            Dim Content As PdfContentByte = writer.DirectContent
            With Content
                ' BeginText opens the cover's single text block. Every SetTextMatrix and ShowText
                ' on the cover, including the right-aligned numbers at the end, must come before
                ' the EndText at the bottom of this With block.
                .BeginText()
                .SetColorFill(iTextSharp.text.BaseColor.BLACK)
                '工事名
                Dim bfHd As BaseFont
                ' D_PDF_CoverF equal to 1 picks Mincho; any other value, 0 included, picks Gothic.
                ' This bfHd face serves every spaced label, the era names and the fixed year,
                ' month and day marks; the plain cover values later use bfTx.
                If D_PDF_CoverF = 1 Then
                    '明朝
                    bfHd = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                Else
                    'ゴシック
                    bfHd = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                End If

                ' The cover title is 24 points, set 6 points above its rule at y 644.
                .SetFontAndSize(bfHd, 24)
                ' txtTitle2 is the text spread across the title rule at 24 points. It is read
                ' twice, once to split and once to size the step, so both reads must see the same
                ' text and the same single-character padding.
                str = txtTitle2.Text
                ' A single character gets a trailing space so Len - 1 is 1 and not 0 in the step
                ' below. It then sits at the left end, with the space at the right end.
                If Len(str) = 1 Then str = str & " "
                ' Splits the text into single characters in sChar, peeling one off the front each
                ' pass. The loop below reads them back in the same order through j.
                For i = 0 To Len(str) - 1
                    ' Strings.Left copies the first character into sChar(i) and Strings.Right
                    ' keeps the rest, so after the loop str is empty and sChar holds the
                    ' characters in order. Empty text runs no passes and leaves sChar as it was.
                    sChar(i) = Strings.Left(str, 1)
                    str = Strings.Right(str, Len(str) - 1)
                Next
                ' j is reset so the drawing loop below starts again from sChar(0).
                j = 0

                ' str is reloaded because the split loop consumed it. The same trailing space is
                ' added so the length used for the step equals the length used to fill sChar;
                ' otherwise j would run past the filled entries.
                str = txtTitle2.Text
                If Len(str) = 1 Then str = str & " "
                ' Spreads the characters evenly across 184 to 420 so any length fills the width
                ' under the title rule. i is Short, so the step is a whole number of points.
                ' Example: a 3-character title gives step 115 and x = 184, 299, 414. An empty
                ' field gives a step of -230, so this loop never runs and nothing is drawn.
                For i = 184 + Offset To 420 + Offset Step 230 / (Len(str) - 1)
                    ' Baseline y 650 puts the title 6 points above its rule at 644. Each pass of
                    ' the loop draws exactly one character at the current x.
                    .SetTextMatrix(i, 650)
                    ' The rounded Short step decides how many passes run. Five characters give 230
                    ' / 4 = 57.5, stored as 58, so x = 184, 242, 300, 358, 416: five passes for
                    ' five characters. Seven characters give step 38 and x from 184 to 412, again
                    ' one pass per character.
                    .ShowText(sChar(j))
                    j = j + 1
                Next

                ' The contractor label and the row labels below use 14 points in the same bfHd
                ' face.
                .SetFontAndSize(bfHd, 14)
                '施工業者
                str = txtSekou.Text
                ' Same split-then-place pattern as the title. Padding a single character with a
                ' space keeps the divisor Len - 1 at 1, so the step below is 60 and two positions
                ' are drawn, the character at 94 and the space at 154.
                If Len(str) = 1 Then str = str & " "
                For i = 0 To Len(str) - 1
                    sChar(i) = Strings.Left(str, 1)
                    str = Strings.Right(str, Len(str) - 1)
                Next
                j = 0

                str = txtSekou.Text
                If Len(str) = 1 Then str = str & " "
                ' Row labels are spread across 94..161 at 14 points the same way. Example: 4
                ' characters give step 20 and x = 94, 114, 134, 154.
                For i = 94 + Offset To 161 + Offset Step 60 / (Len(str) - 1)
                    ' Baseline 160 is 6 points above the contractor rule at 154. Every row label
                    ' below uses the same 94 to 161 span, so the labels line up in one column to
                    ' the left of the rules, which start at 180.
                    .SetTextMatrix(i, 160)
                    .ShowText(sChar(j))
                    j = j + 1
                Next

                '工事場所№
                str = txtKouNo.Text
                If Len(str) = 1 Then str = str & " "
                For i = 0 To Len(str) - 1
                    sChar(i) = Strings.Left(str, 1)
                    str = Strings.Right(str, Len(str) - 1)
                Next
                j = 0

                str = txtKouNo.Text
                If Len(str) = 1 Then str = str & " "
                For i = 94 + Offset To 161 + Offset Step 60 / (Len(str) - 1)
                    ' Baseline 559 sits 6 above the rule at 553. The era name, txtNendo, TxtNoYear
                    ' and TxtKou values further down share this baseline, to the right of the
                    ' label.
                    .SetTextMatrix(i, 559)
                    .ShowText(sChar(j))
                    j = j + 1
                Next

                '工事場所
                str = txtKouName.Text
                If Len(str) = 1 Then str = str & " "
                For i = 0 To Len(str) - 1
                    sChar(i) = Strings.Left(str, 1)
                    str = Strings.Right(str, Len(str) - 1)
                Next
                j = 0

                str = txtKouName.Text
                If Len(str) = 1 Then str = str & " "
                For i = 94 + Offset To 161 + Offset Step 60 / (Len(str) - 1)
                    ' Baseline 497 sits over the rule at 491. TxtTitle is later drawn on the same
                    ' baseline at x 182, next to this label.
                    .SetTextMatrix(i, 497)
                    .ShowText(sChar(j))
                    j = j + 1
                Next

                '工事所在地
                str = txtKouKasyo.Text
                If Len(str) = 1 Then str = str & " "
                For i = 0 To Len(str) - 1
                    sChar(i) = Strings.Left(str, 1)
                    str = Strings.Right(str, Len(str) - 1)
                Next
                j = 0

                str = txtKouKasyo.Text
                If Len(str) = 1 Then str = str & " "
                For i = 94 + Offset To 161 + Offset Step 60 / (Len(str) - 1)
                    ' Baseline 435 sits over the rule at 429. TxtPlace is drawn later on the same
                    ' baseline at x 182.
                    .SetTextMatrix(i, 435)
                    .ShowText(sChar(j))
                    j = j + 1
                Next

                '工事場所
                str = txtKouAdd.Text
                If Len(str) = 1 Then str = str & " "
                For i = 0 To Len(str) - 1
                    sChar(i) = Strings.Left(str, 1)
                    str = Strings.Right(str, Len(str) - 1)
                Next
                j = 0

                str = txtKouAdd.Text
                If Len(str) = 1 Then str = str & " "
                For i = 94 + Offset To 161 + Offset Step 60 / (Len(str) - 1)
                    ' Baseline 373 sits over the rule at 367. TxtAddress is drawn later on the
                    ' same baseline at x 182.
                    .SetTextMatrix(i, 373)
                    .ShowText(sChar(j))
                    j = j + 1
                Next

                '期間
                str = txtKouki.Text
                If Len(str) = 1 Then str = str & " "
                For i = 0 To Len(str) - 1
                    sChar(i) = Strings.Left(str, 1)
                    str = Strings.Right(str, Len(str) - 1)
                Next
                j = 0

                str = txtKouki.Text
                If Len(str) = 1 Then str = str & " "
                For i = 94 + Offset To 161 + Offset Step 60 / (Len(str) - 1)
                    ' Baseline 311 sits over the rule at 305, the row whose era, year, month and
                    ' day values are placed further down.
                    .SetTextMatrix(i, 311)
                    .ShowText(sChar(j))
                    j = j + 1
                Next

                ' From here the start and finish labels and the era and date marks are 12 points,
                ' still in bfHd.
                .SetFontAndSize(bfHd, 12)
                '着手時期
                str = txtChaku.Text
                If Len(str) = 1 Then str = str & " "
                For i = 0 To Len(str) - 1
                    sChar(i) = Strings.Left(str, 1)
                    str = Strings.Right(str, Len(str) - 1)
                Next
                j = 0

                str = txtChaku.Text
                If Len(str) = 1 Then str = str & " "
                ' The start and finish labels use a narrower 200..247 span at 12 points. Two
                ' characters give x = 200 and 245.
                For i = 200 + Offset To 247 + Offset Step 45 / (Len(str) - 1)
                    ' The start labels share baseline 311 with txtNengo, the year, month and day
                    ' marks and the right-aligned numbers of the same row.
                    .SetTextMatrix(i, 311)
                    .ShowText(sChar(j))
                    j = j + 1
                Next

                ' Era name and the year, month and day marks sit at fixed x. The numbers between
                ' them are placed by the loops further down.
                .SetTextMatrix(300 + Offset, 311)
                ' Row 311 reads, from the left: label at 200 to 247, era name at 300, year number
                ' right-aligned before 年 at 370, month number before 月 at 430, day number before 日
                ' at 490.
                .ShowText(txtNengo.Text)
                .SetTextMatrix(370 + Offset, 311)
                .ShowText("年")
                .SetTextMatrix(430 + Offset, 311)
                .ShowText("月")
                .SetTextMatrix(490 + Offset, 311)
                .ShowText("日")

                '完成時期
                str = txtShun.Text
                If Len(str) = 1 Then str = str & " "
                For i = 0 To Len(str) - 1
                    sChar(i) = Strings.Left(str, 1)
                    str = Strings.Right(str, Len(str) - 1)
                Next
                j = 0

                str = txtShun.Text
                If Len(str) = 1 Then str = str & " "
                For i = 200 + Offset To 247 + Offset Step 45 / (Len(str) - 1)
                    ' Baseline 261 is 6 above the finish rule at 255; the finish row repeats the
                    ' start row's x positions.
                    .SetTextMatrix(i, 261)
                    .ShowText(sChar(j))
                    j = j + 1
                Next

                .SetTextMatrix(300 + Offset, 261)
                ' txtNengo2 is the finish row's era text, at the same x 300 as txtNengo on the
                ' start row.
                .ShowText(txtNengo2.Text)
                .SetTextMatrix(370 + Offset, 261)
                .ShowText("年")
                .SetTextMatrix(430 + Offset, 261)
                .ShowText("月")
                .SetTextMatrix(490 + Offset, 261)
                .ShowText("日")

                '元号
                .SetTextMatrix(194 + Offset, 559)
                ' Row 559 holds, from the left: its label at 94 to 161, txtNengo1 at 194,
                ' TxtNoYear right-aligned before 265, txtNendo at 270 and TxtKou at 310.
                .ShowText(txtNengo1.Text)
                '元号
                .SetTextMatrix(270 + Offset, 559)
                .ShowText(txtNendo.Text)

                ' bfTx is the face for the unspaced cover values, chosen separately from bfHd so
                ' headings and values can differ.
                Dim bfTx As BaseFont
                ' The body font for the cover values is chosen by D_PDF_CoverText, separately from
                ' the spaced headings chosen by D_PDF_CoverF.
                If D_PDF_CoverText = 1 Then
                    '明朝
                    bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                Else
                    'ゴシック
                    bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                End If

                ' LblText measures the text. Up to 330 wide it prints at 16 points, and every 33
                ' beyond that takes a point off. Example: width 396 gives 16 - 2 = 14.
                LblText.Text = TxtCoName.Text
                ' LblText is a form label used only for measuring. Its Width after the text is set
                ' is a pixel width in the label's own font, compared with a fixed limit, not with
                ' the PDF font metrics. Exactly 330 goes to the Else branch and still gives 16.
                If LblText.Width < 330 Then
                    i = 16
                Else
                    ' The result goes into the Short i and is rounded: width 346 gives 16 - 0.48 =
                    ' 15.52, stored as 16; width 347 gives 15.48, stored as 15. Only widths past
                    ' 346 drop a point.
                    i = 16 - (LblText.Width - 330) / 33
                End If
                .SetFontAndSize(bfTx, i)
                ' x 182 sits 2 points right of where the contractor rule starts at 180; baseline
                ' 160 matches the contractor labels, 6 above the rule.
                .SetTextMatrix(182 + Offset, 160)
                .ShowText(TxtCoName.Text)

                LblText.Text = TxtTitle.Text
                If LblText.Width < 330 Then
                    i = 16
                Else
                    i = 16 - (LblText.Width - 330) / 33
                End If
                .SetFontAndSize(bfTx, i)
                ' TxtTitle prints on baseline 497, the same row as the label drawn earlier at 94
                ' to 161.
                .SetTextMatrix(182 + Offset, 497)
                .ShowText(TxtTitle.Text)

                LblText.Text = TxtPlace.Text
                If LblText.Width < 330 Then
                    i = 16
                Else
                    i = 16 - (LblText.Width - 330) / 33
                End If
                .SetFontAndSize(bfTx, i)
                .SetTextMatrix(182 + Offset, 435)
                .ShowText(TxtPlace.Text)

                LblText.Text = TxtAddress.Text
                If LblText.Width < 330 Then
                    i = 16
                Else
                    i = 16 - (LblText.Width - 330) / 33
                End If
                .SetFontAndSize(bfTx, i)
                .SetTextMatrix(182 + Offset, 373)
                .ShowText(TxtAddress.Text)

                ' This field has a narrower 200 limit and loses a point per 20. Example: width 260
                ' gives 13.
                LblText.Text = TxtKou.Text
                If LblText.Width < 200 Then
                    i = 16
                Else
                    i = 16 - (LblText.Width - 200) / 20
                End If
                .SetFontAndSize(bfTx, i)
                ' TxtKou starts at 310; 310 + 200 = 510, the end of the row's rule, which is why
                ' this field has the narrower 200 limit before its size starts to shrink.
                .SetTextMatrix(310 + Offset, 559)
                .ShowText(TxtKou.Text)

                ' Cleared so the measuring label does not keep cover text.
                LblText.Text = ""
                ' All the right-aligned date and year numbers below use bfTx at 16 points.
                .SetFontAndSize(bfTx, 16)

                ' Right-aligns the number before the year mark. The loop runs Len + 1 times,
                ' moving left 7 points each time, so two characters start at 365 - 21 = 344.
                i = 365 + Offset
                ' For j = 0 To Len runs Len + 1 times, so an empty field still steps once and its
                ' start lands at 358, with nothing drawn there. One character starts at 351, two
                ' at 344.
                For j = 0 To Len(TxtYear1.Text)
                    i = i - 7
                Next
                .SetTextMatrix(i + Offset, 311)
                .ShowText(TxtYear1.Text)
                i = 365 + Offset
                For j = 0 To Len(TxtYear2.Text)
                    i = i - 7
                Next
                .SetTextMatrix(i + Offset, 261)
                .ShowText(TxtYear2.Text)
                '
                i = 425 + Offset
                ' Months right-align against 425, 5 points left of 月 at 430. One digit starts at
                ' 425 - 14 = 411, two at 404.
                For j = 0 To Len(TxtMonth1.Text)
                    i = i - 7
                Next
                .SetTextMatrix(i + Offset, 311)
                .ShowText(TxtMonth1.Text)
                i = 425 + Offset
                For j = 0 To Len(TxtMonth2.Text)
                    i = i - 7
                Next
                .SetTextMatrix(i + Offset, 261)
                .ShowText(TxtMonth2.Text)
                '
                i = 485 + Offset
                ' Days right-align against 485, before 日 at 490. Two digits start at 485 - 21 =
                ' 464.
                For j = 0 To Len(TxtDate1.Text)
                    i = i - 7
                Next
                .SetTextMatrix(i + Offset, 311)
                .ShowText(TxtDate1.Text)
                i = 485 + Offset
                For j = 0 To Len(TxtDate2.Text)
                    i = i - 7
                Next

                .SetTextMatrix(i + Offset, 261)
                .ShowText(TxtDate2.Text)
                '
                '工事名
                i = 265 + Offset
                ' TxtNoYear right-aligns against 265, just left of txtNendo at 270 on row 559.
                For j = 0 To Len(TxtNoYear.Text)
                    i = i - 7
                Next
                .SetTextMatrix(i + Offset, 559)
                .ShowText(TxtNoYear.Text)
                '

                .EndText()
            End With
        End If

        ' LastPrtPage 0 means no photo pages. The earlier check sets it to 0 when a one-page
        ' ledger has nothing on its page.
        If LastPrtPage <> 0 Then

            ' The progress bar is shown only when photo pages are exported. It is hidden again
            ' both on normal completion and on cancel.
            ProBar.Visible = True

            lblStatus.Text = "ページ出力中．．．"
            Me.Refresh()

            '２ページ目以降（写真ページ）

            '実線以外の線は対応していないので、実線に変更

            If D_TextStyle = 4 Or D_PhotoStyle = 4 Then
                ' Told once before the page loop, not on each page, when either the caption or the
                ' photo line style is 4.
                Call MsgBox("罫線に一点鎖線が設定されています。PDF出力は一点鎖線をサポートしていない為、実線に変更いたします。", MsgBoxStyle.Information, "PDF出力")
            End If

            ' BaseY and LineY are Short loop counters, so the fractional steps and limits in the
            ' For statements below are rounded to whole points before the loop starts.
            Dim BaseY As Short
            ' Worked example for a frame at BaseY 0, TextLine 6, no inset: step (161 - 2 x 2.95) /
            ' 5 = 31.02 becomes 31, the end 185 - 5.9 = 179.1 becomes 179, so rules fall at 23,
            ' 54, 85, 116, 147 and 178: six rules for six lines. With an inset and TextLine 8 the
            ' start is 97, step 101 / 7 rounds to 14, and eight rules run 97 to 195.
            Dim LineY As Short
            ' PosX is Single so the scaled advance between characters keeps its fraction and small
            ' errors do not add up along a line.
            Dim PosX As Single

            ' Each page in the range gets its own PDF page through doc.NewPage, after any cover
            ' page.
            For PrtPage = startPrtPage To LastPrtPage
                '進捗状況を表示
                ProBar.Value = PrtPage / LastPrtPage * 100
                ' The bar value rounds while Int truncates: page 3 of 8 gives 37.5, so the bar
                ' shows 38 and the label 37. Only the label mentions ESC; the key itself is acted
                ' on only through the Cxl check after each page.
                lblStatus.Text = "ページ出力中．．．" & Int(PrtPage / LastPrtPage * 100) & "% 完了　　【ESC】キーでキャンセル"
                '
                Me.Refresh()

                'その他のページは印刷イメージを保存する
                str = FilePath(1, PrtPage) + FilePath(2, PrtPage) + FilePath(0, PrtPage)
                ' Same content test as for page 1, repeated for every page in the range, so RTF
                ' that holds only formatting still counts as empty.
                For i = 0 To 2
                    RTxtWord.Rtf = TextData(i, PrtPage)
                    str = str + RTxtWord.Text
                    RTxtWord.Rtf = PhotoTitle(i, PrtPage)
                    str = str + RTxtWord.Text
                Next

                ' A trailing page with no photos and no text is dropped only when it is the last
                ' page. Empty pages in the middle still produce a page.
                If str = "" And PrtPage = LastPrtPage Then Exit For

                '準備
                Call PrePrint()

                '用紙を追加する（印刷するデータがある場合）
                doc.NewPage()
                '印刷オブジェクトを作成
                Dim gr As New PdfContentByte(writer)
                ' DirectContent draws at absolute page positions on whatever page is current, so
                ' it is fetched after NewPage.
                Dim Content As PdfContentByte = writer.DirectContent
                Dim bfTx As BaseFont
                ' One text block per page. Every ShowText on the page must fall between this
                ' BeginText and the EndText after the page number.
                Content.BeginText()
                Content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                'レイアウトの種類で分岐
                Select Case PageLayout(PrtPage)
                    ' Layout 0: three landscape frames stacked, each with its caption column
                    ' beside it. The first pass over the frames draws caption rules and text; the
                    ' second draws photos, drawings, dates and insets over the same three BaseY
                    ' values.
                    Case 0
                        '通常レイアウト
                        With gr
                            ' The caption rule width follows the same scheme: 0.4 points times
                            ' D_TextLine, and no rules at all when D_TextLine is 0.
                            .SetLineWidth(0.4 * D_TextLine)
                            '罫線の種類
                            Select Case D_TextStyle
                                Case 1
                                    'PhotoStyle = 破線
                                    gr.SetLineDash(1!)
                                ' With three arguments the first two are the on and off lengths
                                ' and the last the phase: 4, 4, 5 gives 4-point dashes with
                                ' 4-point gaps, and 1, 1, 0 gives 1-point dots.
                                Case 2
                                    'PhotoStyle = 一点鎖線
                                    gr.SetLineDash(4!, 4!, 5!)
                                Case 3
                                    'PhotoStyle = 二点鎖線
                                    gr.SetLineDash(1!, 1!, 0)
                                ' Style 4 uses the one-argument form, which sets only a phase with
                                ' an empty dash array, so the line comes out solid, matching the
                                ' notice shown before the page loop.
                                Case 4
                                    gr.SetLineDash(1!)
                            End Select

                            ' cnt starts at 2 because the first BaseY, 63, is the bottom frame;
                            ' slot 0 ends up in the top frame at 577.
                            cnt = 2
                            ' Three frames at BaseY 63, 320 and 577 (step 257), each 250 points
                            ' high. cnt counts down from 2, so frame 2 is at the bottom of the
                            ' page and frame 0 at the top. PDF y grows upward from the bottom
                            ' edge.
                            For BaseY = 63 To 577 Step 257
                                ' Offset is reset for each frame so one frame's swap does not
                                ' carry over to the next.
                                Offset = 0
                                ' With PT_Change the text column moves 354 points left, from
                                ' 393..561 to 39..207. The photo frame moves 189 right instead,
                                ' from 39..372 to 228..561, so the two swap sides exactly.
                                If PT_Change(cnt, PrtPage) = True Then Offset = -354
                                '本文罫線
                                If D_TextLine <> 0 Then
                                    ' The heading rule spans the 168-point caption column, 393 to
                                    ' 561, at BaseY + 217, which is 33 below the frame top at
                                    ' BaseY + 250.
                                    .MoveTo(393 + Offset, BaseY + 217)
                                    .LineTo(561 + Offset, BaseY + 217)
                                End If

                                ' The face is chosen again for every frame: D_PDF_TitleF for the
                                ' heading here, D_PDF_TextF for the caption lines further down.
                                ' Each value 1 means Mincho and anything else Gothic.
                                If D_PDF_TitleF = 1 Then
                                    '明朝
                                    bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                Else
                                    'ゴシック
                                    bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                End If

                                ' Characters start 1 point right of the rule start at 393, and
                                ' PosX is reset before each line.
                                PosX = 394
                                Span = 0
                                ' Index 8 of TextTmp is the heading line. It sits 3 points above
                                ' the top rule at BaseY + 217, while the numbered lines sit under
                                ' it.
                                RTxtWord.Rtf = TextTmp(8, cnt, PrtPage)
                                ' An empty heading skips both passes, so the 168 / Span step is
                                ' never reached while Span is still 0.
                                If RTxtWord.Text <> "" Then
                                    '単位幅の算出
                                    For i = 0 To RTxtWord.TextLength
                                        ' Measuring pass: each character is selected in turn so
                                        ' SelectionFont returns that character's own font, and
                                        ' LblText measures it in that font. A line mixing sizes is
                                        ' measured character by character, and the total becomes
                                        ' Span.
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Span = Span + LblText.Width
                                    Next

                                    ' Drawing pass over the same characters in the same order, so
                                    ' each advance uses the same width that went into Span and the
                                    ' line ends at the rule's right end.
                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        ' Colour is taken per character from the rich text. Fill
                                        ' colour carries over to later text until it is set again,
                                        ' which is why the date stamp and page number set it
                                        ' explicitly.
                                        Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                        ' The PDF size is one point under the rich-text size. The
                                        ' face is always the Mincho or Gothic chosen by
                                        ' D_PDF_TitleF or D_PDF_TextF, as the notice at the start
                                        ' tells the user.
                                        Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                        ' Baseline BaseY + 220 is 3 above the heading rule. The x
                                        ' includes the frame's Offset, so the heading follows the
                                        ' caption column when the frame is swapped.
                                        Content.SetTextMatrix(PosX + Offset, BaseY + 220)
                                        Content.ShowText(LblText.Text)
                                        ' Stroke on gr paints any rule path built so far with gr's
                                        ' current width and dash. The text goes to Content and is
                                        ' not affected by it.
                                        .Stroke()
                                        ' Each character advances by its own measured width times
                                        ' 168 / Span, so the caption fills exactly the 168-point
                                        ' rule from 393 to 561 whatever its font. Example: Span
                                        ' 336 px means each character moves on by half its label
                                        ' width.
                                        PosX = PosX + LblText.Width * (168 / Span)
                                    Next
                                End If

                                ' The caption lines switch to the face chosen by D_PDF_TextF; bfTx
                                ' keeps this value until the photo pass picks the title face
                                ' again.
                                If D_PDF_TextF = 1 Then
                                    '明朝
                                    bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                Else
                                    'ゴシック
                                    bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                End If

                                ' Lines are numbered from the top but LineY grows upward. j
                                ' therefore starts at the last line, so TextTmp(0, ...) lands on
                                ' the highest rule.
                                j = TextLine(cnt, PrtPage) - 1
                                ' Ruled caption lines run upward from BaseY + 23 to about BaseY +
                                ' 185, evenly spaced, with TextLine lines in all. Example:
                                ' TextLine 8 without an inset gives step 161 / 7 = 23 and rules at
                                ' BaseY + 23, 46, ..., 184. With an inset (Mamezu 1) the first
                                ' rule moves up 74 points, above the 94-point inset box. The step
                                ' divides by TextLine - 1, so this needs at least two lines per
                                ' frame.
                                For LineY = BaseY + 23 + Mamezu(cnt, PrtPage) * 74 To BaseY + 185 + Mamezu(cnt, PrtPage) * 14 - (8 - TextLine(cnt, PrtPage)) * 2.95 Step (161 - Mamezu(cnt, PrtPage) * 60 - (8 - TextLine(cnt, PrtPage)) * 2.95) / (TextLine(cnt, PrtPage) - 1)
                                    '本文罫線
                                    If D_TextLine <> 0 Then
                                        ' Each caption line gets its own rule at LineY when
                                        ' D_TextLine is not 0. Its text is drawn on a baseline 2
                                        ' points above the rule.
                                        .MoveTo(393 + Offset, LineY)
                                        .LineTo(561 + Offset, LineY)
                                    End If

                                    PosX = 394
                                    Span = 0
                                    ' TextTmp(j, ...) is the RTF of caption line j. It is loaded
                                    ' into RTxtWord so the selection can read each character's
                                    ' font and colour; an empty line draws only its rule.
                                    RTxtWord.Rtf = TextTmp(j, cnt, PrtPage)
                                    If RTxtWord.Text <> "" Then
                                        '単位幅の算出
                                        For i = 0 To RTxtWord.TextLength
                                            RTxtWord.SelectionStart = i
                                            RTxtWord.SelectionLength = 1
                                            LblText.Text = RTxtWord.SelectedText
                                            LblText.Font = RTxtWord.SelectionFont
                                            Span = Span + LblText.Width
                                        Next

                                        For i = 0 To RTxtWord.TextLength
                                            RTxtWord.SelectionStart = i
                                            RTxtWord.SelectionLength = 1
                                            LblText.Text = RTxtWord.SelectedText
                                            LblText.Font = RTxtWord.SelectionFont
                                            Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                            Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                            Content.SetTextMatrix(PosX + Offset, LineY + 2)
                                            Content.ShowText(LblText.Text)
                                            .Stroke()
                                            PosX = PosX + LblText.Width * (168 / Span)
                                        Next
                                    End If

                                    ' j falls by one per rule, so with TextLine 8 it runs from 7
                                    ' down to 0 as LineY climbs the frame.
                                    j = j - 1
                                Next
                                ' The next BaseY is 257 higher, the next frame up, which holds the
                                ' next lower slot index.
                                cnt = cnt - 1
                            Next
                            ' Strokes the rules still pending on gr from the last frame's caption
                            ' loop.
                            .Stroke()

                            ' Second pass over the same frames, again bottom first, for photos,
                            ' drawings, date stamps and insets.
                            cnt = 2
                            For BaseY = 63 To 577 Step 257
                                Offset = 0
                                ' Same swap seen from the photo side: +189 puts the 333-wide frame
                                ' at 228..561, the space the text column left.
                                If PT_Change(cnt, PrtPage) = True Then Offset = 189

                                ' bfTx here is the title face; the date stamp and the blank-frame
                                ' text below both use it.
                                If D_PDF_TitleF = 1 Then
                                    '明朝
                                    bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                Else
                                    'ゴシック
                                    bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                End If

                                '写真部分罫線
                                .SetLineWidth(0.4 * D_PhotoLine)
                                '罫線の種類
                                Select Case D_PhotoStyle
                                    Case 1
                                        'PhotoStyle = 破線
                                        gr.SetLineDash(1!)
                                    Case 2
                                        'PhotoStyle = 一点鎖線
                                        gr.SetLineDash(4!, 4!, 5!)
                                    Case 3
                                        'PhotoStyle = 二点鎖線
                                        gr.SetLineDash(1!, 1!, 0)
                                    Case 4
                                        gr.SetLineDash(1!)
                                End Select

                                ' D_PhotoLine is both the on/off switch and the width multiplier.
                                ' 0 draws no frame, and 2 gives 0.4 x 2 = 0.8 points.
                                If D_PhotoLine <> 0 Then .Rectangle(39 + Offset, BaseY, 333, 250)
                                '写真イメージ印刷
                                On Error GoTo L0
                                ' Once On Error GoTo L0 is set it stays in force for the rest of
                                ' the routine, so any later failure, in this frame, in caption
                                ' drawing or on following pages, also jumps to L0 and then
                                ' resumes.
                                If FilePath(cnt, PrtPage) <> "" Then
                                    ' The photo is read through a stream and copied into a new
                                    ' Bitmap, because an image made by FromStream needs its stream
                                    ' open for its whole life. The copy lets fs close at once and
                                    ' leaves the source file free for other use.
                                    Dim fs As New FileStream(FilePath(cnt, PrtPage), FileMode.Open, FileAccess.Read)
                                    Dim PicImage As Bitmap = New Bitmap(Bitmap.FromStream(fs))
                                    fs.Close()

                                    '印刷用に調整
                                    tmpImg(cnt) = New Bitmap(PicImage, PrintImgQ, CInt(PrintImgQ / (PicImage.Width / PicImage.Height)))

                                    '回転処理
                                    Select Case PhotoTurn(cnt, PrtPage)
                                        ' PhotoTurn 0 to 3 are quarter turns clockwise; any other
                                        ' value leaves the image as loaded. The rotation is
                                        ' applied after the resize, so a turned image ends up
                                        ' PrintImgQ pixels high instead of wide.
                                        Case 0
                                            tmpImg(cnt).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                        Case 1
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                        Case 2
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                        Case 3
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                    End Select
                                    ' tmpImg was made PrintImgQ pixels wide with the photo's
                                    ' aspect kept, and was then rotated, so the ratio is taken
                                    ' after rotation. A quarter turn makes a 4:3 ratio (1.33) into
                                    ' 0.75.
                                    Dim dWidth As Single = tmpImg(cnt).Width / tmpImg(cnt).Height
                                    Dim IWidth As Single
                                    Dim IHeight As Single
                                    ' 1.33 is about 328 / 245, the ratio of the printable box
                                    ' inside the 333 x 250 frame. Wider images are fitted to 328
                                    ' wide and taller ones to 245 high. Example: 4:3 gives 328 x
                                    ' 246.
                                    If dWidth >= 1.33 Then
                                        ' Example: a 16:9 photo (1.78) is placed 328 wide and 328
                                        ' / 1.78 = 184 high.
                                        IWidth = 328
                                        IHeight = 328 / dWidth
                                    Else
                                        ' Example: a 3:4 portrait photo (0.75) is placed 245 x
                                        ' 0.75 = 183.75 wide and 245 high, leaving space on both
                                        ' sides of the frame.
                                        IWidth = 245 * dWidth
                                        IHeight = 245
                                    End If
                                    ' Every image goes through this one temp.jpg under EnvPath.
                                    ' GetInstance reads it back straight after each save, before
                                    ' the next image writes over the same path.
                                    tmpImg(cnt).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                    ' GetInstance picks the format from the file's own bytes, not
                                    ' its .jpg name, which is what lets the drawing and error
                                    ' paths write PNG data to the same path and still be read
                                    ' correctly.
                                    Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    ' The printed size in points is set here regardless of pixel
                                    ' count, so PrintImgQ only sets how many pixels go into the
                                    ' file, not how big the photo looks.
                                    img.ScaleAbsolute(IWidth, IHeight)
                                    ' Centres the image in the frame. 205.5 is 39 + 333 / 2 and
                                    ' BaseY + 125 is the middle of the 250-point height. Example:
                                    ' a 328 x 246 image at BaseY 63 starts at x 41.5, y 65.
                                    img.SetAbsolutePosition(205.5 - IWidth / 2 + Offset, BaseY + 125 - IHeight / 2)
                                    ' doc.Add with an absolute position draws the image on the
                                    ' current page at that spot, independent of the document's
                                    ' text flow.
                                    doc.Add(img)

                                    ' The date is drawn four times in black, nudged 0.2 points
                                    ' each way, then once in white on top. This gives white text
                                    ' with a thin dark outline that stays readable on light and
                                    ' dark photos. It sits 14 points above the frame bottom, at x
                                    ' 298.
                                    If D_DateP = True Then
                                        ' Example for the bottom frame without a swap: dDate 298
                                        ' and dTime 63 + 14 = 77. With a swap dDate becomes 298 +
                                        ' 189 = 487.
                                        Dim dDate As Short = 298 + Offset
                                        Dim dTime As Short = BaseY + 14
                                        Content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                                        ' The stamp is 12 points in the title face; PhotoDate is
                                        ' shown as stored, with no formatting here.
                                        Content.SetFontAndSize(bfTx, 12)
                                        Content.SetTextMatrix(dDate - 0.2, dTime - 0.2)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                        Content.SetTextMatrix(dDate + 0.2, dTime - 0.2)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                        Content.SetTextMatrix(dDate - 0.2, dTime + 0.2)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                        Content.SetTextMatrix(dDate + 0.2, dTime + 0.2)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                        Content.SetColorFill(iTextSharp.text.BaseColor.WHITE)
                                        Content.SetTextMatrix(dDate, dTime)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                    End If

                                    '
                                    '図面イメージ印刷

                                    '図面
                                    If DrawPath(cnt, PrtPage) <> "" Then
                                        ' The drawing is neither resized nor rotated. It is fitted
                                        ' with the same rules and centre as the photo, and is
                                        ' added after it so it lies over the photo.
                                        PicImage.Dispose()
                                        ' The drawing stream is opened and closed the same way as
                                        ' the photo's, so the drawing file is not held open
                                        ' either.
                                        fs = New FileStream(DrawPath(cnt, PrtPage), FileMode.Open, FileAccess.Read)
                                        PicImage = New Bitmap(Bitmap.FromStream(fs))
                                        fs.Close()

                                        ' The drawing's ratio comes straight from its own pixels.
                                        ' It gets no PhotoTurn rotation and no PrintImgQ resize,
                                        ' so it prints at whatever pixel size it was saved with.
                                        dWidth = PicImage.Width / PicImage.Height
                                        If dWidth >= 1.33 Then
                                            IWidth = 328
                                            IHeight = 328 / dWidth
                                        Else
                                            IWidth = 245 * dWidth
                                            IHeight = 245
                                        End If
                                        ' Saved as PNG, which keeps any transparent areas of the
                                        ' drawing so the photo below shows through; JPEG has no
                                        ' transparency.
                                        PicImage.Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Png)

                                        img = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                        img.ScaleAbsolute(IWidth, IHeight)
                                        img.SetAbsolutePosition(205.5 - IWidth / 2 + Offset, BaseY + 125 - IHeight / 2)
                                        doc.Add(img)
                                    End If

                                    ' Disposes whichever bitmap PicImage holds last: the drawing
                                    ' if one was read, otherwise the photo, since the drawing
                                    ' branch disposed the photo first.
                                    PicImage.Dispose()
                                Else
                                    ' Frame without a photo. The D_Yohaku text is drawn in grey
                                    ' near the middle only when D_Blank is on and the text is not
                                    ' empty. The fill colour stays grey until the next
                                    ' SetColorFill.
                                    If D_Blank = True Then
                                        Content.SetColorFill(iTextSharp.text.BaseColor.GRAY)
                                        If D_Yohaku <> "" Then
                                            Content.SetFontAndSize(bfTx, 12)
                                            ' Example for the bottom frame: x 195, y 63 + 115 =
                                            ' 178, close to the frame centre at 205.5 and BaseY +
                                            ' 125.
                                            Content.SetTextMatrix(195 + Offset, BaseY + 115)
                                            Content.ShowText(D_Yohaku)
                                        End If
                                    End If
                                End If

                                ' The inset belongs to the text side, so it takes the text
                                ' column's -354 shift, not the photo's +189.
                                Offset = 0
                                If PT_Change(cnt, PrtPage) = True Then Offset = -354
                                ' Mamezu 1 turns on the inset for this frame; its box is drawn
                                ' only when photo rules are on, while its image is placed either
                                ' way.
                                If Mamezu(cnt, PrtPage) = 1 Then
                                    ' Inset box 124 x 94 at the left of the text column, from the
                                    ' frame bottom. The caption rules start higher when Mamezu is
                                    ' 1 so they clear it.
                                    If D_PhotoLine <> 0 Then .Rectangle(416 + Offset, BaseY, 124, 94)
                                End If

                                ' The inset image needs both a path and Mamezu 1; a path left set
                                ' with Mamezu 0 prints nothing.
                                If MamePath(cnt, PrtPage) <> "" And Mamezu(cnt, PrtPage) = 1 Then
                                    ' A Bitmap made from a path holds the file open until it is
                                    ' disposed, so it is disposed as soon as the scaled copy
                                    ' exists.
                                    Dim img As Bitmap = New Bitmap(Path.GetFullPath(MamePath(cnt, PrtPage)))

                                    ' Insets use half the PrintImgQ width since they print much
                                    ' smaller than the photos.
                                    tmpImg(cnt) = New Bitmap(img, CInt(PrintImgQ / 2), CInt((PrintImgQ / 2) / (img.Width / img.Height)))
                                    img.Dispose()

                                    ' MameTurn works like PhotoTurn: values 0 to 3 are quarter
                                    ' turns clockwise, any other value leaves the image as it is.
                                    Select Case MameTurn(cnt, PrtPage)
                                        Case 0
                                            tmpImg(cnt).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                        Case 1
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                        Case 2
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                        Case 3
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                    End Select
                                    Dim dWidth As Single = tmpImg(cnt).Width / tmpImg(cnt).Height
                                    Dim IWidth As Single
                                    Dim IHeight As Single
                                    ' 1.33 is about 121 / 90, the usable inner size of the 124 x
                                    ' 94 box. Example: 4:3 gives 121 x 91.
                                    If dWidth >= 1.33 Then
                                        IWidth = 121
                                        IHeight = 121 / dWidth
                                    Else
                                        IWidth = 90 * dWidth
                                        IHeight = 90
                                    End If
                                    ' The inset goes through the same temp.jpg, written after the
                                    ' photo and drawing of this frame have already been read from
                                    ' it.
                                    tmpImg(cnt).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                    Dim img2 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    img2.ScaleAbsolute(IWidth, IHeight)

                                    ' 478 is 416 + 124 / 2 and BaseY + 47 is half of 94, so the
                                    ' inset is centred in its box.
                                    img2.SetAbsolutePosition(478 - IWidth / 2 + Offset, BaseY + 47 - IHeight / 2)
                                    doc.Add(img2)

                                End If
                                ' Strokes this frame's photo rectangle and inset box with the
                                ' photo line width and dash set at the top of the frame.
                                .Stroke()
                                cnt = cnt - 1
                            Next

                        End With
                        ' Offset is left at 0 once layout 0 is finished.
                        Offset = 0

                    ' Layout 1: two portrait frames, 250 wide by 333 high at x 82. Photos, frames
                    ' and insets come first, then the caption rules and text in a separate pass.
                    Case 1
                        '拡大レイアウト
                        With gr
                            ' cnt starts at 1 because BaseY 86 is the lower frame; slot 0 is the
                            ' upper frame at 449.
                            cnt = 1
                            ' Enlarged layout. Two portrait frames, 250 x 333, at BaseY 86 and
                            ' 449. cnt 1 is the lower frame and cnt 0 the upper.
                            For BaseY = 86 To 449 Step 363
                                Offset = 0
                                ' A swap moves the portrait frame 189 right, from 82..332 to
                                ' 271..521, while the caption column moves to 39..207.
                                If PT_Change(cnt, PrtPage) = True Then Offset = 189

                                If D_PDF_TitleF = 1 Then
                                    '明朝
                                    bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                Else
                                    'ゴシック
                                    bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                End If

                                '写真イメージ印刷
                                On Error GoTo L0
                                ' Same read, resize and rotate steps as layout 0; only the fit box
                                ' and the centre differ for the portrait frame.
                                If FilePath(cnt, PrtPage) <> "" Then
                                    Dim fs As New FileStream(FilePath(cnt, PrtPage), FileMode.Open, FileAccess.Read)
                                    Dim PicImage As Bitmap = New Bitmap(Bitmap.FromStream(fs))
                                    fs.Close()

                                    '印刷用に調整
                                    tmpImg(cnt) = New Bitmap(PicImage, PrintImgQ, CInt(PrintImgQ / (PicImage.Width / PicImage.Height)))
                                    '回転処理
                                    Select Case PhotoTurn(cnt, PrtPage)
                                        Case 0
                                            tmpImg(cnt).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                        Case 1
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                        Case 2
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                        Case 3
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                    End Select
                                    Dim dWidth As Single = tmpImg(cnt).Width / tmpImg(cnt).Height
                                    Dim IWidth As Single
                                    Dim IHeight As Single
                                    ' 0.75 is about 246 / 329, the portrait box's ratio. Example:
                                    ' 3:4 gives 246 x 328, centred at 207 = 82 + 125 and BaseY +
                                    ' 167, about half of 333.
                                    If dWidth >= 0.75 Then
                                        ' Example: 3:4 (0.75) fills 246 x 328; 4:3 (1.33) gives
                                        ' 246 x 185, with space above and below.
                                        IWidth = 246
                                        IHeight = 246 / dWidth
                                    Else
                                        IWidth = 329 * dWidth
                                        IHeight = 329
                                    End If
                                    tmpImg(cnt).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                    Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    img.ScaleAbsolute(IWidth, IHeight)

                                    ' Example at BaseY 86 with a 246 x 328 image: x = 207 - 123 =
                                    ' 84 and y = 86 + 167 - 164 = 89, just inside the frame at 82
                                    ' and 86.
                                    img.SetAbsolutePosition(207 - IWidth / 2 + Offset, BaseY + 167 - IHeight / 2)
                                    doc.Add(img)

                                    If D_DateP = True Then
                                        ' In the narrower portrait frame the date starts at x 258,
                                        ' not 298.
                                        Dim dDate As Short = 258 + Offset
                                        ' dTime is 14 above the frame bottom, as in layout 0; only
                                        ' the x start differs.
                                        Dim dTime As Short = BaseY + 14
                                        Content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                                        Content.SetFontAndSize(bfTx, 12)
                                        Content.SetTextMatrix(dDate - 0.2, dTime - 0.2)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                        Content.SetTextMatrix(dDate + 0.2, dTime - 0.2)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                        Content.SetTextMatrix(dDate - 0.2, dTime + 0.2)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                        Content.SetTextMatrix(dDate + 0.2, dTime + 0.2)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                        Content.SetColorFill(iTextSharp.text.BaseColor.WHITE)
                                        Content.SetTextMatrix(dDate, dTime)
                                        Content.ShowText(PhotoDate(cnt, PrtPage))
                                    End If

                                    '図面

                                    If DrawPath(cnt, PrtPage) <> "" Then
                                        PicImage.Dispose()
                                        fs = New FileStream(DrawPath(cnt, PrtPage), FileMode.Open, FileAccess.Read)
                                        PicImage = New Bitmap(Bitmap.FromStream(fs))
                                        fs.Close()

                                        dWidth = PicImage.Width / PicImage.Height
                                        If dWidth >= 0.75 Then
                                            IWidth = 246
                                            IHeight = 246 / dWidth
                                        Else
                                            IWidth = 329 * dWidth
                                            IHeight = 329
                                        End If
                                        PicImage.Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Png)
                                        img = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                        img.ScaleAbsolute(IWidth, IHeight)
                                        img.SetAbsolutePosition(207 - IWidth / 2 + Offset, BaseY + 167 - IHeight / 2)
                                        doc.Add(img)
                                    End If

                                    PicImage.Dispose()

                                Else
                                    If D_Blank = True Then
                                        Content.SetColorFill(iTextSharp.text.BaseColor.GRAY)
                                        If D_Yohaku <> "" Then
                                            Content.SetFontAndSize(bfTx, 12)
                                            ' BaseY + 173 is close to the middle of the 333-high
                                            ' frame; x 195 is the same as in layout 0.
                                            Content.SetTextMatrix(195 + Offset, BaseY + 173)
                                            Content.ShowText(D_Yohaku)
                                        End If
                                    End If
                                End If
                                ' Width and dash are set for each frame after the image work, just
                                ' before the frame rectangle is built and stroked.
                                .SetLineWidth(0.4 * D_PhotoLine)
                                ' Black stroke is set explicitly here; layout 0 sets no stroke
                                ' colour on gr.
                                .SetColorStroke(iTextSharp.text.BaseColor.BLACK)
                                '罫線の種類
                                Select Case D_PhotoStyle
                                    Case 1
                                        'PhotoStyle = 破線
                                        gr.SetLineDash(1!)
                                    Case 2
                                        'PhotoStyle = 一点鎖線
                                        gr.SetLineDash(4!, 4!, 5!)
                                    Case 3
                                        'PhotoStyle = 二点鎖線
                                        gr.SetLineDash(1!, 1!, 0)
                                    Case 4
                                        gr.SetLineDash(1!)
                                End Select
                                If D_PhotoLine <> 0 Then
                                    ' The frame is drawn after the photo here. In the normal
                                    ' layout it is drawn before.
                                    .Rectangle(82 + Offset, BaseY, 250, 333)
                                    .Stroke()
                                End If

                                Offset = 0
                                If PT_Change(cnt, PrtPage) = True Then Offset = -354
                                ' The inset box runs from BaseY + 53 to BaseY + 147 in the caption
                                ' column, below the first caption rule at BaseY + 76 plus the
                                ' 74-point lift.
                                If Mamezu(cnt, PrtPage) = 1 Then
                                    ' The inset box is 53 points above BaseY, and its image centre
                                    ' at BaseY + 100 is the middle of that box (53 + 47).
                                    If D_PhotoLine <> 0 Then .Rectangle(416 + Offset, BaseY + 53, 124, 94)
                                End If

                                If MamePath(cnt, PrtPage) <> "" And Mamezu(cnt, PrtPage) = 1 Then
                                    Dim img As Bitmap = New Bitmap(Path.GetFullPath(MamePath(cnt, PrtPage)))

                                    tmpImg(cnt) = New Bitmap(img, CInt(PrintImgQ / 2), CInt((PrintImgQ / 2) / (img.Width / img.Height)))
                                    img.Dispose()
                                    '回転処理
                                    Select Case MameTurn(cnt, PrtPage)
                                        Case 0
                                            tmpImg(cnt).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                        Case 1
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                        Case 2
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                        Case 3
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                    End Select
                                    Dim dWidth As Single = tmpImg(cnt).Width / tmpImg(cnt).Height
                                    Dim IWidth As Single
                                    Dim IHeight As Single
                                    If dWidth >= 1.33 Then
                                        IWidth = 121
                                        IHeight = 121 / dWidth
                                    Else
                                        IWidth = 90 * dWidth
                                        IHeight = 90
                                    End If
                                    tmpImg(cnt).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                    Dim img2 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    img2.ScaleAbsolute(IWidth, IHeight)

                                    img2.SetAbsolutePosition(478 - IWidth / 2 + Offset, BaseY + 100 - IHeight / 2)
                                    doc.Add(img2)
                                End If
                                ' Strokes the inset box built for this frame with the photo width
                                ' and dash.
                                .Stroke()
                                cnt = cnt - 1
                            Next

                            ' The caption rules use D_TextLine and D_TextStyle; they are set after
                            ' the photo pass so the frame rectangles have already been stroked
                            ' with the photo settings.
                            .SetLineWidth(0.4 * D_TextLine)
                            '罫線の種類
                            Select Case D_TextStyle
                                Case 1
                                    'PhotoStyle = 破線
                                    .SetLineDash(1!)
                                Case 2
                                    'PhotoStyle = 一点鎖線
                                    .SetLineDash(4!, 4!, 5!)
                                Case 3
                                    'PhotoStyle = 二点鎖線
                                    .SetLineDash(1!, 1!, 0)
                                Case 4
                                    .SetLineDash(1!)
                            End Select

                            ' Caption pass, again from the lower frame (cnt 1) up to the upper
                            ' one.
                            cnt = 1
                            For BaseY = 86 To 449 Step 363
                                Offset = 0
                                If PT_Change(cnt, PrtPage) = True Then Offset = -354
                                '本文罫線
                                If D_TextLine <> 0 Then
                                    ' Heading rule at BaseY + 267, which is 66 below the frame top
                                    ' at BaseY + 333.
                                    .MoveTo(393 + Offset, BaseY + 267)
                                    .LineTo(561 + Offset, BaseY + 267)
                                End If

                                If D_PDF_TitleF = 1 Then
                                    '明朝
                                    bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                Else
                                    'ゴシック
                                    bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                End If

                                PosX = 394
                                Span = 0
                                RTxtWord.Rtf = TextTmp(8, cnt, PrtPage)
                                If RTxtWord.Text <> "" Then
                                    '単位幅の算出
                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Span = Span + LblText.Width
                                    Next

                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                        Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                        ' Heading baseline BaseY + 270, 3 above its rule, the same
                                        ' gap as in layout 0.
                                        Content.SetTextMatrix(PosX + Offset, BaseY + 270)
                                        Content.ShowText(LblText.Text)
                                        .Stroke()
                                        PosX = PosX + LblText.Width * (168 / Span)
                                    Next
                                End If

                                If D_PDF_TextF = 1 Then
                                    '明朝
                                    bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                Else
                                    'ゴシック
                                    bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                                End If

                                j = TextLine(cnt, PrtPage) - 1
                                ' Same spacing rule as the normal layout, lifted 53 points. Rules
                                ' start at BaseY + 76 and the heading rule is at BaseY + 267.
                                For LineY = BaseY + 76 + Mamezu(cnt, PrtPage) * 74 To BaseY + 238 + Mamezu(cnt, PrtPage) * 14 - (8 - TextLine(cnt, PrtPage)) * 2.95 Step (161 - Mamezu(cnt, PrtPage) * 60 - (8 - TextLine(cnt, PrtPage)) * 2.95) / (TextLine(cnt, PrtPage) - 1)
                                    '本文罫線
                                    If D_TextLine <> 0 Then
                                        .MoveTo(393 + Offset, LineY)
                                        .LineTo(561 + Offset, LineY)
                                    End If

                                    PosX = 394
                                    Span = 0
                                    RTxtWord.Rtf = TextTmp(j, cnt, PrtPage)
                                    If RTxtWord.Text <> "" Then
                                        '単位幅の算出
                                        For i = 0 To RTxtWord.TextLength
                                            RTxtWord.SelectionStart = i
                                            RTxtWord.SelectionLength = 1
                                            LblText.Text = RTxtWord.SelectedText
                                            LblText.Font = RTxtWord.SelectionFont
                                            Span = Span + LblText.Width
                                        Next

                                        For i = 0 To RTxtWord.TextLength
                                            RTxtWord.SelectionStart = i
                                            RTxtWord.SelectionLength = 1
                                            LblText.Text = RTxtWord.SelectedText
                                            LblText.Font = RTxtWord.SelectionFont
                                            Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                            Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                            Content.SetTextMatrix(PosX + Offset, LineY + 2)
                                            Content.ShowText(LblText.Text)
                                            .Stroke()
                                            PosX = PosX + LblText.Width * (168 / Span)
                                        Next
                                    End If

                                    j = j - 1
                                Next
                                cnt = cnt - 1
                            Next
                            ' Strokes the caption rules left from the last frame's loop.
                            .Stroke()
                        End With

                    ' Layout 2: landscape frame 0 at the top and portrait frame 1 at the bottom.
                    ' Each frame's coordinates are written out as constants instead of being
                    ' looped over BaseY.
                    Case 2
                        '２コマレイアウト
                        With gr
                            ' One title-face choice serves both frames' date stamps and
                            ' blank-frame text in this layout.
                            If D_PDF_TitleF = 1 Then
                                '明朝
                                bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            Else
                                'ゴシック
                                bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            End If

                            On Error GoTo L0

                            '上段
                            Offset = 0

                            ' Two-frame layout. Frame 0 is a landscape frame at the top (y
                            ' 547..797) and frame 1 a portrait frame at the bottom (y 86..419).
                            If PT_Change(0, PrtPage) = True Then Offset = 189

                            '写真イメージ印刷
                            If FilePath(0, PrtPage) <> "" Then
                                Dim fs As New FileStream(FilePath(0, PrtPage), FileMode.Open, FileAccess.Read)
                                Dim PicImage As Bitmap = New Bitmap(Bitmap.FromStream(fs))
                                fs.Close()

                                '印刷用に調整
                                tmpImg(0) = New Bitmap(PicImage, PrintImgQ, CInt(PrintImgQ / (PicImage.Width / PicImage.Height)))
                                '回転処理
                                Select Case PhotoTurn(0, PrtPage)
                                    Case 0
                                        tmpImg(0).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                    Case 1
                                        tmpImg(0).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                    Case 2
                                        tmpImg(0).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                    Case 3
                                        tmpImg(0).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                End Select

                                Dim dWidth As Single = tmpImg(0).Width / tmpImg(0).Height
                                Dim IWidth As Single
                                Dim IHeight As Single
                                If dWidth >= 1.33 Then
                                    IWidth = 328
                                    IHeight = 328 / dWidth
                                Else
                                    IWidth = 245 * dWidth
                                    IHeight = 245
                                End If
                                tmpImg(0).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                img.ScaleAbsolute(IWidth, IHeight)
                                ' 672 is 547 + 125, the middle of the upper 250-point frame.
                                img.SetAbsolutePosition(205.5 - IWidth / 2 + Offset, 672 - IHeight / 2)
                                doc.Add(img)

                                '
                                '図面イメージ印刷

                                '図面

                                If DrawPath(0, PrtPage) <> "" Then
                                    PicImage.Dispose()
                                    fs = New FileStream(DrawPath(0, PrtPage), FileMode.Open, FileAccess.Read)
                                    PicImage = New Bitmap(Bitmap.FromStream(fs))
                                    fs.Close()
                                    dWidth = PicImage.Width / PicImage.Height
                                    If dWidth >= 1.33 Then
                                        IWidth = 328
                                        IHeight = 328 / dWidth
                                    Else
                                        IWidth = 245 * dWidth
                                        IHeight = 245
                                    End If
                                    PicImage.Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Png)
                                    img = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    img.ScaleAbsolute(IWidth, IHeight)
                                    img.SetAbsolutePosition(205.5 - IWidth / 2 + Offset, 672 - IHeight / 2)
                                    doc.Add(img)
                                End If

                                PicImage.Dispose()

                            Else
                                If D_Blank = True Then
                                    Content.SetColorFill(iTextSharp.text.BaseColor.GRAY)
                                    If D_Yohaku <> "" Then
                                        Content.SetFontAndSize(bfTx, 12)
                                        ' y 662 is 10 below the upper frame's centre at 672.
                                        Content.SetTextMatrix(195 + Offset, 662)
                                        Content.ShowText(D_Yohaku)
                                    End If
                                End If
                            End If

                            '下段
                            Offset = 0
                            ' Frame 1 is portrait, so its swap is also +189, moving 82..332 to
                            ' 271..521.
                            If PT_Change(1, PrtPage) = True Then Offset = 189

                            '写真イメージ印刷
                            If FilePath(1, PrtPage) <> "" Then
                                Dim fs As New FileStream(FilePath(1, PrtPage), FileMode.Open, FileAccess.Read)
                                Dim PicImage As Bitmap = New Bitmap(Bitmap.FromStream(fs))
                                fs.Close()

                                '印刷用に調整
                                tmpImg(1) = New Bitmap(PicImage, PrintImgQ, CInt(PrintImgQ / (PicImage.Width / PicImage.Height)))
                                '回転処理
                                Select Case PhotoTurn(1, PrtPage)
                                    Case 0
                                        tmpImg(1).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                    Case 1
                                        tmpImg(1).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                    Case 2
                                        tmpImg(1).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                    Case 3
                                        tmpImg(1).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                End Select

                                Dim dWidth As Single = tmpImg(1).Width / tmpImg(1).Height
                                Dim IWidth As Single
                                Dim IHeight As Single
                                ' Portrait fit rules as in layout 1: 0.75 and wider fits 246 wide,
                                ' narrower fits 329 high.
                                If dWidth >= 0.75 Then
                                    IWidth = 246
                                    IHeight = 246 / dWidth
                                Else
                                    IWidth = 329 * dWidth
                                    IHeight = 329
                                End If
                                tmpImg(1).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                img.ScaleAbsolute(IWidth, IHeight)

                                ' 252 is about 86 + 333 / 2, the middle of the lower portrait
                                ' frame.
                                img.SetAbsolutePosition(207 - IWidth / 2 + Offset, 252 - IHeight / 2)
                                doc.Add(img)
                                '
                                '図面イメージ印刷

                                '図面
                                If DrawPath(1, PrtPage) <> "" Then
                                    PicImage.Dispose()
                                    fs = New FileStream(DrawPath(1, PrtPage), FileMode.Open, FileAccess.Read)
                                    PicImage = New Bitmap(Bitmap.FromStream(fs))
                                    fs.Close()
                                    dWidth = PicImage.Width / PicImage.Height
                                    If dWidth >= 0.75 Then
                                        IWidth = 246
                                        IHeight = 246 / dWidth
                                    Else
                                        IWidth = 329 * dWidth
                                        IHeight = 329
                                    End If
                                    PicImage.Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Png)

                                    img = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    img.ScaleAbsolute(IWidth, IHeight)
                                    img.SetAbsolutePosition(207 - IWidth / 2 + Offset, 252 - IHeight / 2)
                                    doc.Add(img)
                                End If

                                PicImage.Dispose()

                            Else
                                If D_Blank = True Then
                                    Content.SetColorFill(iTextSharp.text.BaseColor.GRAY)
                                    If D_Yohaku <> "" Then
                                        Content.SetFontAndSize(bfTx, 12)
                                        ' y 255 is near the centre of the lower portrait frame at
                                        ' 252.
                                        Content.SetTextMatrix(195 + Offset, 255)
                                        Content.ShowText(D_Yohaku)
                                    End If
                                End If
                            End If

                            ' Black stroke and the photo width and dash are set once for both
                            ' frame rectangles and both inset boxes.
                            .SetColorStroke(iTextSharp.text.BaseColor.BLACK)
                            .SetLineWidth(0.4 * D_PhotoLine)
                            '罫線の種類
                            Select Case D_PhotoStyle
                                Case 1
                                    'PhotoStyle = 破線
                                    gr.SetLineDash(1!)
                                Case 2
                                    'PhotoStyle = 一点鎖線
                                    gr.SetLineDash(4!, 4!, 5!)
                                Case 3
                                    'PhotoStyle = 二点鎖線
                                    gr.SetLineDash(1!, 1!, 0)
                                Case 4
                                    gr.SetLineDash(1!)
                            End Select

                            Offset = 0
                            If PT_Change(0, PrtPage) = True Then Offset = 189

                            ' Upper landscape frame: x 39 to 372, y 547 to 797, or 228 to 561 when
                            ' swapped.
                            If D_PhotoLine <> 0 Then .Rectangle(39 + Offset, 547, 333, 250)
                            '
                            Offset = 0
                            If PT_Change(1, PrtPage) = True Then Offset = 189

                            ' Lower portrait frame: x 82 to 332, y 86 to 419.
                            If D_PhotoLine <> 0 Then .Rectangle(82 + Offset, 86, 250, 333)

                            If D_DateP = True Then
                                Offset = 0
                                If PT_Change(0, PrtPage) = True Then Offset = 189
                                ' The upper landscape frame's date uses x 298, the same as layout
                                ' 0.
                                Dim dDate As Short = 298 + Offset
                                ' 561 is 14 above the upper frame's bottom at 547, and the lower
                                ' date's 100 is 14 above 86.
                                Dim dTime As Short = 561
                                Content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                                Content.SetFontAndSize(bfTx, 12)
                                Content.SetTextMatrix(dDate - 0.2, dTime - 0.2)
                                Content.ShowText(PhotoDate(0, PrtPage))
                                Content.SetTextMatrix(dDate + 0.2, dTime - 0.2)
                                Content.ShowText(PhotoDate(0, PrtPage))
                                Content.SetTextMatrix(dDate - 0.2, dTime + 0.2)
                                Content.ShowText(PhotoDate(0, PrtPage))
                                Content.SetTextMatrix(dDate + 0.2, dTime + 0.2)
                                Content.ShowText(PhotoDate(0, PrtPage))
                                Content.SetColorFill(iTextSharp.text.BaseColor.WHITE)
                                Content.SetTextMatrix(dDate, dTime)
                                Content.ShowText(PhotoDate(0, PrtPage))

                                Offset = 0
                                If PT_Change(1, PrtPage) = True Then Offset = 189
                                ' The lower portrait frame's date uses x 258, the same as layout
                                ' 1.
                                dDate = 258 + Offset
                                dTime = 100
                                Content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                                Content.SetFontAndSize(bfTx, 12)
                                Content.SetTextMatrix(dDate - 0.2, dTime - 0.2)
                                Content.ShowText(PhotoDate(1, PrtPage))
                                Content.SetTextMatrix(dDate + 0.2, dTime - 0.2)
                                Content.ShowText(PhotoDate(1, PrtPage))
                                Content.SetTextMatrix(dDate - 0.2, dTime + 0.2)
                                Content.ShowText(PhotoDate(1, PrtPage))
                                Content.SetTextMatrix(dDate + 0.2, dTime + 0.2)
                                Content.ShowText(PhotoDate(1, PrtPage))
                                Content.SetColorFill(iTextSharp.text.BaseColor.WHITE)
                                Content.SetTextMatrix(dDate, dTime)
                                Content.ShowText(PhotoDate(1, PrtPage))
                            End If

                            If Mamezu(0, PrtPage) = 1 Then
                                Offset = 0
                                If PT_Change(0, PrtPage) = True Then Offset = -354
                                ' The upper inset box starts at 547, the bottom of the upper
                                ' landscape frame, as in layout 0.
                                If D_PhotoLine <> 0 Then .Rectangle(416 + Offset, 547, 124, 94)
                            End If

                            If Mamezu(1, PrtPage) = 1 Then
                                Offset = 0
                                If PT_Change(1, PrtPage) = True Then Offset = -354
                                ' The lower inset box starts at 139, which is 86 + 53, the
                                ' portrait offset used in layout 1.
                                If D_PhotoLine <> 0 Then .Rectangle(416 + Offset, 139, 124, 94)
                            End If

                            '情報エリア
                            cnt = 1
                            ' BaseY 139 serves frame 1 and 547 serves frame 0. These match the
                            ' inset boxes drawn just above.
                            For BaseY = 139 To 547 Step 408
                                Offset = 0
                                If PT_Change(cnt, PrtPage) = True Then Offset = -354
                                If MamePath(cnt, PrtPage) <> "" And Mamezu(cnt, PrtPage) = 1 Then
                                    Dim img As Bitmap = New Bitmap(Path.GetFullPath(MamePath(cnt, PrtPage)))

                                    tmpImg(cnt) = New Bitmap(img, CInt(PrintImgQ / 2), CInt((PrintImgQ / 2) / (img.Width / img.Height)))
                                    img.Dispose()
                                    '回転処理
                                    Select Case MameTurn(cnt, PrtPage)
                                        Case 0
                                            tmpImg(cnt).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                        Case 1
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                        Case 2
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                        Case 3
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                    End Select
                                    Dim dWidth As Single = tmpImg(cnt).Width / tmpImg(cnt).Height
                                    Dim IWidth As Single
                                    Dim IHeight As Single
                                    If dWidth >= 1.33 Then
                                        IWidth = 121
                                        IHeight = 121 / dWidth
                                    Else
                                        IWidth = 90 * dWidth
                                        IHeight = 90
                                    End If
                                    tmpImg(cnt).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                    Dim img2 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    img2.ScaleAbsolute(IWidth, IHeight)

                                    ' BaseY + 47 centres the inset vertically in its 94-high box,
                                    ' and 478 centres it across the 124-wide box.
                                    img2.SetAbsolutePosition(478 - IWidth / 2 + Offset, BaseY + 47 - IHeight / 2)
                                    doc.Add(img2)

                                End If
                                .Stroke()
                                cnt = cnt - 1
                            Next
                            ' Caption rules come after the frame rectangles and inset boxes have
                            ' been stroked, so only the rules take the text width and dash.
                            .SetLineWidth(0.4 * D_TextLine)
                            '罫線の種類
                            Select Case D_TextStyle
                                Case 1
                                    'PhotoStyle = 破線
                                    .SetLineDash(1!)
                                Case 2
                                    'PhotoStyle = 一点鎖線
                                    .SetLineDash(4!, 4!, 5!)
                                Case 3
                                    'PhotoStyle = 二点鎖線
                                    .SetLineDash(1!, 1!, 0)
                                Case 4
                                    .SetLineDash(1!)
                            End Select

                            '本文罫線
                            Offset = 0
                            If PT_Change(0, PrtPage) = True Then Offset = -354
                            If D_TextLine <> 0 Then
                                ' 764 is 547 + 217, the same heading offset as a landscape frame
                                ' in layout 0.
                                .MoveTo(393 + Offset, 764)
                                .LineTo(561 + Offset, 764)
                            End If

                            Offset = 0
                            If PT_Change(1, PrtPage) = True Then Offset = -354
                            If D_TextLine <> 0 Then
                                ' 353 is 86 + 267, the same heading offset as a portrait frame in
                                ' layout 1.
                                .MoveTo(393 + Offset, 353)
                                .LineTo(561 + Offset, 353)
                            End If

                            If D_PDF_TitleF = 1 Then
                                '明朝
                                bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            Else
                                'ゴシック
                                bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            End If

                            Offset = 0
                            If PT_Change(0, PrtPage) = True Then Offset = -354
                            PosX = 394
                            Span = 0
                            ' Slot 0's heading, drawn on baseline 767, 3 above its rule.
                            RTxtWord.Rtf = TextTmp(8, 0, PrtPage)
                            If RTxtWord.Text <> "" Then
                                '単位幅の算出
                                For i = 0 To RTxtWord.TextLength
                                    RTxtWord.SelectionStart = i
                                    RTxtWord.SelectionLength = 1
                                    LblText.Text = RTxtWord.SelectedText
                                    LblText.Font = RTxtWord.SelectionFont
                                    Span = Span + LblText.Width
                                Next

                                For i = 0 To RTxtWord.TextLength
                                    RTxtWord.SelectionStart = i
                                    RTxtWord.SelectionLength = 1
                                    LblText.Text = RTxtWord.SelectedText
                                    LblText.Font = RTxtWord.SelectionFont
                                    Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                    Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                    Content.SetTextMatrix(PosX + Offset, 767)
                                    Content.ShowText(LblText.Text)
                                    .Stroke()
                                    PosX = PosX + LblText.Width * (168 / Span)
                                Next
                            End If

                            Offset = 0
                            If PT_Change(1, PrtPage) = True Then Offset = -354
                            PosX = 394
                            Span = 0
                            ' Slot 1's heading, drawn on baseline 356, 3 above its rule at 353.
                            RTxtWord.Rtf = TextTmp(8, 1, PrtPage)
                            If RTxtWord.Text <> "" Then
                                '単位幅の算出
                                For i = 0 To RTxtWord.TextLength
                                    RTxtWord.SelectionStart = i
                                    RTxtWord.SelectionLength = 1
                                    LblText.Text = RTxtWord.SelectedText
                                    LblText.Font = RTxtWord.SelectionFont
                                    Span = Span + LblText.Width
                                Next

                                For i = 0 To RTxtWord.TextLength
                                    RTxtWord.SelectionStart = i
                                    RTxtWord.SelectionLength = 1
                                    LblText.Text = RTxtWord.SelectedText
                                    LblText.Font = RTxtWord.SelectionFont
                                    Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                    Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                    Content.SetTextMatrix(PosX + Offset, 356)
                                    Content.ShowText(LblText.Text)
                                    .Stroke()
                                    PosX = PosX + LblText.Width * (168 / Span)
                                Next
                            End If

                            If D_PDF_TextF = 1 Then
                                '明朝
                                bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            Else
                                'ゴシック
                                bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            End If

                            ' Each frame's caption lines are drawn in their own loop, with j
                            ' starting from that frame's own last line.
                            j = TextLine(0, PrtPage) - 1
                            Offset = 0
                            If PT_Change(0, PrtPage) = True Then Offset = -354
                            ' The upper frame's captions run from 573 up to about 735 under its
                            ' heading rule at 764. The lower frame's run from 162 under 353.
                            For LineY = 573 + Mamezu(0, PrtPage) * 74 To 735 + Mamezu(0, PrtPage) * 14 - (8 - TextLine(0, PrtPage)) * 2.95 Step (161 - Mamezu(0, PrtPage) * 60 - (8 - TextLine(0, PrtPage)) * 2.95) / (TextLine(0, PrtPage) - 1)
                                '本文罫線
                                If D_TextLine <> 0 Then
                                    .MoveTo(393 + Offset, LineY)
                                    .LineTo(561 + Offset, LineY)
                                End If

                                PosX = 394
                                Span = 0
                                RTxtWord.Rtf = TextTmp(j, 0, PrtPage)
                                If RTxtWord.Text <> "" Then
                                    '単位幅の算出
                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Span = Span + LblText.Width
                                    Next

                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                        Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                        Content.SetTextMatrix(PosX + Offset, LineY + 2)
                                        Content.ShowText(LblText.Text)
                                        .Stroke()
                                        PosX = PosX + LblText.Width * (168 / Span)
                                    Next
                                End If

                                j = j - 1
                            Next

                            j = TextLine(1, PrtPage) - 1
                            Offset = 0
                            If PT_Change(1, PrtPage) = True Then Offset = -354
                            ' 162 is 86 + 76, the first caption rule of a portrait frame, as in
                            ' layout 1.
                            For LineY = 162 + Mamezu(1, PrtPage) * 74 To 324 + Mamezu(1, PrtPage) * 14 - (8 - TextLine(1, PrtPage)) * 2.95 Step (161 - Mamezu(1, PrtPage) * 60 - (8 - TextLine(1, PrtPage)) * 2.95) / (TextLine(1, PrtPage) - 1)
                                '本文罫線
                                If D_TextLine <> 0 Then
                                    .MoveTo(393 + Offset, LineY)
                                    .LineTo(561 + Offset, LineY)
                                End If

                                PosX = 394
                                Span = 0
                                RTxtWord.Rtf = TextTmp(j, 1, PrtPage)
                                If RTxtWord.Text <> "" Then
                                    '単位幅の算出
                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Span = Span + LblText.Width
                                    Next

                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                        Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                        Content.SetTextMatrix(PosX + Offset, LineY + 2)
                                        Content.ShowText(LblText.Text)
                                        .Stroke()
                                        PosX = PosX + LblText.Width * (168 / Span)
                                    Next
                                End If

                                j = j - 1
                            Next
                            ' Strokes the caption rules left from both frames' loops.
                            .Stroke()

                        End With

                    ' Layout 3 draws frame 1 first, the lower landscape frame, then frame 0, the
                    ' upper portrait frame.
                    Case 3 '通常レイアウトの反転

                        With gr
                            If D_PDF_TitleF = 1 Then
                                '明朝
                                bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            Else
                                'ゴシック
                                bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            End If

                            On Error GoTo L0

                            Offset = 0
                            ' Mirror of the two-frame layout. Frame 1 is landscape at the bottom
                            ' (y 78..328) and frame 0 portrait at the top (y 449..782).
                            If PT_Change(1, PrtPage) = True Then Offset = 189

                            '写真イメージ印刷
                            If FilePath(1, PrtPage) <> "" Then
                                Dim fs As New FileStream(FilePath(1, PrtPage), FileMode.Open, FileAccess.Read)
                                Dim PicImage As Bitmap = New Bitmap(Bitmap.FromStream(fs))
                                fs.Close()

                                '印刷用に調整
                                tmpImg(1) = New Bitmap(PicImage, PrintImgQ, CInt(PrintImgQ / (PicImage.Width / PicImage.Height)))
                                '回転処理
                                Select Case PhotoTurn(1, PrtPage)
                                    Case 0
                                        tmpImg(1).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                    Case 1
                                        tmpImg(1).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                    Case 2
                                        tmpImg(1).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                    Case 3
                                        tmpImg(1).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                End Select

                                Dim dWidth As Single = tmpImg(1).Width / tmpImg(1).Height
                                Dim IWidth As Single
                                Dim IHeight As Single
                                If dWidth >= 1.33 Then
                                    IWidth = 328
                                    IHeight = 328 / dWidth
                                Else
                                    IWidth = 245 * dWidth
                                    IHeight = 245
                                End If
                                tmpImg(1).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                img.ScaleAbsolute(IWidth, IHeight)
                                ' 203 is 78 + 125, the middle of the lower landscape frame.
                                img.SetAbsolutePosition(205.5 - IWidth / 2 + Offset, 203 - IHeight / 2)
                                doc.Add(img)

                                '
                                '図面イメージ印刷

                                '図面

                                If DrawPath(1, PrtPage) <> "" Then
                                    PicImage.Dispose()
                                    fs = New FileStream(DrawPath(1, PrtPage), FileMode.Open, FileAccess.Read)
                                    PicImage = New Bitmap(Bitmap.FromStream(fs))
                                    fs.Close()
                                    dWidth = PicImage.Width / PicImage.Height
                                    If dWidth >= 1.33 Then
                                        IWidth = 328
                                        IHeight = 328 / dWidth
                                    Else
                                        IWidth = 245 * dWidth
                                        IHeight = 245
                                    End If
                                    PicImage.Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Png)
                                    img = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    img.ScaleAbsolute(IWidth, IHeight)
                                    img.SetAbsolutePosition(205.5 - IWidth / 2 + Offset, 203 - IHeight / 2)
                                    doc.Add(img)
                                End If

                                PicImage.Dispose()

                            Else
                                If D_Blank = True Then
                                    Content.SetColorFill(iTextSharp.text.BaseColor.GRAY)
                                    If D_Yohaku <> "" Then
                                        Content.SetFontAndSize(bfTx, 12)
                                        ' y 193 is 10 below the lower frame's centre at 203.
                                        Content.SetTextMatrix(195 + Offset, 193)
                                        Content.ShowText(D_Yohaku)
                                    End If
                                End If
                            End If

                            Offset = 0
                            ' Frame 0 is portrait here and takes the +189 photo swap.
                            If PT_Change(0, PrtPage) = True Then Offset = 189

                            '写真イメージ印刷
                            If FilePath(0, PrtPage) <> "" Then
                                Dim fs As New FileStream(FilePath(0, PrtPage), FileMode.Open, FileAccess.Read)
                                Dim PicImage As Bitmap = New Bitmap(Bitmap.FromStream(fs))
                                fs.Close()

                                '印刷用に調整
                                tmpImg(0) = New Bitmap(PicImage, PrintImgQ, CInt(PrintImgQ / (PicImage.Width / PicImage.Height)))
                                '回転処理
                                Select Case PhotoTurn(0, PrtPage)
                                    Case 0
                                        tmpImg(0).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                    Case 1
                                        tmpImg(0).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                    Case 2
                                        tmpImg(0).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                    Case 3
                                        tmpImg(0).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                End Select

                                Dim dWidth As Single = tmpImg(0).Width / tmpImg(0).Height
                                Dim IWidth As Single
                                Dim IHeight As Single
                                If dWidth >= 0.75 Then
                                    IWidth = 246
                                    IHeight = 246 / dWidth
                                Else
                                    IWidth = 329 * dWidth
                                    IHeight = 329
                                End If
                                tmpImg(0).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                img.ScaleAbsolute(IWidth, IHeight)
                                ' 616 is about 449 + 167, the middle of the upper portrait frame.
                                img.SetAbsolutePosition(207 - IWidth / 2 + Offset, 616 - IHeight / 2)
                                doc.Add(img)

                                '
                                '図面イメージ印刷

                                '図面
                                If DrawPath(0, PrtPage) <> "" Then
                                    PicImage.Dispose()
                                    fs = New FileStream(DrawPath(0, PrtPage), FileMode.Open, FileAccess.Read)
                                    PicImage = New Bitmap(Bitmap.FromStream(fs))
                                    fs.Close()
                                    dWidth = PicImage.Width / PicImage.Height
                                    If dWidth >= 0.75 Then
                                        IWidth = 246
                                        IHeight = 246 / dWidth
                                    Else
                                        IWidth = 329 * dWidth
                                        IHeight = 329
                                    End If
                                    PicImage.Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Png)
                                    img = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    img.ScaleAbsolute(IWidth, IHeight)
                                    img.SetAbsolutePosition(207 - IWidth / 2 + Offset, 616 - IHeight / 2)
                                    doc.Add(img)
                                End If

                                PicImage.Dispose()

                            Else
                                If D_Blank = True Then
                                    Content.SetColorFill(iTextSharp.text.BaseColor.GRAY)
                                    If D_Yohaku <> "" Then
                                        Content.SetFontAndSize(bfTx, 12)
                                        ' y 619 is near the upper portrait frame's centre at 616.
                                        Content.SetTextMatrix(195 + Offset, 619)
                                        Content.ShowText(D_Yohaku)
                                    End If
                                End If
                            End If

                            .SetColorStroke(iTextSharp.text.BaseColor.BLACK)
                            .SetLineWidth(0.4 * D_PhotoLine)
                            '罫線の種類
                            Select Case D_PhotoStyle
                                Case 1
                                    'PhotoStyle = 破線
                                    gr.SetLineDash(1!)
                                Case 2
                                    'PhotoStyle = 一点鎖線
                                    gr.SetLineDash(4!, 4!, 5!)
                                Case 3
                                    'PhotoStyle = 二点鎖線
                                    gr.SetLineDash(1!, 1!, 0)
                                Case 4
                                    gr.SetLineDash(1!)
                            End Select

                            Offset = 0
                            If PT_Change(0, PrtPage) = True Then Offset = 189

                            ' Upper portrait frame: x 82 to 332, y 449 to 782.
                            If D_PhotoLine <> 0 Then .Rectangle(82 + Offset, 449, 250, 333)
                            '
                            Offset = 0
                            If PT_Change(1, PrtPage) = True Then Offset = 189

                            ' Lower landscape frame: x 39 to 372, y 78 to 328.
                            If D_PhotoLine <> 0 Then .Rectangle(39 + Offset, 78, 333, 250)

                            If D_DateP = True Then
                                Offset = 0
                                If PT_Change(0, PrtPage) = True Then Offset = 189
                                ' The portrait frame's date uses x 258, as in layout 1.
                                Dim dDate As Short = 258 + Offset
                                ' 463 is 14 above the upper frame's bottom at 449, and the lower
                                ' date's 92 is 14 above 78.
                                Dim dTime As Short = 463
                                Content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                                Content.SetFontAndSize(bfTx, 12)
                                Content.SetTextMatrix(dDate - 0.2, dTime - 0.2)
                                Content.ShowText(PhotoDate(0, PrtPage))
                                Content.SetTextMatrix(dDate + 0.2, dTime - 0.2)
                                Content.ShowText(PhotoDate(0, PrtPage))
                                Content.SetTextMatrix(dDate - 0.2, dTime + 0.2)
                                Content.ShowText(PhotoDate(0, PrtPage))
                                Content.SetTextMatrix(dDate + 0.2, dTime + 0.2)
                                Content.ShowText(PhotoDate(0, PrtPage))
                                Content.SetColorFill(iTextSharp.text.BaseColor.WHITE)
                                Content.SetTextMatrix(dDate, dTime)
                                Content.ShowText(PhotoDate(0, PrtPage))

                                Offset = 0
                                If PT_Change(1, PrtPage) = True Then Offset = 189
                                ' The landscape frame's date uses x 298, as in layout 0.
                                dDate = 298 + Offset
                                dTime = 92
                                Content.SetColorFill(iTextSharp.text.BaseColor.BLACK)
                                Content.SetFontAndSize(bfTx, 12)
                                Content.SetTextMatrix(dDate - 0.2, dTime - 0.2)
                                Content.ShowText(PhotoDate(1, PrtPage))
                                Content.SetTextMatrix(dDate + 0.2, dTime - 0.2)
                                Content.ShowText(PhotoDate(1, PrtPage))
                                Content.SetTextMatrix(dDate - 0.2, dTime + 0.2)
                                Content.ShowText(PhotoDate(1, PrtPage))
                                Content.SetTextMatrix(dDate + 0.2, dTime + 0.2)
                                Content.ShowText(PhotoDate(1, PrtPage))
                                Content.SetColorFill(iTextSharp.text.BaseColor.WHITE)
                                Content.SetTextMatrix(dDate, dTime)
                                Content.ShowText(PhotoDate(1, PrtPage))
                            End If

                            If Mamezu(0, PrtPage) = 1 Then
                                Offset = 0
                                If PT_Change(0, PrtPage) = True Then Offset = -354
                                ' 502 is 449 + 53, the portrait inset offset used in layout 1.
                                If D_PhotoLine <> 0 Then .Rectangle(416 + Offset, 502, 124, 94)
                            End If

                            If Mamezu(1, PrtPage) = 1 Then
                                Offset = 0
                                If PT_Change(1, PrtPage) = True Then Offset = -354
                                ' The landscape frame's inset starts at its bottom, 78, as in
                                ' layout 0.
                                If D_PhotoLine <> 0 Then .Rectangle(416 + Offset, 78, 124, 94)
                            End If

                            cnt = 1
                            ' BaseY 78 serves frame 1 and 502 serves frame 0, matching the inset
                            ' boxes.
                            For BaseY = 78 To 502 Step 424
                                Offset = 0
                                If PT_Change(cnt, PrtPage) = True Then Offset = -354
                                If MamePath(cnt, PrtPage) <> "" And Mamezu(cnt, PrtPage) = 1 Then
                                    Dim img As Bitmap = New Bitmap(Path.GetFullPath(MamePath(cnt, PrtPage)))

                                    tmpImg(cnt) = New Bitmap(img, CInt(PrintImgQ / 2), CInt((PrintImgQ / 2) / (img.Width / img.Height)))
                                    img.Dispose()
                                    '回転処理
                                    Select Case MameTurn(cnt, PrtPage)
                                        Case 0
                                            tmpImg(cnt).RotateFlip(RotateFlipType.RotateNoneFlipNone)
                                        Case 1
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate90FlipNone)
                                        Case 2
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate180FlipNone)
                                        Case 3
                                            tmpImg(cnt).RotateFlip(RotateFlipType.Rotate270FlipNone)
                                    End Select
                                    Dim dWidth As Single = tmpImg(cnt).Width / tmpImg(cnt).Height
                                    Dim IWidth As Single
                                    Dim IHeight As Single
                                    If dWidth >= 1.33 Then
                                        IWidth = 121
                                        IHeight = 121 / dWidth
                                    Else
                                        IWidth = 90 * dWidth
                                        IHeight = 90
                                    End If
                                    tmpImg(cnt).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Jpeg)

                                    Dim img2 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(EnvPath & "\temp.jpg")
                                    img2.ScaleAbsolute(IWidth, IHeight)

                                    img2.SetAbsolutePosition(478 - IWidth / 2 + Offset, BaseY + 47 - IHeight / 2)
                                    doc.Add(img2)

                                End If
                                .Stroke()
                                cnt = cnt - 1
                            Next

                            .SetLineWidth(0.4 * D_TextLine)
                            '罫線の種類
                            Select Case D_TextStyle
                                Case 1
                                    'PhotoStyle = 破線
                                    gr.SetLineDash(1!)
                                Case 2
                                    'PhotoStyle = 一点鎖線
                                    gr.SetLineDash(4!, 4!, 5!)
                                Case 3
                                    'PhotoStyle = 二点鎖線
                                    gr.SetLineDash(1!, 1!, 0)
                                Case 4
                                    gr.SetLineDash(1!)
                            End Select

                            '本文罫線
                            Offset = 0
                            If PT_Change(0, PrtPage) = True Then Offset = -354
                            If D_TextLine <> 0 Then
                                ' 716 is 449 + 267, the portrait heading offset.
                                .MoveTo(393 + Offset, 716)
                                .LineTo(561 + Offset, 716)
                            End If

                            Offset = 0
                            If PT_Change(1, PrtPage) = True Then Offset = -354
                            If D_TextLine <> 0 Then
                                ' 295 is 78 + 217, the landscape heading offset.
                                .MoveTo(393 + Offset, 295)
                                .LineTo(561 + Offset, 295)
                            End If

                            If D_PDF_TitleF = 1 Then
                                '明朝
                                bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            Else
                                'ゴシック
                                bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            End If

                            Offset = 0
                            If PT_Change(0, PrtPage) = True Then Offset = -354
                            PosX = 394
                            Span = 0
                            RTxtWord.Rtf = TextTmp(8, 0, PrtPage)
                            If RTxtWord.Text <> "" Then
                                '単位幅の算出
                                For i = 0 To RTxtWord.TextLength
                                    RTxtWord.SelectionStart = i
                                    RTxtWord.SelectionLength = 1
                                    LblText.Text = RTxtWord.SelectedText
                                    LblText.Font = RTxtWord.SelectionFont
                                    Span = Span + LblText.Width
                                Next

                                For i = 0 To RTxtWord.TextLength
                                    RTxtWord.SelectionStart = i
                                    RTxtWord.SelectionLength = 1
                                    LblText.Text = RTxtWord.SelectedText
                                    LblText.Font = RTxtWord.SelectionFont
                                    Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                    Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                    ' Slot 0's heading baseline 719, 3 above its rule.
                                    Content.SetTextMatrix(PosX + Offset, 719)
                                    Content.ShowText(LblText.Text)
                                    .Stroke()
                                    PosX = PosX + LblText.Width * (168 / Span)
                                Next
                            End If

                            Offset = 0
                            If PT_Change(1, PrtPage) = True Then Offset = -354
                            PosX = 394
                            Span = 0
                            RTxtWord.Rtf = TextTmp(8, 1, PrtPage)
                            If RTxtWord.Text <> "" Then
                                '単位幅の算出
                                For i = 0 To RTxtWord.TextLength
                                    RTxtWord.SelectionStart = i
                                    RTxtWord.SelectionLength = 1
                                    LblText.Text = RTxtWord.SelectedText
                                    LblText.Font = RTxtWord.SelectionFont
                                    Span = Span + LblText.Width
                                Next

                                For i = 0 To RTxtWord.TextLength
                                    RTxtWord.SelectionStart = i
                                    RTxtWord.SelectionLength = 1
                                    LblText.Text = RTxtWord.SelectedText
                                    LblText.Font = RTxtWord.SelectionFont
                                    Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                    Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                    ' Slot 1's heading baseline 298, 3 above its rule at 295.
                                    Content.SetTextMatrix(PosX + Offset, 298)
                                    Content.ShowText(LblText.Text)
                                    .Stroke()
                                    PosX = PosX + LblText.Width * (168 / Span)
                                Next
                            End If

                            If D_PDF_TextF = 1 Then
                                '明朝
                                bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            Else
                                'ゴシック
                                bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                            End If

                            Offset = 0
                            If PT_Change(0, PrtPage) = True Then Offset = -354
                            ' Frame 0's caption rules start at 525, which is 449 + 76, the
                            ' portrait start.
                            j = TextLine(0, PrtPage) - 1
                            ' Upper captions run from 525 under the heading rule at 716. The lower
                            ' ones run from 101 under 295.
                            For LineY = 525 + Mamezu(0, PrtPage) * 74 To 687 + Mamezu(0, PrtPage) * 14 - (8 - TextLine(0, PrtPage)) * 2.95 Step (161 - Mamezu(0, PrtPage) * 60 - (8 - TextLine(0, PrtPage)) * 2.95) / (TextLine(0, PrtPage) - 1)
                                '本文罫線
                                If D_TextLine <> 0 Then
                                    .MoveTo(393 + Offset, LineY)
                                    .LineTo(561 + Offset, LineY)
                                End If

                                PosX = 394
                                Span = 0
                                RTxtWord.Rtf = TextTmp(j, 0, PrtPage)
                                If RTxtWord.Text <> "" Then
                                    '単位幅の算出
                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Span = Span + LblText.Width
                                    Next

                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                        Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                        Content.SetTextMatrix(PosX + Offset, LineY + 2)
                                        Content.ShowText(LblText.Text)
                                        .Stroke()
                                        PosX = PosX + LblText.Width * (168 / Span)
                                    Next
                                End If

                                j = j - 1
                            Next

                            Offset = 0
                            If PT_Change(1, PrtPage) = True Then Offset = -354
                            j = TextLine(1, PrtPage) - 1
                            ' 101 is 78 + 23, the landscape caption start, so this frame matches
                            ' layout 0 spacing.
                            For LineY = 101 + Mamezu(1, PrtPage) * 74 To 263 + Mamezu(1, PrtPage) * 14 - (8 - TextLine(1, PrtPage)) * 2.95 Step (161 - Mamezu(1, PrtPage) * 60 - (8 - TextLine(1, PrtPage)) * 2.95) / (TextLine(1, PrtPage) - 1)
                                '本文罫線
                                If D_TextLine <> 0 Then
                                    .MoveTo(393 + Offset, LineY)
                                    .LineTo(561 + Offset, LineY)
                                End If

                                PosX = 394
                                Span = 0
                                RTxtWord.Rtf = TextTmp(j, 1, PrtPage)
                                If RTxtWord.Text <> "" Then
                                    '単位幅の算出
                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Span = Span + LblText.Width
                                    Next

                                    For i = 0 To RTxtWord.TextLength
                                        RTxtWord.SelectionStart = i
                                        RTxtWord.SelectionLength = 1
                                        LblText.Text = RTxtWord.SelectedText
                                        LblText.Font = RTxtWord.SelectionFont
                                        Content.SetColorFill(New iTextSharp.text.BaseColor(RTxtWord.SelectionColor))
                                        Content.SetFontAndSize(bfTx, LblText.Font.Size - 1)
                                        Content.SetTextMatrix(PosX + Offset, LineY + 2)
                                        Content.ShowText(LblText.Text)
                                        .Stroke()
                                        PosX = PosX + LblText.Width * (168 / Span)
                                    Next
                                End If

                                j = j - 1
                            Next
                            .Stroke()
                        End With

                End Select

                ' The page number always uses the caption-text font choice, whatever the last
                ' frame used.
                If D_PDF_TextF = 1 Then
                    '明朝
                    bfTx = BaseFont.CreateFont(FontHome + "msmincho.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                Else
                    'ゴシック
                    bfTx = BaseFont.CreateFont(FontHome + "msgothic.ttc,0", BaseFont.IDENTITY_H, BaseFont.NOT_EMBEDDED)
                End If

                ' Fill is reset to black because a caption colour, white date text or grey blank
                ' text may still be the fill colour at this point.
                Content.SetColorFill(iTextSharp.text.BaseColor.BLACK)

                'ページ番号の印刷ならばここで印刷
                If D_PagePrint = True Then
                    ' The page number is 10 points in the caption face chosen just above.
                    Content.SetFontAndSize(bfTx, 10)
                    Content.SetTextMatrix(522, 45)
                    ' The printed number is offset by D_CountStart. Example: D_CountStart 1 on
                    ' PrtPage 1 prints "- 1 -", and 5 prints "- 5 -". It sits near the bottom
                    ' right at x 522, y 45.
                    Content.ShowText("- " & D_CountStart + PrtPage - 1 & " -")

                End If

                ' Closes the page's single text block opened after NewPage.
                Content.EndText()

                ' All frames and rules gathered in gr for this page are added in one go, after the
                ' text block is closed.
                writer.DirectContent.Add(gr)

                ' DoEvents lets pending input be handled between pages; the status text offers ESC
                ' for this. Cancel is checked only here, once per page, after the page is fully
                ' written.
                Application.DoEvents()
                ' Cancel is checked here, after DoEvents and after the page is finished, so the
                ' page just written is kept in the file.
                If Cxl = True Then
                    '中止
                    doc.Close()
                    ' Cancelling still closes the document, so the file keeps the pages finished
                    ' so far. Cxl is reset to False so the next export does not stop at once.
                    Call File.Delete(EnvPath & "\temp.jpg")
                    ' Clears the measuring label, which still holds the last character measured.
                    LblText.Text = ""
                    Cxl = False
                    lblStatus.Text = ""
                    ProBar.Value = 0
                    ProBar.Visible = False
                    Call MsgBox("出力をキャンセルしました。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "PDF出力")
                    Exit Sub
                End If
            Next
        End If

        '書き込みを終了する
        doc.Close()

        ' File.Delete does not fail when temp.jpg was never written, so this also runs when no
        ' image was exported.
        Call File.Delete(EnvPath & "\temp.jpg")
        LblText.Text = ""
        lblStatus.Text = ""
        ProBar.Value = 0
        ProBar.Visible = False
        ' Shown after the document is closed and temp.jpg removed, so the PDF is complete when the
        ' user sees it.
        Call MsgBox("正常に出力されました。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "PDF出力")
        ' Called only after a finished export, not after a cancel.
        Call ImgCash()

        Exit Sub

' Reached only through On Error GoTo L0. Resume Next carries on at the statement after the one
' that failed, so a photo, drawing or inset that cannot be read leaves its frame part-drawn and
' the export goes on. The Exit Sub above keeps normal flow out of this label. The slot's working
' bitmap is dropped and temp.jpg becomes a blank (transparent) PNG, so the image the frame then
' reads back draws nothing instead of the previous one.
L0:
        ' Drops the working bitmap stored at index cnt, clearing what that slot held.
        tmpImg(cnt) = Nothing
        Call New Bitmap(1, 1).Save(Path.GetFullPath(EnvPath & "\temp.jpg"), ImageFormat.Png)
        ' Resume Next also clears the error, so the same handler can catch a later failure on this
        ' or a following page.
        Resume Next

    End Sub

End Class
