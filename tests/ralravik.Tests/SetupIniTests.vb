Imports System.Drawing
Imports System.Linq

Public Class SetupIniTests
    Implements IDisposable

    Public Sub New()
        EnvPath = Path.Combine(Path.GetTempPath(), "ralravik_ini_" & Guid.NewGuid().ToString("N"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(EnvPath & "\setup.ini")
        Directory.Delete(EnvPath, True)
    End Sub

    ' 保存した設定(Point・フォント名・Boolean・複数行文言・配列)が読み込みで元に戻る
    <Fact>
    Public Sub SaveThenLoadRestoresSettings()
        SetupIni_R()
        W_Locate = New Point(120, 45) : D_TitleF = "ＭＳ 明朝" : D_FileName = False
        D_Text1 = "一行目" & vbCrLf & "二行目" : DenText(8) = -1 : D_SaveType = 2
        SetupIni_S()
        W_Locate = New Point(0, 0) : D_TitleF = "" : D_FileName = True
        D_Text1 = "" : DenText(8) = 12 : D_SaveType = 0
        Cxl = False
        SetupIni_L()
        Assert.False(Cxl)
        Assert.Equal(New Point(120, 45), W_Locate)
        Assert.Equal("ＭＳ 明朝", D_TitleF)
        Assert.False(D_FileName)
        Assert.Equal("一行目" & vbCrLf & "二行目", D_Text1)
        Assert.Equal(-1S, DenText(8))
        Assert.Equal(2S, D_SaveType)
        Assert.Equal("工事写真報告書", D_Title)
    End Sub

    ' 途中で切れた setup.ini は Cxl = True で知らせる(SetupLoad が既定値を書き直す)
    <Fact>
    Public Sub TruncatedFileSetsCxl()
        SetupIni_R()
        Dim fName As String = EnvPath & "\setup.ini"
        File.WriteAllLines(fName, File.ReadAllLines(fName).Take(10))
        Cxl = False
        SetupIni_L()
        Assert.True(Cxl)
    End Sub

End Class
