Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.Label32.Location = New System.Drawing.Point(6, 49)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(89, 12)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "対象水系路線名"
        '
        'txtRosen
        '
        Me.txtRosen.Enabled = False
        Me.txtRosen.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRosen.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtRosen.Location = New System.Drawing.Point(101, 45)
        Me.txtRosen.MaxLength = 127
        Me.txtRosen.Name = "txtRosen"
        Me.txtRosen.Size = New System.Drawing.Size(375, 20)
        Me.txtRosen.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 12)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "情報番号"
        '
        'cmbSuiNo
        '
        Me.cmbSuiNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSuiNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSuiNo.FormattingEnabled = True
        Me.cmbSuiNo.Location = New System.Drawing.Point(101, 18)
        Me.cmbSuiNo.Name = "cmbSuiNo"
        Me.cmbSuiNo.Size = New System.Drawing.Size(58, 21)
        Me.cmbSuiNo.TabIndex = 4
        '
        'cmbSoku
        '
        Me.cmbSoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSoku.FormattingEnabled = True
        Me.cmbSoku.Items.AddRange(New Object() {"00", "01", "02"})
        Me.cmbSoku.Location = New System.Drawing.Point(111, 13)
        Me.cmbSoku.Name = "cmbSoku"
        Me.cmbSoku.Size = New System.Drawing.Size(53, 21)
        Me.cmbSoku.TabIndex = 0
        '
        'tpK4
        '
        Me.tpK4.BackColor = System.Drawing.SystemColors.Control
        Me.tpK4.Controls.Add(Me.grbDaihyo)
        Me.tpK4.Controls.Add(Me.cmbShisetsuCode)
        Me.tpK4.Controls.Add(Me.txtShisetsuName)
        Me.tpK4.Controls.Add(Me.Label68)
        Me.tpK4.Controls.Add(Me.cmbShisetsuSoku)
        Me.tpK4.Controls.Add(Me.Label63)
        Me.tpK4.Controls.Add(Me.Label15)
        Me.tpK4.Controls.Add(Me.btnShisetsuDEL)
        Me.tpK4.Controls.Add(Me.btnShisetsuADD)
        Me.tpK4.Controls.Add(Me.Label14)
        Me.tpK4.Controls.Add(Me.cmbShisetsuNo)
        Me.tpK4.Location = New System.Drawing.Point(4, 22)
        Me.tpK4.Name = "tpK4"
        Me.tpK4.Padding = New System.Windows.Forms.Padding(3)
        Me.tpK4.Size = New System.Drawing.Size(562, 489)
        Me.tpK4.TabIndex = 3
        Me.tpK4.Text = "施設情報"
        '
        'grbDaihyo
        '
        Me.grbDaihyo.Controls.Add(Me.lblZahyo)
        Me.grbDaihyo.Controls.Add(Me.lblIdo)
        Me.grbDaihyo.Controls.Add(Me.rdbZahyo)
        Me.grbDaihyo.Controls.Add(Me.grbIdoKei)
        Me.grbDaihyo.Controls.Add(Me.rdbIdo)
        Me.grbDaihyo.Controls.Add(Me.grbHeiZahyo)
        Me.grbDaihyo.Controls.Add(Me.btnShien2)
        Me.grbDaihyo.Location = New System.Drawing.Point(19, 150)
        Me.grbDaihyo.Name = "grbDaihyo"
        Me.grbDaihyo.Size = New System.Drawing.Size(506, 297)
        Me.grbDaihyo.TabIndex = 6
        Me.grbDaihyo.TabStop = False
        Me.grbDaihyo.Text = "施設代表点"
        '
        'lblZahyo
        '
        Me.lblZahyo.AllowDrop = True
        Me.lblZahyo.AutoSize = True
        Me.lblZahyo.Location = New System.Drawing.Point(36, 148)
        Me.lblZahyo.Name = "lblZahyo"
        Me.lblZahyo.Size = New System.Drawing.Size(77, 12)
        Me.lblZahyo.TabIndex = 26
        Me.lblZahyo.Text = "平面直角座標"
        Me.lblZahyo.Visible = False
        '
        'lblIdo
        '
        Me.lblIdo.AutoSize = True
        Me.lblIdo.Location = New System.Drawing.Point(36, 35)
        Me.lblIdo.Name = "lblIdo"
        Me.lblIdo.Size = New System.Drawing.Size(53, 12)
        Me.lblIdo.TabIndex = 25
        Me.lblIdo.Text = "緯度軽度"
        Me.lblIdo.Visible = False
        '
        'rdbZahyo
        '
        Me.rdbZahyo.AutoSize = True
        Me.rdbZahyo.Location = New System.Drawing.Point(36, 146)
        Me.rdbZahyo.Name = "rdbZahyo"
        Me.rdbZahyo.Size = New System.Drawing.Size(95, 16)
        Me.rdbZahyo.TabIndex = 8
        Me.rdbZahyo.TabStop = True
        Me.rdbZahyo.Text = "平面直角座標"
        Me.rdbZahyo.UseVisualStyleBackColor = True
        '
        'grbIdoKei
        '
        Me.grbIdoKei.Controls.Add(Me.Label141)
        Me.grbIdoKei.Controls.Add(Me.Label142)
        Me.grbIdoKei.Controls.Add(Me.Label143)
        Me.grbIdoKei.Controls.Add(Me.txtK_Sec)
        Me.grbIdoKei.Controls.Add(Me.txtK_Min)
        Me.grbIdoKei.Controls.Add(Me.txtK_Do)
        Me.grbIdoKei.Controls.Add(Me.Label144)
        Me.grbIdoKei.Controls.Add(Me.Label145)
        Me.grbIdoKei.Controls.Add(Me.Label146)
        Me.grbIdoKei.Controls.Add(Me.Label147)
        Me.grbIdoKei.Controls.Add(Me.txtI_Sec)
        Me.grbIdoKei.Controls.Add(Me.txtI_Min)
        Me.grbIdoKei.Controls.Add(Me.txtI_Do)
        Me.grbIdoKei.Controls.Add(Me.Label148)
        Me.grbIdoKei.Location = New System.Drawing.Point(36, 47)
        Me.grbIdoKei.Name = "grbIdoKei"
        Me.grbIdoKei.Size = New System.Drawing.Size(330, 76)
        Me.grbIdoKei.TabIndex = 7
        Me.grbIdoKei.TabStop = False
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(288, 49)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(17, 12)
        Me.Label141.TabIndex = 20
        Me.Label141.Text = "秒"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(220, 49)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(17, 12)
        Me.Label142.TabIndex = 21
        Me.Label142.Text = "分"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(153, 49)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(17, 12)
        Me.Label143.TabIndex = 22
        Me.Label143.Text = "度"
        '
        'txtK_Sec
        '
        Me.txtK_Sec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtK_Sec.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtK_Sec.Location = New System.Drawing.Point(252, 45)
        Me.txtK_Sec.MaxLength = 2
        Me.txtK_Sec.Name = "txtK_Sec"
        Me.txtK_Sec.Size = New System.Drawing.Size(30, 20)
        Me.txtK_Sec.TabIndex = 12
        Me.txtK_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtK_Min
        '
        Me.txtK_Min.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtK_Min.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtK_Min.Location = New System.Drawing.Point(184, 45)
        Me.txtK_Min.MaxLength = 2
        Me.txtK_Min.Name = "txtK_Min"
        Me.txtK_Min.Size = New System.Drawing.Size(30, 20)
        Me.txtK_Min.TabIndex = 11
        Me.txtK_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtK_Do
        '
        Me.txtK_Do.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtK_Do.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtK_Do.Location = New System.Drawing.Point(101, 45)
        Me.txtK_Do.MaxLength = 4
        Me.txtK_Do.Name = "txtK_Do"
        Me.txtK_Do.Size = New System.Drawing.Size(46, 20)
        Me.txtK_Do.TabIndex = 10
        Me.txtK_Do.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(40, 49)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(29, 12)
        Me.Label144.TabIndex = 16
        Me.Label144.Text = "経度"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(288, 23)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(17, 12)
        Me.Label145.TabIndex = 15
        Me.Label145.Text = "秒"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(220, 23)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(17, 12)
        Me.Label146.TabIndex = 15
        Me.Label146.Text = "分"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(153, 23)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(17, 12)
        Me.Label147.TabIndex = 15
        Me.Label147.Text = "度"
        '
        'txtI_Sec
        '
        Me.txtI_Sec.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtI_Sec.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtI_Sec.Location = New System.Drawing.Point(252, 19)
        Me.txtI_Sec.MaxLength = 2
        Me.txtI_Sec.Name = "txtI_Sec"
        Me.txtI_Sec.Size = New System.Drawing.Size(30, 20)
        Me.txtI_Sec.TabIndex = 9
        Me.txtI_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtI_Min
        '
        Me.txtI_Min.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtI_Min.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtI_Min.Location = New System.Drawing.Point(184, 19)
        Me.txtI_Min.MaxLength = 2
        Me.txtI_Min.Name = "txtI_Min"
        Me.txtI_Min.Size = New System.Drawing.Size(30, 20)
        Me.txtI_Min.TabIndex = 8
        Me.txtI_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtI_Do
        '
        Me.txtI_Do.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtI_Do.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtI_Do.Location = New System.Drawing.Point(101, 19)
        Me.txtI_Do.MaxLength = 4
        Me.txtI_Do.Name = "txtI_Do"
        Me.txtI_Do.Size = New System.Drawing.Size(46, 20)
        Me.txtI_Do.TabIndex = 7
        Me.txtI_Do.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(40, 25)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(29, 12)
        Me.Label148.TabIndex = 13
        Me.Label148.Text = "緯度"
        '
        'rdbIdo
        '
        Me.rdbIdo.AutoSize = True
        Me.rdbIdo.Checked = True
        Me.rdbIdo.Location = New System.Drawing.Point(36, 33)
        Me.rdbIdo.Name = "rdbIdo"
        Me.rdbIdo.Size = New System.Drawing.Size(71, 16)
        Me.rdbIdo.TabIndex = 6
        Me.rdbIdo.TabStop = True
        Me.rdbIdo.Text = "緯度経度"
        Me.rdbIdo.UseVisualStyleBackColor = True
        '
        'grbHeiZahyo
        '
        Me.grbHeiZahyo.Controls.Add(Me.Label136)
        Me.grbHeiZahyo.Controls.Add(Me.txtZ_Y)
        Me.grbHeiZahyo.Controls.Add(Me.Label137)
        Me.grbHeiZahyo.Controls.Add(Me.Label135)
        Me.grbHeiZahyo.Controls.Add(Me.txtZ_X)
        Me.grbHeiZahyo.Controls.Add(Me.Label71)
        Me.grbHeiZahyo.Controls.Add(Me.cmbKeiNo)
        Me.grbHeiZahyo.Controls.Add(Me.Label70)
        Me.grbHeiZahyo.Location = New System.Drawing.Point(36, 162)
        Me.grbHeiZahyo.Name = "grbHeiZahyo"
        Me.grbHeiZahyo.Size = New System.Drawing.Size(328, 119)
        Me.grbHeiZahyo.TabIndex = 9
        Me.grbHeiZahyo.TabStop = False
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(227, 89)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(14, 12)
        Me.Label136.TabIndex = 26
        Me.Label136.Text = "m"
        '
        'txtZ_Y
        '
        Me.txtZ_Y.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZ_Y.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZ_Y.Location = New System.Drawing.Point(94, 85)
        Me.txtZ_Y.MaxLength = 11
        Me.txtZ_Y.Name = "txtZ_Y"
        Me.txtZ_Y.Size = New System.Drawing.Size(127, 20)
        Me.txtZ_Y.TabIndex = 15
        Me.txtZ_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(33, 91)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(36, 12)
        Me.Label137.TabIndex = 25
        Me.Label137.Text = "Y座標"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(227, 62)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(14, 12)
        Me.Label135.TabIndex = 23
        Me.Label135.Text = "m"
        '
        'txtZ_X
        '
        Me.txtZ_X.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZ_X.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZ_X.Location = New System.Drawing.Point(94, 58)
        Me.txtZ_X.MaxLength = 11
        Me.txtZ_X.Name = "txtZ_X"
        Me.txtZ_X.Size = New System.Drawing.Size(127, 20)
        Me.txtZ_X.TabIndex = 14
        Me.txtZ_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(33, 64)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(36, 12)
        Me.Label71.TabIndex = 17
        Me.Label71.Text = "X座標"
        '
        'cmbKeiNo
        '
        Me.cmbKeiNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeiNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbKeiNo.FormattingEnabled = True
        Me.cmbKeiNo.Items.AddRange(New Object() {"", "I（１）", "II（２）", "III（３）", "IV（４）", "V（５）", "VI（６）", "VII（７）", "VIII（８）", "IX（９）", "X（１０）", "XI（１１）", "XII（１２）", "XIII（１３）", "XIV（１４）", "XV（１５）", "XVI（１６）", "XVII（１７）", "XVIII（１８）", "XIX（１９）"})
        Me.cmbKeiNo.Location = New System.Drawing.Point(94, 27)
        Me.cmbKeiNo.Name = "cmbKeiNo"
        Me.cmbKeiNo.Size = New System.Drawing.Size(101, 21)
        Me.cmbKeiNo.TabIndex = 13
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(26, 31)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(41, 12)
        Me.Label70.TabIndex = 14
        Me.Label70.Text = "系番号"
        '
        'btnShien2
        '
        Me.btnShien2.Location = New System.Drawing.Point(386, 242)
        Me.btnShien2.Name = "btnShien2"
        Me.btnShien2.Size = New System.Drawing.Size(114, 39)
        Me.btnShien2.TabIndex = 16
        Me.btnShien2.Text = "境界座標入力支援サービスを利用する"
        Me.btnShien2.UseVisualStyleBackColor = True
        '
        'cmbShisetsuCode
        '
        Me.cmbShisetsuCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShisetsuCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbShisetsuCode.FormattingEnabled = True
        Me.cmbShisetsuCode.Items.AddRange(New Object() {"", "01道路　01橋梁", "01道路　02横断歩道橋", "01道路　03トンネル", "01道路　04シェッド", "01道路　05大型カルバート", "01道路　06門型標識等", "01道路　99その他（道路分野）", "02河川　01ダム", "02河川　02砂防", "02河川　03災害復旧", "02河川　04堤防", "02河川　05水門", "02河川　06河川", "02河川　07樋門・樋管", "02河川　08河川構造物", "02河川　99その他（河川分野）", "05砂防　01直轄砂防施設", "05砂防　99その他（砂防）", "06都市公園　01都市公園", "06都市公園　99その他（公園）", "99その他　99その他（上記４分野以外の施設）"})
        Me.cmbShisetsuCode.Location = New System.Drawing.Point(111, 46)
        Me.cmbShisetsuCode.Name = "cmbShisetsuCode"
        Me.cmbShisetsuCode.Size = New System.Drawing.Size(274, 21)
        Me.cmbShisetsuCode.TabIndex = 3
        '
        'txtShisetsuName
        '
        Me.txtShisetsuName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShisetsuName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShisetsuName.Location = New System.Drawing.Point(111, 81)
        Me.txtShisetsuName.MaxLength = 127
        Me.txtShisetsuName.Name = "txtShisetsuName"
        Me.txtShisetsuName.Size = New System.Drawing.Size(414, 20)
        Me.txtShisetsuName.TabIndex = 4
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(25, 119)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(41, 12)
        Me.Label68.TabIndex = 12
        Me.Label68.Text = "測地系"
        '
        'cmbShisetsuSoku
        '
        Me.cmbShisetsuSoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShisetsuSoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbShisetsuSoku.FormattingEnabled = True
        Me.cmbShisetsuSoku.Items.AddRange(New Object() {"", "00", "01", "02"})
        Me.cmbShisetsuSoku.Location = New System.Drawing.Point(111, 115)
        Me.cmbShisetsuSoku.Name = "cmbShisetsuSoku"
        Me.cmbShisetsuSoku.Size = New System.Drawing.Size(53, 21)
        Me.cmbShisetsuSoku.TabIndex = 5
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(22, 85)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 12)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "施設名称"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(22, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 12)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "施設コード"
        '
        'btnShisetsuDEL
        '
        Me.btnShisetsuDEL.Enabled = False
        Me.btnShisetsuDEL.Location = New System.Drawing.Point(269, 14)
        Me.btnShisetsuDEL.Name = "btnShisetsuDEL"
        Me.btnShisetsuDEL.Size = New System.Drawing.Size(65, 23)
        Me.btnShisetsuDEL.TabIndex = 1
        Me.btnShisetsuDEL.Text = "情報削除"
        Me.btnShisetsuDEL.UseVisualStyleBackColor = True
        '
        'btnShisetsuADD
        '
        Me.btnShisetsuADD.Location = New System.Drawing.Point(195, 14)
        Me.btnShisetsuADD.Name = "btnShisetsuADD"
        Me.btnShisetsuADD.Size = New System.Drawing.Size(65, 23)
        Me.btnShisetsuADD.TabIndex = 0
        Me.btnShisetsuADD.Text = "情報追加"
        Me.btnShisetsuADD.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(22, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "情報番号"
        '
        'cmbShisetsuNo
        '
        Me.cmbShisetsuNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShisetsuNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbShisetsuNo.FormattingEnabled = True
        Me.cmbShisetsuNo.Location = New System.Drawing.Point(111, 15)
        Me.cmbShisetsuNo.Name = "cmbShisetsuNo"
        Me.cmbShisetsuNo.Size = New System.Drawing.Size(58, 21)
        Me.cmbShisetsuNo.TabIndex = 2
        '
        'tpK3
        '
        Me.tpK3.BackColor = System.Drawing.SystemColors.Control
        Me.tpK3.Controls.Add(Me.L_Yobi)
        Me.tpK3.Controls.Add(Me.txtYobi)
        Me.tpK3.Controls.Add(Me.G_K1)
        Me.tpK3.Controls.Add(Me.gbHatsu)
        Me.tpK3.Controls.Add(Me.gbShisetsu)
        Me.tpK3.Location = New System.Drawing.Point(4, 22)
        Me.tpK3.Name = "tpK3"
        Me.tpK3.Size = New System.Drawing.Size(562, 489)
        Me.tpK3.TabIndex = 2
        Me.tpK3.Text = "施設/発注者/請負者情報"
        '
        'L_Yobi
        '
        Me.L_Yobi.AutoSize = True
        Me.L_Yobi.Location = New System.Drawing.Point(24, 354)
        Me.L_Yobi.Name = "L_Yobi"
        Me.L_Yobi.Size = New System.Drawing.Size(29, 12)
        Me.L_Yobi.TabIndex = 33
        Me.L_Yobi.Text = "予備"
        '
        'txtYobi
        '
        Me.txtYobi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYobi.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtYobi.Location = New System.Drawing.Point(113, 330)
        Me.txtYobi.MaxLength = 127
        Me.txtYobi.Multiline = True
        Me.txtYobi.Name = "txtYobi"
        Me.txtYobi.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtYobi.Size = New System.Drawing.Size(414, 62)
        Me.txtYobi.TabIndex = 13
        '
        'G_K1
        '
        Me.G_K1.Controls.Add(Me.L_K5)
        Me.G_K1.Controls.Add(Me.L_K6)
        Me.G_K1.Controls.Add(Me.txtUkeName)
        Me.G_K1.Controls.Add(Me.txtUkeC)
        Me.G_K1.Location = New System.Drawing.Point(12, 223)
        Me.G_K1.Name = "G_K1"
        Me.G_K1.Size = New System.Drawing.Size(537, 88)
        Me.G_K1.TabIndex = 10
        Me.G_K1.TabStop = False
        Me.G_K1.Text = "請負者情報"
        '
        'L_K5
        '
        Me.L_K5.AutoSize = True
        Me.L_K5.Location = New System.Drawing.Point(12, 29)
        Me.L_K5.Name = "L_K5"
        Me.L_K5.Size = New System.Drawing.Size(68, 12)
        Me.L_K5.TabIndex = 12
        Me.L_K5.Text = "請負者コード"
        '
        'L_K6
        '
        Me.L_K6.AutoSize = True
        Me.L_K6.Location = New System.Drawing.Point(12, 55)
        Me.L_K6.Name = "L_K6"
        Me.L_K6.Size = New System.Drawing.Size(53, 12)
        Me.L_K6.TabIndex = 10
        Me.L_K6.Text = "請負者名"
        '
        'txtUkeName
        '
        Me.txtUkeName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUkeName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUkeName.Location = New System.Drawing.Point(101, 51)
        Me.txtUkeName.MaxLength = 127
        Me.txtUkeName.Name = "txtUkeName"
        Me.txtUkeName.Size = New System.Drawing.Size(414, 20)
        Me.txtUkeName.TabIndex = 12
        '
        'txtUkeC
        '
        Me.txtUkeC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUkeC.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUkeC.Location = New System.Drawing.Point(101, 25)
        Me.txtUkeC.MaxLength = 127
        Me.txtUkeC.Name = "txtUkeC"
        Me.txtUkeC.Size = New System.Drawing.Size(414, 20)
        Me.txtUkeC.TabIndex = 11
        '
        'gbHatsu
        '
        Me.gbHatsu.Controls.Add(Me.txtHtanlbl)
        Me.gbHatsu.Controls.Add(Me.txtHtan)
        Me.gbHatsu.Controls.Add(Me.btnHC)
        Me.gbHatsu.Controls.Add(Me.Label67)
        Me.gbHatsu.Controls.Add(Me.Label66)
        Me.gbHatsu.Controls.Add(Me.txtHSho)
        Me.gbHatsu.Controls.Add(Me.txtHNo)
        Me.gbHatsu.Controls.Add(Me.Label65)
        Me.gbHatsu.Controls.Add(Me.txtHChu)
        Me.gbHatsu.Controls.Add(Me.Label64)
        Me.gbHatsu.Controls.Add(Me.txtHDai)
        Me.gbHatsu.Location = New System.Drawing.Point(12, 75)
        Me.gbHatsu.Name = "gbHatsu"
        Me.gbHatsu.Size = New System.Drawing.Size(537, 168)
        Me.gbHatsu.TabIndex = 3
        Me.gbHatsu.TabStop = False
        Me.gbHatsu.Text = "発注者情報"
        '
        'txtHtanlbl
        '
        Me.txtHtanlbl.AutoSize = True
        Me.txtHtanlbl.Location = New System.Drawing.Point(12, 136)
        Me.txtHtanlbl.Name = "txtHtanlbl"
        Me.txtHtanlbl.Size = New System.Drawing.Size(65, 12)
        Me.txtHtanlbl.TabIndex = 21
        Me.txtHtanlbl.Text = "工事担当課"
        '
        'txtHtan
        '
        Me.txtHtan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHtan.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHtan.Location = New System.Drawing.Point(101, 132)
        Me.txtHtan.MaxLength = 20
        Me.txtHtan.Name = "txtHtan"
        Me.txtHtan.Size = New System.Drawing.Size(414, 20)
        Me.txtHtan.TabIndex = 9
        '
        'btnHC
        '
        Me.btnHC.Location = New System.Drawing.Point(204, 26)
        Me.btnHC.Name = "btnHC"
        Me.btnHC.Size = New System.Drawing.Size(109, 22)
        Me.btnHC.TabIndex = 4
        Me.btnHC.Text = "発注者コード表"
        Me.btnHC.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(12, 32)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(68, 12)
        Me.Label67.TabIndex = 16
        Me.Label67.Text = "発注者コード"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(12, 110)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(83, 12)
        Me.Label66.TabIndex = 14
        Me.Label66.Text = "発注者-小分類"
        '
        'txtHSho
        '
        Me.txtHSho.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHSho.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHSho.Location = New System.Drawing.Point(101, 106)
        Me.txtHSho.MaxLength = 127
        Me.txtHSho.Name = "txtHSho"
        Me.txtHSho.Size = New System.Drawing.Size(414, 20)
        Me.txtHSho.TabIndex = 8
        '
        'txtHNo
        '
        Me.txtHNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHNo.Location = New System.Drawing.Point(101, 28)
        Me.txtHNo.MaxLength = 8
        Me.txtHNo.Name = "txtHNo"
        Me.txtHNo.Size = New System.Drawing.Size(97, 20)
        Me.txtHNo.TabIndex = 5
        Me.txtHNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(12, 84)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(83, 12)
        Me.Label65.TabIndex = 12
        Me.Label65.Text = "発注者-中分類"
        '
        'txtHChu
        '
        Me.txtHChu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHChu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHChu.Location = New System.Drawing.Point(101, 80)
        Me.txtHChu.MaxLength = 127
        Me.txtHChu.Name = "txtHChu"
        Me.txtHChu.Size = New System.Drawing.Size(414, 20)
        Me.txtHChu.TabIndex = 7
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(12, 58)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(83, 12)
        Me.Label64.TabIndex = 10
        Me.Label64.Text = "発注者-大分類"
        '
        'txtHDai
        '
        Me.txtHDai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHDai.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHDai.Location = New System.Drawing.Point(101, 54)
        Me.txtHDai.MaxLength = 127
        Me.txtHDai.Name = "txtHDai"
        Me.txtHDai.Size = New System.Drawing.Size(414, 20)
        Me.txtHDai.TabIndex = 6
        '
        'gbShisetsu
        '
        Me.gbShisetsu.Controls.Add(Me.cbDF)
        Me.gbShisetsu.Controls.Add(Me.L_K7)
        Me.gbShisetsu.Controls.Add(Me.txtShisetsu)
        Me.gbShisetsu.Location = New System.Drawing.Point(12, 13)
        Me.gbShisetsu.Name = "gbShisetsu"
        Me.gbShisetsu.Size = New System.Drawing.Size(537, 56)
        Me.gbShisetsu.TabIndex = 0
        Me.gbShisetsu.TabStop = False
        Me.gbShisetsu.Text = "施設情報"
        '
        'cbDF
        '
        Me.cbDF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDF.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbDF.FormattingEnabled = True
        Me.cbDF.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cbDF.Items.AddRange(New Object() {"0:なし", "1:あり"})
        Me.cbDF.Location = New System.Drawing.Point(101, 25)
        Me.cbDF.MaxLength = 10
        Me.cbDF.Name = "cbDF"
        Me.cbDF.Size = New System.Drawing.Size(58, 21)
        Me.cbDF.TabIndex = 1
        Me.cbDF.Visible = False
        '
        'L_K7
        '
        Me.L_K7.AutoSize = True
        Me.L_K7.Location = New System.Drawing.Point(12, 29)
        Me.L_K7.Name = "L_K7"
        Me.L_K7.Size = New System.Drawing.Size(53, 12)
        Me.L_K7.TabIndex = 10
        Me.L_K7.Text = "施設名称"
        '
        'txtShisetsu
        '
        Me.txtShisetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShisetsu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShisetsu.Location = New System.Drawing.Point(101, 25)
        Me.txtShisetsu.MaxLength = 127
        Me.txtShisetsu.Name = "txtShisetsu"
        Me.txtShisetsu.Size = New System.Drawing.Size(414, 20)
        Me.txtShisetsu.TabIndex = 2
        '
        'gbKoukan
        '
        Me.gbKoukan.Controls.Add(Me.lblKoukantxt)
        Me.gbKoukan.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbKoukan.Location = New System.Drawing.Point(26, 541)
        Me.gbKoukan.Name = "gbKoukan"
        Me.gbKoukan.Size = New System.Drawing.Size(583, 53)
        Me.gbKoukan.TabIndex = 1
        Me.gbKoukan.TabStop = False
        '
        'lblKoukantxt
        '
        Me.lblKoukantxt.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoukantxt.Location = New System.Drawing.Point(6, 15)
        Me.lblKoukantxt.Name = "lblKoukantxt"
        Me.lblKoukantxt.Size = New System.Drawing.Size(571, 31)
        Me.lblKoukantxt.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 9
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(584, 545)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "工事件名等"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(584, 545)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "場所情報"
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(584, 545)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.Text = "施設/発注者/請負者情報"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(24, 354)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(29, 12)
        Me.Label107.TabIndex = 33
        Me.Label107.Text = "予備"
        '
        'TextBox34
        '
        Me.TextBox34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox34.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox34.Location = New System.Drawing.Point(113, 330)
        Me.TextBox34.MaxLength = 127
        Me.TextBox34.Multiline = True
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(414, 62)
        Me.TextBox34.TabIndex = 0
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label108)
        Me.GroupBox15.Controls.Add(Me.TextBox35)
        Me.GroupBox15.Controls.Add(Me.Label109)
        Me.GroupBox15.Controls.Add(Me.TextBox36)
        Me.GroupBox15.Location = New System.Drawing.Point(12, 223)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(537, 88)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "請負者情報"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(12, 55)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(68, 12)
        Me.Label108.TabIndex = 12
        Me.Label108.Text = "請負者コード"
        '
        'TextBox35
        '
        Me.TextBox35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox35.Location = New System.Drawing.Point(101, 51)
        Me.TextBox35.MaxLength = 127
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(414, 20)
        Me.TextBox35.TabIndex = 1
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(12, 29)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(53, 12)
        Me.Label109.TabIndex = 10
        Me.Label109.Text = "請負者名"
        '
        'TextBox36
        '
        Me.TextBox36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox36.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox36.Location = New System.Drawing.Point(101, 25)
        Me.TextBox36.MaxLength = 127
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(414, 20)
        Me.TextBox36.TabIndex = 0
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label110)
        Me.GroupBox16.Controls.Add(Me.Label111)
        Me.GroupBox16.Controls.Add(Me.TextBox37)
        Me.GroupBox16.Controls.Add(Me.TextBox38)
        Me.GroupBox16.Controls.Add(Me.Label112)
        Me.GroupBox16.Controls.Add(Me.TextBox39)
        Me.GroupBox16.Controls.Add(Me.Label113)
        Me.GroupBox16.Controls.Add(Me.TextBox40)
        Me.GroupBox16.Location = New System.Drawing.Point(12, 75)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(537, 142)
        Me.GroupBox16.TabIndex = 1
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "発注者情報"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(12, 32)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(68, 12)
        Me.Label110.TabIndex = 16
        Me.Label110.Text = "発注者コード"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(12, 110)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(83, 12)
        Me.Label111.TabIndex = 14
        Me.Label111.Text = "発注者-小分類"
        '
        'TextBox37
        '
        Me.TextBox37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox37.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox37.Location = New System.Drawing.Point(101, 106)
        Me.TextBox37.MaxLength = 127
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(414, 20)
        Me.TextBox37.TabIndex = 2
        '
        'TextBox38
        '
        Me.TextBox38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox38.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox38.Location = New System.Drawing.Point(101, 28)
        Me.TextBox38.MaxLength = 8
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(111, 20)
        Me.TextBox38.TabIndex = 3
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(12, 84)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(83, 12)
        Me.Label112.TabIndex = 12
        Me.Label112.Text = "発注者-中分類"
        '
        'TextBox39
        '
        Me.TextBox39.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox39.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox39.Location = New System.Drawing.Point(101, 80)
        Me.TextBox39.MaxLength = 127
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(414, 20)
        Me.TextBox39.TabIndex = 1
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(12, 58)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(83, 12)
        Me.Label113.TabIndex = 10
        Me.Label113.Text = "発注者-大分類"
        '
        'TextBox40
        '
        Me.TextBox40.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox40.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox40.Location = New System.Drawing.Point(101, 54)
        Me.TextBox40.MaxLength = 127
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(414, 20)
        Me.TextBox40.TabIndex = 0
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label114)
        Me.GroupBox17.Controls.Add(Me.TextBox41)
        Me.GroupBox17.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(537, 56)
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "施設情報"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(12, 29)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(53, 12)
        Me.Label114.TabIndex = 10
        Me.Label114.Text = "施設名称"
        '
        'TextBox41
        '
        Me.TextBox41.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox41.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox41.Location = New System.Drawing.Point(101, 25)
        Me.TextBox41.MaxLength = 127
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(414, 20)
        Me.TextBox41.TabIndex = 0
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(24, 354)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(29, 12)
        Me.Label115.TabIndex = 33
        Me.Label115.Text = "予備"
        '
        'TextBox42
        '
        Me.TextBox42.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox42.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox42.Location = New System.Drawing.Point(113, 330)
        Me.TextBox42.MaxLength = 127
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(414, 62)
        Me.TextBox42.TabIndex = 0
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label116)
        Me.GroupBox18.Controls.Add(Me.TextBox43)
        Me.GroupBox18.Controls.Add(Me.Label117)
        Me.GroupBox18.Controls.Add(Me.TextBox44)
        Me.GroupBox18.Location = New System.Drawing.Point(12, 223)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(537, 88)
        Me.GroupBox18.TabIndex = 2
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "請負者情報"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(12, 55)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(68, 12)
        Me.Label116.TabIndex = 12
        Me.Label116.Text = "請負者コード"
        '
        'TextBox43
        '
        Me.TextBox43.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox43.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox43.Location = New System.Drawing.Point(101, 51)
        Me.TextBox43.MaxLength = 127
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(414, 20)
        Me.TextBox43.TabIndex = 1
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(12, 29)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(53, 12)
        Me.Label117.TabIndex = 10
        Me.Label117.Text = "請負者名"
        '
        'TextBox44
        '
        Me.TextBox44.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox44.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox44.Location = New System.Drawing.Point(101, 25)
        Me.TextBox44.MaxLength = 127
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(414, 20)
        Me.TextBox44.TabIndex = 0
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label118)
        Me.GroupBox19.Controls.Add(Me.Label119)
        Me.GroupBox19.Controls.Add(Me.TextBox45)
        Me.GroupBox19.Controls.Add(Me.TextBox46)
        Me.GroupBox19.Controls.Add(Me.Label120)
        Me.GroupBox19.Controls.Add(Me.TextBox47)
        Me.GroupBox19.Controls.Add(Me.Label121)
        Me.GroupBox19.Controls.Add(Me.TextBox48)
        Me.GroupBox19.Location = New System.Drawing.Point(12, 75)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(537, 142)
        Me.GroupBox19.TabIndex = 1
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "発注者情報"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(12, 32)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(68, 12)
        Me.Label118.TabIndex = 16
        Me.Label118.Text = "発注者コード"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(12, 110)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(83, 12)
        Me.Label119.TabIndex = 14
        Me.Label119.Text = "発注者-小分類"
        '
        'TextBox45
        '
        Me.TextBox45.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox45.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox45.Location = New System.Drawing.Point(101, 106)
        Me.TextBox45.MaxLength = 127
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(414, 20)
        Me.TextBox45.TabIndex = 2
        '
        'TextBox46
        '
        Me.TextBox46.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox46.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox46.Location = New System.Drawing.Point(101, 28)
        Me.TextBox46.MaxLength = 8
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(111, 20)
        Me.TextBox46.TabIndex = 3
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(12, 84)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(83, 12)
        Me.Label120.TabIndex = 12
        Me.Label120.Text = "発注者-中分類"
        '
        'TextBox47
        '
        Me.TextBox47.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox47.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox47.Location = New System.Drawing.Point(101, 80)
        Me.TextBox47.MaxLength = 127
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(414, 20)
        Me.TextBox47.TabIndex = 1
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(12, 58)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(83, 12)
        Me.Label121.TabIndex = 10
        Me.Label121.Text = "発注者-大分類"
        '
        'TextBox48
        '
        Me.TextBox48.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox48.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox48.Location = New System.Drawing.Point(101, 54)
        Me.TextBox48.MaxLength = 127
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(414, 20)
        Me.TextBox48.TabIndex = 0
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label122)
        Me.GroupBox20.Controls.Add(Me.TextBox49)
        Me.GroupBox20.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(537, 56)
        Me.GroupBox20.TabIndex = 0
        Me.GroupBox20.TabStop = False
    End Sub

End Class
