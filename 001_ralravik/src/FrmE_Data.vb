' Lets the user choose an output folder for electronic delivery data and a capacity setting, then
' prepares that folder with PHOTO, PHOTO\PIC and PHOTO\DRA subfolders. The default path comes from
' PathNameB, then PathName, then a fixed folder name on the desktop. Results go back through
' shared variables: ErrMess is cleared on load and on cancel and set to the typed path when OK is
' pressed, and CusCap receives the capacity. The radio button and combo box together decide
' whether numCAP is editable.
Imports System.IO

Public Class FrmE_Data

    Private PathTmp As String

    Private Sub btnFolder_Click(sender As Object, e As EventArgs) Handles btnFolder.Click
        Try
            ' The dialog opens at PathTmp, which is the desktop at first and the last chosen
            ' folder afterwards.
            FolderB.SelectedPath = PathTmp
            If FolderB.ShowDialog() <> DialogResult.Cancel Then
                Refresh()
                PathTmp = FolderB.SelectedPath
                ' The new folder is named after PathNameB's file if set, else PathName's. For
                ' example, PathName "C:\a\job.dat" with an empty PathNameB and a chosen "D:\out"
                ' gives "D:\out\job".
                If PathNameB = "" And PathName <> "" Then
                    txtFolderPath.Text = PathTmp & "\" & Path.GetFileNameWithoutExtension(PathName)
                ElseIf PathNameB <> "" Then
                    txtFolderPath.Text = PathTmp & "\" & Path.GetFileNameWithoutExtension(PathNameB)
                Else
                    txtFolderPath.Text = PathTmp & "\電子納品データ"
                End If
            End If
        Catch ex As Exception
            MsgBox("指定したフォルダへのアクセスが拒否されました。", MsgBoxStyle.Critical, "アクセスエラー")
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub FrmE_Data_Load(sender As Object, e As EventArgs) Handles Me.Load

        PathTmp = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        If PathNameB = "" And PathName <> "" Then
            txtFolderPath.Text = Path.GetDirectoryName(PathName) & "\" & Path.GetFileNameWithoutExtension(PathName)
        ElseIf PathNameB <> "" Then
            txtFolderPath.Text = Path.GetDirectoryName(PathNameB) & "\" & Path.GetFileNameWithoutExtension(PathNameB)
        Else
            txtFolderPath.Text = PathTmp & "\電子納品データ"
        End If

        ErrMess = ""
        ' Setting index 1 raises SelectedIndexChanged, which puts 700 into numCAP before the form
        ' is shown.
        cmbMAX.SelectedIndex = 1
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ErrMess = txtFolderPath.Text
        Try
            If Directory.Exists(ErrMess) Then
                ' Length compared with Nothing means compared with 0, so a single file or
                ' subfolder is enough to stop the output.
                If Directory.GetFileSystemEntries(ErrMess).Length <> Nothing Then
                    MsgBox("指定したフォルダにはファイルまたはフォルダが保存されています。" & vbNewLine & "出力を続行するには空のフォルダを指定してください。", vbInformation, "電子納品データ出力")
                    Exit Sub
                End If
                If Directory.Exists(ErrMess & "\" & "PHOTO") Then
                    Try
                        Directory.Delete(ErrMess & "\" & "PHOTO", True)
                    Catch ex As Exception
                        Exit Try
                    End Try
                End If
                ' CreateDirectory leaves folders that already exist untouched, so these three
                ' calls cannot fail for that reason.
                Directory.CreateDirectory(ErrMess & "\" & "PHOTO")
                Directory.CreateDirectory(ErrMess & "\" & "PHOTO\PIC")
                Directory.CreateDirectory(ErrMess & "\" & "PHOTO\DRA")
            Else
                ' Creating the full path first also makes any missing parent folders.
                Directory.CreateDirectory(ErrMess)
                Directory.CreateDirectory(ErrMess & "\" & "PHOTO")
                Directory.CreateDirectory(ErrMess & "\" & "PHOTO\PIC")
                Directory.CreateDirectory(ErrMess & "\" & "PHOTO\DRA")
            End If
        Catch ex As Exception
            ' Any failure here, such as invalid characters or denied access, keeps the form open
            ' so the path can be corrected.
            MsgBox("出力先のパスは使用できません。再度パスを設定してください。", MsgBoxStyle.Exclamation, "出力パスエラー")
            txtFolderPath.Focus()
            Exit Sub
        End Try

        If rdbNo.Checked = True Then
            CusCap = 0
        Else
            CusCap = numCAP.Value
        End If
        Me.Close()
    End Sub

    Private Sub btnCxl_Click(sender As Object, e As EventArgs) Handles btnCxl.Click
        ErrMess = ""
        Me.Close()
    End Sub


    Private Sub rdbNo_CheckedChanged(sender As Object, e As EventArgs) Handles rdbNo.CheckedChanged
        If rdbNo.Checked = True Then
            cmbMAX.Enabled = False
            numCAP.Enabled = False
            Label1.Enabled = False
        Else
            cmbMAX.Enabled = True
            numCAP.Enabled = False
            Label1.Enabled = False
            ' When sizing is on, numCAP can be edited only for combo index 4.
            If cmbMAX.SelectedIndex = 4 Then
                numCAP.Enabled = True
                Label1.Enabled = True
            End If
        End If

    End Sub

    Private Sub cmbMAX_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMAX.SelectedIndexChanged
        ' Indices 0 to 3 set a fixed capacity and lock the field. Index 4 keeps whatever value
        ' numCAP already holds and unlocks it.
        numCAP.Enabled = False
        Label1.Enabled = False
        Select Case cmbMAX.SelectedIndex
            Case 0
                numCAP.Value = 650
            Case 1
                numCAP.Value = 700
            Case 2
                numCAP.Value = 4300
            Case 3
                numCAP.Value = 8600
            Case 4
                numCAP.Enabled = True
                Label1.Enabled = True
        End Select
    End Sub
End Class
