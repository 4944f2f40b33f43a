' Runs the main window that edits a library of music entries, each holding an ordered list of
' timed effects, and plays it back through a controller object that drives an external player
' process. Every edit changes the shared model behind DataModelStore, after which RefreshPlayList
' rebuilds the grid from it and links each entry to its row through ReleationRow. StartPlayback
' registers every music file with the controller, and from then on PlayerTimer ticks drive the
' sequence: each tick reads the player status, acts on the stopRequested and pauseRequested flags
' set by the toolbar, starts the next entry when a track ends and fires effects once the position
' reaches them. The activation result controls saving, the repeat option and the tool menu, and
' unlicensed use is limited to ten effects.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Threading
Imports SpecialController.Model.Effect

Partial Public NotInheritable Class MainForm
    ''' <summary>
    ''' Message number of WM_COPYDATA, which WndProc watches for so another window can hand this
    ''' form a library path to open.
    ''' </summary>
    Private Const WM_COPYDATA As Integer = &H4A

    ''' <summary>
    ''' Outcome of CheckDrop. Library means a single library file to open, MusicFiles means every
    ''' dropped file has an accepted extension, and None means the drop is refused.
    ''' </summary>
    Private Enum DropResult
        None
        Library
        MusicFiles
    End Enum

    ''' <summary>
    ''' Chooses the text ShowPlayStatus writes. Only Playing and Paused append the current position.
    ''' </summary>
    Private Enum PlayStatus
        Playing
        Paused
        Stopped
    End Enum

    ''' <summary>
    ''' Created in MainForm_Load and queried again wherever licensing matters, so it must exist
    ''' before FormClosing, SaveLibrary or UpdateActivationLabel run.
    ''' </summary>
    Private activation As ActivationChecker
    ''' <summary>
    ''' Stays Nothing until the first playback, when StartPlayback creates it. Later playbacks
    ''' restart the same instance, and WithEvents routes its Tick to PlayerTimer_Tick.
    ''' </summary>
    Private WithEvents PlayerTimer As PausableTimer
    ''' <summary>
    ''' Toggled by Pause_Click and acted on at the next tick. UpdateControls tests it before
    ''' stopRequested, so a paused session still counts as active.
    ''' </summary>
    Private pauseRequested As Boolean
    ''' <summary>
    ''' True whenever nothing should be playing. It starts true in MainForm_Load, StartPlayback
    ''' clears it, and Stop_Click, WndProc and ResetPlayerState set it again. The next tick stops
    ''' the player when it finds it set.
    ''' </summary>
    Private stopRequested As Boolean
    ''' <summary>
    ''' Built on a background task by InitializePlayer, so it is Nothing until that task finishes.
    ''' FormClosing checks for that.
    ''' </summary>
    Private controller As WinampController
    ''' <summary>
    ''' The next effect of currentMusic that has not fired yet. It is Nothing once the entry has no
    ''' effects left.
    ''' </summary>
    Private currentEffect As EffectBaseModel
    ''' <summary>
    ''' Nothing means the next playing tick starts the next sequence entry instead of watching the
    ''' current one.
    ''' </summary>
    Private currentMusic As MusicFileItemModel
    ''' <summary>
    ''' Counts ticks since the current entry started. It is set to 0 when an entry starts and
    ''' incremented at the end of every tick, so the random preset check sees 1, 2, 3 and so on, and
    ''' it fires on the 25th tick after the start.
    ''' </summary>
    Private tickCount As Long
    ''' <summary>
    ''' Set once the player process is found gone, so any tick already waiting on the lock returns
    ''' at once.
    ''' </summary>
    Private playerExitReported As Boolean
    ''' <summary>
    ''' Extensions CheckDrop accepts in addition to the configured music extensions.
    ''' </summary>
    Private ReadOnly executableExtensions() As String = {StringResolver.ResolveString(-45384828), StringResolver.ResolveString(-45384813)}

