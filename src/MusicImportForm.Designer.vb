<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MusicImportForm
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
        Me.components = New System.ComponentModel.Container()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfirmMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileOpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.ToolBar = New System.Windows.Forms.ToolStrip()
        Me.OpenButton = New System.Windows.Forms.ToolStripButton()
        Me.RemoveButton = New System.Windows.Forms.ToolStripButton()
        Me.ConfirmButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolBarSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusLabel = New System.Windows.Forms.ToolStripLabel()
        Me.TrackGrid = New System.Windows.Forms.DataGridView()
        Me.TitleColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LengthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuidColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu.SuspendLayout()
        Me.ToolBar.SuspendLayout()
        CType(Me.TrackGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MenuStrip1"
        Me.MainMenu.Size = New System.Drawing.Size(589, 26)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.RemoveMenuItem, Me.FileMenuSeparator, Me.ConfirmMenuItem, Me.ExitMenuItem})
        Me.FileMenuItem.Name = "ToolStripMenuItem1"
        Me.FileMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.FileMenuItem.Text = "メニュー(&M)"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Name = "追加ToolStripMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.OpenMenuItem.Text = "追加する(&A)"
        '
        'RemoveMenuItem
        '
        Me.RemoveMenuItem.Name = "再生順に追加ToolStripMenuItem"
        Me.RemoveMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.RemoveMenuItem.Text = "ドラッグドロップした順に保存する(&B)"
        '
        'FileMenuSeparator
        '
        Me.FileMenuSeparator.Name = "ToolStripSeparator1"
        Me.FileMenuSeparator.Size = New System.Drawing.Size(211, 6)
        '
        'ConfirmMenuItem
        '
        Me.ConfirmMenuItem.Name = "名前で検索ToolStripMenuItem"
        Me.ConfirmMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ConfirmMenuItem.Text = "名前で検索(&S)"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "解除ToolStripMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ExitMenuItem.Text = "解除(&C)"
        '
        'FileOpenDialog
        '
        Me.FileOpenDialog.Filter = "曲|*.mp3;*.ogg;*.wav;*.avi;*.mot;*.avp|全てのファイル|*.*"
        Me.FileOpenDialog.Multiselect = True
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 415)
        Me.StatusBar.Name = "StatusStrip1"
        Me.StatusBar.Size = New System.Drawing.Size(589, 22)
        Me.StatusBar.TabIndex = 1
        Me.StatusBar.Text = "StatusStrip1"
        '
        'ToolBar
        '
        Me.ToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenButton, Me.RemoveButton, Me.ConfirmButton, Me.ToolBarSeparator, Me.StatusLabel})
        Me.ToolBar.Location = New System.Drawing.Point(0, 26)
        Me.ToolBar.Name = "ToolStrip1"
        Me.ToolBar.Size = New System.Drawing.Size(589, 25)
        Me.ToolBar.TabIndex = 2
        Me.ToolBar.Text = "ToolStrip1"
        '
        'OpenButton
        '
        Me.OpenButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenButton.Image = My.Resources.GetBitmap17()
        Me.OpenButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenButton.Name = "ToolStripButton1"
        Me.OpenButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenButton.Text = "追加する"
        Me.OpenButton.ToolTipText = "追加する"
        '
        'RemoveButton
        '
        Me.RemoveButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RemoveButton.Image = My.Resources.GetBitmap09()
        Me.RemoveButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoveButton.Name = "ToolStripButton2"
        Me.RemoveButton.Size = New System.Drawing.Size(23, 22)
        Me.RemoveButton.Text = "解除する"
        Me.RemoveButton.ToolTipText = "解除する"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ConfirmButton.Image = My.Resources.GetBitmap19()
        Me.ConfirmButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ConfirmButton.Name = "ToolStripButton3"
        Me.ConfirmButton.Size = New System.Drawing.Size(23, 22)
        Me.ConfirmButton.Text = "検索"
        Me.ConfirmButton.ToolTipText = "検索"
        '
        'ToolBarSeparator
        '
        Me.ToolBarSeparator.Name = "ToolStripSeparator2"
        Me.ToolBarSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.Green
        Me.StatusLabel.Name = "ToolStripLabel1"
        Me.StatusLabel.Size = New System.Drawing.Size(484, 22)
        Me.StatusLabel.Text = "複数の候補がある場合は選択してください。またはドロップしてください。"
        '
        'TrackGrid
        '
        Me.TrackGrid.AllowDrop = True
        Me.TrackGrid.AllowUserToAddRows = False
        Me.TrackGrid.AllowUserToDeleteRows = False
        Me.TrackGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TrackGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TitleColumn, Me.LengthColumn, Me.GuidColumn})
        Me.TrackGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackGrid.Location = New System.Drawing.Point(0, 51)
        Me.TrackGrid.Name = "DataGridView1"
        Me.TrackGrid.RowTemplate.Height = 21
        Me.TrackGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TrackGrid.Size = New System.Drawing.Size(589, 364)
        Me.TrackGrid.TabIndex = 3
        '
        'TitleColumn
        '
        Me.TitleColumn.FillWeight = 400.0!
        Me.TitleColumn.HeaderText = "作者と名前"
        Me.TitleColumn.Name = "DataGridViewTextBoxColumn1"
        Me.TitleColumn.ReadOnly = True
        Me.TitleColumn.Width = 400
        '
        'LengthColumn
        '
        Me.LengthColumn.HeaderText = "長さ"
        Me.LengthColumn.Name = "DataGridViewTextBoxColumn2"
        Me.LengthColumn.ReadOnly = True
        '
        'GuidColumn
        '
        Me.GuidColumn.HeaderText = "ＩＤ（見えない）"
        Me.GuidColumn.Name = "ＩＤ（見えない）"
        Me.GuidColumn.ReadOnly = True
        Me.GuidColumn.Visible = False
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 8000
        '
        'MusicImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 437)
        Me.Controls.Add(Me.TrackGrid)
        Me.Controls.Add(Me.ToolBar)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MainMenu)
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "MusicImportForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "音楽の検索(DQX)"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ToolBar.ResumeLayout(False)
        Me.ToolBar.PerformLayout()
        CType(Me.TrackGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileOpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolBar As System.Windows.Forms.ToolStrip
    Friend WithEvents TrackGrid As System.Windows.Forms.DataGridView
    Friend WithEvents OpenButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RemoveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ConfirmButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents TitleColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LengthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GuidColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConfirmMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
