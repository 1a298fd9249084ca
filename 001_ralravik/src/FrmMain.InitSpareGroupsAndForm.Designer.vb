Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.GroupBox20.Text = "施設情報"
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(12, 29)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(53, 12)
        Me.Label122.TabIndex = 10
        Me.Label122.Text = "施設名称"
        '
        'TextBox49
        '
        Me.TextBox49.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox49.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox49.Location = New System.Drawing.Point(101, 25)
        Me.TextBox49.MaxLength = 127
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(414, 20)
        Me.TextBox49.TabIndex = 0
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(24, 354)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(29, 12)
        Me.Label123.TabIndex = 33
        Me.Label123.Text = "予備"
        '
        'TextBox50
        '
        Me.TextBox50.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox50.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox50.Location = New System.Drawing.Point(113, 330)
        Me.TextBox50.MaxLength = 127
        Me.TextBox50.Multiline = True
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(414, 62)
        Me.TextBox50.TabIndex = 0
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label124)
        Me.GroupBox21.Controls.Add(Me.TextBox51)
        Me.GroupBox21.Controls.Add(Me.Label125)
        Me.GroupBox21.Controls.Add(Me.TextBox52)
        Me.GroupBox21.Location = New System.Drawing.Point(12, 223)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(537, 88)
        Me.GroupBox21.TabIndex = 2
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "請負者情報"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(12, 55)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(68, 12)
        Me.Label124.TabIndex = 12
        Me.Label124.Text = "請負者コード"
        '
        'TextBox51
        '
        Me.TextBox51.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox51.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox51.Location = New System.Drawing.Point(101, 51)
        Me.TextBox51.MaxLength = 127
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(414, 20)
        Me.TextBox51.TabIndex = 1
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(12, 29)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(53, 12)
        Me.Label125.TabIndex = 10
        Me.Label125.Text = "請負者名"
        '
        'TextBox52
        '
        Me.TextBox52.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox52.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox52.Location = New System.Drawing.Point(101, 25)
        Me.TextBox52.MaxLength = 127
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(414, 20)
        Me.TextBox52.TabIndex = 0
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label126)
        Me.GroupBox22.Controls.Add(Me.Label127)
        Me.GroupBox22.Controls.Add(Me.TextBox53)
        Me.GroupBox22.Controls.Add(Me.TextBox54)
        Me.GroupBox22.Controls.Add(Me.Label128)
        Me.GroupBox22.Controls.Add(Me.TextBox55)
        Me.GroupBox22.Controls.Add(Me.Label129)
        Me.GroupBox22.Controls.Add(Me.TextBox56)
        Me.GroupBox22.Location = New System.Drawing.Point(12, 75)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(537, 142)
        Me.GroupBox22.TabIndex = 1
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "発注者情報"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(12, 32)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(68, 12)
        Me.Label126.TabIndex = 16
        Me.Label126.Text = "発注者コード"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(12, 110)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(83, 12)
        Me.Label127.TabIndex = 14
        Me.Label127.Text = "発注者-小分類"
        '
        'TextBox53
        '
        Me.TextBox53.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox53.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox53.Location = New System.Drawing.Point(101, 106)
        Me.TextBox53.MaxLength = 127
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(414, 20)
        Me.TextBox53.TabIndex = 2
        '
        'TextBox54
        '
        Me.TextBox54.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox54.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox54.Location = New System.Drawing.Point(101, 28)
        Me.TextBox54.MaxLength = 8
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(111, 20)
        Me.TextBox54.TabIndex = 3
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(12, 84)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(83, 12)
        Me.Label128.TabIndex = 12
        Me.Label128.Text = "発注者-中分類"
        '
        'TextBox55
        '
        Me.TextBox55.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox55.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox55.Location = New System.Drawing.Point(101, 80)
        Me.TextBox55.MaxLength = 127
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(414, 20)
        Me.TextBox55.TabIndex = 1
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(12, 58)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(83, 12)
        Me.Label129.TabIndex = 10
        Me.Label129.Text = "発注者-大分類"
        '
        'TextBox56
        '
        Me.TextBox56.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox56.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox56.Location = New System.Drawing.Point(101, 54)
        Me.TextBox56.MaxLength = 127
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(414, 20)
        Me.TextBox56.TabIndex = 0
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label130)
        Me.GroupBox23.Controls.Add(Me.TextBox57)
        Me.GroupBox23.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(537, 56)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "施設情報"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(12, 29)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(53, 12)
        Me.Label130.TabIndex = 10
        Me.Label130.Text = "施設名称"
        '
        'TextBox57
        '
        Me.TextBox57.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox57.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox57.Location = New System.Drawing.Point(101, 25)
        Me.TextBox57.MaxLength = 127
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(414, 20)
        Me.TextBox57.TabIndex = 0
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(154, 6)
        '
        'FrmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1006, 697)
        Me.Controls.Add(Me.TabMain)
        Me.Controls.Add(Me.TabCon)
        Me.Controls.Add(Me.RTxtPhotoTitle)
        Me.Controls.Add(Me.RTxtTemp)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.RTxtWord)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.LblText)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TxtTmp2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PctPhoto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar.ResumeLayout(False)
        Me.Bar.PerformLayout()
        CType(Me.PctPhoto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctPhoto3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCon.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.gbSizeB.ResumeLayout(False)
        Me.gbSizeB.PerformLayout()
        Me.pnlBoard.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.CtxFilelist.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel.ResumeLayout(False)
        CType(Me.TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctMame1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctMame2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctMame3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.MenuText.ResumeLayout(False)
        Me.TabMain.ResumeLayout(False)
        Me.MainTab1.ResumeLayout(False)
        Me.MainTab1.PerformLayout()
        Me.MainTab2.ResumeLayout(False)
        Me.MenuPhoto.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.MainTab3.ResumeLayout(False)
        Me.tabDoboku20_5.ResumeLayout(False)
        Me.tpG1.ResumeLayout(False)
        Me.tpG1.PerformLayout()
        Me.tpG2.ResumeLayout(False)
        Me.tpG2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.tpG4.ResumeLayout(False)
        Me.tpG4.PerformLayout()
        Me.grbDaihyo1.ResumeLayout(False)
        Me.grbDaihyo1.PerformLayout()
        Me.grbIdoKei1.ResumeLayout(False)
        Me.grbIdoKei1.PerformLayout()
        Me.grbHeiZahyo1.ResumeLayout(False)
        Me.grbHeiZahyo1.PerformLayout()
        Me.tpG3.ResumeLayout(False)
        Me.tpG3.PerformLayout()
        Me.gbGyoumu.ResumeLayout(False)
        Me.gbGyoumu.PerformLayout()
        Me.gbJuchu.ResumeLayout(False)
        Me.gbJuchu.PerformLayout()
        Me.gbHatsuG.ResumeLayout(False)
        Me.gbHatsuG.PerformLayout()
        Me.gbShisetsuG.ResumeLayout(False)
        Me.gbShisetsuG.PerformLayout()
        Me.tabKoukan20_5.ResumeLayout(False)
        Me.tpK1.ResumeLayout(False)
        Me.tpK1.PerformLayout()
        Me.tpK2.ResumeLayout(False)
        Me.tpK2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tpK4.ResumeLayout(False)
        Me.tpK4.PerformLayout()
        Me.grbDaihyo.ResumeLayout(False)
        Me.grbDaihyo.PerformLayout()
        Me.grbIdoKei.ResumeLayout(False)
        Me.grbIdoKei.PerformLayout()
        Me.grbHeiZahyo.ResumeLayout(False)
        Me.grbHeiZahyo.PerformLayout()
        Me.tpK3.ResumeLayout(False)
        Me.tpK3.PerformLayout()
        Me.G_K1.ResumeLayout(False)
        Me.G_K1.PerformLayout()
        Me.gbHatsu.ResumeLayout(False)
        Me.gbHatsu.PerformLayout()
        Me.gbShisetsu.ResumeLayout(False)
        Me.gbShisetsu.PerformLayout()
        Me.gbKoukan.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
