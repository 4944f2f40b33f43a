Imports System.Xml.Serialization

Namespace Effect

   ''' <summary>
   ''' ジャンプエフェクト: JumpToTime ミリ秒の位置へ移る
   ''' </summary>
   Public Class JumpEffectModel
      Inherits EffectBaseModel

      Public Sub New()
         SetEffectName("ジャンプ")
      End Sub

      ''' <summary>
      ''' 移動先(ミリ秒)
      ''' </summary>
      <XmlElement("JumpToTime")>
      Public Property JumpToTime As Integer

      ''' <summary>
      ''' Sends JumpToTime to the player as a seek, unchanged. This method does not compare it with
      ''' the track's length.
      ''' </summary>
      Public Overrides Sub Execute(command As WinampController)
         command.SeekTo(JumpToTime)
      End Sub

      Public Overrides Function GetEditForm() As Type
         Return GetType(JumpEffectDialog)
      End Function

      ''' <summary>
      ''' Shows the target as a formatted time rather than as the raw millisecond count.
      ''' </summary>
      Public Overrides Function GetValueString() As String
         Return TimeFormatter.FormatMilliseconds(JumpToTime)
      End Function

   End Class

End Namespace
