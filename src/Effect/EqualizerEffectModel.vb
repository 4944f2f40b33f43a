Imports System.Xml.Serialization

Namespace Effect

   ''' <summary>
   ''' イコライザーエフェクト: 10バンドとプリアンプ(0..63)、オン、自動の値を設定する
   ''' </summary>
   Public Class EqualizerEffectModel
      Inherits EffectBaseModel

      ''' <summary>
      ''' The name set here belongs to the effect kind and is the same for every instance.
      ''' </summary>
      Public Sub New()
         SetEffectName("イコライザー")
      End Sub

      ''' <summary>
      ''' Execute sends EqOn and EqAuto to the player as 1 or 0, under the Gain and AutoLoad band
      ''' ids respectively.
      ''' </summary>
      Public Property EqOn As Boolean
      Public Property EqAuto As Boolean
      Public Property PreAmp As Integer
      ''' <summary>
      ''' Each band holds the mirrored slider value. The edit form's sliders show 63 minus the
      ''' stored value, so a slider at 63 saves 0 and a slider at 0 saves 63.
      ''' </summary>
      Public Property H70 As Integer
      Public Property H180 As Integer
      Public Property H320 As Integer
      Public Property H600 As Integer
      Public Property H1K As Integer
      Public Property H3K As Integer
      Public Property H6K As Integer
      Public Property H12K As Integer
      Public Property H14K As Integer
      Public Property H16K As Integer

      ''' <summary>
      ''' Makes thirteen SetEqualizerBand calls in a fixed order: the ten bands from lowest to
      ''' highest frequency, then the preamp, then the on flag, then the auto flag. Each value is
      ''' passed exactly as stored, with no clamping to 0..63 here.
      ''' </summary>
      Public Overrides Sub Execute(command As WinampController)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq70Hz, H70)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq180Hz, H180)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq320Hz, H320)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq600Hz, H600)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq1kHz, H1K)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq3kHz, H3K)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq6kHz, H6K)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq12kHz, H12K)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq14kHz, H14K)
         command.SetEqualizerBand(WinampController.EqualizerBand.eq16kHz, H16K)
         command.SetEqualizerBand(WinampController.EqualizerBand.PreAmp, PreAmp)
         command.SetEqualizerBand(WinampController.EqualizerBand.Gain, If(EqOn, 1, 0))
         command.SetEqualizerBand(WinampController.EqualizerBand.AutoLoad, If(EqAuto, 1, 0))
      End Sub

      Public Overrides Function GetEditForm() As Type
         Return GetType(EqualizerEffectForm)
      End Function

      ''' <summary>
      ''' The playlist's value column shows only the on state. Band and preamp levels never appear
      ''' there.
      ''' </summary>
      Public Overrides Function GetValueString() As String
         Return If(EqOn, "ON", "OFF")
      End Function

   End Class

End Namespace
