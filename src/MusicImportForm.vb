''' <summary>
''' Lets the user pick music files for the shared library model, from a file dialog, dropped files
''' or playlists, and shows every registered file in a grid. Each route goes through AddMusicFiles,
''' which expands playlists, then AddMusicFilesConv, which filters by the allowed extensions, skips
''' duplicates, queries metadata through the controller given to the constructor, and appends new
''' entries with fresh GUIDs. DataGridViewFileLoad then rebuilds the grid from the model. Confirming
''' or double-clicking a row sets DialogResult to OK and hands the chosen models back through
''' SelectedFiles. Removal also deletes play-sequence items that reference a file, after the user
''' confirms.
''' </summary>
Public NotInheritable Class MusicImportForm
    Private ReadOnly _PlaylistExtensions As String() = {".mot", ".avp"}
    Private _ShowSelectHint As Boolean = False

    Private _MusicReadControl As WinampController
    Public Sub New(ByVal MusicRead As WinampController)

        ' この呼び出しは Windows Form デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _MusicReadControl = MusicRead

        ' Cancel stays the result unless ExeChoices runs. SelectedFiles stays Nothing on cancel,
        ' so the caller adds nothing.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.SelectedFiles = Nothing
        ' A caller may set SelectedPaths after construction and before the form loads; Load then
        ' imports those paths as if they had been dropped.
        Me.SelectedPaths = Nothing
    End Sub

    Public Property SelectedPaths As String()
        Get
            Return _SelectedPaths
        End Get
        Set(ByVal value As String())
            _SelectedPaths = value
        End Set
    End Property
    Private _SelectedPaths As String()

    Public Property SelectedFiles As List(Of MusicFileModel)
        Get
            Return _SelectedFiles
        End Get
        Set(ByVal value As List(Of MusicFileModel))
            _SelectedFiles = value
        End Set
    End Property
    Private _SelectedFiles As List(Of MusicFileModel)

    Private Sub MusicImportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ファイル検索ダイアログの拡張子セット
        _ShowSelectHint = True
        ' The filter is rebuilt from the settings on each load, so extension changes made between
        ' openings take effect.
        FileOpenDialog.Filter = MusicExtFilterCreate()

        If Me.SelectedPaths IsNot Nothing Then

            '　ドラッグドロップされていた場合
            ' ドラッグドロップのファイルを処理
            AddMusicFiles(Me.SelectedPaths)
            ' With preloaded paths the timer stops, so the status text stays on the drag-and-drop
            ' prompt instead of alternating.
            RefreshTimer.Enabled = False
            StatusLabel.Text = "オブジェクトをドラッグ＆ドロップできます。"
        End If
        ' ファイル監視の更新
        DataGridViewFileLoad()
    End Sub

    ''' <summary>ファイル選択ダイアログの拡張子セットを返す</summary>
    Private Function MusicExtFilterCreate() As String
        ' With settings holding ".mp3" and ".wav", the result is
        ' "曲((*.mp3;*.wav)|*.mp3;*.wav|全てのファイル|*.*"; the first loop builds the visible label and
        ' the second the pattern part the dialog matches on.
        Dim AllFilter As New System.Text.StringBuilder("曲(")
        AllFilter.Append("("c)

        For iCount = 0 To SettingsAccessor.GetSettings().MusicExtention.Count - 1
            Dim Extension As String = SettingsAccessor.GetSettings().MusicExtention(iCount)
            If iCount > 0 Then
                AllFilter.Append(";"c)
            End If
            AllFilter.Append("*"c)
            AllFilter.Append(Extension)
        Next

        AllFilter.Append(")|")

        For iCount = 0 To SettingsAccessor.GetSettings().MusicExtention.Count - 1
            Dim Extension As String = SettingsAccessor.GetSettings().MusicExtention(iCount)
            If iCount > 0 Then
                AllFilter.Append(";"c)
            End If
            AllFilter.Append("*"c)
            AllFilter.Append(Extension)
        Next

        AllFilter.Append("|全てのファイル|*.*")
        Return AllFilter.ToString
    End Function

    ''' <summary>閉じる(SelectedFiles = Nothing の場合は追加しない)</summary>
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>ファイル検索を呼ぶ</summary>
    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMenuItem.Click, OpenButton.Click
        If Me.FileOpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            AddMusicFiles(Me.FileOpenDialog.FileNames)
            DataGridViewFileLoad()
        End If
    End Sub

    ''' <summary>解除ボタン</summary>
    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click, RemoveMenuItem.Click
        ' 親オブジェクト
        Dim Library As DataModel = DataModelStore.GetModel()

        Dim RemovedFiles As IList(Of MusicFileModel) = New List(Of MusicFileModel)

        Dim AssignedItems As IList(Of MusicItemBase) = New List(Of MusicItemBase)

        ' 選択されているオブジェクトの検索
        For Each Row As DataGridViewRow In Me.TrackGrid.SelectedRows

            ' The GUID column links each row back to its model entry; DataGridViewFileLoad writes
            ' it as the third cell.
            Dim RowGuid As String = Row.Cells(GuidColumn.Name).Value.ToString()
            Dim RowFile As MusicFileModel = Library.MusicFile.Item(RowGuid)
            RemovedFiles.Add(RowFile)

            ' Only MusicFileItemModel entries whose MusicGuid matches the row count as
            ' assignments; other item types in the sequence are skipped.
            For Each ItemBase As MusicItemBase In Library.PlaySequence

                If TypeOf ItemBase IsNot MusicFileItemModel Then
                    Continue For
                End If

                Dim Item As MusicFileItemModel = CType(ItemBase, MusicFileItemModel)

                If RowGuid.Equals(Item.MusicGuid) = False Then
                    Continue For
                End If

                AssignedItems.Add(ItemBase)
            Next

        Next

        ' The question is asked only when some selected file is still referenced. Answering No
        ' cancels the whole removal, including selected files that had no references.
        If AssignedItems.Count > 0 Then
            '　曲の割り当てがあった場合に確認
            If MessageBox.Show("割り当てを削除してから解除します、よろしいですか？", "音楽の解除", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                '解除する場合事前に再生キューに入っている曲を解除する。
                For Each Item As MusicItemBase In AssignedItems
                    ' Sequence items are removed before the files, so no play-sequence item is
                    ' left pointing at a removed file.
                    Library.PlaySequence.Remove(Item)
                Next
            Else
                Exit Sub
            End If
        End If

        ' 解除
        For Each File In RemovedFiles
            Library.MusicFile.Remove(File)
        Next

        MessageBox.Show("登録キューから解除しました。", "音楽の解除", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' ファイル監視の更新
        DataGridViewFileLoad()

    End Sub

    ''' <summary>ファイルドラッグの開始</summary>
    Private Sub TrackGrid_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles TrackGrid.DragDrop
        ' ドラッグアンドドロップされたデータがファイルだった場合
        ' ドロップされたすべてのファイル名を取得する
        ' 追加
        Dim fileArray As String() =
            DirectCast(e.Data.GetData(DataFormats.FileDrop, False), String())
        ' Every dropped file was already checked in DragEnter, but AddMusicFilesConv checks the
        ' extensions again.
        AddMusicFiles(fileArray)
        ' ファイル監視の更新
        DataGridViewFileLoad()
    End Sub

    ''' <summary>ドラッグオーバーした場合の挙動</summary>
    Private Sub TrackGrid_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles TrackGrid.DragEnter
        ' ドラッグされているデータがファイルならば
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            Dim DroppedFiles As String() =
                DirectCast(e.Data.GetData(DataFormats.FileDrop, False), String())
            ' One file with an unsupported extension rejects the whole drop. The extension is
            ' lower-cased before Contains, so settings entries match only if they are stored in
            ' lower case.
            For Each AddFilePath As String In DroppedFiles
                '　拡張子チェック
                Dim Extension = IO.Path.GetExtension(AddFilePath).ToLower()
                If (SettingsAccessor.GetSettings().MusicExtention.Contains(Extension) = False) AndAlso
                    (Not _PlaylistExtensions.Contains(Extension)) Then
                    e.Effect = DragDropEffects.None
                    Exit Sub
                End If
            Next
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>ファイル名が追加されたとき</summary>
    ''' <param name="addFile">追加するファイル名のリスト</param>
    Private Sub AddMusicFiles(ByVal addFile As String())

        Dim FilePaths As New List(Of String)

        For Each AddFilePath As String In addFile
            ' The whole path is lower-cased before the extension is taken, so ".AVP" is recognised
            ' as a playlist.
            Dim Ext = IO.Path.GetExtension(AddFilePath.ToLower())

            If _PlaylistExtensions.Contains(Ext) Then
                ' Each entry is passed on as the path from GetPath(). Entries whose extension is
                ' not in the settings are dropped later by AddMusicFilesConv.
                Dim Entries As List(Of TrackInfo) = PlaylistReader.ReadPlaylist(AddFilePath)

                For Each Entry In Entries
                    FilePaths.Add(Entry.GetPath())
                Next
            Else
                ' Plain paths pass through unchecked here; the extension filter lives in
                ' AddMusicFilesConv.
                FilePaths.Add(AddFilePath)

            End If
        Next

        ' Every source of paths ends here, so playlist entries get the same filtering and
        ' duplicate checks as directly chosen files.
        AddMusicFilesConv(FilePaths.ToArray)
    End Sub

    ''' <summary>ファイル名が追加されたとき</summary>
    ''' <param name="addFile">追加するファイル名のリスト</param>
    Private Sub AddMusicFilesConv(ByVal addFile As String())
        ' まずは変換した一覧を保存
        Try

            ' 曲のオリジナルファイル一覧
            Dim MusicFiles As IList(Of MusicFileModel) = DataModelStore.GetModel().MusicFile

            ' 複数のファイル情報を芋ずる式に追加
            For Each AddFilePath As String In addFile

                ' 拡張子をチェック
                If SettingsAccessor.GetSettings().MusicExtention.Contains(IO.Path.GetExtension(AddFilePath).ToLower) = False Then
                    ' 許容されていない拡張子があればスルー
                    Continue For
                End If

                ' 検索で見つかった場合そこをスルーする。
                If SearchFiles(MusicFiles, AddFilePath) Then
                    ' Duplicates are judged by exact path text, so a path already in the model is
                    ' neither queried nor added a second time.
                    Continue For
                End If
                '再生キューに追加
                ' May throw ProcessNotRunningException. Files added before the failure remain in
                ' the model.
                Dim MusicMeta As NamedValue = _MusicReadControl.QueryFileInfo(AddFilePath)
                ' Each file gets a new GUID, which is the key the grid, removal and confirmation
                ' use to find it again.
                Dim NewFile As New MusicFileModel()
                With NewFile
                    .MusicGuid = Guid.NewGuid.ToString
                    .FilePath = AddFilePath
                    .ArtistAndTitle = MusicMeta.GetDescription()
                    .MusicLength = MusicMeta.GetLength()
                End With
                MusicFiles.Add(NewFile)

            Next
        Catch ex As ProcessNotRunningException
            MessageBox.Show("完全でないプログラムのため一度終了します。FFMpegの設定を見直してください", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The exception stops the loop, and the application is then closed instead of being
            ' left with a half-finished import.
            Application.Exit()
        End Try
    End Sub

    ''' <summary>ファイル名検索</summary>
    Private Shared Function SearchFiles(ByVal searchList As IList(Of MusicFileModel), ByVal findFilePath As String) As Boolean
        For Each File As MusicFileModel In searchList
            ' String.Equals here is ordinal and case-sensitive, so "C:\A.mp3" and "c:\a.mp3" count
            ' as different files. An empty list returns False.
            If File.FilePath.Equals(findFilePath) = True Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>ファイル情報を更新</summary>
    Private Sub DataGridViewFileLoad()
        ' The grid is cleared and rebuilt from the model every time, so it never keeps rows for
        ' removed files.
        Me.TrackGrid.Rows.Clear()

        Dim MusicFiles As IList(Of MusicFileModel) = DataModelStore.GetModel().MusicFile

        For Each File In MusicFiles
            ' Cell order must match the grid's columns: title, formatted length, then the GUID
            ' read back through GuidColumn.
            Dim RowValues As Object() = {File.ArtistAndTitle, TimeFormatter.FormatSeconds(File.MusicLength), File.MusicGuid}
            Me.TrackGrid.Rows.Add(RowValues)
        Next

    End Sub

    Private Sub ConfirmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmMenuItem.Click, ConfirmButton.Click
        ' コマンドを呼ぶ
        ExeChoices()
    End Sub

    Private Sub ExeChoices()
        ' 親オブジェクト
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Dim Library As DataModel = DataModelStore.GetModel()

        Dim ChosenFiles As List(Of MusicFileModel) = New List(Of MusicFileModel)

        ' 選択されているものを羅列していく
        ' SelectedRows lists the last selected row first, so the rows are taken in the grid's order.
        For Each Row As DataGridViewRow In Me.TrackGrid.SelectedRows.Cast(Of DataGridViewRow)().OrderBy(Function(r) r.Index)

            Dim RowGuid As String = Row.Cells(GuidColumn.Name).Value.ToString()
            Dim RowFile As MusicFileModel = Library.MusicFile.Item(RowGuid)
            ChosenFiles.Add(RowFile)

        Next
        ' With no rows selected this is an empty list rather than Nothing, so the caller gets OK
        ' and adds nothing.
        Me.SelectedFiles = ChosenFiles
        Me.Close()

    End Sub

    Private Sub TrackGrid_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TrackGrid.CellDoubleClick
        ' A double-click confirms the whole current selection, the same as the confirm button.
        ExeChoices()
    End Sub

    ''' <summary>タイマーイベント</summary>
    Private Sub RefreshTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick
        ' Each tick flips the flag and with it the status text. Load sets the flag to True, so the
        ' first tick shows the drag-and-drop prompt.
        _ShowSelectHint = Not _ShowSelectHint
        If _ShowSelectHint Then
            StatusLabel.Text = "複数の候補がある場合は選択してください。またはドロップしてください。"
        Else
            StatusLabel.Text = "オブジェクトをドラッグ＆ドロップできます。"
        End If
    End Sub
End Class
