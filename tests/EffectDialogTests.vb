''' <summary>
''' Adding and editing each effect kind through its dialog, as MainForm.EditEffect opens it for the
''' selected track.
''' </summary>
Public Class EffectDialogTests

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test gets its own fresh library and
    ''' track.
    ''' </summary>
    Private ReadOnly track As MusicFileItemModel

    Public Sub New()
        CopyPresetsBesideHost()
        ' The track is 100 long, and every dialog in this class places its effect under it.
        track = AddTrack(NewLibrary(), "/music/a.wav", 100)
    End Sub

    ''' <summary>Shows the dialog that the effect names, lets the caller set it, and presses OK.</summary>
    Private Function Edit(Of T As EffectSettingsForm)(effect As EffectBaseModel, position As Integer, change As Action(Of T), ok As Func(Of T, Button)) As T
        ' A new effect has no UniqId yet, so the track is passed as the selected item and the
        ' dialog creates the effect under it. On a later edit the effect itself is passed. The
        ' pause test shows that this keeps its UniqId and its link to the track.
        Dim selected As PlayListItemBaseModel = If(effect.UniqId Is Nothing, CType(track, PlayListItemBaseModel), effect)
        ' The form type comes from the effect's own GetEditForm and is built through its
        ' (selected, effect) constructor. A form without that constructor makes CreateInstance
        ' throw MissingMethodException.
        Dim dialog As T = CType(Activator.CreateInstance(effect.GetEditForm(), New Object() {selected, effect}), T)
        dialog.Show()
        ' Every effect dialog allows positions up to 100000 and opens at the effect's current
        ' EffectPosition.
        Assert.Equal(100000, dialog.PositionNumeric.Maximum)
        Assert.Equal(CDec(effect.EffectPosition), dialog.PositionNumeric.Value)
        dialog.PositionNumeric.Value = position
        change(dialog)
        ' OK must both store the values and close with DialogResult.OK. The dialog is returned so
        ' callers can inspect it further.
        ok(dialog).PerformClick()
        Assert.Equal(DialogResult.OK, dialog.DialogResult)
        Return dialog
    End Function

    <Fact>
    Public Sub PauseIsAddedAndEdited()
        Dim effect As New PauseEffectModel()
        ' The stop box is in seconds, so 3 becomes StopLength 3000, while position 1500 is stored
        ' unchanged.
        Edit(Of PauseEffectDialog)(effect, 1500, Sub(d) d.StopLengthNumeric.Value = 3, Function(d) d.OkButton)
        Assert.Equal({1500, 3000}, {effect.EffectPosition, effect.StopLength})
        Assert.Equal(track.UniqId, effect.MusicFileItemModelUniqId)
        Dim id As String = effect.UniqId
        Assert.NotNull(id)
        ' Reopening shows the stored 3000 ms as 3 again, and 5 is saved as 5000.
        Edit(Of PauseEffectDialog)(effect, 2000, Sub(d)
                                                     Assert.Equal(3D, d.StopLengthNumeric.Value)
                                                     d.StopLengthNumeric.Value = 5
                                                 End Sub, Function(d) d.OkButton)
        Assert.Equal({2000, 5000}, {effect.EffectPosition, effect.StopLength})
        Assert.Equal(id, effect.UniqId)
    End Sub

    <Fact>
    Public Sub JumpIsAddedAndEdited()
        Dim effect As New JumpEffectModel()
        ' The jump box is in milliseconds and is stored as entered.
        Edit(Of JumpEffectDialog)(effect, 1000, Sub(d) d.JumpTimeNumeric.Value = 50000, Function(d) d.OkButton)
        Assert.Equal(50000, effect.JumpToTime)
        Edit(Of JumpEffectDialog)(effect, 1000, Sub(d)
                                                    ' The track bar is positioned from the stored
                                                    ' JumpToTime, 50000.
                                                    Assert.Equal(50000, d.JumpTrackBar.Value)
                                                    d.JumpTimeNumeric.Value = 70000
                                                End Sub, Function(d) d.OkButton)
        Assert.Equal(70000, effect.JumpToTime)
    End Sub

    <Fact>
    Public Sub VolumeIsAddedAndEdited()
        Dim effect As New VolumeEffectModel()
        ' 40 percent is stored as byte 102. On reopening, the track bar shows that raw byte rather
        ' than the percentage.
        Edit(Of VolumeEffectForm)(effect, 1000, Sub(d) d.PercentNumeric.Value = 40, Function(d) d.OkButton)
        Assert.Equal(CByte(102), effect.Volume)
        Edit(Of VolumeEffectForm)(effect, 1000, Sub(d)
                                                    Assert.Equal(102, d.VolumeTrackBar.Value)
                                                    d.PercentNumeric.Value = 100
                                                End Sub, Function(d) d.OkButton)
        Assert.Equal(CByte(255), effect.Volume)
    End Sub

    <Fact>
    Public Sub PanningIsAddedAndEdited()
        Dim effect As New PanningEffectModel()
        ' Bar 0 saves -127 and bar 254 saves 127, an offset of 127.
        Edit(Of PanningEffectDialog)(effect, 1000, Sub(d) d.PanningTrackBar.Value = 0, Function(d) d.OkButton)
        Assert.Equal(-127, effect.Panning)
        Edit(Of PanningEffectDialog)(effect, 1000, Sub(d)
                                                       Assert.Equal(0, d.PanningTrackBar.Value)
                                                       d.PanningTrackBar.Value = 254
                                                   End Sub, Function(d) d.OkButton)
        Assert.Equal(127, effect.Panning)
    End Sub

    <Fact>
    Public Sub EqualizerIsAddedFromPresetAndEdited()
        Dim effect As New EqualizerEffectModel()
        ' The Rock preset is read directly from its file so the form's result can be compared with
        ' it.
        Dim rock As EqualizerDataModel = EqualizerLoader.LoadEqualizerData(EqualizerLoader.GetEqualizerFiles().Single(Function(f) f.Title = "Rock").FilePath)
        Edit(Of EqualizerEffectForm)(effect, 1000, Sub(d)
                                                       ' Selecting the preset by exact title and pressing
                                                       ' load fills the sliders with the file's values.
                                                       d.PresetComboBox.SelectedIndex = d.PresetComboBox.FindStringExact("Rock")
                                                       d.LoadPresetButton.PerformClick()
                                                       d.OnCheckBox.Checked = True
                                                   End Sub, Function(d) d.OkButton)
        ' Sliders hold 63 - value, so the preset's slider positions are saved mirrored.
        Assert.Equal({63 - rock.H70, 63 - rock.H1K, 63 - rock.H16K}, {effect.H70, effect.H1K, effect.H16K})
        Assert.True(effect.EqOn)
        Edit(Of EqualizerEffectForm)(effect, 1000, Sub(d)
                                                       ' Reopening mirrors the stored value back, so the
                                                       ' slider shows the preset's own value again. Setting
                                                       ' 63 saves 63 - 63 = 0.
                                                       Assert.Equal(rock.H70, d.Slider70.Value)
                                                       d.Slider70.Value = 63
                                                   End Sub, Function(d) d.OkButton)
        Assert.Equal(0, effect.H70)
    End Sub

End Class
