''' <summary>
''' Drives a WinampController's equalizer. LoadRandomPreset picks one file from EqualizerLoader's
''' list, reads its band values and writes them band by band, while ResetEqualizer writes fixed
''' values instead. Both write the ten frequency bands first and Gain last. Neither keeps state
''' between calls, so each call overwrites the previous settings.
''' </summary>
Public NotInheritable Class EqualizerPresets
    Public Shared Function LoadRandomPreset(equalizer As WinampController) As String
        Dim equalizerFiles = EqualizerLoader.GetEqualizerFiles()
        Dim data As EqualizerDataModel
        Dim presetPath As String
        Dim rnd As New Random()

        ' Next(Count) returns 0 to Count - 1. With no preset files nothing is sent.
        If equalizerFiles.Count = 0 Then Return String.Empty
        ' A fresh Random is created on each call, and the index always falls inside the list
        ' because the empty case has already returned.
        presetPath = equalizerFiles(rnd.Next(equalizerFiles.Count)).FilePath
        data = EqualizerLoader.LoadEqualizerData(presetPath)

        ' Each property of the loaded data goes to the band of the same frequency, passed on
        ' unchanged with no range check here.
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq70Hz, data.H70)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq180Hz, data.H180)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq320Hz, data.H320)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq600Hz, data.H600)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq1kHz, data.H1K)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq3kHz, data.H3K)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq6kHz, data.H6K)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq12kHz, data.H12K)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq14kHz, data.H14K)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq16kHz, data.H16K)
        ' Gain is set to 1 after every preset, whatever the file held, while ResetEqualizer sets
        ' it to 0.
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.Gain, 1)
        ' Returns only the bare file name, so a path ending in Rock.eqf gives Rock.
        Return IO.Path.GetFileNameWithoutExtension(presetPath)
    End Function
    Public Shared Sub ResetEqualizer(equalizer As WinampController)
        ' Writes the same value, 32, to every band, which undoes whatever a preset set.
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq70Hz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq180Hz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq320Hz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq600Hz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq1kHz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq3kHz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq6kHz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq12kHz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq14kHz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.eq16kHz, 32)
        equalizer.SetEqualizerBand(WinampController.EqualizerBand.Gain, 0)
    End Sub
End Class
