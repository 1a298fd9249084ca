Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'tpG3
        '
        Me.tpG3.Controls.Add(Me.gbHatsuG)
        Me.tpG3.Controls.Add(Me.gbShisetsuG)
        Me.tpG3.Location = New System.Drawing.Point(4, 22)
        Me.tpG3.Name = "tpG3"
        Me.tpG3.Size = New System.Drawing.Size(584, 497)
        Me.tpG3.TabIndex = 2
        Me.tpG3.Text = "施設/発注者/受注者/業務情報"
        '
        'gbGyoumu
        '
        Me.gbGyoumu.Controls.Add(Me.cmbBIMCIM_G)
        Me.gbGyoumu.Controls.Add(Me.L_BIMCIM_G)
        Me.gbGyoumu.Controls.Add(Me.cmbICON_G)
        Me.gbGyoumu.Controls.Add(Me.L_ICON_G)
        Me.gbGyoumu.Controls.Add(Me.cmbGNai)
        Me.gbGyoumu.Controls.Add(Me.L_Gaiyo)
        Me.gbGyoumu.Controls.Add(Me.txtGaiyo)
        Me.gbGyoumu.Controls.Add(Me.lstGKDel)
        Me.gbGyoumu.Controls.Add(Me.lstGKAdd)
        Me.gbGyoumu.Controls.Add(Me.btnGCDel)
        Me.gbGyoumu.Controls.Add(Me.btnGCAdd)
        Me.gbGyoumu.Controls.Add(Me.lstGKey)
        Me.gbGyoumu.Controls.Add(Me.lstGCode)
        Me.gbGyoumu.Controls.Add(Me.Label132)
        Me.gbGyoumu.Location = New System.Drawing.Point(11, 231)
        Me.gbGyoumu.Name = "gbGyoumu"
        Me.gbGyoumu.Size = New System.Drawing.Size(537, 203)
        Me.gbGyoumu.TabIndex = 3
        Me.gbGyoumu.TabStop = False
        Me.gbGyoumu.Text = "業務情報"
        '
        'cmbBIMCIM_G
        '
        Me.cmbBIMCIM_G.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBIMCIM_G.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbBIMCIM_G.FormattingEnabled = True
        Me.cmbBIMCIM_G.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbBIMCIM_G.Items.AddRange(New Object() {"1", "2"})
        Me.cmbBIMCIM_G.Location = New System.Drawing.Point(297, 171)
        Me.cmbBIMCIM_G.MaxLength = 3
        Me.cmbBIMCIM_G.Name = "cmbBIMCIM_G"
        Me.cmbBIMCIM_G.Size = New System.Drawing.Size(42, 21)
        Me.cmbBIMCIM_G.TabIndex = 20
        '
        'L_BIMCIM_G
        '
        Me.L_BIMCIM_G.AutoSize = True
        Me.L_BIMCIM_G.Location = New System.Drawing.Point(208, 175)
        Me.L_BIMCIM_G.Name = "L_BIMCIM_G"
        Me.L_BIMCIM_G.Size = New System.Drawing.Size(69, 12)
        Me.L_BIMCIM_G.TabIndex = 45
        Me.L_BIMCIM_G.Text = "BIMCIM対象"
        '
        'cmbICON_G
        '
        Me.cmbICON_G.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbICON_G.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbICON_G.FormattingEnabled = True
        Me.cmbICON_G.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbICON_G.Items.AddRange(New Object() {"1", "2"})
        Me.cmbICON_G.Location = New System.Drawing.Point(101, 171)
        Me.cmbICON_G.MaxLength = 3
        Me.cmbICON_G.Name = "cmbICON_G"
        Me.cmbICON_G.Size = New System.Drawing.Size(42, 21)
        Me.cmbICON_G.TabIndex = 19
        '
        'L_ICON_G
        '
        Me.L_ICON_G.AutoSize = True
        Me.L_ICON_G.Location = New System.Drawing.Point(12, 175)
        Me.L_ICON_G.Name = "L_ICON_G"
        Me.L_ICON_G.Size = New System.Drawing.Size(56, 12)
        Me.L_ICON_G.TabIndex = 43
        Me.L_ICON_G.Text = "ICON対象"
        '
        'cmbGNai
        '
        Me.cmbGNai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGNai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbGNai.FormattingEnabled = True
        Me.cmbGNai.Items.AddRange(New Object() {"1.調査設計", "2.地質調査", "3.測量", "4.その他"})
        Me.cmbGNai.Location = New System.Drawing.Point(101, 18)
        Me.cmbGNai.Name = "cmbGNai"
        Me.cmbGNai.Size = New System.Drawing.Size(104, 21)
        Me.cmbGNai.TabIndex = 11
        '
        'L_Gaiyo
        '
        Me.L_Gaiyo.AutoSize = True
        Me.L_Gaiyo.Location = New System.Drawing.Point(14, 161)
        Me.L_Gaiyo.Name = "L_Gaiyo"
        Me.L_Gaiyo.Size = New System.Drawing.Size(53, 12)
        Me.L_Gaiyo.TabIndex = 37
        Me.L_Gaiyo.Text = "業務概要"
        '
        'txtGaiyo
        '
        Me.txtGaiyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGaiyo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGaiyo.Location = New System.Drawing.Point(101, 157)
        Me.txtGaiyo.MaxLength = 500
        Me.txtGaiyo.Name = "txtGaiyo"
        Me.txtGaiyo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGaiyo.Size = New System.Drawing.Size(414, 20)
        Me.txtGaiyo.TabIndex = 18
        '
        'lstGKDel
        '
        Me.lstGKDel.Enabled = False
        Me.lstGKDel.Location = New System.Drawing.Point(476, 74)
        Me.lstGKDel.Name = "lstGKDel"
        Me.lstGKDel.Size = New System.Drawing.Size(39, 23)
        Me.lstGKDel.TabIndex = 17
        Me.lstGKDel.Text = "削除"
        Me.lstGKDel.UseVisualStyleBackColor = True
        '
        'lstGKAdd
        '
        Me.lstGKAdd.Location = New System.Drawing.Point(476, 48)
        Me.lstGKAdd.Name = "lstGKAdd"
        Me.lstGKAdd.Size = New System.Drawing.Size(39, 23)
        Me.lstGKAdd.TabIndex = 16
        Me.lstGKAdd.Text = "追加"
        Me.lstGKAdd.UseVisualStyleBackColor = True
        '
        'btnGCDel
        '
        Me.btnGCDel.Enabled = False
        Me.btnGCDel.Location = New System.Drawing.Point(166, 73)
        Me.btnGCDel.Name = "btnGCDel"
        Me.btnGCDel.Size = New System.Drawing.Size(39, 23)
        Me.btnGCDel.TabIndex = 14
        Me.btnGCDel.Text = "削除"
        Me.btnGCDel.UseVisualStyleBackColor = True
        '
        'btnGCAdd
        '
        Me.btnGCAdd.Location = New System.Drawing.Point(166, 47)
        Me.btnGCAdd.Name = "btnGCAdd"
        Me.btnGCAdd.Size = New System.Drawing.Size(39, 23)
        Me.btnGCAdd.TabIndex = 13
        Me.btnGCAdd.Text = "追加"
        Me.btnGCAdd.UseVisualStyleBackColor = True
        '
        'lstGKey
        '
        Me.lstGKey.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24})
        Me.lstGKey.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstGKey.FullRowSelect = True
        Me.lstGKey.GridLines = True
        Me.lstGKey.HideSelection = False
        Me.lstGKey.Location = New System.Drawing.Point(243, 48)
        Me.lstGKey.MultiSelect = False
        Me.lstGKey.Name = "lstGKey"
        Me.lstGKey.Size = New System.Drawing.Size(227, 79)
        Me.lstGKey.TabIndex = 15
        Me.lstGKey.UseCompatibleStateImageBehavior = False
        Me.lstGKey.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "業務キーワード"
        Me.ColumnHeader24.Width = 206
        '
        'lstGCode
        '
        Me.lstGCode.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26})
        Me.lstGCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstGCode.FullRowSelect = True
        Me.lstGCode.GridLines = True
        Me.lstGCode.HideSelection = False
        Me.lstGCode.Location = New System.Drawing.Point(25, 48)
        Me.lstGCode.MultiSelect = False
        Me.lstGCode.Name = "lstGCode"
        Me.lstGCode.Size = New System.Drawing.Size(135, 79)
        Me.lstGCode.TabIndex = 12
        Me.lstGCode.UseCompatibleStateImageBehavior = False
        Me.lstGCode.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "業務分野コード"
        Me.ColumnHeader26.Width = 114
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(12, 22)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(85, 12)
        Me.Label132.TabIndex = 16
        Me.Label132.Text = "主な業務の内容"
        '
        'L_YobiG
        '
        Me.L_YobiG.AutoSize = True
        Me.L_YobiG.Location = New System.Drawing.Point(25, 459)
        Me.L_YobiG.Name = "L_YobiG"
        Me.L_YobiG.Size = New System.Drawing.Size(29, 12)
        Me.L_YobiG.TabIndex = 35
        Me.L_YobiG.Text = "予備"
        '
        'txtYobi1
        '
        Me.txtYobi1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYobi1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtYobi1.Location = New System.Drawing.Point(112, 440)
        Me.txtYobi1.MaxLength = 127
        Me.txtYobi1.Multiline = True
        Me.txtYobi1.Name = "txtYobi1"
        Me.txtYobi1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtYobi1.Size = New System.Drawing.Size(414, 52)
        Me.txtYobi1.TabIndex = 21
        '
        'gbJuchu
        '
        Me.gbJuchu.Controls.Add(Me.Label104)
        Me.gbJuchu.Controls.Add(Me.txtJuC)
        Me.gbJuchu.Controls.Add(Me.Label105)
        Me.gbJuchu.Controls.Add(Me.txtJuN)
        Me.gbJuchu.Location = New System.Drawing.Point(11, 148)
        Me.gbJuchu.Name = "gbJuchu"
        Me.gbJuchu.Size = New System.Drawing.Size(537, 74)
        Me.gbJuchu.TabIndex = 2
        Me.gbJuchu.TabStop = False
        Me.gbJuchu.Text = "受注者情報"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(12, 21)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(68, 12)
        Me.Label104.TabIndex = 16
        Me.Label104.Text = "受注者コード"
        '
        'txtJuC
        '
        Me.txtJuC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJuC.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJuC.Location = New System.Drawing.Point(101, 17)
        Me.txtJuC.MaxLength = 10
        Me.txtJuC.Name = "txtJuC"
        Me.txtJuC.Size = New System.Drawing.Size(111, 20)
        Me.txtJuC.TabIndex = 9
        Me.txtJuC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(12, 47)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(53, 12)
        Me.Label105.TabIndex = 10
        Me.Label105.Text = "受注者名"
        '
        'txtJuN
        '
        Me.txtJuN.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJuN.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtJuN.Location = New System.Drawing.Point(101, 43)
        Me.txtJuN.MaxLength = 127
        Me.txtJuN.Name = "txtJuN"
        Me.txtJuN.Size = New System.Drawing.Size(414, 20)
        Me.txtJuN.TabIndex = 10
        '
        'gbHatsuG
        '
        Me.gbHatsuG.Controls.Add(Me.L_Tanto)
        Me.gbHatsuG.Controls.Add(Me.txtTanto)
        Me.gbHatsuG.Controls.Add(Me.btnHC1)
        Me.gbHatsuG.Controls.Add(Me.Label103)
        Me.gbHatsuG.Controls.Add(Me.txtHKiC)
        Me.gbHatsuG.Controls.Add(Me.Label106)
        Me.gbHatsuG.Controls.Add(Me.txtHKiN)
        Me.gbHatsuG.Location = New System.Drawing.Point(11, 68)
        Me.gbHatsuG.Name = "gbHatsuG"
        Me.gbHatsuG.Size = New System.Drawing.Size(537, 72)
        Me.gbHatsuG.TabIndex = 1
        Me.gbHatsuG.TabStop = False
        Me.gbHatsuG.Text = "発注者情報"
        '
        'L_Tanto
        '
        Me.L_Tanto.AutoSize = True
        Me.L_Tanto.Location = New System.Drawing.Point(12, 72)
        Me.L_Tanto.Name = "L_Tanto"
        Me.L_Tanto.Size = New System.Drawing.Size(65, 12)
        Me.L_Tanto.TabIndex = 22
        Me.L_Tanto.Text = "業務担当課"
        Me.L_Tanto.Visible = False
        '
        'txtTanto
        '
        Me.txtTanto.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTanto.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtTanto.Location = New System.Drawing.Point(101, 68)
        Me.txtTanto.MaxLength = 127
        Me.txtTanto.Name = "txtTanto"
        Me.txtTanto.Size = New System.Drawing.Size(414, 20)
        Me.txtTanto.TabIndex = 8
        Me.txtTanto.Visible = False
        '
        'btnHC1
        '
        Me.btnHC1.Location = New System.Drawing.Point(205, 13)
        Me.btnHC1.Name = "btnHC1"
        Me.btnHC1.Size = New System.Drawing.Size(109, 23)
        Me.btnHC1.TabIndex = 5
        Me.btnHC1.Text = "発注者コード表"
        Me.btnHC1.UseVisualStyleBackColor = True
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(12, 20)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(56, 12)
        Me.Label103.TabIndex = 16
        Me.Label103.Text = "機関コード"
        '
        'txtHKiC
        '
        Me.txtHKiC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHKiC.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHKiC.Location = New System.Drawing.Point(101, 16)
        Me.txtHKiC.MaxLength = 8
        Me.txtHKiC.Name = "txtHKiC"
        Me.txtHKiC.Size = New System.Drawing.Size(97, 20)
        Me.txtHKiC.TabIndex = 6
        Me.txtHKiC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(12, 46)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(77, 12)
        Me.Label106.TabIndex = 10
        Me.Label106.Text = "機関事務所名"
        '
        'txtHKiN
        '
        Me.txtHKiN.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHKiN.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHKiN.Location = New System.Drawing.Point(101, 42)
        Me.txtHKiN.MaxLength = 127
        Me.txtHKiN.Name = "txtHKiN"
        Me.txtHKiN.Size = New System.Drawing.Size(414, 20)
        Me.txtHKiN.TabIndex = 7
        '
        'gbShisetsuG
        '
        Me.gbShisetsuG.Controls.Add(Me.Label102)
        Me.gbShisetsuG.Controls.Add(Me.txtShisetsu1)
        Me.gbShisetsuG.Location = New System.Drawing.Point(11, 11)
        Me.gbShisetsuG.Name = "gbShisetsuG"
        Me.gbShisetsuG.Size = New System.Drawing.Size(537, 48)
        Me.gbShisetsuG.TabIndex = 0
        Me.gbShisetsuG.TabStop = False
        Me.gbShisetsuG.Text = "施設情報"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(12, 22)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(53, 12)
        Me.Label102.TabIndex = 10
        Me.Label102.Text = "施設名称"
        '
        'txtShisetsu1
        '
        Me.txtShisetsu1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShisetsu1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShisetsu1.Location = New System.Drawing.Point(101, 18)
        Me.txtShisetsu1.MaxLength = 127
        Me.txtShisetsu1.Name = "txtShisetsu1"
        Me.txtShisetsu1.Size = New System.Drawing.Size(414, 20)
        Me.txtShisetsu1.TabIndex = 4
        '
        'tabKoukan20_5
        '
        Me.tabKoukan20_5.Controls.Add(Me.tpK1)
        Me.tabKoukan20_5.Controls.Add(Me.tpK2)
        Me.tabKoukan20_5.Controls.Add(Me.tpK4)
        Me.tabKoukan20_5.Controls.Add(Me.tpK3)
        Me.tabKoukan20_5.Location = New System.Drawing.Point(3, 20)
        Me.tabKoukan20_5.Name = "tabKoukan20_5"
        Me.tabKoukan20_5.SelectedIndex = 0
        Me.tabKoukan20_5.Size = New System.Drawing.Size(570, 515)
        Me.tabKoukan20_5.TabIndex = 0
        Me.tabKoukan20_5.Visible = False
        '
        'tpK1
        '
        Me.tpK1.BackColor = System.Drawing.SystemColors.Control
        Me.tpK1.Controls.Add(Me.cmbBIMCIM)
        Me.tpK1.Controls.Add(Me.L_BIMCIM)
        Me.tpK1.Controls.Add(Me.cmbICON)
        Me.tpK1.Controls.Add(Me.L_ICON)
        Me.tpK1.Controls.Add(Me.cmbVerNo)
        Me.tpK1.Controls.Add(Me.btnADDDel)
        Me.tpK1.Controls.Add(Me.btnAdrADD)
        Me.tpK1.Controls.Add(Me.btnKouDel)
        Me.tpK1.Controls.Add(Me.btnKouADD)
        Me.tpK1.Controls.Add(Me.cmbGyosyu)
        Me.tpK1.Controls.Add(Me.cmbBunya)
        Me.tpK1.Controls.Add(Me.Label18)
        Me.tpK1.Controls.Add(Me.Label17)
        Me.tpK1.Controls.Add(Me.Label16)
        Me.tpK1.Controls.Add(Me.txtKounai)
        Me.tpK1.Controls.Add(Me.dtpEdDate)
        Me.tpK1.Controls.Add(Me.dtpStDate)
        Me.tpK1.Controls.Add(Me.L_K4)
        Me.tpK1.Controls.Add(Me.L_K2)
        Me.tpK1.Controls.Add(Me.Label13)
        Me.tpK1.Controls.Add(Me.lstAdr)
        Me.tpK1.Controls.Add(Me.Label12)
        Me.tpK1.Controls.Add(Me.lstKousyu)
        Me.tpK1.Controls.Add(Me.Label11)
        Me.tpK1.Controls.Add(Me.Label9)
        Me.tpK1.Controls.Add(Me.txt_SekouYEN)
        Me.tpK1.Controls.Add(Me.txtKouTNo)
        Me.tpK1.Controls.Add(Me.L_K3)
        Me.tpK1.Controls.Add(Me.L_K1)
        Me.tpK1.Controls.Add(Me.txtKoujiName)
        Me.tpK1.Controls.Add(Me.Label6)
        Me.tpK1.Controls.Add(Me.txtKoujiNo)
        Me.tpK1.Controls.Add(Me.Label5)
        Me.tpK1.Controls.Add(Me.txtHaNo)
        Me.tpK1.Controls.Add(Me.Label4)
        Me.tpK1.Location = New System.Drawing.Point(4, 22)
        Me.tpK1.Name = "tpK1"
        Me.tpK1.Padding = New System.Windows.Forms.Padding(3)
        Me.tpK1.Size = New System.Drawing.Size(562, 489)
        Me.tpK1.TabIndex = 0
        Me.tpK1.Text = "工事件名等"
        '
        'cmbBIMCIM
        '
        Me.cmbBIMCIM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBIMCIM.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbBIMCIM.FormattingEnabled = True
        Me.cmbBIMCIM.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbBIMCIM.Items.AddRange(New Object() {"1", "2"})
        Me.cmbBIMCIM.Location = New System.Drawing.Point(307, 443)
        Me.cmbBIMCIM.MaxLength = 3
        Me.cmbBIMCIM.Name = "cmbBIMCIM"
        Me.cmbBIMCIM.Size = New System.Drawing.Size(42, 21)
        Me.cmbBIMCIM.TabIndex = 18
        '
        'L_BIMCIM
        '
        Me.L_BIMCIM.AutoSize = True
        Me.L_BIMCIM.Location = New System.Drawing.Point(218, 447)
        Me.L_BIMCIM.Name = "L_BIMCIM"
        Me.L_BIMCIM.Size = New System.Drawing.Size(69, 12)
        Me.L_BIMCIM.TabIndex = 39
        Me.L_BIMCIM.Text = "BIMCIM対象"
        '
        'cmbICON
        '
        Me.cmbICON.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbICON.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbICON.FormattingEnabled = True
        Me.cmbICON.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbICON.Items.AddRange(New Object() {"1", "2"})
        Me.cmbICON.Location = New System.Drawing.Point(111, 443)
        Me.cmbICON.MaxLength = 3
        Me.cmbICON.Name = "cmbICON"
        Me.cmbICON.Size = New System.Drawing.Size(42, 21)
        Me.cmbICON.TabIndex = 17
        '
        'L_ICON
        '
        Me.L_ICON.AutoSize = True
        Me.L_ICON.Location = New System.Drawing.Point(22, 447)
        Me.L_ICON.Name = "L_ICON"
        Me.L_ICON.Size = New System.Drawing.Size(56, 12)
        Me.L_ICON.TabIndex = 37
        Me.L_ICON.Text = "ICON対象"
        '
        'cmbVerNo
        '
        Me.cmbVerNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbVerNo.FormattingEnabled = True
        Me.cmbVerNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbVerNo.Items.AddRange(New Object() {"5.0", "6.0"})
        Me.cmbVerNo.Location = New System.Drawing.Point(111, 103)
        Me.cmbVerNo.MaxLength = 3
        Me.cmbVerNo.Name = "cmbVerNo"
        Me.cmbVerNo.Size = New System.Drawing.Size(58, 21)
        Me.cmbVerNo.TabIndex = 3
        '
        'btnADDDel
        '
        Me.btnADDDel.Location = New System.Drawing.Point(38, 323)
        Me.btnADDDel.Name = "btnADDDel"
        Me.btnADDDel.Size = New System.Drawing.Size(49, 23)
        Me.btnADDDel.TabIndex = 12
        Me.btnADDDel.Text = "削除"
        Me.btnADDDel.UseVisualStyleBackColor = True
        '
        'btnAdrADD
        '
        Me.btnAdrADD.Location = New System.Drawing.Point(38, 297)
        Me.btnAdrADD.Name = "btnAdrADD"
        Me.btnAdrADD.Size = New System.Drawing.Size(49, 23)
        Me.btnAdrADD.TabIndex = 11
        Me.btnAdrADD.Text = "追加"
        Me.btnAdrADD.UseVisualStyleBackColor = True
        '
        'btnKouDel
        '
        Me.btnKouDel.Location = New System.Drawing.Point(38, 237)
        Me.btnKouDel.Name = "btnKouDel"
        Me.btnKouDel.Size = New System.Drawing.Size(49, 23)
        Me.btnKouDel.TabIndex = 9
        Me.btnKouDel.Text = "削除"
        Me.btnKouDel.UseVisualStyleBackColor = True
        '
        'btnKouADD
        '
        Me.btnKouADD.Location = New System.Drawing.Point(38, 211)
        Me.btnKouADD.Name = "btnKouADD"
        Me.btnKouADD.Size = New System.Drawing.Size(49, 23)
        Me.btnKouADD.TabIndex = 8
        Me.btnKouADD.Text = "追加"
        Me.btnKouADD.UseVisualStyleBackColor = True
        '
        'cmbGyosyu
        '
        Me.cmbGyosyu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGyosyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbGyosyu.FormattingEnabled = True
        Me.cmbGyosyu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbGyosyu.Items.AddRange(New Object() {"", "01　土木一式工事", "02　建築一式工事", "03　大工工事", "04　左官工事", "05　とび・土工・コンクリート工事", "06　石工事", "07　屋根工事", "08　電気工事", "09　管工事", "10　タイル・れんが・ブロック工事", "11　鋼構造物工事", "12　鉄筋工事", "13　舗装工事", "14　浚渫工事", "15　板金工事", "16　ガラス工事", "17　塗装工事", "18　防水工事", "19　内装仕上工事", "20　機械器具設置工事", "21　熱絶縁工事", "22　電気通信工事", "23　造園工事", "24　さく井工事", "25　建具工事", "26　水道施設工事", "27　消防施設工事", "28　清掃施設工事"})
        Me.cmbGyosyu.Location = New System.Drawing.Point(111, 165)
        Me.cmbGyosyu.Name = "cmbGyosyu"
        Me.cmbGyosyu.Size = New System.Drawing.Size(198, 21)
        Me.cmbGyosyu.TabIndex = 7
        '
        'cmbBunya
        '
        Me.cmbBunya.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBunya.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbBunya.FormattingEnabled = True
        Me.cmbBunya.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbBunya.Items.AddRange(New Object() {"", "01　河川", "02　道路", "03　砂防・地滑り", "04　上水・工業用水", "05　下水道", "06　農業農村整備", "07　鉄道・軌道", "08　発電", "09　空港", "10　海岸", "11　港湾", "12　海洋", "13　その他のライフライン", "14　造園(余暇施設含む)", "15　産業廃棄物", "16　建築", "17　機械", "18　電気", "19　通信", "99　その他"})
        Me.cmbBunya.Location = New System.Drawing.Point(111, 139)
        Me.cmbBunya.Name = "cmbBunya"
        Me.cmbBunya.Size = New System.Drawing.Size(198, 21)
        Me.cmbBunya.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 421)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "工事内容"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(22, 396)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "工期終了日"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 368)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "工期開始日"
        '
        'txtKounai
        '
        Me.txtKounai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKounai.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKounai.Location = New System.Drawing.Point(111, 417)
        Me.txtKounai.MaxLength = 127
        Me.txtKounai.Name = "txtKounai"
        Me.txtKounai.Size = New System.Drawing.Size(427, 20)
        Me.txtKounai.TabIndex = 16
        '
        'dtpEdDate
        '
        Me.dtpEdDate.CustomFormat = " yyyy-MM-dd"
        Me.dtpEdDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpEdDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEdDate.Location = New System.Drawing.Point(111, 389)
        Me.dtpEdDate.Name = "dtpEdDate"
        Me.dtpEdDate.Size = New System.Drawing.Size(116, 22)
        Me.dtpEdDate.TabIndex = 15
        Me.dtpEdDate.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'L_K4
        '
        Me.L_K4.AutoSize = True
        Me.L_K4.Location = New System.Drawing.Point(210, 112)
        Me.L_K4.Name = "L_K4"
        Me.L_K4.Size = New System.Drawing.Size(53, 12)
        Me.L_K4.TabIndex = 21
        Me.L_K4.Text = "登録番号"
        '
        'L_K2
        '
        Me.L_K2.AutoSize = True
        Me.L_K2.Location = New System.Drawing.Point(22, 112)
        Me.L_K2.Name = "L_K2"
        Me.L_K2.Size = New System.Drawing.Size(74, 12)
        Me.L_K2.TabIndex = 20
        Me.L_K2.Text = "バージョン番号"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(22, 282)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "住所情報"
        '
        'lstAdr
        '
        Me.lstAdr.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCode, Me.chAddress})
        Me.lstAdr.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstAdr.FullRowSelect = True
        Me.lstAdr.GridLines = True
        Me.lstAdr.HideSelection = False
        Me.lstAdr.Location = New System.Drawing.Point(111, 276)
        Me.lstAdr.MultiSelect = False
        Me.lstAdr.Name = "lstAdr"
        Me.lstAdr.Size = New System.Drawing.Size(427, 79)
        Me.lstAdr.TabIndex = 13
        Me.lstAdr.UseCompatibleStateImageBehavior = False
        Me.lstAdr.View = System.Windows.Forms.View.Details
        '
        'chCode
        '
        Me.chCode.Text = "住所コード"
        Me.chCode.Width = 76
        '
        'chAddress
        '
        Me.chAddress.Text = "住所"
        Me.chAddress.Width = 330
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 12)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "工種-工法型式"
        '
        'lstKousyu
        '
        Me.lstKousyu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chKousyu, Me.chKata})
        Me.lstKousyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstKousyu.FullRowSelect = True
        Me.lstKousyu.GridLines = True
        Me.lstKousyu.HideSelection = False
        Me.lstKousyu.Location = New System.Drawing.Point(111, 191)
        Me.lstKousyu.MultiSelect = False
        Me.lstKousyu.Name = "lstKousyu"
        Me.lstKousyu.Size = New System.Drawing.Size(427, 79)
        Me.lstKousyu.TabIndex = 10
        Me.lstKousyu.UseCompatibleStateImageBehavior = False
        Me.lstKousyu.View = System.Windows.Forms.View.Details
        '
        'chKousyu
        '
        Me.chKousyu.Text = "工種"
        Me.chKousyu.Width = 203
        '
        'chKata
        '
        Me.chKata.Text = "工法型式"
        Me.chKata.Width = 203
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 169)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "工事業種"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "工事分野"
        '
        'txt_SekouYEN
        '
        Me.txt_SekouYEN.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SekouYEN.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt_SekouYEN.Location = New System.Drawing.Point(111, 103)
        Me.txt_SekouYEN.MaxLength = 16
        Me.txt_SekouYEN.Name = "txt_SekouYEN"
        Me.txt_SekouYEN.Size = New System.Drawing.Size(93, 20)
        Me.txt_SekouYEN.TabIndex = 4
        Me.txt_SekouYEN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKouTNo
        '
        Me.txtKouTNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKouTNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKouTNo.Location = New System.Drawing.Point(307, 103)
        Me.txtKouTNo.MaxLength = 11
        Me.txtKouTNo.Name = "txtKouTNo"
        Me.txtKouTNo.Size = New System.Drawing.Size(137, 20)
        Me.txtKouTNo.TabIndex = 5
        Me.txtKouTNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_K3
        '
        Me.L_K3.AutoSize = True
        Me.L_K3.Location = New System.Drawing.Point(210, 100)
        Me.L_K3.Name = "L_K3"
        Me.L_K3.Size = New System.Drawing.Size(91, 12)
        Me.L_K3.TabIndex = 9
        Me.L_K3.Text = "工事実績システム"
        '
        'L_K1
        '
        Me.L_K1.AutoSize = True
        Me.L_K1.Location = New System.Drawing.Point(22, 100)
        Me.L_K1.Name = "L_K1"
        Me.L_K1.Size = New System.Drawing.Size(91, 12)
        Me.L_K1.TabIndex = 7
        Me.L_K1.Text = "工事実績システム"
        '
        'txtKoujiName
        '
        Me.txtKoujiName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKoujiName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKoujiName.Location = New System.Drawing.Point(111, 65)
        Me.txtKoujiName.MaxLength = 127
        Me.txtKoujiName.Name = "txtKoujiName"
        Me.txtKoujiName.Size = New System.Drawing.Size(427, 20)
        Me.txtKoujiName.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "工事名称"
        '
        'txtKoujiNo
        '
        Me.txtKoujiNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKoujiNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKoujiNo.Location = New System.Drawing.Point(111, 39)
        Me.txtKoujiNo.MaxLength = 16
        Me.txtKoujiNo.Name = "txtKoujiNo"
        Me.txtKoujiNo.Size = New System.Drawing.Size(149, 20)
        Me.txtKoujiNo.TabIndex = 1
        Me.txtKoujiNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "工事番号"
        '
        'txtHaNo
        '
        Me.txtHaNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHaNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHaNo.Location = New System.Drawing.Point(111, 13)
        Me.txtHaNo.MaxLength = 4
        Me.txtHaNo.Name = "txtHaNo"
        Me.txtHaNo.Size = New System.Drawing.Size(58, 20)
        Me.txtHaNo.TabIndex = 0
        Me.txtHaNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "発注年度"
        '
        'tpK2
        '
        Me.tpK2.BackColor = System.Drawing.SystemColors.Control
        Me.tpK2.Controls.Add(Me.Label28)
        Me.tpK2.Controls.Add(Me.GroupBox6)
        Me.tpK2.Controls.Add(Me.GroupBox5)
        Me.tpK2.Controls.Add(Me.cmbSoku)
        Me.tpK2.Location = New System.Drawing.Point(4, 22)
        Me.tpK2.Name = "tpK2"
        Me.tpK2.Padding = New System.Windows.Forms.Padding(3)
        Me.tpK2.Size = New System.Drawing.Size(562, 489)
        Me.tpK2.TabIndex = 1
        Me.tpK2.Text = "場所情報"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(22, 17)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 12)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "測地系"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnShien)
        Me.GroupBox6.Controls.Add(Me.btnNon)
        Me.GroupBox6.Controls.Add(Me.Label59)
        Me.GroupBox6.Controls.Add(Me.Label60)
        Me.GroupBox6.Controls.Add(Me.Label61)
        Me.GroupBox6.Controls.Add(Me.txtS_Sec)
        Me.GroupBox6.Controls.Add(Me.txtS_Min)
        Me.GroupBox6.Controls.Add(Me.txtS_Do)
        Me.GroupBox6.Controls.Add(Me.Label62)
        Me.GroupBox6.Controls.Add(Me.Label55)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Controls.Add(Me.Label57)
        Me.GroupBox6.Controls.Add(Me.txtN_Sec)
        Me.GroupBox6.Controls.Add(Me.txtN_Min)
        Me.GroupBox6.Controls.Add(Me.txtN_Do)
        Me.GroupBox6.Controls.Add(Me.Label58)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.Label53)
        Me.GroupBox6.Controls.Add(Me.txtE_Sec)
        Me.GroupBox6.Controls.Add(Me.txtE_Min)
        Me.GroupBox6.Controls.Add(Me.txtE_Do)
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.txtW_Sec)
        Me.GroupBox6.Controls.Add(Me.txtW_Min)
        Me.GroupBox6.Controls.Add(Me.txtW_do)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Location = New System.Drawing.Point(17, 347)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(529, 132)
        Me.GroupBox6.TabIndex = 20
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "境界座標情報"
        '
        'btnShien
        '
        Me.btnShien.Location = New System.Drawing.Point(371, 18)
        Me.btnShien.Name = "btnShien"
        Me.btnShien.Size = New System.Drawing.Size(114, 39)
        Me.btnShien.TabIndex = 33
        Me.btnShien.Text = "境界座標入力支援サービスを利用する"
        Me.btnShien.UseVisualStyleBackColor = True
        '
        'btnNon
        '
        Me.btnNon.Location = New System.Drawing.Point(371, 94)
        Me.btnNon.Name = "btnNon"
        Me.btnNon.Size = New System.Drawing.Size(114, 23)
        Me.btnNon.TabIndex = 34
        Me.btnNon.Text = "該当無し"
        Me.btnNon.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(332, 101)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(17, 12)
        Me.Label59.TabIndex = 34
        Me.Label59.Text = "秒"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(264, 101)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(17, 12)
        Me.Label60.TabIndex = 35
        Me.Label60.Text = "分"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(197, 101)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(17, 12)
        Me.Label61.TabIndex = 36
        Me.Label61.Text = "度"
        '
        'txtS_Sec
        '
        Me.txtS_Sec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS_Sec.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtS_Sec.Location = New System.Drawing.Point(296, 97)
        Me.txtS_Sec.MaxLength = 2
        Me.txtS_Sec.Name = "txtS_Sec"
        Me.txtS_Sec.Size = New System.Drawing.Size(30, 20)
        Me.txtS_Sec.TabIndex = 32
        Me.txtS_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtS_Min
        '
        Me.txtS_Min.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS_Min.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtS_Min.Location = New System.Drawing.Point(228, 97)
        Me.txtS_Min.MaxLength = 2
        Me.txtS_Min.Name = "txtS_Min"
        Me.txtS_Min.Size = New System.Drawing.Size(30, 20)
        Me.txtS_Min.TabIndex = 31
        Me.txtS_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtS_Do
        '
        Me.txtS_Do.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS_Do.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtS_Do.Location = New System.Drawing.Point(145, 97)
        Me.txtS_Do.MaxLength = 4
        Me.txtS_Do.Name = "txtS_Do"
        Me.txtS_Do.Size = New System.Drawing.Size(46, 20)
        Me.txtS_Do.TabIndex = 30
        Me.txtS_Do.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(38, 101)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(101, 12)
        Me.Label62.TabIndex = 30
        Me.Label62.Text = "南側境界座標経度"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(332, 75)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(17, 12)
        Me.Label55.TabIndex = 27
        Me.Label55.Text = "秒"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(264, 75)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(17, 12)
        Me.Label56.TabIndex = 28
        Me.Label56.Text = "分"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(197, 75)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(17, 12)
        Me.Label57.TabIndex = 29
        Me.Label57.Text = "度"
        '
        'txtN_Sec
        '
        Me.txtN_Sec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtN_Sec.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtN_Sec.Location = New System.Drawing.Point(296, 71)
        Me.txtN_Sec.MaxLength = 2
        Me.txtN_Sec.Name = "txtN_Sec"
        Me.txtN_Sec.Size = New System.Drawing.Size(30, 20)
        Me.txtN_Sec.TabIndex = 29
        Me.txtN_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN_Min
        '
        Me.txtN_Min.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtN_Min.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtN_Min.Location = New System.Drawing.Point(228, 71)
        Me.txtN_Min.MaxLength = 2
        Me.txtN_Min.Name = "txtN_Min"
        Me.txtN_Min.Size = New System.Drawing.Size(30, 20)
        Me.txtN_Min.TabIndex = 28
        Me.txtN_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN_Do
        '
        Me.txtN_Do.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtN_Do.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtN_Do.Location = New System.Drawing.Point(145, 71)
        Me.txtN_Do.MaxLength = 4
        Me.txtN_Do.Name = "txtN_Do"
        Me.txtN_Do.Size = New System.Drawing.Size(46, 20)
        Me.txtN_Do.TabIndex = 27
        Me.txtN_Do.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(38, 75)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(101, 12)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "北側境界座標経度"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(332, 49)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 12)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "秒"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(264, 49)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(17, 12)
        Me.Label52.TabIndex = 21
        Me.Label52.Text = "分"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(197, 49)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(17, 12)
        Me.Label53.TabIndex = 22
        Me.Label53.Text = "度"
        '
        'txtE_Sec
        '
        Me.txtE_Sec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtE_Sec.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtE_Sec.Location = New System.Drawing.Point(296, 45)
        Me.txtE_Sec.MaxLength = 2
        Me.txtE_Sec.Name = "txtE_Sec"
        Me.txtE_Sec.Size = New System.Drawing.Size(30, 20)
        Me.txtE_Sec.TabIndex = 26
        Me.txtE_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE_Min
        '
        Me.txtE_Min.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtE_Min.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtE_Min.Location = New System.Drawing.Point(228, 45)
        Me.txtE_Min.MaxLength = 2
        Me.txtE_Min.Name = "txtE_Min"
        Me.txtE_Min.Size = New System.Drawing.Size(30, 20)
        Me.txtE_Min.TabIndex = 25
        Me.txtE_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE_Do
        '
        Me.txtE_Do.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtE_Do.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtE_Do.Location = New System.Drawing.Point(145, 45)
        Me.txtE_Do.MaxLength = 4
        Me.txtE_Do.Name = "txtE_Do"
        Me.txtE_Do.Size = New System.Drawing.Size(46, 20)
        Me.txtE_Do.TabIndex = 24
        Me.txtE_Do.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(38, 49)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(101, 12)
        Me.Label54.TabIndex = 16
        Me.Label54.Text = "東側境界座標経度"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(332, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(17, 12)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "秒"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(264, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(17, 12)
        Me.Label38.TabIndex = 15
        Me.Label38.Text = "分"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(197, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "度"
        '
        'txtW_Sec
        '
        Me.txtW_Sec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtW_Sec.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtW_Sec.Location = New System.Drawing.Point(296, 19)
        Me.txtW_Sec.MaxLength = 2
        Me.txtW_Sec.Name = "txtW_Sec"
        Me.txtW_Sec.Size = New System.Drawing.Size(30, 20)
        Me.txtW_Sec.TabIndex = 23
        Me.txtW_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtW_Min
        '
        Me.txtW_Min.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtW_Min.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtW_Min.Location = New System.Drawing.Point(228, 19)
        Me.txtW_Min.MaxLength = 2
        Me.txtW_Min.Name = "txtW_Min"
        Me.txtW_Min.Size = New System.Drawing.Size(30, 20)
        Me.txtW_Min.TabIndex = 22
        Me.txtW_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtW_do
        '
        Me.txtW_do.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtW_do.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtW_do.Location = New System.Drawing.Point(145, 19)
        Me.txtW_do.MaxLength = 4
        Me.txtW_do.Name = "txtW_do"
        Me.txtW_do.Size = New System.Drawing.Size(46, 20)
        Me.txtW_do.TabIndex = 21
        Me.txtW_do.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(38, 23)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(101, 12)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "西側境界座標経度"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btn_SuiSel)
        Me.GroupBox5.Controls.Add(Me.btnKyoriDel)
        Me.GroupBox5.Controls.Add(Me.btnKyoriADD)
        Me.GroupBox5.Controls.Add(Me.btnSokuDel)
        Me.GroupBox5.Controls.Add(Me.btnSokuADD)
        Me.GroupBox5.Controls.Add(Me.btnWayCDel)
        Me.GroupBox5.Controls.Add(Me.btnWayCADD)
        Me.GroupBox5.Controls.Add(Me.btnKasenDel)
        Me.GroupBox5.Controls.Add(Me.btnKasenADD)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.lstKyori)
        Me.GroupBox5.Controls.Add(Me.lstSoku)
        Me.GroupBox5.Controls.Add(Me.lstWayC)
        Me.GroupBox5.Controls.Add(Me.lstKasen)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.cmbKendo)
        Me.GroupBox5.Controls.Add(Me.cmbSuiDel)
        Me.GroupBox5.Controls.Add(Me.cmbSuiADD)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.txtRosen)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.cmbSuiNo)
        Me.GroupBox5.Location = New System.Drawing.Point(17, 40)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(529, 301)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "水系-路線情報"
        '
        'btn_SuiSel
        '
        Me.btn_SuiSel.Enabled = False
        Me.btn_SuiSel.Location = New System.Drawing.Point(482, 44)
        Me.btn_SuiSel.Name = "btn_SuiSel"
        Me.btn_SuiSel.Size = New System.Drawing.Size(39, 23)
        Me.btn_SuiSel.TabIndex = 6
        Me.btn_SuiSel.Text = "選択"
        Me.btn_SuiSel.UseVisualStyleBackColor = True
        '
        'btnKyoriDel
        '
        Me.btnKyoriDel.Enabled = False
        Me.btnKyoriDel.Location = New System.Drawing.Point(482, 237)
        Me.btnKyoriDel.Name = "btnKyoriDel"
        Me.btnKyoriDel.Size = New System.Drawing.Size(39, 23)
        Me.btnKyoriDel.TabIndex = 19
        Me.btnKyoriDel.Text = "削除"
        Me.btnKyoriDel.UseVisualStyleBackColor = True
        '
        'btnKyoriADD
        '
        Me.btnKyoriADD.Enabled = False
        Me.btnKyoriADD.Location = New System.Drawing.Point(482, 211)
        Me.btnKyoriADD.Name = "btnKyoriADD"
        Me.btnKyoriADD.Size = New System.Drawing.Size(39, 23)
        Me.btnKyoriADD.TabIndex = 18
        Me.btnKyoriADD.Text = "追加"
        Me.btnKyoriADD.UseVisualStyleBackColor = True
        '
        'btnSokuDel
        '
        Me.btnSokuDel.Enabled = False
        Me.btnSokuDel.Location = New System.Drawing.Point(217, 237)
        Me.btnSokuDel.Name = "btnSokuDel"
        Me.btnSokuDel.Size = New System.Drawing.Size(39, 23)
        Me.btnSokuDel.TabIndex = 16
        Me.btnSokuDel.Text = "削除"
        Me.btnSokuDel.UseVisualStyleBackColor = True
        '
        'btnSokuADD
        '
        Me.btnSokuADD.Enabled = False
        Me.btnSokuADD.Location = New System.Drawing.Point(217, 211)
        Me.btnSokuADD.Name = "btnSokuADD"
        Me.btnSokuADD.Size = New System.Drawing.Size(39, 23)
        Me.btnSokuADD.TabIndex = 15
        Me.btnSokuADD.Text = "追加"
        Me.btnSokuADD.UseVisualStyleBackColor = True
        '
        'btnWayCDel
        '
        Me.btnWayCDel.Enabled = False
        Me.btnWayCDel.Location = New System.Drawing.Point(482, 127)
        Me.btnWayCDel.Name = "btnWayCDel"
        Me.btnWayCDel.Size = New System.Drawing.Size(39, 23)
        Me.btnWayCDel.TabIndex = 13
        Me.btnWayCDel.Text = "削除"
        Me.btnWayCDel.UseVisualStyleBackColor = True
        '
        'btnWayCADD
        '
        Me.btnWayCADD.Enabled = False
        Me.btnWayCADD.Location = New System.Drawing.Point(482, 101)
        Me.btnWayCADD.Name = "btnWayCADD"
        Me.btnWayCADD.Size = New System.Drawing.Size(39, 23)
        Me.btnWayCADD.TabIndex = 12
        Me.btnWayCADD.Text = "追加"
        Me.btnWayCADD.UseVisualStyleBackColor = True
        '
        'btnKasenDel
        '
        Me.btnKasenDel.Enabled = False
        Me.btnKasenDel.Location = New System.Drawing.Point(217, 127)
        Me.btnKasenDel.Name = "btnKasenDel"
        Me.btnKasenDel.Size = New System.Drawing.Size(39, 23)
        Me.btnKasenDel.TabIndex = 10
        Me.btnKasenDel.Text = "削除"
        Me.btnKasenDel.UseVisualStyleBackColor = True
        '
        'btnKasenADD
        '
        Me.btnKasenADD.Enabled = False
        Me.btnKasenADD.Location = New System.Drawing.Point(217, 101)
        Me.btnKasenADD.Name = "btnKasenADD"
        Me.btnKasenADD.Size = New System.Drawing.Size(39, 23)
        Me.btnKasenADD.TabIndex = 9
        Me.btnKasenADD.Text = "追加"
        Me.btnKasenADD.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(271, 196)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 12)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "距離標情報"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 196)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 12)
        Me.Label34.TabIndex = 21
        Me.Label34.Text = "測点情報"
        '
        'lstKyori
        '
        Me.lstKyori.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lstKyori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstKyori.FullRowSelect = True
        Me.lstKyori.GridLines = True
        Me.lstKyori.HideSelection = False
        Me.lstKyori.Location = New System.Drawing.Point(273, 211)
        Me.lstKyori.MultiSelect = False
        Me.lstKyori.Name = "lstKyori"
        Me.lstKyori.Size = New System.Drawing.Size(203, 79)
        Me.lstKyori.TabIndex = 17
        Me.lstKyori.UseCompatibleStateImageBehavior = False
        Me.lstKyori.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "No."
        Me.ColumnHeader10.Width = 33
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "起点側"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 74
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "終点側"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 74
        '
        'lstSoku
        '
        Me.lstSoku.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstSoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstSoku.FullRowSelect = True
        Me.lstSoku.GridLines = True
        Me.lstSoku.HideSelection = False
        Me.lstSoku.Location = New System.Drawing.Point(8, 211)
        Me.lstSoku.MultiSelect = False
        Me.lstSoku.Name = "lstSoku"
        Me.lstSoku.Size = New System.Drawing.Size(203, 79)
        Me.lstSoku.TabIndex = 14
        Me.lstSoku.UseCompatibleStateImageBehavior = False
        Me.lstSoku.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "No."
        Me.ColumnHeader8.Width = 33
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "起点側"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 74
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "終点側"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 74
        '
        'lstWayC
        '
        Me.lstWayC.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader2})
        Me.lstWayC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstWayC.FullRowSelect = True
        Me.lstWayC.GridLines = True
        Me.lstWayC.HideSelection = False
        Me.lstWayC.Location = New System.Drawing.Point(273, 101)
        Me.lstWayC.MultiSelect = False
        Me.lstWayC.Name = "lstWayC"
        Me.lstWayC.Size = New System.Drawing.Size(203, 79)
        Me.lstWayC.TabIndex = 11
        Me.lstWayC.UseCompatibleStateImageBehavior = False
        Me.lstWayC.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "No."
        Me.ColumnHeader9.Width = 33
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "左右岸上下線コード"
        Me.ColumnHeader2.Width = 149
        '
        'lstKasen
        '
        Me.lstKasen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader1})
        Me.lstKasen.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstKasen.FullRowSelect = True
        Me.lstKasen.GridLines = True
        Me.lstKasen.HideSelection = False
        Me.lstKasen.Location = New System.Drawing.Point(8, 101)
        Me.lstKasen.MultiSelect = False
        Me.lstKasen.Name = "lstKasen"
        Me.lstKasen.Size = New System.Drawing.Size(203, 79)
        Me.lstKasen.TabIndex = 8
        Me.lstKasen.UseCompatibleStateImageBehavior = False
        Me.lstKasen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "No."
        Me.ColumnHeader7.Width = 33
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "対象河川コード"
        Me.ColumnHeader1.Width = 149
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 75)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(83, 12)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "県道-旧道区分"
        '
        'cmbKendo
        '
        Me.cmbKendo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKendo.Enabled = False
        Me.cmbKendo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKendo.FormattingEnabled = True
        Me.cmbKendo.Items.AddRange(New Object() {"0:未調査", "1:現道", "2:旧道", "3:新道"})
        Me.cmbKendo.Location = New System.Drawing.Point(101, 71)
        Me.cmbKendo.Name = "cmbKendo"
        Me.cmbKendo.Size = New System.Drawing.Size(78, 21)
        Me.cmbKendo.TabIndex = 7
        '
        'cmbSuiDel
        '
        Me.cmbSuiDel.Enabled = False
        Me.cmbSuiDel.Location = New System.Drawing.Point(271, 17)
        Me.cmbSuiDel.Name = "cmbSuiDel"
        Me.cmbSuiDel.Size = New System.Drawing.Size(65, 23)
        Me.cmbSuiDel.TabIndex = 3
        Me.cmbSuiDel.Text = "情報削除"
        Me.cmbSuiDel.UseVisualStyleBackColor = True
        '
        'cmbSuiADD
        '
        Me.cmbSuiADD.Location = New System.Drawing.Point(200, 17)
        Me.cmbSuiADD.Name = "cmbSuiADD"
        Me.cmbSuiADD.Size = New System.Drawing.Size(65, 23)
        Me.cmbSuiADD.TabIndex = 2
        Me.cmbSuiADD.Text = "情報追加"
        Me.cmbSuiADD.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
    End Sub

End Class
