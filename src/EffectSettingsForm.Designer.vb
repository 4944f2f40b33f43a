<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EffectSettingsForm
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
        Me.PositionGroup = New System.Windows.Forms.GroupBox()
        Me.PositionNumeric = New System.Windows.Forms.NumericUpDown()
        Me.PositionTrackBar = New System.Windows.Forms.TrackBar()
        Me.MaxLabel = New System.Windows.Forms.Label()
        Me.MinLabel = New System.Windows.Forms.Label()
        Me.PositionGroup.SuspendLayout()
        CType(Me.PositionNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PositionTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PositionGroup
        '
        Me.PositionGroup.Controls.Add(Me.PositionNumeric)
        Me.PositionGroup.Controls.Add(Me.PositionTrackBar)
        Me.PositionGroup.Controls.Add(Me.MaxLabel)
        Me.PositionGroup.Controls.Add(Me.MinLabel)
        Me.PositionGroup.Location = New System.Drawing.Point(13, 13)
        Me.PositionGroup.Name = "GroupBox"
        Me.PositionGroup.Size = New System.Drawing.Size(389, 120)
        Me.PositionGroup.TabIndex = 0
        Me.PositionGroup.TabStop = False
        Me.PositionGroup.Text = "エフェクト実行位置"
        '
        'PositionNumeric
        '
        Me.PositionNumeric.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.PositionNumeric.Location = New System.Drawing.Point(41, 79)
        Me.PositionNumeric.Name = "PositionChangeNumericUpDown"
        Me.PositionNumeric.Size = New System.Drawing.Size(88, 19)
        Me.PositionNumeric.TabIndex = 4
        Me.PositionNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PositionTrackBar
        '
        Me.PositionTrackBar.LargeChange = 500
        Me.PositionTrackBar.Location = New System.Drawing.Point(8, 18)
        Me.PositionTrackBar.Maximum = 1000
        Me.PositionTrackBar.Name = "PositionChangeTrackBar"
        Me.PositionTrackBar.Size = New System.Drawing.Size(375, 45)
        Me.PositionTrackBar.SmallChange = 100
        Me.PositionTrackBar.TabIndex = 3
        Me.PositionTrackBar.TickFrequency = 1000
        '
        'MaxLabel
        '
        Me.MaxLabel.AutoSize = True
        Me.MaxLabel.Location = New System.Drawing.Point(135, 81)
        Me.MaxLabel.Name = "EffectEndPosNameLabel"
        Me.MaxLabel.Size = New System.Drawing.Size(31, 12)
        Me.MaxLabel.TabIndex = 2
        Me.MaxLabel.Text = "終了"
        '
        'MinLabel
        '
        Me.MinLabel.AutoSize = True
        Me.MinLabel.Location = New System.Drawing.Point(6, 81)
        Me.MinLabel.Name = "EffectPosNameLabel"
        Me.MinLabel.Size = New System.Drawing.Size(29, 12)
        Me.MinLabel.TabIndex = 0
        Me.MinLabel.Text = "開始"
        '
        'EffectSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 262)
        Me.Controls.Add(Me.PositionGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EffectConfigForm"
        Me.ShowInTaskbar = False
        Me.Text = "EffectConfigForm"
        Me.PositionGroup.ResumeLayout(False)
        Me.PositionGroup.PerformLayout()
        CType(Me.PositionNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PositionTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PositionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents MaxLabel As System.Windows.Forms.Label
    Friend WithEvents MinLabel As System.Windows.Forms.Label
    Friend WithEvents PositionTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents PositionNumeric As System.Windows.Forms.NumericUpDown
End Class
