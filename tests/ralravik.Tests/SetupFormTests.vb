Imports ralravik

' 初期設定画面(FrmSetup)を画面のボタンから動かし、MdlMain の設定と setup.ini を確かめる
Public Class SetupFormTests

    ''' <summary>
    ''' Each call uses a new EnvPath and writes a default setup.ini first, so the form opens on
    ''' those defaults.
    ''' </summary>
    Private Function OpenSetup() As FrmSetup
        EnvPath = Path.Combine(Path.GetTempPath(), "setup_" & Guid.NewGuid().ToString("N"))
        SetupIni_R()
        Dim f As New FrmSetup
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub OkSavesAndReloads()
        Dim f = OpenSetup()
        f.txtD_CoName.Text = "山田建設"
        f.ComboBox3.Text = "Test Font"
        f.txtStartPage.Text = "5"
        f.cmbSaveType.SelectedIndex = 1    ' 画像データの複製を出力して保存する
        f.rdbTojiM3.Checked = True
        f.txtWord1.Text = "一行目" & vbCrLf & "二行目"
        f.cmbP_L.Text = "a"    ' 写真の枠線に数字でない文字を打つと 1 になる
        f.BtnOK.PerformClick()
        Assert.False(f.Visible)

        ' The settings are set to different values before the reload, so each assertion proves its
        ' value came from setup.ini.
        D_CoName = "" : D_TitleF = "" : D_CountStart = 1 : D_SaveType = 0 : D_SaveOPT = False : D_TojiSM = 0 : D_Text1 = "" : D_PhotoLine = 0
        Cxl = False
        SetupIni_L()
        Assert.False(Cxl)
        Assert.Equal("山田建設", D_CoName)
        Assert.Equal("Test Font", D_TitleF)
        Assert.Equal(5S, D_CountStart)
        Assert.Equal(1S, D_SaveType)
        Assert.True(D_SaveOPT)
        ' rdbTojiM3 is stored as D_TojiSM = 2.
        Assert.Equal(2S, D_TojiSM)
        Assert.Equal("一行目" & vbCrLf & "二行目", D_Text1)
        Assert.Equal(1S, D_PhotoLine)

        ' A new form must show the saved values again.
        Dim g As New FrmSetup
        g.Show()
        Assert.Equal("山田建設", g.txtD_CoName.Text)
        Assert.Equal(1, g.cmbSaveType.SelectedIndex)
        Assert.True(g.rdbTojiM3.Checked)
        g.cmbSaveType.SelectedIndex = 3    ' 保存するときに選択する(setup.ini は 0 / True)
        g.BtnOK.PerformClick()

        ' 保存形式の画面で「含めずに保存」を選び、次回から表示しないを付けると、その形式で保存し、それを控える
        DN = " 【工事写真モード】" : Renkei = False : PathName = "（無題）"
        Dim t As New FrmSaveType
        t.Show()
        t.rdbSave1.Checked = True : t.Check.Checked = True
        ' The answerer handles any message shown while OK saves.
        Using New Answerer
            t.OK.PerformClick()
        End Using
        ' CShort(False) is 0, so this means save type 1 with D_SaveOPT off, which SetupIni_L must
        ' then read back from setup.ini.
        Assert.Equal({1S, 0S}, {D_SaveType2, CShort(D_SaveOPT)})
        SetupIni_L()
        Assert.Equal({1S, 0S}, {D_SaveType, CShort(D_SaveOPT)})
    End Sub

    <Fact>
    Public Sub CancelKeepsSettings()
        Dim f = OpenSetup()
        f.txtD_CoName.Text = "変更"
        f.RdbPrintNo.Checked = True
        f.BtnCxl.PerformClick()
        ' Cancel leaves the defaults: D_CoName stays "" and D_PagePrint stays True, in memory and
        ' in setup.ini.
        Assert.Equal("", D_CoName)
        Assert.True(D_PagePrint)
        SetupIni_L()
        Assert.Equal("", D_CoName)
    End Sub

    <Fact>
    Public Sub ResetButtonRestoresDefault()
        Dim f = OpenSetup()
        f.TabControl1.SelectedTab = f.TabPage3
        f.txtKou.Text = "A" : f.txtDai.Text = "B" : f.txtGou.Text = "C"
        ' Button1 restores the three fields to 工, 第 and 号.
        f.Button1.PerformClick()
        Assert.Equal("工第号", f.txtKou.Text & f.txtDai.Text & f.txtGou.Text)
        f.Close()
    End Sub

End Class
