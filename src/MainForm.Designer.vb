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
        Me.FileOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPause = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuVolume = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuExitItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepeatItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShuffleItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsPauseItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsStopItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AutoPlayItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfirmItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectPauseItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectJumpItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectVolumeItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectPanningItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectEqualizerItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsSettingsItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsPlayItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsFolderItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.OpenButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolButtonOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolButtonOne = New System.Windows.Forms.ToolStripButton()
        Me.ToolButtonTwo = New System.Windows.Forms.ToolStripButton()
        Me.ToolButtonThree = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportSplitButton = New System.Windows.Forms.ToolStripSplitButton()
        Me.AddFileItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFolderItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddSplitButton = New System.Windows.Forms.ToolStripSplitButton()
        Me.DropMenuOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.DropMenuTwo = New System.Windows.Forms.ToolStripMenuItem()
        Me.DropMenuThree = New System.Windows.Forms.ToolStripMenuItem()
        Me.DropMenuFour = New System.Windows.Forms.ToolStripMenuItem()
        Me.DropMenuFive = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MoveUpButton = New System.Windows.Forms.ToolStripButton()
        Me.MoveDownButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolButtonFour = New System.Windows.Forms.ToolStripButton()
        Me.MainStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StatusMessageLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusProgressLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusTimeLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuFirst = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextVolumeItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextPanningItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextEqualizerItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSaveItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.ToolsMenuItem, Me.ViewMenuItem, Me.OptionsMenuItem})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = StringResolver.ResolveString(-45384801)
        Me.MainMenuStrip.Size = New System.Drawing.Size(784, 26)
        Me.MainMenuStrip.TabIndex = 0
        Me.MainMenuStrip.Text = StringResolver.ResolveString(-45384791)
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileOpenItem, Me.ContextMenuPause, Me.ContextMenuVolume, Me.FileMenuSeparator, Me.MenuExitItem})
        Me.FileMenuItem.Name = StringResolver.ResolveString(-45384770)
        Me.FileMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.FileMenuItem.Text = StringResolver.ResolveString(-45384759)
        '
        'FileOpenItem
        '
        Me.FileOpenItem.Image = LocalizedResources.GetBitmap11()
        Me.FileOpenItem.Name = StringResolver.ResolveString(-45384736)
        Me.FileOpenItem.Size = New System.Drawing.Size(201, 22)
        Me.FileOpenItem.Text = StringResolver.ResolveString(-45384714)
        '
        'ContextMenuPause
        '
        Me.ContextMenuPause.Image = LocalizedResources.GetBitmap18()
        Me.ContextMenuPause.Name = StringResolver.ResolveString(-45384695)
        Me.ContextMenuPause.Size = New System.Drawing.Size(201, 22)
        Me.ContextMenuPause.Text = StringResolver.ResolveString(-45384676)
        '
        'ContextMenuVolume
        '
        Me.ContextMenuVolume.Image = LocalizedResources.GetBitmap13()
        Me.ContextMenuVolume.Name = StringResolver.ResolveString(-45384647)
        Me.ContextMenuVolume.Size = New System.Drawing.Size(201, 22)
        Me.ContextMenuVolume.Text = StringResolver.ResolveString(-45384628)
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
        Me.ToolsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RepeatItem, Me.ShuffleItem, Me.ToolsSeparator1, Me.ContextMenuStop, Me.ToolsPauseItem, Me.ToolsStopItem, Me.ToolsSeparator2, Me.AutoPlayItem, Me.ConfirmItem})
        Me.ToolsMenuItem.Name = StringResolver.ResolveString(-45384536)
        Me.ToolsMenuItem.Size = New System.Drawing.Size(61, 22)
        Me.ToolsMenuItem.Text = StringResolver.ResolveString(-45384517)
        '
        'RepeatItem
        '
        Me.RepeatItem.Name = StringResolver.ResolveString(-45384498)
        Me.RepeatItem.Size = New System.Drawing.Size(216, 22)
        Me.RepeatItem.Text = StringResolver.ResolveString(-45384477)
        '
        'ShuffleItem
        '
        Me.ShuffleItem.Name = StringResolver.ResolveString(-45384450)
        Me.ShuffleItem.Size = New System.Drawing.Size(216, 22)
        Me.ShuffleItem.Text = StringResolver.ResolveString(-45384426)
        '
        'ToolsSeparator1
        '
        Me.ToolsSeparator1.Name = StringResolver.ResolveString(-45384403)
        Me.ToolsSeparator1.Size = New System.Drawing.Size(213, 6)
        '
        'ContextMenuStop
        '
        Me.ContextMenuStop.Image = LocalizedResources.GetBitmap15()
        Me.ContextMenuStop.Name = StringResolver.ResolveString(-45384373)
        Me.ContextMenuStop.Size = New System.Drawing.Size(216, 22)
        Me.ContextMenuStop.Text = StringResolver.ResolveString(-45384359)
        '
        'ToolsPauseItem
        '
        Me.ToolsPauseItem.Image = LocalizedResources.GetBitmap14()
        Me.ToolsPauseItem.Name = StringResolver.ResolveString(-45384336)
        Me.ToolsPauseItem.Size = New System.Drawing.Size(216, 22)
        Me.ToolsPauseItem.Text = StringResolver.ResolveString(-45384320)
        '
        'ToolsStopItem
        '
        Me.ToolsStopItem.Image = LocalizedResources.GetBitmap21()
        Me.ToolsStopItem.Name = StringResolver.ResolveString(-45384293)
        Me.ToolsStopItem.Size = New System.Drawing.Size(216, 22)
        Me.ToolsStopItem.Text = StringResolver.ResolveString(-45384274)
        '
        'ToolsSeparator2
        '
        Me.ToolsSeparator2.Name = StringResolver.ResolveString(-45384259)
        Me.ToolsSeparator2.Size = New System.Drawing.Size(213, 6)
        '
        'AutoPlayItem
        '
        Me.AutoPlayItem.CheckOnClick = True
        Me.AutoPlayItem.Name = StringResolver.ResolveString(-45384232)
        Me.AutoPlayItem.Size = New System.Drawing.Size(216, 22)
        Me.AutoPlayItem.Text = StringResolver.ResolveString(-45384215)
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Name = StringResolver.ResolveString(-45384192)
        Me.ConfirmItem.Size = New System.Drawing.Size(216, 22)
        Me.ConfirmItem.Text = StringResolver.ResolveString(-45384165)
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EffectPauseItem, Me.EffectJumpItem, Me.EffectVolumeItem, Me.EffectPanningItem, Me.EffectEqualizerItem})
        Me.ViewMenuItem.Name = StringResolver.ResolveString(-45384130)
        Me.ViewMenuItem.Size = New System.Drawing.Size(86, 22)
        Me.ViewMenuItem.Text = StringResolver.ResolveString(-45384113)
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
        Me.OptionsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsSettingsItem, Me.ToolsPlayItem, Me.ToolsFolderItem})
        Me.OptionsMenuItem.Name = StringResolver.ResolveString(-45383857)
        Me.OptionsMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.OptionsMenuItem.Text = StringResolver.ResolveString(-45383842)
        '
        'ToolsSettingsItem
        '
        Me.ToolsSettingsItem.Image = LocalizedResources.GetBitmap08()
        Me.ToolsSettingsItem.Name = StringResolver.ResolveString(-45383821)
        Me.ToolsSettingsItem.Size = New System.Drawing.Size(178, 22)
        Me.ToolsSettingsItem.Text = StringResolver.ResolveString(-45383802)
        '
        'ToolsPlayItem
        '
        Me.ToolsPlayItem.Name = StringResolver.ResolveString(-45383779)
        Me.ToolsPlayItem.Size = New System.Drawing.Size(178, 22)
        Me.ToolsPlayItem.Text = StringResolver.ResolveString(-45383757)
        '
        'ToolsFolderItem
        '
        Me.ToolsFolderItem.Name = StringResolver.ResolveString(-45383732)
        Me.ToolsFolderItem.Size = New System.Drawing.Size(178, 22)
        Me.ToolsFolderItem.Text = StringResolver.ResolveString(-45383716)
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenButton, Me.ToolButtonOpen, Me.ToolButtonSave, Me.ToolSeparator1, Me.ToolButtonOne, Me.ToolButtonTwo, Me.ToolButtonThree, Me.ToolSeparator2, Me.ImportSplitButton, Me.AddSplitButton, Me.UndoButton, Me.ToolSeparator3, Me.MoveUpButton, Me.MoveDownButton, Me.ToolSeparator4, Me.ToolButtonFour})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 26)
        Me.MainToolStrip.Name = StringResolver.ResolveString(-45383687)
        Me.MainToolStrip.Size = New System.Drawing.Size(784, 25)
        Me.MainToolStrip.TabIndex = 1
        Me.MainToolStrip.Text = StringResolver.ResolveString(-45391861)
        '
        'OpenButton
        '
        Me.OpenButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenButton.Image = LocalizedResources.GetBitmap11()
        Me.OpenButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenButton.Name = StringResolver.ResolveString(-45391848)
        Me.OpenButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenButton.Text = StringResolver.ResolveString(-45391831)
        Me.OpenButton.ToolTipText = StringResolver.ResolveString(-45391808)
        '
        'ToolButtonOpen
        '
        Me.ToolButtonOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonOpen.Image = LocalizedResources.GetBitmap13()
        Me.ToolButtonOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonOpen.Name = StringResolver.ResolveString(-45391773)
        Me.ToolButtonOpen.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonOpen.Text = StringResolver.ResolveString(-45391763)
        Me.ToolButtonOpen.ToolTipText = StringResolver.ResolveString(-45391740)
        '
        'ToolButtonSave
        '
        Me.ToolButtonSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonSave.Image = LocalizedResources.GetBitmap18()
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
        'ToolButtonOne
        '
        Me.ToolButtonOne.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonOne.Image = LocalizedResources.GetBitmap15()
        Me.ToolButtonOne.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonOne.Name = StringResolver.ResolveString(-45391642)
        Me.ToolButtonOne.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonOne.Text = StringResolver.ResolveString(-45391831)
        Me.ToolButtonOne.ToolTipText = StringResolver.ResolveString(-45391632)
        '
        'ToolButtonTwo
        '
        Me.ToolButtonTwo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonTwo.Image = LocalizedResources.GetBitmap14()
        Me.ToolButtonTwo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonTwo.Name = StringResolver.ResolveString(-45391599)
        Me.ToolButtonTwo.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonTwo.Text = StringResolver.ResolveString(-45391763)
        Me.ToolButtonTwo.ToolTipText = StringResolver.ResolveString(-45391584)
        '
        'ToolButtonThree
        '
        Me.ToolButtonThree.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonThree.Image = LocalizedResources.GetBitmap21()
        Me.ToolButtonThree.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonThree.Name = StringResolver.ResolveString(-45391511)
        Me.ToolButtonThree.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonThree.Text = StringResolver.ResolveString(-45391493)
        Me.ToolButtonThree.ToolTipText = StringResolver.ResolveString(-45391470)
        '
        'ToolSeparator2
        '
        Me.ToolSeparator2.Name = StringResolver.ResolveString(-45391437)
        Me.ToolSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ImportSplitButton
        '
        Me.ImportSplitButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImportSplitButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFileItem, Me.AddFolderItem})
        Me.ImportSplitButton.Image = LocalizedResources.GetBitmap10()
        Me.ImportSplitButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImportSplitButton.Name = StringResolver.ResolveString(-45391415)
        Me.ImportSplitButton.Size = New System.Drawing.Size(32, 22)
        Me.ImportSplitButton.Text = StringResolver.ResolveString(-45391393)
        Me.ImportSplitButton.ToolTipText = StringResolver.ResolveString(-45391365)
        '
        'AddFileItem
        '
        Me.AddFileItem.Name = StringResolver.ResolveString(-45391332)
        Me.AddFileItem.Size = New System.Drawing.Size(166, 22)
        Me.AddFileItem.Text = StringResolver.ResolveString(-45384477)
        '
        'AddFolderItem
        '
        Me.AddFolderItem.Name = StringResolver.ResolveString(-45391311)
        Me.AddFolderItem.Size = New System.Drawing.Size(166, 22)
        Me.AddFolderItem.Text = StringResolver.ResolveString(-45384426)
        '
        'AddSplitButton
        '
        Me.AddSplitButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddSplitButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DropMenuOne, Me.DropMenuTwo, Me.DropMenuThree, Me.DropMenuFour, Me.DropMenuFive})
        Me.AddSplitButton.Image = LocalizedResources.GetBitmap04()
        Me.AddSplitButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddSplitButton.Name = StringResolver.ResolveString(-45391287)
        Me.AddSplitButton.Size = New System.Drawing.Size(32, 22)
        Me.AddSplitButton.Text = StringResolver.ResolveString(-45391393)
        Me.AddSplitButton.ToolTipText = StringResolver.ResolveString(-45391261)
        '
        'DropMenuOne
        '
        Me.DropMenuOne.Name = StringResolver.ResolveString(-45391224)
        Me.DropMenuOne.Size = New System.Drawing.Size(190, 22)
        Me.DropMenuOne.Text = StringResolver.ResolveString(-45384076)
        '
        'DropMenuTwo
        '
        Me.DropMenuTwo.Name = StringResolver.ResolveString(-45391202)
        Me.DropMenuTwo.Size = New System.Drawing.Size(190, 22)
        Me.DropMenuTwo.Text = StringResolver.ResolveString(-45384032)
        '
        'DropMenuThree
        '
        Me.DropMenuThree.Name = StringResolver.ResolveString(-45391185)
        Me.DropMenuThree.Size = New System.Drawing.Size(190, 22)
        Me.DropMenuThree.Text = StringResolver.ResolveString(-45383982)
        '
        'DropMenuFour
        '
        Me.DropMenuFour.Name = StringResolver.ResolveString(-45391166)
        Me.DropMenuFour.Size = New System.Drawing.Size(190, 22)
        Me.DropMenuFour.Text = StringResolver.ResolveString(-45383937)
        '
        'DropMenuFive
        '
        Me.DropMenuFive.Name = StringResolver.ResolveString(-45391146)
        Me.DropMenuFive.Size = New System.Drawing.Size(190, 22)
        Me.DropMenuFive.Text = StringResolver.ResolveString(-45383888)
        '
        'UndoButton
        '
        Me.UndoButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UndoButton.Image = LocalizedResources.GetBitmap01()
        Me.UndoButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UndoButton.Name = StringResolver.ResolveString(-45391128)
        Me.UndoButton.Size = New System.Drawing.Size(23, 22)
        Me.UndoButton.Text = StringResolver.ResolveString(-45391831)
        Me.UndoButton.ToolTipText = StringResolver.ResolveString(-45391101)
        '
        'ToolSeparator3
        '
        Me.ToolSeparator3.Name = StringResolver.ResolveString(-45391052)
        Me.ToolSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'MoveUpButton
        '
        Me.MoveUpButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveUpButton.Image = LocalizedResources.GetBitmap22()
        Me.MoveUpButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MoveUpButton.Name = StringResolver.ResolveString(-45391022)
        Me.MoveUpButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveUpButton.Text = StringResolver.ResolveString(-45391831)
        Me.MoveUpButton.ToolTipText = StringResolver.ResolveString(-45391010)
        '
        'MoveDownButton
        '
        Me.MoveDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveDownButton.Image = LocalizedResources.GetBitmap02()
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
        'ToolButtonFour
        '
        Me.ToolButtonFour.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolButtonFour.Image = LocalizedResources.GetBitmap08()
        Me.ToolButtonFour.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolButtonFour.Name = StringResolver.ResolveString(-45390868)
        Me.ToolButtonFour.Size = New System.Drawing.Size(23, 22)
        Me.ToolButtonFour.Text = StringResolver.ResolveString(-45391831)
        Me.ToolButtonFour.ToolTipText = StringResolver.ResolveString(-45390850)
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
        Me.ListContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuFirst, Me.ContextMenuSeparator1, Me.ContextMenuInsert, Me.ContextMenuEdit, Me.ContextMenuSeparator2, Me.ContextMenuMove, Me.MenuSaveItem, Me.ContextMenuSeparator3, Me.ContextMenuRemove})
        Me.ListContextMenu.Name = StringResolver.ResolveString(-45390715)
        Me.ListContextMenu.Size = New System.Drawing.Size(238, 154)
        '
        'ContextMenuFirst
        '
        Me.ContextMenuFirst.Name = StringResolver.ResolveString(-45390697)
        Me.ContextMenuFirst.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuFirst.Text = StringResolver.ResolveString(-45390671)
        '
        'ContextMenuSeparator1
        '
        Me.ContextMenuSeparator1.Name = StringResolver.ResolveString(-45390632)
        Me.ContextMenuSeparator1.Size = New System.Drawing.Size(234, 6)
        '
        'ContextMenuInsert
        '
        Me.ContextMenuInsert.Name = StringResolver.ResolveString(-45390602)
        Me.ContextMenuInsert.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuInsert.Text = StringResolver.ResolveString(-45384477)
        '
        'ContextMenuEdit
        '
        Me.ContextMenuEdit.Name = StringResolver.ResolveString(-45390587)
        Me.ContextMenuEdit.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuEdit.Text = StringResolver.ResolveString(-45384426)
        '
        'ContextMenuSeparator2
        '
        Me.ContextMenuSeparator2.Name = StringResolver.ResolveString(-45390561)
        Me.ContextMenuSeparator2.Size = New System.Drawing.Size(234, 6)
        '
        'ContextMenuMove
        '
        Me.ContextMenuMove.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuPlay, Me.MenuOpenItem, Me.ContextVolumeItem, Me.ContextPanningItem, Me.ContextEqualizerItem})
        Me.ContextMenuMove.Name = StringResolver.ResolveString(-45390539)
        Me.ContextMenuMove.Size = New System.Drawing.Size(237, 22)
        Me.ContextMenuMove.Text = StringResolver.ResolveString(-45390519)
        '
        'ContextMenuPlay
        '
        Me.ContextMenuPlay.Name = StringResolver.ResolveString(-45390486)
        Me.ContextMenuPlay.Size = New System.Drawing.Size(190, 22)
        Me.ContextMenuPlay.Text = StringResolver.ResolveString(-45384076)
        '
        'MenuOpenItem
        '
        Me.MenuOpenItem.Name = StringResolver.ResolveString(-45390461)
        Me.MenuOpenItem.Size = New System.Drawing.Size(190, 22)
        Me.MenuOpenItem.Text = StringResolver.ResolveString(-45384032)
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
        'MenuSaveItem
        '
        Me.MenuSaveItem.Name = StringResolver.ResolveString(-45390390)
        Me.MenuSaveItem.Size = New System.Drawing.Size(237, 22)
        Me.MenuSaveItem.Text = StringResolver.ResolveString(-45390369)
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
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuVolume As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuExitItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuSaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondaryToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents PathLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MoveUpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MoveDownButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PlayListGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuFirst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextEqualizerItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextPanningItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextVolumeItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolButtonOne As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonTwo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonThree As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusMessageLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusTimeLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddSplitButton As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents DropMenuOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DropMenuTwo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DropMenuThree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DropMenuFour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DropMenuFive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolButtonOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolsSettingsItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsPlayItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsFolderItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolButtonFour As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImportSplitButton As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents AddFileItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFolderItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoButton As System.Windows.Forms.ToolStripButton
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
    Friend WithEvents RepeatItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShuffleItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolsSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AutoPlayItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfirmItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusProgressLabel As System.Windows.Forms.ToolStripStatusLabel
End Class
