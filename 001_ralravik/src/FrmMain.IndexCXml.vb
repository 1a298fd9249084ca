' Writes a construction-completion index XML into an output folder, using the form's controls and
' form-level arrays, and picks the layout from the label held in DN_G. INDEX_C builds the document
' top to bottom in one pass. First a label branch copies the matching DTD next to the output and
' opens INDEX_C.XML, INDEX_EC.XML or INDEX_MC.XML. Shared code then appends the basic, project,
' location, facility, orderer, contractor and spare sections, and label tests add or drop single
' tags. The waterway and facility sections read parallel arrays by combo-box position, so those
' arrays must be filled for every listed item. After the file is closed, each INDEX_*.XML in the
' folder is passed to SjisSave.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ' 2010/05/18
    ' 出力関連スクリプト見直し
    Private Sub INDEX_C(ByRef MediaC As Short, ByRef MediaM As Short, ByRef OutDir As String)
        ' MediaC and MediaM are printed as given into the media-number and media-total tags.
        ' OutDir must already exist, because every branch copies the DTD into it before anything
        ' else. None of the three ByRef arguments is assigned here. i is a Short, so the list
        ' views and the spare text it walks must stay within 32767 entries or characters.
        Dim i As Short
        ' SR selects the row of the waterway and facility arrays, matching an item's position in
        ' cmbSuiNo or cmbShisetsuNo. R walks the second dimension of the two-dimensional Kanri
        ' arrays.
        Dim SR As Short
        Dim R As Short

        ' strDummy gathers one line of the spare text at a time. strShisetsu holds the code chosen
        ' by each facility Select Case and is reset before each choice, so a value with no
        ' matching Case prints an empty element.
        Dim fileNo As Short
        Dim strDummy As String
        Dim strShisetsu As String

        ' FreeFile returns the next unused file number, which stays unopened until one of the
        ' label branches below calls FileOpen. DN_G must therefore equal one of the labels tested
        ' there for the later PrintLine calls to have an open file.
        fileNo = FreeFile()

        ' Each label branch does the same steps in a fixed order. It copies the bundled .DT_ file
        ' from the program folder to a .DTD in OutDir, overwriting any old copy. It then opens the
        ' index file for output, which replaces an existing one, and prints the header through the
        ' applied-standard tag. The DOCTYPE name and DTD_version must match the copied file, as
        ' INDE_C09.DTD with version 09 does here.
        If DN_G = "工事完成R5.3" Then
            ' If the .DT_ source is missing, File.Copy throws here before the index file is
            ' opened, so an existing index in OutDir is left as it was.
            File.Copy(Application.StartupPath & "\" & "INDE_C09.DT_", OutDir & "\" & "INDE_C09.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_C.XML", OpenMode.Output)
            ' Chr(34) supplies the double quotes around the attribute values, giving version="1.0"
            ' and encoding="shift_jis" in the declaration.
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "INDE_C09.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "09" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>土木202303-01</適用要領基準>")
        ElseIf DN_G = "工事完成R4.3" Then
            ' The label branches differ only in which DTD file and version they name and in the
            ' applied-standard text; this one pairs INDE_C08 with version 08.
            File.Copy(Application.StartupPath & "\" & "INDE_C08.DT_", OutDir & "\" & "INDE_C08.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_C.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "INDE_C08.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "08" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>土木202203-01</適用要領基準>")
        ElseIf DN_G = "工事完成R2.3" Then    'R2.3'  2020.03.01
            ' Only this label also creates the DRAWINGF and REGISTER subfolders. CreateDirectory
            ' does nothing when they already exist, and the matching folder-name tags are printed
            ' further down under the same label test.
            File.Copy(Application.StartupPath & "\" & "INDE_C07.DT_", OutDir & "\" & "INDE_C07.DTD", True)
            System.IO.Directory.CreateDirectory(OutDir & "\" & "DRAWINGF")
            System.IO.Directory.CreateDirectory(OutDir & "\" & "REGISTER")

            FileOpen(fileNo, OutDir & "\" & "INDEX_C.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "INDE_C07.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "07" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>土木202003-01</適用要領基準>")
        ElseIf DN_G = "工事完成31.3" Then    '31.3   2019.03.01
            File.Copy(Application.StartupPath & "\" & "INDE_C06.DT_", OutDir & "\" & "INDE_C06.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_C.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "INDE_C06.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "06" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>土木201903-01</適用要領基準>")
        ElseIf DN_G = "工事完成28.3" Then    '28.3   2016.03.01
            ' This label and the 22.9 label below both copy INDE_C05 and declare version 05; only
            ' their applied-standard text differs.
            File.Copy(Application.StartupPath & "\" & "INDE_C05.DT_", OutDir & "\" & "INDE_C05.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_C.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "INDE_C05.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "05" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>土木201603-01</適用要領基準>")
        ElseIf DN_G = "工事完成22.9" Then    '22.9   2010.09.01
            File.Copy(Application.StartupPath & "\" & "INDE_C05.DT_", OutDir & "\" & "INDE_C05.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_C.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "INDE_C05.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "05" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>土木201009-01</適用要領基準>")
        ElseIf DN_G = "工事完成20.5" Then    '20.5   2008.05.01
            File.Copy(Application.StartupPath & "\" & "INDE_C04.DT_", OutDir & "\" & "INDE_C04.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_C.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "INDE_C04.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "04" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>土木200805-01</適用要領基準>")
        ElseIf DN_G = "工事完成R5.3電" Then    '電気通信R5.3'
            ' Labels ending in 電 write INDEX_EC.XML against the IND_EC DTD files instead of
            ' INDEX_C.XML, while the rest of the document is built by the same shared code.
            File.Copy(Application.StartupPath & "\" & "IND_EC07.DT_", OutDir & "\" & "IND_EC07.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_EC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_EC07.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "07" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>電通202303-01</適用要領基準>")
        ElseIf DN_G = "工事完成R4.3電" Then    '電気通信R4.3'
            File.Copy(Application.StartupPath & "\" & "IND_EC06.DT_", OutDir & "\" & "IND_EC06.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_EC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_EC06.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "06" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>電通202203-01</適用要領基準>")
        ElseIf DN_G = "工事完成31.3電" Then    '電気通信31.3'
            ' 31.3電, 28.3電 and 22.9電 all reuse IND_EC05 with version 05, so only the
            ' applied-standard text tells their output apart.
            File.Copy(Application.StartupPath & "\" & "IND_EC05.DT_", OutDir & "\" & "IND_EC05.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_EC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_EC05.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "05" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>電通201903-01</適用要領基準>")
        ElseIf DN_G = "工事完成28.3電" Then    '電気通信28.3'
            File.Copy(Application.StartupPath & "\" & "IND_EC05.DT_", OutDir & "\" & "IND_EC05.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_EC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_EC05.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "05" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>電通201603-01</適用要領基準>")
        ElseIf DN_G = "工事完成22.9電" Then    '電気通信22.9'
            File.Copy(Application.StartupPath & "\" & "IND_EC05.DT_", OutDir & "\" & "IND_EC05.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_EC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_EC05.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "05" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>電通201009-01</適用要領基準>")
        ElseIf DN_G = "工事完成16.6電" Then    '電気通信
            File.Copy(Application.StartupPath & "\" & "IND_EC03.DT_", OutDir & "\" & "IND_EC03.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_EC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_EC03.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "03" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>電通200406-01</適用要領基準>")
        ElseIf DN_G = "工事完成18.3機" Then    '機械
            ' Labels ending in 機 write INDEX_MC.XML. 24.12機, 28.3機 and 31.3機 share IND_MC03 with
            ' version 03, 18.3機 uses IND_MC02, and the R4.3 and R5.3 labels use IND_MC04 and
            ' IND_MC05.
            File.Copy(Application.StartupPath & "\" & "IND_MC02.DT_", OutDir & "\" & "IND_MC02.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_MC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_MC02.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "02" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>機械200603-01</適用要領基準>")
        ElseIf DN_G = "工事完成24.12機" Then    '機械
            File.Copy(Application.StartupPath & "\" & "IND_MC03.DT_", OutDir & "\" & "IND_MC03.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_MC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_MC03.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "03" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>機械201212-01</適用要領基準>")
        ElseIf DN_G = "工事完成28.3機" Then    '機械  2016.03.01
            File.Copy(Application.StartupPath & "\" & "IND_MC03.DT_", OutDir & "\" & "IND_MC03.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_MC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_MC03.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "03" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>機械201603-01</適用要領基準>")
        ElseIf DN_G = "工事完成31.3機" Then    '機械  2019.03.01
            File.Copy(Application.StartupPath & "\" & "IND_MC03.DT_", OutDir & "\" & "IND_MC03.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_MC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_MC03.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "03" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>機械201903-01</適用要領基準>")
        ElseIf DN_G = "工事完成R4.3機" Then    '機械  2022.03.01
            File.Copy(Application.StartupPath & "\" & "IND_MC04.DT_", OutDir & "\" & "IND_MC04.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_MC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_MC04.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "04" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>機械202203-01</適用要領基準>")
        ElseIf DN_G = "工事完成R5.3機" Then    '機械  2023.03.01
            File.Copy(Application.StartupPath & "\" & "IND_MC05.DT_", OutDir & "\" & "IND_MC05.DTD", True)

            FileOpen(fileNo, OutDir & "\" & "INDEX_MC.XML", OpenMode.Output)
            PrintLine(fileNo, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "shift_jis" & Chr(34) & " ?>")
            PrintLine(fileNo, "<!DOCTYPE constdata SYSTEM " & Chr(34) & "IND_MC05.DTD" & Chr(34) & ">")
            PrintLine(fileNo, "<constdata DTD_version=" & Chr(34) & "05" & Chr(34) & ">")
            PrintLine(fileNo, "<基礎情報>")
            PrintLine(fileNo, "    <メディア番号>" & MediaC & "</メディア番号>")
            PrintLine(fileNo, "    <メディア総枚数>" & MediaM & "</メディア総枚数>")
            PrintLine(fileNo, "    <適用要領基準>機械202303-01</適用要領基準>")
        End If
        ' From here on every label shares one stream. The photo folder tag is written for all of
        ' them, and the remaining differences are made by repeated DN_G tests rather than inside
        ' the branches above.
        PrintLine(fileNo, "    <写真フォルダ名>PHOTO</写真フォルダ名>")
        ' The drawing and register folder tags are printed only for the label whose branch created
        ' those folders above.
        If DN_G = "工事完成R2.3" Then    'R2.3'  2020.03.01
            PrintLine(fileNo, "    <工事完成図フォルダ名>DRAWINGF</工事完成図フォルダ名>")
            PrintLine(fileNo, "    <台帳フォルダ名>REGISTER</台帳フォルダ名>")
        End If

        ' ICON BIMCIM
        If DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then
            ' For the three R5.3 labels, the ICON and BIMCIM folder tags appear only when the
            ' first entry of each combo is selected. The same SelectedIndex values are printed
            ' again as target flags in the project block.
            If cmbICON.SelectedIndex = 0 Then
                PrintLine(fileNo, "    <ICONフォルダ名>ICON</ICONフォルダ名>")
            End If
            If cmbBIMCIM.SelectedIndex = 0 Then
                PrintLine(fileNo, "    <BIMCIMフォルダ名>BIMCIM</BIMCIMフォルダ名>")
            End If
        End If

        PrintLine(fileNo, "</基礎情報>")
        PrintLine(fileNo, "<工事件名等>")
        ' SecurityElement.Escape replaces &, <, >, double quote and apostrophe with entity
        ' references, so a name such as A&B is written as A&amp;B. Values not passed through it,
        ' such as codes and list-view text, are written exactly as held.
        PrintLine(fileNo, "    <発注年度>" & System.Security.SecurityElement.Escape(txtHaNo.Text) & "</発注年度>")
        PrintLine(fileNo, "    <工事番号>" & System.Security.SecurityElement.Escape(txtKoujiNo.Text) & "</工事番号>")
        PrintLine(fileNo, "    <工事名称>" & System.Security.SecurityElement.Escape(txtKoujiName.Text) & "</工事名称>")
        ' 18.3機 takes its construction amount from txtKouTNo, the same box that other labels print
        ' below as the registration number, a tag 18.3機 skips. The later 機 labels take the amount
        ' from txt_SekouYEN instead.
        If DN_G = "工事完成18.3機" Then    '機械
            PrintLine(fileNo, "    <施工金額>" & txtKouTNo.Text & "</施工金額>")
        End If
        If DN_G = "工事完成24.12機" Or DN_G = "工事完成28.3機" Or DN_G = "工事完成31.3機" _
            Or DN_G = "工事完成R4.3機" Or DN_G = "工事完成R5.3機" Then    '機械
            PrintLine(fileNo, "    <施工金額>" & txt_SekouYEN.Text & "</施工金額>")
        End If
        ' Checking the exclusion list against each branch label, only 20.5, 16.6電 and 18.3機 still
        ' receive the system version tag.
        If DN_G <> "工事完成22.9" And DN_G <> "工事完成22.9電" And DN_G <> "工事完成24.12機" _
            And DN_G <> "工事完成28.3" And DN_G <> "工事完成28.3機" And DN_G <> "工事完成28.3電" _
            And DN_G <> "工事完成31.3" And DN_G <> "工事完成R2.3" And DN_G <> "工事完成31.3機" _
            And DN_G <> "工事完成31.3電" And DN_G <> "工事完成R4.3" And DN_G <> "工事完成R4.3機" _
            And DN_G <> "工事完成R4.3電" And DN_G <> "工事完成R5.3" And DN_G <> "工事完成R5.3機" _
            And DN_G <> "工事完成R5.3電" Then
            PrintLine(fileNo, "    <工事実績システムバージョン番号>" & cmbVerNo.Text & "</工事実績システムバージョン番号>")
        End If
        ' Every branch label except 16.6電 and 18.3機 receives the registration number.
        If DN_G <> "工事完成16.6電" And DN_G <> "工事完成18.3機" Then
            PrintLine(fileNo, "    <工事実績システム登録番号>" & txtKouTNo.Text & "</工事実績システム登録番号>")
        End If
        ' Mid is 1-based, so Mid(text, 4) keeps everything from the fourth character on: a combo
        ' text of "01 abc" is written as "abc". The work-type combo on the next line is trimmed
        ' the same way.
        PrintLine(fileNo, "    <工事分野>" & Mid(cmbBunya.Text, 4) & "</工事分野>")
        PrintLine(fileNo, "    <工事業種>" & Mid(cmbGyosyu.Text, 4) & "</工事業種>")
        ' One 工種-工法型式 pair is written per list-view row, with the first column as the work type
        ' and the second as the method. An empty list writes none, and each row needs at least two
        ' subitems or SubItems(1) throws.
        For i = 0 To lstKousyu.Items.Count - 1
            PrintLine(fileNo, "    <工種-工法型式>")
            PrintLine(fileNo, "        <工種>" & lstKousyu.Items.Item(i).SubItems(0).Text & "</工種>")
            PrintLine(fileNo, "        <工法型式>" & lstKousyu.Items.Item(i).SubItems(1).Text & "</工法型式>")
            PrintLine(fileNo, "    </工種-工法型式>")
        Next
        ' Address rows follow the same pattern: column one is the address code and column two the
        ' address text.
        For i = 0 To lstAdr.Items.Count - 1
            PrintLine(fileNo, "    <住所情報>")
            PrintLine(fileNo, "        <住所コード>" & lstAdr.Items.Item(i).SubItems(0).Text & "</住所コード>")
            PrintLine(fileNo, "        <住所>" & lstAdr.Items.Item(i).SubItems(1).Text & "</住所>")
            PrintLine(fileNo, "    </住所情報>")
        Next
        ' Mid(…, 2) drops the first character of each picker's displayed text, so the written
        ' dates depend on the pickers' display format. A display of "a123" would be written as
        ' "123".
        PrintLine(fileNo, "    <工期開始日>" & Mid(dtpStDate.Text, 2) & "</工期開始日>")
        PrintLine(fileNo, "    <工期終了日>" & Mid(dtpEdDate.Text, 2) & "</工期終了日>")
        PrintLine(fileNo, "    <工事内容>" & System.Security.SecurityElement.Escape(txtKounai.Text) & "</工事内容>")
        If DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then
            ' The target flags are SelectedIndex plus one: the first entry writes 1 and the second
            ' writes 2. No selection (index -1) writes 0, and in that case the folder tags above
            ' were also left out.
            PrintLine(fileNo, "    <ICON対象>" & cmbICON.SelectedIndex + 1 & "</ICON対象>")
            PrintLine(fileNo, "    <BIMCIM対象>" & cmbBIMCIM.SelectedIndex + 1 & "</BIMCIM対象>")
        End If
        PrintLine(fileNo, "</工事件名等>")
        PrintLine(fileNo, "<場所情報>")
        ' cmbSoku.Text is written unchanged, unlike the facility geodetic value further down,
        ' which is mapped from a number to a two-digit code.
        PrintLine(fileNo, "    <測地系>" & cmbSoku.Text & "</測地系>")

        ' One 水系-路線情報 block is written per cmbSuiNo entry, and SR indexes the Kanri arrays by that
        ' position. Each array therefore needs at least as many rows as the combo has items.
        ' Inside a block, empty entries are skipped rather than written as empty tags.
        For SR = 0 To cmbSuiNo.Items.Count - 1
            PrintLine(fileNo, "    <水系-路線情報>")
            PrintLine(fileNo, "        <対象水系路線名>" & KanriRosen(SR) & "</対象水系路線名>")
            PrintLine(fileNo, "        <現道-旧道区分>" & KanriKendo(SR) & "</現道-旧道区分>")
            ' UBound(…, 2) gives the last column index, so every column of the row is visited and
            ' blank river codes are left out.
            For R = 0 To UBound(KanriKasen, 2)
                If KanriKasen(SR, R) <> "" Then
                    PrintLine(fileNo, "        <対象河川コード>" & KanriKasen(SR, R) & "</対象河川コード>")
                End If
            Next
            For R = 0 To UBound(KanriWayC, 2)
                If KanriWayC(SR, R) <> "" Then
                    ' Strings.Left keeps only the first two characters, so a stored "01 xyz" is
                    ' written as "01"; values shorter than two characters are written whole.
                    PrintLine(fileNo, "        <左右岸上下線コード>" & Strings.Left(KanriWayC(SR, R), 2) & "</左右岸上下線コード>")
                End If
            Next
            For R = 0 To UBound(KanriSo_StA, 2)
                ' Joining the four parts and comparing the result to "" makes the block appear
                ' when any one part is filled. The blank parts are then written as empty elements
                ' inside it. The distance-marker loop below uses the same test.
                If KanriSo_StA(SR, R) & KanriSo_StB(SR, R) & KanriSo_EnA(SR, R) & KanriSo_EnB(SR, R) <> "" Then
                    PrintLine(fileNo, "        <測点情報>")
                    PrintLine(fileNo, "            <起点側測点-n>" & KanriSo_StA(SR, R) & "</起点側測点-n>")
                    PrintLine(fileNo, "            <起点側測点-m>" & KanriSo_StB(SR, R) & "</起点側測点-m>")
                    PrintLine(fileNo, "            <終点側測点-n>" & KanriSo_EnA(SR, R) & "</終点側測点-n>")
                    PrintLine(fileNo, "            <終点側測点-m>" & KanriSo_EnB(SR, R) & "</終点側測点-m>")
                    PrintLine(fileNo, "        </測点情報>")
                End If
            Next
            For R = 0 To UBound(KanriDi_StA, 2)
                If KanriDi_StA(SR, R) & KanriDi_StB(SR, R) & KanriDi_EnA(SR, R) & KanriDi_EnB(SR, R) <> "" Then
                    PrintLine(fileNo, "        <距離標情報>")
                    PrintLine(fileNo, "            <起点側距離標-n>" & KanriDi_StA(SR, R) & "</起点側距離標-n>")
                    PrintLine(fileNo, "            <起点側距離標-m>" & KanriDi_StB(SR, R) & "</起点側距離標-m>")
                    PrintLine(fileNo, "            <終点側距離標-n>" & KanriDi_EnA(SR, R) & "</終点側距離標-n>")
                    PrintLine(fileNo, "            <終点側距離標-m>" & KanriDi_EnB(SR, R) & "</終点側距離標-m>")
                    PrintLine(fileNo, "        </距離標情報>")
                End If
            Next
            PrintLine(fileNo, "    </水系-路線情報>")
        Next
        ' 2010/05/18
        ' 出力関連スクリプト見直し
        PrintLine(fileNo, "    <境界座標情報>")
        ' Degrees, minutes and seconds are joined with no separator, so boxes holding 139, 45 and
        ' 30 produce 1394530. Any zero padding must already be in the boxes.
        PrintLine(fileNo, "        <西側境界座標経度>" & txtW_do.Text & txtW_Min.Text & txtW_Sec.Text & "</西側境界座標経度>")
        PrintLine(fileNo, "        <東側境界座標経度>" & txtE_Do.Text & txtE_Min.Text & txtE_Sec.Text & "</東側境界座標経度>")
        PrintLine(fileNo, "        <北側境界座標緯度>" & txtN_Do.Text & txtN_Min.Text & txtN_Sec.Text & "</北側境界座標緯度>")
        PrintLine(fileNo, "        <南側境界座標緯度>" & txtS_Do.Text & txtS_Min.Text & txtS_Sec.Text & "</南側境界座標緯度>")
        PrintLine(fileNo, "    </境界座標情報>")
        PrintLine(fileNo, "</場所情報>")

        '31.3以降
        If DN_G = "工事完成31.3" Or DN_G = "工事完成R2.3" Or DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" Or DN_G = "工事完成R4.3機" _
            Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then
            ' This per-facility layout is used for 31.3, R2.3 and the R4.3 and R5.3 labels. 31.3電
            ' and 31.3機 are not in that test and fall through to the ElseIf below. Each
            ' cmbShisetsuNo entry becomes one 施設情報 block that reads the Shisetsu, coordinate and
            ' IDO arrays at the same position.
            For SR = 0 To cmbShisetsuNo.Items.Count - 1
                PrintLine(fileNo, "    <施設情報>")
                strShisetsu = ""
                ' ShisetsuCode is mapped to a four-digit code. 1 to 6 give 0101 to 0106, and 7
                ' gives 0199. 8 to 15 give 0201 to 0208, and 16 gives 0299. 17 to 20 give 0501,
                ' 0599, 0601 and 0699, and 21 gives 9999. Any other value, including 0, leaves the
                ' code empty.
                Select Case ShisetsuCode(SR)
                    Case 1
                        strShisetsu = "0101"
                    Case 2
                        strShisetsu = "0102"
                    Case 3
                        strShisetsu = "0103"
                    Case 4
                        strShisetsu = "0104"
                    Case 5
                        strShisetsu = "0105"
                    Case 6
                        strShisetsu = "0106"
                    Case 7
                        strShisetsu = "0199"
                    Case 8
                        strShisetsu = "0201"
                    Case 9
                        strShisetsu = "0202"
                    Case 10
                        strShisetsu = "0203"
                    Case 11
                        strShisetsu = "0204"
                    Case 12
                        strShisetsu = "0205"
                    Case 13
                        strShisetsu = "0206"
                    Case 14
                        strShisetsu = "0207"
                    Case 15
                        strShisetsu = "0208"
                    Case 16
                        strShisetsu = "0299"
                    Case 17
                        strShisetsu = "0501"
                    Case 18
                        strShisetsu = "0599"
                    Case 19
                        strShisetsu = "0601"
                    Case 20
                        strShisetsu = "0699"
                    Case 21
                        strShisetsu = "9999"
                End Select

                PrintLine(fileNo, "        <施設コード>" & strShisetsu & "</施設コード>")
                PrintLine(fileNo, "        <施設名称>" & ShisetsuName(SR) & "</施設名称>")
                strShisetsu = ""
                ' The geodetic value is mapped the same way: 1, 2 and 3 become 00, 01 and 02, and
                ' anything else writes an empty element.
                Select Case ShisetsuSoku(SR)
                    Case 1
                        strShisetsu = "00"
                    Case 2
                        strShisetsu = "01"
                    Case 3
                        strShisetsu = "02"
                End Select
                PrintLine(fileNo, "        <測地系>" & strShisetsu & "</測地系>")
                ' For the R4.3 and R5.3 labels, both coordinate forms are written. For 31.3 and
                ' R2.3, IDO(SR) picks one: 0 writes latitude and longitude, and any other value
                ' writes plane coordinates.
                If DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" Or DN_G = "工事完成R4.3機" _
                    Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then    '工事完成R4.3 2022.03.01
                    PrintLine(fileNo, "        <緯度経度>")
                    ' Latitude and longitude are built like the boundary coordinates, by joining
                    ' degree, minute and second with no separator.
                    PrintLine(fileNo, "            <施設情報緯度>" & I_Do(SR) & I_Min(SR) & I_Sec(SR) & "</施設情報緯度>")
                    PrintLine(fileNo, "            <施設情報経度>" & K_Do(SR) & K_Min(SR) & K_Sec(SR) & "</施設情報経度>")
                    PrintLine(fileNo, "        </緯度経度>")
                    PrintLine(fileNo, "        <平面直角座標>")
                    ' ToString("00") pads the zone number to two digits, so 9 is written as 09
                    ' while 12 stays 12.
                    PrintLine(fileNo, "            <施設情報平面直角座標系番号>" & KeiNo(SR).ToString("00") & "</施設情報平面直角座標系番号>")
                    PrintLine(fileNo, "            <施設情報平面直角座標X座標>" & Z_X(SR) & "</施設情報平面直角座標X座標>")
                    PrintLine(fileNo, "            <施設情報平面直角座標Y座標>" & Z_Y(SR) & "</施設情報平面直角座標Y座標>")
                    PrintLine(fileNo, "        </平面直角座標>")
                Else
                    If IDO(SR) = 0 Then
                        PrintLine(fileNo, "        <緯度経度>")
                        PrintLine(fileNo, "            <施設情報緯度>" & I_Do(SR) & I_Min(SR) & I_Sec(SR) & "</施設情報緯度>")
                        PrintLine(fileNo, "            <施設情報経度>" & K_Do(SR) & K_Min(SR) & K_Sec(SR) & "</施設情報経度>")
                        PrintLine(fileNo, "        </緯度経度>")
                    Else
                        PrintLine(fileNo, "        <平面直角座標>")
                        PrintLine(fileNo, "            <施設情報平面直角座標系番号>" & KeiNo(SR).ToString("00") & "</施設情報平面直角座標系番号>")
                        PrintLine(fileNo, "            <施設情報平面直角座標X座標>" & Z_X(SR) & "</施設情報平面直角座標X座標>")
                        PrintLine(fileNo, "            <施設情報平面直角座標Y座標>" & Z_Y(SR) & "</施設情報平面直角座標Y座標>")
                        PrintLine(fileNo, "        </平面直角座標>")
                    End If
                End If

                PrintLine(fileNo, "    </施設情報>")
            Next

        ElseIf DN_G <> "工事完成24.12機" And DN_G <> "工事完成28.3機" And DN_G <> "工事完成31.3機" Then
            ' The older labels, other than 24.12機, 28.3機 and 31.3機, get a single top-level
            ' facility block, and 31.3電 lands here too. Those three 機 labels write no facility
            ' section at all.
            PrintLine(fileNo, "<施設情報>")
            If DN_G = "工事完成18.3機" Then    '機械
                ' 18.3機 writes only the first character of cbDF's text as the ledger folder. Every
                ' other label in this branch writes the escaped facility name from txtShisetsu.
                PrintLine(fileNo, "    <台帳フォルダ>" & Strings.Left(cbDF.Text, 1) & "</台帳フォルダ>")
            Else
                PrintLine(fileNo, "    <施設名称>" & System.Security.SecurityElement.Escape(txtShisetsu.Text) & "</施設名称>")
            End If
            PrintLine(fileNo, "</施設情報>")
        End If

        PrintLine(fileNo, "<発注者情報>")
        PrintLine(fileNo, "    <発注者-大分類>" & txtHDai.Text & "</発注者-大分類>")
        PrintLine(fileNo, "    <発注者-中分類>" & txtHChu.Text & "</発注者-中分類>")
        PrintLine(fileNo, "    <発注者-小分類>" & txtHSho.Text & "</発注者-小分類>")
        PrintLine(fileNo, "    <発注者コード>" & txtHNo.Text & "</発注者コード>")
        ' The responsible-section tag is limited to the R4.3 and R5.3 labels.
        If DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3電" Or DN_G = "工事完成R4.3機" _
            Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3電" Or DN_G = "工事完成R5.3機" Then    '工事完成R4.3 2022.03.01
            PrintLine(fileNo, "    <工事担当課>" & txtHtan.Text & "</工事担当課>")
        End If
        PrintLine(fileNo, "</発注者情報>")
        ' 2010/09/14 工Data タグ名スペル変更
        If DN_G = "工事完成22.9" Or DN_G = "工事完成22.9電" Or DN_G = "工事完成24.12機" Or DN_G = "工事完成28.3" Or DN_G = "工事完成28.3機" _
        Or DN_G = "工事完成28.3電" Or DN_G = "工事完成R2.3" _
        Or DN_G = "工事完成31.3" Or DN_G = "工事完成31.3機" Or DN_G = "工事完成31.3電" _
        Or DN_G = "工事完成R4.3" Or DN_G = "工事完成R4.3機" Or DN_G = "工事完成R4.3電" _
        Or DN_G = "工事完成R5.3" Or DN_G = "工事完成R5.3機" Or DN_G = "工事完成R5.3電" Then
            ' The contractor block uses 受注者 tag names for every branch label except 20.5, 16.6電
            ' and 18.3機, which keep the 請負者 names. Both forms read the same two text boxes.
            PrintLine(fileNo, "<受注者情報>")
            PrintLine(fileNo, "    <受注者名>" & System.Security.SecurityElement.Escape(txtUkeName.Text) & "</受注者名>")
            PrintLine(fileNo, "    <受注者コード>" & txtUkeC.Text & "</受注者コード>")
            PrintLine(fileNo, "</受注者情報>")
        Else
            PrintLine(fileNo, "<請負者情報>")
            PrintLine(fileNo, "    <請負者名>" & System.Security.SecurityElement.Escape(txtUkeName.Text) & "</請負者名>")
            PrintLine(fileNo, "    <請負者コード>" & txtUkeC.Text & "</請負者コード>")
            PrintLine(fileNo, "</請負者情報>")
        End If
        ' 2010/05/18
        ' 出力関連スクリプト見直し
        strDummy = ""
        ' The spare text is split on line feeds (character code 10), and each run of other
        ' characters becomes one 予備 element. A leading line feed or two in a row therefore produce
        ' no empty element. Strings.Left(Mid(text, i), 1) is simply the i-th character.
        For i = 1 To txtYobi.Text.Length
            If Asc(Strings.Left(Mid(txtYobi.Text, i), 1)) = 10 Then
                If strDummy <> "" Then
                    PrintLine(fileNo, "<予備>" & System.Security.SecurityElement.Escape(strDummy) & "</予備>")
                    strDummy = ""
                End If
            Else
                strDummy = strDummy & Strings.Left(Mid(txtYobi.Text, i), 1)
            End If
        Next
        ' Text after the last line feed, or the whole text when it has none, is flushed here.
        ' "ab", line feed, "cd" yields two elements: ab and cd.
        If strDummy <> "" Then
            PrintLine(fileNo, "<予備>" & System.Security.SecurityElement.Escape(strDummy) & "</予備>")
            strDummy = ""
        End If
        ' The software-maker tag is always written empty just before the root element is closed.
        PrintLine(fileNo, "<ソフトメーカ用TAG></ソフトメーカ用TAG>")
        PrintLine(fileNo, "</constdata>")
        ' Closing first puts the complete index on disk before its path is handed to SjisSave.
        FileClose(fileNo)
        ' The pattern matches every INDEX_*.XML in OutDir. An INDEX_C, INDEX_EC or INDEX_MC file
        ' left there from an earlier run under another label is therefore passed to SjisSave along
        ' with the one just written.
        For Each X As String In Directory.GetFiles(OutDir, "INDEX_*.XML")
            SjisSave(X)
        Next

    End Sub

End Class
