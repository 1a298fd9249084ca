''' <summary>
''' Lets the user choose how a document is saved and stores the choice in shared globals. Load
''' relabels or hides options depending on DN and Renkei. For an untitled document it preselects
''' from the stored default D_SaveType, otherwise from D_SaveType2. OK maps the radio buttons to
''' D_SaveType2 and D_SaveOPT pairs, and Button1 closes with D_SaveType2 set to 3.
''' </summary>
Public Class FrmSaveType

    ''' <summary>
    ''' rdbSave1 gives (1, False) and rdbSave2 gives (2, False); the remaining case, rdbSave3 or
    ''' nothing checked, gives (1, True).
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles OK.Click
        If rdbSave1.Checked = True Then
            D_SaveType2 = 1
            D_SaveOPT = False
        ElseIf rdbSave2.Checked = True Then
            D_SaveType2 = 2
            D_SaveOPT = False
        Else
            D_SaveType2 = 1
            D_SaveOPT = True
        End If
        ' Only when checked does the choice become the stored default D_SaveType. SetupIni_L also
        ' reads D_SaveOPT, so the choice just made is kept over it.
        If Check.Checked = True Then
            Dim SaveOPT As Boolean = D_SaveOPT
            SetupIni_L()
            D_SaveType = D_SaveType2
            D_SaveOPT = SaveOPT
            SetupIni_S()
            MsgBox("保存形式を変更は「初期設定」から行うことができます。")
        End If
        Me.Close()
    End Sub

    Private Sub FrmSaveType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Two assembly names keep the designer layout; any other name gets a smaller form with no
        ' background image and repositioned controls.
        Select Case Reflection.Assembly.GetExecutingAssembly.GetName.Name
            Case "はじめての工事写真作成5", "はじめての工事写真作成5 Lite"
            Case Else
                Me.Size = New Point(401, 198)
                Me.BackgroundImage = Nothing
                rdbSave1.Location = New Point(21, 34)
                rdbSave3.Location = New Point(21, 56)
                rdbSave2.Location = New Point(21, 78)
                Check.Location = New Point(21, 131)
                OK.Location = New Point(243, 126)
                Button1.Location = New Point(313, 126)
        End Select
        ' Outside that mode, or when Renkei is set, only two options remain and rdbSave2 moves
        ' into rdbSave3's slot. Clearing D_SaveOPT keeps the checks below from preselecting the
        ' hidden rdbSave3.
        If DN <> " 【工事写真モード】" Or Renkei = True Then
            rdbSave1.Text = "画像データの複製を出力して保存する"
            rdbSave2.Text = "画像データを含めて保存する"
            rdbSave3.Visible = False
            rdbSave2.Location = New Point(21, 56)
            D_SaveOPT = False
        Else
            rdbSave3.Visible = True
        End If
        ' Only an untitled document shows Check, since only then can the choice become the stored
        ' default.
        If PathName = "（無題）" Then
            Check.Visible = True
            If D_SaveType = 2 Then
                rdbSave2.Checked = True
            ElseIf D_SaveType = 1 And D_SaveOPT = True Then
                rdbSave3.Checked = True
            Else
                rdbSave1.Checked = True
            End If
        Else
            Check.Visible = False
            rdbSave1.Enabled = True
            ' A non-empty PathNameB forces rdbSave2 whatever D_SaveType2 holds; in that mode
            ' rdbSave1 is then disabled.
            If D_SaveType2 = 2 Or PathNameB <> "" Then
                rdbSave2.Checked = True
                If DN = " 【工事写真モード】" Then
                    rdbSave1.Enabled = False
                End If
            ElseIf D_SaveType2 = 1 And D_SaveOPT = True Then
                rdbSave3.Checked = True
                rdbSave1.Enabled = False
            Else
                rdbSave1.Checked = True
            End If
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' 3 is not one of the save types OK assigns, so it marks that the dialog closed through
        ' this button.
        D_SaveType2 = 3
        Me.Close()
    End Sub


    ''' <summary>
    ''' Only the two named builds open a help page; any other assembly name does nothing.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Select Case Reflection.Assembly.GetExecutingAssembly.GetName.Name
            Case "はじめての工事写真作成5"
                Process.Start("https://manual.example/hajimete_koji5/save.htm")
            Case "はじめての工事写真作成5 Lite"
                Process.Start("https://manual.example/hajimete_koji5_lite/save.htm")
        End Select
    End Sub
End Class
