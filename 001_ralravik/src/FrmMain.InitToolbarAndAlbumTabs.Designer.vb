Partial Class FrmMain
        Inherits System.Windows.Forms.Form

        'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
        'Windows フォーム デザイナーを使用して変更できます。  
        'コード エディターを使って変更しないでください。
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart2()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
            Me.TolSave.Name = "TolSave"
            Me.TolSave.Size = New System.Drawing.Size(23, 22)
            Me.TolSave.Text = "上書き保存"
            '
            'TolPDFSave
            '
            Me.TolPDFSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolPDFSave.Image = CType(resources.GetObject("TolPDFSave.Image"), System.Drawing.Image)
            Me.TolPDFSave.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolPDFSave.Name = "TolPDFSave"
            Me.TolPDFSave.Size = New System.Drawing.Size(23, 22)
            Me.TolPDFSave.Text = "PDF形式で出力"
            '
            'ToolStripSeparator1
            '
            Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
            Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
            '
            'TolE_c
            '
            Me.TolE_c.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolE_c.Enabled = False
            Me.TolE_c.Image = CType(resources.GetObject("TolE_c.Image"), System.Drawing.Image)
            Me.TolE_c.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolE_c.Name = "TolE_c"
            Me.TolE_c.Size = New System.Drawing.Size(23, 22)
            Me.TolE_c.Text = "電子納品データチェック"
            '
            'TolE
            '
            Me.TolE.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolE.Enabled = False
            Me.TolE.Image = CType(resources.GetObject("TolE.Image"), System.Drawing.Image)
            Me.TolE.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolE.Name = "TolE"
            Me.TolE.Size = New System.Drawing.Size(23, 22)
            Me.TolE.Text = "電子納品データ出力"
            '
            'ToolStripSeparator23
            '
            Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
            Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
            '
            'TolCoverP
            '
            Me.TolCoverP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolCoverP.Image = CType(resources.GetObject("TolCoverP.Image"), System.Drawing.Image)
            Me.TolCoverP.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolCoverP.Name = "TolCoverP"
            Me.TolCoverP.Size = New System.Drawing.Size(23, 22)
            Me.TolCoverP.Text = "表紙ページプレビュー"
            '
            'TolIndexP
            '
            Me.TolIndexP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolIndexP.Image = CType(resources.GetObject("TolIndexP.Image"), System.Drawing.Image)
            Me.TolIndexP.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolIndexP.Name = "TolIndexP"
            Me.TolIndexP.Size = New System.Drawing.Size(23, 22)
            Me.TolIndexP.Text = "インデックスプレビュー"
            '
            'TolMainP
            '
            Me.TolMainP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolMainP.Image = CType(resources.GetObject("TolMainP.Image"), System.Drawing.Image)
            Me.TolMainP.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolMainP.Name = "TolMainP"
            Me.TolMainP.Size = New System.Drawing.Size(23, 22)
            Me.TolMainP.Text = "写真ページプレビュー"
            '
            'TolPrint
            '
            Me.TolPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolPrint.Image = CType(resources.GetObject("TolPrint.Image"), System.Drawing.Image)
            Me.TolPrint.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolPrint.Name = "TolPrint"
            Me.TolPrint.Size = New System.Drawing.Size(23, 22)
            Me.TolPrint.Text = "印刷"
            '
            'ToolStripSeparator2
            '
            Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
            Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
            '
            'TolSetup
            '
            Me.TolSetup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolSetup.Image = CType(resources.GetObject("TolSetup.Image"), System.Drawing.Image)
            Me.TolSetup.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolSetup.Name = "TolSetup"
            Me.TolSetup.Size = New System.Drawing.Size(23, 22)
            Me.TolSetup.Text = "初期設定"
            '
            'ToolStripSeparator3
            '
            Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
            Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
            '
            'TolAutoNo
            '
            Me.TolAutoNo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolAutoNo.Image = CType(resources.GetObject("TolAutoNo.Image"), System.Drawing.Image)
            Me.TolAutoNo.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolAutoNo.Name = "TolAutoNo"
            Me.TolAutoNo.Size = New System.Drawing.Size(23, 22)
            Me.TolAutoNo.Text = "オートナンバー"
            '
            'TolTextLay
            '
            Me.TolTextLay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolTextLay.Image = CType(resources.GetObject("TolTextLay.Image"), System.Drawing.Image)
            Me.TolTextLay.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolTextLay.Name = "TolTextLay"
            Me.TolTextLay.Size = New System.Drawing.Size(23, 22)
            Me.TolTextLay.Text = "ToolStripButton1"
            Me.TolTextLay.ToolTipText = "テキスト配置変更"
            '
            'ToolStripSeparator4
            '
            Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
            Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
            '
            'BtnToppage
            '
            Me.BtnToppage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.BtnToppage.Enabled = False
            Me.BtnToppage.Image = CType(resources.GetObject("BtnToppage.Image"), System.Drawing.Image)
            Me.BtnToppage.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.BtnToppage.Name = "BtnToppage"
            Me.BtnToppage.Size = New System.Drawing.Size(23, 22)
            Me.BtnToppage.Text = "最初のページへ移動"
            '
            'BtnBack10
            '
            Me.BtnBack10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.BtnBack10.Enabled = False
            Me.BtnBack10.Image = CType(resources.GetObject("BtnBack10.Image"), System.Drawing.Image)
            Me.BtnBack10.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.BtnBack10.Name = "BtnBack10"
            Me.BtnBack10.Size = New System.Drawing.Size(23, 22)
            Me.BtnBack10.Text = "１０ページ前へ移動"
            Me.BtnBack10.ToolTipText = "10ページ前へ移動"
            '
            'BtnBackPage
            '
            Me.BtnBackPage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.BtnBackPage.Enabled = False
            Me.BtnBackPage.Image = CType(resources.GetObject("BtnBackPage.Image"), System.Drawing.Image)
            Me.BtnBackPage.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.BtnBackPage.Name = "BtnBackPage"
            Me.BtnBackPage.Size = New System.Drawing.Size(23, 22)
            Me.BtnBackPage.Text = "前のページ"
            '
            'BtnNextpage
            '
            Me.BtnNextpage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.BtnNextpage.Enabled = False
            Me.BtnNextpage.Image = CType(resources.GetObject("BtnNextpage.Image"), System.Drawing.Image)
            Me.BtnNextpage.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.BtnNextpage.Name = "BtnNextpage"
            Me.BtnNextpage.Size = New System.Drawing.Size(23, 22)
            Me.BtnNextpage.Text = "次のページ"
            '
            'BtnNext10
            '
            Me.BtnNext10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.BtnNext10.Enabled = False
            Me.BtnNext10.Image = CType(resources.GetObject("BtnNext10.Image"), System.Drawing.Image)
            Me.BtnNext10.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.BtnNext10.Name = "BtnNext10"
            Me.BtnNext10.Size = New System.Drawing.Size(23, 22)
            Me.BtnNext10.Text = "１０ページ後へ移動"
            Me.BtnNext10.ToolTipText = "10ページ後へ移動"
            '
            'BtnLastpage
            '
            Me.BtnLastpage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.BtnLastpage.Enabled = False
            Me.BtnLastpage.Image = CType(resources.GetObject("BtnLastpage.Image"), System.Drawing.Image)
            Me.BtnLastpage.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.BtnLastpage.Name = "BtnLastpage"
            Me.BtnLastpage.Size = New System.Drawing.Size(23, 22)
            Me.BtnLastpage.Text = "最後のページへ移動"
            '
            'ToolStripSeparator5
            '
            Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
            Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
            '
            'TolScreen
            '
            Me.TolScreen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TolScreen.Image = CType(resources.GetObject("TolScreen.Image"), System.Drawing.Image)
            Me.TolScreen.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TolScreen.Name = "TolScreen"
            Me.TolScreen.Size = New System.Drawing.Size(23, 22)
            Me.TolScreen.Text = "ウィンドウサイズの切り替え"
            '
            'ToolStripSeparator13
            '
            Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
            Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
            '
            'cmbFont
            '
            Me.cmbFont.AutoSize = False
            Me.cmbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbFont.Enabled = False
            Me.cmbFont.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            Me.cmbFont.MaxDropDownItems = 20
            Me.cmbFont.Name = "cmbFont"
            Me.cmbFont.Size = New System.Drawing.Size(170, 23)
            '
            'cmbSize
            '
            Me.cmbSize.AutoSize = False
            Me.cmbSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbSize.Enabled = False
            Me.cmbSize.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            Me.cmbSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "15", "16", "18", "20"})
            Me.cmbSize.MaxDropDownItems = 10
            Me.cmbSize.Name = "cmbSize"
            Me.cmbSize.Size = New System.Drawing.Size(40, 23)
            '
            'cmbStyle
            '
            Me.cmbStyle.AutoSize = False
            Me.cmbStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbStyle.Enabled = False
            Me.cmbStyle.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            Me.cmbStyle.Items.AddRange(New Object() {"標準", "斜体", "太字", "太字斜体"})
            Me.cmbStyle.Name = "cmbStyle"
            Me.cmbStyle.Size = New System.Drawing.Size(75, 23)
            '
            'ColorBox
            '
            Me.ColorBox.AutoSize = False
            Me.ColorBox.BackColor = System.Drawing.Color.Black
            Me.ColorBox.Enabled = False
            Me.ColorBox.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.ColorBox.ForeColor = System.Drawing.Color.Black
            Me.ColorBox.ImageTransparentColor = System.Drawing.Color.Black
            Me.ColorBox.Name = "ColorBox"
            Me.ColorBox.Size = New System.Drawing.Size(25, 22)
            Me.ColorBox.Text = "■"
            '
            'PctPhoto1
            '
            Me.PctPhoto1.BackColor = System.Drawing.Color.White
            Me.PctPhoto1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.PctPhoto1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.PctPhoto1.Location = New System.Drawing.Point(90, 3)
            Me.PctPhoto1.Name = "PctPhoto1"
            Me.PctPhoto1.Size = New System.Drawing.Size(260, 195)
            Me.PctPhoto1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
            Me.PctPhoto1.TabIndex = 2
            Me.PctPhoto1.TabStop = False
            '
            'Bar
            '
            Me.Bar.AutoSize = False
            Me.Bar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProBar, Me.lblStatus, Me.stLabel})
            Me.Bar.Location = New System.Drawing.Point(0, 677)
            Me.Bar.Name = "Bar"
            Me.Bar.Size = New System.Drawing.Size(1006, 20)
            Me.Bar.SizingGrip = False
            Me.Bar.TabIndex = 3
            Me.Bar.Text = "StatusStrip1"
            '
            'ProBar
            '
            Me.ProBar.Name = "ProBar"
            Me.ProBar.Size = New System.Drawing.Size(100, 14)
            Me.ProBar.Visible = False
            '
            'lblStatus
            '
            Me.lblStatus.Name = "lblStatus"
            Me.lblStatus.Size = New System.Drawing.Size(0, 15)
            '
            'stLabel
            '
            Me.stLabel.Name = "stLabel"
            Me.stLabel.Size = New System.Drawing.Size(19, 15)
            Me.stLabel.Text = "　"
            '
            'PctPhoto2
            '
            Me.PctPhoto2.BackColor = System.Drawing.Color.White
            Me.PctPhoto2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.PctPhoto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.PctPhoto2.Location = New System.Drawing.Point(90, 203)
            Me.PctPhoto2.Name = "PctPhoto2"
            Me.PctPhoto2.Size = New System.Drawing.Size(260, 195)
            Me.PctPhoto2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
            Me.PctPhoto2.TabIndex = 4
            Me.PctPhoto2.TabStop = False
            '
            'PctPhoto3
            '
            Me.PctPhoto3.BackColor = System.Drawing.Color.White
            Me.PctPhoto3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.PctPhoto3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.PctPhoto3.Location = New System.Drawing.Point(90, 403)
            Me.PctPhoto3.Name = "PctPhoto3"
            Me.PctPhoto3.Size = New System.Drawing.Size(260, 195)
            Me.PctPhoto3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
            Me.PctPhoto3.TabIndex = 4
            Me.PctPhoto3.TabStop = False
            '
            'Label1
            '
            Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.Label1.Location = New System.Drawing.Point(-2, 0)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(70, 20)
            Me.Label1.TabIndex = 5
            Me.Label1.Text = "イメージ１"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'BtnView1
            '
            Me.BtnView1.Enabled = False
            Me.BtnView1.Location = New System.Drawing.Point(0, 22)
            Me.BtnView1.Name = "BtnView1"
            Me.BtnView1.Size = New System.Drawing.Size(68, 30)
            Me.BtnView1.TabIndex = 6
            Me.BtnView1.Text = "拡大・描画"
            Me.BtnView1.UseVisualStyleBackColor = True
            '
            'BtnDel1
            '
            Me.BtnDel1.Location = New System.Drawing.Point(0, 53)
            Me.BtnDel1.Name = "BtnDel1"
            Me.BtnDel1.Size = New System.Drawing.Size(68, 30)
            Me.BtnDel1.TabIndex = 7
            Me.BtnDel1.Text = "消去・挿入"
            Me.BtnDel1.UseVisualStyleBackColor = True
            '
            'BtnTurn1
            '
            Me.BtnTurn1.Enabled = False
            Me.BtnTurn1.Location = New System.Drawing.Point(0, 84)
            Me.BtnTurn1.Name = "BtnTurn1"
            Me.BtnTurn1.Size = New System.Drawing.Size(68, 30)
            Me.BtnTurn1.TabIndex = 8
            Me.BtnTurn1.Text = "回転"
            Me.BtnTurn1.UseVisualStyleBackColor = True
            '
            'BtnText1
            '
            Me.BtnText1.Location = New System.Drawing.Point(0, 115)
            Me.BtnText1.Name = "BtnText1"
            Me.BtnText1.Size = New System.Drawing.Size(68, 30)
            Me.BtnText1.TabIndex = 9
            Me.BtnText1.Text = "テキスト・図"
            Me.BtnText1.UseVisualStyleBackColor = True
            '
            'TabCon
            '
            Me.TabCon.Controls.Add(Me.TabPage1)
            Me.TabCon.Controls.Add(Me.TabPage2)
            Me.TabCon.Controls.Add(Me.TabPage3)
            Me.TabCon.Location = New System.Drawing.Point(648, 53)
            Me.TabCon.Name = "TabCon"
            Me.TabCon.SelectedIndex = 0
            Me.TabCon.Size = New System.Drawing.Size(360, 540)
            Me.TabCon.TabIndex = 10
            '
            'TabPage1
            '
            Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.TabPage1.Controls.Add(Me.Label25)
            Me.TabPage1.Controls.Add(Me.Label26)
            Me.TabPage1.Controls.Add(Me.Label24)
            Me.TabPage1.Controls.Add(Me.Label23)
            Me.TabPage1.Controls.Add(Me.Label22)
            Me.TabPage1.Controls.Add(Me.Label21)
            Me.TabPage1.Controls.Add(Me.Label20)
            Me.TabPage1.Controls.Add(Me.Label19)
            Me.TabPage1.Controls.Add(Me.L_Nengo3)
            Me.TabPage1.Controls.Add(Me.L_Nengo2)
            Me.TabPage1.Controls.Add(Me.L_Shun)
            Me.TabPage1.Controls.Add(Me.L_Chaku)
            Me.TabPage1.Controls.Add(Me.L_Nendo)
            Me.TabPage1.Controls.Add(Me.L_Nengo1)
            Me.TabPage1.Controls.Add(Me.L_Sekou)
            Me.TabPage1.Controls.Add(Me.TxtCom)
            Me.TabPage1.Controls.Add(Me.Label10)
            Me.TabPage1.Controls.Add(Me.TxtCoName)
            Me.TabPage1.Controls.Add(Me.TxtDate2)
            Me.TabPage1.Controls.Add(Me.TxtMonth2)
            Me.TabPage1.Controls.Add(Me.TxtYear2)
            Me.TabPage1.Controls.Add(Me.TxtDate1)
            Me.TabPage1.Controls.Add(Me.TxtMonth1)
            Me.TabPage1.Controls.Add(Me.TxtYear1)
            Me.TabPage1.Controls.Add(Me.TxtAddress)
            Me.TabPage1.Controls.Add(Me.TxtPlace)
            Me.TabPage1.Controls.Add(Me.TxtTitle)
            Me.TabPage1.Controls.Add(Me.TxtKou)
            Me.TabPage1.Controls.Add(Me.TxtNoYear)
            Me.TabPage1.Controls.Add(Me.L_Kouki)
            Me.TabPage1.Controls.Add(Me.L_KouAdd)
            Me.TabPage1.Controls.Add(Me.L_KouKasyo)
            Me.TabPage1.Controls.Add(Me.L_KouName)
            Me.TabPage1.Controls.Add(Me.L_KouNo)
            Me.TabPage1.Location = New System.Drawing.Point(4, 22)
            Me.TabPage1.Name = "TabPage1"
            Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
            Me.TabPage1.Size = New System.Drawing.Size(352, 514)
            Me.TabPage1.TabIndex = 0
            Me.TabPage1.Text = "現場情報"
            '
            'Label25
            '
            Me.Label25.AutoSize = True
            Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label25.Location = New System.Drawing.Point(324, 326)
            Me.Label25.Name = "Label25"
            Me.Label25.Size = New System.Drawing.Size(17, 12)
            Me.Label25.TabIndex = 34
            Me.Label25.Text = "日"
            '
            'Label26
            '
            Me.Label26.AutoSize = True
            Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label26.Location = New System.Drawing.Point(252, 326)
            Me.Label26.Name = "Label26"
            Me.Label26.Size = New System.Drawing.Size(17, 12)
            Me.Label26.TabIndex = 33
            Me.Label26.Text = "月"
            '
            'Label24
            '
            Me.Label24.AutoSize = True
            Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label24.Location = New System.Drawing.Point(324, 294)
            Me.Label24.Name = "Label24"
            Me.Label24.Size = New System.Drawing.Size(17, 12)
            Me.Label24.TabIndex = 32
            Me.Label24.Text = "日"
            '
            'Label23
            '
            Me.Label23.AutoSize = True
            Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label23.Location = New System.Drawing.Point(252, 294)
            Me.Label23.Name = "Label23"
            Me.Label23.Size = New System.Drawing.Size(17, 12)
            Me.Label23.TabIndex = 31
            Me.Label23.Text = "月"
            '
            'Label22
            '
            Me.Label22.AutoSize = True
            Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label22.Location = New System.Drawing.Point(180, 326)
            Me.Label22.Name = "Label22"
            Me.Label22.Size = New System.Drawing.Size(17, 12)
            Me.Label22.TabIndex = 30
            Me.Label22.Text = "年"
            '
            'Label21
            '
            Me.Label21.AutoSize = True
            Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label21.Location = New System.Drawing.Point(180, 294)
            Me.Label21.Name = "Label21"
            Me.Label21.Size = New System.Drawing.Size(17, 12)
            Me.Label21.TabIndex = 29
            Me.Label21.Text = "年"
            '
            'Label20
            '
            Me.Label20.AutoSize = True
            Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label20.Location = New System.Drawing.Point(90, 326)
            Me.Label20.Name = "Label20"
            Me.Label20.Size = New System.Drawing.Size(11, 12)
            Me.Label20.TabIndex = 28
            Me.Label20.Text = "-"
            '
            'Label19
            '
            Me.Label19.AutoSize = True
            Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label19.Location = New System.Drawing.Point(90, 294)
            Me.Label19.Name = "Label19"
            Me.Label19.Size = New System.Drawing.Size(11, 12)
            Me.Label19.TabIndex = 27
            Me.Label19.Text = "-"
            '
            'L_Nengo3
            '
            Me.L_Nengo3.AutoSize = True
            Me.L_Nengo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_Nengo3.Location = New System.Drawing.Point(99, 326)
            Me.L_Nengo3.Name = "L_Nengo3"
            Me.L_Nengo3.Size = New System.Drawing.Size(29, 12)
            Me.L_Nengo3.TabIndex = 26
            Me.L_Nengo3.Text = "令和"
            '
            'L_Nengo2
            '
            Me.L_Nengo2.AutoSize = True
            Me.L_Nengo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_Nengo2.Location = New System.Drawing.Point(99, 294)
            Me.L_Nengo2.Name = "L_Nengo2"
            Me.L_Nengo2.Size = New System.Drawing.Size(29, 12)
            Me.L_Nengo2.TabIndex = 25
            Me.L_Nengo2.Text = "令和"
            '
            'L_Shun
            '
            Me.L_Shun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_Shun.Location = New System.Drawing.Point(27, 324)
            Me.L_Shun.Name = "L_Shun"
            Me.L_Shun.Size = New System.Drawing.Size(66, 14)
            Me.L_Shun.TabIndex = 24
            Me.L_Shun.Text = "竣　　工"
            Me.L_Shun.TextAlign = System.Drawing.ContentAlignment.TopCenter
            '
            'L_Chaku
            '
            Me.L_Chaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_Chaku.Location = New System.Drawing.Point(27, 292)
            Me.L_Chaku.Name = "L_Chaku"
            Me.L_Chaku.Size = New System.Drawing.Size(66, 14)
            Me.L_Chaku.TabIndex = 23
            Me.L_Chaku.Text = "着　　手"
            Me.L_Chaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'L_Nendo
            '
            Me.L_Nendo.AutoSize = True
            Me.L_Nendo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_Nendo.Location = New System.Drawing.Point(97, 43)
            Me.L_Nendo.Name = "L_Nendo"
            Me.L_Nendo.Size = New System.Drawing.Size(29, 12)
            Me.L_Nendo.TabIndex = 22
            Me.L_Nendo.Text = "年度"
            '
            'L_Nengo1
            '
            Me.L_Nengo1.AutoSize = True
            Me.L_Nengo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_Nengo1.Location = New System.Drawing.Point(16, 43)
            Me.L_Nengo1.Name = "L_Nengo1"
            Me.L_Nengo1.Size = New System.Drawing.Size(29, 12)
            Me.L_Nengo1.TabIndex = 21
            Me.L_Nengo1.Text = "令和"
            '
            'L_Sekou
            '
            Me.L_Sekou.AutoSize = True
            Me.L_Sekou.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_Sekou.Location = New System.Drawing.Point(8, 360)
            Me.L_Sekou.Name = "L_Sekou"
            Me.L_Sekou.Size = New System.Drawing.Size(88, 16)
            Me.L_Sekou.TabIndex = 20
            Me.L_Sekou.Text = "工事施工者"
            '
            'TxtCom
            '
            Me.TxtCom.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtCom.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Me.TxtCom.Location = New System.Drawing.Point(16, 452)
            Me.TxtCom.Multiline = True
            Me.TxtCom.Name = "TxtCom"
            Me.TxtCom.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.TxtCom.Size = New System.Drawing.Size(328, 56)
            Me.TxtCom.TabIndex = 19
            '
            'Label10
            '
            Me.Label10.AutoSize = True
            Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label10.Location = New System.Drawing.Point(2, 429)
            Me.Label10.Name = "Label10"
            Me.Label10.Size = New System.Drawing.Size(72, 16)
            Me.Label10.TabIndex = 18
            Me.Label10.Text = "《メモ》"
            '
            'TxtCoName
            '
            Me.TxtCoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtCoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Me.TxtCoName.Location = New System.Drawing.Point(16, 384)
            Me.TxtCoName.MaxLength = 999
            Me.TxtCoName.Name = "TxtCoName"
            Me.TxtCoName.Size = New System.Drawing.Size(328, 23)
            Me.TxtCoName.TabIndex = 17
            '
            'TxtDate2
            '
            Me.TxtDate2.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtDate2.ImeMode = System.Windows.Forms.ImeMode.Off
            Me.TxtDate2.Location = New System.Drawing.Point(280, 312)
            Me.TxtDate2.MaxLength = 4
            Me.TxtDate2.Name = "TxtDate2"
            Me.TxtDate2.Size = New System.Drawing.Size(40, 26)
            Me.TxtDate2.TabIndex = 16
            Me.TxtDate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'TxtMonth2
            '
            Me.TxtMonth2.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtMonth2.ImeMode = System.Windows.Forms.ImeMode.Off
            Me.TxtMonth2.Location = New System.Drawing.Point(208, 312)
            Me.TxtMonth2.MaxLength = 4
            Me.TxtMonth2.Name = "TxtMonth2"
            Me.TxtMonth2.Size = New System.Drawing.Size(40, 26)
            Me.TxtMonth2.TabIndex = 15
            Me.TxtMonth2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'TxtYear2
            '
            Me.TxtYear2.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtYear2.ImeMode = System.Windows.Forms.ImeMode.Off
            Me.TxtYear2.Location = New System.Drawing.Point(128, 312)
            Me.TxtYear2.MaxLength = 4
            Me.TxtYear2.Name = "TxtYear2"
            Me.TxtYear2.Size = New System.Drawing.Size(48, 26)
            Me.TxtYear2.TabIndex = 14
            Me.TxtYear2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'TxtDate1
            '
            Me.TxtDate1.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtDate1.ImeMode = System.Windows.Forms.ImeMode.Off
            Me.TxtDate1.Location = New System.Drawing.Point(280, 280)
            Me.TxtDate1.MaxLength = 4
            Me.TxtDate1.Name = "TxtDate1"
            Me.TxtDate1.Size = New System.Drawing.Size(40, 26)
            Me.TxtDate1.TabIndex = 13
            Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'TxtMonth1
            '
            Me.TxtMonth1.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtMonth1.ImeMode = System.Windows.Forms.ImeMode.Off
            Me.TxtMonth1.Location = New System.Drawing.Point(208, 280)
            Me.TxtMonth1.MaxLength = 4
            Me.TxtMonth1.Name = "TxtMonth1"
            Me.TxtMonth1.Size = New System.Drawing.Size(40, 26)
            Me.TxtMonth1.TabIndex = 12
            Me.TxtMonth1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'TxtYear1
            '
            Me.TxtYear1.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtYear1.ImeMode = System.Windows.Forms.ImeMode.Off
            Me.TxtYear1.Location = New System.Drawing.Point(128, 280)
            Me.TxtYear1.MaxLength = 4
            Me.TxtYear1.Name = "TxtYear1"
            Me.TxtYear1.Size = New System.Drawing.Size(48, 26)
            Me.TxtYear1.TabIndex = 11
            Me.TxtYear1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'TxtAddress
            '
            Me.TxtAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Me.TxtAddress.Location = New System.Drawing.Point(16, 224)
            Me.TxtAddress.MaxLength = 999
            Me.TxtAddress.Name = "TxtAddress"
            Me.TxtAddress.Size = New System.Drawing.Size(328, 23)
            Me.TxtAddress.TabIndex = 10
            '
            'TxtPlace
            '
            Me.TxtPlace.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtPlace.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Me.TxtPlace.Location = New System.Drawing.Point(16, 160)
            Me.TxtPlace.MaxLength = 999
            Me.TxtPlace.Name = "TxtPlace"
            Me.TxtPlace.Size = New System.Drawing.Size(328, 23)
            Me.TxtPlace.TabIndex = 9
            '
            'TxtTitle
            '
            Me.TxtTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtTitle.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Me.TxtTitle.Location = New System.Drawing.Point(16, 96)
            Me.TxtTitle.MaxLength = 999
            Me.TxtTitle.Name = "TxtTitle"
            Me.TxtTitle.Size = New System.Drawing.Size(328, 23)
            Me.TxtTitle.TabIndex = 8
            '
            'TxtKou
            '
            Me.TxtKou.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtKou.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Me.TxtKou.Location = New System.Drawing.Point(128, 34)
            Me.TxtKou.MaxLength = 999
            Me.TxtKou.Name = "TxtKou"
            Me.TxtKou.Size = New System.Drawing.Size(216, 23)
            Me.TxtKou.TabIndex = 7
            '
            'TxtNoYear
            '
            Me.TxtNoYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.TxtNoYear.ImeMode = System.Windows.Forms.ImeMode.Off
            Me.TxtNoYear.Location = New System.Drawing.Point(48, 32)
            Me.TxtNoYear.MaxLength = 4
            Me.TxtNoYear.Name = "TxtNoYear"
            Me.TxtNoYear.Size = New System.Drawing.Size(48, 26)
            Me.TxtNoYear.TabIndex = 6
            Me.TxtNoYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'L_Kouki
            '
            Me.L_Kouki.AutoSize = True
            Me.L_Kouki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_Kouki.Location = New System.Drawing.Point(8, 264)
            Me.L_Kouki.Name = "L_Kouki"
            Me.L_Kouki.Size = New System.Drawing.Size(72, 16)
            Me.L_Kouki.TabIndex = 4
            Me.L_Kouki.Text = "工　　期"
            '
            'L_KouAdd
            '
            Me.L_KouAdd.AutoSize = True
            Me.L_KouAdd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_KouAdd.Location = New System.Drawing.Point(8, 200)
            Me.L_KouAdd.Name = "L_KouAdd"
            Me.L_KouAdd.Size = New System.Drawing.Size(72, 16)
            Me.L_KouAdd.TabIndex = 3
            Me.L_KouAdd.Text = "工事住所"
            '
            'L_KouKasyo
            '
            Me.L_KouKasyo.AutoSize = True
            Me.L_KouKasyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_KouKasyo.Location = New System.Drawing.Point(8, 136)
            Me.L_KouKasyo.Name = "L_KouKasyo"
            Me.L_KouKasyo.Size = New System.Drawing.Size(72, 16)
            Me.L_KouKasyo.TabIndex = 2
            Me.L_KouKasyo.Text = "工事箇所"
            '
            'L_KouName
            '
            Me.L_KouName.AutoSize = True
            Me.L_KouName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_KouName.Location = New System.Drawing.Point(8, 72)
            Me.L_KouName.Name = "L_KouName"
            Me.L_KouName.Size = New System.Drawing.Size(72, 16)
            Me.L_KouName.TabIndex = 1
            Me.L_KouName.Text = "工 事 名"
            '
            'L_KouNo
            '
            Me.L_KouNo.AutoSize = True
            Me.L_KouNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.L_KouNo.Location = New System.Drawing.Point(8, 8)
            Me.L_KouNo.Name = "L_KouNo"
            Me.L_KouNo.Size = New System.Drawing.Size(72, 16)
            Me.L_KouNo.TabIndex = 0
            Me.L_KouNo.Text = "工事番号"
            '
            'TabPage2
            '
            Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.TabPage2.Controls.Add(Me.gbSizeB)
            Me.TabPage2.Controls.Add(Me.pnlBoard)
            Me.TabPage2.Controls.Add(Me.lbl_Renkei)
            Me.TabPage2.Controls.Add(Me.BtnKanri)
            Me.TabPage2.Controls.Add(Me.GroupBox1)
            Me.TabPage2.Controls.Add(Me.BtnPreview)
            Me.TabPage2.Controls.Add(Me.BtnImage3)
            Me.TabPage2.Controls.Add(Me.BtnImage2)
            Me.TabPage2.Controls.Add(Me.BtnImage1)
            Me.TabPage2.Controls.Add(Me.BtnFolder)
            Me.TabPage2.Controls.Add(Me.TxtImage)
            Me.TabPage2.Controls.Add(Me.LstFile)
            Me.TabPage2.Controls.Add(Me.TxtFilePath)
            Me.TabPage2.Controls.Add(Me.Label27)
            Me.TabPage2.Location = New System.Drawing.Point(4, 22)
            Me.TabPage2.Name = "TabPage2"
            Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
            Me.TabPage2.Size = New System.Drawing.Size(352, 514)
            Me.TabPage2.TabIndex = 1
            Me.TabPage2.Text = "イメージ表示"
            '
            'gbSizeB
            '
            Me.gbSizeB.Controls.Add(Me.RdoImageBL)
            Me.gbSizeB.Controls.Add(Me.RdoImageBM)
            Me.gbSizeB.Controls.Add(Me.RdoImageBS)
            Me.gbSizeB.Enabled = False
            Me.gbSizeB.Location = New System.Drawing.Point(287, 317)
            Me.gbSizeB.Name = "gbSizeB"
            Me.gbSizeB.Size = New System.Drawing.Size(61, 94)
            Me.gbSizeB.TabIndex = 38
            Me.gbSizeB.TabStop = False
            Me.gbSizeB.Text = "サイズ"
            Me.gbSizeB.Visible = False
            '
            'RdoImageBL
            '
            Me.RdoImageBL.AutoSize = True
            Me.RdoImageBL.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.RdoImageBL.Location = New System.Drawing.Point(10, 68)
            Me.RdoImageBL.Name = "RdoImageBL"
            Me.RdoImageBL.Size = New System.Drawing.Size(40, 19)
            Me.RdoImageBL.TabIndex = 3
            Me.RdoImageBL.Text = "大"
            Me.RdoImageBL.UseVisualStyleBackColor = True
            '
            'RdoImageBM
            '
            Me.RdoImageBM.AutoSize = True
            Me.RdoImageBM.Checked = True
            Me.RdoImageBM.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.RdoImageBM.Location = New System.Drawing.Point(10, 43)
            Me.RdoImageBM.Name = "RdoImageBM"
            Me.RdoImageBM.Size = New System.Drawing.Size(40, 19)
            Me.RdoImageBM.TabIndex = 2
            Me.RdoImageBM.TabStop = True
            Me.RdoImageBM.Text = "中"
            Me.RdoImageBM.UseVisualStyleBackColor = True
            '
            'RdoImageBS
            '
            Me.RdoImageBS.AutoSize = True
            Me.RdoImageBS.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.RdoImageBS.Location = New System.Drawing.Point(10, 18)
            Me.RdoImageBS.Name = "RdoImageBS"
            Me.RdoImageBS.Size = New System.Drawing.Size(40, 19)
            Me.RdoImageBS.TabIndex = 1
            Me.RdoImageBS.Text = "小"
            Me.RdoImageBS.UseVisualStyleBackColor = True
            '
            'pnlBoard
            '
            Me.pnlBoard.Controls.Add(Me.btnPhotoB)
            Me.pnlBoard.Controls.Add(Me.btnPhoto)
            Me.pnlBoard.Location = New System.Drawing.Point(170, 1)
            Me.pnlBoard.Name = "pnlBoard"
            Me.pnlBoard.Size = New System.Drawing.Size(114, 37)
            Me.pnlBoard.TabIndex = 37
            Me.pnlBoard.Visible = False
            '
            'btnPhotoB
            '
            Me.btnPhotoB.Appearance = System.Windows.Forms.Appearance.Button
            Me.btnPhotoB.BackgroundImage = CType(resources.GetObject("btnPhotoB.BackgroundImage"), System.Drawing.Image)
            Me.btnPhotoB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.btnPhotoB.Checked = True
            Me.btnPhotoB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
            Me.btnPhotoB.Location = New System.Drawing.Point(59, 5)
            Me.btnPhotoB.Name = "btnPhotoB"
            Me.btnPhotoB.Size = New System.Drawing.Size(50, 30)
            Me.btnPhotoB.TabIndex = 35
            Me.btnPhotoB.TabStop = True
            Me.btnPhotoB.UseVisualStyleBackColor = True
            '
            'btnPhoto
            '
            Me.btnPhoto.Appearance = System.Windows.Forms.Appearance.Button
            Me.btnPhoto.BackgroundImage = CType(resources.GetObject("btnPhoto.BackgroundImage"), System.Drawing.Image)
            Me.btnPhoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.btnPhoto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
            Me.btnPhoto.Location = New System.Drawing.Point(3, 5)
            Me.btnPhoto.Name = "btnPhoto"
            Me.btnPhoto.Size = New System.Drawing.Size(50, 30)
            Me.btnPhoto.TabIndex = 34
            Me.btnPhoto.UseVisualStyleBackColor = True
            '
            'lbl_Renkei
            '
            Me.lbl_Renkei.BackColor = System.Drawing.Color.White
            Me.lbl_Renkei.Location = New System.Drawing.Point(8, 43)
            Me.lbl_Renkei.Name = "lbl_Renkei"
            Me.lbl_Renkei.Size = New System.Drawing.Size(272, 24)
            Me.lbl_Renkei.TabIndex = 32
            Me.lbl_Renkei.Text = "工事デジカメ写真管理連携フォルダー"
            Me.lbl_Renkei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.lbl_Renkei.Visible = False
            '
            'BtnKanri
            '
            Me.BtnKanri.Image = CType(resources.GetObject("BtnKanri.Image"), System.Drawing.Image)
            Me.BtnKanri.Location = New System.Drawing.Point(287, 253)
            Me.BtnKanri.Name = "BtnKanri"
            Me.BtnKanri.Size = New System.Drawing.Size(59, 59)
            Me.BtnKanri.TabIndex = 31
            Me.BtnKanri.UseVisualStyleBackColor = True
            '
            'GroupBox1
            '
            Me.GroupBox1.Controls.Add(Me.RdoImageL)
            Me.GroupBox1.Controls.Add(Me.RdoImageM)
            Me.GroupBox1.Controls.Add(Me.RdoImageS)
            Me.GroupBox1.Controls.Add(Me.RdoImageN)
            Me.GroupBox1.Enabled = False
            Me.GroupBox1.Location = New System.Drawing.Point(287, 382)
            Me.GroupBox1.Name = "GroupBox1"
            Me.GroupBox1.Size = New System.Drawing.Size(61, 117)
            Me.GroupBox1.TabIndex = 29
            Me.GroupBox1.TabStop = False
            Me.GroupBox1.Text = "ｻﾑﾈｲﾙ"
            '
            'RdoImageL
            '
            Me.RdoImageL.AutoSize = True
            Me.RdoImageL.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.RdoImageL.Location = New System.Drawing.Point(10, 91)
            Me.RdoImageL.Name = "RdoImageL"
            Me.RdoImageL.Size = New System.Drawing.Size(40, 19)
            Me.RdoImageL.TabIndex = 3
            Me.RdoImageL.Text = "大"
            Me.RdoImageL.UseVisualStyleBackColor = True
            '
            'RdoImageM
            '
            Me.RdoImageM.AutoSize = True
            Me.RdoImageM.Checked = True
            Me.RdoImageM.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.RdoImageM.Location = New System.Drawing.Point(10, 66)
            Me.RdoImageM.Name = "RdoImageM"
            Me.RdoImageM.Size = New System.Drawing.Size(40, 19)
            Me.RdoImageM.TabIndex = 2
            Me.RdoImageM.TabStop = True
            Me.RdoImageM.Text = "中"
            Me.RdoImageM.UseVisualStyleBackColor = True
            '
            'RdoImageS
            '
            Me.RdoImageS.AutoSize = True
            Me.RdoImageS.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.RdoImageS.Location = New System.Drawing.Point(10, 41)
            Me.RdoImageS.Name = "RdoImageS"
            Me.RdoImageS.Size = New System.Drawing.Size(40, 19)
            Me.RdoImageS.TabIndex = 1
            Me.RdoImageS.Text = "小"
            Me.RdoImageS.UseVisualStyleBackColor = True
            '
            'RdoImageN
            '
            Me.RdoImageN.AutoSize = True
            Me.RdoImageN.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.RdoImageN.Location = New System.Drawing.Point(10, 16)
            Me.RdoImageN.Name = "RdoImageN"
            Me.RdoImageN.Size = New System.Drawing.Size(40, 19)
            Me.RdoImageN.TabIndex = 0
            Me.RdoImageN.Text = "無"
            Me.RdoImageN.UseVisualStyleBackColor = True
            '
            'BtnPreview
            '
            Me.BtnPreview.BackColor = System.Drawing.SystemColors.Control
            Me.BtnPreview.Enabled = False
            Me.BtnPreview.Location = New System.Drawing.Point(287, 205)
            Me.BtnPreview.Name = "BtnPreview"
            Me.BtnPreview.Size = New System.Drawing.Size(61, 32)
            Me.BtnPreview.TabIndex = 28
            Me.BtnPreview.Text = "拡大表示"
            Me.BtnPreview.UseVisualStyleBackColor = True
            '
            'BtnImage3
            '
            Me.BtnImage3.BackColor = System.Drawing.SystemColors.Control
            Me.BtnImage3.Enabled = False
            Me.BtnImage3.Location = New System.Drawing.Point(287, 156)
            Me.BtnImage3.Name = "BtnImage3"
            Me.BtnImage3.Size = New System.Drawing.Size(60, 32)
            Me.BtnImage3.TabIndex = 27
            Me.BtnImage3.Text = "イメージ３"
            Me.BtnImage3.UseVisualStyleBackColor = True
            '
            'BtnImage2
            '
            Me.BtnImage2.BackColor = System.Drawing.SystemColors.Control
            Me.BtnImage2.Enabled = False
            Me.BtnImage2.Location = New System.Drawing.Point(287, 117)
            Me.BtnImage2.Name = "BtnImage2"
            Me.BtnImage2.Size = New System.Drawing.Size(60, 32)
            Me.BtnImage2.TabIndex = 26
            Me.BtnImage2.Text = "イメージ２"
            Me.BtnImage2.UseVisualStyleBackColor = True
            '
            'BtnImage1
            '
            Me.BtnImage1.BackColor = System.Drawing.SystemColors.Control
            Me.BtnImage1.Enabled = False
            Me.BtnImage1.Location = New System.Drawing.Point(287, 79)
            Me.BtnImage1.Name = "BtnImage1"
            Me.BtnImage1.Size = New System.Drawing.Size(60, 32)
            Me.BtnImage1.TabIndex = 25
            Me.BtnImage1.Text = "イメージ１"
            Me.BtnImage1.UseVisualStyleBackColor = True
            '
            'BtnFolder
            '
            Me.BtnFolder.BackColor = System.Drawing.SystemColors.Control
            Me.BtnFolder.Location = New System.Drawing.Point(287, 39)
            Me.BtnFolder.Name = "BtnFolder"
            Me.BtnFolder.Size = New System.Drawing.Size(60, 23)
            Me.BtnFolder.TabIndex = 24
            Me.BtnFolder.Text = "参照..."
            Me.BtnFolder.UseVisualStyleBackColor = True
            '
            'TxtImage
            '
            Me.TxtImage.BackColor = System.Drawing.Color.White
            Me.TxtImage.Location = New System.Drawing.Point(20, 157)
            Me.TxtImage.Name = "TxtImage"
            Me.TxtImage.Size = New System.Drawing.Size(247, 14)
            Me.TxtImage.TabIndex = 23
            Me.TxtImage.Text = "画像データがありません"
            Me.TxtImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LstFile
            '
            Me.LstFile.AllowDrop = True
            Me.LstFile.ContextMenuStrip = Me.CtxFilelist
            Me.LstFile.HideSelection = False
            Me.LstFile.LargeImageList = Me.ImgView
            Me.LstFile.Location = New System.Drawing.Point(4, 80)
            Me.LstFile.Name = "LstFile"
            Me.LstFile.Size = New System.Drawing.Size(280, 424)
            Me.LstFile.TabIndex = 22
            Me.LstFile.TileSize = New System.Drawing.Size(30, 30)
            Me.LstFile.UseCompatibleStateImageBehavior = False
            '
            'CtxFilelist
            '
            Me.CtxFilelist.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.イメージ１へ貼付ToolStripMenuItem, Me.イメージ２へ貼付ToolStripMenuItem, Me.イメージ３へ貼付ToolStripMenuItem, Me.ToolStripSeparator12, Me.拡大表示ToolStripMenuItem})
            Me.CtxFilelist.Name = "CtxFilelist"
            Me.CtxFilelist.Size = New System.Drawing.Size(156, 98)
            '
            'イメージ１へ貼付ToolStripMenuItem
            '
            Me.イメージ１へ貼付ToolStripMenuItem.Name = "イメージ１へ貼付ToolStripMenuItem"
            Me.イメージ１へ貼付ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
            Me.イメージ１へ貼付ToolStripMenuItem.Text = "イメージ１へ貼付"
            '
            'イメージ２へ貼付ToolStripMenuItem
            '
            Me.イメージ２へ貼付ToolStripMenuItem.Name = "イメージ２へ貼付ToolStripMenuItem"
            Me.イメージ２へ貼付ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
            Me.イメージ２へ貼付ToolStripMenuItem.Text = "イメージ２へ貼付"
            '
            'イメージ３へ貼付ToolStripMenuItem
            '
            Me.イメージ３へ貼付ToolStripMenuItem.Name = "イメージ３へ貼付ToolStripMenuItem"
            Me.イメージ３へ貼付ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
            Me.イメージ３へ貼付ToolStripMenuItem.Text = "イメージ３へ貼付"
            '
            'ToolStripSeparator12
            '
            Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
            Me.ToolStripSeparator12.Size = New System.Drawing.Size(152, 6)
            '
            '拡大表示ToolStripMenuItem
            '
            Me.拡大表示ToolStripMenuItem.Name = "拡大表示ToolStripMenuItem"
            Me.拡大表示ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
            Me.拡大表示ToolStripMenuItem.Text = "拡大表示"
            '
            'ImgView
            '
            Me.ImgView.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
            Me.ImgView.ImageSize = New System.Drawing.Size(80, 60)
            Me.ImgView.TransparentColor = System.Drawing.Color.Transparent
            '
            'TxtFilePath
            '
            Me.TxtFilePath.BackColor = System.Drawing.Color.White
            Me.TxtFilePath.Location = New System.Drawing.Point(4, 40)
            Me.TxtFilePath.Multiline = True
            Me.TxtFilePath.Name = "TxtFilePath"
            Me.TxtFilePath.ReadOnly = True
            Me.TxtFilePath.Size = New System.Drawing.Size(280, 30)
            Me.TxtFilePath.TabIndex = 21
            '
            'Label27
            '
            Me.Label27.AutoSize = True
            Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label27.Location = New System.Drawing.Point(5, 10)
            Me.Label27.Name = "Label27"
            Me.Label27.Size = New System.Drawing.Size(93, 16)
            Me.Label27.TabIndex = 20
            Me.Label27.Text = "《読込先》"
            '
            'TabPage3
            '
            Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.TabPage3.Controls.Add(Me.GroupBox3)
            Me.TabPage3.Controls.Add(Me.GroupBox2)
            Me.TabPage3.Location = New System.Drawing.Point(4, 22)
            Me.TabPage3.Name = "TabPage3"
            Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
            Me.TabPage3.Size = New System.Drawing.Size(352, 514)
            Me.TabPage3.TabIndex = 2
            Me.TabPage3.Text = "個別設定"
            '
            'GroupBox3
            '
            Me.GroupBox3.Controls.Add(Me.txtStartPage)
            Me.GroupBox3.Controls.Add(Me.Label51)
            Me.GroupBox3.Controls.Add(Me.RdbPrintYes)
            Me.GroupBox3.Controls.Add(Me.RdbPrintNo)
            Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
            Me.GroupBox3.Location = New System.Drawing.Point(8, 416)
            Me.GroupBox3.Name = "GroupBox3"
            Me.GroupBox3.Size = New System.Drawing.Size(336, 88)
            Me.GroupBox3.TabIndex = 1
            Me.GroupBox3.TabStop = False
            Me.GroupBox3.Text = "《ページ印刷》"
            '
            'txtStartPage
            '
            Me.txtStartPage.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.txtStartPage.ImeMode = System.Windows.Forms.ImeMode.Disable
            Me.txtStartPage.Location = New System.Drawing.Point(248, 51)
            Me.txtStartPage.MaxLength = 4
            Me.txtStartPage.Name = "txtStartPage"
            Me.txtStartPage.Size = New System.Drawing.Size(47, 23)
            Me.txtStartPage.TabIndex = 3
            Me.txtStartPage.Text = "1"
            Me.txtStartPage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'Label51
            '
            Me.Label51.AutoSize = True
            Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label51.Location = New System.Drawing.Point(104, 57)
            Me.Label51.Name = "Label51"
            Me.Label51.Size = New System.Drawing.Size(138, 13)
            Me.Label51.TabIndex = 2
            Me.Label51.Text = "（カウント開始ページ数）："
            '
            'RdbPrintYes
            '
            Me.RdbPrintYes.AutoSize = True
            Me.RdbPrintYes.Checked = True
            Me.RdbPrintYes.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.RdbPrintYes.Location = New System.Drawing.Point(26, 55)
            Me.RdbPrintYes.Name = "RdbPrintYes"
            Me.RdbPrintYes.Size = New System.Drawing.Size(72, 17)
            Me.RdbPrintYes.TabIndex = 1
            Me.RdbPrintYes.TabStop = True
            Me.RdbPrintYes.Text = "印刷する"
            Me.RdbPrintYes.UseVisualStyleBackColor = True
            '
            'RdbPrintNo
            '
            Me.RdbPrintNo.AutoSize = True
            Me.RdbPrintNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.RdbPrintNo.Location = New System.Drawing.Point(26, 29)
            Me.RdbPrintNo.Name = "RdbPrintNo"
            Me.RdbPrintNo.Size = New System.Drawing.Size(82, 17)
            Me.RdbPrintNo.TabIndex = 0
            Me.RdbPrintNo.Text = "印刷しない"
            Me.RdbPrintNo.UseVisualStyleBackColor = True
            '
            'GroupBox2
            '
            Me.GroupBox2.Controls.Add(Me.Label7)
            Me.GroupBox2.Controls.Add(Me.Label8)
            Me.GroupBox2.Controls.Add(Me.txtNengo2)
            Me.GroupBox2.Controls.Add(Me.Label50)
            Me.GroupBox2.Controls.Add(Me.Label49)
            Me.GroupBox2.Controls.Add(Me.Label48)
            Me.GroupBox2.Controls.Add(Me.Label47)
            Me.GroupBox2.Controls.Add(Me.Label46)
            Me.GroupBox2.Controls.Add(Me.Label45)
            Me.GroupBox2.Controls.Add(Me.Label44)
            Me.GroupBox2.Controls.Add(Me.Label43)
            Me.GroupBox2.Controls.Add(Me.Label42)
            Me.GroupBox2.Controls.Add(Me.Label41)
            Me.GroupBox2.Controls.Add(Me.lblD_Nengo)
            Me.GroupBox2.Controls.Add(Me.lblD_Sekou)
            Me.GroupBox2.Controls.Add(Me.lblD_Shun)
            Me.GroupBox2.Controls.Add(Me.lblD_Chaku)
            Me.GroupBox2.Controls.Add(Me.lblD_Kouki)
            Me.GroupBox2.Controls.Add(Me.lblD_KouAdd)
            Me.GroupBox2.Controls.Add(Me.lblD_KouKasyo)
            Me.GroupBox2.Controls.Add(Me.lblD_KouName)
            Me.GroupBox2.Controls.Add(Me.lblD_KouNo)
            Me.GroupBox2.Controls.Add(Me.BtnReset)
            Me.GroupBox2.Controls.Add(Me.txtNengo1)
            Me.GroupBox2.Controls.Add(Me.txtNengo)
            Me.GroupBox2.Controls.Add(Me.txtSekou)
            Me.GroupBox2.Controls.Add(Me.txtShun)
            Me.GroupBox2.Controls.Add(Me.txtChaku)
            Me.GroupBox2.Controls.Add(Me.txtKouki)
            Me.GroupBox2.Controls.Add(Me.txtKouAdd)
            Me.GroupBox2.Controls.Add(Me.txtKouKasyo)
            Me.GroupBox2.Controls.Add(Me.txtKouName)
            Me.GroupBox2.Controls.Add(Me.txtNendo)
            Me.GroupBox2.Controls.Add(Me.txtKouNo)
            Me.GroupBox2.Controls.Add(Me.txtTitle2)
            Me.GroupBox2.Controls.Add(Me.lblD_Title)
            Me.GroupBox2.Controls.Add(Me.Label30)
            Me.GroupBox2.Controls.Add(Me.Label29)
            Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.GroupBox2.Location = New System.Drawing.Point(8, 10)
            Me.GroupBox2.Name = "GroupBox2"
            Me.GroupBox2.Size = New System.Drawing.Size(336, 390)
            Me.GroupBox2.TabIndex = 0
            Me.GroupBox2.TabStop = False
            Me.GroupBox2.Text = "《表紙項目》"
            '
            'Label7
            '
            Me.Label7.AutoSize = True
            Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label7.Location = New System.Drawing.Point(131, 362)
            Me.Label7.Name = "Label7"
            Me.Label7.Size = New System.Drawing.Size(14, 13)
            Me.Label7.TabIndex = 36
            Me.Label7.Text = "-"
            '
            'Label8
            '
            Me.Label8.AutoSize = True
            Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label8.Location = New System.Drawing.Point(23, 360)
            Me.Label8.Name = "Label8"
            Me.Label8.Size = New System.Drawing.Size(103, 15)
            Me.Label8.TabIndex = 35
            Me.Label8.Text = "元号（竣工）"
            '
            'txtNengo2
            '
            Me.txtNengo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.txtNengo2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Me.txtNengo2.Location = New System.Drawing.Point(176, 356)
            Me.txtNengo2.Name = "txtNengo2"
            Me.txtNengo2.Size = New System.Drawing.Size(43, 23)
            Me.txtNengo2.TabIndex = 15
            '
            'Label50
            '
            Me.Label50.AutoSize = True
            Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label50.Location = New System.Drawing.Point(131, 334)
            Me.Label50.Name = "Label50"
            Me.Label50.Size = New System.Drawing.Size(14, 13)
            Me.Label50.TabIndex = 33
            Me.Label50.Text = "-"
            '
            'Label49
            '
            Me.Label49.AutoSize = True
            Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label49.Location = New System.Drawing.Point(131, 306)
            Me.Label49.Name = "Label49"
            Me.Label49.Size = New System.Drawing.Size(14, 13)
            Me.Label49.TabIndex = 32
            Me.Label49.Text = "-"
            '
            'Label48
            '
            Me.Label48.AutoSize = True
            Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label48.Location = New System.Drawing.Point(131, 278)
            Me.Label48.Name = "Label48"
            Me.Label48.Size = New System.Drawing.Size(14, 13)
            Me.Label48.TabIndex = 31
            Me.Label48.Text = "-"
            '
            'Label47
            '
            Me.Label47.AutoSize = True
            Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label47.Location = New System.Drawing.Point(131, 250)
            Me.Label47.Name = "Label47"
            Me.Label47.Size = New System.Drawing.Size(14, 13)
            Me.Label47.TabIndex = 30
            Me.Label47.Text = "-"
            '
            'Label46
            '
            Me.Label46.AutoSize = True
            Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label46.Location = New System.Drawing.Point(131, 222)
            Me.Label46.Name = "Label46"
            Me.Label46.Size = New System.Drawing.Size(14, 13)
            Me.Label46.TabIndex = 29
            Me.Label46.Text = "-"
            '
            'Label45
            '
            Me.Label45.AutoSize = True
            Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label45.Location = New System.Drawing.Point(131, 194)
            Me.Label45.Name = "Label45"
            Me.Label45.Size = New System.Drawing.Size(14, 13)
            Me.Label45.TabIndex = 28
            Me.Label45.Text = "-"
            '
            'Label44
            '
            Me.Label44.AutoSize = True
            Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label44.Location = New System.Drawing.Point(131, 166)
            Me.Label44.Name = "Label44"
            Me.Label44.Size = New System.Drawing.Size(14, 13)
            Me.Label44.TabIndex = 27
            Me.Label44.Text = "-"
            '
            'Label43
            '
            Me.Label43.AutoSize = True
            Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label43.Location = New System.Drawing.Point(131, 138)
            Me.Label43.Name = "Label43"
            Me.Label43.Size = New System.Drawing.Size(14, 13)
            Me.Label43.TabIndex = 26
            Me.Label43.Text = "-"
            '
            'Label42
            '
            Me.Label42.AutoSize = True
            Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label42.Location = New System.Drawing.Point(131, 82)
            Me.Label42.Name = "Label42"
            Me.Label42.Size = New System.Drawing.Size(14, 13)
            Me.Label42.TabIndex = 25
            Me.Label42.Text = "-"
            '
            'Label41
            '
            Me.Label41.AutoSize = True
            Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.Label41.Location = New System.Drawing.Point(155, 52)
            Me.Label41.Name = "Label41"
            Me.Label41.Size = New System.Drawing.Size(14, 13)
            Me.Label41.TabIndex = 24
            Me.Label41.Text = "-"
            '
            'lblD_Nengo
            '
            Me.lblD_Nengo.AutoSize = True
            Me.lblD_Nengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lblD_Nengo.Location = New System.Drawing.Point(23, 332)
            Me.lblD_Nengo.Name = "lblD_Nengo"
            Me.lblD_Nengo.Size = New System.Drawing.Size(103, 15)
            Me.lblD_Nengo.TabIndex = 23
            Me.lblD_Nengo.Text = "元号（着手）"
            '
            'lblD_Sekou
            '
            Me.lblD_Sekou.AutoSize = True
            Me.lblD_Sekou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lblD_Sekou.Location = New System.Drawing.Point(23, 304)
            Me.lblD_Sekou.Name = "lblD_Sekou"
            Me.lblD_Sekou.Size = New System.Drawing.Size(87, 15)
            Me.lblD_Sekou.TabIndex = 22
            Me.lblD_Sekou.Text = "工事施工者"
            '
            'lblD_Shun
            '
            Me.lblD_Shun.AutoSize = True
        End Sub
End Class
