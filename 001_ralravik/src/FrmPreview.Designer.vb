<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPreview
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ:  以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreview))
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.ImgPhoto = New System.Windows.Forms.PictureBox()
        Me.gbTextDraw = New System.Windows.Forms.GroupBox()
        Me.DrawPanel = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbStyle = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnTextDraw = New System.Windows.Forms.Button()
        Me.cmbSize = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbFont = New System.Windows.Forms.ComboBox()
        Me.txtDraw = New System.Windows.Forms.TextBox()
        Me.lblFilePath = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ImgDraw = New System.Windows.Forms.PictureBox()
        Me.btnFit = New System.Windows.Forms.Button()
        Me.btnZoom = New System.Windows.Forms.Button()
        Me.btnSmall = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.gbLine = New System.Windows.Forms.GroupBox()
        Me.btn10 = New System.Windows.Forms.RadioButton()
        Me.btn9 = New System.Windows.Forms.RadioButton()
        Me.btn5 = New System.Windows.Forms.RadioButton()
        Me.btn8 = New System.Windows.Forms.RadioButton()
        Me.btn4 = New System.Windows.Forms.RadioButton()
        Me.btn7 = New System.Windows.Forms.RadioButton()
        Me.btn3 = New System.Windows.Forms.RadioButton()
        Me.btn6 = New System.Windows.Forms.RadioButton()
        Me.btn2 = New System.Windows.Forms.RadioButton()
        Me.btn1 = New System.Windows.Forms.RadioButton()
        Me.gbStyle = New System.Windows.Forms.GroupBox()
        Me.btnColorP = New System.Windows.Forms.RadioButton()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnUndo = New System.Windows.Forms.Button()
        Me.btnEnFill = New System.Windows.Forms.RadioButton()
        Me.btnKakuFill = New System.Windows.Forms.RadioButton()
        Me.btnEl = New System.Windows.Forms.RadioButton()
        Me.btnFree = New System.Windows.Forms.RadioButton()
        Me.btnText = New System.Windows.Forms.RadioButton()
        Me.btnYa = New System.Windows.Forms.RadioButton()
        Me.btnEn = New System.Windows.Forms.RadioButton()
        Me.btnKaku = New System.Windows.Forms.RadioButton()
        Me.btnChoku = New System.Windows.Forms.RadioButton()
        Me.btnCor = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ColorBox = New System.Windows.Forms.PictureBox()
        Me.gbSm = New System.Windows.Forms.GroupBox()
        Me.rdbSmOFF = New System.Windows.Forms.RadioButton()
        Me.rdbSmON = New System.Windows.Forms.RadioButton()
        Me.gbPalette = New System.Windows.Forms.GroupBox()
        Me.gbDraw = New System.Windows.Forms.GroupBox()
        Me.rdbDrawOFF = New System.Windows.Forms.RadioButton()
        Me.rdbDrawON = New System.Windows.Forms.RadioButton()
        Me.gbCut = New System.Windows.Forms.GroupBox()
        Me.btnCutH = New System.Windows.Forms.RadioButton()
        Me.btnCutW = New System.Windows.Forms.RadioButton()
        Me.btnCut = New System.Windows.Forms.RadioButton()
        Me.btnCutClear = New System.Windows.Forms.Button()
        CType(Me.ImgPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTextDraw.SuspendLayout()
        Me.DrawPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ImgDraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.gbLine.SuspendLayout()
        Me.gbStyle.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.ColorBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSm.SuspendLayout()
        Me.gbPalette.SuspendLayout()
        Me.gbDraw.SuspendLayout()
        Me.gbCut.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(810, 636)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(69, 32)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "閉じる"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'ImgPhoto
        '
        Me.ImgPhoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImgPhoto.Location = New System.Drawing.Point(0, 0)
        Me.ImgPhoto.Name = "ImgPhoto"
        Me.ImgPhoto.Size = New System.Drawing.Size(792, 594)
        Me.ImgPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgPhoto.TabIndex = 1
        Me.ImgPhoto.TabStop = False
        '
        'gbTextDraw
        '
        Me.gbTextDraw.Controls.Add(Me.DrawPanel)
        Me.gbTextDraw.Controls.Add(Me.lblFilePath)
        Me.gbTextDraw.ForeColor = System.Drawing.Color.Black
        Me.gbTextDraw.Location = New System.Drawing.Point(12, 611)
        Me.gbTextDraw.Name = "gbTextDraw"
        Me.gbTextDraw.Size = New System.Drawing.Size(782, 47)
        Me.gbTextDraw.TabIndex = 4
        Me.gbTextDraw.TabStop = False
        Me.gbTextDraw.Text = "画像の保存場所："
        '
        'DrawPanel
        '
        Me.DrawPanel.Controls.Add(Me.Label4)
        Me.DrawPanel.Controls.Add(Me.cmbStyle)
        Me.DrawPanel.Controls.Add(Me.Label3)
        Me.DrawPanel.Controls.Add(Me.Label2)
        Me.DrawPanel.Controls.Add(Me.btnTextDraw)
        Me.DrawPanel.Controls.Add(Me.cmbSize)
        Me.DrawPanel.Controls.Add(Me.Label1)
        Me.DrawPanel.Controls.Add(Me.cmbFont)
        Me.DrawPanel.Controls.Add(Me.txtDraw)
        Me.DrawPanel.Location = New System.Drawing.Point(6, 12)
        Me.DrawPanel.Name = "DrawPanel"
        Me.DrawPanel.Size = New System.Drawing.Size(770, 34)
        Me.DrawPanel.TabIndex = 3
        Me.DrawPanel.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(625, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 11)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "飾り"
        '
        'cmbStyle
        '
        Me.cmbStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbStyle.FormattingEnabled = True
        Me.cmbStyle.Items.AddRange(New Object() {"標準", "斜体", "太字", "太字斜体"})
        Me.cmbStyle.Location = New System.Drawing.Point(627, 11)
        Me.cmbStyle.Name = "cmbStyle"
        Me.cmbStyle.Size = New System.Drawing.Size(77, 21)
        Me.cmbStyle.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(575, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 11)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "サイズ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(391, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 11)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "フォント"
        '
        'btnTextDraw
        '
        Me.btnTextDraw.Location = New System.Drawing.Point(727, 2)
        Me.btnTextDraw.Name = "btnTextDraw"
        Me.btnTextDraw.Size = New System.Drawing.Size(40, 27)
        Me.btnTextDraw.TabIndex = 7
        Me.btnTextDraw.Text = "描画"
        Me.btnTextDraw.UseVisualStyleBackColor = True
        '
        'cmbSize
        '
        Me.cmbSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.cmbSize.Location = New System.Drawing.Point(577, 11)
        Me.cmbSize.Name = "cmbSize"
        Me.cmbSize.Size = New System.Drawing.Size(42, 21)
        Me.cmbSize.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 11)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "テキスト"
        '
        'cmbFont
        '
        Me.cmbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFont.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFont.FormattingEnabled = True
        Me.cmbFont.Location = New System.Drawing.Point(393, 11)
        Me.cmbFont.Name = "cmbFont"
        Me.cmbFont.Size = New System.Drawing.Size(175, 21)
        Me.cmbFont.TabIndex = 2
        '
        'txtDraw
        '
        Me.txtDraw.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDraw.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtDraw.Location = New System.Drawing.Point(47, 6)
        Me.txtDraw.Name = "txtDraw"
        Me.txtDraw.Size = New System.Drawing.Size(321, 23)
        Me.txtDraw.TabIndex = 1
        '
        'lblFilePath
        '
        Me.lblFilePath.Location = New System.Drawing.Point(19, 15)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Size = New System.Drawing.Size(753, 29)
        Me.lblFilePath.TabIndex = 0
        Me.lblFilePath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.ImgDraw)
        Me.Panel1.Controls.Add(Me.ImgPhoto)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(796, 598)
        Me.Panel1.TabIndex = 5
        '
        'ImgDraw
        '
        Me.ImgDraw.BackColor = System.Drawing.Color.Transparent
        Me.ImgDraw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ImgDraw.Location = New System.Drawing.Point(0, 0)
        Me.ImgDraw.Name = "ImgDraw"
        Me.ImgDraw.Size = New System.Drawing.Size(792, 594)
        Me.ImgDraw.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgDraw.TabIndex = 2
        Me.ImgDraw.TabStop = False
        '
        'btnFit
        '
        Me.btnFit.Enabled = False
        Me.btnFit.Image = CType(resources.GetObject("btnFit.Image"), System.Drawing.Image)
        Me.btnFit.Location = New System.Drawing.Point(4, 16)
        Me.btnFit.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFit.Name = "btnFit"
        Me.btnFit.Size = New System.Drawing.Size(26, 26)
        Me.btnFit.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnFit, "ウィンドウサイズに合わせる")
        Me.btnFit.UseVisualStyleBackColor = True
        '
        'btnZoom
        '
        Me.btnZoom.Image = CType(resources.GetObject("btnZoom.Image"), System.Drawing.Image)
        Me.btnZoom.Location = New System.Drawing.Point(58, 17)
        Me.btnZoom.Margin = New System.Windows.Forms.Padding(0)
        Me.btnZoom.Name = "btnZoom"
        Me.btnZoom.Size = New System.Drawing.Size(26, 26)
        Me.btnZoom.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnZoom, "拡大")
        Me.btnZoom.UseVisualStyleBackColor = True
        '
        'btnSmall
        '
        Me.btnSmall.Enabled = False
        Me.btnSmall.Image = CType(resources.GetObject("btnSmall.Image"), System.Drawing.Image)
        Me.btnSmall.Location = New System.Drawing.Point(31, 17)
        Me.btnSmall.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSmall.Name = "btnSmall"
        Me.btnSmall.Size = New System.Drawing.Size(26, 26)
        Me.btnSmall.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btnSmall, "縮小")
        Me.btnSmall.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnFit)
        Me.GroupBox2.Controls.Add(Me.btnSmall)
        Me.GroupBox2.Controls.Add(Me.btnZoom)
        Me.GroupBox2.Location = New System.Drawing.Point(800, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(88, 48)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "表示"
        '
        'gbLine
        '
        Me.gbLine.Controls.Add(Me.btn10)
        Me.gbLine.Controls.Add(Me.btn9)
        Me.gbLine.Controls.Add(Me.btn5)
        Me.gbLine.Controls.Add(Me.btn8)
        Me.gbLine.Controls.Add(Me.btn4)
        Me.gbLine.Controls.Add(Me.btn7)
        Me.gbLine.Controls.Add(Me.btn3)
        Me.gbLine.Controls.Add(Me.btn6)
        Me.gbLine.Controls.Add(Me.btn2)
        Me.gbLine.Controls.Add(Me.btn1)
        Me.gbLine.Location = New System.Drawing.Point(800, 408)
        Me.gbLine.Name = "gbLine"
        Me.gbLine.Size = New System.Drawing.Size(88, 115)
        Me.gbLine.TabIndex = 11
        Me.gbLine.TabStop = False
        Me.gbLine.Text = "太さ・種類"
        '
        'btn10
        '
        Me.btn10.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn10.Image = CType(resources.GetObject("btn10.Image"), System.Drawing.Image)
        Me.btn10.Location = New System.Drawing.Point(45, 92)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(39, 18)
        Me.btn10.TabIndex = 9
        Me.btn10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn10.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn9.Image = CType(resources.GetObject("btn9.Image"), System.Drawing.Image)
        Me.btn9.Location = New System.Drawing.Point(45, 73)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(39, 18)
        Me.btn9.TabIndex = 8
        Me.btn9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn5.Image = CType(resources.GetObject("btn5.Image"), System.Drawing.Image)
        Me.btn5.Location = New System.Drawing.Point(5, 92)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(39, 18)
        Me.btn5.TabIndex = 9
        Me.btn5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn8.Image = CType(resources.GetObject("btn8.Image"), System.Drawing.Image)
        Me.btn8.Location = New System.Drawing.Point(45, 54)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(39, 18)
        Me.btn8.TabIndex = 7
        Me.btn8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn4.Image = CType(resources.GetObject("btn4.Image"), System.Drawing.Image)
        Me.btn4.Location = New System.Drawing.Point(5, 73)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(39, 18)
        Me.btn4.TabIndex = 8
        Me.btn4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn7.Image = CType(resources.GetObject("btn7.Image"), System.Drawing.Image)
        Me.btn7.Location = New System.Drawing.Point(45, 35)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(39, 18)
        Me.btn7.TabIndex = 6
        Me.btn7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn3.Image = CType(resources.GetObject("btn3.Image"), System.Drawing.Image)
        Me.btn3.Location = New System.Drawing.Point(5, 54)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(39, 18)
        Me.btn3.TabIndex = 7
        Me.btn3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn6.Image = CType(resources.GetObject("btn6.Image"), System.Drawing.Image)
        Me.btn6.Location = New System.Drawing.Point(45, 16)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(39, 18)
        Me.btn6.TabIndex = 5
        Me.btn6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn2.Image = CType(resources.GetObject("btn2.Image"), System.Drawing.Image)
        Me.btn2.Location = New System.Drawing.Point(5, 35)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(39, 18)
        Me.btn2.TabIndex = 6
        Me.btn2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.Appearance = System.Windows.Forms.Appearance.Button
        Me.btn1.Image = CType(resources.GetObject("btn1.Image"), System.Drawing.Image)
        Me.btn1.Location = New System.Drawing.Point(5, 16)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(39, 18)
        Me.btn1.TabIndex = 5
        Me.btn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn1.UseVisualStyleBackColor = True
        '
        'gbStyle
        '
        Me.gbStyle.Controls.Add(Me.btnColorP)
        Me.gbStyle.Controls.Add(Me.btnClear)
        Me.gbStyle.Controls.Add(Me.btnUndo)
        Me.gbStyle.Controls.Add(Me.btnEnFill)
        Me.gbStyle.Controls.Add(Me.btnKakuFill)
        Me.gbStyle.Controls.Add(Me.btnEl)
        Me.gbStyle.Controls.Add(Me.btnFree)
        Me.gbStyle.Controls.Add(Me.btnText)
        Me.gbStyle.Controls.Add(Me.btnYa)
        Me.gbStyle.Controls.Add(Me.btnEn)
        Me.gbStyle.Controls.Add(Me.btnKaku)
        Me.gbStyle.Controls.Add(Me.btnChoku)
        Me.gbStyle.Controls.Add(Me.btnCor)
        Me.gbStyle.Location = New System.Drawing.Point(809, 193)
        Me.gbStyle.Name = "gbStyle"
        Me.gbStyle.Size = New System.Drawing.Size(70, 208)
        Me.gbStyle.TabIndex = 12
        Me.gbStyle.TabStop = False
        Me.gbStyle.Text = "ｺﾏﾝﾄﾞ"
        '
        'btnColorP
        '
        Me.btnColorP.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnColorP.Image = CType(resources.GetObject("btnColorP.Image"), System.Drawing.Image)
        Me.btnColorP.Location = New System.Drawing.Point(36, 42)
        Me.btnColorP.Name = "btnColorP"
        Me.btnColorP.Size = New System.Drawing.Size(26, 26)
        Me.btnColorP.TabIndex = 18
        Me.btnColorP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnColorP.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.Location = New System.Drawing.Point(36, 177)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(26, 26)
        Me.btnClear.TabIndex = 16
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnUndo
        '
        Me.btnUndo.Image = CType(resources.GetObject("btnUndo.Image"), System.Drawing.Image)
        Me.btnUndo.Location = New System.Drawing.Point(9, 42)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(26, 26)
        Me.btnUndo.TabIndex = 15
        Me.btnUndo.UseVisualStyleBackColor = True
        '
        'btnEnFill
        '
        Me.btnEnFill.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnEnFill.Image = CType(resources.GetObject("btnEnFill.Image"), System.Drawing.Image)
        Me.btnEnFill.Location = New System.Drawing.Point(36, 123)
        Me.btnEnFill.Name = "btnEnFill"
        Me.btnEnFill.Size = New System.Drawing.Size(26, 26)
        Me.btnEnFill.TabIndex = 9
        Me.btnEnFill.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEnFill.UseVisualStyleBackColor = True
        '
        'btnKakuFill
        '
        Me.btnKakuFill.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnKakuFill.Image = CType(resources.GetObject("btnKakuFill.Image"), System.Drawing.Image)
        Me.btnKakuFill.Location = New System.Drawing.Point(36, 96)
        Me.btnKakuFill.Name = "btnKakuFill"
        Me.btnKakuFill.Size = New System.Drawing.Size(26, 26)
        Me.btnKakuFill.TabIndex = 8
        Me.btnKakuFill.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnKakuFill.UseVisualStyleBackColor = True
        '
        'btnEl
        '
        Me.btnEl.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnEl.Image = CType(resources.GetObject("btnEl.Image"), System.Drawing.Image)
        Me.btnEl.Location = New System.Drawing.Point(9, 177)
        Me.btnEl.Name = "btnEl"
        Me.btnEl.Size = New System.Drawing.Size(26, 26)
        Me.btnEl.TabIndex = 7
        Me.btnEl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEl.UseVisualStyleBackColor = True
        '
        'btnFree
        '
        Me.btnFree.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnFree.Image = CType(resources.GetObject("btnFree.Image"), System.Drawing.Image)
        Me.btnFree.Location = New System.Drawing.Point(9, 150)
        Me.btnFree.Name = "btnFree"
        Me.btnFree.Size = New System.Drawing.Size(26, 26)
        Me.btnFree.TabIndex = 6
        Me.btnFree.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFree.UseVisualStyleBackColor = True
        '
        'btnText
        '
        Me.btnText.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnText.Image = CType(resources.GetObject("btnText.Image"), System.Drawing.Image)
        Me.btnText.Location = New System.Drawing.Point(36, 150)
        Me.btnText.Name = "btnText"
        Me.btnText.Size = New System.Drawing.Size(26, 26)
        Me.btnText.TabIndex = 5
        Me.btnText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnText.UseVisualStyleBackColor = True
        '
        'btnYa
        '
        Me.btnYa.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnYa.Image = CType(resources.GetObject("btnYa.Image"), System.Drawing.Image)
        Me.btnYa.Location = New System.Drawing.Point(36, 69)
        Me.btnYa.Name = "btnYa"
        Me.btnYa.Size = New System.Drawing.Size(26, 26)
        Me.btnYa.TabIndex = 4
        Me.btnYa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnYa.UseVisualStyleBackColor = True
        '
        'btnEn
        '
        Me.btnEn.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnEn.Image = CType(resources.GetObject("btnEn.Image"), System.Drawing.Image)
        Me.btnEn.Location = New System.Drawing.Point(9, 123)
        Me.btnEn.Name = "btnEn"
        Me.btnEn.Size = New System.Drawing.Size(26, 26)
        Me.btnEn.TabIndex = 3
        Me.btnEn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEn.UseVisualStyleBackColor = True
        '
        'btnKaku
        '
        Me.btnKaku.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnKaku.Image = CType(resources.GetObject("btnKaku.Image"), System.Drawing.Image)
        Me.btnKaku.Location = New System.Drawing.Point(9, 96)
        Me.btnKaku.Name = "btnKaku"
        Me.btnKaku.Size = New System.Drawing.Size(26, 26)
        Me.btnKaku.TabIndex = 2
        Me.btnKaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnKaku.UseVisualStyleBackColor = True
        '
        'btnChoku
        '
        Me.btnChoku.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnChoku.Image = CType(resources.GetObject("btnChoku.Image"), System.Drawing.Image)
        Me.btnChoku.Location = New System.Drawing.Point(9, 69)
        Me.btnChoku.Name = "btnChoku"
        Me.btnChoku.Size = New System.Drawing.Size(26, 26)
        Me.btnChoku.TabIndex = 1
        Me.btnChoku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnChoku.UseVisualStyleBackColor = True
        '
        'btnCor
        '
        Me.btnCor.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnCor.Image = CType(resources.GetObject("btnCor.Image"), System.Drawing.Image)
        Me.btnCor.Location = New System.Drawing.Point(9, 15)
        Me.btnCor.Name = "btnCor"
        Me.btnCor.Size = New System.Drawing.Size(26, 26)
        Me.btnCor.TabIndex = 0
        Me.btnCor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCor.UseVisualStyleBackColor = True
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 672)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(892, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 13
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'StLabel
        '
        Me.StLabel.Name = "StLabel"
        Me.StLabel.Size = New System.Drawing.Size(57, 17)
        Me.StLabel.Text = "テスト表示"
        '
        'ColorBox
        '
        Me.ColorBox.BackColor = System.Drawing.Color.Black
        Me.ColorBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ColorBox.Location = New System.Drawing.Point(10, 15)
        Me.ColorBox.Name = "ColorBox"
        Me.ColorBox.Size = New System.Drawing.Size(72, 24)
        Me.ColorBox.TabIndex = 14
        Me.ColorBox.TabStop = False
        '
        'gbSm
        '
        Me.gbSm.Controls.Add(Me.rdbSmOFF)
        Me.gbSm.Controls.Add(Me.rdbSmON)
        Me.gbSm.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbSm.Location = New System.Drawing.Point(809, 578)
        Me.gbSm.Name = "gbSm"
        Me.gbSm.Size = New System.Drawing.Size(70, 52)
        Me.gbSm.TabIndex = 3
        Me.gbSm.TabStop = False
        Me.gbSm.Text = "ｽﾑｰｽﾞ"
        '
        'rdbSmOFF
        '
        Me.rdbSmOFF.AutoSize = True
        Me.rdbSmOFF.Location = New System.Drawing.Point(6, 33)
        Me.rdbSmOFF.Name = "rdbSmOFF"
        Me.rdbSmOFF.Size = New System.Drawing.Size(45, 16)
        Me.rdbSmOFF.TabIndex = 1
        Me.rdbSmOFF.Text = "OFF"
        Me.rdbSmOFF.UseVisualStyleBackColor = True
        '
        'rdbSmON
        '
        Me.rdbSmON.AutoSize = True
        Me.rdbSmON.Checked = True
        Me.rdbSmON.Location = New System.Drawing.Point(6, 16)
        Me.rdbSmON.Name = "rdbSmON"
        Me.rdbSmON.Size = New System.Drawing.Size(39, 16)
        Me.rdbSmON.TabIndex = 0
        Me.rdbSmON.TabStop = True
        Me.rdbSmON.Text = "ON"
        Me.rdbSmON.UseVisualStyleBackColor = True
        '
        'gbPalette
        '
        Me.gbPalette.Controls.Add(Me.ColorBox)
        Me.gbPalette.Location = New System.Drawing.Point(800, 529)
        Me.gbPalette.Name = "gbPalette"
        Me.gbPalette.Size = New System.Drawing.Size(88, 43)
        Me.gbPalette.TabIndex = 3
        Me.gbPalette.TabStop = False
        Me.gbPalette.Text = "ﾊﾟﾚｯﾄ"
        '
        'gbDraw
        '
        Me.gbDraw.Controls.Add(Me.rdbDrawOFF)
        Me.gbDraw.Controls.Add(Me.rdbDrawON)
        Me.gbDraw.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbDraw.Location = New System.Drawing.Point(810, 58)
        Me.gbDraw.Name = "gbDraw"
        Me.gbDraw.Size = New System.Drawing.Size(70, 52)
        Me.gbDraw.TabIndex = 14
        Me.gbDraw.TabStop = False
        Me.gbDraw.Text = "描画"
        '
        'rdbDrawOFF
        '
        Me.rdbDrawOFF.AutoSize = True
        Me.rdbDrawOFF.Checked = True
        Me.rdbDrawOFF.Location = New System.Drawing.Point(6, 33)
        Me.rdbDrawOFF.Name = "rdbDrawOFF"
        Me.rdbDrawOFF.Size = New System.Drawing.Size(45, 16)
        Me.rdbDrawOFF.TabIndex = 1
        Me.rdbDrawOFF.TabStop = True
        Me.rdbDrawOFF.Text = "OFF"
        Me.rdbDrawOFF.UseVisualStyleBackColor = True
        '
        'rdbDrawON
        '
        Me.rdbDrawON.AutoSize = True
        Me.rdbDrawON.Location = New System.Drawing.Point(6, 16)
        Me.rdbDrawON.Name = "rdbDrawON"
        Me.rdbDrawON.Size = New System.Drawing.Size(39, 16)
        Me.rdbDrawON.TabIndex = 0
        Me.rdbDrawON.Text = "ON"
        Me.rdbDrawON.UseVisualStyleBackColor = True
        '
        'gbCut
        '
        Me.gbCut.Controls.Add(Me.btnCutH)
        Me.gbCut.Controls.Add(Me.btnCutW)
        Me.gbCut.Controls.Add(Me.btnCut)
        Me.gbCut.Controls.Add(Me.btnCutClear)
        Me.gbCut.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbCut.Location = New System.Drawing.Point(809, 113)
        Me.gbCut.Name = "gbCut"
        Me.gbCut.Size = New System.Drawing.Size(70, 74)
        Me.gbCut.TabIndex = 15
        Me.gbCut.TabStop = False
        Me.gbCut.Text = "ﾄﾘﾐﾝｸﾞ"
        '
        'btnCutH
        '
        Me.btnCutH.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnCutH.AutoCheck = False
        Me.btnCutH.Image = CType(resources.GetObject("btnCutH.Image"), System.Drawing.Image)
        Me.btnCutH.Location = New System.Drawing.Point(36, 42)
        Me.btnCutH.Name = "btnCutH"
        Me.btnCutH.Size = New System.Drawing.Size(26, 26)
        Me.btnCutH.TabIndex = 20
        Me.btnCutH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCutH.UseVisualStyleBackColor = True
        '
        'btnCutW
        '
        Me.btnCutW.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnCutW.AutoCheck = False
        Me.btnCutW.Image = CType(resources.GetObject("btnCutW.Image"), System.Drawing.Image)
        Me.btnCutW.Location = New System.Drawing.Point(9, 42)
        Me.btnCutW.Name = "btnCutW"
        Me.btnCutW.Size = New System.Drawing.Size(26, 26)
        Me.btnCutW.TabIndex = 19
        Me.btnCutW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCutW.UseVisualStyleBackColor = True
        '
        'btnCut
        '
        Me.btnCut.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnCut.AutoCheck = False
        Me.btnCut.Image = CType(resources.GetObject("btnCut.Image"), System.Drawing.Image)
        Me.btnCut.Location = New System.Drawing.Point(9, 15)
        Me.btnCut.Name = "btnCut"
        Me.btnCut.Size = New System.Drawing.Size(26, 26)
        Me.btnCut.TabIndex = 18
        Me.btnCut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCut.UseVisualStyleBackColor = True
        '
        'btnCutClear
        '
        Me.btnCutClear.Image = CType(resources.GetObject("btnCutClear.Image"), System.Drawing.Image)
        Me.btnCutClear.Location = New System.Drawing.Point(36, 15)
        Me.btnCutClear.Name = "btnCutClear"
        Me.btnCutClear.Size = New System.Drawing.Size(26, 26)
        Me.btnCutClear.TabIndex = 17
        Me.btnCutClear.UseVisualStyleBackColor = True
        '
        'FrmPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(892, 694)
        Me.Controls.Add(Me.gbCut)
        Me.Controls.Add(Me.gbDraw)
        Me.Controls.Add(Me.gbPalette)
        Me.Controls.Add(Me.gbSm)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.gbStyle)
        Me.Controls.Add(Me.gbLine)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbTextDraw)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPreview"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.ImgPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTextDraw.ResumeLayout(False)
        Me.DrawPanel.ResumeLayout(False)
        Me.DrawPanel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ImgDraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.gbLine.ResumeLayout(False)
        Me.gbStyle.ResumeLayout(False)
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.ColorBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSm.ResumeLayout(False)
        Me.gbSm.PerformLayout()
        Me.gbPalette.ResumeLayout(False)
        Me.gbDraw.ResumeLayout(False)
        Me.gbDraw.PerformLayout()
        Me.gbCut.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
