Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' The main window in the trial state: saving, moving and removing rows, and playback, run beside
''' the player stand-in (stubs/run.sh).
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' Reads a private instance field of MainForm by reflection. A wrong name makes GetField return
    ''' Nothing, and the GetValue call then throws.
    ''' </summary>
    Private Shared Function Field(form As MainForm, name As String) As Object
        Return GetType(MainForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    ''' <summary>
    ''' Calls a private instance method by name. An exception thrown inside it arrives wrapped in
    ''' TargetInvocationException.
    ''' </summary>
    Private Shared Sub Run(form As MainForm, name As String, ParamArray args As Object())
        GetType(MainForm).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, args)
    End Sub

    ''' <summary>Shows the main window, waits until it has attached to the player, opens the library at path.</summary>
    Private Shared Function OpenWindow(path As String) As MainForm
        Dim form As New MainForm()
        form.Show()
        ' OpenLibrary must not run until the form's controller field has been set.
        Assert.True(WaitFor(Function() Field(form, "controller") IsNot Nothing))
        ' Any box that opening raises is answered OK, so the call cannot block the test.
        Answering(DialogResult.OK, Sub() Run(form, "OpenLibrary", path))
        Return form
    End Function

    Private Shared Sub CloseWindow(form As MainForm)
        ' Any question raised while closing is answered No before the form is disposed.
        Answering(DialogResult.No, Sub() form.Close())
        form.Dispose()
    End Sub

    Private Shared Function SaveAs(name As String) As String
        ' The file name is fixed under a shared temp folder, so a rerun overwrites the previous
        ' run's file.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "sc-tests", name & ".xml")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        DataModelStore.SetFilePath(path)
        DataModelStore.SaveModel()
        Return path
    End Function

    Private Shared Sub SelectRow(form As MainForm, item As PlayListItemBaseModel)
        form.PlayListGrid.ClearSelection()
        ' Selection goes through the row the item was last shown in, so the item must already be
        ' displayed in the grid.
        item.ReleationRow.Selected = True
    End Sub

    <Fact>
    Public Sub EmptyLibraryOpensWithOnlyPlayAndNoRowControlsEnabled()
        NewLibrary()
        Dim form As New MainForm()
        form.Show()
        Try
            Assert.True(form.ToolButtonPlay.Enabled)
            ' With an empty library and nothing playing, every one of these controls must be
            ' disabled.
            Assert.False(form.ToolButtonPause.Enabled Or form.ToolButtonStop.Enabled Or form.MoveUpButton.Enabled Or form.RemoveButton.Enabled Or form.ImportInsertItem.Enabled)
        Finally
            CloseWindow(form)
        End Try
    End Sub

    <Fact>
    Public Sub TrialRefusesEmptyLibraryAndMoreThanTenEffects()
        Dim model As DataModel = NewLibrary()
        Dim form As New MainForm()
        form.Show()
        Try
            Assert.False(form.RepeatPlayItem.Enabled)
            ' Saving an empty library shows only a message box and never reaches the save dialog.
            Assert.Equal({"MessageBoxForm"}, Answering(DialogResult.OK, Sub() form.ToolButtonSave.PerformClick()))

            Dim item As MusicFileItemModel = AddTrack(model, "/music/a.wav", 100)
            For i As Integer = 1 To 10
                ' Positions 1000 to 10000 give each of the ten effects its own place in the track.
                AddEffect(item, New JumpEffectModel(), i * 1000)
            Next
            ' Ten effects reach the save dialog; the eleventh is refused before it.
            Dim tenEffects As List(Of String) = Answering(DialogResult.Cancel, Sub() form.ToolButtonSave.PerformClick())
            ' Exactly one window appears, and it is the save dialog rather than a refusal box;
            ' Cancel then dismisses it.
            Assert.NotEqual("MessageBoxForm", tenEffects.Single())
            AddEffect(item, New JumpEffectModel(), 11000)
            ' The eleventh effect makes the same save show the refusal box instead.
            Assert.Equal({"MessageBoxForm"}, Answering(DialogResult.OK, Sub() form.ToolButtonSave.PerformClick()))
        Finally
            CloseWindow(form)
        End Try
    End Sub

    ''' <summary>Chooses the insert item; in its import dialog removes the files on the given rows, answering Yes, then confirms the chosen row.</summary>
    Private Shared Sub InsertRemovingInDialog(form As MainForm, removedRows As Integer(), chosenRow As Integer)
        ' The import dialog is modal, so it is driven from a Windows Forms timer, whose ticks
        ' still run inside the dialog's message loop. The timer polls every 100 ms until the
        ' dialog is visible.
        Using timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       Dim import As MusicImportForm = Application.OpenForms.OfType(Of MusicImportForm)().FirstOrDefault()
                                       If import Is Nothing OrElse Not import.Visible Then Return
                                       ' The timer is stopped first so later ticks cannot drive
                                       ' the dialog again while its confirmation box is open.
                                       timer.Stop()
                                       import.TrackGrid.ClearSelection()
                                       For Each row As Integer In removedRows
                                           import.TrackGrid.Rows(row).Selected = True
                                       Next
                                       ' One Yes confirms the removal of every selected row
                                       ' together.
                                       Answering(DialogResult.Yes, Sub() import.RemoveButton.PerformClick())
                                       import.TrackGrid.ClearSelection()
                                       import.TrackGrid.Rows(chosenRow).Selected = True
                                       ' Confirming inserts the chosen row's file relative to the
                                       ' row selected in the main window.
                                       import.ConfirmButton.PerformClick()
                                   End Sub
            timer.Start()
            ' PerformClick returns only after the dialog closes, so the timer has to be started
            ' before it.
            form.ImportInsertItem.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub RowsMoveAndAreRemovedWithinTheirTrack()
        Dim model As DataModel = NewLibrary()
        Dim tracks() As MusicFileItemModel = {AddTrack(model, "/music/a.wav", 100), AddTrack(model, "/music/b.wav", 100), AddTrack(model, "/music/c.wav", 100)}
        AddEffect(tracks(0), New PauseEffectModel(), 1000)
        AddEffect(tracks(0), New VolumeEffectModel(), 2000)
        Dim form As MainForm = OpenWindow(SaveAs("move"))
        Try
            model = DataModelStore.GetModel()
            Dim first As MusicFileItemModel = CType(model.PlaySequence(0), MusicFileItemModel)
            ' Five rows: the three tracks plus the first track's two effect rows.
            Assert.Equal(5, form.PlayListGrid.Rows.Count)

            SelectRow(form, first)
            ' The top row cannot move up.
            Assert.False(form.MoveUpButton.Enabled)
            ' Moving a track carries its effects with it, because they live in its own EffectItem
            ' list.
            form.MoveDownButton.PerformClick()
            Assert.Equal({"b", "a", "c"}, model.PlaySequence.Select(Function(i) CType(i, MusicFileItemModel).GetArtistAndTitle()).ToArray())

            ' Files are inserted before a selected track only; an effect row is no place to insert.
            SelectRow(form, first.EffectItem(0))
            Assert.False(form.ImportInsertItem.Enabled)
            ' An effect moves only within its track's list. Once it is the last there, it cannot
            ' move further down.
            form.MoveDownButton.PerformClick()
            Assert.Equal({GetType(VolumeEffectModel), GetType(PauseEffectModel)}, first.EffectItem.Select(Function(e) e.GetType()).ToArray())
            Assert.False(form.MoveDownButton.Enabled)

            SelectRow(form, first.EffectItem(0))
            ' The removal is confirmed with OK, and only the selected effect goes, leaving the
            ' pause.
            Answering(DialogResult.OK, Sub() form.RemoveButton.PerformClick())
            Assert.IsType(Of PauseEffectModel)(first.EffectItem.Single())

            SelectRow(form, first)
            ' Removing a track also removes its effect row, leaving two rows in the grid.
            Answering(DialogResult.OK, Sub() form.RemoveButton.PerformClick())
            Assert.Equal({"b", "c"}, model.PlaySequence.Select(Function(i) CType(i, MusicFileItemModel).GetArtistAndTitle()).ToArray())
            Assert.Equal(2, form.PlayListGrid.Rows.Count)

            SelectRow(form, model.PlaySequence(1))
            ' Files a and b are inserted before the selected entry c, turning b,c into b,a,b,c.
            Run(form, "AddMusicFiles", model.MusicFile.Take(2).ToList(), False)
            Assert.Equal({"b", "a", "b", "c"}, model.PlaySequence.Select(Function(i) CType(i, MusicFileItemModel).GetArtistAndTitle()).ToArray())

            ' In the insert's import dialog, removing another file's entries leaves the insert before
            ' the selected track; removing the selected track's file inserts before the first row
            ' left, or appends when none is left.
            model.PlaySequence.Remove(AddTrack(model, "/music/d.wav", 100))
            model.PlaySequence.Remove(AddTrack(model, "/music/e.wav", 100))
            SelectRow(form, model.PlaySequence(3))
            ' Files are a,b,c,d,e. Removing row 0 drops a and its entry, leaving b,b,c. Row 2 is
            ' then d, which goes before the still selected c.
            InsertRemovingInDialog(form, {0}, 2)
            Assert.Equal({"b", "b", "d", "c"}, model.PlaySequence.Select(Function(i) CType(i, MusicFileItemModel).GetArtistAndTitle()).ToArray())
            SelectRow(form, model.PlaySequence(2))
            ' Files are now b,c,d,e, and row 2 is d, the selected entry's own file. With it gone,
            ' c from row 1 goes before the first remaining row, giving c,b,b,c.
            InsertRemovingInDialog(form, {2}, 1)
            Assert.Equal({"c", "b", "b", "c"}, model.PlaySequence.Select(Function(i) CType(i, MusicFileItemModel).GetArtistAndTitle()).ToArray())
            SelectRow(form, model.PlaySequence(0))
            ' Rows 0 and 1 are b and c, so removing them empties the sequence. e, now row 0, is
            ' appended.
            InsertRemovingInDialog(form, {0, 1}, 0)
            Assert.Equal({"e"}, model.PlaySequence.Select(Function(i) CType(i, MusicFileItemModel).GetArtistAndTitle()).ToArray())
        Finally
            CloseWindow(form)
        End Try
    End Sub

    <Fact>
    Public Sub LibrarySentWithCopyDataIsOpened()
        AddTrack(NewLibrary(), "/music/a.wav", 10)
        Dim path As String = SaveAs("sent")
        NewLibrary()
        Dim form As New MainForm()
        form.Show()
        ' A sender's COPYDATASTRUCT: pointer-sized dwData, the byte count, and the pointer to the path.
        Dim data As IntPtr = Marshal.AllocHGlobal(3 * IntPtr.Size)
        Dim text As IntPtr = Marshal.StringToHGlobalAnsi(path)
        Try
            ' dwData is zero. The second slot is zeroed in full before the 32-bit byte count is
            ' written into its start, so on 64-bit the slot's upper half holds no stray bytes.
            Marshal.WriteIntPtr(data, 0, IntPtr.Zero)
            Marshal.WriteIntPtr(data, IntPtr.Size, IntPtr.Zero)
            ' The byte count includes the terminating zero of the ANSI copy, so a 20-character
            ' path sends 21.
            Marshal.WriteInt32(data, IntPtr.Size, path.Length + 1)
            Marshal.WriteIntPtr(data, 2 * IntPtr.Size, text)
            ' &H4A is WM_COPYDATA. Passing it to WndProc by reflection runs the handler
            ' synchronously on the test thread instead of posting it.
            Dim args As Object() = {Message.Create(form.Handle, &H4A, IntPtr.Zero, data)}
            Answering(DialogResult.OK, Sub() Run(form, "WndProc", args))
            Assert.Equal(path, DataModelStore.GetFilePath())
            ' The library that was sent has one track and no effects, which gives exactly one row.
            Assert.Equal(1, form.PlayListGrid.Rows.Count)
        Finally
            ' Both blocks are freed only after WndProc has returned, since the handler reads the
            ' path through these pointers.
            Marshal.FreeHGlobal(text)
            Marshal.FreeHGlobal(data)
            CloseWindow(form)
        End Try
    End Sub

    <Fact>
    Public Sub PlaybackRunsFromTheChosenEntryWithItsEffects()
        Dim model As DataModel = NewLibrary()
        AddTrack(model, MakeWav("one", 3), 3)
        Dim two As MusicFileItemModel = AddTrack(model, MakeWav("two", 3), 3)
        AddTrack(model, MakeWav("three", 3), 3)
        AddEffect(two, New PauseEffectModel() With {.StopLength = 500}, 200)
        AddEffect(two, New VolumeEffectModel() With {.Volume = 77}, 400)
        AddEffect(two, New PanningEffectModel() With {.Panning = -20}, 600)
        AddEffect(two, New EqualizerEffectModel() With {.EqOn = True, .H70 = 5}, 800)
        AddEffect(two, New JumpEffectModel() With {.JumpToTime = 2000}, 1000)
        Dim form As MainForm = OpenWindow(SaveAs("play"))
        ' Earlier log lines are counted so that only this run's lines are checked.
        Dim before As Integer = PlayerLog().Length
        Try
            ' Playback starts at the second entry. The grid is disabled while it runs and enabled
            ' again when it ends; the wait for the end is given 30 instead of the default.
            form.PlayIndex(1)
            Assert.True(WaitFor(Function() Not form.PlayListGrid.Enabled))
            Assert.True(WaitFor(Function() form.PlayListGrid.Enabled, 30))
        Finally
            CloseWindow(form)
        End Try

        ' Lines starting with add or full screen are dropped, which leaves the ordered player
        ' commands.
        Dim log As String() = PlayerLog().Skip(before).Where(Function(l) Not l.StartsWith("add") AndAlso Not l.StartsWith("full screen")).ToArray()
        ' The effects run in the order they were added: pause, then resume after 500 ms, then
        ' volume, then panning.
        Assert.Equal({"list position 1", "play 2 two", "pause", "resume", "volume 77", "panning -20"}, log.Take(6).ToArray())
        ' The 70 Hz band is sent first among the equalizer calls, with value 5.
        Assert.Contains("equalizer 0 = 5", log)
        ' Skipping 18 lines passes the six above and twelve equalizer calls, which leaves the
        ' thirteenth, the AutoLoad flag 0 for EqAuto False. After that come the seek to 2000 ms
        ' and playback of the third entry.
        Assert.Equal({"equalizer 12 = 0", "seek 2000", "end of entry 2", "list position 2", "play 3 three", "end of entry 3"}, log.Skip(18).ToArray())
    End Sub

    <Fact>
    Public Sub PlayerExitDuringPlaybackIsReportedOnceAndEndsTheProgram()
        AddTrack(NewLibrary(), MakeWav("long", 30), 30)
        Dim form As MainForm = OpenWindow(SaveAs("exit"))
        Try
            form.PlayIndex(0)
            Assert.True(WaitFor(Function() Not form.PlayListGrid.Enabled))
            ' Answering records every box that appears. Exactly one must appear, and the form must
            ' dispose itself once that box has been answered.
            Dim boxes As List(Of String) = Answering(DialogResult.OK, Sub()
                                                                          ' Ticks queue behind the form's lock, as they do while the box waits for the user.
                                                                          SyncLock form
                                                                              ' The first process with the player's name is killed
                                                                              ' while playback is running.
                                                                              Process.GetProcessesByName("PotPlayerMini")(0).Kill()
                                                                              Threading.Thread.Sleep(1500)
                                                                          End SyncLock
                                                                          Assert.True(WaitFor(Function() form.IsDisposed))
                                                                      End Sub)
            Assert.Equal({"MessageBoxForm"}, boxes)
        Finally
            ' The player was killed, so it is started again for the tests that follow.
            RestartPlayer()
        End Try
    End Sub

End Class
