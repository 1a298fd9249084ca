<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKanriKou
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

    'Windows フォーム デザイナに必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナに必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnADD = New System.Windows.Forms.Button()
        Me.btnCxl = New System.Windows.Forms.Button()
        Me.dgv_Kousyu = New System.Windows.Forms.DataGridView()
        Me.工種IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.工種DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.工種BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sekisan_H20DS_dta = New ralravik.sekisan_H20DS_dta()
        Me.dgv_Kouhou = New System.Windows.Forms.DataGridView()
        Me.コードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.工法DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.工種ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.工法BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.工種TableAdapter = New ralravik.sekisan_H20DS_dtaTableAdapters.工種TableAdapter()
        Me.工法TableAdapter = New ralravik.sekisan_H20DS_dtaTableAdapters.工法TableAdapter()
        CType(Me.dgv_Kousyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工種BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sekisan_H20DS_dta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Kouhou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工法BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnADD
        '
        Me.btnADD.Enabled = False
        Me.btnADD.Location = New System.Drawing.Point(442, 398)
        Me.btnADD.Name = "btnADD"
        Me.btnADD.Size = New System.Drawing.Size(61, 23)
        Me.btnADD.TabIndex = 2
        Me.btnADD.Text = "追加"
        Me.btnADD.UseVisualStyleBackColor = True
        '
        'btnCxl
        '
        Me.btnCxl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCxl.Location = New System.Drawing.Point(509, 398)
        Me.btnCxl.Name = "btnCxl"
        Me.btnCxl.Size = New System.Drawing.Size(61, 23)
        Me.btnCxl.TabIndex = 3
        Me.btnCxl.Text = "キャンセル"
        Me.btnCxl.UseVisualStyleBackColor = True
        '
        'dgv_Kousyu
        '
        Me.dgv_Kousyu.AllowUserToAddRows = False
        Me.dgv_Kousyu.AllowUserToDeleteRows = False
        Me.dgv_Kousyu.AutoGenerateColumns = False
        Me.dgv_Kousyu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Kousyu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.工種IDDataGridViewTextBoxColumn, Me.工種DataGridViewTextBoxColumn})
        Me.dgv_Kousyu.DataSource = Me.工種BindingSource
        Me.dgv_Kousyu.Location = New System.Drawing.Point(12, 12)
        Me.dgv_Kousyu.MultiSelect = False
        Me.dgv_Kousyu.Name = "dgv_Kousyu"
        Me.dgv_Kousyu.ReadOnly = True
        Me.dgv_Kousyu.RowHeadersVisible = False
        Me.dgv_Kousyu.RowTemplate.Height = 21
        Me.dgv_Kousyu.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Kousyu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Kousyu.Size = New System.Drawing.Size(280, 380)
        Me.dgv_Kousyu.TabIndex = 4
        '
        '工種IDDataGridViewTextBoxColumn
        '
        Me.工種IDDataGridViewTextBoxColumn.DataPropertyName = "工種ID"
        Me.工種IDDataGridViewTextBoxColumn.HeaderText = "コード"
        Me.工種IDDataGridViewTextBoxColumn.MinimumWidth = 60
        Me.工種IDDataGridViewTextBoxColumn.Name = "工種IDDataGridViewTextBoxColumn"
        Me.工種IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.工種IDDataGridViewTextBoxColumn.Width = 60
        '
        '工種DataGridViewTextBoxColumn
        '
        Me.工種DataGridViewTextBoxColumn.DataPropertyName = "工種"
        Me.工種DataGridViewTextBoxColumn.HeaderText = "工種"
        Me.工種DataGridViewTextBoxColumn.MinimumWidth = 200
        Me.工種DataGridViewTextBoxColumn.Name = "工種DataGridViewTextBoxColumn"
        Me.工種DataGridViewTextBoxColumn.ReadOnly = True
        Me.工種DataGridViewTextBoxColumn.Width = 200
        '
        '工種BindingSource
        '
        Me.工種BindingSource.DataMember = "工種"
        Me.工種BindingSource.DataSource = Me.Sekisan_H20DS_dta
        '
        'Sekisan_H20DS_dta
        '
        Me.Sekisan_H20DS_dta.DataSetName = "sekisan_H20DS_dta"
        Me.Sekisan_H20DS_dta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgv_Kouhou
        '
        Me.dgv_Kouhou.AllowUserToAddRows = False
        Me.dgv_Kouhou.AllowUserToDeleteRows = False
        Me.dgv_Kouhou.AutoGenerateColumns = False
        Me.dgv_Kouhou.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Kouhou.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.コードDataGridViewTextBoxColumn, Me.工法DataGridViewTextBoxColumn, Me.工種ID})
        Me.dgv_Kouhou.DataSource = Me.工法BindingSource
        Me.dgv_Kouhou.Location = New System.Drawing.Point(298, 12)
        Me.dgv_Kouhou.MultiSelect = False
        Me.dgv_Kouhou.Name = "dgv_Kouhou"
        Me.dgv_Kouhou.ReadOnly = True
        Me.dgv_Kouhou.RowHeadersVisible = False
        Me.dgv_Kouhou.RowTemplate.Height = 21
        Me.dgv_Kouhou.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Kouhou.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Kouhou.Size = New System.Drawing.Size(263, 380)
        Me.dgv_Kouhou.TabIndex = 5
        '
        'コードDataGridViewTextBoxColumn
        '
        Me.コードDataGridViewTextBoxColumn.DataPropertyName = "コード"
        Me.コードDataGridViewTextBoxColumn.HeaderText = "コード"
        Me.コードDataGridViewTextBoxColumn.MinimumWidth = 60
        Me.コードDataGridViewTextBoxColumn.Name = "コードDataGridViewTextBoxColumn"
        Me.コードDataGridViewTextBoxColumn.ReadOnly = True
        Me.コードDataGridViewTextBoxColumn.Width = 60
        '
        '工法DataGridViewTextBoxColumn
        '
        Me.工法DataGridViewTextBoxColumn.DataPropertyName = "工法"
        Me.工法DataGridViewTextBoxColumn.HeaderText = "工法"
        Me.工法DataGridViewTextBoxColumn.MinimumWidth = 200
        Me.工法DataGridViewTextBoxColumn.Name = "工法DataGridViewTextBoxColumn"
        Me.工法DataGridViewTextBoxColumn.ReadOnly = True
        Me.工法DataGridViewTextBoxColumn.Width = 200
        '
        '工種ID
        '
        Me.工種ID.DataPropertyName = "工種ID"
        Me.工種ID.HeaderText = "工種ID"
        Me.工種ID.Name = "工種ID"
        Me.工種ID.ReadOnly = True
        Me.工種ID.Visible = False
        '
        '工法BindingSource
        '
        Me.工法BindingSource.DataMember = "工法"
        Me.工法BindingSource.DataSource = Me.Sekisan_H20DS_dta
        '
        '工種TableAdapter
        '
        Me.工種TableAdapter.ClearBeforeFill = True
        '
        '工法TableAdapter
        '
        Me.工法TableAdapter.ClearBeforeFill = True
        '
        'FrmKanriKou
        '
        Me.AcceptButton = Me.btnADD
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCxl
        Me.ClientSize = New System.Drawing.Size(586, 435)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgv_Kouhou)
        Me.Controls.Add(Me.dgv_Kousyu)
        Me.Controls.Add(Me.btnCxl)
        Me.Controls.Add(Me.btnADD)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmKanriKou"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "工種-工法・型式の追加"
        CType(Me.dgv_Kousyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工種BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sekisan_H20DS_dta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Kouhou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工法BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnADD As Button
    Friend WithEvents btnCxl As Button
    Friend WithEvents dgv_Kousyu As DataGridView
    Friend WithEvents dgv_Kouhou As DataGridView
    Friend WithEvents Sekisan_H20DS_dta As sekisan_H20DS_dta
    Friend WithEvents 工種BindingSource As BindingSource
    Friend WithEvents 工種TableAdapter As sekisan_H20DS_dtaTableAdapters.工種TableAdapter
    Friend WithEvents 工法BindingSource As BindingSource
    Friend WithEvents 工法TableAdapter As sekisan_H20DS_dtaTableAdapters.工法TableAdapter
    Friend WithEvents 工種IDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 工種DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents コードDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 工法DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 工種ID As DataGridViewTextBoxColumn
End Class
