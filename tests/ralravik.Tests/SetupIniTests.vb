Imports System.Linq

Public Class SetupIniTests
    Implements IDisposable

    ''' <summary>
    ''' Each test writes setup.ini into its own GUID-named temp folder.
    ''' </summary>
    Public Sub New()
        EnvPath = Path.Combine(Path.GetTempPath(), "ralravik_ini_" & Guid.NewGuid().ToString("N"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(EnvPath & "\setup.ini")
        Directory.Delete(EnvPath, True)
    End Sub

    ' 以前の setup.ini (最後の D_SaveOPT の行が無い)はそのまま読め、途中で切れたものは
    ' Cxl = True で知らせる(SetupLoad が既定値を書き直す)
    <Fact>
    Public Sub OldFileLoadsAndTruncatedFileSetsCxl()
        SetupIni_R()
        Dim fName As String = EnvPath & "\setup.ini"
        Dim lines As String() = File.ReadAllLines(fName)
        ' Dropping only the last line makes an older-style file. It loads with Cxl False and
        ' resets D_SaveOPT from True to False.
        File.WriteAllLines(fName, lines.Take(lines.Length - 1))
        Cxl = False : D_SaveOPT = True
        SetupIni_L()
        Assert.False(Cxl)
        Assert.False(D_SaveOPT)
        ' Keeping only the first 10 lines counts as a cut-off file, so Cxl becomes True.
        File.WriteAllLines(fName, lines.Take(10))
        SetupIni_L()
        Assert.True(Cxl)
    End Sub

End Class
