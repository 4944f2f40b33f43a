' Base for XML-serialized playlist effects, each tied to a song by unique ID and a position and
' run against a Winamp controller; subclasses supply Execute, their edit form type and their name.
Imports System.Xml.Serialization

Namespace Effect

   <XmlRoot("EffectBaseModel", Namespace:="http://www.jalvaza.com/")>
   Public MustInherit Class EffectBaseModel
      Inherits PlayListItemBaseModel


      Public MustOverride Sub Execute(command As WinampController)
      ''' <summary>
      ''' 編集フォームを返す
      ''' </summary>
      Public MustOverride Function GetEditForm() As Type

      Protected Sub New()
         'XMLシリアライズ用
      End Sub

      ''' <summary>
      ''' 機能位置
      ''' </summary>
      <XmlElement("EffectPosition")>
      Public Property EffectPosition As Integer

      <XmlElement("MusicFileItemModelUniqId")>
      Public Property MusicFileItemModelUniqId As String

      ''' <summary>
      ''' ２重起動防止用 番組シーケンスのフォームに記録する固有値
      ''' </summary>
      <XmlIgnore()>
      Public Property UniqSortKey As Integer

      Private _efectName As String
      ''' <summary>
      ''' Read-only, so XmlSerializer leaves it out; subclasses set it through SetEffectName.
      ''' </summary>
      Public ReadOnly Property EffectName As String
         Get
            Return _efectName
         End Get
      End Property

      Protected Sub SetEffectName(effectName As String)
         _efectName = effectName
      End Sub

      ''' <summary>
      ''' 親の楽曲を取得する
      ''' </summary>
      Public Function GetParent() As Model.MusicFileItemModel

         ' Searches the shared model's play sequence, so it throws ApplicationException when no
         ' song has this ID.
         Return DataModelStore.GetModel().GetMusicFileFromUniqId(Me.MusicFileItemModelUniqId)

      End Function


   End Class

End Namespace
