' Builds the index XML for a set of electronic-delivery media from the form's controls and
' form-level arrays, taking the DTD, the output file name and the header fields from the value of
' DN_G. INDEX_D first copies the matching DTD template from the application folder into OutDir. It
' then opens a sequential output file on a free file number and writes every element with
' PrintLine, so element order in the output follows statement order here. Several blocks are
' written only for particular DN_G values. After the file is closed, SjisSave runs over each
' INDEX_*.XML in OutDir; any exception instead deletes OutDir entirely.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
#Region "INDEX_D出力"
    ''' <summary>
    ''' MediaC and MediaM are written as they are, as the media number and the total media count.
    ''' None of the three ByRef arguments is assigned, so callers see no change. OutDir must already
    ''' exist, because File.Copy and FileOpen write straight into it.
    ''' </summary>
    Private Sub INDEX_D(ByRef MediaC As Short, ByRef MediaM As Short, ByRef OutDir As String)
        Dim FN1 As Short
        ' FreeFile returns an unused file number. FN1 is bound to a file only inside one of the
        ' DN_G branches below.
        FN1 = VB.FreeFile

        Try
            ' The branches differ only in the DTD template copied, the output file name (INDEX_D,
            ' INDEX_ED or INDEX_MD), the DTD_version attribute and the 適用要領基準 text; their media
            ' number and media count lines are identical. If DN_G matches no branch, FN1 stays
            ' unopened, so the first PrintLine after End If raises and control passes to the Catch
            ' block.
            If DN_G = "土木設計R5.3" Then
                ' The template is stored with a .DT_ extension and copied as .DTD with overwrite
                ' on, so an earlier copy in OutDir is replaced. A missing template throws here,
                ' before the XML file is created.
                File.Copy(Application.StartupPath & "\INDE_D08.DT_", OutDir & "\INDE_D08.DTD", True)
                ' OpenMode.Output creates the file or truncates an existing one, so a rerun
                ' replaces the earlier index rather than appending to it.
                FileOpen(FN1, OutDir & "\INDEX_D.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""INDE_D08.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""08"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>土木202303-01</適用要領基準>")
            ElseIf DN_G = "土木設計R4.3" Then
                File.Copy(Application.StartupPath & "\INDE_D07.DT_", OutDir & "\INDE_D07.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_D.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""INDE_D07.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""07"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>土木202203-01</適用要領基準>")
            ElseIf DN_G = "土木設計R2.3" Then
                File.Copy(Application.StartupPath & "\INDE_D06.DT_", OutDir & "\INDE_D06.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_D.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""INDE_D06.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""06"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>土木202003-01</適用要領基準>")

            ElseIf DN_G = "土木設計31.3" Then
                File.Copy(Application.StartupPath & "\INDE_D05.DT_", OutDir & "\INDE_D05.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_D.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""INDE_D05.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""05"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>土木201903-01</適用要領基準>")
            ElseIf DN_G = "土木設計28.3" Then
                File.Copy(Application.StartupPath & "\INDE_D04.DT_", OutDir & "\INDE_D04.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_D.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""INDE_D04.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""04"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>土木201603-01</適用要領基準>")
            ElseIf DN_G = "土木設計20.5" Then
                ' 土木設計20.5 reuses the version 04 DTD of 土木設計28.3 and differs from it only in the
                ' 適用要領基準 text.
                File.Copy(Application.StartupPath & "\INDE_D04.DT_", OutDir & "\INDE_D04.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_D.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""INDE_D04.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""04"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>土木200805-01</適用要領基準>")
            ElseIf DN_G = "土木設計R5.3電" Then
                ' The 電-suffixed values write INDEX_ED.XML against IND_ED templates. 31.3電, 28.3電
                ' and 22.9電 all share IND_ED04 and differ only in the 適用要領基準 text.
                File.Copy(Application.StartupPath & "\IND_ED05.DT_", OutDir & "\IND_ED05.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_ED.XML", OpenMode.Output)

                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_ED05.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""05"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>電通202303-01</適用要領基準>")
            ElseIf DN_G = "土木設計31.3電" Then
                File.Copy(Application.StartupPath & "\IND_ED04.DT_", OutDir & "\IND_ED04.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_ED.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_ED04.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""04"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>電通201903-01</適用要領基準>")

            ElseIf DN_G = "土木設計28.3電" Then
                File.Copy(Application.StartupPath & "\IND_ED04.DT_", OutDir & "\IND_ED04.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_ED.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_ED04.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""04"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>電通201603-01</適用要領基準>")
            ElseIf DN_G = "土木設計22.9電" Then
                File.Copy(Application.StartupPath & "\IND_ED04.DT_", OutDir & "\IND_ED04.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_ED.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_ED04.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""04"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>電通201009-01</適用要領基準>")
            ElseIf DN_G = "土木設計16.6電" Then
                File.Copy(Application.StartupPath & "\IND_ED03.DT_", OutDir & "\IND_ED03.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_ED.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_ED03.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""03"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>電通200406-01</適用要領基準>")
            ElseIf DN_G = "土木設計18.3機" Then
                ' The 機-suffixed values write INDEX_MD.XML. 24.12機, 28.3機 and 31.3機 share
                ' IND_MD03, while 18.3機 and R5.3機 each have their own template.
                File.Copy(Application.StartupPath & "\IND_MD02.DT_", OutDir & "\IND_MD02.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_MD.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_MD02.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""02"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>機械200603-01</適用要領基準>")
            ElseIf DN_G = "土木設計24.12機" Then
                File.Copy(Application.StartupPath & "\IND_MD03.DT_", OutDir & "\IND_MD03.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_MD.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_MD03.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""03"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>機械201212-01</適用要領基準>")
            ElseIf DN_G = "土木設計28.3機" Then
                File.Copy(Application.StartupPath & "\IND_MD03.DT_", OutDir & "\IND_MD03.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_MD.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_MD03.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""03"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>機械201603-01</適用要領基準>")
            ElseIf DN_G = "土木設計31.3機" Then
                File.Copy(Application.StartupPath & "\IND_MD03.DT_", OutDir & "\IND_MD03.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_MD.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_MD03.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""03"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>機械201903-01</適用要領基準>")
            ElseIf DN_G = "土木設計R5.3機" Then
                File.Copy(Application.StartupPath & "\IND_MD04.DT_", OutDir & "\IND_MD04.DTD", True)
                FileOpen(FN1, OutDir & "\INDEX_MD.XML", OpenMode.Output)
                PrintLine(FN1, "<?xml version=""1.0"" encoding=""shift_jis"" ?>")
                PrintLine(FN1, "<!DOCTYPE gyomudata SYSTEM ""IND_MD04.DTD"">")
                PrintLine(FN1, "<gyomudata DTD_version=""04"">")
                PrintLine(FN1, "<基礎情報>")
                PrintLine(FN1, "    <メディア番号>" & MediaC & "</メディア番号>")
                PrintLine(FN1, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
                PrintLine(FN1, "    <適用要領基準>機械202303-01</適用要領基準>")
            End If
            ' From here on the body is shared by every branch. The photo folder name is fixed and
            ' is not taken from the form.
            PrintLine(FN1, "    <写真フォルダ名>PHOTO</写真フォルダ名>")
            ' The ICON and BIMCIM folder tags exist only for the three R5.3 variants. Each is
            ' written when its combo box has its first entry selected (SelectedIndex 0). The same
            ' combos are written again as 1-based codes in 業務情報.
            If DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
                If cmbICON_G.SelectedIndex = 0 Then
                    PrintLine(FN1, "    <ICONフォルダ名>ICON</ICONフォルダ名>")
                End If
                If cmbBIMCIM_G.SelectedIndex = 0 Then
                    PrintLine(FN1, "    <BIMCIMフォルダ名>BIMCIM</BIMCIMフォルダ名>")
                End If
            End If
            PrintLine(FN1, "</基礎情報>")
            PrintLine(FN1, "<業務件名等>")
            ' Form values in this block are inserted as typed. Only the 業務名称 text passes through
            ' SecurityElement.Escape, which turns &, <, >, quotes and apostrophes into entity
            ' references.
            PrintLine(FN1, "    <業務実績システムバージョン番号>" & cmbVerNo1.Text & "</業務実績システムバージョン番号>")
            PrintLine(FN1, "    <業務実績システム登録番号>" & txtKouGNo.Text & "</業務実績システム登録番号>")
            PrintLine(FN1, "    <設計書コード>" & txtSCode.Text & "</設計書コード>")
            PrintLine(FN1, "    <業務名称>" & System.Security.SecurityElement.Escape(txtGName.Text) & "</業務名称>")
            ' One 住所情報 element is written per row of lstAdr1, with the code from the first column
            ' and the address from the second. An empty list writes no element.
            For i As Short = 0 To lstAdr1.Items.Count - 1
                PrintLine(FN1, "    <住所情報>")
                PrintLine(FN1, "        <住所コード>" & lstAdr1.Items(i).SubItems(0).Text & "</住所コード>")
                PrintLine(FN1, "        <住所>" & lstAdr1.Items(i).SubItems(1).Text & "</住所>")
                PrintLine(FN1, "    </住所情報>")
            Next
            ' Mid(..., 2) drops the first character of the date picker's displayed text, so a text
            ' "abcd" becomes "bcd". The value written therefore depends on how the picker formats
            ' its text.
            PrintLine(FN1, "    <履行期間-着手>" & Mid(dtpStDate1.Text, 2) & "</履行期間-着手>")
            PrintLine(FN1, "    <履行期間-完了>" & Mid(dtpEdDate1.Text, 2) & "</履行期間-完了>")
            PrintLine(FN1, "</業務件名等>")
            PrintLine(FN1, "<場所情報>")
            PrintLine(FN1, "    <測地系>" & cmbSoku1.Text & "</測地系>")
            ' The number of 水系-路線情報 elements comes from the item count of cmbSuiNo1, but the data
            ' comes from the parallel Kanri arrays at the same index i. Each array needs at least
            ' that many rows, or the index raises and the Catch path runs.
            For i As Short = 0 To cmbSuiNo1.Items.Count - 1
                PrintLine(FN1, "    <水系-路線情報>")
                PrintLine(FN1, "        <対象水系路線コード>" & KanriRosenC(i) & "</対象水系路線コード>")
                PrintLine(FN1, "        <対象水系路線名>" & KanriRosen(i) & "</対象水系路線名>")
                PrintLine(FN1, "        <現道-旧道区分>" & KanriKendo(i) & "</現道-旧道区分>")
                ' The second array dimension holds a fixed number of slots per route, and empty
                ' slots are skipped. A row with river codes only in slots 0 and 2 writes two
                ' 対象河川コード elements.
                For j As Short = 0 To UBound(KanriKasen, 2)
                    If KanriKasen(i, j) <> "" Then
                        PrintLine(FN1, "        <対象河川コード>" & KanriKasen(i, j) & "</対象河川コード>")
                    End If
                Next

                For j As Short = 0 To UBound(KanriWayC, 2)
                    If KanriWayC(i, j) <> "" Then
                        ' Only the first two characters of each stored value are written, so a
                        ' stored "01xyz" is output as "01".
                        PrintLine(FN1, "        <左右岸上下線コード>" & Strings.Left(KanriWayC(i, j), 2) & "</左右岸上下線コード>")
                    End If
                Next
                For j As Short = 0 To UBound(KanriSo_StA, 2)
                    ' Concatenating the four parts tests whether any of them is non-empty. When at
                    ' least one is filled, the whole 測点情報 group is written, and the empty parts
                    ' become empty elements.
                    If KanriSo_StA(i, j) & KanriSo_StB(i, j) & KanriSo_EnA(i, j) & KanriSo_EnB(i, j) <> "" Then
                        PrintLine(FN1, "        <測点情報>")
                        PrintLine(FN1, "            <起点側測点-n>" & KanriSo_StA(i, j) & "</起点側測点-n>")
                        PrintLine(FN1, "            <起点側測点-m>" & KanriSo_StB(i, j) & "</起点側測点-m>")
                        PrintLine(FN1, "            <終点側測点-n>" & KanriSo_EnA(i, j) & "</終点側測点-n>")
                        PrintLine(FN1, "            <終点側測点-m>" & KanriSo_EnB(i, j) & "</終点側測点-m>")
                        PrintLine(FN1, "        </測点情報>")
                    End If
                Next

                ' Distance markers follow the same rule: the group appears if any of the four
                ' KanriDi values in slot j is non-empty.
                For j As Short = 0 To UBound(KanriDi_StA, 2)
                    If KanriDi_StA(i, j) & KanriDi_StB(i, j) & KanriDi_EnA(i, j) & KanriDi_EnB(i, j) <> "" Then
                        PrintLine(FN1, "        <距離標情報>")
                        PrintLine(FN1, "            <起点側距離標-n>" & KanriDi_StA(i, j) & "</起点側距離標-n>")
                        PrintLine(FN1, "            <起点側距離標-m>" & KanriDi_StB(i, j) & "</起点側距離標-m>")
                        PrintLine(FN1, "            <終点側距離標-n>" & KanriDi_EnA(i, j) & "</終点側距離標-n>")
                        PrintLine(FN1, "            <終点側距離標-m>" & KanriDi_EnB(i, j) & "</終点側距離標-m>")
                        PrintLine(FN1, "        </距離標情報>")
                    End If

                Next
                PrintLine(FN1, "    </水系-路線情報>")
            Next
            PrintLine(FN1, "    <境界座標情報>")
            ' Degrees, minutes and seconds are joined with no separator, so "139", "45" and "30"
            ' become "1394530". Any zero padding must already be in the text boxes.
            PrintLine(FN1, "        <西側境界座標経度>" & txtW_Do1.Text & txtW_Min1.Text & txtW_Sec1.Text & "</西側境界座標経度>")
            PrintLine(FN1, "        <東側境界座標経度>" & txtE_Do1.Text & txtE_Min1.Text & txtE_Sec1.Text & "</東側境界座標経度>")
            PrintLine(FN1, "        <北側境界座標緯度>" & txtN_Do1.Text & txtN_Min1.Text & txtN_Sec1.Text & "</北側境界座標緯度>")
            PrintLine(FN1, "        <南側境界座標緯度>" & txtS_Do1.Text & txtS_Min1.Text & txtS_Sec1.Text & "</南側境界座標緯度>")
            PrintLine(FN1, "    </境界座標情報>")
            PrintLine(FN1, "</場所情報>")

            ' Per-facility 施設情報 elements are written only for these six DN_G values. There is one
            ' per item in cmbShisetsuNo1, with data from the Shisetsu and coordinate arrays at the
            ' same index. Every other value falls to the single-facility form in the Else branch.
            If DN_G = "土木設計31.3" Or DN_G = "土木設計R2.3" Or DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
                For i As Short = 0 To cmbShisetsuNo1.Items.Count - 1
                    PrintLine(FN1, "    <施設情報>")
                    Dim SisetuC As String
                    SisetuC = ""
                    ' ShisetsuCode holds a 1-based choice that is mapped to the facility code
                    ' string: 8 gives "0201", 21 gives "9999" and 22 gives "0". Any value outside
                    ' 1 to 22 leaves SisetuC empty and writes an empty 施設コード.
                    Select Case ShisetsuCode(i)
                        Case 1 : SisetuC = "0101"
                        Case 2 : SisetuC = "0102"
                        Case 3 : SisetuC = "0103"
                        Case 4 : SisetuC = "0104"
                        Case 5 : SisetuC = "0105"
                        Case 6 : SisetuC = "0106"
                        Case 7 : SisetuC = "0199"
                        Case 8 : SisetuC = "0201"
                        Case 9 : SisetuC = "0202"
                        Case 10 : SisetuC = "0203"
                        Case 11 : SisetuC = "0204"
                        Case 12 : SisetuC = "0205"
                        Case 13 : SisetuC = "0206"
                        Case 14 : SisetuC = "0207"
                        Case 15 : SisetuC = "0208"
                        Case 16 : SisetuC = "0299"
                        Case 17 : SisetuC = "0501"
                        Case 18 : SisetuC = "0599"
                        Case 19 : SisetuC = "0601"
                        Case 20 : SisetuC = "0699"
                        Case 21 : SisetuC = "9999"
                        Case 22 : SisetuC = "0"
                    End Select
                    PrintLine(FN1, "        <施設コード>" & SisetuC & "</施設コード>")
                    PrintLine(FN1, "        <施設名称>" & ShisetsuName(i) & "</施設名称>")
                    SisetuC = ""
                    ' SisetuC is reused for the geodetic system code. The values 1, 2 and 3 map to
                    ' "00", "01" and "02"; any other value writes an empty element.
                    Select Case ShisetsuSoku(i)
                        Case 1
                            SisetuC = "00"
                        Case 2
                            SisetuC = "01"
                        Case 3
                            SisetuC = "02"
                    End Select
                    PrintLine(FN1, "        <測地系>" & SisetuC & "</測地系>")
                    ' For R4.3 and the R5.3 variants, both coordinate forms are written for every
                    ' facility. For 31.3 and R2.3 only one is written, chosen by IDO(i).
                    If DN_G = "土木設計R4.3" Or DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
                        PrintLine(FN1, "        <緯度経度>")
                        PrintLine(FN1, "            <施設情報緯度>" & I_Do(i) & I_Min(i) & I_Sec(i) & "</施設情報緯度>")
                        PrintLine(FN1, "            <施設情報経度>" & K_Do(i) & K_Min(i) & K_Sec(i) & "</施設情報経度>")
                        PrintLine(FN1, "        </緯度経度>")
                        PrintLine(FN1, "        <平面直角座標>")
                        ' Format "00" pads the coordinate system number to two digits, so 9 is
                        ' written as "09" and 12 as "12".
                        PrintLine(FN1, "            <施設情報平面直角座標系番号>" & KeiNo(i).ToString("00") & "</施設情報平面直角座標系番号>")
                        PrintLine(FN1, "            <施設情報平面直角座標X座標>" & Z_X(i) & "</施設情報平面直角座標X座標>")
                        PrintLine(FN1, "            <施設情報平面直角座標Y座標>" & Z_Y(i) & "</施設情報平面直角座標Y座標>")
                        PrintLine(FN1, "        </平面直角座標>")
                    Else
                        ' IDO(i) equal to 0 selects latitude and longitude; any other value
                        ' selects the plane rectangular coordinates.
                        If IDO(i) = 0 Then
                            PrintLine(FN1, "        <緯度経度>")
                            PrintLine(FN1, "            <施設情報緯度>" & I_Do(i) & I_Min(i) & I_Sec(i) & "</施設情報緯度>")
                            PrintLine(FN1, "            <施設情報経度>" & K_Do(i) & K_Min(i) & K_Sec(i) & "</施設情報経度>")
                            PrintLine(FN1, "        </緯度経度>")
                        Else
                            PrintLine(FN1, "        <平面直角座標>")
                            PrintLine(FN1, "            <施設情報平面直角座標系番号>" & KeiNo(i).ToString("00") & "</施設情報平面直角座標系番号>")
                            PrintLine(FN1, "            <施設情報平面直角座標X座標>" & Z_X(i) & "</施設情報平面直角座標X座標>")
                            PrintLine(FN1, "            <施設情報平面直角座標Y座標>" & Z_Y(i) & "</施設情報平面直角座標Y座標>")
                            PrintLine(FN1, "        </平面直角座標>")
                        End If
                    End If

                    PrintLine(FN1, "    </施設情報>")
                Next
            Else
                ' DN_G values without per-facility data write one 施設情報 element holding only the
                ' name typed in txtShisetsu1.
                PrintLine(FN1, "<施設情報>")
                PrintLine(FN1, "    <施設名称>" & txtShisetsu1.Text & "</施設名称>")
                PrintLine(FN1, "</施設情報>")
            End If
            PrintLine(FN1, "<発注者情報>")
            PrintLine(FN1, "    <発注者機関コード>" & txtHKiC.Text & "</発注者機関コード>")
            PrintLine(FN1, "    <発注者機関事務所名>" & txtHKiN.Text & "</発注者機関事務所名>")
            ' 業務担当課 is written only for the R5.3 variants, after the orderer office name.
            If DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
                PrintLine(FN1, "    <業務担当課>" & txtTanto.Text & "</業務担当課>")
            End If
            PrintLine(FN1, "</発注者情報>")
            PrintLine(FN1, "<受注者情報>")
            ' The contractor name is escaped, but the contractor code next to it is written as
            ' typed.
            PrintLine(FN1, "    <受注者名>" & System.Security.SecurityElement.Escape(txtJuN.Text) & "</受注者名>")
            PrintLine(FN1, "    <受注者コード>" & txtJuC.Text & "</受注者コード>")
            PrintLine(FN1, "</受注者情報>")
            PrintLine(FN1, "<業務情報>")
            ' The main work type is the combo's zero-based index plus one, so the first entry
            ' writes 1. With nothing selected, SelectedIndex is -1 and 0 is written.
            PrintLine(FN1, "    <主な業務の内容>" & cmbGNai.SelectedIndex + 1 & "</主な業務の内容>")
            ' Each row of lstGCode, and of lstGKey below, adds one element from its first column,
            ' in list order.
            For i As Short = 0 To lstGCode.Items.Count - 1
                PrintLine(FN1, "    <業務分野コード>" & lstGCode.Items(i).SubItems(0).Text & "</業務分野コード>")
            Next
            For i As Short = 0 To lstGKey.Items.Count - 1
                PrintLine(FN1, "    <業務キーワード>" & lstGKey.Items(i).SubItems(0).Text & "</業務キーワード>")
            Next
            PrintLine(FN1, "    <業務概要>" & System.Security.SecurityElement.Escape(txtGaiyo.Text) & "</業務概要>")
            If DN_G = "土木設計R5.3" Or DN_G = "土木設計R5.3電" Or DN_G = "土木設計R5.3機" Then
                ' These use the same +1 mapping: SelectedIndex 0, which also triggers the ICON or
                ' BIMCIM folder tag above, is written as 1.
                PrintLine(FN1, "    <ICON対象>" & cmbICON_G.SelectedIndex + 1 & "</ICON対象>")
                PrintLine(FN1, "    <BIMCIM対象>" & cmbBIMCIM_G.SelectedIndex + 1 & "</BIMCIM対象>")
            End If
            PrintLine(FN1, "</業務情報>")

            ' The 予備 text is split on line feeds, and each non-empty line becomes its own escaped
            ' 予備 element.
            Dim BufA As String
            BufA = ""
            For i As Short = 1 To txtYobi1.Text.Length
                ' The character at position i is compared with code 10 (line feed). Only LF ends a
                ' line, so any other character, a carriage return included, is appended to the
                ' buffer. Consecutive line feeds find BufA empty and add no empty element.
                If Asc(Strings.Left(Mid(txtYobi1.Text, i), 1)) = 10 Then
                    If BufA <> "" Then
                        PrintLine(FN1, "<予備>" & System.Security.SecurityElement.Escape(BufA) & "</予備>")
                        BufA = ""
                    End If
                Else
                    BufA = BufA & Strings.Left(Mid(txtYobi1.Text, i), 1)
                End If
            Next
            ' Writes the text after the last line feed. For "a", LF, LF, "b" the loop writes "a"
            ' and this step writes "b".
            If BufA <> "" Then
                PrintLine(FN1, "<予備>" & System.Security.SecurityElement.Escape(BufA) & "</予備>")
                BufA = ""
            End If
            ' The software-maker tag is always written empty, as the last element before the root
            ' end tag.
            PrintLine(FN1, "<ソフトメーカ用TAG></ソフトメーカ用TAG>")
            PrintLine(FN1, "</gyomudata>")
            ' The file is closed here on success. The Catch block closes FN1 before deleting the
            ' folder.
            FileClose(FN1)
            ' The pattern matches every INDEX_*.XML in OutDir, not only the file just written.
            ' Files left from an earlier run in the same folder are passed to SjisSave as well.
            For Each X As String In Directory.GetFiles(OutDir, "INDEX_*.XML")
                SjisSave(X)
            Next
        Catch ex As Exception
            ' Any exception in the Try block reaches this handler: a missing DTD template, an
            ' unmatched DN_G, an array index out of range or a failure in SjisSave. The message
            ' shown is the same for all of them.
            MsgBox("DTDファイルが存在しないか壊れているため出力を続行できません。" & vbCr & vbCr & "ソフトウェアを再インストールしてください。", MsgBoxStyle.Critical, "電子納品データ出力エラー")
            FileClose(FN1)
            ' The recursive delete removes OutDir and everything in it, not just the files written
            ' here. Callers must not expect earlier contents of OutDir to survive a failure.
            System.IO.Directory.Delete(OutDir, True)
            Exit Sub
        End Try

    End Sub
#End Region
End Class
