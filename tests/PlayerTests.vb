''' <summary>
''' Attaching to the player, asking it about files, the import dialog built on that, and noticing
''' that the player has gone. Run beside the player stand-in (stubs/run.sh).
''' </summary>
Public Class PlayerTests

    <Fact>
    Public Sub AttachesToRunningPlayerOfSupportedVersion()
        Dim controller As New WinampController()
        Assert.False(controller.IsProcessExited())
        ' A controller that has just attached should find the player idle, with nothing playing.
        Assert.Equal(WinampController.PlaybackState.not_playing, controller.GetNowPlaying().GetMode())
    End Sub

    <Fact>
    Public Sub NowPlayingNamesTheEntryThePlayerIsOn()
        Dim controller As New WinampController()
        Try
            Dim first As Integer = controller.SendCommand(MakeWav("first", 2))
            controller.SendCommand(MakeWav("second", 2))
            ' Playback starts at the index SendCommand returned for the first file, even though
            ' the second file was added after it.
            controller.PlayTrackAt(first)
            Dim entry As SequenceEntry = controller.GetNowPlaying()
            Assert.Equal(first, entry.GetIndex())
            Assert.Equal("first", entry.GetText())
        Finally
            ' Stopping and deleting the playlist in Finally leaves the player empty for the next
            ' test. Tests run one at a time against a single shared player.
            controller.StopIfActive()
            controller.DeletePlaylist()
        End Try
    End Sub

    <Fact>
    Public Sub RandomPresetSetsEveryBandAndNoPresetSetsNone()
        CopyPresetsBesideHost()
        Dim controller As New WinampController()
        ' The log length is noted before the call, so the count below looks only at lines this
        ' preset load added.
        Dim before As Integer = PlayerLog().Length
        Dim name As String = EqualizerPresets.LoadRandomPreset(controller)
        Assert.Contains(name, EqualizerLoader.GetEqualizerFiles().Select(Function(f) f.Title))
        ' A random preset must send exactly eleven "equalizer" commands to the player, one line
        ' each in its log.
        Assert.Equal(11, PlayerLog().Skip(before).Count(Function(l) l.StartsWith("equalizer")))

        ' Emptying the Process folder beside the test host leaves no presets. LoadRandomPreset
        ' should then return an empty string and send nothing, which the unchanged log length
        ' confirms.
        Dim folder As String = IO.Path.Combine(Application.StartupPath, "Process")
        IO.Directory.Delete(folder, True)
        IO.Directory.CreateDirectory(folder)
        Try
            before = PlayerLog().Length
            Assert.Equal(String.Empty, EqualizerPresets.LoadRandomPreset(controller))
            Assert.Equal(before, PlayerLog().Length)
        Finally
            ' The presets are copied back in Finally, so later tests find them even when an
            ' assertion here fails.
            CopyPresetsBesideHost()
        End Try
    End Sub

    <Fact>
    Public Sub FileInfoGivesTitleAndLengthFromThePlayer()
        Dim info As NamedValue = New WinampController().QueryFileInfo(MakeWav("gamma", 2))
        Assert.Equal("gamma", info.GetDescription())
        ' MakeWav wrote 16000 bytes at 8000 bytes a second, so the player reports a length of 2.
        Assert.Equal(2, info.GetLength())
    End Sub

    <Fact>
    Public Sub ImportRegistersFilesExpandsPlaylistsAndRemoves()
        Dim model As DataModel = NewLibrary()
        Dim alpha As String = MakeWav("alpha", 2)
        MakeWav("beta", 3)
        Dim playlist As String = IO.Path.Combine(IO.Path.GetDirectoryName(alpha), "list.mot")
        ' The playlist names beta by a relative path and alpha by its full path, and alpha is also
        ' selected directly.
        File.WriteAllLines(playlist, {"#EXTM3U8", "#EXTINF:3,beta", "beta.wav", "#EXTINF:2,alpha", alpha})
        Dim controller As New WinampController()

        Dim chosen As List(Of MusicFileModel)
        Using import As New MusicImportForm(controller)
            import.SelectedPaths = {alpha, playlist}
            import.Show()
            ' alpha is listed twice but registered once.
            Assert.Equal({"alpha|00:02", "beta|00:03"}, model.MusicFile.Select(Function(f) f.ArtistAndTitle & "|" & TimeFormatter.FormatSeconds(f.MusicLength)).ToArray())
            ' Row 1 holds beta, whose 3-second file shows as "00:03" in the second cell.
            Assert.Equal("00:03", import.TrackGrid.Rows(1).Cells(1).Value)
            import.TrackGrid.ClearSelection()
            import.TrackGrid.Rows(0).Selected = True
            import.TrackGrid.Rows(1).Selected = True
            import.ConfirmButton.PerformClick()
            chosen = import.SelectedFiles
        End Using
        Assert.Equal({"alpha", "beta"}, chosen.Select(Function(f) f.ArtistAndTitle).ToArray())

        ' A registered file that the play sequence uses is removed from both, after confirmation.
        Dim item As MusicFileItemModel = AddTrack(model, "/music/other.wav", 1)
        item.MusicGuid = model.MusicFile(0).MusicGuid
        Using import As New MusicImportForm(controller)
            import.Show()
            import.TrackGrid.ClearSelection()
            import.TrackGrid.Rows(0).Selected = True
            ' Answering closes each modal window with Yes. Removing a file that the play sequence
            ' uses brings up two of them.
            Dim asked As List(Of String) = Answering(DialogResult.Yes, Sub() import.RemoveButton.PerformClick())
            Assert.Equal(2, asked.Count)
        End Using
        ' Row 0 (alpha) is removed. The file "other" stays registered, but its sequence item was
        ' pointed at alpha, so that item is removed with alpha.
        Assert.Equal({"beta", "other"}, model.MusicFile.Select(Function(f) f.ArtistAndTitle).ToArray())
        Assert.Empty(model.PlaySequence)
    End Sub

    <Fact>
    Public Sub PlayerExitIsReported()
        Dim controller As New WinampController()
        Dim player As New WinampProcess()
        Dim exited As Boolean = False
        AddHandler player.PlayerExited, Sub(sender, e) exited = sender Is player
        Try
            ' Ending the process outside the controller checks that the controller and
            ' WinampProcess both notice an exit that neither of them caused.
            Process.GetProcessesByName("PotPlayerMini")(0).Kill()
            Assert.True(WaitFor(Function() controller.IsProcessExited()))
            Assert.True(WaitFor(Function() exited))
            ' Once the player has exited, calls that need it throw ProcessNotRunningException.
            Assert.Throws(Of ProcessNotRunningException)(Function() controller.GetNowPlaying())
            Assert.Throws(Of ProcessNotRunningException)(Function() controller.QueryFileInfo(MakeWav("delta", 1)))
        Finally
            ' The player is restarted in Finally so later tests have one, and the last line checks
            ' that a new controller attaches to it.
            RestartPlayer()
        End Try
        Assert.False(New WinampController().IsProcessExited())
    End Sub

End Class
