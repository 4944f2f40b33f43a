Imports System.Xml.Serialization

Namespace Effect

   ''' <summary>
   ''' パンニングエフェクト: 左右の定位を -127..127 で設定する
   ''' </summary>
   Public Class PanningEffectModel
      Inherits EffectBaseModel

      Public Sub New()
         SetEffectName("パンニング")
      End Sub

      ''' <summary>
      ''' Stored as -127..127. The edit dialog's track bar runs 0..254 with an offset of 127, so bar
      ''' 0 saves -127 and bar 254 saves 127.
      ''' </summary>
      <XmlElement("Panning")>
      Public Property Panning As Integer

      ''' <summary>
      ''' コマンド 123 がプレーヤーのパンニングを設定する
      ''' </summary>
      Public Overrides Sub Execute(command As WinampController)
         command.SetPanning(Panning)
      End Sub

      Public Overrides Function GetEditForm() As Type
         Return GetType(PanningEffectDialog)
      End Function

      ''' <summary>
      ''' Shows the signed number itself, for example -40.
      ''' </summary>
      Public Overrides Function GetValueString() As String
         Return Panning.ToString()
      End Function

   End Class

End Namespace
