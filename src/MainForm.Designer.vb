<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileNewItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileSaveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuExitItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsAppendItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsInsertItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolsPlayItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsPauseItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsStopItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.RepeatPlayItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomEqualizerItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectPauseItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectJumpItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectVolumeItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectPanningItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectEqualizerItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsDocumentItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsRunToolItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsAboutItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolButtonOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolButtonPlay = New System.Windows.Forms.ToolStripButton()
        Me.ToolButtonPause = New System.Windows.Forms.ToolStripButton()
        Me.ToolButtonStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportSplitButton = New System.Windows.Forms.ToolStripSplitButton()
        Me.ImportAppendItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportInsertItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddSplitButton = New System.Windows.Forms.ToolStripSplitButton()
        Me.AddPauseItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddJumpItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddVolumeItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPanningItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddEqualizerItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MoveUpButton = New System.Windows.Forms.ToolStripButton()
        Me.MoveDownButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolButtonDocument = New System.Windows.Forms.ToolStripButton()
        Me.MainStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StatusMessageLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusProgressLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusTimeLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuAppend = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuAddEffect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextPauseItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextJumpItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextVolumeItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextPanningItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextEqualizerItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.SecondaryToolStrip = New System.Windows.Forms.ToolStrip()
        Me.PathLabel = New System.Windows.Forms.ToolStripLabel()
        Me.PlayListGrid = New System.Windows.Forms.DataGridView()
        Me.ExecImageColumn = New System.Windows.Forms.DataGridViewImageColumn()
        Me.NoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MusicColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PositionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EffectColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuidColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MusicUniqIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UniqIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainMenuStrip.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.MainStatusStrip.SuspendLayout()
        Me.ListContextMenu.SuspendLayout()
        Me.SecondaryToolStrip.SuspendLayout()
        CType(Me.PlayListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.ToolsMenuItem, Me.EffectMenuItem, Me.OptionsMenuItem})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = StringResolver.ResolveString(-45384801)
        Me.MainMenuStrip.Size = New System.Drawing.Size(784, 26)
        Me.MainMenuStrip.TabIndex = 0
        Me.MainMenuStrip.Text = StringResolver.ResolveString(-45384791)
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileNewItem, Me.FileSaveItem, Me.FileOpenItem, Me.FileMenuSeparator, Me.MenuExitItem})
        Me.FileMenuItem.Name = StringResolver.ResolveString(-45384770)
        Me.FileMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.FileMenuItem.Text = StringResolver.ResolveString(-45384759)
        '
        'FileNewItem
        '
        Me.FileNewItem.Image = My.Resources.GetBitmap11()
        Me.FileNewItem.Name = StringResolver.ResolveString(-45384736)
        Me.FileNewItem.Size = New System.Drawing.Size(201, 22)
        Me.FileNewItem.Text = StringResolver.ResolveString(-45384714)
        '
        'FileSaveItem
        '
        Me.FileSaveItem.Image = My.Resources.GetBitmap18()
        Me.FileSaveItem.Name = StringResolver.ResolveString(-45384695)
        Me.FileSaveItem.Size = New System.Drawing.Size(201, 22)
        Me.FileSaveItem.Text = StringResolver.ResolveString(-45384676)
        '
        'FileOpenItem
        '
        Me.FileOpenItem.Image = My.Resources.GetBitmap13()
        Me.FileOpenItem.Name = StringResolver.ResolveString(-45384647)
        Me.FileOpenItem.Size = New System.Drawing.Size(201, 22)
        Me.FileOpenItem.Text = StringResolver.ResolveString(-45384628)
        '
        'FileMenuSeparator
        '
        Me.FileMenuSeparator.Name = StringResolver.ResolveString(-45384595)
        Me.FileMenuSeparator.Size = New System.Drawing.Size(198, 6)
        '
        'MenuExitItem
        '
        Me.MenuExitItem.Name = StringResolver.ResolveString(-45384565)
        Me.MenuExitItem.Size = New System.Drawing.Size(201, 22)
        Me.MenuExitItem.Text = StringResolver.ResolveString(-45384555)
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsAppendItem, Me.ToolsInsertItem, Me.ToolsSeparator1, Me.ToolsPlayItem, Me.ToolsPauseItem, Me.ToolsStopItem, Me.ToolsSeparator2, Me.RepeatPlayItem, Me.RandomEqualizerItem})
        Me.ToolsMenuItem.Name = StringResolver.ResolveString(-45384536)
        Me.ToolsMenuItem.Size = New System.Drawing.Size(61, 22)
        Me.ToolsMenuItem.Text = StringResolver.ResolveString(-45384517)
        '
        'ToolsAppendItem
        '
        Me.ToolsAppendItem.Name = StringResolver.ResolveString(-45384498)
        Me.ToolsAppendItem.Size = New System.Drawing.Size(216, 22)
        Me.ToolsAppendItem.Text = StringResolver.ResolveString(-45384477)
        '
        'ToolsInsertItem
        '
        Me.ToolsInsertItem.Name = StringResolver.ResolveString(-45384450)
        Me.ToolsInsertItem.Size = New System.Drawing.Size(216, 22)
        Me.ToolsInsertItem.Text = StringResolver.ResolveString(-45384426)
        '
        'ToolsSeparator1
        '
        Me.ToolsSeparator1.Name = StringResolver.ResolveString(-45384403)
        Me.ToolsSeparator1.Size = New System.Drawing.Size(213, 6)
        '
        'ToolsPlayItem
        '
        Me.ToolsPlayItem.Image = My.Resources.GetBitmap15()
        Me.ToolsPlayItem.Name = StringResolver.ResolveString(-45384373)
        Me.ToolsPlayItem.Size = New System.Drawing.Size(216, 22)
        Me.ToolsPlayItem.Text = StringResolver.ResolveString(-45384359)
        '
        'ToolsPauseItem
        '
        Me.ToolsPauseItem.Image = My.Resources.GetBitmap14()
        Me.ToolsPauseItem.Name = StringResolver.ResolveString(-45384336)
        Me.ToolsPauseItem.Size = New System.Drawing.Size(216, 22)
        Me.ToolsPauseItem.Text = StringResolver.ResolveString(-45384320)
        '
        'ToolsStopItem
        '
        Me.ToolsStopItem.Image = My.Resources.GetBitmap21()
        Me.ToolsStopItem.Name = StringResolver.ResolveString(-45384293)
        Me.ToolsStopItem.Size = New System.Drawing.Size(216, 22)
        Me.ToolsStopItem.Text = StringResolver.ResolveString(-45384274)
        '
        'ToolsSeparator2
        '
        Me.ToolsSeparator2.Name = StringResolver.ResolveString(-45384259)
        Me.ToolsSeparator2.Size = New System.Drawing.Size(213, 6)
        '
        'RepeatPlayItem
        '
        Me.RepeatPlayItem.CheckOnClick = True
        Me.RepeatPlayItem.Name = StringResolver.ResolveString(-45384232)
        Me.RepeatPlayItem.Size = New System.Drawing.Size(216, 22)
        Me.RepeatPlayItem.Text = StringResolver.ResolveString(-45384215)
        '
        'RandomEqualizerItem
        '
        Me.RandomEqualizerItem.Name = StringResolver.ResolveString(-45384192)
        Me.RandomEqualizerItem.Size = New System.Drawing.Size(216, 22)
        Me.RandomEqualizerItem.Text = StringResolver.ResolveString(-45384165)
        '
        'EffectMenuItem
        '
        Me.EffectMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EffectPauseItem, Me.EffectJumpItem, Me.EffectVolumeItem, Me.EffectPanningItem, Me.EffectEqualizerItem})
        Me.EffectMenuItem.Name = StringResolver.ResolveString(-45384130)
        Me.EffectMenuItem.Size = New System.Drawing.Size(86, 22)
        Me.EffectMenuItem.Text = StringResolver.ResolveString(-45384113)
        '
        'EffectPauseItem
        '
        Me.EffectPauseItem.Name = StringResolver.ResolveString(-45384090)
        Me.EffectPauseItem.Size = New System.Drawing.Size(190, 22)
        Me.EffectPauseItem.Text = StringResolver.ResolveString(-45384076)
        '
        'EffectJumpItem
        '
        Me.EffectJumpItem.Name = StringResolver.ResolveString(-45384045)
        Me.EffectJumpItem.Size = New System.Drawing.Size(190, 22)
        Me.EffectJumpItem.Text = StringResolver.ResolveString(-45384032)
        '
        'EffectVolumeItem
        '
        Me.EffectVolumeItem.Name = StringResolver.ResolveString(-45384001)
        Me.EffectVolumeItem.Size = New System.Drawing.Size(190, 22)
        Me.EffectVolumeItem.Text = StringResolver.ResolveString(-45383982)
        '
        'EffectPanningItem
        '
        Me.EffectPanningItem.Name = StringResolver.ResolveString(-45383957)
        Me.EffectPanningItem.Size = New System.Drawing.Size(190, 22)
        Me.EffectPanningItem.Text = StringResolver.ResolveString(-45383937)
        '
        'EffectEqualizerItem
        '
        Me.EffectEqualizerItem.Name = StringResolver.ResolveString(-45383906)
        Me.EffectEqualizerItem.Size = New System.Drawing.Size(190, 22)
        Me.EffectEqualizerItem.Text = StringResolver.ResolveString(-45383888)
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsDocumentItem, Me.OptionsRunToolItem, Me.OptionsAboutItem})
        Me.OptionsMenuItem.Name = StringResolver.ResolveString(-45383857)
        Me.OptionsMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.OptionsMenuItem.Text = StringResolver.ResolveString(-45383842)
        '
        'OptionsDocumentItem
        '
        Me.OptionsDocumentItem.Image = My.Resources.GetBitmap08()
        Me.OptionsDocumentItem.Name = StringResolver.ResolveString(-45383821)
        Me.OptionsDocumentItem.Size = New System.Drawing.Size(178, 22)
        Me.OptionsDocumentItem.Text = StringResolver.ResolveString(-45383802)
        '
        'OptionsRunToolItem
        '
        Me.OptionsRunToolItem.Name = StringResolver.ResolveString(-45383779)
        Me.OptionsRunToolItem.Size = New System.Drawing.Size(178, 22)
        Me.OptionsRunToolItem.Text = StringResolver.ResolveString(-45383757)
        '
        'OptionsAboutItem
        '
        Me.OptionsAboutItem.Name = StringResolver.ResolveString(-45383732)
        Me.OptionsAboutItem.Size = New System.Drawing.Size(178, 22)
        Me.OptionsAboutItem.Text = StringResolver.ResolveString(-45383716)
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolButtonNew, Me.ToolButtonOpen, Me.ToolButtonSave, Me.ToolSeparator1, Me.ToolButtonPlay, Me.ToolButtonPause, Me.ToolButtonStop, Me.ToolSeparator2, Me.ImportSplitButton, Me.AddSplitButton, Me.RemoveButton, Me.ToolSeparator3, Me.MoveUpButton, Me.MoveDownButton, Me.ToolSeparator4, Me.ToolButtonDocument})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 26)
        Me.MainToolStrip.Name = StringResolver.ResolveString(-45383687)
        Me.MainToolStrip.Size = New System.Drawing.Size(784, 25)
        Me.MainToolStrip.TabIndex = 1
        Me.MainToolStrip.Text = StringResolver.ResolveString(-45391861)
        '
        'ToolButtonNew
        '
        Me.ToolButtonNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonNew.Image = My.Resources.GetBitmap11()
        Me.ToolButtonNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonNew.Name = StringResolver.ResolveString(-45391848)
        Me.ToolButtonNew.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonNew.Text = StringResolver.ResolveString(-45391831)
        Me.ToolButtonNew.ToolTipText = StringResolver.ResolveString(-45391808)
        '
        'ToolButtonOpen
        '
        Me.ToolButtonOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonOpen.Image = My.Resources.GetBitmap13()
        Me.ToolButtonOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonOpen.Name = StringResolver.ResolveString(-45391773)
        Me.ToolButtonOpen.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonOpen.Text = StringResolver.ResolveString(-45391763)
        Me.ToolButtonOpen.ToolTipText = StringResolver.ResolveString(-45391740)
        '
        'ToolButtonSave
        '
        Me.ToolButtonSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonSave.Image = My.Resources.GetBitmap18()
        Me.ToolButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonSave.Name = StringResolver.ResolveString(-45391709)
        Me.ToolButtonSave.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonSave.Text = StringResolver.ResolveString(-45391831)
        Me.ToolButtonSave.ToolTipText = StringResolver.ResolveString(-45391699)
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = StringResolver.ResolveString(-45391672)
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolButtonPlay
        '
        Me.ToolButtonPlay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonPlay.Image = My.Resources.GetBitmap15()
        Me.ToolButtonPlay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonPlay.Name = StringResolver.ResolveString(-45391642)
        Me.ToolButtonPlay.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonPlay.Text = StringResolver.ResolveString(-45391831)
        Me.ToolButtonPlay.ToolTipText = StringResolver.ResolveString(-45391632)
        '
        'ToolButtonPause
        '
        Me.ToolButtonPause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonPause.Image = My.Resources.GetBitmap14()
        Me.ToolButtonPause.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonPause.Name = StringResolver.ResolveString(-45391599)
        Me.ToolButtonPause.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonPause.Text = StringResolver.ResolveString(-45391763)
        Me.ToolButtonPause.ToolTipText = StringResolver.ResolveString(-45391584)
        '
        'ToolButtonStop
        '
        Me.ToolButtonStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonStop.Image = My.Resources.GetBitmap21()
        Me.ToolButtonStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonStop.Name = StringResolver.ResolveString(-45391511)
        Me.ToolButtonStop.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonStop.Text = StringResolver.ResolveString(-45391493)
        Me.ToolButtonStop.ToolTipText = StringResolver.ResolveString(-45391470)
        '
        'ToolSeparator2
        '
        Me.ToolSeparator2.Name = StringResolver.ResolveString(-45391437)
        Me.ToolSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ImportSplitButton
        '
        Me.ImportSplitButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImportSplitButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportAppendItem, Me.ImportInsertItem})
        Me.ImportSplitButton.Image = My.Resources.GetBitmap10()
        Me.ImportSplitButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImportSplitButton.Name = StringResolver.ResolveString(-45391415)
        Me.ImportSplitButton.Size = New System.Drawing.Size(32, 22)
        Me.ImportSplitButton.Text = StringResolver.ResolveString(-45391393)
        Me.ImportSplitButton.ToolTipText = StringResolver.ResolveString(-45391365)
        '
        'ImportAppendItem
        '
        Me.ImportAppendItem.Name = StringResolver.ResolveString(-45391332)
        Me.ImportAppendItem.Size = New System.Drawing.Size(166, 22)
        Me.ImportAppendItem.Text = StringResolver.ResolveString(-45384477)
        '
        'ImportInsertItem
        '
        Me.ImportInsertItem.Name = StringResolver.ResolveString(-45391311)
        Me.ImportInsertItem.Size = New System.Drawing.Size(166, 22)
        Me.ImportInsertItem.Text = StringResolver.ResolveString(-45384426)
        '
        'AddSplitButton
        '
        Me.AddSplitButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddSplitButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddPauseItem, Me.AddJumpItem, Me.AddVolumeItem, Me.AddPanningItem, Me.AddEqualizerItem})
        Me.AddSplitButton.Image = My.Resources.GetBitmap04()
        Me.AddSplitButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddSplitButton.Name = StringResolver.ResolveString(-45391287)
        Me.AddSplitButton.Size = New System.Drawing.Size(32, 22)
        Me.AddSplitButton.Text = StringResolver.ResolveString(-45391393)
        Me.AddSplitButton.ToolTipText = StringResolver.ResolveString(-45391261)
        '
        'AddPauseItem
        '
        Me.AddPauseItem.Name = StringResolver.ResolveString(-45391224)
        Me.AddPauseItem.Size = New System.Drawing.Size(190, 22)
        Me.AddPauseItem.Text = StringResolver.ResolveString(-45384076)
        '
        'AddJumpItem
        '
        Me.AddJumpItem.Name = StringResolver.ResolveString(-45391202)
        Me.AddJumpItem.Size = New System.Drawing.Size(190, 22)
        Me.AddJumpItem.Text = StringResolver.ResolveString(-45384032)
        '
        'AddVolumeItem
        '
        Me.AddVolumeItem.Name = StringResolver.ResolveString(-45391185)
        Me.AddVolumeItem.Size = New System.Drawing.Size(190, 22)
        Me.AddVolumeItem.Text = StringResolver.ResolveString(-45383982)
        '
        'AddPanningItem
        '
        Me.AddPanningItem.Name = StringResolver.ResolveString(-45391166)
        Me.AddPanningItem.Size = New System.Drawing.Size(190, 22)
        Me.AddPanningItem.Text = StringResolver.ResolveString(-45383937)
        '
        'AddEqualizerItem
        '
        Me.AddEqualizerItem.Name = StringResolver.ResolveString(-45391146)
        Me.AddEqualizerItem.Size = New System.Drawing.Size(190, 22)
        Me.AddEqualizerItem.Text = StringResolver.ResolveString(-45383888)
        '
        'RemoveButton
        '
        Me.RemoveButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RemoveButton.Image = My.Resources.GetBitmap01()
        Me.RemoveButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoveButton.Name = StringResolver.ResolveString(-45391128)
        Me.RemoveButton.Size = New System.Drawing.Size(23, 22)
        Me.RemoveButton.Text = StringResolver.ResolveString(-45391831)
        Me.RemoveButton.ToolTipText = StringResolver.ResolveString(-45391101)
        '
        'ToolSeparator3
        '
        Me.ToolSeparator3.Name = StringResolver.ResolveString(-45391052)
        Me.ToolSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'MoveUpButton
        '
        Me.MoveUpButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveUpButton.Image = My.Resources.GetBitmap22()
        Me.MoveUpButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MoveUpButton.Name = StringResolver.ResolveString(-45391022)
        Me.MoveUpButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveUpButton.Text = StringResolver.ResolveString(-45391831)
        Me.MoveUpButton.ToolTipText = StringResolver.ResolveString(-45391010)
        '
        'MoveDownButton
        '
        Me.MoveDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveDownButton.Image = My.Resources.GetBitmap02()
        Me.MoveDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MoveDownButton.Name = StringResolver.ResolveString(-45390957)
        Me.MoveDownButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveDownButton.Text = StringResolver.ResolveString(-45391763)
        Me.MoveDownButton.ToolTipText = StringResolver.ResolveString(-45390947)
        '
        'ToolSeparator4
        '
        Me.ToolSeparator4.Name = StringResolver.ResolveString(-45390890)
        Me.ToolSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolButtonDocument
        '
        Me.ToolButtonDocument.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonDocument.Image = My.Resources.GetBitmap08()
        Me.ToolButtonDocument.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonDocument.Name = StringResolver.ResolveString(-45390868)
        Me.ToolButtonDocument.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonDocument.Text = StringResolver.ResolveString(-45391831)
        Me.ToolButtonDocument.ToolTipText = StringResolver.ResolveString(-45390850)
        '
        'MainStatusStrip
        '
        Me.MainStatusStrip.AutoSize = False
        Me.MainStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusMessageLabel, Me.StatusProgressLabel, Me.StatusTimeLabel})
        Me.MainStatusStrip.Location = New System.Drawing.Point(0, 339)
        Me.MainStatusStrip.Name = StringResolver.ResolveString(-45390825)
        Me.MainStatusStrip.Size = New System.Drawing.Size(784, 23)
        Me.MainStatusStrip.TabIndex = 2
        Me.MainStatusStrip.Text = StringResolver.ResolveString(-45386015)
        '
        'StatusMessageLabel
        '
        Me.StatusMessageLabel.AutoSize = False
        Me.StatusMessageLabel.Name = StringResolver.ResolveString(-45390815)
        Me.StatusMessageLabel.Size = New System.Drawing.Size(136, 18)
        Me.StatusMessageLabel.Text = StringResolver.ResolveString(-45390793)
        Me.StatusMessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusProgressLabel
        '
        Me.StatusProgressLabel.AutoSize = False
        Me.StatusProgressLabel.Name = StringResolver.ResolveString(-45390780)
        Me.StatusProgressLabel.Size = New System.Drawing.Size(80, 18)
        Me.StatusProgressLabel.Text = StringResolver.ResolveString(-45386672)
        Me.StatusProgressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusTimeLabel
        '
        Me.StatusTimeLabel.AutoSize = False
        Me.StatusTimeLabel.Name = StringResolver.ResolveString(-45390750)
        Me.StatusTimeLabel.Size = New System.Drawing.Size(136, 18)
        Me.StatusTimeLabel.Text = StringResolver.ResolveString(-45390736)
        '
        'ListContextMenu
        '
        Me.ListContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuPlay, Me.ContextMenuSeparator1, Me.ContextMenuAppend, Me.ContextMenuInsert, Me.ContextMenuSeparator2, Me.ContextMenuAddEffect, Me.ContextMenuEdit, Me.ContextMenuSeparator3, Me.ContextMenuRemove})
        Me.ListContextMenu.Name = StringResolver.ResolveString(-45390715)
        Me.ListContextMenu.Size = New System.Drawing.Size(238, 154)
        '
        'ContextMenuPlay
        '
        Me.ContextMenuPlay.Name = StringResolver.ResolveString(-45390697)
        Me.ContextMenuPlay.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuPlay.Text = StringResolver.ResolveString(-45390671)
        '
        'ContextMenuSeparator1
        '
        Me.ContextMenuSeparator1.Name = StringResolver.ResolveString(-45390632)
        Me.ContextMenuSeparator1.Size = New System.Drawing.Size(234, 6)
        '
        'ContextMenuAppend
        '
        Me.ContextMenuAppend.Name = StringResolver.ResolveString(-45390602)
        Me.ContextMenuAppend.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuAppend.Text = StringResolver.ResolveString(-45384477)
        '
        'ContextMenuInsert
        '
        Me.ContextMenuInsert.Name = StringResolver.ResolveString(-45390587)
        Me.ContextMenuInsert.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuInsert.Text = StringResolver.ResolveString(-45384426)
        '
        'ContextMenuSeparator2
        '
        Me.ContextMenuSeparator2.Name = StringResolver.ResolveString(-45390561)
        Me.ContextMenuSeparator2.Size = New System.Drawing.Size(234, 6)
        '
        'ContextMenuAddEffect
        '
        Me.ContextMenuAddEffect.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextPauseItem, Me.ContextJumpItem, Me.ContextVolumeItem, Me.ContextPanningItem, Me.ContextEqualizerItem})
        Me.ContextMenuAddEffect.Name = StringResolver.ResolveString(-45390539)
        Me.ContextMenuAddEffect.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuAddEffect.Text = StringResolver.ResolveString(-45390519)
        '
        'ContextPauseItem
        '
        Me.ContextPauseItem.Name = StringResolver.ResolveString(-45390486)
        Me.ContextPauseItem.Size = New System.Drawing.Size(190, 22)
        Me.ContextPauseItem.Text = StringResolver.ResolveString(-45384076)
        '
        'ContextJumpItem
        '
        Me.ContextJumpItem.Name = StringResolver.ResolveString(-45390461)
        Me.ContextJumpItem.Size = New System.Drawing.Size(190, 22)
        Me.ContextJumpItem.Text = StringResolver.ResolveString(-45384032)
        '
        'ContextVolumeItem
        '
        Me.ContextVolumeItem.Name = StringResolver.ResolveString(-45385166)
        Me.ContextVolumeItem.Size = New System.Drawing.Size(190, 22)
        Me.ContextVolumeItem.Text = StringResolver.ResolveString(-45383982)
        '
        'ContextPanningItem
        '
        Me.ContextPanningItem.Name = StringResolver.ResolveString(-45390437)
        Me.ContextPanningItem.Size = New System.Drawing.Size(190, 22)
        Me.ContextPanningItem.Text = StringResolver.ResolveString(-45383937)
        '
        'ContextEqualizerItem
        '
        Me.ContextEqualizerItem.Name = StringResolver.ResolveString(-45390423)
        Me.ContextEqualizerItem.Size = New System.Drawing.Size(190, 22)
        Me.ContextEqualizerItem.Text = StringResolver.ResolveString(-45383888)
        '
        'ContextMenuEdit
        '
        Me.ContextMenuEdit.Name = StringResolver.ResolveString(-45390390)
        Me.ContextMenuEdit.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuEdit.Text = StringResolver.ResolveString(-45390369)
        '
        'ContextMenuSeparator3
        '
        Me.ContextMenuSeparator3.Name = StringResolver.ResolveString(-45390344)
        Me.ContextMenuSeparator3.Size = New System.Drawing.Size(234, 6)
        '
        'ContextMenuRemove
        '
        Me.ContextMenuRemove.Name = StringResolver.ResolveString(-45390314)
        Me.ContextMenuRemove.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuRemove.Text = StringResolver.ResolveString(-45390296)
        '
        'OpenDialog
        '
        Me.OpenDialog.Filter = StringResolver.ResolveString(-45390263)
        '
        'SaveDialog
        '
        Me.SaveDialog.Filter = StringResolver.ResolveString(-45390263)
        '
        'SecondaryToolStrip
        '
        Me.SecondaryToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.SecondaryToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PathLabel})
        Me.SecondaryToolStrip.Location = New System.Drawing.Point(0, 51)
        Me.SecondaryToolStrip.Name = StringResolver.ResolveString(-45390176)
        Me.SecondaryToolStrip.Size = New System.Drawing.Size(784, 25)
        Me.SecondaryToolStrip.TabIndex = 5
        Me.SecondaryToolStrip.Text = StringResolver.ResolveString(-45391861)
        '
        'PathLabel
        '
        Me.PathLabel.Name = StringResolver.ResolveString(-45390159)
        Me.PathLabel.Size = New System.Drawing.Size(89, 22)
        Me.PathLabel.Text = StringResolver.ResolveString(-45390138)
        Me.PathLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PlayListGrid
        '
        Me.PlayListGrid.AllowDrop = True
        Me.PlayListGrid.AllowUserToAddRows = False
        Me.PlayListGrid.AllowUserToDeleteRows = False
        Me.PlayListGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PlayListGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExecImageColumn, Me.NoColumn, Me.MusicColumn, Me.PositionColumn, Me.EffectColumn, Me.ValueColumn, Me.GuidColumn, Me.MusicUniqIdColumn, Me.UniqIdColumn, Me.TypeColumn})
        Me.PlayListGrid.ContextMenuStrip = Me.ListContextMenu
        Me.PlayListGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PlayListGrid.Location = New System.Drawing.Point(0, 76)
        Me.PlayListGrid.MultiSelect = False
        Me.PlayListGrid.Name = StringResolver.ResolveString(-45390123)
        Me.PlayListGrid.RowTemplate.Height = 21
        Me.PlayListGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PlayListGrid.Size = New System.Drawing.Size(784, 263)
        Me.PlayListGrid.TabIndex = 6
        '
        'ExecImageColumn
        '
        Me.ExecImageColumn.FillWeight = 40.0!
        Me.ExecImageColumn.Frozen = True
        Me.ExecImageColumn.HeaderText = StringResolver.ResolveString(-45390101)
        Me.ExecImageColumn.Name = StringResolver.ResolveString(-45390090)
        Me.ExecImageColumn.ReadOnly = True
        Me.ExecImageColumn.Width = 40
        '
        'NoColumn
        '
        Me.NoColumn.FillWeight = 40.0!
        Me.NoColumn.Frozen = True
        Me.NoColumn.HeaderText = StringResolver.ResolveString(-45390077)
        Me.NoColumn.Name = StringResolver.ResolveString(-45390077)
        Me.NoColumn.ReadOnly = True
        Me.NoColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NoColumn.Width = 40
        '
        'MusicColumn
        '
        Me.MusicColumn.FillWeight = 330.0!
        Me.MusicColumn.Frozen = True
        Me.MusicColumn.HeaderText = StringResolver.ResolveString(-45390071)
        Me.MusicColumn.Name = StringResolver.ResolveString(-45390058)
        Me.MusicColumn.ReadOnly = True
        Me.MusicColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MusicColumn.Width = 330
        '
        'PositionColumn
        '
        Me.PositionColumn.Frozen = True
        Me.PositionColumn.HeaderText = StringResolver.ResolveString(-45386712)
        Me.PositionColumn.Name = StringResolver.ResolveString(-45390046)
        Me.PositionColumn.ReadOnly = True
        Me.PositionColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EffectColumn
        '
        Me.EffectColumn.Frozen = True
        Me.EffectColumn.HeaderText = StringResolver.ResolveString(-45390035)
        Me.EffectColumn.Name = StringResolver.ResolveString(-45390024)
        Me.EffectColumn.ReadOnly = True
        Me.EffectColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ValueColumn
        '
        Me.ValueColumn.Frozen = True
        Me.ValueColumn.HeaderText = StringResolver.ResolveString(-45390011)
        Me.ValueColumn.Name = StringResolver.ResolveString(-45389998)
        Me.ValueColumn.ReadOnly = True
        Me.ValueColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GuidColumn
        '
        Me.GuidColumn.Frozen = True
        Me.GuidColumn.HeaderText = StringResolver.ResolveString(-45389984)
        Me.GuidColumn.Name = StringResolver.ResolveString(-45389984)
        Me.GuidColumn.ReadOnly = True
        Me.GuidColumn.Visible = False
        '
        'MusicUniqIdColumn
        '
        Me.MusicUniqIdColumn.Frozen = True
        Me.MusicUniqIdColumn.HeaderText = StringResolver.ResolveString(-45389968)
        Me.MusicUniqIdColumn.Name = StringResolver.ResolveString(-45389968)
        Me.MusicUniqIdColumn.ReadOnly = True
        Me.MusicUniqIdColumn.Visible = False
        '
        'UniqIdColumn
        '
        Me.UniqIdColumn.Frozen = True
        Me.UniqIdColumn.HeaderText = StringResolver.ResolveString(-45389933)
        Me.UniqIdColumn.Name = StringResolver.ResolveString(-45389933)
        Me.UniqIdColumn.ReadOnly = True
        Me.UniqIdColumn.Visible = False
        '
        'TypeColumn
        '
        Me.TypeColumn.Frozen = True
        Me.TypeColumn.HeaderText = StringResolver.ResolveString(-45389924)
        Me.TypeColumn.Name = StringResolver.ResolveString(-45389924)
        Me.TypeColumn.ReadOnly = True
        Me.TypeColumn.Visible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 362)
        Me.Controls.Add(Me.PlayListGrid)
        Me.Controls.Add(Me.SecondaryToolStrip)
        Me.Controls.Add(Me.MainStatusStrip)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.MainMenuStrip)
        MyBase.MainMenuStrip = Me.MainMenuStrip
        Me.Name = StringResolver.ResolveString(-45389905)
        Me.Text = StringResolver.ResolveString(-45389890)
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.MainStatusStrip.ResumeLayout(False)
        Me.MainStatusStrip.PerformLayout()
        Me.ListContextMenu.ResumeLayout(False)
        Me.SecondaryToolStrip.ResumeLayout(False)
        Me.SecondaryToolStrip.PerformLayout()
        CType(Me.PlayListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend Shadows WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents MainStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EffectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuAddEffect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextPauseItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsPlayItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuExitItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ContextJumpItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondaryToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents PathLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MoveUpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MoveDownButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PlayListGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuAppend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextEqualizerItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextPanningItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextVolumeItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolButtonPlay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonPause As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusMessageLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusTimeLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddSplitButton As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents AddPauseItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddJumpItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddVolumeItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddPanningItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEqualizerItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolButtonOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileNewItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolButtonNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents OptionsDocumentItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsRunToolItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsAboutItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolButtonDocument As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImportSplitButton As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ImportAppendItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportInsertItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExecImageColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents NoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MusicColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PositionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EffectColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GuidColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MusicUniqIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UniqIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EffectPauseItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EffectJumpItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EffectVolumeItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EffectPanningItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EffectEqualizerItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsPauseItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsStopItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsAppendItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsInsertItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolsSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RepeatPlayItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomEqualizerItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusProgressLabel As System.Windows.Forms.ToolStripStatusLabel
End Class
