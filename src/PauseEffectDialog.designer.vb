<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PauseEffectDialog
    Inherits EffectSettingsForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PauseGroupBox = New System.Windows.Forms.GroupBox()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.StopLengthNumeric = New System.Windows.Forms.NumericUpDown()
        Me.LengthLabel = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.PauseGroupBox.SuspendLayout()
        CType(Me.StopLengthNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PauseGroupBox
        '
        Me.PauseGroupBox.Controls.Add(Me.UnitLabel)
        Me.PauseGroupBox.Controls.Add(Me.StopLengthNumeric)
        Me.PauseGroupBox.Controls.Add(Me.LengthLabel)
        Me.PauseGroupBox.Location = New System.Drawing.Point(13, 140)
        Me.PauseGroupBox.Name = "GroupBox1"
        Me.PauseGroupBox.Size = New System.Drawing.Size(389, 59)
        Me.PauseGroupBox.TabIndex = 1
        Me.PauseGroupBox.TabStop = False
        Me.PauseGroupBox.Text = "Stop Time"
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Location = New System.Drawing.Point(192, 19)
        Me.UnitLabel.Name = "Label10"
        Me.UnitLabel.Size = New System.Drawing.Size(17, 12)
        Me.UnitLabel.TabIndex = 2
        Me.UnitLabel.Text = "sec"
        '
        'StopLengthNumeric
        '
        Me.StopLengthNumeric.Location = New System.Drawing.Point(91, 17)
        Me.StopLengthNumeric.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.StopLengthNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.StopLengthNumeric.Name = "NumericUpDown2"
        Me.StopLengthNumeric.Size = New System.Drawing.Size(95, 19)
        Me.StopLengthNumeric.TabIndex = 1
        Me.StopLengthNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StopLengthNumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LengthLabel
        '
        Me.LengthLabel.AutoSize = True
        Me.LengthLabel.Location = New System.Drawing.Point(8, 19)
        Me.LengthLabel.Name = "Label11"
        Me.LengthLabel.Size = New System.Drawing.Size(77, 12)
        Me.LengthLabel.TabIndex = 0
        Me.LengthLabel.Text = "stop duration"
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(271, 214)
        Me.OkButton.Name = "Button1"
        Me.OkButton.Size = New System.Drawing.Size(131, 36)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(119, 214)
        Me.CancelButton.Name = "Button2"
        Me.CancelButton.Size = New System.Drawing.Size(131, 36)
        Me.CancelButton.TabIndex = 3
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'PauseEffectDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(414, 262)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.PauseGroupBox)
        Me.Name = "PauseEffectForm"
        Me.Text = "PauseEffectForm"
        Me.Controls.SetChildIndex(Me.PauseGroupBox, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.CancelButton, 0)
        Me.PauseGroupBox.ResumeLayout(False)
        Me.PauseGroupBox.PerformLayout()
        CType(Me.StopLengthNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PauseGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents StopLengthNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents LengthLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
End Class
