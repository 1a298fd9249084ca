<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKanriSuikei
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
        Me.dgv_kubun = New System.Windows.Forms.DataGridView()
        Me.コード1DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.区分DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.水系区分BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sekisan_H20DS_dta = New ralravik.sekisan_H20DS_dta()
        Me.dgv_syubetu = New System.Windows.Forms.DataGridView()
        Me.水系種別BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgv_SuiName = New System.Windows.Forms.DataGridView()
        Me.コード3DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.水系路線名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.水系路線名称BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.コード3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCxl = New System.Windows.Forms.Button()
        Me.btnADD = New System.Windows.Forms.Button()
        Me.区分DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.水系_区分TableAdapter = New ralravik.sekisan_H20DS_dtaTableAdapters.水系_区分TableAdapter()
        Me.水系_種別TableAdapter = New ralravik.sekisan_H20DS_dtaTableAdapters.水系_種別TableAdapter()
        Me.水系路線名称TableAdapter = New ralravik.sekisan_H20DS_dtaTableAdapters.水系路線名称TableAdapter()
        Me.コード2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.種別 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv_kubun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.水系区分BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sekisan_H20DS_dta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_syubetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.水系種別BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_SuiName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.水系路線名称BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_kubun
        '
        Me.dgv_kubun.AllowUserToAddRows = False
        Me.dgv_kubun.AllowUserToDeleteRows = False
        Me.dgv_kubun.AutoGenerateColumns = False
        Me.dgv_kubun.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_kubun.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.コード1DataGridViewTextBoxColumn1, Me.区分DataGridViewTextBoxColumn1})
        Me.dgv_kubun.DataSource = Me.水系区分BindingSource
        Me.dgv_kubun.Location = New System.Drawing.Point(12, 12)
        Me.dgv_kubun.MultiSelect = False
        Me.dgv_kubun.Name = "dgv_kubun"
        Me.dgv_kubun.ReadOnly = True
        Me.dgv_kubun.RowHeadersVisible = False
        Me.dgv_kubun.RowTemplate.Height = 21
        Me.dgv_kubun.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_kubun.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_kubun.Size = New System.Drawing.Size(153, 400)
        Me.dgv_kubun.TabIndex = 7
        '
        'コード1DataGridViewTextBoxColumn1
        '
        Me.コード1DataGridViewTextBoxColumn1.DataPropertyName = "コード1"
        Me.コード1DataGridViewTextBoxColumn1.HeaderText = ""
        Me.コード1DataGridViewTextBoxColumn1.MinimumWidth = 30
        Me.コード1DataGridViewTextBoxColumn1.Name = "コード1DataGridViewTextBoxColumn1"
        Me.コード1DataGridViewTextBoxColumn1.ReadOnly = True
        Me.コード1DataGridViewTextBoxColumn1.Width = 30
        '
        '区分DataGridViewTextBoxColumn1
        '
        Me.区分DataGridViewTextBoxColumn1.DataPropertyName = "区分"
        Me.区分DataGridViewTextBoxColumn1.HeaderText = "区分"
        Me.区分DataGridViewTextBoxColumn1.MinimumWidth = 120
        Me.区分DataGridViewTextBoxColumn1.Name = "区分DataGridViewTextBoxColumn1"
        Me.区分DataGridViewTextBoxColumn1.ReadOnly = True
        Me.区分DataGridViewTextBoxColumn1.Width = 120
        '
        '水系区分BindingSource
        '
        Me.水系区分BindingSource.DataMember = "水系－区分"
        Me.水系区分BindingSource.DataSource = Me.Sekisan_H20DS_dta
        '
        'Sekisan_H20DS_dta
        '
        Me.Sekisan_H20DS_dta.DataSetName = "sekisan_H20DS_dta"
        Me.Sekisan_H20DS_dta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgv_syubetu
        '
        Me.dgv_syubetu.AllowUserToAddRows = False
        Me.dgv_syubetu.AllowUserToDeleteRows = False
        Me.dgv_syubetu.AutoGenerateColumns = False
        Me.dgv_syubetu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_syubetu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.コード2, Me.種別})
        Me.dgv_syubetu.DataSource = Me.水系種別BindingSource
        Me.dgv_syubetu.Location = New System.Drawing.Point(171, 12)
        Me.dgv_syubetu.MultiSelect = False
        Me.dgv_syubetu.Name = "dgv_syubetu"
        Me.dgv_syubetu.ReadOnly = True
        Me.dgv_syubetu.RowHeadersVisible = False
        Me.dgv_syubetu.RowTemplate.Height = 21
        Me.dgv_syubetu.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_syubetu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_syubetu.Size = New System.Drawing.Size(200, 400)
        Me.dgv_syubetu.TabIndex = 8
        '
        '水系種別BindingSource
        '
        Me.水系種別BindingSource.DataMember = "水系－種別"
        Me.水系種別BindingSource.DataSource = Me.Sekisan_H20DS_dta
        '
        'dgv_SuiName
        '
        Me.dgv_SuiName.AllowUserToAddRows = False
        Me.dgv_SuiName.AllowUserToDeleteRows = False
        Me.dgv_SuiName.AutoGenerateColumns = False
        Me.dgv_SuiName.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_SuiName.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.コード3DataGridViewTextBoxColumn, Me.水系路線名DataGridViewTextBoxColumn})
        Me.dgv_SuiName.DataSource = Me.水系路線名称BindingSource
        Me.dgv_SuiName.Location = New System.Drawing.Point(377, 12)
        Me.dgv_SuiName.MultiSelect = False
        Me.dgv_SuiName.Name = "dgv_SuiName"
        Me.dgv_SuiName.ReadOnly = True
        Me.dgv_SuiName.RowHeadersVisible = False
        Me.dgv_SuiName.RowTemplate.Height = 21
        Me.dgv_SuiName.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_SuiName.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_SuiName.Size = New System.Drawing.Size(250, 400)
        Me.dgv_SuiName.TabIndex = 9
        '
        'コード3DataGridViewTextBoxColumn
        '
        Me.コード3DataGridViewTextBoxColumn.DataPropertyName = "コード3"
        Me.コード3DataGridViewTextBoxColumn.HeaderText = ""
        Me.コード3DataGridViewTextBoxColumn.MinimumWidth = 30
        Me.コード3DataGridViewTextBoxColumn.Name = "コード3DataGridViewTextBoxColumn"
        Me.コード3DataGridViewTextBoxColumn.ReadOnly = True
        Me.コード3DataGridViewTextBoxColumn.Width = 30
        '
        '水系路線名DataGridViewTextBoxColumn
        '
        Me.水系路線名DataGridViewTextBoxColumn.DataPropertyName = "水系・路線名"
        Me.水系路線名DataGridViewTextBoxColumn.HeaderText = "水系・路線名"
        Me.水系路線名DataGridViewTextBoxColumn.MinimumWidth = 200
        Me.水系路線名DataGridViewTextBoxColumn.Name = "水系路線名DataGridViewTextBoxColumn"
        Me.水系路線名DataGridViewTextBoxColumn.ReadOnly = True
        Me.水系路線名DataGridViewTextBoxColumn.Width = 200
        '
        '水系路線名称BindingSource
        '
        Me.水系路線名称BindingSource.DataMember = "水系路線名称"
        Me.水系路線名称BindingSource.DataSource = Me.Sekisan_H20DS_dta
        '
        'コード3
        '
        Me.コード3.DataPropertyName = "コード3"
        Me.コード3.HeaderText = ""
        Me.コード3.MinimumWidth = 30
        Me.コード3.Name = "コード3"
        Me.コード3.Width = 30
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "コード3"
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "コード3"
        Me.DataGridViewTextBoxColumn2.HeaderText = "コード3"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'btnCxl
        '
        Me.btnCxl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCxl.Location = New System.Drawing.Point(566, 433)
        Me.btnCxl.Name = "btnCxl"
        Me.btnCxl.Size = New System.Drawing.Size(61, 23)
        Me.btnCxl.TabIndex = 11
        Me.btnCxl.Text = "キャンセル"
        Me.btnCxl.UseVisualStyleBackColor = True
        '
        'btnADD
        '
        Me.btnADD.Enabled = False
        Me.btnADD.Location = New System.Drawing.Point(499, 433)
        Me.btnADD.Name = "btnADD"
        Me.btnADD.Size = New System.Drawing.Size(61, 23)
        Me.btnADD.TabIndex = 10
        Me.btnADD.Text = "OK"
        Me.btnADD.UseVisualStyleBackColor = True
        '
        '区分DataGridViewTextBoxColumn
        '
        Me.区分DataGridViewTextBoxColumn.DataPropertyName = "区分"
        Me.区分DataGridViewTextBoxColumn.HeaderText = "区分"
        Me.区分DataGridViewTextBoxColumn.MinimumWidth = 120
        Me.区分DataGridViewTextBoxColumn.Name = "区分DataGridViewTextBoxColumn"
        Me.区分DataGridViewTextBoxColumn.ReadOnly = True
        Me.区分DataGridViewTextBoxColumn.Width = 120
        '
        '水系_区分TableAdapter
        '
        Me.水系_区分TableAdapter.ClearBeforeFill = True
        '
        '水系_種別TableAdapter
        '
        Me.水系_種別TableAdapter.ClearBeforeFill = True
        '
        '水系路線名称TableAdapter
        '
        Me.水系路線名称TableAdapter.ClearBeforeFill = True
        '
        'コード2
        '
        Me.コード2.DataPropertyName = "コード2"
        Me.コード2.HeaderText = ""
        Me.コード2.MinimumWidth = 30
        Me.コード2.Name = "コード2"
        Me.コード2.ReadOnly = True
        Me.コード2.Width = 30
        '
        '種別
        '
        Me.種別.DataPropertyName = "種別"
        Me.種別.HeaderText = "種別"
        Me.種別.MinimumWidth = 167
        Me.種別.Name = "種別"
        Me.種別.ReadOnly = True
        Me.種別.Width = 167
        '
        'FrmKanriSuikei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(640, 468)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCxl)
        Me.Controls.Add(Me.btnADD)
        Me.Controls.Add(Me.dgv_SuiName)
        Me.Controls.Add(Me.dgv_syubetu)
        Me.Controls.Add(Me.dgv_kubun)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmKanriSuikei"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "水系・路線コード表"
        CType(Me.dgv_kubun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.水系区分BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sekisan_H20DS_dta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_syubetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.水系種別BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_SuiName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.水系路線名称BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgv_kubun As System.Windows.Forms.DataGridView
    Friend WithEvents Sekisan_H20DS_dta As Global.ralravik.sekisan_H20DS_dta
    Friend WithEvents 水系区分BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 水系_区分TableAdapter As Global.ralravik.sekisan_H20DS_dtaTableAdapters.水系_区分TableAdapter
    Friend WithEvents dgv_syubetu As System.Windows.Forms.DataGridView
    Friend WithEvents 区分DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 水系種別BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 水系_種別TableAdapter As Global.ralravik.sekisan_H20DS_dtaTableAdapters.水系_種別TableAdapter
    Friend WithEvents dgv_SuiName As System.Windows.Forms.DataGridView
    Friend WithEvents 水系路線名称BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 水系路線名称TableAdapter As Global.ralravik.sekisan_H20DS_dtaTableAdapters.水系路線名称TableAdapter
    Friend WithEvents コード3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCxl As System.Windows.Forms.Button
    Friend WithEvents btnADD As System.Windows.Forms.Button
    Friend WithEvents コード3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 水系路線名DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents コード1DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 区分DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents コード2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 種別 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
