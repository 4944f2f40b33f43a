<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JumpEffectDialog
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
        Me.JumpGroupBox = New System.Windows.Forms.GroupBox()
        Me.JumpTimeNumeric = New System.Windows.Forms.NumericUpDown()
        Me.JumpTrackBar = New System.Windows.Forms.TrackBar()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.JumpLabel = New System.Windows.Forms.Label()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.JumpGroupBox.SuspendLayout()
        CType(Me.JumpTimeNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JumpTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'JumpGroupBox
        '
        Me.JumpGroupBox.Controls.Add(Me.JumpTimeNumeric)
        Me.JumpGroupBox.Controls.Add(Me.JumpTrackBar)
        Me.JumpGroupBox.Controls.Add(Me.UnitLabel)
        Me.JumpGroupBox.Controls.Add(Me.JumpLabel)
        Me.JumpGroupBox.Location = New System.Drawing.Point(13, 139)
        Me.JumpGroupBox.Name = "GroupBox1"
        Me.JumpGroupBox.Size = New System.Drawing.Size(389, 120)
        Me.JumpGroupBox.TabIndex = 1
        Me.JumpGroupBox.TabStop = False
        Me.JumpGroupBox.Text = "Jump Duration"
        '
        'JumpTimeNumeric
        '
        Me.JumpTimeNumeric.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.JumpTimeNumeric.Location = New System.Drawing.Point(41, 79)
        Me.JumpTimeNumeric.Name = "NumericUpDown1"
        Me.JumpTimeNumeric.Size = New System.Drawing.Size(88, 19)
        Me.JumpTimeNumeric.TabIndex = 4
        Me.JumpTimeNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'JumpTrackBar
        '
        Me.JumpTrackBar.LargeChange = 500
        Me.JumpTrackBar.Location = New System.Drawing.Point(8, 18)
        Me.JumpTrackBar.Maximum = 1000
        Me.JumpTrackBar.Name = "TrackBar1"
        Me.JumpTrackBar.Size = New System.Drawing.Size(375, 45)
        Me.JumpTrackBar.SmallChange = 100
        Me.JumpTrackBar.TabIndex = 3
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Location = New System.Drawing.Point(135, 81)
        Me.UnitLabel.Name = "Label1"
        Me.UnitLabel.Size = New System.Drawing.Size(31, 12)
        Me.UnitLabel.TabIndex = 2
        Me.UnitLabel.Text = "miliS"
        '
        'JumpLabel
        '
        Me.JumpLabel.AutoSize = True
        Me.JumpLabel.Location = New System.Drawing.Point(6, 81)
        Me.JumpLabel.Name = "Label2"
        Me.JumpLabel.Size = New System.Drawing.Size(29, 12)
        Me.JumpLabel.TabIndex = 0
        Me.JumpLabel.Text = "time"
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(115, 265)
        Me.CancelButton.Name = "Button2"
        Me.CancelButton.Size = New System.Drawing.Size(131, 36)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(267, 265)
        Me.OkButton.Name = "Button1"
        Me.OkButton.Size = New System.Drawing.Size(131, 36)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'JumpEffectDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(414, 312)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.JumpGroupBox)
        Me.Name = "JumpEffectForm"
        Me.Text = "JumpEffectForm"
        Me.Controls.SetChildIndex(Me.JumpGroupBox, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.CancelButton, 0)
        Me.JumpGroupBox.ResumeLayout(False)
        Me.JumpGroupBox.PerformLayout()
        CType(Me.JumpTimeNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JumpTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents JumpGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents JumpTimeNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents JumpTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents JumpLabel As System.Windows.Forms.Label
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
End Class
