' Edits an equalizer effect model in a dialog. On load it fills a preset list and, if the model
' already has a UniqId, copies its on/auto flags and eleven levels into checkboxes and sliders. OK
' writes the controls back into the same model object and closes with DialogResult.OK, while
' Cancel changes no field. ConvertEqData maps levels between model and slider in both directions,
' and one shared scroll handler shows the level being dragged.
Imports SpecialController.Model.Effect

Public NotInheritable Class EqualizerEffectForm
    Inherits EffectSettingsForm

    Public Sub New(ByVal m As PlayListItemBaseModel, ByVal be As EffectBaseModel)
        MyBase.New(m, be)
        Call Me.InitializeComponent()
    End Sub
    Private Sub EqualizerEffectForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Each file model is bound whole: the combo shows its Title, and SelectedValue returns its
        ' FilePath, which LoadPresetButton_Click passes to the loader.
        Dim eqListData As List(Of EqualizerFileModel) = EqualizerLoader.GetEqualizerFiles()
        With Me.PresetComboBox
            .DisplayMember = "Title"
            .ValueMember = "FilePath"
            .DataSource = eqListData
        End With

        ' CType throws InvalidCastException if the effect model passed in is not an
        ' EqualizerEffectModel.
        Dim em As EqualizerEffectModel = CType(Me._effectModel, EqualizerEffectModel)

        ' A model without a UniqId is treated as new, and the controls keep their designer values.
        If em.UniqId Is Nothing = False Then
            With em
                Me.OnCheckBox.Checked = .EqOn
                Me.AutoCheckBox.Checked = .EqAuto
                Me.SliderPreAmp.Value = ConvertEqData(.PreAmp)
                Me.Slider70.Value = ConvertEqData(.H70)
                Me.Slider180.Value = ConvertEqData(.H180)
                Me.Slider320.Value = ConvertEqData(.H320)
                Me.Slider600.Value = ConvertEqData(.H600)
                Me.Slider1K.Value = ConvertEqData(.H1K)
                Me.Slider3K.Value = ConvertEqData(.H3K)
                Me.Slider6K.Value = ConvertEqData(.H6K)
                Me.Slider12K.Value = ConvertEqData(.H12K)
                Me.Slider14K.Value = ConvertEqData(.H14K)
                Me.Slider16K.Value = ConvertEqData(.H16K)
            End With
        End If
    End Sub
    ''' <summary>
    ''' Mirrors a value around 63 (63 minus the value), so the same function converts model to
    ''' slider and back: 0 becomes 63, 63 becomes 0, 32 becomes 31. Convert.ToInt32 rounds a Decimal
    ''' to the nearest whole number, ties to even.
    ''' </summary>
    Private Shared Function ConvertEqData(ByVal ed As Decimal) As Integer
        Return (Convert.ToInt32(ed) - 63) * -1
    End Function

    Private Sub OkButton_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click

        Dim em As EqualizerEffectModel = CType(Me._effectModel, EqualizerEffectModel)
        With em
            .EffectPosition = Me.GetPositionValue()
            .MusicFileItemModelUniqId = Me._musicFile.UniqId
            .EqOn = Me.OnCheckBox.Checked
            .EqAuto = Me.AutoCheckBox.Checked
            .PreAmp = ConvertEqData(Me.SliderPreAmp.Value)
            .H70 = ConvertEqData(Me.Slider70.Value)
            .H180 = ConvertEqData(Me.Slider180.Value)
            .H320 = ConvertEqData(Me.Slider320.Value)
            .H600 = ConvertEqData(Me.Slider600.Value)
            .H1K = ConvertEqData(Me.Slider1K.Value)
            .H3K = ConvertEqData(Me.Slider3K.Value)
            .H6K = ConvertEqData(Me.Slider6K.Value)
            .H12K = ConvertEqData(Me.Slider12K.Value)
            .H14K = ConvertEqData(Me.Slider14K.Value)
            .H16K = ConvertEqData(Me.Slider16K.Value)
            ' A GUID is assigned only when none exists, which makes the Load handler restore these
            ' values the next time this model is edited.
            If .UniqId is Nothing Then .UniqId = Guid.NewGuid.ToString
        End With


        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LoadPresetButton_Click(sender As System.Object, e As System.EventArgs) Handles LoadPresetButton.Click

        ' With an empty preset list SelectedValue is Nothing, and there is nothing to load.
        If Me.PresetComboBox.SelectedValue Is Nothing Then Return
        ' Preset values go onto the sliders as they are, without ConvertEqData, and the pre-amp
        ' slider keeps its current value.
        Dim eqModel As EqualizerDataModel = EqualizerLoader.LoadEqualizerData(Me.PresetComboBox.SelectedValue.ToString)
        With eqModel
            Me.Slider70.Value = .H70
            Me.Slider180.Value = .H180
            Me.Slider320.Value = .H320
            Me.Slider600.Value = .H600
            Me.Slider1K.Value = .H1K
            Me.Slider3K.Value = .H3K
            Me.Slider6K.Value = .H6K
            Me.Slider12K.Value = .H12K
            Me.Slider14K.Value = .H14K
            Me.Slider16K.Value = .H16K
        End With

    End Sub

    Private Sub Slider_Scroll(sender As System.Object, e As System.EventArgs) Handles Slider16K.Scroll, Slider14K.Scroll, Slider12K.Scroll, Slider6K.Scroll, Slider3K.Scroll, Slider1K.Scroll, Slider600.Scroll, Slider320.Scroll, Slider180.Scroll, Slider70.Scroll, SliderPreAmp.Scroll
        Dim statusText As New System.Text.StringBuilder
        Dim tbar As TrackBar = CType(sender, TrackBar)
        ' Centres the position at 32 and scales each side to 12: 31 steps above, 32 below, so 63
        ' gives +12.0 and 0 gives -12.0. Example: 48 gives 16/31*12 = 6.19, rounded to 6.2.
        Dim trackVal As Integer = tbar.Value - 32
        Dim retVal As Double = 0
        If trackVal >= 0 Then
            retVal = Math.Round(trackVal / 31 * 12, 1, MidpointRounding.AwayFromZero)
        Else
            retVal = Math.Round((trackVal / 32 * 12), 1, MidpointRounding.AwayFromZero)
        End If
        If tbar.Equals(Me.SliderPreAmp) Then
            statusText.Append("Pre")
        ElseIf tbar.Equals(Me.Slider70) Then
            statusText.Append("70")
        ElseIf tbar.Equals(Me.Slider180) Then
            statusText.Append("180")
        ElseIf tbar.Equals(Me.Slider320) Then
            statusText.Append("320")
        ElseIf tbar.Equals(Me.Slider600) Then
            statusText.Append("600")
        ElseIf tbar.Equals(Me.Slider1K) Then
            statusText.Append("1K")
        ElseIf tbar.Equals(Me.Slider3K) Then
            statusText.Append("3K")
        ElseIf tbar.Equals(Me.Slider6K) Then
            statusText.Append("6K")
        ElseIf tbar.Equals(Me.Slider12K) Then
            statusText.Append("12K")
        ElseIf tbar.Equals(Me.Slider14K) Then
            statusText.Append("14K")
        ElseIf tbar.Equals(Me.Slider16K) Then
            statusText.Append("16K")
        Else
            statusText.Append(" "c)
        End If
        ' The first format section covers positive values and zero, so 0 shows as +00.0; with the
        ' 1K slider at 48 the label reads 1K+06.2 dB/oct.
        statusText.Append(Format(retVal, "+00.0;-00.0"))
        statusText.Append(" "c)
        If tbar.Equals(Me.SliderPreAmp) Then
            statusText.Append("dB")
        Else
            statusText.Append("dB/oct")
        End If
        Me.StatusLabel.Text = statusText.ToString

    End Sub
End Class
