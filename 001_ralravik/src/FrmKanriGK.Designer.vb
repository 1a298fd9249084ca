<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKanriGK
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
        Me.btnCxl = New System.Windows.Forms.Button()
        Me.btnADD = New System.Windows.Forms.Button()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgv_Bunrui = New System.Windows.Forms.DataGridView()
        Me.分類DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.業務キー分類BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sekisan_H20DS_dta = New ralravik.sekisan_H20DS_dta()
        Me.dgv_word = New System.Windows.Forms.DataGridView()
        Me.キーワード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.業務キーワードBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.業務キー_分類TableAdapter = New ralravik.sekisan_H20DS_dtaTableAdapters.業務キー_分類TableAdapter()
        Me.業務キーワードTableAdapter = New ralravik.sekisan_H20DS_dtaTableAdapters.業務キーワードTableAdapter()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.分類DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.キーワードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.分類コードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv_Bunrui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.業務キー分類BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sekisan_H20DS_dta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_word, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.業務キーワードBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCxl
        '
        Me.btnCxl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCxl.Location = New System.Drawing.Point(357, 378)
        Me.btnCxl.Name = "btnCxl"
        Me.btnCxl.Size = New System.Drawing.Size(61, 23)
        Me.btnCxl.TabIndex = 21
        Me.btnCxl.Text = "キャンセル"
        Me.btnCxl.UseVisualStyleBackColor = True
        '
        'btnADD
        '
        Me.btnADD.Location = New System.Drawing.Point(290, 378)
        Me.btnADD.Name = "btnADD"
        Me.btnADD.Size = New System.Drawing.Size(61, 23)
        Me.btnADD.TabIndex = 20
        Me.btnADD.Text = "追加"
        Me.btnADD.UseVisualStyleBackColor = True
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCode.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCode.Location = New System.Drawing.Point(218, 352)
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(200, 20)
        Me.txtCode.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(135, 356)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "業務キーワード"
        '
        'dgv_Bunrui
        '
        Me.dgv_Bunrui.AllowUserToAddRows = False
        Me.dgv_Bunrui.AllowUserToDeleteRows = False
        Me.dgv_Bunrui.AutoGenerateColumns = False
        Me.dgv_Bunrui.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Bunrui.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.分類DataGridViewTextBoxColumn})
        Me.dgv_Bunrui.DataSource = Me.業務キー分類BindingSource
        Me.dgv_Bunrui.Location = New System.Drawing.Point(12, 12)
        Me.dgv_Bunrui.MultiSelect = False
        Me.dgv_Bunrui.Name = "dgv_Bunrui"
        Me.dgv_Bunrui.ReadOnly = True
        Me.dgv_Bunrui.RowHeadersVisible = False
        Me.dgv_Bunrui.RowTemplate.Height = 21
        Me.dgv_Bunrui.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Bunrui.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Bunrui.Size = New System.Drawing.Size(200, 324)
        Me.dgv_Bunrui.TabIndex = 22
        '
        '分類DataGridViewTextBoxColumn
        '
        Me.分類DataGridViewTextBoxColumn.DataPropertyName = "分類"
        Me.分類DataGridViewTextBoxColumn.HeaderText = "分類"
        Me.分類DataGridViewTextBoxColumn.MinimumWidth = 180
        Me.分類DataGridViewTextBoxColumn.Name = "分類DataGridViewTextBoxColumn"
        Me.分類DataGridViewTextBoxColumn.ReadOnly = True
        Me.分類DataGridViewTextBoxColumn.Width = 180
        '
        '業務キー分類BindingSource
        '
        Me.業務キー分類BindingSource.DataMember = "業務キー-分類"
        Me.業務キー分類BindingSource.DataSource = Me.Sekisan_H20DS_dta
        '
        'Sekisan_H20DS_dta
        '
        Me.Sekisan_H20DS_dta.DataSetName = "sekisan_H20DS_dta"
        Me.Sekisan_H20DS_dta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgv_word
        '
        Me.dgv_word.AllowUserToAddRows = False
        Me.dgv_word.AllowUserToDeleteRows = False
        Me.dgv_word.AutoGenerateColumns = False
        Me.dgv_word.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_word.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.キーワード, Me.IDDataGridViewTextBoxColumn, Me.分類DataGridViewTextBoxColumn1, Me.キーワードDataGridViewTextBoxColumn, Me.分類コードDataGridViewTextBoxColumn})
        Me.dgv_word.DataSource = Me.業務キーワードBindingSource
        Me.dgv_word.Location = New System.Drawing.Point(218, 12)
        Me.dgv_word.MultiSelect = False
        Me.dgv_word.Name = "dgv_word"
        Me.dgv_word.ReadOnly = True
        Me.dgv_word.RowHeadersVisible = False
        Me.dgv_word.RowTemplate.Height = 21
        Me.dgv_word.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_word.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_word.Size = New System.Drawing.Size(200, 324)
        Me.dgv_word.TabIndex = 23
        '
        'キーワード
        '
        Me.キーワード.DataPropertyName = "キーワード"
        Me.キーワード.HeaderText = "キーワード"
        Me.キーワード.MinimumWidth = 180
        Me.キーワード.Name = "キーワード"
        Me.キーワード.ReadOnly = True
        Me.キーワード.Width = 180
        '
        '業務キーワードBindingSource
        '
        Me.業務キーワードBindingSource.DataMember = "業務キーワード"
        Me.業務キーワードBindingSource.DataSource = Me.Sekisan_H20DS_dta
        '
        '業務キー_分類TableAdapter
        '
        Me.業務キー_分類TableAdapter.ClearBeforeFill = True
        '
        '業務キーワードTableAdapter
        '
        Me.業務キーワードTableAdapter.ClearBeforeFill = True
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        '分類DataGridViewTextBoxColumn1
        '
        Me.分類DataGridViewTextBoxColumn1.DataPropertyName = "分類"
        Me.分類DataGridViewTextBoxColumn1.HeaderText = "分類"
        Me.分類DataGridViewTextBoxColumn1.Name = "分類DataGridViewTextBoxColumn1"
        Me.分類DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'キーワードDataGridViewTextBoxColumn
        '
        Me.キーワードDataGridViewTextBoxColumn.DataPropertyName = "キーワード"
        Me.キーワードDataGridViewTextBoxColumn.HeaderText = "キーワード"
        Me.キーワードDataGridViewTextBoxColumn.Name = "キーワードDataGridViewTextBoxColumn"
        Me.キーワードDataGridViewTextBoxColumn.ReadOnly = True
        '
        '分類コードDataGridViewTextBoxColumn
        '
        Me.分類コードDataGridViewTextBoxColumn.DataPropertyName = "分類コード"
        Me.分類コードDataGridViewTextBoxColumn.HeaderText = "分類コード"
        Me.分類コードDataGridViewTextBoxColumn.Name = "分類コードDataGridViewTextBoxColumn"
        Me.分類コードDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FrmKanriGK
        '
        Me.AcceptButton = Me.btnADD
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCxl
        Me.ClientSize = New System.Drawing.Size(440, 412)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgv_word)
        Me.Controls.Add(Me.dgv_Bunrui)
        Me.Controls.Add(Me.btnCxl)
        Me.Controls.Add(Me.btnADD)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmKanriGK"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "業務キーワードの追加"
        CType(Me.dgv_Bunrui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.業務キー分類BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sekisan_H20DS_dta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_word, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.業務キーワードBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnCxl As System.Windows.Forms.Button
    Friend WithEvents btnADD As System.Windows.Forms.Button
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgv_Bunrui As System.Windows.Forms.DataGridView
    Friend WithEvents Sekisan_H20DS_dta As ralravik.sekisan_H20DS_dta
    Friend WithEvents 業務キー分類BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 業務キー_分類TableAdapter As ralravik.sekisan_H20DS_dtaTableAdapters.業務キー_分類TableAdapter
    Friend WithEvents 分類DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_word As System.Windows.Forms.DataGridView
    Friend WithEvents 業務キーワードBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 業務キーワードTableAdapter As ralravik.sekisan_H20DS_dtaTableAdapters.業務キーワードTableAdapter
    Friend WithEvents キーワード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 分類DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents キーワードDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 分類コードDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
