Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.tv_Folder.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tv_Folder.HideSelection = False
        Me.tv_Folder.Location = New System.Drawing.Point(7, 58)
        Me.tv_Folder.Name = "tv_Folder"
        Me.tv_Folder.Size = New System.Drawing.Size(317, 538)
        Me.tv_Folder.TabIndex = 24
        '
        'LstSMN
        '
        Me.LstSMN.AllowDrop = True
        Me.LstSMN.ContextMenuStrip = Me.MenuPhoto
        Me.LstSMN.HideSelection = False
        Me.LstSMN.LargeImageList = Me.ImgView2
        Me.LstSMN.Location = New System.Drawing.Point(330, 33)
        Me.LstSMN.Name = "LstSMN"
        Me.LstSMN.Size = New System.Drawing.Size(297, 517)
        Me.LstSMN.TabIndex = 23
        Me.LstSMN.UseCompatibleStateImageBehavior = False
        Me.LstSMN.View = System.Windows.Forms.View.List
        '
        'MainTab3
        '
        Me.MainTab3.BackColor = System.Drawing.SystemColors.Control
        Me.MainTab3.Controls.Add(Me.tabDoboku20_5)
        Me.MainTab3.Controls.Add(Me.tabKoukan20_5)
        Me.MainTab3.Controls.Add(Me.gbKoukan)
        Me.MainTab3.Location = New System.Drawing.Point(4, 22)
        Me.MainTab3.Name = "MainTab3"
        Me.MainTab3.Size = New System.Drawing.Size(633, 598)
        Me.MainTab3.TabIndex = 2
        Me.MainTab3.Text = "電子納品用管理項目"
        '
        'tabDoboku20_5
        '
        Me.tabDoboku20_5.Controls.Add(Me.tpG1)
        Me.tabDoboku20_5.Controls.Add(Me.tpG2)
        Me.tabDoboku20_5.Controls.Add(Me.tpG4)
        Me.tabDoboku20_5.Controls.Add(Me.tpG3)
        Me.tabDoboku20_5.Location = New System.Drawing.Point(562, 12)
        Me.tabDoboku20_5.Name = "tabDoboku20_5"
        Me.tabDoboku20_5.SelectedIndex = 0
        Me.tabDoboku20_5.Size = New System.Drawing.Size(592, 523)
        Me.tabDoboku20_5.TabIndex = 1
        Me.tabDoboku20_5.Visible = False
        '
        'tpG1
        '
        Me.tpG1.BackColor = System.Drawing.SystemColors.Control
        Me.tpG1.Controls.Add(Me.txtGName)
        Me.tpG1.Controls.Add(Me.Label78)
        Me.tpG1.Controls.Add(Me.txtSCode)
        Me.tpG1.Controls.Add(Me.Label79)
        Me.tpG1.Controls.Add(Me.cmbVerNo1)
        Me.tpG1.Controls.Add(Me.btnADDDel1)
        Me.tpG1.Controls.Add(Me.btnAdrADD1)
        Me.tpG1.Controls.Add(Me.Label69)
        Me.tpG1.Controls.Add(Me.Label72)
        Me.tpG1.Controls.Add(Me.dtpEdDate1)
        Me.tpG1.Controls.Add(Me.dtpStDate1)
        Me.tpG1.Controls.Add(Me.Label73)
        Me.tpG1.Controls.Add(Me.Label74)
        Me.tpG1.Controls.Add(Me.Label75)
        Me.tpG1.Controls.Add(Me.lstAdr1)
        Me.tpG1.Controls.Add(Me.txtKouGNo)
        Me.tpG1.Controls.Add(Me.Label76)
        Me.tpG1.Controls.Add(Me.Label77)
        Me.tpG1.Location = New System.Drawing.Point(4, 22)
        Me.tpG1.Name = "tpG1"
        Me.tpG1.Padding = New System.Windows.Forms.Padding(3)
        Me.tpG1.Size = New System.Drawing.Size(584, 497)
        Me.tpG1.TabIndex = 0
        Me.tpG1.Text = "業務件名等"
        '
        'txtGName
        '
        Me.txtGName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGName.Location = New System.Drawing.Point(115, 80)
        Me.txtGName.MaxLength = 127
        Me.txtGName.Name = "txtGName"
        Me.txtGName.Size = New System.Drawing.Size(427, 20)
        Me.txtGName.TabIndex = 3
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(26, 84)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(53, 12)
        Me.Label78.TabIndex = 50
        Me.Label78.Text = "業務名称"
        '
        'txtSCode
        '
        Me.txtSCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSCode.Location = New System.Drawing.Point(115, 54)
        Me.txtSCode.MaxLength = 30
        Me.txtSCode.Name = "txtSCode"
        Me.txtSCode.Size = New System.Drawing.Size(314, 20)
        Me.txtSCode.TabIndex = 2
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(26, 58)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(68, 12)
        Me.Label79.TabIndex = 49
        Me.Label79.Text = "設計書コード"
        '
        'cmbVerNo1
        '
        Me.cmbVerNo1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbVerNo1.FormattingEnabled = True
        Me.cmbVerNo1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmbVerNo1.Items.AddRange(New Object() {"4.0", "4.1", "4.2", "5.0"})
        Me.cmbVerNo1.Location = New System.Drawing.Point(115, 22)
        Me.cmbVerNo1.MaxLength = 12
        Me.cmbVerNo1.Name = "cmbVerNo1"
        Me.cmbVerNo1.Size = New System.Drawing.Size(58, 21)
        Me.cmbVerNo1.TabIndex = 0
        '
        'btnADDDel1
        '
        Me.btnADDDel1.Location = New System.Drawing.Point(42, 163)
        Me.btnADDDel1.Name = "btnADDDel1"
        Me.btnADDDel1.Size = New System.Drawing.Size(49, 23)
        Me.btnADDDel1.TabIndex = 5
        Me.btnADDDel1.Text = "削除"
        Me.btnADDDel1.UseVisualStyleBackColor = True
        '
        'btnAdrADD1
        '
        Me.btnAdrADD1.Location = New System.Drawing.Point(42, 137)
        Me.btnAdrADD1.Name = "btnAdrADD1"
        Me.btnAdrADD1.Size = New System.Drawing.Size(49, 23)
        Me.btnAdrADD1.TabIndex = 4
        Me.btnAdrADD1.Text = "追加"
        Me.btnAdrADD1.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(26, 244)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(83, 12)
        Me.Label69.TabIndex = 45
        Me.Label69.Text = "履行期間-完了"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(26, 216)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(83, 12)
        Me.Label72.TabIndex = 44
        Me.Label72.Text = "履行期間-着手"
        '
        'dtpEdDate1
        '
        Me.dtpEdDate1.CustomFormat = " yyyy-MM-dd"
        Me.dtpEdDate1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpEdDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEdDate1.Location = New System.Drawing.Point(115, 237)
        Me.dtpEdDate1.Name = "dtpEdDate1"
        Me.dtpEdDate1.Size = New System.Drawing.Size(116, 22)
        Me.dtpEdDate1.TabIndex = 8
        Me.dtpEdDate1.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'dtpStDate1
        '
        Me.dtpStDate1.CalendarFont = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpStDate1.CustomFormat = " yyyy-MM-dd"
        Me.dtpStDate1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpStDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStDate1.Location = New System.Drawing.Point(115, 209)
        Me.dtpStDate1.Name = "dtpStDate1"
        Me.dtpStDate1.Size = New System.Drawing.Size(116, 22)
        Me.dtpStDate1.TabIndex = 7
        Me.dtpStDate1.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(195, 31)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(53, 12)
        Me.Label73.TabIndex = 43
        Me.Label73.Text = "登録番号"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(26, 31)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(74, 12)
        Me.Label74.TabIndex = 42
        Me.Label74.Text = "バージョン番号"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(26, 122)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(53, 12)
        Me.Label75.TabIndex = 41
        Me.Label75.Text = "住所情報"
        '
        'lstAdr1
        '
        Me.lstAdr1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lstAdr1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstAdr1.FullRowSelect = True
        Me.lstAdr1.GridLines = True
        Me.lstAdr1.HideSelection = False
        Me.lstAdr1.Location = New System.Drawing.Point(115, 116)
        Me.lstAdr1.MultiSelect = False
        Me.lstAdr1.Name = "lstAdr1"
        Me.lstAdr1.Size = New System.Drawing.Size(427, 79)
        Me.lstAdr1.TabIndex = 6
        Me.lstAdr1.UseCompatibleStateImageBehavior = False
        Me.lstAdr1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "住所コード"
        Me.ColumnHeader11.Width = 76
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "住所"
        Me.ColumnHeader12.Width = 330
        '
        'txtKouGNo
        '
        Me.txtKouGNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKouGNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKouGNo.Location = New System.Drawing.Point(292, 22)
        Me.txtKouGNo.MaxLength = 11
        Me.txtKouGNo.Name = "txtKouGNo"
        Me.txtKouGNo.Size = New System.Drawing.Size(137, 20)
        Me.txtKouGNo.TabIndex = 1
        Me.txtKouGNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(195, 19)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(91, 12)
        Me.Label76.TabIndex = 35
        Me.Label76.Text = "業務実績システム"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(26, 19)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(91, 12)
        Me.Label77.TabIndex = 34
        Me.Label77.Text = "業務実績システム"
        '
        'tpG2
        '
        Me.tpG2.BackColor = System.Drawing.SystemColors.Control
        Me.tpG2.Controls.Add(Me.Label80)
        Me.tpG2.Controls.Add(Me.GroupBox10)
        Me.tpG2.Controls.Add(Me.GroupBox11)
        Me.tpG2.Controls.Add(Me.cmbSoku1)
        Me.tpG2.Location = New System.Drawing.Point(4, 22)
        Me.tpG2.Name = "tpG2"
        Me.tpG2.Padding = New System.Windows.Forms.Padding(3)
        Me.tpG2.Size = New System.Drawing.Size(584, 497)
        Me.tpG2.TabIndex = 1
        Me.tpG2.Text = "場所情報"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(33, 20)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(41, 12)
        Me.Label80.TabIndex = 7
        Me.Label80.Text = "測地系"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.btnShien1)
        Me.GroupBox10.Controls.Add(Me.btnNon1)
        Me.GroupBox10.Controls.Add(Me.Label81)
        Me.GroupBox10.Controls.Add(Me.Label82)
        Me.GroupBox10.Controls.Add(Me.Label83)
        Me.GroupBox10.Controls.Add(Me.txtS_Sec1)
        Me.GroupBox10.Controls.Add(Me.txtS_Min1)
        Me.GroupBox10.Controls.Add(Me.txtN_Do1)
        Me.GroupBox10.Controls.Add(Me.Label84)
        Me.GroupBox10.Controls.Add(Me.Label85)
        Me.GroupBox10.Controls.Add(Me.Label86)
        Me.GroupBox10.Controls.Add(Me.Label87)
        Me.GroupBox10.Controls.Add(Me.txtN_Sec1)
        Me.GroupBox10.Controls.Add(Me.txtN_Min1)
        Me.GroupBox10.Controls.Add(Me.txtS_Do1)
        Me.GroupBox10.Controls.Add(Me.Label88)
        Me.GroupBox10.Controls.Add(Me.Label89)
        Me.GroupBox10.Controls.Add(Me.Label90)
        Me.GroupBox10.Controls.Add(Me.Label91)
        Me.GroupBox10.Controls.Add(Me.txtE_Sec1)
        Me.GroupBox10.Controls.Add(Me.txtE_Min1)
        Me.GroupBox10.Controls.Add(Me.txtE_Do1)
        Me.GroupBox10.Controls.Add(Me.Label92)
        Me.GroupBox10.Controls.Add(Me.Label93)
        Me.GroupBox10.Controls.Add(Me.Label94)
        Me.GroupBox10.Controls.Add(Me.Label95)
        Me.GroupBox10.Controls.Add(Me.txtW_Sec1)
        Me.GroupBox10.Controls.Add(Me.txtW_Min1)
        Me.GroupBox10.Controls.Add(Me.txtW_Do1)
        Me.GroupBox10.Controls.Add(Me.Label96)
        Me.GroupBox10.Location = New System.Drawing.Point(28, 350)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(529, 132)
        Me.GroupBox10.TabIndex = 21
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "境界座標情報"
        '
        'btnShien1
        '
        Me.btnShien1.Location = New System.Drawing.Point(371, 18)
        Me.btnShien1.Name = "btnShien1"
        Me.btnShien1.Size = New System.Drawing.Size(114, 39)
        Me.btnShien1.TabIndex = 34
        Me.btnShien1.Text = "境界座標入力支援サービスを利用する"
        Me.btnShien1.UseVisualStyleBackColor = True
        '
        'btnNon1
        '
        Me.btnNon1.Location = New System.Drawing.Point(371, 94)
        Me.btnNon1.Name = "btnNon1"
        Me.btnNon1.Size = New System.Drawing.Size(114, 23)
        Me.btnNon1.TabIndex = 35
        Me.btnNon1.Text = "該当無し"
        Me.btnNon1.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(332, 101)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(17, 12)
        Me.Label81.TabIndex = 34
        Me.Label81.Text = "秒"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(264, 101)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(17, 12)
        Me.Label82.TabIndex = 35
        Me.Label82.Text = "分"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(197, 101)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(17, 12)
        Me.Label83.TabIndex = 36
        Me.Label83.Text = "度"
        '
        'txtS_Sec1
        '
        Me.txtS_Sec1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS_Sec1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtS_Sec1.Location = New System.Drawing.Point(296, 97)
        Me.txtS_Sec1.MaxLength = 2
        Me.txtS_Sec1.Name = "txtS_Sec1"
        Me.txtS_Sec1.Size = New System.Drawing.Size(30, 20)
        Me.txtS_Sec1.TabIndex = 33
        Me.txtS_Sec1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtS_Min1
        '
        Me.txtS_Min1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS_Min1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtS_Min1.Location = New System.Drawing.Point(228, 97)
        Me.txtS_Min1.MaxLength = 2
        Me.txtS_Min1.Name = "txtS_Min1"
        Me.txtS_Min1.Size = New System.Drawing.Size(30, 20)
        Me.txtS_Min1.TabIndex = 32
        Me.txtS_Min1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN_Do1
        '
        Me.txtN_Do1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtN_Do1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtN_Do1.Location = New System.Drawing.Point(145, 71)
        Me.txtN_Do1.MaxLength = 4
        Me.txtN_Do1.Name = "txtN_Do1"
        Me.txtN_Do1.Size = New System.Drawing.Size(46, 20)
        Me.txtN_Do1.TabIndex = 28
        Me.txtN_Do1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(38, 101)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(101, 12)
        Me.Label84.TabIndex = 30
        Me.Label84.Text = "南側境界座標経度"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(332, 75)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(17, 12)
        Me.Label85.TabIndex = 27
        Me.Label85.Text = "秒"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(264, 75)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(17, 12)
        Me.Label86.TabIndex = 28
        Me.Label86.Text = "分"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(197, 75)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(17, 12)
        Me.Label87.TabIndex = 29
        Me.Label87.Text = "度"
        '
        'txtN_Sec1
        '
        Me.txtN_Sec1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtN_Sec1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtN_Sec1.Location = New System.Drawing.Point(296, 71)
        Me.txtN_Sec1.MaxLength = 2
        Me.txtN_Sec1.Name = "txtN_Sec1"
        Me.txtN_Sec1.Size = New System.Drawing.Size(30, 20)
        Me.txtN_Sec1.TabIndex = 30
        Me.txtN_Sec1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN_Min1
        '
        Me.txtN_Min1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtN_Min1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtN_Min1.Location = New System.Drawing.Point(228, 71)
        Me.txtN_Min1.MaxLength = 2
        Me.txtN_Min1.Name = "txtN_Min1"
        Me.txtN_Min1.Size = New System.Drawing.Size(30, 20)
        Me.txtN_Min1.TabIndex = 29
        Me.txtN_Min1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtS_Do1
        '
        Me.txtS_Do1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtS_Do1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtS_Do1.Location = New System.Drawing.Point(145, 97)
        Me.txtS_Do1.MaxLength = 4
        Me.txtS_Do1.Name = "txtS_Do1"
        Me.txtS_Do1.Size = New System.Drawing.Size(46, 20)
        Me.txtS_Do1.TabIndex = 31
        Me.txtS_Do1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(38, 75)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(101, 12)
        Me.Label88.TabIndex = 23
        Me.Label88.Text = "北側境界座標経度"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(332, 49)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(17, 12)
        Me.Label89.TabIndex = 20
        Me.Label89.Text = "秒"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(264, 49)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(17, 12)
        Me.Label90.TabIndex = 21
        Me.Label90.Text = "分"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(197, 49)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(17, 12)
        Me.Label91.TabIndex = 22
        Me.Label91.Text = "度"
        '
        'txtE_Sec1
        '
        Me.txtE_Sec1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtE_Sec1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtE_Sec1.Location = New System.Drawing.Point(296, 45)
        Me.txtE_Sec1.MaxLength = 2
        Me.txtE_Sec1.Name = "txtE_Sec1"
        Me.txtE_Sec1.Size = New System.Drawing.Size(30, 20)
        Me.txtE_Sec1.TabIndex = 27
        Me.txtE_Sec1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE_Min1
        '
        Me.txtE_Min1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtE_Min1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtE_Min1.Location = New System.Drawing.Point(228, 45)
        Me.txtE_Min1.MaxLength = 2
        Me.txtE_Min1.Name = "txtE_Min1"
        Me.txtE_Min1.Size = New System.Drawing.Size(30, 20)
        Me.txtE_Min1.TabIndex = 26
        Me.txtE_Min1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE_Do1
        '
        Me.txtE_Do1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtE_Do1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtE_Do1.Location = New System.Drawing.Point(145, 45)
        Me.txtE_Do1.MaxLength = 4
        Me.txtE_Do1.Name = "txtE_Do1"
        Me.txtE_Do1.Size = New System.Drawing.Size(46, 20)
        Me.txtE_Do1.TabIndex = 25
        Me.txtE_Do1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(38, 49)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(101, 12)
        Me.Label92.TabIndex = 16
        Me.Label92.Text = "東側境界座標経度"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(332, 23)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(17, 12)
        Me.Label93.TabIndex = 15
        Me.Label93.Text = "秒"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(264, 23)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(17, 12)
        Me.Label94.TabIndex = 15
        Me.Label94.Text = "分"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(197, 23)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(17, 12)
        Me.Label95.TabIndex = 15
        Me.Label95.Text = "度"
        '
        'txtW_Sec1
        '
        Me.txtW_Sec1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtW_Sec1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtW_Sec1.Location = New System.Drawing.Point(296, 19)
        Me.txtW_Sec1.MaxLength = 2
        Me.txtW_Sec1.Name = "txtW_Sec1"
        Me.txtW_Sec1.Size = New System.Drawing.Size(30, 20)
        Me.txtW_Sec1.TabIndex = 24
        Me.txtW_Sec1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtW_Min1
        '
        Me.txtW_Min1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtW_Min1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtW_Min1.Location = New System.Drawing.Point(228, 19)
        Me.txtW_Min1.MaxLength = 2
        Me.txtW_Min1.Name = "txtW_Min1"
        Me.txtW_Min1.Size = New System.Drawing.Size(30, 20)
        Me.txtW_Min1.TabIndex = 23
        Me.txtW_Min1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtW_Do1
        '
        Me.txtW_Do1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtW_Do1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtW_Do1.Location = New System.Drawing.Point(145, 19)
        Me.txtW_Do1.MaxLength = 4
        Me.txtW_Do1.Name = "txtW_Do1"
        Me.txtW_Do1.Size = New System.Drawing.Size(46, 20)
        Me.txtW_Do1.TabIndex = 22
        Me.txtW_Do1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(38, 23)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(101, 12)
        Me.Label96.TabIndex = 13
        Me.Label96.Text = "西側境界座標経度"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.btn_SuiSel1)
        Me.GroupBox11.Controls.Add(Me.txtRosenC)
        Me.GroupBox11.Controls.Add(Me.Label134)
        Me.GroupBox11.Controls.Add(Me.btnKyoriDel1)
        Me.GroupBox11.Controls.Add(Me.btnKyoriADD1)
        Me.GroupBox11.Controls.Add(Me.btnSokuDel1)
        Me.GroupBox11.Controls.Add(Me.btnSokuADD1)
        Me.GroupBox11.Controls.Add(Me.btnWayCDel1)
        Me.GroupBox11.Controls.Add(Me.btnWayCADD1)
        Me.GroupBox11.Controls.Add(Me.btnKasenDel1)
        Me.GroupBox11.Controls.Add(Me.btnKasenADD1)
        Me.GroupBox11.Controls.Add(Me.Label97)
        Me.GroupBox11.Controls.Add(Me.Label98)
        Me.GroupBox11.Controls.Add(Me.lstKyori1)
        Me.GroupBox11.Controls.Add(Me.lstSoku1)
        Me.GroupBox11.Controls.Add(Me.lstWayC1)
        Me.GroupBox11.Controls.Add(Me.lstKasen1)
        Me.GroupBox11.Controls.Add(Me.Label99)
        Me.GroupBox11.Controls.Add(Me.cmbKendo1)
        Me.GroupBox11.Controls.Add(Me.cmbSuiDel1)
        Me.GroupBox11.Controls.Add(Me.cmbSuiADD1)
        Me.GroupBox11.Controls.Add(Me.Label100)
        Me.GroupBox11.Controls.Add(Me.txtRosen1)
        Me.GroupBox11.Controls.Add(Me.Label101)
        Me.GroupBox11.Controls.Add(Me.cmbSuiNo1)
        Me.GroupBox11.Location = New System.Drawing.Point(28, 43)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(529, 301)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "水系-路線情報"
        '
        'btn_SuiSel1
        '
        Me.btn_SuiSel1.Enabled = False
        Me.btn_SuiSel1.Location = New System.Drawing.Point(482, 44)
        Me.btn_SuiSel1.Name = "btn_SuiSel1"
        Me.btn_SuiSel1.Size = New System.Drawing.Size(39, 23)
        Me.btn_SuiSel1.TabIndex = 6
        Me.btn_SuiSel1.Text = "選択"
        Me.btn_SuiSel1.UseVisualStyleBackColor = True
        '
        'txtRosenC
        '
        Me.txtRosenC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRosenC.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRosenC.Location = New System.Drawing.Point(101, 71)
        Me.txtRosenC.MaxLength = 10
        Me.txtRosenC.Name = "txtRosenC"
        Me.txtRosenC.Size = New System.Drawing.Size(90, 20)
        Me.txtRosenC.TabIndex = 7
        Me.txtRosenC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(39, 75)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(56, 12)
        Me.Label134.TabIndex = 51
        Me.Label134.Text = "路線コード"
        '
        'btnKyoriDel1
        '
        Me.btnKyoriDel1.Enabled = False
        Me.btnKyoriDel1.Location = New System.Drawing.Point(482, 237)
        Me.btnKyoriDel1.Name = "btnKyoriDel1"
        Me.btnKyoriDel1.Size = New System.Drawing.Size(39, 23)
        Me.btnKyoriDel1.TabIndex = 20
        Me.btnKyoriDel1.Text = "削除"
        Me.btnKyoriDel1.UseVisualStyleBackColor = True
        '
        'btnKyoriADD1
        '
        Me.btnKyoriADD1.Enabled = False
        Me.btnKyoriADD1.Location = New System.Drawing.Point(482, 211)
        Me.btnKyoriADD1.Name = "btnKyoriADD1"
        Me.btnKyoriADD1.Size = New System.Drawing.Size(39, 23)
        Me.btnKyoriADD1.TabIndex = 19
        Me.btnKyoriADD1.Text = "追加"
        Me.btnKyoriADD1.UseVisualStyleBackColor = True
        '
        'btnSokuDel1
        '
        Me.btnSokuDel1.Enabled = False
        Me.btnSokuDel1.Location = New System.Drawing.Point(217, 237)
        Me.btnSokuDel1.Name = "btnSokuDel1"
        Me.btnSokuDel1.Size = New System.Drawing.Size(39, 23)
        Me.btnSokuDel1.TabIndex = 17
        Me.btnSokuDel1.Text = "削除"
        Me.btnSokuDel1.UseVisualStyleBackColor = True
        '
        'btnSokuADD1
        '
        Me.btnSokuADD1.Enabled = False
        Me.btnSokuADD1.Location = New System.Drawing.Point(217, 211)
        Me.btnSokuADD1.Name = "btnSokuADD1"
        Me.btnSokuADD1.Size = New System.Drawing.Size(39, 23)
        Me.btnSokuADD1.TabIndex = 16
        Me.btnSokuADD1.Text = "追加"
        Me.btnSokuADD1.UseVisualStyleBackColor = True
        '
        'btnWayCDel1
        '
        Me.btnWayCDel1.Enabled = False
        Me.btnWayCDel1.Location = New System.Drawing.Point(482, 127)
        Me.btnWayCDel1.Name = "btnWayCDel1"
        Me.btnWayCDel1.Size = New System.Drawing.Size(39, 23)
        Me.btnWayCDel1.TabIndex = 14
        Me.btnWayCDel1.Text = "削除"
        Me.btnWayCDel1.UseVisualStyleBackColor = True
        '
        'btnWayCADD1
        '
        Me.btnWayCADD1.Enabled = False
        Me.btnWayCADD1.Location = New System.Drawing.Point(482, 101)
        Me.btnWayCADD1.Name = "btnWayCADD1"
        Me.btnWayCADD1.Size = New System.Drawing.Size(39, 23)
        Me.btnWayCADD1.TabIndex = 13
        Me.btnWayCADD1.Text = "追加"
        Me.btnWayCADD1.UseVisualStyleBackColor = True
        '
        'btnKasenDel1
        '
        Me.btnKasenDel1.Enabled = False
        Me.btnKasenDel1.Location = New System.Drawing.Point(217, 127)
        Me.btnKasenDel1.Name = "btnKasenDel1"
        Me.btnKasenDel1.Size = New System.Drawing.Size(39, 23)
        Me.btnKasenDel1.TabIndex = 11
        Me.btnKasenDel1.Text = "削除"
        Me.btnKasenDel1.UseVisualStyleBackColor = True
        '
        'btnKasenADD1
        '
        Me.btnKasenADD1.Enabled = False
        Me.btnKasenADD1.Location = New System.Drawing.Point(217, 101)
        Me.btnKasenADD1.Name = "btnKasenADD1"
        Me.btnKasenADD1.Size = New System.Drawing.Size(39, 23)
        Me.btnKasenADD1.TabIndex = 10
        Me.btnKasenADD1.Text = "追加"
        Me.btnKasenADD1.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(271, 196)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(65, 12)
        Me.Label97.TabIndex = 22
        Me.Label97.Text = "距離標情報"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(6, 196)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(53, 12)
        Me.Label98.TabIndex = 21
        Me.Label98.Text = "測点情報"
        '
        'lstKyori1
        '
        Me.lstKyori1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.lstKyori1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstKyori1.FullRowSelect = True
        Me.lstKyori1.GridLines = True
        Me.lstKyori1.HideSelection = False
        Me.lstKyori1.Location = New System.Drawing.Point(273, 211)
        Me.lstKyori1.MultiSelect = False
        Me.lstKyori1.Name = "lstKyori1"
        Me.lstKyori1.Size = New System.Drawing.Size(203, 79)
        Me.lstKyori1.TabIndex = 18
        Me.lstKyori1.UseCompatibleStateImageBehavior = False
        Me.lstKyori1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "No."
        Me.ColumnHeader13.Width = 33
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "起点側"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 74
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "終点側"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 74
        '
        'lstSoku1
        '
        Me.lstSoku1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18})
        Me.lstSoku1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstSoku1.FullRowSelect = True
        Me.lstSoku1.GridLines = True
        Me.lstSoku1.HideSelection = False
        Me.lstSoku1.Location = New System.Drawing.Point(8, 211)
        Me.lstSoku1.MultiSelect = False
        Me.lstSoku1.Name = "lstSoku1"
        Me.lstSoku1.Size = New System.Drawing.Size(203, 79)
        Me.lstSoku1.TabIndex = 15
        Me.lstSoku1.UseCompatibleStateImageBehavior = False
        Me.lstSoku1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "No."
        Me.ColumnHeader16.Width = 33
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "起点側"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader17.Width = 74
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "終点側"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader18.Width = 74
        '
        'lstWayC1
        '
        Me.lstWayC1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20})
        Me.lstWayC1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstWayC1.FullRowSelect = True
        Me.lstWayC1.GridLines = True
        Me.lstWayC1.HideSelection = False
        Me.lstWayC1.Location = New System.Drawing.Point(273, 101)
        Me.lstWayC1.MultiSelect = False
        Me.lstWayC1.Name = "lstWayC1"
        Me.lstWayC1.Size = New System.Drawing.Size(203, 79)
        Me.lstWayC1.TabIndex = 12
        Me.lstWayC1.UseCompatibleStateImageBehavior = False
        Me.lstWayC1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "No."
        Me.ColumnHeader19.Width = 33
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "左右岸上下線コード"
        Me.ColumnHeader20.Width = 149
        '
        'lstKasen1
        '
        Me.lstKasen1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22})
        Me.lstKasen1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstKasen1.FullRowSelect = True
        Me.lstKasen1.GridLines = True
        Me.lstKasen1.HideSelection = False
        Me.lstKasen1.Location = New System.Drawing.Point(8, 101)
        Me.lstKasen1.MultiSelect = False
        Me.lstKasen1.Name = "lstKasen1"
        Me.lstKasen1.Size = New System.Drawing.Size(203, 79)
        Me.lstKasen1.TabIndex = 9
        Me.lstKasen1.UseCompatibleStateImageBehavior = False
        Me.lstKasen1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "No."
        Me.ColumnHeader21.Width = 33
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "対象河川コード"
        Me.ColumnHeader22.Width = 149
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(303, 74)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(83, 12)
        Me.Label99.TabIndex = 12
        Me.Label99.Text = "県道-旧道区分"
        '
        'cmbKendo1
        '
        Me.cmbKendo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKendo1.Enabled = False
        Me.cmbKendo1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKendo1.FormattingEnabled = True
        Me.cmbKendo1.Items.AddRange(New Object() {"0:未調査", "1:現道", "2:旧道", "3:新道"})
        Me.cmbKendo1.Location = New System.Drawing.Point(398, 70)
        Me.cmbKendo1.Name = "cmbKendo1"
        Me.cmbKendo1.Size = New System.Drawing.Size(78, 21)
        Me.cmbKendo1.TabIndex = 8
        '
        'cmbSuiDel1
        '
        Me.cmbSuiDel1.Enabled = False
        Me.cmbSuiDel1.Location = New System.Drawing.Point(271, 17)
        Me.cmbSuiDel1.Name = "cmbSuiDel1"
        Me.cmbSuiDel1.Size = New System.Drawing.Size(65, 23)
        Me.cmbSuiDel1.TabIndex = 4
        Me.cmbSuiDel1.Text = "情報削除"
        Me.cmbSuiDel1.UseVisualStyleBackColor = True
        '
        'cmbSuiADD1
        '
        Me.cmbSuiADD1.Location = New System.Drawing.Point(200, 17)
        Me.cmbSuiADD1.Name = "cmbSuiADD1"
        Me.cmbSuiADD1.Size = New System.Drawing.Size(65, 23)
        Me.cmbSuiADD1.TabIndex = 3
        Me.cmbSuiADD1.Text = "情報追加"
        Me.cmbSuiADD1.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(6, 49)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(89, 12)
        Me.Label100.TabIndex = 8
        Me.Label100.Text = "対象水系路線名"
        '
        'txtRosen1
        '
        Me.txtRosen1.Enabled = False
        Me.txtRosen1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRosen1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtRosen1.Location = New System.Drawing.Point(101, 45)
        Me.txtRosen1.MaxLength = 127
        Me.txtRosen1.Name = "txtRosen1"
        Me.txtRosen1.Size = New System.Drawing.Size(375, 20)
        Me.txtRosen1.TabIndex = 5
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(6, 22)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(53, 12)
        Me.Label101.TabIndex = 4
        Me.Label101.Text = "情報番号"
        '
        'cmbSuiNo1
        '
        Me.cmbSuiNo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSuiNo1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSuiNo1.FormattingEnabled = True
        Me.cmbSuiNo1.Location = New System.Drawing.Point(101, 18)
        Me.cmbSuiNo1.Name = "cmbSuiNo1"
        Me.cmbSuiNo1.Size = New System.Drawing.Size(58, 21)
        Me.cmbSuiNo1.TabIndex = 2
        '
        'cmbSoku1
        '
        Me.cmbSoku1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSoku1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSoku1.FormattingEnabled = True
        Me.cmbSoku1.Items.AddRange(New Object() {"00", "01", "02"})
        Me.cmbSoku1.Location = New System.Drawing.Point(122, 16)
        Me.cmbSoku1.Name = "cmbSoku1"
        Me.cmbSoku1.Size = New System.Drawing.Size(53, 21)
        Me.cmbSoku1.TabIndex = 0
        '
        'tpG4
        '
        Me.tpG4.BackColor = System.Drawing.SystemColors.Control
        Me.tpG4.Controls.Add(Me.grbDaihyo1)
        Me.tpG4.Controls.Add(Me.cmbShisetsuCode1)
        Me.tpG4.Controls.Add(Me.txtShisetsuName1)
        Me.tpG4.Controls.Add(Me.Label159)
        Me.tpG4.Controls.Add(Me.cmbShisetsuSoku1)
        Me.tpG4.Controls.Add(Me.Label160)
        Me.tpG4.Controls.Add(Me.Label161)
        Me.tpG4.Controls.Add(Me.btnShisetsuDEL1)
        Me.tpG4.Controls.Add(Me.btnShisetsuADD1)
        Me.tpG4.Controls.Add(Me.Label162)
        Me.tpG4.Controls.Add(Me.cmbShisetsuNo1)
        Me.tpG4.Location = New System.Drawing.Point(4, 22)
        Me.tpG4.Name = "tpG4"
        Me.tpG4.Size = New System.Drawing.Size(584, 497)
        Me.tpG4.TabIndex = 3
        Me.tpG4.Text = "施設情報"
        '
        'grbDaihyo1
        '
        Me.grbDaihyo1.Controls.Add(Me.lblZahyo1)
        Me.grbDaihyo1.Controls.Add(Me.lblIdo1)
        Me.grbDaihyo1.Controls.Add(Me.rdbZahyo1)
        Me.grbDaihyo1.Controls.Add(Me.grbIdoKei1)
        Me.grbDaihyo1.Controls.Add(Me.rdbIdo1)
        Me.grbDaihyo1.Controls.Add(Me.grbHeiZahyo1)
        Me.grbDaihyo1.Controls.Add(Me.btnShien3)
        Me.grbDaihyo1.Location = New System.Drawing.Point(19, 150)
        Me.grbDaihyo1.Name = "grbDaihyo1"
        Me.grbDaihyo1.Size = New System.Drawing.Size(506, 297)
        Me.grbDaihyo1.TabIndex = 29
        Me.grbDaihyo1.TabStop = False
        Me.grbDaihyo1.Text = "施設代表点"
        '
        'lblZahyo1
        '
        Me.lblZahyo1.AllowDrop = True
        Me.lblZahyo1.AutoSize = True
        Me.lblZahyo1.Location = New System.Drawing.Point(36, 148)
        Me.lblZahyo1.Name = "lblZahyo1"
        Me.lblZahyo1.Size = New System.Drawing.Size(77, 12)
        Me.lblZahyo1.TabIndex = 26
        Me.lblZahyo1.Text = "平面直角座標"
        Me.lblZahyo1.Visible = False
        '
        'lblIdo1
        '
        Me.lblIdo1.AutoSize = True
        Me.lblIdo1.Location = New System.Drawing.Point(36, 35)
        Me.lblIdo1.Name = "lblIdo1"
        Me.lblIdo1.Size = New System.Drawing.Size(53, 12)
        Me.lblIdo1.TabIndex = 25
        Me.lblIdo1.Text = "緯度軽度"
        Me.lblIdo1.Visible = False
        '
        'rdbZahyo1
        '
        Me.rdbZahyo1.AutoSize = True
        Me.rdbZahyo1.Location = New System.Drawing.Point(36, 146)
        Me.rdbZahyo1.Name = "rdbZahyo1"
        Me.rdbZahyo1.Size = New System.Drawing.Size(95, 16)
        Me.rdbZahyo1.TabIndex = 8
        Me.rdbZahyo1.TabStop = True
        Me.rdbZahyo1.Text = "平面直角座標"
        Me.rdbZahyo1.UseVisualStyleBackColor = True
        '
        'grbIdoKei1
        '
        Me.grbIdoKei1.Controls.Add(Me.Label138)
        Me.grbIdoKei1.Controls.Add(Me.Label139)
        Me.grbIdoKei1.Controls.Add(Me.Label140)
        Me.grbIdoKei1.Controls.Add(Me.txtK_Sec1)
        Me.grbIdoKei1.Controls.Add(Me.txtK_Min1)
        Me.grbIdoKei1.Controls.Add(Me.txtK_Do1)
        Me.grbIdoKei1.Controls.Add(Me.Label149)
        Me.grbIdoKei1.Controls.Add(Me.Label150)
        Me.grbIdoKei1.Controls.Add(Me.Label151)
        Me.grbIdoKei1.Controls.Add(Me.Label152)
        Me.grbIdoKei1.Controls.Add(Me.txtI_Sec1)
        Me.grbIdoKei1.Controls.Add(Me.txtI_Min1)
        Me.grbIdoKei1.Controls.Add(Me.txtI_Do1)
        Me.grbIdoKei1.Controls.Add(Me.Label153)
        Me.grbIdoKei1.Location = New System.Drawing.Point(36, 47)
        Me.grbIdoKei1.Name = "grbIdoKei1"
        Me.grbIdoKei1.Size = New System.Drawing.Size(330, 76)
        Me.grbIdoKei1.TabIndex = 7
        Me.grbIdoKei1.TabStop = False
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(288, 49)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(17, 12)
        Me.Label138.TabIndex = 20
        Me.Label138.Text = "秒"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(220, 49)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(17, 12)
        Me.Label139.TabIndex = 21
        Me.Label139.Text = "分"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(153, 49)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(17, 12)
        Me.Label140.TabIndex = 22
        Me.Label140.Text = "度"
        '
        'txtK_Sec1
        '
        Me.txtK_Sec1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtK_Sec1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtK_Sec1.Location = New System.Drawing.Point(252, 45)
        Me.txtK_Sec1.MaxLength = 2
        Me.txtK_Sec1.Name = "txtK_Sec1"
        Me.txtK_Sec1.Size = New System.Drawing.Size(30, 20)
        Me.txtK_Sec1.TabIndex = 12
        Me.txtK_Sec1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtK_Min1
        '
        Me.txtK_Min1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtK_Min1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtK_Min1.Location = New System.Drawing.Point(184, 45)
        Me.txtK_Min1.MaxLength = 2
        Me.txtK_Min1.Name = "txtK_Min1"
        Me.txtK_Min1.Size = New System.Drawing.Size(30, 20)
        Me.txtK_Min1.TabIndex = 11
        Me.txtK_Min1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtK_Do1
        '
        Me.txtK_Do1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtK_Do1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtK_Do1.Location = New System.Drawing.Point(101, 45)
        Me.txtK_Do1.MaxLength = 4
        Me.txtK_Do1.Name = "txtK_Do1"
        Me.txtK_Do1.Size = New System.Drawing.Size(46, 20)
        Me.txtK_Do1.TabIndex = 10
        Me.txtK_Do1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(40, 49)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(29, 12)
        Me.Label149.TabIndex = 16
        Me.Label149.Text = "経度"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(288, 23)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(17, 12)
        Me.Label150.TabIndex = 15
        Me.Label150.Text = "秒"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(220, 23)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(17, 12)
        Me.Label151.TabIndex = 15
        Me.Label151.Text = "分"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(153, 23)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(17, 12)
        Me.Label152.TabIndex = 15
        Me.Label152.Text = "度"
        '
        'txtI_Sec1
        '
        Me.txtI_Sec1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtI_Sec1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtI_Sec1.Location = New System.Drawing.Point(252, 19)
        Me.txtI_Sec1.MaxLength = 2
        Me.txtI_Sec1.Name = "txtI_Sec1"
        Me.txtI_Sec1.Size = New System.Drawing.Size(30, 20)
        Me.txtI_Sec1.TabIndex = 9
        Me.txtI_Sec1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtI_Min1
        '
        Me.txtI_Min1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtI_Min1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtI_Min1.Location = New System.Drawing.Point(184, 19)
        Me.txtI_Min1.MaxLength = 2
        Me.txtI_Min1.Name = "txtI_Min1"
        Me.txtI_Min1.Size = New System.Drawing.Size(30, 20)
        Me.txtI_Min1.TabIndex = 8
        Me.txtI_Min1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtI_Do1
        '
        Me.txtI_Do1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtI_Do1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtI_Do1.Location = New System.Drawing.Point(101, 19)
        Me.txtI_Do1.MaxLength = 4
        Me.txtI_Do1.Name = "txtI_Do1"
        Me.txtI_Do1.Size = New System.Drawing.Size(46, 20)
        Me.txtI_Do1.TabIndex = 7
        Me.txtI_Do1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(40, 25)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(29, 12)
        Me.Label153.TabIndex = 13
        Me.Label153.Text = "緯度"
        '
        'rdbIdo1
        '
        Me.rdbIdo1.AutoSize = True
        Me.rdbIdo1.Checked = True
        Me.rdbIdo1.Location = New System.Drawing.Point(36, 33)
        Me.rdbIdo1.Name = "rdbIdo1"
        Me.rdbIdo1.Size = New System.Drawing.Size(71, 16)
        Me.rdbIdo1.TabIndex = 6
        Me.rdbIdo1.TabStop = True
        Me.rdbIdo1.Text = "緯度経度"
        Me.rdbIdo1.UseVisualStyleBackColor = True
        '
        'grbHeiZahyo1
        '
        Me.grbHeiZahyo1.Controls.Add(Me.Label154)
        Me.grbHeiZahyo1.Controls.Add(Me.txtZ_Y1)
        Me.grbHeiZahyo1.Controls.Add(Me.Label155)
        Me.grbHeiZahyo1.Controls.Add(Me.Label156)
        Me.grbHeiZahyo1.Controls.Add(Me.txtZ_X1)
        Me.grbHeiZahyo1.Controls.Add(Me.Label157)
        Me.grbHeiZahyo1.Controls.Add(Me.cmbKeiNo1)
        Me.grbHeiZahyo1.Controls.Add(Me.Label158)
        Me.grbHeiZahyo1.Location = New System.Drawing.Point(36, 162)
        Me.grbHeiZahyo1.Name = "grbHeiZahyo1"
        Me.grbHeiZahyo1.Size = New System.Drawing.Size(328, 119)
        Me.grbHeiZahyo1.TabIndex = 9
        Me.grbHeiZahyo1.TabStop = False
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(227, 89)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(14, 12)
        Me.Label154.TabIndex = 26
        Me.Label154.Text = "m"
        '
        'txtZ_Y1
        '
        Me.txtZ_Y1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZ_Y1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZ_Y1.Location = New System.Drawing.Point(94, 85)
        Me.txtZ_Y1.MaxLength = 11
        Me.txtZ_Y1.Name = "txtZ_Y1"
        Me.txtZ_Y1.Size = New System.Drawing.Size(127, 20)
        Me.txtZ_Y1.TabIndex = 15
        Me.txtZ_Y1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(33, 91)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(36, 12)
        Me.Label155.TabIndex = 25
        Me.Label155.Text = "Y座標"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(227, 62)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(14, 12)
        Me.Label156.TabIndex = 23
        Me.Label156.Text = "m"
        '
        'txtZ_X1
        '
        Me.txtZ_X1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZ_X1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZ_X1.Location = New System.Drawing.Point(94, 58)
        Me.txtZ_X1.MaxLength = 11
        Me.txtZ_X1.Name = "txtZ_X1"
        Me.txtZ_X1.Size = New System.Drawing.Size(127, 20)
        Me.txtZ_X1.TabIndex = 14
        Me.txtZ_X1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(33, 64)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(36, 12)
        Me.Label157.TabIndex = 17
        Me.Label157.Text = "X座標"
        '
        'cmbKeiNo1
        '
        Me.cmbKeiNo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeiNo1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKeiNo1.FormattingEnabled = True
        Me.cmbKeiNo1.Items.AddRange(New Object() {"", "I（１）", "II（２）", "III（３）", "IV（４）", "V（５）", "VI（６）", "VII（７）", "VIII（８）", "IX（９）", "X（１０）", "XI（１１）", "XII（１２）", "XIII（１３）", "XIV（１４）", "XV（１５）", "XVI（１６）", "XVII（１７）", "XVIII（１８）", "XIX（１９）", "0"})
        Me.cmbKeiNo1.Location = New System.Drawing.Point(94, 27)
        Me.cmbKeiNo1.Name = "cmbKeiNo1"
        Me.cmbKeiNo1.Size = New System.Drawing.Size(101, 21)
        Me.cmbKeiNo1.TabIndex = 13
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(26, 31)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(41, 12)
        Me.Label158.TabIndex = 14
        Me.Label158.Text = "系番号"
        '
        'btnShien3
        '
        Me.btnShien3.Location = New System.Drawing.Point(386, 242)
        Me.btnShien3.Name = "btnShien3"
        Me.btnShien3.Size = New System.Drawing.Size(114, 39)
        Me.btnShien3.TabIndex = 16
        Me.btnShien3.Text = "境界座標入力支援サービスを利用する"
        Me.btnShien3.UseVisualStyleBackColor = True
        '
        'cmbShisetsuCode1
        '
        Me.cmbShisetsuCode1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShisetsuCode1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbShisetsuCode1.FormattingEnabled = True
        Me.cmbShisetsuCode1.Items.AddRange(New Object() {"", "01道路　01橋梁", "01道路　02横断歩道橋", "01道路　03トンネル", "01道路　04シェッド", "01道路　05大型カルバート", "01道路　06門型標識等", "01道路　99その他（道路分野）", "02河川　01ダム", "02河川　02砂防", "02河川　03災害復旧", "02河川　04堤防", "02河川　05水門", "02河川　06河川", "02河川　07樋門・樋管", "02河川　08河川構造物", "02河川　99その他（河川分野）", "05砂防　01直轄砂防施設", "05砂防　99その他（砂防）", "06都市公園　01都市公園", "06都市公園　99その他（公園）", "99その他　99その他（上記４分野以外の施設）", "0施設なし"})
        Me.cmbShisetsuCode1.Location = New System.Drawing.Point(111, 46)
        Me.cmbShisetsuCode1.Name = "cmbShisetsuCode1"
        Me.cmbShisetsuCode1.Size = New System.Drawing.Size(274, 21)
        Me.cmbShisetsuCode1.TabIndex = 4
        '
        'txtShisetsuName1
        '
        Me.txtShisetsuName1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShisetsuName1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShisetsuName1.Location = New System.Drawing.Point(111, 81)
        Me.txtShisetsuName1.MaxLength = 127
        Me.txtShisetsuName1.Name = "txtShisetsuName1"
        Me.txtShisetsuName1.Size = New System.Drawing.Size(414, 20)
        Me.txtShisetsuName1.TabIndex = 5
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(25, 119)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(41, 12)
        Me.Label159.TabIndex = 28
        Me.Label159.Text = "測地系"
        '
        'cmbShisetsuSoku1
        '
        Me.cmbShisetsuSoku1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShisetsuSoku1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbShisetsuSoku1.FormattingEnabled = True
        Me.cmbShisetsuSoku1.Items.AddRange(New Object() {"", "00", "01", "02", "99"})
        Me.cmbShisetsuSoku1.Location = New System.Drawing.Point(111, 115)
        Me.cmbShisetsuSoku1.Name = "cmbShisetsuSoku1"
        Me.cmbShisetsuSoku1.Size = New System.Drawing.Size(53, 21)
        Me.cmbShisetsuSoku1.TabIndex = 6
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(22, 85)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(53, 12)
        Me.Label160.TabIndex = 27
        Me.Label160.Text = "施設名称"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(22, 50)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(56, 12)
        Me.Label161.TabIndex = 26
        Me.Label161.Text = "施設コード"
        '
        'btnShisetsuDEL1
        '
        Me.btnShisetsuDEL1.Enabled = False
        Me.btnShisetsuDEL1.Location = New System.Drawing.Point(269, 14)
        Me.btnShisetsuDEL1.Name = "btnShisetsuDEL1"
        Me.btnShisetsuDEL1.Size = New System.Drawing.Size(65, 23)
        Me.btnShisetsuDEL1.TabIndex = 3
        Me.btnShisetsuDEL1.Text = "情報削除"
        Me.btnShisetsuDEL1.UseVisualStyleBackColor = True
        '
        'btnShisetsuADD1
        '
        Me.btnShisetsuADD1.Location = New System.Drawing.Point(195, 14)
        Me.btnShisetsuADD1.Name = "btnShisetsuADD1"
        Me.btnShisetsuADD1.Size = New System.Drawing.Size(65, 23)
        Me.btnShisetsuADD1.TabIndex = 2
        Me.btnShisetsuADD1.Text = "情報追加"
        Me.btnShisetsuADD1.UseVisualStyleBackColor = True
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(22, 19)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(53, 12)
        Me.Label162.TabIndex = 25
        Me.Label162.Text = "情報番号"
        '
        'cmbShisetsuNo1
        '
        Me.cmbShisetsuNo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShisetsuNo1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbShisetsuNo1.FormattingEnabled = True
        Me.cmbShisetsuNo1.Location = New System.Drawing.Point(111, 15)
        Me.cmbShisetsuNo1.Name = "cmbShisetsuNo1"
        Me.cmbShisetsuNo1.Size = New System.Drawing.Size(58, 21)
        Me.cmbShisetsuNo1.TabIndex = 0
        '
        'tpG3
        '
        Me.tpG3.BackColor = System.Drawing.SystemColors.Control
        Me.tpG3.Controls.Add(Me.gbGyoumu)
        Me.tpG3.Controls.Add(Me.L_YobiG)
        Me.tpG3.Controls.Add(Me.txtYobi1)
        Me.tpG3.Controls.Add(Me.gbJuchu)
    End Sub

End Class
