<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFolderADD
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.btn_Cxl = New System.Windows.Forms.Button()
        Me.txt_FolderName = New System.Windows.Forms.TextBox()
        Me.dgv_Lv2 = New System.Windows.Forms.DataGridView()
        Me.工種レベル２DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.工種ふりがなDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.種別レベル３DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.種別ふりがなDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.細別レベル４DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.細別ふりがなDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.積算テーブルBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sekisan_H20DS_dta = New ralravik.sekisan_H20DS_dta()
        Me.btn_A = New System.Windows.Forms.Button()
        Me.btn_KA = New System.Windows.Forms.Button()
        Me.btn_SA = New System.Windows.Forms.Button()
        Me.btn_TA = New System.Windows.Forms.Button()
        Me.btn_NA = New System.Windows.Forms.Button()
        Me.btn_HA = New System.Windows.Forms.Button()
        Me.btn_MA = New System.Windows.Forms.Button()
        Me.btn_YA = New System.Windows.Forms.Button()
        Me.btn_RA = New System.Windows.Forms.Button()
        Me.btn_WA = New System.Windows.Forms.Button()
        Me.btn_ALL = New System.Windows.Forms.Button()
        Me.tv_Folder = New System.Windows.Forms.TreeView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblText = New System.Windows.Forms.Label()
        Me.btnFolderD = New System.Windows.Forms.Button()
        Me.btnFolderU = New System.Windows.Forms.Button()
        Me.btnFolderDel = New System.Windows.Forms.Button()
        Me.dgv_LV1 = New System.Windows.Forms.DataGridView()
        Me.区分DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.区分ふりがなDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.区分テーブルBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.区分テーブルTableAdapter1 = New ralravik.sekisan_H20DS_dtaTableAdapters.区分テーブルTableAdapter()
        Me.積算テーブルTableAdapter1 = New ralravik.sekisan_H20DS_dtaTableAdapters.積算テーブルTableAdapter()
        Me.rbF_ADD = New System.Windows.Forms.RadioButton()
        Me.rbF_Name = New System.Windows.Forms.RadioButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblSt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.dgv_Lv2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.積算テーブルBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sekisan_H20DS_dta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_LV1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.区分テーブルBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_OK
        '
        Me.btn_OK.Enabled = False
        Me.btn_OK.Location = New System.Drawing.Point(669, 455)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(62, 32)
        Me.btn_OK.TabIndex = 18
        Me.btn_OK.Text = "追加"
        Me.btn_OK.UseVisualStyleBackColor = True
        '
        'btn_Cxl
        '
        Me.btn_Cxl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cxl.Location = New System.Drawing.Point(737, 455)
        Me.btn_Cxl.Name = "btn_Cxl"
        Me.btn_Cxl.Size = New System.Drawing.Size(62, 32)
        Me.btn_Cxl.TabIndex = 19
        Me.btn_Cxl.Text = "閉じる"
        Me.btn_Cxl.UseVisualStyleBackColor = True
        '
        'txt_FolderName
        '
        Me.txt_FolderName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_FolderName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt_FolderName.Location = New System.Drawing.Point(430, 464)
        Me.txt_FolderName.Name = "txt_FolderName"
        Me.txt_FolderName.Size = New System.Drawing.Size(220, 23)
        Me.txt_FolderName.TabIndex = 20
        '
        'dgv_Lv2
        '
        Me.dgv_Lv2.AllowUserToAddRows = False
        Me.dgv_Lv2.AllowUserToDeleteRows = False
        Me.dgv_Lv2.AllowUserToResizeRows = False
        Me.dgv_Lv2.AutoGenerateColumns = False
        Me.dgv_Lv2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Lv2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.工種レベル２DataGridViewTextBoxColumn, Me.工種ふりがなDataGridViewTextBoxColumn, Me.種別レベル３DataGridViewTextBoxColumn, Me.種別ふりがなDataGridViewTextBoxColumn, Me.細別レベル４DataGridViewTextBoxColumn, Me.細別ふりがなDataGridViewTextBoxColumn})
        Me.dgv_Lv2.DataSource = Me.積算テーブルBindingSource1
        Me.dgv_Lv2.Location = New System.Drawing.Point(339, 60)
        Me.dgv_Lv2.MultiSelect = False
        Me.dgv_Lv2.Name = "dgv_Lv2"
        Me.dgv_Lv2.ReadOnly = True
        Me.dgv_Lv2.RowHeadersVisible = False
        Me.dgv_Lv2.RowTemplate.Height = 21
        Me.dgv_Lv2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Lv2.Size = New System.Drawing.Size(453, 389)
        Me.dgv_Lv2.TabIndex = 4
        '
        '工種レベル２DataGridViewTextBoxColumn
        '
        Me.工種レベル２DataGridViewTextBoxColumn.DataPropertyName = "工種（レベル２）"
        Me.工種レベル２DataGridViewTextBoxColumn.HeaderText = "工種（レベル２）"
        Me.工種レベル２DataGridViewTextBoxColumn.Name = "工種レベル２DataGridViewTextBoxColumn"
        Me.工種レベル２DataGridViewTextBoxColumn.ReadOnly = True
        Me.工種レベル２DataGridViewTextBoxColumn.Width = 216
        '
        '工種ふりがなDataGridViewTextBoxColumn
        '
        Me.工種ふりがなDataGridViewTextBoxColumn.DataPropertyName = "工種ふりがな"
        Me.工種ふりがなDataGridViewTextBoxColumn.HeaderText = "工種ふりがな"
        Me.工種ふりがなDataGridViewTextBoxColumn.Name = "工種ふりがなDataGridViewTextBoxColumn"
        Me.工種ふりがなDataGridViewTextBoxColumn.ReadOnly = True
        Me.工種ふりがなDataGridViewTextBoxColumn.Width = 217
        '
        '種別レベル３DataGridViewTextBoxColumn
        '
        Me.種別レベル３DataGridViewTextBoxColumn.DataPropertyName = "種別（レベル３）"
        Me.種別レベル３DataGridViewTextBoxColumn.HeaderText = "種別（レベル３）"
        Me.種別レベル３DataGridViewTextBoxColumn.Name = "種別レベル３DataGridViewTextBoxColumn"
        Me.種別レベル３DataGridViewTextBoxColumn.ReadOnly = True
        Me.種別レベル３DataGridViewTextBoxColumn.Width = 216
        '
        '種別ふりがなDataGridViewTextBoxColumn
        '
        Me.種別ふりがなDataGridViewTextBoxColumn.DataPropertyName = "種別ふりがな"
        Me.種別ふりがなDataGridViewTextBoxColumn.HeaderText = "種別ふりがな"
        Me.種別ふりがなDataGridViewTextBoxColumn.Name = "種別ふりがなDataGridViewTextBoxColumn"
        Me.種別ふりがなDataGridViewTextBoxColumn.ReadOnly = True
        Me.種別ふりがなDataGridViewTextBoxColumn.Width = 217
        '
        '細別レベル４DataGridViewTextBoxColumn
        '
        Me.細別レベル４DataGridViewTextBoxColumn.DataPropertyName = "細別（レベル４）"
        Me.細別レベル４DataGridViewTextBoxColumn.HeaderText = "細別（レベル４）"
        Me.細別レベル４DataGridViewTextBoxColumn.Name = "細別レベル４DataGridViewTextBoxColumn"
        Me.細別レベル４DataGridViewTextBoxColumn.ReadOnly = True
        Me.細別レベル４DataGridViewTextBoxColumn.Width = 216
        '
        '細別ふりがなDataGridViewTextBoxColumn
        '
        Me.細別ふりがなDataGridViewTextBoxColumn.DataPropertyName = "細別ふりがな"
        Me.細別ふりがなDataGridViewTextBoxColumn.HeaderText = "細別ふりがな"
        Me.細別ふりがなDataGridViewTextBoxColumn.Name = "細別ふりがなDataGridViewTextBoxColumn"
        Me.細別ふりがなDataGridViewTextBoxColumn.ReadOnly = True
        Me.細別ふりがなDataGridViewTextBoxColumn.Width = 217
        '
        '積算テーブルBindingSource1
        '
        Me.積算テーブルBindingSource1.DataMember = "積算テーブル"
        Me.積算テーブルBindingSource1.DataSource = Me.Sekisan_H20DS_dta
        '
        'Sekisan_H20DS_dta
        '
        Me.Sekisan_H20DS_dta.DataSetName = "sekisan_H20DS_dta"
        Me.Sekisan_H20DS_dta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btn_A
        '
        Me.btn_A.Location = New System.Drawing.Point(339, 12)
        Me.btn_A.Name = "btn_A"
        Me.btn_A.Size = New System.Drawing.Size(27, 22)
        Me.btn_A.TabIndex = 7
        Me.btn_A.Text = "ア"
        Me.btn_A.UseVisualStyleBackColor = True
        '
        'btn_KA
        '
        Me.btn_KA.Location = New System.Drawing.Point(372, 12)
        Me.btn_KA.Name = "btn_KA"
        Me.btn_KA.Size = New System.Drawing.Size(27, 22)
        Me.btn_KA.TabIndex = 8
        Me.btn_KA.Text = "カ"
        Me.btn_KA.UseVisualStyleBackColor = True
        '
        'btn_SA
        '
        Me.btn_SA.Location = New System.Drawing.Point(405, 12)
        Me.btn_SA.Name = "btn_SA"
        Me.btn_SA.Size = New System.Drawing.Size(27, 22)
        Me.btn_SA.TabIndex = 9
        Me.btn_SA.Text = "サ"
        Me.btn_SA.UseVisualStyleBackColor = True
        '
        'btn_TA
        '
        Me.btn_TA.Location = New System.Drawing.Point(438, 12)
        Me.btn_TA.Name = "btn_TA"
        Me.btn_TA.Size = New System.Drawing.Size(27, 22)
        Me.btn_TA.TabIndex = 10
        Me.btn_TA.Text = "タ"
        Me.btn_TA.UseVisualStyleBackColor = True
        '
        'btn_NA
        '
        Me.btn_NA.Location = New System.Drawing.Point(471, 12)
        Me.btn_NA.Name = "btn_NA"
        Me.btn_NA.Size = New System.Drawing.Size(27, 22)
        Me.btn_NA.TabIndex = 11
        Me.btn_NA.Text = "ナ"
        Me.btn_NA.UseVisualStyleBackColor = True
        '
        'btn_HA
        '
        Me.btn_HA.Location = New System.Drawing.Point(504, 12)
        Me.btn_HA.Name = "btn_HA"
        Me.btn_HA.Size = New System.Drawing.Size(27, 22)
        Me.btn_HA.TabIndex = 12
        Me.btn_HA.Text = "ハ"
        Me.btn_HA.UseVisualStyleBackColor = True
        '
        'btn_MA
        '
        Me.btn_MA.Location = New System.Drawing.Point(537, 12)
        Me.btn_MA.Name = "btn_MA"
        Me.btn_MA.Size = New System.Drawing.Size(27, 22)
        Me.btn_MA.TabIndex = 13
        Me.btn_MA.Text = "マ"
        Me.btn_MA.UseVisualStyleBackColor = True
        '
        'btn_YA
        '
        Me.btn_YA.Location = New System.Drawing.Point(570, 12)
        Me.btn_YA.Name = "btn_YA"
        Me.btn_YA.Size = New System.Drawing.Size(27, 22)
        Me.btn_YA.TabIndex = 14
        Me.btn_YA.Text = "ヤ"
        Me.btn_YA.UseVisualStyleBackColor = True
        '
        'btn_RA
        '
        Me.btn_RA.Location = New System.Drawing.Point(603, 12)
        Me.btn_RA.Name = "btn_RA"
        Me.btn_RA.Size = New System.Drawing.Size(27, 22)
        Me.btn_RA.TabIndex = 15
        Me.btn_RA.Text = "ラ"
        Me.btn_RA.UseVisualStyleBackColor = True
        '
        'btn_WA
        '
        Me.btn_WA.Location = New System.Drawing.Point(636, 12)
        Me.btn_WA.Name = "btn_WA"
        Me.btn_WA.Size = New System.Drawing.Size(27, 22)
        Me.btn_WA.TabIndex = 16
        Me.btn_WA.Text = "ワ"
        Me.btn_WA.UseVisualStyleBackColor = True
        '
        'btn_ALL
        '
        Me.btn_ALL.Location = New System.Drawing.Point(669, 12)
        Me.btn_ALL.Name = "btn_ALL"
        Me.btn_ALL.Size = New System.Drawing.Size(55, 22)
        Me.btn_ALL.TabIndex = 17
        Me.btn_ALL.Text = "全て"
        Me.btn_ALL.UseVisualStyleBackColor = True
        '
        'tv_Folder
        '
        Me.tv_Folder.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tv_Folder.HideSelection = False
        Me.tv_Folder.Location = New System.Drawing.Point(12, 60)
        Me.tv_Folder.Name = "tv_Folder"
        Me.tv_Folder.Size = New System.Drawing.Size(295, 427)
        Me.tv_Folder.TabIndex = 25
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "工種（レベル２）"
        Me.DataGridViewTextBoxColumn1.HeaderText = "工種（レベル２）"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "工種ふりがな"
        Me.DataGridViewTextBoxColumn2.HeaderText = "工種ふりがな"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'lblText
        '
        Me.lblText.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblText.Location = New System.Drawing.Point(342, 470)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(82, 12)
        Me.lblText.TabIndex = 27
        Me.lblText.Text = "追加フォルダ名："
        '
        'btnFolderD
        '
        Me.btnFolderD.Location = New System.Drawing.Point(277, 12)
        Me.btnFolderD.Name = "btnFolderD"
        Me.btnFolderD.Size = New System.Drawing.Size(29, 22)
        Me.btnFolderD.TabIndex = 4
        Me.btnFolderD.Text = "↓"
        Me.btnFolderD.UseVisualStyleBackColor = True
        '
        'btnFolderU
        '
        Me.btnFolderU.Location = New System.Drawing.Point(242, 12)
        Me.btnFolderU.Name = "btnFolderU"
        Me.btnFolderU.Size = New System.Drawing.Size(29, 22)
        Me.btnFolderU.TabIndex = 3
        Me.btnFolderU.Text = "↑"
        Me.btnFolderU.UseVisualStyleBackColor = True
        '
        'btnFolderDel
        '
        Me.btnFolderDel.Location = New System.Drawing.Point(194, 12)
        Me.btnFolderDel.Name = "btnFolderDel"
        Me.btnFolderDel.Size = New System.Drawing.Size(42, 22)
        Me.btnFolderDel.TabIndex = 2
        Me.btnFolderDel.Text = "削除"
        Me.btnFolderDel.UseVisualStyleBackColor = True
        '
        'dgv_LV1
        '
        Me.dgv_LV1.AllowUserToAddRows = False
        Me.dgv_LV1.AllowUserToDeleteRows = False
        Me.dgv_LV1.AllowUserToResizeRows = False
        Me.dgv_LV1.AutoGenerateColumns = False
        Me.dgv_LV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_LV1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.区分DataGridViewTextBoxColumn, Me.区分ふりがなDataGridViewTextBoxColumn})
        Me.dgv_LV1.DataSource = Me.区分テーブルBindingSource1
        Me.dgv_LV1.Location = New System.Drawing.Point(339, 60)
        Me.dgv_LV1.MultiSelect = False
        Me.dgv_LV1.Name = "dgv_LV1"
        Me.dgv_LV1.ReadOnly = True
        Me.dgv_LV1.RowHeadersVisible = False
        Me.dgv_LV1.RowTemplate.Height = 21
        Me.dgv_LV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_LV1.Size = New System.Drawing.Size(453, 389)
        Me.dgv_LV1.TabIndex = 37
        '
        '区分DataGridViewTextBoxColumn
        '
        Me.区分DataGridViewTextBoxColumn.DataPropertyName = "区分"
        Me.区分DataGridViewTextBoxColumn.HeaderText = "区分"
        Me.区分DataGridViewTextBoxColumn.Name = "区分DataGridViewTextBoxColumn"
        Me.区分DataGridViewTextBoxColumn.ReadOnly = True
        Me.区分DataGridViewTextBoxColumn.Width = 216
        '
        '区分ふりがなDataGridViewTextBoxColumn
        '
        Me.区分ふりがなDataGridViewTextBoxColumn.DataPropertyName = "区分ふりがな"
        Me.区分ふりがなDataGridViewTextBoxColumn.HeaderText = "区分ふりがな"
        Me.区分ふりがなDataGridViewTextBoxColumn.Name = "区分ふりがなDataGridViewTextBoxColumn"
        Me.区分ふりがなDataGridViewTextBoxColumn.ReadOnly = True
        Me.区分ふりがなDataGridViewTextBoxColumn.Width = 217
        '
        '区分テーブルBindingSource1
        '
        Me.区分テーブルBindingSource1.DataMember = "区分テーブル"
        Me.区分テーブルBindingSource1.DataSource = Me.Sekisan_H20DS_dta
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(654, 40)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(139, 16)
        Me.chkAll.TabIndex = 38
        Me.chkAll.Text = "すべての区分を表示する"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        '区分テーブルTableAdapter1
        '
        Me.区分テーブルTableAdapter1.ClearBeforeFill = True
        '
        '積算テーブルTableAdapter1
        '
        Me.積算テーブルTableAdapter1.ClearBeforeFill = True
        '
        'rbF_ADD
        '
        Me.rbF_ADD.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbF_ADD.AutoSize = True
        Me.rbF_ADD.Checked = True
        Me.rbF_ADD.Location = New System.Drawing.Point(12, 12)
        Me.rbF_ADD.Name = "rbF_ADD"
        Me.rbF_ADD.Size = New System.Drawing.Size(84, 22)
        Me.rbF_ADD.TabIndex = 0
        Me.rbF_ADD.TabStop = True
        Me.rbF_ADD.Text = "フォルダの追加"
        Me.rbF_ADD.UseVisualStyleBackColor = True
        '
        'rbF_Name
        '
        Me.rbF_Name.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbF_Name.AutoSize = True
        Me.rbF_Name.Location = New System.Drawing.Point(102, 12)
        Me.rbF_Name.Name = "rbF_Name"
        Me.rbF_Name.Size = New System.Drawing.Size(86, 22)
        Me.rbF_Name.TabIndex = 1
        Me.rbF_Name.Text = "フォルダ名変更"
        Me.rbF_Name.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblSt})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 492)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(809, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 41
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblSt
        '
        Me.lblSt.Name = "lblSt"
        Me.lblSt.Size = New System.Drawing.Size(0, 17)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 22)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "すべてのフォルダを展開する"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(163, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(145, 22)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "下のフォルダを展開する"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'FrmFolderADD
        '
        Me.AcceptButton = Me.btn_OK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btn_Cxl
        Me.ClientSize = New System.Drawing.Size(809, 514)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.rbF_Name)
        Me.Controls.Add(Me.rbF_ADD)
        Me.Controls.Add(Me.chkAll)
        Me.Controls.Add(Me.dgv_LV1)
        Me.Controls.Add(Me.btnFolderD)
        Me.Controls.Add(Me.btnFolderU)
        Me.Controls.Add(Me.btnFolderDel)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.tv_Folder)
        Me.Controls.Add(Me.btn_ALL)
        Me.Controls.Add(Me.btn_WA)
        Me.Controls.Add(Me.btn_RA)
        Me.Controls.Add(Me.btn_YA)
        Me.Controls.Add(Me.btn_MA)
        Me.Controls.Add(Me.btn_HA)
        Me.Controls.Add(Me.btn_NA)
        Me.Controls.Add(Me.btn_TA)
        Me.Controls.Add(Me.btn_SA)
        Me.Controls.Add(Me.btn_KA)
        Me.Controls.Add(Me.btn_A)
        Me.Controls.Add(Me.dgv_Lv2)
        Me.Controls.Add(Me.txt_FolderName)
        Me.Controls.Add(Me.btn_Cxl)
        Me.Controls.Add(Me.btn_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFolderADD"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.dgv_Lv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.積算テーブルBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sekisan_H20DS_dta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_LV1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.区分テーブルBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_Cxl As System.Windows.Forms.Button
    Friend WithEvents txt_FolderName As System.Windows.Forms.TextBox
    Friend WithEvents dgv_Lv2 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_A As System.Windows.Forms.Button
    Friend WithEvents btn_KA As System.Windows.Forms.Button
    Friend WithEvents btn_SA As System.Windows.Forms.Button
    Friend WithEvents btn_TA As System.Windows.Forms.Button
    Friend WithEvents btn_NA As System.Windows.Forms.Button
    Friend WithEvents btn_HA As System.Windows.Forms.Button
    Friend WithEvents btn_MA As System.Windows.Forms.Button
    Friend WithEvents btn_YA As System.Windows.Forms.Button
    Friend WithEvents btn_RA As System.Windows.Forms.Button
    Friend WithEvents btn_WA As System.Windows.Forms.Button
    Friend WithEvents btn_ALL As System.Windows.Forms.Button
    Friend WithEvents tv_Folder As System.Windows.Forms.TreeView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents btnFolderD As System.Windows.Forms.Button
    Friend WithEvents btnFolderU As System.Windows.Forms.Button
    Friend WithEvents btnFolderDel As System.Windows.Forms.Button
    Friend WithEvents dgv_LV1 As System.Windows.Forms.DataGridView
    Friend WithEvents Sekisan_H20DS_dta As ralravik.sekisan_H20DS_dta
    Friend WithEvents 区分テーブルBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents 区分テーブルTableAdapter1 As ralravik.sekisan_H20DS_dtaTableAdapters.区分テーブルTableAdapter
    Friend WithEvents 積算テーブルBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents 積算テーブルTableAdapter1 As ralravik.sekisan_H20DS_dtaTableAdapters.積算テーブルTableAdapter
    Friend WithEvents 区分DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 区分ふりがなDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 工種レベル２DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 工種ふりがなDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 種別レベル３DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 種別ふりがなDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 細別レベル４DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 細別ふりがなDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkAll As CheckBox
    Friend WithEvents rbF_ADD As System.Windows.Forms.RadioButton
    Friend WithEvents rbF_Name As System.Windows.Forms.RadioButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblSt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
