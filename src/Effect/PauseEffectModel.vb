Imports System.Xml.Serialization

Namespace Effect

   ''' <summary>
   ''' 一時停止エフェクト: StopLength ミリ秒止めてから再開する
   ''' </summary>
   Public Class PauseEffectModel
      Inherits EffectBaseModel

      Public Sub New()
         SetEffectName("一時停止")
      End Sub

      ''' <summary>
      ''' 停止時間(ミリ秒)
      ''' </summary>
      <XmlElement("StopLength")>
      Public Property StopLength As Integer

      ''' <summary>
      ''' The calling thread is blocked for StopLength milliseconds between pause and resume, so
      ''' later effects of this track wait until this returns. A StopLength of 0 resumes at once.
      ''' </summary>
      Public Overrides Sub Execute(command As WinampController)
         command.PauseIfPlaying()
         Threading.Thread.Sleep(StopLength)
         command.ResumeIfPaused()
      End Sub

      Public Overrides Function GetEditForm() As Type
         Return GetType(PauseEffectDialog)
      End Function

      ''' <summary>
      ''' The value column shows the stop length as a formatted time.
      ''' </summary>
      Public Overrides Function GetValueString() As String
         Return TimeFormatter.FormatMilliseconds(StopLength)
      End Function

   End Class

End Namespace
