<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTextEdit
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RTxtTitle = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RTxtText = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbLine = New System.Windows.Forms.ComboBox()
        Me.cbMame = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCxl = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "タイトル"
        '
        'RTxtTitle
        '
        Me.RTxtTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RTxtTitle.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.RTxtTitle.Location = New System.Drawing.Point(12, 28)
        Me.RTxtTitle.Multiline = False
        Me.RTxtTitle.Name = "RTxtTitle"
        Me.RTxtTitle.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RTxtTitle.Size = New System.Drawing.Size(265, 25)
        Me.RTxtTitle.TabIndex = 1
        Me.RTxtTitle.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "テキスト"
        '
        'RTxtText
        '
        Me.RTxtText.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RTxtText.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.RTxtText.Location = New System.Drawing.Point(12, 78)
        Me.RTxtText.Name = "RTxtText"
        Me.RTxtText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RTxtText.Size = New System.Drawing.Size(265, 168)
        Me.RTxtText.TabIndex = 3
        Me.RTxtText.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 259)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "行数"
        '
        'cmbLine
        '
        Me.cmbLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLine.FormattingEnabled = True
        Me.cmbLine.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.cmbLine.Location = New System.Drawing.Point(47, 255)
        Me.cmbLine.Name = "cmbLine"
        Me.cmbLine.Size = New System.Drawing.Size(45, 20)
        Me.cmbLine.TabIndex = 5
        '
        'cbMame
        '
        Me.cbMame.AutoSize = True
        Me.cbMame.Location = New System.Drawing.Point(120, 258)
        Me.cbMame.Name = "cbMame"
        Me.cbMame.Size = New System.Drawing.Size(96, 16)
        Me.cbMame.TabIndex = 6
        Me.cbMame.Text = "豆図を表示する"
        Me.cbMame.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(137, 288)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 26)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCxl
        '
        Me.btnCxl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCxl.Location = New System.Drawing.Point(210, 288)
        Me.btnCxl.Name = "btnCxl"
        Me.btnCxl.Size = New System.Drawing.Size(67, 26)
        Me.btnCxl.TabIndex = 8
        Me.btnCxl.Text = "キャンセル"
        Me.btnCxl.UseVisualStyleBackColor = True
        '
        'FrmTextEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCxl
        Me.ClientSize = New System.Drawing.Size(289, 326)
        Me.Controls.Add(Me.btnCxl)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cbMame)
        Me.Controls.Add(Me.cmbLine)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RTxtText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RTxtTitle)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTextEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "イメージ1　テキスト・図"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RTxtTitle As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RTxtText As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbLine As System.Windows.Forms.ComboBox
    Friend WithEvents cbMame As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCxl As System.Windows.Forms.Button
End Class
