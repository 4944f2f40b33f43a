<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EqualizerEffectForm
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
        Me.MainGroupBox = New System.Windows.Forms.GroupBox()
        Me.PresetGroupBox = New System.Windows.Forms.GroupBox()
        Me.LoadPresetButton = New System.Windows.Forms.Button()
        Me.PresetComboBox = New System.Windows.Forms.ComboBox()
        Me.BandTable = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16K = New System.Windows.Forms.Label()
        Me.Label14K = New System.Windows.Forms.Label()
        Me.Label12K = New System.Windows.Forms.Label()
        Me.Label6K = New System.Windows.Forms.Label()
        Me.Label3K = New System.Windows.Forms.Label()
        Me.Label1K = New System.Windows.Forms.Label()
        Me.Label600 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Slider16K = New System.Windows.Forms.TrackBar()
        Me.Slider14K = New System.Windows.Forms.TrackBar()
        Me.Slider12K = New System.Windows.Forms.TrackBar()
        Me.Slider6K = New System.Windows.Forms.TrackBar()
        Me.Slider3K = New System.Windows.Forms.TrackBar()
        Me.Slider1K = New System.Windows.Forms.TrackBar()
        Me.Slider600 = New System.Windows.Forms.TrackBar()
        Me.Slider320 = New System.Windows.Forms.TrackBar()
        Me.Slider180 = New System.Windows.Forms.TrackBar()
        Me.Slider70 = New System.Windows.Forms.TrackBar()
        Me.SliderPreAmp = New System.Windows.Forms.TrackBar()
        Me.PreAmpLabel = New System.Windows.Forms.Label()
        Me.AutoCheckBox = New System.Windows.Forms.CheckBox()
        Me.OnCheckBox = New System.Windows.Forms.CheckBox()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MainGroupBox.SuspendLayout()
        Me.PresetGroupBox.SuspendLayout()
        Me.BandTable.SuspendLayout()
        CType(Me.Slider16K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider14K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider12K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider6K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider3K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider1K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider600, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider320, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider180, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderPreAmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.PresetGroupBox)
        Me.MainGroupBox.Controls.Add(Me.BandTable)
        Me.MainGroupBox.Controls.Add(Me.AutoCheckBox)
        Me.MainGroupBox.Controls.Add(Me.OnCheckBox)
        Me.MainGroupBox.Location = New System.Drawing.Point(13, 140)
        Me.MainGroupBox.Name = "EqualizerGrouoBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(389, 266)
        Me.MainGroupBox.TabIndex = 1
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = "イコライザー"
        '
        'PresetGroupBox
        '
        Me.PresetGroupBox.Controls.Add(Me.LoadPresetButton)
        Me.PresetGroupBox.Controls.Add(Me.PresetComboBox)
        Me.PresetGroupBox.Location = New System.Drawing.Point(8, 19)
        Me.PresetGroupBox.Name = "EffectPresetGroupBox"
        Me.PresetGroupBox.Size = New System.Drawing.Size(375, 63)
        Me.PresetGroupBox.TabIndex = 3
        Me.PresetGroupBox.TabStop = False
        Me.PresetGroupBox.Text = "エフェクトプリセット"
        '
        'LoadPresetButton
        '
        Me.LoadPresetButton.Location = New System.Drawing.Point(228, 22)
        Me.LoadPresetButton.Name = "PresetSelectButton"
        Me.LoadPresetButton.Size = New System.Drawing.Size(95, 31)
        Me.LoadPresetButton.TabIndex = 1
        Me.LoadPresetButton.Text = "プリセット適用"
        Me.LoadPresetButton.UseVisualStyleBackColor = True
        '
        'PresetComboBox
        '
        Me.PresetComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PresetComboBox.FormattingEnabled = True
        Me.PresetComboBox.Location = New System.Drawing.Point(6, 28)
        Me.PresetComboBox.Name = "PresetComboBox"
        Me.PresetComboBox.Size = New System.Drawing.Size(195, 20)
        Me.PresetComboBox.TabIndex = 0
        '
        'BandTable
        '
        Me.BandTable.ColumnCount = 11
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.BandTable.Controls.Add(Me.Label16K, 10, 1)
        Me.BandTable.Controls.Add(Me.Label14K, 9, 1)
        Me.BandTable.Controls.Add(Me.Label12K, 8, 1)
        Me.BandTable.Controls.Add(Me.Label6K, 7, 1)
        Me.BandTable.Controls.Add(Me.Label3K, 6, 1)
        Me.BandTable.Controls.Add(Me.Label1K, 5, 1)
        Me.BandTable.Controls.Add(Me.Label600, 4, 1)
        Me.BandTable.Controls.Add(Me.Label320, 3, 1)
        Me.BandTable.Controls.Add(Me.Label180, 2, 1)
        Me.BandTable.Controls.Add(Me.Label70, 1, 1)
        Me.BandTable.Controls.Add(Me.Slider16K, 10, 0)
        Me.BandTable.Controls.Add(Me.Slider14K, 9, 0)
        Me.BandTable.Controls.Add(Me.Slider12K, 8, 0)
        Me.BandTable.Controls.Add(Me.Slider6K, 7, 0)
        Me.BandTable.Controls.Add(Me.Slider3K, 6, 0)
        Me.BandTable.Controls.Add(Me.Slider1K, 5, 0)
        Me.BandTable.Controls.Add(Me.Slider600, 4, 0)
        Me.BandTable.Controls.Add(Me.Slider320, 3, 0)
        Me.BandTable.Controls.Add(Me.Slider180, 2, 0)
        Me.BandTable.Controls.Add(Me.Slider70, 1, 0)
        Me.BandTable.Controls.Add(Me.SliderPreAmp, 0, 0)
        Me.BandTable.Controls.Add(Me.PreAmpLabel, 0, 1)
        Me.BandTable.Location = New System.Drawing.Point(8, 88)
        Me.BandTable.Name = "EqualizerTableLayoutPanel"
        Me.BandTable.RowCount = 2
        Me.BandTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.BandTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.BandTable.Size = New System.Drawing.Size(375, 150)
        Me.BandTable.TabIndex = 2
        '
        'Label16K
        '
        Me.Label16K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16K.Location = New System.Drawing.Point(343, 120)
        Me.Label16K.Name = "Label14"
        Me.Label16K.Size = New System.Drawing.Size(29, 30)
        Me.Label16K.TabIndex = 21
        Me.Label16K.Text = "16KHz"
        Me.Label16K.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14K
        '
        Me.Label14K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14K.Location = New System.Drawing.Point(309, 120)
        Me.Label14K.Name = "Label13"
        Me.Label14K.Size = New System.Drawing.Size(28, 30)
        Me.Label14K.TabIndex = 20
        Me.Label14K.Text = "14KHz"
        Me.Label14K.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12K
        '
        Me.Label12K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12K.Location = New System.Drawing.Point(275, 120)
        Me.Label12K.Name = "Label12"
        Me.Label12K.Size = New System.Drawing.Size(28, 30)
        Me.Label12K.TabIndex = 19
        Me.Label12K.Text = "12KHz"
        Me.Label12K.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6K
        '
        Me.Label6K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6K.Location = New System.Drawing.Point(241, 120)
        Me.Label6K.Name = "Label11"
        Me.Label6K.Size = New System.Drawing.Size(28, 30)
        Me.Label6K.TabIndex = 18
        Me.Label6K.Text = "6KHz"
        Me.Label6K.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3K
        '
        Me.Label3K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3K.Location = New System.Drawing.Point(207, 120)
        Me.Label3K.Name = "Label10"
        Me.Label3K.Size = New System.Drawing.Size(28, 30)
        Me.Label3K.TabIndex = 17
        Me.Label3K.Text = "3KHz"
        Me.Label3K.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1K
        '
        Me.Label1K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1K.Location = New System.Drawing.Point(173, 120)
        Me.Label1K.Name = "Label9"
        Me.Label1K.Size = New System.Drawing.Size(28, 30)
        Me.Label1K.TabIndex = 16
        Me.Label1K.Text = "1KHz"
        Me.Label1K.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label600
        '
        Me.Label600.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label600.Location = New System.Drawing.Point(139, 120)
        Me.Label600.Name = "Label8"
        Me.Label600.Size = New System.Drawing.Size(28, 30)
        Me.Label600.TabIndex = 15
        Me.Label600.Text = "600Hz"
        Me.Label600.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label320
        '
        Me.Label320.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label320.Location = New System.Drawing.Point(105, 120)
        Me.Label320.Name = "Label7"
        Me.Label320.Size = New System.Drawing.Size(28, 30)
        Me.Label320.TabIndex = 14
        Me.Label320.Text = "320Hz"
        Me.Label320.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label180
        '
        Me.Label180.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label180.Location = New System.Drawing.Point(71, 120)
        Me.Label180.Name = "Label6"
        Me.Label180.Size = New System.Drawing.Size(28, 30)
        Me.Label180.TabIndex = 13
        Me.Label180.Text = "180Hz"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label70.Location = New System.Drawing.Point(37, 120)
        Me.Label70.Name = "Label5"
        Me.Label70.Size = New System.Drawing.Size(28, 30)
        Me.Label70.TabIndex = 12
        Me.Label70.Text = "70Hz"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Slider16K
        '
        Me.Slider16K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider16K.Location = New System.Drawing.Point(343, 3)
        Me.Slider16K.Maximum = 63
        Me.Slider16K.Name = "H16KTrackBar"
        Me.Slider16K.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider16K.Size = New System.Drawing.Size(29, 114)
        Me.Slider16K.TabIndex = 10
        Me.Slider16K.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider16K.Value = 32
        '
        'Slider14K
        '
        Me.Slider14K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider14K.Location = New System.Drawing.Point(309, 3)
        Me.Slider14K.Maximum = 63
        Me.Slider14K.Name = "H14KTrackBar"
        Me.Slider14K.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider14K.Size = New System.Drawing.Size(28, 114)
        Me.Slider14K.TabIndex = 9
        Me.Slider14K.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider14K.Value = 32
        '
        'Slider12K
        '
        Me.Slider12K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider12K.Location = New System.Drawing.Point(275, 3)
        Me.Slider12K.Maximum = 63
        Me.Slider12K.Name = "H12KTrackBar"
        Me.Slider12K.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider12K.Size = New System.Drawing.Size(28, 114)
        Me.Slider12K.TabIndex = 8
        Me.Slider12K.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider12K.Value = 32
        '
        'Slider6K
        '
        Me.Slider6K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider6K.Location = New System.Drawing.Point(241, 3)
        Me.Slider6K.Maximum = 63
        Me.Slider6K.Name = "H6KTrackBar"
        Me.Slider6K.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider6K.Size = New System.Drawing.Size(28, 114)
        Me.Slider6K.TabIndex = 7
        Me.Slider6K.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider6K.Value = 32
        '
        'Slider3K
        '
        Me.Slider3K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider3K.Location = New System.Drawing.Point(207, 3)
        Me.Slider3K.Maximum = 63
        Me.Slider3K.Name = "H3KTrackBar"
        Me.Slider3K.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider3K.Size = New System.Drawing.Size(28, 114)
        Me.Slider3K.TabIndex = 6
        Me.Slider3K.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider3K.Value = 32
        '
        'Slider1K
        '
        Me.Slider1K.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider1K.Location = New System.Drawing.Point(173, 3)
        Me.Slider1K.Maximum = 63
        Me.Slider1K.Name = "H1KTrackBar"
        Me.Slider1K.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider1K.Size = New System.Drawing.Size(28, 114)
        Me.Slider1K.TabIndex = 5
        Me.Slider1K.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider1K.Value = 32
        '
        'Slider600
        '
        Me.Slider600.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider600.Location = New System.Drawing.Point(139, 3)
        Me.Slider600.Maximum = 63
        Me.Slider600.Name = "H600TrackBar"
        Me.Slider600.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider600.Size = New System.Drawing.Size(28, 114)
        Me.Slider600.TabIndex = 4
        Me.Slider600.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider600.Value = 32
        '
        'Slider320
        '
        Me.Slider320.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider320.Location = New System.Drawing.Point(105, 3)
        Me.Slider320.Maximum = 63
        Me.Slider320.Name = "H320TrackBar"
        Me.Slider320.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider320.Size = New System.Drawing.Size(28, 114)
        Me.Slider320.TabIndex = 3
        Me.Slider320.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider320.Value = 32
        '
        'Slider180
        '
        Me.Slider180.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider180.Location = New System.Drawing.Point(71, 3)
        Me.Slider180.Maximum = 63
        Me.Slider180.Name = "H180TrackBar"
        Me.Slider180.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider180.Size = New System.Drawing.Size(28, 114)
        Me.Slider180.TabIndex = 2
        Me.Slider180.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider180.Value = 32
        '
        'Slider70
        '
        Me.Slider70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slider70.Location = New System.Drawing.Point(37, 3)
        Me.Slider70.Maximum = 63
        Me.Slider70.Name = "H70TrackBar"
        Me.Slider70.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider70.Size = New System.Drawing.Size(28, 114)
        Me.Slider70.TabIndex = 1
        Me.Slider70.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider70.Value = 32
        '
        'SliderPreAmp
        '
        Me.SliderPreAmp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SliderPreAmp.Location = New System.Drawing.Point(3, 3)
        Me.SliderPreAmp.Maximum = 63
        Me.SliderPreAmp.Name = "PreAmpTrackBar"
        Me.SliderPreAmp.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.SliderPreAmp.Size = New System.Drawing.Size(28, 114)
        Me.SliderPreAmp.TabIndex = 0
        Me.SliderPreAmp.TickStyle = System.Windows.Forms.TickStyle.None
        Me.SliderPreAmp.Value = 32
        '
        'PreAmpLabel
        '
        Me.PreAmpLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreAmpLabel.Location = New System.Drawing.Point(3, 120)
        Me.PreAmpLabel.Name = "Label15"
        Me.PreAmpLabel.Size = New System.Drawing.Size(28, 30)
        Me.PreAmpLabel.TabIndex = 11
        Me.PreAmpLabel.Text = "Pre"
        Me.PreAmpLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AutoCheckBox
        '
        Me.AutoCheckBox.AutoSize = True
        Me.AutoCheckBox.Location = New System.Drawing.Point(52, 244)
        Me.AutoCheckBox.Name = "EqAutoCheckBox"
        Me.AutoCheckBox.Size = New System.Drawing.Size(55, 16)
        Me.AutoCheckBox.TabIndex = 1
        Me.AutoCheckBox.Text = "オート"
        Me.AutoCheckBox.UseVisualStyleBackColor = True
        '
        'OnCheckBox
        '
        Me.OnCheckBox.AutoSize = True
        Me.OnCheckBox.Location = New System.Drawing.Point(5, 245)
        Me.OnCheckBox.Name = "EqOnCheckBox"
        Me.OnCheckBox.Size = New System.Drawing.Size(40, 16)
        Me.OnCheckBox.TabIndex = 0
        Me.OnCheckBox.Text = "使用"
        Me.OnCheckBox.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(119, 412)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(131, 36)
        Me.CancelButton.TabIndex = 7
        Me.CancelButton.Text = "キャンセル(&C)"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(271, 412)
        Me.OkButton.Name = "OKButton"
        Me.OkButton.Size = New System.Drawing.Size(131, 36)
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "OK(&O)"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 457)
        Me.StatusStrip.Name = "StatusStrip1"
        Me.StatusStrip.Size = New System.Drawing.Size(414, 22)
        Me.StatusStrip.TabIndex = 8
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "ToolStripStatusLabel1"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'EqualizerEffectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(414, 479)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.MainGroupBox)
        Me.Name = "EqualizerEffectForm"
        Me.Text = "イコライザー効果"
        Me.Controls.SetChildIndex(Me.MainGroupBox, 0)
        Me.Controls.SetChildIndex(Me.OkButton, 0)
        Me.Controls.SetChildIndex(Me.CancelButton, 0)
        Me.Controls.SetChildIndex(Me.StatusStrip, 0)
        Me.MainGroupBox.ResumeLayout(False)
        Me.MainGroupBox.PerformLayout()
        Me.PresetGroupBox.ResumeLayout(False)
        Me.BandTable.ResumeLayout(False)
        Me.BandTable.PerformLayout()
        CType(Me.Slider16K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider14K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider12K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider6K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider3K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider1K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider600, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider320, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider180, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderPreAmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AutoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents BandTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Slider16K As System.Windows.Forms.TrackBar
    Friend WithEvents Slider14K As System.Windows.Forms.TrackBar
    Friend WithEvents Slider12K As System.Windows.Forms.TrackBar
    Friend WithEvents Slider6K As System.Windows.Forms.TrackBar
    Friend WithEvents Slider3K As System.Windows.Forms.TrackBar
    Friend WithEvents Slider1K As System.Windows.Forms.TrackBar
    Friend WithEvents Slider600 As System.Windows.Forms.TrackBar
    Friend WithEvents Slider320 As System.Windows.Forms.TrackBar
    Friend WithEvents Slider180 As System.Windows.Forms.TrackBar
    Friend WithEvents Slider70 As System.Windows.Forms.TrackBar
    Friend WithEvents SliderPreAmp As System.Windows.Forms.TrackBar
    Friend WithEvents PreAmpLabel As System.Windows.Forms.Label
    Friend WithEvents Label16K As System.Windows.Forms.Label
    Friend WithEvents Label14K As System.Windows.Forms.Label
    Friend WithEvents Label12K As System.Windows.Forms.Label
    Friend WithEvents Label6K As System.Windows.Forms.Label
    Friend WithEvents Label3K As System.Windows.Forms.Label
    Friend WithEvents Label1K As System.Windows.Forms.Label
    Friend WithEvents Label600 As System.Windows.Forms.Label
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents PresetGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LoadPresetButton As System.Windows.Forms.Button
    Friend WithEvents PresetComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
End Class
