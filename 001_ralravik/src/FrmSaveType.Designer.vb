<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaveType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSaveType))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Check = New System.Windows.Forms.CheckBox()
        Me.rdbSave2 = New System.Windows.Forms.RadioButton()
        Me.rdbSave3 = New System.Windows.Forms.RadioButton()
        Me.rdbSave1 = New System.Windows.Forms.RadioButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(318, 314)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 25)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(248, 314)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(64, 25)
        Me.OK.TabIndex = 11
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(227, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "画像データの保存方法を選択してください。"
        '
        'Check
        '
        Me.Check.AutoSize = True
        Me.Check.Location = New System.Drawing.Point(12, 323)
        Me.Check.Name = "Check"
        Me.Check.Size = New System.Drawing.Size(191, 16)
        Me.Check.TabIndex = 9
        Me.Check.Text = "次回からこのダイアログを表示しない"
        Me.Check.UseVisualStyleBackColor = True
        '
        'rdbSave2
        '
        Me.rdbSave2.AutoSize = True
        Me.rdbSave2.Location = New System.Drawing.Point(21, 211)
        Me.rdbSave2.Name = "rdbSave2"
        Me.rdbSave2.Size = New System.Drawing.Size(158, 16)
        Me.rdbSave2.TabIndex = 8
        Me.rdbSave2.Text = "画像データを含めて保存する"
        Me.rdbSave2.UseVisualStyleBackColor = True
        '
        'rdbSave3
        '
        Me.rdbSave3.AutoSize = True
        Me.rdbSave3.Location = New System.Drawing.Point(21, 126)
        Me.rdbSave3.Name = "rdbSave3"
        Me.rdbSave3.Size = New System.Drawing.Size(203, 16)
        Me.rdbSave3.TabIndex = 7
        Me.rdbSave3.Text = "画像データの複製を出力して保存する"
        Me.rdbSave3.UseVisualStyleBackColor = True
        '
        'rdbSave1
        '
        Me.rdbSave1.AutoSize = True
        Me.rdbSave1.Checked = True
        Me.rdbSave1.Location = New System.Drawing.Point(21, 36)
        Me.rdbSave1.Name = "rdbSave1"
        Me.rdbSave1.Size = New System.Drawing.Size(168, 16)
        Me.rdbSave1.TabIndex = 6
        Me.rdbSave1.TabStop = True
        Me.rdbSave1.Text = "画像データを含めずに保存する"
        Me.rdbSave1.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Red
        Me.LinkLabel1.Location = New System.Drawing.Point(253, 289)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(122, 12)
        Me.LinkLabel1.TabIndex = 13
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "保存形式の詳細はこちら"
        '
        'FrmSaveType
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(394, 351)
        Me.ControlBox = False
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Check)
        Me.Controls.Add(Me.rdbSave2)
        Me.Controls.Add(Me.rdbSave3)
        Me.Controls.Add(Me.rdbSave1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSaveType"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "保存形式の選択"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Check As System.Windows.Forms.CheckBox
    Friend WithEvents rdbSave2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSave3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSave1 As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
