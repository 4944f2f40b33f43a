' Edits a jump effect that moves playback to a chosen time in the item's music file, using a track
' bar and a numeric box that are kept in step and both capped at the music length times 1000. Load
' fills the controls only when the effect already has an id. OK copies the slider value, position
' and music file id into the shared effect model, and assigns a new id only to new effects.
Imports SpecialController.Model.Effect

Public NotInheritable Class JumpEffectDialog
    Inherits EffectSettingsForm

    Sub New(e As PlayListItemBaseModel, effect As EffectBaseModel)
        MyBase.New(e, effect)

        InitializeComponent()
    End Sub

    Private Sub JumpEffectDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim EFF = CType(Me._effectModel, JumpEffectModel)
        Dim musicLength As Integer = DataModelStore.GetModel().MusicFile(Me._musicFile.MusicGuid).MusicLength

        ' For a music length of 180 the limit is 180000, and TickFrequency below becomes 18000,
        ' which gives ten tick intervals.
        Me.JumpTrackBar.Maximum = musicLength * 1000
        Me.JumpTimeNumeric.Maximum = musicLength * 1000
        Me.JumpTrackBar.TickFrequency = Me.JumpTrackBar.Maximum / 10

        If Not EFF.UniqId Is Nothing Then
            Me.JumpTimeNumeric.Value = EFF.JumpToTime
            Me.JumpTrackBar.Value = EFF.JumpToTime
        End If
    End Sub

    Private Sub JumpTrackBar_Scroll(sender As Object, e As EventArgs) Handles JumpTrackBar.Scroll

        Me.JumpTimeNumeric.Value = Me.JumpTrackBar.Value
    End Sub

    Private Sub JumpTimeNumeric_ValueChanged(sender As Object, e As EventArgs) Handles JumpTimeNumeric.ValueChanged

        Me.JumpTrackBar.Value = Me.JumpTimeNumeric.Value
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Dim EFF = CType(Me._effectModel, JumpEffectModel)
        With EFF
            .EffectPosition = Me.GetPositionValue()
            .MusicFileItemModelUniqId = Me._musicFile.UniqId
            .JumpToTime = Me.JumpTrackBar.Value

            If .UniqId Is Nothing Then
                .UniqId = Guid.NewGuid().ToString()
            End If
        End With

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
