<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers shared by the tests: WAV files, a library in the store, and a message loop to wait on.
''' </summary>
Friend Module TestSupport

    ''' <summary>Writes a silent 8 kHz, 8-bit mono WAV file of the given length.</summary>
    Friend Function MakeWav(name As String, seconds As Double) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "sc-tests", name & ".wav")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        Dim size As Integer = CInt(8000 * seconds)
        Using w As New BinaryWriter(File.Create(path))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + size) : w.Write("WAVEfmt ".ToCharArray())
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000)
            w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(size) : w.Write(Enumerable.Repeat(CByte(128), size).ToArray())
        End Using
        Return path
    End Function

    ''' <summary>Starts a new, unsaved library, as the program's New command does.</summary>
    Friend Function NewLibrary() As DataModel
        DataModelStore.SetFilePath(String.Empty)
        DataModelStore.ReloadModel()
        Return DataModelStore.GetModel()
    End Function

    ''' <summary>Registers a file and puts it in the play sequence, as the import dialog and MainForm do.</summary>
    Friend Function AddTrack(model As DataModel, path As String, seconds As Integer) As MusicFileItemModel
        Dim file As New MusicFileModel() With {.MusicGuid = Guid.NewGuid().ToString(), .FilePath = path,
                                              .ArtistAndTitle = IO.Path.GetFileNameWithoutExtension(path), .MusicLength = seconds}
        model.MusicFile.Add(file)
        Dim item As New MusicFileItemModel() With {.MusicGuid = file.MusicGuid, .UniqId = Guid.NewGuid().ToString(),
                                                  .EffectItem = New List(Of EffectBaseModel)}
        model.PlaySequence.Add(item)
        Return item
    End Function

    Friend Function AddEffect(Of T As EffectBaseModel)(item As MusicFileItemModel, effect As T, position As Integer) As T
        effect.UniqId = Guid.NewGuid().ToString()
        effect.MusicFileItemModelUniqId = item.UniqId
        effect.EffectPosition = position
        item.EffectItem.Add(effect)
        Return effect
    End Function

    ''' <summary>
    ''' EqualizerLoader reads the Process folder beside the running executable, which in a test run
    ''' is the test host's; the build puts the presets beside the tests.
    ''' </summary>
    Friend Sub CopyPresetsBesideHost()
        Dim target As String = IO.Path.Combine(Application.StartupPath, "Process")
        IO.Directory.CreateDirectory(target)
        For Each preset As String In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Process"))
            File.Copy(preset, IO.Path.Combine(target, IO.Path.GetFileName(preset)), True)
        Next
    End Sub

    ''' <summary>Pumps the message loop until the condition holds; False when the time runs out.</summary>
    Friend Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 15) As Boolean
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > limit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return True
    End Function

    ''' <summary>
    ''' Runs an action that may open modal windows (message boxes, file dialogs), closes each with
    ''' the answer given, and returns their type names.
    ''' </summary>
    Friend Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If f.Modal Then
                                               seen.Add(f.GetType().Name)
                                               f.DialogResult = answer
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function

    ''' <summary>Starts the player stand-in again after a test has ended it.</summary>
    Friend Sub RestartPlayer()
        Process.Start("bash", Environment.GetEnvironmentVariable("PLAYER_STUB_RUN") & " --player").WaitForExit()
    End Sub

    ''' <summary>The lines the player stand-in has printed so far.</summary>
    Friend Function PlayerLog() As String()
        Using reader As New StreamReader(New FileStream(Environment.GetEnvironmentVariable("PLAYER_STUB_LOG"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return reader.ReadToEnd().Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

End Module
