<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaveSizeC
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Check = New System.Windows.Forms.CheckBox()
        Me.rdbSave2 = New System.Windows.Forms.RadioButton()
        Me.rdbSave3 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "保存する」をお勧めいたします。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(319, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "現在編集中の写真帳データは「画像データの複製を出力して"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(12, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(364, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "時間がかかったりプログラムが止まっているように見える場合があります。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(12, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(357, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "「画像データを含めて保存」を続行するとデータを保存したり開くときに"
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(313, 167)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(64, 25)
        Me.OK.TabIndex = 12
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(344, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "保存する写真帳データの容量が500MBを超えているため、このまま"
        '
        'Check
        '
        Me.Check.AutoSize = True
        Me.Check.Location = New System.Drawing.Point(20, 173)
        Me.Check.Name = "Check"
        Me.Check.Size = New System.Drawing.Size(205, 16)
        Me.Check.TabIndex = 11
        Me.Check.Text = "このファイルでは容量の確認を行わない"
        Me.Check.UseVisualStyleBackColor = True
        '
        'rdbSave2
        '
        Me.rdbSave2.AutoSize = True
        Me.rdbSave2.Location = New System.Drawing.Point(20, 137)
        Me.rdbSave2.Name = "rdbSave2"
        Me.rdbSave2.Size = New System.Drawing.Size(158, 16)
        Me.rdbSave2.TabIndex = 9
        Me.rdbSave2.Text = "画像データを含めて保存する"
        Me.rdbSave2.UseVisualStyleBackColor = True
        '
        'rdbSave3
        '
        Me.rdbSave3.AutoSize = True
        Me.rdbSave3.Checked = True
        Me.rdbSave3.Location = New System.Drawing.Point(20, 115)
        Me.rdbSave3.Name = "rdbSave3"
        Me.rdbSave3.Size = New System.Drawing.Size(203, 16)
        Me.rdbSave3.TabIndex = 8
        Me.rdbSave3.TabStop = True
        Me.rdbSave3.Text = "画像データの複製を出力して保存する"
        Me.rdbSave3.UseVisualStyleBackColor = True
        '
        'FrmSaveSizeC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(393, 206)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Check)
        Me.Controls.Add(Me.rdbSave2)
        Me.Controls.Add(Me.rdbSave3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSaveSizeC"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "データ保存形式の確認"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Check As System.Windows.Forms.CheckBox
    Friend WithEvents rdbSave2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSave3 As System.Windows.Forms.RadioButton
End Class
