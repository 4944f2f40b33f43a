' Edits a panning effect through a track bar whose value is the stored panning shifted up by 127.
' Load fills the bar only for an effect that already has an id. OK writes the position, music file
' id and panning back, and assigns a new id only when none exists.
Imports SpecialController.Model.Effect

Public NotInheritable Class PanningEffectDialog
    Inherits EffectSettingsForm

    Sub New(e As PlayListItemBaseModel, effect As EffectBaseModel)
        MyBase.New(e, effect)

        InitializeComponent()

    End Sub

    Private Sub PanningEffectDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim EFF = CType(Me._effectModel, PanningEffectModel)

        If Not EFF.UniqId Is Nothing Then
            ' in edit
            Me.PanningTrackBar.Value = EFF.Panning + 127
        End If
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Dim EFF = CType(Me._effectModel, PanningEffectModel)
        With EFF
            .EffectPosition = Me.GetPositionValue()
            .MusicFileItemModelUniqId = Me._musicFile.UniqId
            ' Reverses the offset applied in Load, so a bar value of 200 stores 73 and 127 stores
            ' 0.
            .Panning = Me.PanningTrackBar.Value - 127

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
