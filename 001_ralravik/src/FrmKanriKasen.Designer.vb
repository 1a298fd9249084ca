<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKanriKasen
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
        Me.btnCxl = New System.Windows.Forms.Button()
        Me.btnADD = New System.Windows.Forms.Button()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCxl
        '
        Me.btnCxl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCxl.Location = New System.Drawing.Point(199, 62)
        Me.btnCxl.Name = "btnCxl"
        Me.btnCxl.Size = New System.Drawing.Size(61, 23)
        Me.btnCxl.TabIndex = 13
        Me.btnCxl.Text = "キャンセル"
        Me.btnCxl.UseVisualStyleBackColor = True
        '
        'btnADD
        '
        Me.btnADD.Location = New System.Drawing.Point(132, 62)
        Me.btnADD.Name = "btnADD"
        Me.btnADD.Size = New System.Drawing.Size(61, 23)
        Me.btnADD.TabIndex = 12
        Me.btnADD.Text = "追加"
        Me.btnADD.UseVisualStyleBackColor = True
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCode.Location = New System.Drawing.Point(79, 21)
        Me.txtCode.MaxLength = 10
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(114, 20)
        Me.txtCode.TabIndex = 10
        Me.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 12)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "河川コード"
        '
        'FrmKanriKasen
        '
        Me.AcceptButton = Me.btnADD
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCxl
        Me.ClientSize = New System.Drawing.Size(272, 97)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCxl)
        Me.Controls.Add(Me.btnADD)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmKanriKasen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "河川コード追加"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnCxl As Button
    Friend WithEvents btnADD As Button
    Friend WithEvents txtCode As TextBox
    Friend WithEvents Label1 As Label
End Class
