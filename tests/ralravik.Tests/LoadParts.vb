Imports System.Reflection
Imports System.Windows.Forms

Public Module LoadParts

    ' FrmMain_Load が作る罫線・行ラベル・タイトル・枠と表示用の欄をここで作る。Load は Command() でテストホストの
    ' 引数（--port …）を開くファイル名として読み、「ファイル形式が異なる」で閉じるので、起動メニューまで進まない
    Public Sub BuildLoadParts(f As FrmMain)
        For Each fi In GetType(FrmMain).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            ' RichTextBox fields that are still Nothing get a new box on MainTab1.
            If fi.FieldType Is GetType(RichTextBox) AndAlso fi.GetValue(f) Is Nothing Then fi.SetValue(f, New RichTextBox) : f.MainTab1.Controls.Add(fi.GetValue(f))
            Dim a = TryCast(fi.GetValue(f), Control())
            ' If(a, {}) makes non-array fields loop zero times; each element becomes a new
            ' instance of the array's runtime element type.
            For i = 0 To If(a, {}).Length - 1
                a(i) = Activator.CreateInstance(a.GetType().GetElementType()) : f.MainTab1.Controls.Add(a(i))
            Next
        Next
    End Sub

End Module
