<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VolumeEffectForm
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
        Me.VolumeGroup = New System.Windows.Forms.GroupBox()
        Me.PercentNumeric = New System.Windows.Forms.NumericUpDown()
        Me.PercentLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.VolumeTrackBar = New System.Windows.Forms.TrackBar()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.VolumeGroup.SuspendLayout()
        CType(Me.PercentNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VolumeGroup
        '
        Me.VolumeGroup.Controls.Add(Me.PercentNumeric)
        Me.VolumeGroup.Controls.Add(Me.PercentLabel)
        Me.VolumeGroup.Controls.Add(Me.CaptionLabel)
        Me.VolumeGroup.Controls.Add(Me.VolumeTrackBar)
        Me.VolumeGroup.Location = New System.Drawing.Point(12, 139)
        Me.VolumeGroup.Name = "GroupBox1"
        Me.VolumeGroup.Size = New System.Drawing.Size(389, 120)
        Me.VolumeGroup.TabIndex = 2
        Me.VolumeGroup.TabStop = False
        Me.VolumeGroup.Text = "音量"
        '
        'PercentNumeric
        '
        Me.PercentNumeric.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.PercentNumeric.Location = New System.Drawing.Point(42, 84)
        Me.PercentNumeric.Name = "NumericUpDown1"
        Me.PercentNumeric.Size = New System.Drawing.Size(88, 19)
        Me.PercentNumeric.TabIndex = 7
        Me.PercentNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PercentLabel
        '
        Me.PercentLabel.AutoSize = True
        Me.PercentLabel.Location = New System.Drawing.Point(136, 86)
        Me.PercentLabel.Name = "Label2"
        Me.PercentLabel.Size = New System.Drawing.Size(17, 12)
        Me.PercentLabel.TabIndex = 6
        Me.PercentLabel.Text = "%"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(7, 86)
        Me.CaptionLabel.Name = "MinLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(29, 12)
        Me.CaptionLabel.TabIndex = 5
        Me.CaptionLabel.Text = "0[%]"
        '
        'VolumeTrackBar
        '
        Me.VolumeTrackBar.Location = New System.Drawing.Point(8, 18)
        Me.VolumeTrackBar.Maximum = 255
        Me.VolumeTrackBar.Name = "TrackBar1"
        Me.VolumeTrackBar.Size = New System.Drawing.Size(375, 45)
        Me.VolumeTrackBar.TabIndex = 0
        Me.VolumeTrackBar.TickFrequency = 25
        Me.VolumeTrackBar.Value = 128
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(119, 265)
        Me.CancelButton.Name = "ExitButton"
        Me.CancelButton.Size = New System.Drawing.Size(131, 36)
        Me.CancelButton.TabIndex = 7
        Me.CancelButton.Text = "キャンセル"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(271, 265)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(131, 36)
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "決定"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'VolumeEffectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(414, 312)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.VolumeGroup)
        Me.Name = "VolumeEffectForm"
        Me.Text = "Dialog1"
        Me.Controls.SetChildIndex(Me.VolumeGroup, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.CancelButton, 0)
        Me.VolumeGroup.ResumeLayout(False)
        Me.VolumeGroup.PerformLayout()
        CType(Me.PercentNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VolumeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents VolumeTrackBar As System.Windows.Forms.TrackBar
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents PercentNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents PercentLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
End Class
