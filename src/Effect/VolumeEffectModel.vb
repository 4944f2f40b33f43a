Imports System.Xml.Serialization

Namespace Effect

   ''' <summary>
   ''' 音量エフェクト: プレーヤーの音量を 0..255 で設定する
   ''' </summary>
   Public Class VolumeEffectModel
      Inherits EffectBaseModel

      Public Sub New()
         SetEffectName("音量")
      End Sub

      ''' <summary>
      ''' The edit form fills this from a percentage of 255: 40% is stored as 102 and 100% as 255.
      ''' </summary>
      <XmlElement("Volume")>
      Public Property Volume As Byte

      ''' <summary>
      ''' コマンド 122 がプレーヤーの音量を設定する
      ''' </summary>
      Public Overrides Sub Execute(command As WinampController)
         command.SetVolume(Volume)
      End Sub

      Public Overrides Function GetEditForm() As Type
         Return GetType(VolumeEffectForm)
      End Function

      ''' <summary>
      ''' Converts back to a whole percent by rounding down. For example, 200 / 255 * 100 = 78.43,
      ''' which is shown as 78%.
      ''' </summary>
      Public Overrides Function GetValueString() As String
         Return Math.Floor(Volume / 255 * 100) & "%"
      End Function

   End Class

End Namespace
