' Edits a pause effect whose stop length is stored in thousandths but shown in the numeric box in
' whole units, capped at the music file's length. Load fills the box only for an existing effect.
' OK writes the values back and gives new effects an id.
Imports SpecialController.Model.Effect

Public NotInheritable Class PauseEffectDialog
    Inherits EffectSettingsForm

    Sub New(e As PlayListItemBaseModel, effect As EffectBaseModel)
        MyBase.New(e, effect)

        InitializeComponent()
    End Sub

    Private Sub PauseEffectDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim EFF = CType(Me._effectModel, PauseEffectModel)

        Me.StopLengthNumeric.Maximum = EFF.GetParent().GetMusicFileModel().MusicLength

        If Not EFF.UniqId Is Nothing Then
            ' Edit Mode
            ' fill data
            Me.StopLengthNumeric.Value = Math.Max(Me.StopLengthNumeric.Minimum, EFF.StopLength / 1000D)
        End If


    End Sub


    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Dim EFF = CType(Me._effectModel, PauseEffectModel)
        With EFF
            .EffectPosition = Me.GetPositionValue()
            .MusicFileItemModelUniqId = Me._musicFile.UniqId
            .StopLength = Me.StopLengthNumeric.Value * 1000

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
