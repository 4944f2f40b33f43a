<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanningEffectDialog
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
        Me.PanningGroupBox = New System.Windows.Forms.GroupBox()
        Me.PanningTrackBar = New System.Windows.Forms.TrackBar()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.PanningGroupBox.SuspendLayout()
        CType(Me.PanningTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanningGroupBox
        '
        Me.PanningGroupBox.Controls.Add(Me.PanningTrackBar)
        Me.PanningGroupBox.Location = New System.Drawing.Point(13, 140)
        Me.PanningGroupBox.Name = "PanGroupBox"
        Me.PanningGroupBox.Size = New System.Drawing.Size(389, 120)
        Me.PanningGroupBox.TabIndex = 1
        Me.PanningGroupBox.TabStop = False
        Me.PanningGroupBox.Text = "Panning"
        '
        'PanningTrackBar
        '
        Me.PanningTrackBar.Location = New System.Drawing.Point(8, 18)
        Me.PanningTrackBar.Maximum = 254
        Me.PanningTrackBar.Name = "PanTrackBar"
        Me.PanningTrackBar.Size = New System.Drawing.Size(375, 45)
        Me.PanningTrackBar.TabIndex = 0
        Me.PanningTrackBar.TickFrequency = 25
        Me.PanningTrackBar.Value = 127
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(119, 266)
        Me.CancelButton.Name = "Button2"
        Me.CancelButton.Size = New System.Drawing.Size(131, 36)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(271, 266)
        Me.OkButton.Name = "Button1"
        Me.OkButton.Size = New System.Drawing.Size(131, 36)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'PanningEffectDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(414, 312)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.PanningGroupBox)
        Me.Name = "PanningEffectForm"
        Me.Text = "PanningEffectForm"
        Me.Controls.SetChildIndex(Me.PanningGroupBox, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.CancelButton, 0)
        Me.PanningGroupBox.ResumeLayout(False)
        Me.PanningGroupBox.PerformLayout()
        CType(Me.PanningTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanningGroupBox As GroupBox
    Friend WithEvents CancelButton As Button
    Friend WithEvents OkButton As Button
    Friend WithEvents PanningTrackBar As TrackBar
End Class
