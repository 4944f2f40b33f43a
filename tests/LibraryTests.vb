''' <summary>
''' New, save and open of the library through DataModelStore, with the hash that guards the file.
''' </summary>
Public Class LibraryTests

    ''' <summary>
    ''' Builds a one-track library with one effect of each kind at positions 1000 to 5000. It saves
    ''' the library to a fresh temp file, which remains DataModelStore's current path for the
    ''' caller.
    ''' </summary>
    Private Function SavedLibrary() As String
        Dim model As DataModel = NewLibrary()
        Dim item As MusicFileItemModel = AddTrack(model, "/music/a.wav", 120)
        AddEffect(item, New PauseEffectModel() With {.StopLength = 3000}, 1000)
        AddEffect(item, New JumpEffectModel() With {.JumpToTime = 60000}, 2000)
        AddEffect(item, New VolumeEffectModel() With {.Volume = 200}, 3000)
        AddEffect(item, New PanningEffectModel() With {.Panning = -40}, 4000)
        AddEffect(item, New EqualizerEffectModel() With {.EqOn = True, .PreAmp = 20, .H70 = 10, .H16K = 50}, 5000)
        ' A new Guid for each call keeps tests from sharing or overwriting a library file.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "sc-tests", Guid.NewGuid().ToString() & ".xml")
        ' CreateDirectory does nothing when the folder already exists, so repeated calls are
        ' harmless.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        DataModelStore.SetFilePath(path)
        DataModelStore.SaveModel()
        Return path
    End Function

    <Fact>
    Public Sub NewLibraryIsEmptyAndUnmodified()
        Dim model As DataModel = NewLibrary()
        Assert.Empty(model.PlaySequence)
        ' A new library counts as having no content and as unmodified until a track is added.
        Assert.False(DataModelStore.HasContent())
        Assert.False(DataModelStore.IsModified())
        AddTrack(model, "/music/a.wav", 10)
        Assert.True(DataModelStore.HasContent())
        Assert.True(DataModelStore.IsModified())
    End Sub

    <Fact>
    Public Sub ModelSavedUnderANewPathStaysTheHeldModel()
        Dim model As DataModel = NewLibrary()
        AddTrack(model, "/music/a.wav", 10)
        ' GetTempFileName creates an empty file. Saving over it must not replace the model that
        ' DataModelStore holds.
        DataModelStore.SetFilePath(IO.Path.GetTempFileName())
        DataModelStore.SaveModel()
        Assert.Same(model, DataModelStore.GetModel())
    End Sub

    <Fact>
    Public Sub SavedLibraryOpensWithEveryEffectKind()
        Dim path As String = SavedLibrary()
        ' Right after SaveModel the held model matches the file, so nothing counts as modified.
        Assert.False(DataModelStore.IsModified())
        ' Reloading from the empty path first means the model checked below has to come from the
        ' saved file, not from the one SavedLibrary left in memory.
        DataModelStore.SetFilePath(String.Empty)
        DataModelStore.ReloadModel()
        DataModelStore.SetFilePath(path)
        DataModelStore.ReloadModel()

        Dim model As DataModel = DataModelStore.GetModel()
        Assert.False(DataModelStore.IsModified())
        ' Single also checks that exactly one entry came back.
        Dim item As MusicFileItemModel = CType(model.PlaySequence.Single(), MusicFileItemModel)
        ' The title resolves through MusicGuid to the reloaded MusicFile, so that link survived
        ' the save.
        Assert.Equal("a", item.GetArtistAndTitle())
        Assert.Equal(120, item.GetMusicFileModel().MusicLength)
        ' Both the types and their order survive the round trip through the XmlArrayItem list on
        ' EffectItem.
        Assert.Equal({GetType(PauseEffectModel), GetType(JumpEffectModel), GetType(VolumeEffectModel), GetType(PanningEffectModel), GetType(EqualizerEffectModel)},
                     item.EffectItem.Select(Function(e) e.GetType()).ToArray())
        Assert.Equal(3000, CType(item.EffectItem(0), PauseEffectModel).StopLength)
        Assert.Equal(60000, CType(item.EffectItem(1), JumpEffectModel).JumpToTime)
        Assert.Equal(CByte(200), CType(item.EffectItem(2), VolumeEffectModel).Volume)
        Assert.Equal(-40, CType(item.EffectItem(3), PanningEffectModel).Panning)
        Dim eq As EqualizerEffectModel = CType(item.EffectItem(4), EqualizerEffectModel)
        Assert.True(eq.EqOn AndAlso eq.PreAmp = 20 AndAlso eq.H70 = 10 AndAlso eq.H16K = 50)
        ' The position saved for the fifth effect, 5000, comes back too.
        Assert.Equal(5000, eq.EffectPosition)

        ' Any saved value changed in memory counts as a modification.
        CType(item.EffectItem(1), JumpEffectModel).JumpToTime = 1
        Assert.True(DataModelStore.IsModified())
    End Sub

    <Fact>
    Public Sub HandEditedLibraryIsRefusedByItsHash()
        Dim path As String = SavedLibrary()
        ' One value is changed while the stored hash stays the same, so the reload refuses the
        ' file with DataFormatException instead of loading it.
        File.WriteAllText(path, File.ReadAllText(path).Replace("<StopLength>3000</StopLength>", "<StopLength>4000</StopLength>"))
        Assert.Throws(Of DataFormatException)(Sub() DataModelStore.ReloadModel())
    End Sub

    <Fact>
    Public Sub MalformedLibraryIsReportedAsLoadError()
        Dim path As String = SavedLibrary()
        ' Truncated XML fails earlier, during deserialization, and is reported as
        ' DataDeserializeException instead.
        File.WriteAllText(path, "<Data xmlns=""http://www.jalvaza.com/""><MusicFile>")
        Assert.Throws(Of DataDeserializeException)(Sub() DataModelStore.ReloadModel())
    End Sub

    <Fact>
    Public Sub SaveToUnwritablePathIsReported()
        Dim model As DataModel = NewLibrary()
        AddTrack(model, "/music/a.wav", 10)
        ' Writing into a missing folder fails. The failure surfaces as DataSaveException, and the
        ' model still counts as modified, so the unsaved changes stay flagged.
        DataModelStore.SetFilePath("/nonexistent-folder/library.xml")
        Assert.Throws(Of DataSaveException)(Sub() DataModelStore.SaveModel())
        Assert.True(DataModelStore.IsModified())
    End Sub

    <Fact>
    Public Sub PlaylistWithoutHeaderIsRefused()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "sc-tests", "bad.mot")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        ' The first line is a track entry rather than a header, so ReadPlaylist throws
        ' AppException.
        File.WriteAllLines(path, {"#EXTINF:1,a", "a.wav"})
        Assert.Throws(Of AppException)(Function() PlaylistReader.ReadPlaylist(path))
    End Sub

    <Fact>
    Public Sub M3u8PlaylistIsReadAsUtf8()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "sc-tests", "list.m3u8")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        ' The file has no byte order mark, so the reader has to choose UTF-8 itself for the
        ' accented and Japanese title and path to read back unchanged.
        File.WriteAllLines(path, {"#EXTM3U8", "#EXTINF:3,Café ソング", "/music/Café.wav"}, New Text.UTF8Encoding(False))
        Dim track As TrackInfo = PlaylistReader.ReadPlaylist(path).Single()
        Assert.Equal({"Café ソング", "/music/Café.wav"}, {track.GetTitle(), track.GetPath()})
    End Sub

End Class
