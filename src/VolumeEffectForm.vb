' Dialog for editing a volume effect, where a 0–255 track bar value is mirrored as a percentage in
' a numeric box. On load it shows the stored volume, or the track bar's default if the effect has
' no id yet. Scroll and ValueChanged keep the two controls in step. OK writes the position, music
' file id and volume back into the shared effect model.
Imports SpecialController.Model.Effect

''' <summary>
''' 音量設定エフェクト
''' </summary>
Public NotInheritable Class VolumeEffectForm
    Inherits EffectSettingsForm

    Public Sub New(ByVal PlayListItemBase As PlayListItemBaseModel, ByVal EffectBase As EffectBaseModel)
        MyBase.New(PlayListItemBase, EffectBase)
        InitializeComponent()

    End Sub

    Private Sub VolumeEffectForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim EffectModel = CType(Me._effectModel, VolumeEffectModel)

        If EffectModel.UniqId IsNot Nothing Then
            PercentNumeric.Value = CType(EffectModel.Volume / 255, Decimal) * 100
            ' Setting PercentNumeric above raises ValueChanged, which rounds the track bar. This
            ' line runs after it so the exact stored byte wins.
            VolumeTrackBar.Value = CType(EffectModel.Volume, Integer)
        Else
            PercentNumeric.Value = CType(VolumeTrackBar.Value / 255, Decimal) * 100
        End If

    End Sub

    Private Sub VolumeTrackBar_Scroll(sender As Object, e As EventArgs) Handles VolumeTrackBar.Scroll
        ' Flooring plus the reverse conversion can snap the bar: 200 → 78% → CInt(198.9) = 199.
        PercentNumeric.Value = CDec(Math.Floor(VolumeTrackBar.Value / 255 * 100))
    End Sub

    Private Sub PercentNumeric_ValueChanged(sender As Object, e As EventArgs) Handles PercentNumeric.ValueChanged
        VolumeTrackBar.Value = CInt(Convert.ToDouble(PercentNumeric.Value) * 0.01 * 255)
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Dim EffectModel = CType(Me._effectModel, VolumeEffectModel)
        With EffectModel
            .EffectPosition = Me.GetPositionValue()
            .MusicFileItemModelUniqId = Me._musicFile.UniqId
            .Volume = CType(VolumeTrackBar.Value, Byte)
            If .UniqId Is Nothing Then
                ' A new id is assigned only here, so an effect without UniqId is an unsaved one,
                ' as Load assumes.
                .UniqId = System.Guid.NewGuid().ToString()
            End If
        End With

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