#Region "フォームイベント"
    ''' <summary>
    ''' stopRequested is set before UpdateControls so the form opens with only Play enabled.
    ''' InitializePlayer comes last and returns before the controller exists.
    ''' </summary>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.GetAppIcon()
        Me.Text = StringResolver.ResolveString(-45389853)
        Me.stopRequested = True
        Me.pauseRequested = False
        Me.activation = New ActivationChecker()

        Me.OptionsRunToolItem.Image = ShellIconHelper.GetStockIcon().ToBitmap()

        'リピート再生をユーザー設定の RepeatPlay と同期
        If Not Me.activation.GetActivation() = ActivationChecker.LicenseCheckResult.NO_LICENSE Then
            Me.RepeatPlayItem.Checked = SettingsAccessor.GetSettings().RepeatPlay
        End If

        ' In unlicensed mode the external tool entry is hidden and the repeat option is frozen.
        ' The saved setting was not applied above, so the option keeps the check state it already
        ' had.
        If Me.activation.GetActivation() = ActivationChecker.LicenseCheckResult.NO_LICENSE Then
            Me.OptionsRunToolItem.Visible = False
            Me.RepeatPlayItem.Enabled = False
        End If

        SetPathLabel(Color.Black, FontStyle.Regular, String.Empty)
        ' Sets the label widths before UpdateActivationLabel fills the time label.
        ResizeStatusLabels()
        UpdateActivationLabel()
        SetStatusText(String.Empty)
        SetProgressText(String.Empty)
        UpdateControls()
        InitializePlayer()
    End Sub

    ''' <summary>
    ''' The save prompt appears only in the states SaveLibrary accepts: licensed, or unlicensed with
    ''' at most ten effects. Any other activation state closes without asking. Closing is never
    ''' cancelled, whatever the answers.
    ''' </summary>
    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.activation.GetActivation() = ActivationChecker.LicenseCheckResult.NO_ERROR OrElse (Me.activation.GetActivation() = ActivationChecker.LicenseCheckResult.NO_LICENSE AndAlso Me.GetEffectCount() <= 10) Then
            If DataModelStore.IsModified() AndAlso MessageBox.Show(StringResolver.ResolveString(-45389806), StringResolver.ResolveString(-45389763), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                SaveLibrary()
            End If
        End If

        ' Asks about the player only when the controller has been built and its process is still
        ' alive. Answering No leaves the player running after the form closes.
        If Me.controller IsNot Nothing AndAlso Not Me.controller.IsProcessExited() AndAlso MessageBox.Show(StringResolver.ResolveString(-45389752), StringResolver.ResolveString(-45389763), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Me.controller.CloseWinamp()
        End If
    End Sub

    Private Sub MainForm_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ResizeStatusLabels()
    End Sub

    Private Sub SetPathLabel(ByVal color As Color, ByVal fontStyle As FontStyle, ByVal text As String)
        Me.PathLabel.ForeColor = color
        ' Builds a new Font from the current one so only the style changes.
        Me.PathLabel.Font = New System.Drawing.Font(Me.PathLabel.Font, fontStyle)
        Me.PathLabel.Text = text
    End Sub

    ''' <summary>
    ''' Two fixed 200-pixel labels, and the message label takes what is left after a further
    ''' 50-pixel margin. For example, a strip 800 pixels wide gives 800 - 200 - 200 - 50 = 350.
    ''' MainForm_Resize calls this again on every resize.
    ''' </summary>
    Private Sub ResizeStatusLabels()
        'ラベル幅設定
        Me.StatusTimeLabel.Width = 200
        Me.StatusProgressLabel.Width = 200
        Me.StatusMessageLabel.Width = Me.MainStatusStrip.Width - Me.StatusProgressLabel.Width - Me.StatusTimeLabel.Width - 50
    End Sub

    ''' <summary>
    ''' Shows the activation message in StatusTimeLabel with an icon for each license result. Only
    ''' ILLEGAL_STATE switches the text to bold red.
    ''' </summary>
    Private Sub UpdateActivationLabel()
        Select Case Me.activation.GetActivation()
            Case ActivationChecker.LicenseCheckResult.ILLEGAL_STATE
                Me.StatusTimeLabel.Font = New System.Drawing.Font(Me.StatusTimeLabel.Font, FontStyle.Bold)
                Me.StatusTimeLabel.Image = My.Resources.GetBitmap06()
                Me.StatusTimeLabel.Text = Me.activation.GetStatusMessage()
                Me.StatusTimeLabel.ForeColor = System.Drawing.Color.Red
            Case ActivationChecker.LicenseCheckResult.NO_ERROR
                Me.StatusTimeLabel.Image = My.Resources.GetBitmap12()
                Me.StatusTimeLabel.Text = Me.activation.GetStatusMessage()
                Me.StatusTimeLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Case ActivationChecker.LicenseCheckResult.NO_LICENSE
                Me.StatusTimeLabel.Image = My.Resources.GetBitmap07()
                Me.StatusTimeLabel.Text = Me.activation.GetStatusMessage()
                Me.StatusTimeLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Case Else
                Me.StatusTimeLabel.Image = My.Resources.GetBitmap23()
                Me.StatusTimeLabel.Text = Me.activation.GetStatusMessage()
                Me.StatusTimeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        End Select
    End Sub

    ''' <summary>
    ''' 選択行の状態によってコンテキストメニューを制御する
    ''' </summary>
    Private Sub ListContextMenu_Opening(sender As Object, e As CancelEventArgs) Handles ListContextMenu.Opening
        ' With no selected row, every item action is disabled.
        If Me.PlayListGrid.SelectedRows.Count = 0 Then
            Me.ContextMenuAddEffect.Enabled = False
            Me.ContextMenuEdit.Enabled = False
            Me.ContextMenuPlay.Enabled = False
            Me.ContextMenuRemove.Enabled = False
            Me.ContextMenuInsert.Enabled = False
        Else
            Me.ContextMenuAddEffect.Enabled = True
            Me.ContextMenuRemove.Enabled = True

            Dim selected As PlayListItemBaseModel = Me.GetSelectedItem()
            ' Effect rows can only be edited. Other rows allow inserting, and Play is enabled only
            ' when the entry is a MusicFileItemModel.
            If TypeOf selected Is EffectBaseModel Then
                Me.ContextMenuEdit.Enabled = True
                Me.ContextMenuPlay.Enabled = False
                Me.ContextMenuInsert.Enabled = False
            Else
                Me.ContextMenuEdit.Enabled = False
                Me.ContextMenuInsert.Enabled = True
                If TypeOf selected Is MusicFileItemModel Then
                    Me.ContextMenuPlay.Enabled = True
                Else
                    Me.ContextMenuPlay.Enabled = False
                End If
            End If
        End If
    End Sub
#End Region

#Region "初期処理"
    ''' <summary>
    ''' Async Sub, so MainForm_Load continues while the controller is constructed off the UI thread.
    ''' Any code that reaches controller before this finishes sees Nothing.
    ''' </summary>
    Private Async Sub InitializePlayer()
        Await Task.Run(Sub() Me.controller = New WinampController())
    End Sub

    'WM_COPYDATA を受信した場合、送られてきたライブラリファイルを開く
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The base window procedure handles every message first, including WM_COPYDATA.
        MyBase.WndProc(m)
        If m.Msg = WM_COPYDATA Then
            ' Reads the COPYDATASTRUCT that lParam points to and treats its lpData field as the
            ' library path.
            Dim cs As NativeInterop.COPYDATASTRUCT = CType(m.GetLParam(GetType(NativeInterop.COPYDATASTRUCT)), NativeInterop.COPYDATASTRUCT)
            ' Playback is asked to stop, and the UI thread waits one second before the library is
            ' replaced.
            Me.stopRequested = True
            Thread.Sleep(1000)
            OpenLibrary(cs.lpData)
        End If
    End Sub

    ''' <summary>
    ''' The path is stored first because ReloadModel loads from the stored path. If loading fails,
    ''' the path is cleared and the grid is rebuilt from the model DataModelStore still holds.
    ''' UpdateTitle runs after success or after either handled failure.
    ''' </summary>
    Private Sub OpenLibrary(ByVal filePath As String)
        DataModelStore.SetFilePath(filePath)
        Try
            DataModelStore.ReloadModel()
            DataModelStore.GetModel()
            Me.RefreshPlayList()
            MessageBox.Show(StringResolver.ResolveString(-45389713), StringResolver.ResolveString(-45389684), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As DataFormatException
            ' Clearing the path means a later save asks for a new file instead of reusing the one
            ' that failed to load.
            DataModelStore.SetFilePath(String.Empty)
            Me.RefreshPlayList()
            MessageBox.Show(ex.Message, StringResolver.ResolveString(-45386850), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As DataLoadException
            DataModelStore.SetFilePath(String.Empty)
            Me.RefreshPlayList()
            Using errorForm As New ErrorForm(ex.Message, ex)
                errorForm.ShowDialog(Me)
            End Using
        End Try

        UpdateTitle()
    End Sub
#End Region

#Region "ライブラリ保存"
    ''' <summary>
    ''' A library is saved only when licensed, or when unlicensed with at most ten effects. For
    ''' example, an unlicensed library with 11 effects gets a warning and nothing is written. An
    ''' empty library is also refused. The dialog opens on the current path, and the chosen path is
    ''' stored before SaveModel, which writes to it.
    ''' </summary>
    Private Sub SaveLibrary()
        If Me.activation.GetActivation() = ActivationChecker.LicenseCheckResult.NO_LICENSE Then
            If Me.GetEffectCount() > 10 Then
                MessageBox.Show(StringResolver.ResolveString(-45389669), StringResolver.ResolveString(-45384949), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        ElseIf Not Me.activation.GetActivation() = ActivationChecker.LicenseCheckResult.NO_ERROR Then
            MessageBox.Show(StringResolver.ResolveString(-45389602), StringResolver.ResolveString(-45384949), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        If Not DataModelStore.HasContent() Then
            MessageBox.Show(StringResolver.ResolveString(-45389545), StringResolver.ResolveString(-45384949), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Me.SaveDialog.FileName = DataModelStore.GetFilePath()
        If Me.SaveDialog.ShowDialog() = DialogResult.OK Then
            Try
                DataModelStore.SetFilePath(Me.SaveDialog.FileName)
                DataModelStore.SaveModel()
                MessageBox.Show(StringResolver.ResolveString(-45389518), StringResolver.ResolveString(-45389684), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As DataSaveException
                Using errorForm As New ErrorForm(ex.Message, ex)
                    errorForm.ShowDialog(Me)
                End Using
            End Try
        End If
    End Sub

    'プレイリスト内のエフェクト数をカウント
    Private Function GetEffectCount() As Integer
        Dim effectTotal As Integer = 0
        Dim sequence As List(Of MusicItemBase) = DataModelStore.GetModel().PlaySequence

        For Each item As MusicItemBase In sequence
            If TypeOf item Is MusicFileItemModel Then
                Dim musicItem As MusicFileItemModel = CType(item, MusicFileItemModel)
                effectTotal += musicItem.EffectItem.Count
            End If
        Next

        Return effectTotal
    End Function
#End Region

#Region "プレイリスト描画"
    ''' <summary>
    ''' Rebuilds every grid row from the model and renumbers as it goes. SortKey becomes position +
    ''' 1 in the sequence, and UniqSortKey becomes 1..n within each entry's effects. MoveSelected
    ''' relies on those keys matching the list order. Music rows leave the parent-id cell empty and
    ''' put their own UniqId next to it. Effect rows put their parent's UniqId in that parent-id
    ''' cell. The last cell holds the type marker that GetSelectedItem compares.
    ''' </summary>
    Private Sub RefreshPlayList()
        ' Saved before the rows are cleared, so the view can return to where it was after the
        ' rebuild.
        Dim scrollRowIndex As Integer = Me.PlayListGrid.FirstDisplayedScrollingRowIndex
        Me.PlayListGrid.Rows.Clear()
        ' Mono selects the first row before its values are set, so selection changes are handled
        ' once the rows are complete.
        RemoveHandler Me.PlayListGrid.SelectionChanged, AddressOf PlayListGrid_SelectionChanged

        Dim sequence As List(Of MusicItemBase) = DataModelStore.GetModel().PlaySequence
        For i As Integer = 0 To sequence.Count - 1
            Dim item As MusicItemBase = sequence.Item(i)
            If TypeOf item Is MusicFileItemModel Then
                Dim musicItem As MusicFileItemModel = CType(item, MusicFileItemModel)
                musicItem.SortKey = i + 1
                Me.PlayListGrid.Rows.Add(New Object() {
                    My.Resources.GetBitmap20(),
                    musicItem.SortKey,
                    musicItem.GetArtistAndTitle(),
                    StringResolver.ResolveString(-45389491),
                    StringResolver.ResolveString(-45389491),
                    musicItem.GetValueString(),
                    musicItem.MusicGuid,
                    String.Empty,
                    musicItem.UniqId,
                    StringResolver.ResolveString(-45390058)
                })

                ' Links the model entry to its new row. PlayerTimer_Tick uses this link to
                ' highlight the row and MoveSelected uses it to reselect. It is valid only until
                ' the next rebuild.
                musicItem.ReleationRow = Me.PlayListGrid.Rows.Item(Me.PlayListGrid.Rows.Count - 1)

                For j As Integer = 0 To musicItem.EffectItem.Count - 1
                    Dim effect As EffectBaseModel = musicItem.EffectItem.Item(j)
                    effect.UniqSortKey = j + 1
                    Me.PlayListGrid.Rows.Add(New Object() {
                        My.Resources.GetBitmap20(),
                        StringResolver.ResolveString(-45389491),
                        StringResolver.ResolveString(-45389491),
                        TimeFormatter.FormatMillisecondsShort(effect.EffectPosition),
                        effect.EffectName,
                        effect.GetValueString(),
                        String.Empty,
                        effect.MusicFileItemModelUniqId,
                        effect.UniqId,
                        StringResolver.ResolveString(-45390024)
                    })

                    ' Links the effect to its row so the tick can change its icon when it fires.
                    effect.ReleationRow = Me.PlayListGrid.Rows.Item(Me.PlayListGrid.Rows.Count - 1)
                Next
            End If
        Next

        ' The scroll position is restored only when it is beyond the first row and still within
        ' the rebuilt list. Row 0 is where the grid starts anyway.
        If scrollRowIndex > 0 AndAlso Me.PlayListGrid.Rows.Count > scrollRowIndex Then
            Me.PlayListGrid.FirstDisplayedScrollingRowIndex = scrollRowIndex
        End If
        ' The handler is reattached and UpdateControls is called once to cover the selection
        ' changes that happened while it was detached.
        AddHandler Me.PlayListGrid.SelectionChanged, AddressOf PlayListGrid_SelectionChanged
        UpdateControls()
    End Sub
#End Region

#Region "エフェクトを追加"
    ''' <summary>
    ''' An effect whose UniqId is still Nothing counts as new, and this is decided before the dialog
    ''' can change it. The edit form type comes from the effect itself and is built with the
    ''' selected item and the effect. On OK, a new effect goes into the selected effect's position
    ''' or onto the end of the selected entry. An existing effect is not added again; the grid is
    ''' only rebuilt.
    ''' </summary>
    Private Sub EditEffect(ByVal effect As EffectBaseModel)
        Dim isNew As Boolean = False
        If effect.UniqId Is Nothing Then
            isNew = True
        End If

        Dim selected As PlayListItemBaseModel = GetSelectedItem()
        Using editForm As EffectSettingsForm = CType(Activator.CreateInstance(effect.GetEditForm(), New Object() {selected, effect}), EffectSettingsForm)
            If editForm.ShowDialog(Me) = DialogResult.OK Then
                If TypeOf selected Is EffectBaseModel Then
                    Dim selectedEffect As EffectBaseModel = CType(selected, EffectBaseModel)
                    Dim musicItem As MusicFileItemModel = DataModelStore.GetModel().GetMusicFileFromUniqId(selectedEffect.MusicFileItemModelUniqId)
                    ' Inserting at the selected effect's index puts the new effect before it. For
                    ' example, with the selection at index 2, the new effect takes index 2 and the
                    ' selected one moves to 3.
                    Dim index As Integer = musicItem.GetEffectItemIndex(selectedEffect)
                    If isNew Then
                        musicItem.EffectItem.Insert(index, effect)
                    End If
                Else
                    Dim musicItem As MusicFileItemModel = CType(selected, MusicFileItemModel)
                    If isNew Then
                        musicItem.EffectItem.Add(effect)
                    End If
                End If
                Me.RefreshPlayList()
            End If
        End Using
    End Sub
#End Region

#Region "タイトル表示"
    ''' <summary>
    ''' The title starts with the library's file name without its extension, or a placeholder when
    ''' no path is stored, followed by two fixed parts. For example, C:\lists\show.dat gives show.
    ''' </summary>
    Private Sub UpdateTitle()
        Dim title As New StringBuilder()

        Dim filePath As String = DataModelStore.GetFilePath()
        ' The comparison matches only an empty string, not Nothing.
        If String.Empty.Equals(filePath) Then
            title.Append(StringResolver.ResolveString(-45389477))
        Else
            title.Append(Path.GetFileNameWithoutExtension(filePath))
        End If

        title.Append(StringResolver.ResolveString(-45389462))
        title.Append(StringResolver.ResolveString(-45389890))
        Me.Text = title.ToString()
    End Sub
#End Region

#Region "ドラッグアンドドロップ制御"
    Private Sub PlayListGrid_SelectionChanged(sender As Object, e As EventArgs) Handles PlayListGrid.SelectionChanged
        UpdateControls()
    End Sub

    ''' <summary>
    ''' Runs the same CheckDrop as DragEnter. A library drop opens its single file, and music files
    ''' go to the import dialog, which is preloaded with the dropped paths. The result is appended
    ''' to the end of the sequence.
    ''' </summary>
    Private Sub PlayListGrid_DragDrop(sender As Object, e As DragEventArgs) Handles PlayListGrid.DragDrop
        Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        Dim result As DropResult = CheckDrop(files)
        If result = DropResult.Library Then
            OpenLibrary(files(0))
        ElseIf result = DropResult.MusicFiles Then
            Using importForm As New MusicImportForm(Me.controller)
                importForm.SelectedPaths = files
                If importForm.ShowDialog(Me) = DialogResult.OK Then
                    AddMusicFiles(importForm.SelectedFiles, True)
                    Me.RefreshPlayList()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Uses the same check as DragDrop, so the cursor shows Copy only for drops that DragDrop will
    ''' act on.
    ''' </summary>
    Private Sub PlayListGrid_DragEnter(sender As Object, e As DragEventArgs) Handles PlayListGrid.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
            Dim result As DropResult = CheckDrop(files)
            If result = DropResult.Library OrElse result = DropResult.MusicFiles Then
                'ファイルがDropされたときはコピーマークを出す
                e.Effect = DragDropEffects.Copy
            Else
                'それ以外のときは通常マーク
                e.Effect = DragDropEffects.None
            End If
        Else
            'ファイル以外は受け付けない
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' The first file's extension decides the case. The library extension is accepted only for a
    ''' single file, so two files starting with a library file give None. Otherwise every file must
    ''' have one of the configured music extensions or an executableExtensions entry, and one stray
    ''' file rejects the whole drop. Extensions are lowercased before comparison, and the array must
    ''' hold at least one name.
    ''' </summary>
    Private Function CheckDrop(ByVal fileNames As String()) As DropResult
        Dim firstFileExtension As String = Path.GetExtension(fileNames(0)).ToLower()
        If firstFileExtension.Equals(StringResolver.ResolveString(-45389456)) Then
            If fileNames.Length = 1 Then
                Return DropResult.Library
            End If
            Return DropResult.None
        End If

        For Each sourceFile As String In fileNames
            Dim extension As String = Path.GetExtension(sourceFile).ToLower()
            If Not SettingsAccessor.GetSettings().MusicExtention.Contains(extension) AndAlso Not executableExtensions.Contains(extension) Then
                Return DropResult.None
            End If
        Next
        Return DropResult.MusicFiles
    End Function
#End Region

#Region "再生制御"
    ''' <summary>
    ''' Starts playback at the sequence position of the selected music entry. Effect rows do
    ''' nothing.
    ''' </summary>
    Private Sub PlaySelected()
        Dim model As DataModel = DataModelStore.GetModel()
        Dim selected As PlayListItemBaseModel = GetSelectedItem()
        If TypeOf selected Is MusicFileItemModel Then
            Dim musicItem As MusicFileItemModel = CType(selected, MusicFileItemModel)
            Dim index As Integer = model.GetPlaySequenceIndex(musicItem)
            PlayIndex(index)
        End If
    End Sub

    ''' <summary>
    ''' Public entry point for playback from the given sequence position.
    ''' </summary>
    Public Sub PlayIndex(ByVal index As Integer)
        StartPlayback(index)
    End Sub

    ''' <summary>
    ''' Async Sub, so the caller returns at once. A progress window is shown while every music file
    ''' path is sent to the controller on a worker thread. The Track number it returns is stored on
    ''' the file and later matched against the player status to detect the end of a track. Once the
    ''' window closes, the playback state is reset and the timer starts.
    ''' </summary>
    Private Async Sub StartPlayback(ByVal index As Integer)
        Dim model As DataModel = DataModelStore.GetModel()
        Using progress As New ProgressForm(String.Empty, False)
            progress.Show(Me)
            Dim setProgressHandler As New SetProgressDelegate(AddressOf SetProgress)
            Await Task.Run(Sub()
                               For i As Integer = 0 To model.MusicFile.Count - 1
                                   Dim musicFile As MusicFileModel = model.MusicFile.Item(i)
                                   musicFile.Track = Me.controller.SendCommand(musicFile.FilePath)
                                   ' Called through Invoke because this loop runs inside Task.Run.
                                   ' The percentage rounds with CInt, so three files report 33, 67
                                   ' and 100.
                                   Me.Invoke(setProgressHandler, New Object() {progress, CInt((i + 1) / model.MusicFile.Count * 100)})
                               Next

                               ' Fixed 750 ms pause after all files are registered, before the
                               ' progress window closes and playback begins.
                               Thread.Sleep(750)
                           End Sub)
        End Using

        ' GetNextPlay advances before reading, so the first entry played is the one at index.
        model.MemorySeqNo = index - 1
        ' Clearing currentMusic makes the first tick start an entry straight away.
        Me.currentMusic = Nothing
        Me.currentEffect = Nothing
        Me.pauseRequested = False
        Me.stopRequested = False
        ' Locks the grid during playback. UpdateControls then disables the edit controls too,
        ' because it follows the grid's Enabled state.
        Me.PlayListGrid.Enabled = False
        If Me.PlayerTimer Is Nothing Then
            ' Created only on the first playback. Later runs restart the existing timer so its
            ' handler is not attached twice.
            Me.PlayerTimer = New PausableTimer(300, 300)
        Else
            Me.PlayerTimer.Start()
        End If
    End Sub

    Private Sub SetProgress(ByVal progress As ProgressForm, ByVal value As Integer)
        progress.SetProgress(value)
    End Sub

    ''' <summary>
    ''' Each tick runs under a lock on the form, so ticks never overlap. Stop is handled before
    ''' pause, and pause before normal playback.
    ''' </summary>
    Private Sub PlayerTimer_Tick(sender As Object, e As EventArgs) Handles PlayerTimer.Tick
        SyncLock Me
            ' Ticks queued behind the lock while the player's exit was reported do nothing.
            If Me.playerExitReported Then Return
            Try
                ' Read before branching, because pause display, end-of-track detection and effect
                ' timing all use it. A ProcessNotRunningException from any controller call in this
                ' block lands in the catch below.
                Dim status As SequenceEntry = Me.controller.GetNowPlaying()
                Dim updateRow As New UpdateRowDelegate(AddressOf ScrollToRow)
                Dim refresh As New RefreshDelegate(AddressOf UpdateControls)
                Dim setText As New SetTextDelegate(AddressOf SetProgressText)
                ' Stopping also clears the pause request, so the buttons return to the stopped
                ' state. When random equalizer is on, the equalizer is reset and the preset text
                ' cleared.
                If Me.stopRequested Then
                    Me.pauseRequested = False
                    Me.controller.StopIfActive()
                    StopPlayer(CType(sender, PausableTimer), Nothing)
                    If Me.RandomEqualizerItem.Checked Then
                        EqualizerPresets.ResetEqualizer(Me.controller)
                        Me.Invoke(setText, New Object() {String.Empty})
                    End If
                ElseIf Me.pauseRequested Then
                    ' Sent on every tick while pause is requested. The status line keeps showing
                    ' the frozen position.
                    Me.controller.PauseIfPlaying()
                    ShowPlayStatus(PlayStatus.Paused, status)
                Else
                    ' Sent before the end-of-track check, so turning pause off resumes the track
                    ' on the same tick.
                    Me.controller.ResumeIfPaused()
                    ' A new track is started when nothing is playing yet, or when the player
                    ' reports the current track's index with a position of -1. Any other status means
                    ' the current track is still running.
                    If Me.currentMusic Is Nothing OrElse (status.GetIndex() = Me.currentMusic.GetMusicFileModel().Track AndAlso status.GetPosition() = -1) Then
                        ' Resetting here, followed by the increment at the end of the tick, makes
                        ' the following ticks count up from 1.
                        Me.tickCount = 0
                        Dim model As DataModel = DataModelStore.GetModel()
                        ' Only music entries become current. Effects are cleared and then taken
                        ' from the new entry's own list.
                        If model.CanNextPlay() Then
                            Dim nextItem As MusicItemBase = model.GetNextPlay()
                            If TypeOf nextItem Is MusicFileItemModel Then
                                Me.currentMusic = CType(nextItem, MusicFileItemModel)
                                Me.currentMusic.PlayMusic(Me.controller)
                                ' Resets the effect cursor before the entry's first effect is
                                ' fetched.
                                Me.currentMusic.CurrentEffectIndex = -1
                                If Me.currentMusic.CanGetNextEffectModel() Then
                                    Me.currentEffect = Me.currentMusic.GetNextEffectModel()
                                Else
                                    Me.currentEffect = Nothing
                                End If
                            End If

                            ' Scrolls to the new entry and marks it after every other row icon has
                            ' been reset.
                            Me.Invoke(updateRow, New Object() {Me.currentMusic.ReleationRow.Index})
                            ResetExecImages()
                            Me.currentMusic.ReleationRow.Cells(StringResolver.ResolveString(-45390090)).Value = My.Resources.GetBitmap16()
                        ElseIf Me.RepeatPlayItem.Checked Then
                            Me.currentMusic = Nothing
                            model.MemorySeqNo = -1
                        Else
                            ' The sequence has ended and repeat is off, so playback stops as if
                            ' Stop had been pressed.
                            StopPlayer(CType(sender, PausableTimer), Nothing)
                            If Me.RandomEqualizerItem.Checked Then
                                EqualizerPresets.ResetEqualizer(Me.controller)
                                Me.Invoke(setText, New Object() {String.Empty})
                            End If
                        End If
                    Else
                        ' Loads a random preset on every 25th tick of the current entry and shows
                        ' its name.
                        If Me.RandomEqualizerItem.Checked AndAlso Me.tickCount Mod 25 = 0 Then
                            Dim presetName As String = EqualizerPresets.LoadRandomPreset(Me.controller)
                            Me.Invoke(setText, New Object() {presetName})
                        End If

                        ShowPlayStatus(PlayStatus.Playing, status)

                        ' Fires at most one effect per tick, and only while the player reports
                        ' playing and the position has reached the effect. Effects fire in list
                        ' order. For example, with effects at 5000 and 5100 and a tick at 5400,
                        ' the first fires now and the second fires on the next tick.
                        If Me.currentEffect IsNot Nothing AndAlso status.GetMode() = WinampController.PlaybackState.playing AndAlso status.GetPosition() >= Me.currentEffect.EffectPosition Then
                            ' While random equalizer is on, equalizer effects are skipped but the
                            ' cursor still moves past them.
                            If Not Me.RandomEqualizerItem.Checked OrElse Not TypeOf Me.currentEffect Is EqualizerEffectModel Then
                                Me.Invoke(updateRow, New Object() {Me.currentEffect.ReleationRow.Index})
                                ' The row shows a running icon during Execute and a done icon
                                ' afterwards.
                                Me.currentEffect.ReleationRow.Cells(StringResolver.ResolveString(-45390090)).Value = My.Resources.GetBitmap05()
                                Me.currentEffect.Execute(Me.controller)
                                Me.currentEffect.ReleationRow.Cells(StringResolver.ResolveString(-45390090)).Value = My.Resources.GetBitmap03()
                            End If

                            If Me.currentMusic.CanGetNextEffectModel() Then
                                Me.currentEffect = Me.currentMusic.GetNextEffectModel()
                            Else
                                Me.currentEffect = Nothing
                            End If
                        End If
                    End If
                End If
                Me.tickCount += 1
                ' UpdateControls is called through Invoke on every tick, so the button states
                ' follow the flags within one tick.
                Me.Invoke(refresh)
            Catch ex As ProcessNotRunningException
                Me.PlayerTimer.Stop()
                Me.playerExitReported = True
                MessageBox.Show(StringResolver.ResolveString(-45384893), StringResolver.ResolveString(-45386850), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim exitHandler As New ExitDelegate(AddressOf ExitApplication)
                ' Not waited for: under Mono, Application.Exit disposes the form at once, and that
                ' takes the lock this tick holds.
                Me.BeginInvoke(exitHandler)
            End Try
        End SyncLock
    End Sub

    Private Sub ScrollToRow(ByVal index As Integer)
        Me.PlayListGrid.FirstDisplayedScrollingRowIndex = index
    End Sub

    Private Sub ExitApplication()
        Application.Exit()
    End Sub
#End Region

#Region "フォームコントロール表示制御"
    ''' <summary>
    ''' Play, Pause and Stop follow the flags. Edit controls follow the grid's Enabled state, so
    ''' they are locked during playback. The move and insert items depend on the selected row's
    ''' place: a music entry moves within the sequence, and an effect moves within its parent
    ''' entry's list.
    ''' </summary>
    Private Sub UpdateControls()
        If Me.pauseRequested Then
            Me.ToolButtonPlay.Enabled = False
            Me.ToolsPlayItem.Enabled = False
            Me.ToolButtonPause.Enabled = True
            Me.ToolsPauseItem.Enabled = True
            Me.ToolButtonStop.Enabled = True
            Me.ToolsStopItem.Enabled = True
        ElseIf Me.stopRequested Then
            Me.ToolButtonPlay.Enabled = True
            Me.ToolsPlayItem.Enabled = True
            Me.ToolButtonPause.Enabled = False
            Me.ToolsPauseItem.Enabled = False
            Me.ToolButtonStop.Enabled = False
            Me.ToolsStopItem.Enabled = False
        Else
            Me.ToolButtonPlay.Enabled = False
            Me.ToolsPlayItem.Enabled = False
            Me.ToolButtonPause.Enabled = True
            Me.ToolsPauseItem.Enabled = True
            Me.ToolButtonStop.Enabled = True
            Me.ToolsStopItem.Enabled = True
        End If

        Me.SetEditControlsEnabled(Me.PlayListGrid.Enabled)

        If Me.PlayListGrid.SelectedRows.Count > 0 Then
            ' ImportInsertItem is enabled for any music selection, even during playback. The
            ' effect branch disables it again below.
            Me.ImportInsertItem.Enabled = True
            Me.ToolsInsertItem.Enabled = False
            Me.MoveDownButton.Enabled = False
            Me.MoveUpButton.Enabled = False

            Dim model As DataModel = DataModelStore.GetModel()
            Dim selected As PlayListItemBaseModel = Me.GetSelectedItem()
            If TypeOf selected Is MusicFileItemModel Then
                Dim musicItem As MusicFileItemModel = CType(selected, MusicFileItemModel)
                Dim playListIndex As Integer = model.GetPlaySequenceIndex(musicItem)

                'インデックスが0ではないなら上に移動可能
                If Not playListIndex = 0 AndAlso Me.PlayListGrid.Enabled Then
                    Me.MoveUpButton.Enabled = True
                    ' ToolsInsertItem is enabled only when the entry can move up or down. A
                    ' sequence holding just one entry leaves it disabled.
                    Me.ToolsInsertItem.Enabled = True
                End If

                'インデックスが最後でないなら下に移動可能
                If Not playListIndex = model.PlaySequence.Count - 1 AndAlso Me.PlayListGrid.Enabled Then
                    Me.MoveDownButton.Enabled = True
                    Me.ToolsInsertItem.Enabled = True
                End If
            Else
                Me.ImportInsertItem.Enabled = False
                Dim effect As EffectBaseModel = CType(selected, EffectBaseModel)
                Dim musicItem As MusicFileItemModel = model.GetMusicFileFromUniqId(effect.MusicFileItemModelUniqId)
                Dim effectIndex As Integer = musicItem.GetEffectItemIndex(effect)

                ' The effect's bounds are its own parent's list. For example, the last of three
                ' effects can move up but not down.
                If Not effectIndex = 0 AndAlso Me.PlayListGrid.Enabled Then
                    Me.MoveUpButton.Enabled = True
                End If

                If Not effectIndex = musicItem.EffectItem.Count - 1 AndAlso Me.PlayListGrid.Enabled Then
                    Me.MoveDownButton.Enabled = True
                End If
            End If
        Else
            ' With no selection, EffectMenuItem, AddSplitButton and RemoveButton are switched off
            ' after SetEditControlsEnabled enabled them.
            Me.EffectMenuItem.Enabled = False
            Me.AddSplitButton.Enabled = False
            Me.RemoveButton.Enabled = False
            Me.ImportInsertItem.Enabled = False
            Me.ToolsInsertItem.Enabled = False
            Me.MoveDownButton.Enabled = False
            Me.MoveUpButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets every library and effect editing control to one state together.
    ''' </summary>
    Private Sub SetEditControlsEnabled(ByVal setting As Boolean)
        Me.ToolButtonNew.Enabled = setting
        Me.ToolButtonOpen.Enabled = setting
        Me.ToolButtonSave.Enabled = setting
        Me.ImportSplitButton.Enabled = setting
        Me.ToolsAppendItem.Enabled = setting
        Me.AddSplitButton.Enabled = setting
        Me.RemoveButton.Enabled = setting
        Me.FileMenuItem.Enabled = setting
        Me.EffectMenuItem.Enabled = setting
        Me.OptionsRunToolItem.Enabled = setting
        Me.OptionsAboutItem.Enabled = setting
    End Sub
#End Region

#Region "プレイリスト項目取得"
    ''' <summary>
    ''' Reads the first selected row. Its type marker cell decides the lookup: a music row is found
    ''' by its own id, and an effect is found through its parent entry and then its own id. Returns
    ''' Nothing when no row is selected.
    ''' </summary>
    Private Function GetSelectedItem() As PlayListItemBaseModel
        If Me.PlayListGrid.SelectedRows.Count > 0 Then
            Dim selectRow As DataGridViewRow = Me.PlayListGrid.SelectedRows(0)
            Dim musicUniqId As String = selectRow.Cells(StringResolver.ResolveString(-45389968)).Value.ToString()
            Dim itemUniqId As String = selectRow.Cells(StringResolver.ResolveString(-45389933)).Value.ToString()

            If selectRow.Cells(StringResolver.ResolveString(-45389924)).Value.ToString().Equals(StringResolver.ResolveString(-45390058)) Then
                Return DataModelStore.GetModel().GetMusicFileFromUniqId(itemUniqId)
            End If
            Return DataModelStore.GetModel().GetMusicFileFromUniqId(musicUniqId).GetEffectItem(itemUniqId)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Does the same lookup as GetSelectedItem, but from ids and a type marker supplied by the
    ''' caller.
    ''' </summary>
    Private Function FindItem(ByVal musicUniqId As String, ByVal itemUniqId As String, ByVal type As String) As PlayListItemBaseModel
        If StringResolver.ResolveString(-45390058).Equals(type) Then
            Return DataModelStore.GetModel().GetMusicFileFromUniqId(itemUniqId)
        End If
        Return DataModelStore.GetModel().GetMusicFileFromUniqId(musicUniqId).GetEffectItem(itemUniqId)
    End Function
#End Region

#Region "プレイヤー停止・表示"
    ''' <summary>
    ''' The timer stops first so no further tick starts. Passing Nothing as status is fine because
    ''' ShowPlayStatus reads the entry only for Playing and Paused. The state reset goes through
    ''' Invoke.
    ''' </summary>
    Private Sub StopPlayer(ByVal timer As PausableTimer, ByVal status As SequenceEntry)
        timer.Stop()
        Me.ResetExecImages()
        Me.ShowPlayStatus(PlayStatus.Stopped, status)
        Dim resetHandler As New ResetStateDelegate(AddressOf ResetPlayerState)
        Me.Invoke(resetHandler)
    End Sub

    '実行結果の画像を初期化する
    Private Sub ResetExecImages()
        For Each row As DataGridViewRow In Me.PlayListGrid.Rows
            If Not row.Cells(StringResolver.ResolveString(-45390090)).Value.Equals(My.Resources.GetBitmap20()) Then
                row.Cells(StringResolver.ResolveString(-45390090)).Value = My.Resources.GetBitmap20()
            End If
        Next
    End Sub

    Private Sub SetStatusText(ByVal text As String)
        Me.StatusMessageLabel.Text = text
    End Sub

    Private Sub SetProgressText(ByVal text As String)
        Me.StatusProgressLabel.Text = text
    End Sub

    ''' <summary>
    ''' Builds the status line from a fixed prefix for each state. Playing and Paused add the
    ''' position formatted from milliseconds.
    ''' </summary>
    Private Sub ShowPlayStatus(ByVal status As PlayStatus, ByVal entry As SequenceEntry)
        Dim statusText As New StringBuilder()
        If status = PlayStatus.Playing Then
            statusText.Append(StringResolver.ResolveString(-45389441))
            statusText.Append(TimeFormatter.FormatMilliseconds(entry.GetPosition()))
        ElseIf status = PlayStatus.Paused Then
            statusText.Append(StringResolver.ResolveString(-45389426))
            statusText.Append(TimeFormatter.FormatMilliseconds(entry.GetPosition()))
        Else
            statusText.Append(StringResolver.ResolveString(-45389411))
        End If
        Me.StatusMessageLabel.Text = statusText.ToString()
    End Sub

    ''' <summary>
    ''' Returns the flags to stopped, updates the buttons and unlocks the grid. UpdateControls runs
    ''' before the grid is enabled, so at that moment it still sees the grid disabled.
    ''' </summary>
    Private Sub ResetPlayerState()
        Me.pauseRequested = False
        Me.stopRequested = True
        Me.UpdateControls()
        Me.PlayListGrid.Enabled = True
    End Sub
#End Region

#Region "メニュー・ボタン処理"
    Private Sub ContextMenuPlay_Click(sender As Object, e As EventArgs) Handles ContextMenuPlay.Click
        PlaySelected()
    End Sub

    ''' <summary>
    ''' Captures the selection before the dialog opens. The insert variants add at the selection, or
    ''' append when no row is left selected, and every other sender appends. The grid is rebuilt
    ''' afterwards whether or not the dialog was confirmed.
    ''' </summary>
    Private Sub ImportMusicFiles_Click(sender As Object, e As EventArgs) Handles ContextMenuInsert.Click, ContextMenuAppend.Click, ImportAppendItem.Click, ImportInsertItem.Click, ToolsAppendItem.Click, ToolsInsertItem.Click
        Dim selected As PlayListItemBaseModel = GetSelectedItem()
        Using importForm As New MusicImportForm(Me.controller)
            If importForm.ShowDialog(Me) = DialogResult.OK Then
                ' The dialog can remove the selected entry. The list is then rebuilt before the
                ' insert reads its selection: it selects its first row, or with no row left the
                ' insert appends.
                If Not DataModelStore.GetModel().PlaySequence.Contains(selected) Then Me.RefreshPlayList()
                ' The type of sender is told by comparing control names.
                Dim menuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
                If menuItem.Name.Equals(Me.ContextMenuInsert.Name) OrElse menuItem.Name.Equals(Me.ImportInsertItem.Name) _
                    OrElse menuItem.Name.Equals(Me.ToolsInsertItem.Name) Then
                    AddMusicFiles(importForm.SelectedFiles, Me.PlayListGrid.SelectedRows.Count = 0)
                Else
                    AddMusicFiles(importForm.SelectedFiles, True)
                End If
            End If
            Me.RefreshPlayList()
        End Using
    End Sub

    ''' <summary>
    ''' Without append, the new entries start at the selected entry's position and index increases
    ''' after each one, so they keep their order. For example, with the selection at 2 and files A
    ''' and B, A goes to 2, B to 3, and the selected entry moves to 4. Each entry gets a fresh Guid
    ''' as UniqId and an empty effect list. The caller rebuilds the grid.
    ''' </summary>
    Private Sub AddMusicFiles(ByVal files As List(Of MusicFileModel), ByVal append As Boolean)
        Dim index As Integer = -1
        '選択中の項目の位置に挿入する
        If Not append Then
            Dim model As DataModel = DataModelStore.GetModel()
            Dim selected As MusicItemBase = CType(GetSelectedItem(), MusicItemBase)
            index = model.GetPlaySequenceIndex(selected)
        End If

        For Each musicFile As MusicFileModel In files
            Dim musicItem As New MusicFileItemModel()
            musicItem.MusicGuid = musicFile.MusicGuid
            musicItem.UniqId = Guid.NewGuid().ToString()
            musicItem.EffectItem = New List(Of EffectBaseModel)

            Dim sequence As List(Of MusicItemBase) = DataModelStore.GetModel().PlaySequence
            If append Then
                sequence.Add(musicItem)
            Else
                sequence.Insert(index, musicItem)
                index += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every add handler passes a fresh effect whose UniqId is unset, so EditEffect treats it as
    ''' new. The Jump, Volume, Panning and Equalizer handlers below work the same way.
    ''' </summary>
    Private Sub AddPauseEffect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextPauseItem.Click, AddPauseItem.Click, EffectPauseItem.Click
        EditEffect(New PauseEffectModel())
    End Sub

    Private Sub AddJumpEffect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextJumpItem.Click, AddJumpItem.Click, EffectJumpItem.Click
        EditEffect(New JumpEffectModel())
    End Sub

    Private Sub AddVolumeEffect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextVolumeItem.Click, AddVolumeItem.Click, EffectVolumeItem.Click
        EditEffect(New VolumeEffectModel())
    End Sub

    Private Sub AddPanningEffect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextPanningItem.Click, AddPanningItem.Click, EffectPanningItem.Click
        EditEffect(New PanningEffectModel())
    End Sub

    Private Sub AddEqualizerEffect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextEqualizerItem.Click, AddEqualizerItem.Click, EffectEqualizerItem.Click
        EditEffect(New EqualizerEffectModel())
    End Sub

    ''' <summary>
    ''' Passes the selected existing effect, so EditEffect only rebuilds the grid after OK.
    ''' </summary>
    Private Sub EditEffect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuEdit.Click
        Dim effect As EffectBaseModel = CType(GetSelectedItem(), EffectBaseModel)
        EditEffect(effect)
    End Sub

    '選択行削除処理
    Private Sub RemoveItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuRemove.Click, RemoveButton.Click
        Dim selected As PlayListItemBaseModel = GetSelectedItem()
        If TypeOf selected Is EffectBaseModel Then
            Dim effect As EffectBaseModel = CType(selected, EffectBaseModel)
            DataModelStore.GetModel().GetMusicFileFromUniqId(effect.MusicFileItemModelUniqId).EffectItem.Remove(effect)
        Else
            Dim musicItem As MusicFileItemModel = CType(selected, MusicFileItemModel)
            DataModelStore.GetModel().PlaySequence.Remove(musicItem)
        End If

        MessageBox.Show(StringResolver.ResolveString(-45389394), StringResolver.ResolveString(-45389684), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.RefreshPlayList()
    End Sub

    ''' <summary>
    ''' Nothing changes when the dialog is cancelled.
    ''' </summary>
    Private Sub OpenLibrary_Click(sender As Object, e As EventArgs) Handles FileOpenItem.Click, ToolButtonOpen.Click
        If Me.OpenDialog.ShowDialog() = DialogResult.OK Then
            OpenLibrary(Me.OpenDialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Clears the stored path and reloads, then refreshes the title and grid to match.
    ''' </summary>
    Private Sub NewLibrary_Click(sender As Object, e As EventArgs) Handles FileNewItem.Click, ToolButtonNew.Click
        DataModelStore.SetFilePath(String.Empty)
        DataModelStore.ReloadModel()
        UpdateTitle()
        Me.RefreshPlayList()
    End Sub

    Private Sub SaveLibrary_Click(sender As Object, e As EventArgs) Handles FileSaveItem.Click, ToolButtonSave.Click
        SaveLibrary()
    End Sub

    ''' <summary>
    ''' Always starts from the first sequence entry.
    ''' </summary>
    Private Sub Play_Click(sender As Object, e As EventArgs) Handles ToolsPlayItem.Click, ToolButtonPlay.Click
        PlayIndex(0)
    End Sub

    ''' <summary>
    ''' Each click flips the request. The next tick pauses or resumes the player and refreshes the
    ''' buttons.
    ''' </summary>
    Private Sub Pause_Click(sender As Object, e As EventArgs) Handles ToolButtonPause.Click, ToolsPauseItem.Click
        Me.pauseRequested = Not Me.pauseRequested
    End Sub

    Private Sub Stop_Click(sender As Object, e As EventArgs) Handles ToolButtonStop.Click, ToolsStopItem.Click
        ' Only sets the request. The next tick stops the player and resets the form.
        Me.stopRequested = True
    End Sub

    Private Sub About_Click(sender As Object, e As EventArgs) Handles OptionsAboutItem.Click
        Using aboutDialog As New AboutBox()
            aboutDialog.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Clicking the main part of the split button opens its drop-down too.
    ''' </summary>
    Private Sub ImportSplitButton_Click(sender As Object, e As EventArgs) Handles ImportSplitButton.Click
        Me.ImportSplitButton.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Same behaviour as ImportSplitButton_Click, for the add button.
    ''' </summary>
    Private Sub AddSplitButton_Click(sender As Object, e As EventArgs) Handles AddSplitButton.Click
        Me.AddSplitButton.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Launches a fixed file from the startup folder. Any exception, such as a missing file, shows
    ''' an error message instead.
    ''' </summary>
    Private Sub RunTool_Click(sender As Object, e As EventArgs) Handles OptionsRunToolItem.Click
        Try
            Dim commandFile As String = Path.Combine(Application.StartupPath, StringResolver.ResolveString(-45389361))
            Process.Start(commandFile)
        Catch ex As Exception
            MessageBox.Show(StringResolver.ResolveString(-45389347), StringResolver.ResolveString(-45386850), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Exit_Click(sender As Object, e As EventArgs) Handles MenuExitItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' UpdateControls enables this only when a previous item exists, so index - 1 stays in range.
    ''' </summary>
    Private Sub MoveUp_Click(sender As Object, e As EventArgs) Handles MoveUpButton.Click
        Me.MoveSelected(-1)
    End Sub

    ''' <summary>
    ''' UpdateControls enables this only when a next item exists, so index + 1 stays in range.
    ''' </summary>
    Private Sub MoveDown_Click(sender As Object, e As EventArgs) Handles MoveDownButton.Click
        Me.MoveSelected(1)
    End Sub
#End Region

#Region "上下ボタンによるプレイリスト項目移動"
    Private Sub ClearSelection()
        For Each row As DataGridViewRow In Me.PlayListGrid.Rows
            row.Selected = False
        Next
    End Sub

    ''' <summary>
    ''' offset -1 上 +1 下
    ''' </summary>
    Private Sub MoveSelected(ByVal offset As Integer)
        Dim model As DataModel = DataModelStore.GetModel()
        Dim selected As PlayListItemBaseModel = Me.GetSelectedItem()

        If TypeOf selected Is MusicFileItemModel Then
            Dim musicItem As MusicFileItemModel = CType(selected, MusicFileItemModel)
            Dim index As Integer = model.GetPlaySequenceIndex(musicItem)
            Dim other As MusicItemBase = model.PlaySequence(index + offset)

            Dim work As Integer = musicItem.SortKey
            musicItem.SortKey = other.SortKey
            other.SortKey = work

            model.PlaySequence.Sort(New MusicItemSortKeyComparer())
        Else
            Dim effect As EffectBaseModel = CType(selected, EffectBaseModel)
            Dim musicItem As MusicFileItemModel = model.GetMusicFileFromUniqId(effect.MusicFileItemModelUniqId)
            Dim effectIndex As Integer = musicItem.GetEffectItemIndex(effect)
            Dim other As EffectBaseModel = musicItem.EffectItem(effectIndex + offset)

            Dim work As Integer = effect.UniqSortKey
            effect.UniqSortKey = other.UniqSortKey
            other.UniqSortKey = work

            musicItem.EffectItem.Sort(New EffectSortKeyComparer())
        End If
        Me.RefreshPlayList()
        ' Clears the selection the rebuild left behind, so only the moved item ends up selected.
        Me.ClearSelection()
        selected.ReleationRow.Selected = True
    End Sub
#End Region

#Region "オプション"
    ''' <summary>
    ''' Opens a fixed document in the startup folder through the shell. Any failure shows an error
    ''' message.
    ''' </summary>
    Private Sub OpenDocument_Click(sender As Object, e As EventArgs) Handles OptionsDocumentItem.Click, ToolButtonDocument.Click
        Dim documentFile As String = Path.Combine(Application.StartupPath, StringResolver.ResolveString(-45389294))
        Try
            Process.Start(documentFile)
        Catch ex As Exception
            MessageBox.Show(StringResolver.ResolveString(-45389269), StringResolver.ResolveString(-45386850), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RepeatPlay_Click(sender As Object, e As EventArgs) Handles RepeatPlayItem.Click
        Dim checkItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' RepeatPlayItem has CheckOnClick set, so Checked already holds the new state when Click
        ' fires.
        SettingsAccessor.GetSettings().RepeatPlay = checkItem.Checked
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the option is being switched on, which is when Checked is
    ''' still false. Switching it off applies immediately. A No answer leaves it unchecked.
    ''' </summary>
    Private Sub RandomEqualizer_Click(sender As Object, e As EventArgs) Handles RandomEqualizerItem.Click
        Dim checkItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        'チェックを入れる場合は確認する
        If Not checkItem.Checked AndAlso MessageBox.Show(StringResolver.ResolveString(-45389158), StringResolver.ResolveString(-45389763), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Exit Sub
        End If

        ' RandomEqualizerItem does not have CheckOnClick set, so the check mark is toggled here.
        checkItem.Checked = Not checkItem.Checked
    End Sub
#End Region

    ''' <summary>
    ''' These delegate types are used with Invoke and BeginInvoke, so the calls run on the form's UI
    ''' thread.
    ''' </summary>
    Private Delegate Sub ExitDelegate()
    Private Delegate Sub RefreshDelegate()
    Private Delegate Sub UpdateRowDelegate(ByVal index As Integer)
    Private Delegate Sub SetProgressDelegate(ByVal progress As ProgressForm, ByVal value As Integer)
    Private Delegate Sub ResetStateDelegate()
    Private Delegate Sub SetTextDelegate(ByVal text As String)
End Class
