Imports System.Xml.Serialization
Imports SpecialController.Model.Effect

''' <summary>
''' 再生順の1曲. 登録ファイルを MusicGuid で指し、その曲のエフェクトを持つ.
''' </summary>
Public Class MusicFileItemModel
    Inherits MusicItemBase

    ''' <summary>
    ''' This is the key into the library's MusicFile list. The methods below look the file up again
    ''' on every call instead of keeping a reference to it.
    ''' </summary>
    <XmlElement("MusicGuid")>
    Public Property MusicGuid As String

    ''' <summary>
    ''' Each XmlArrayItem lets the serializer write and read one concrete effect type in this list.
    ''' An effect type not listed here cannot be serialized as part of EffectItem.
    ''' </summary>
    <XmlArrayItem(GetType(PauseEffectModel)),
     XmlArrayItem(GetType(JumpEffectModel)),
     XmlArrayItem(GetType(VolumeEffectModel)),
     XmlArrayItem(GetType(PanningEffectModel)),
     XmlArrayItem(GetType(EqualizerEffectModel))>
    Public Property EffectItem As List(Of EffectBaseModel)

    ''' <summary>
    ''' 再生中に最後に取り出したエフェクトの位置. -1 で先頭から.
    ''' </summary>
    <XmlIgnore()>
    Public Property CurrentEffectIndex As Integer = -1

    Public Function GetMusicFileModel() As MusicFileModel
        ' The MusicFileList indexer returns Nothing when no file has this MusicGuid. In that case
        ' the callers below throw on the member access.
        Return DataModelStore.GetModel().MusicFile(Me.MusicGuid)
    End Function

    Public Function GetArtistAndTitle() As String
        Return GetMusicFileModel().ArtistAndTitle
    End Function

    Public Overrides Function GetValueString() As String
        Return TimeFormatter.FormatSeconds(GetMusicFileModel().MusicLength)
    End Function

    ''' <summary>
    ''' 再生開始時にプレーヤーへ送った番号の曲を再生する
    ''' </summary>
    Public Sub PlayMusic(ByVal controller As WinampController)
        controller.PlayTrackAt(GetMusicFileModel().Track)
    End Sub

    ''' <summary>
    ''' Example: with the index at -1 and three effects, this stays true until the index reaches 2.
    ''' </summary>
    Public Function CanGetNextEffectModel() As Boolean
        Return CurrentEffectIndex + 1 < EffectItem.Count
    End Function

    ''' <summary>
    ''' 位置を進めてから取り出すので、先に CanGetNextEffectModel を呼ぶ.
    ''' </summary>
    Public Function GetNextEffectModel() As EffectBaseModel
        ' The index is incremented before the read, so the -1 start yields element 0 on the first
        ' call.
        CurrentEffectIndex += 1
        Return EffectItem(CurrentEffectIndex)
    End Function

    Public Function GetEffectItem(ByVal uniqId As String) As EffectBaseModel
        For Each effect As EffectBaseModel In EffectItem
            If effect.UniqId.Equals(uniqId) Then
                Return effect
            End If
        Next
        ' Reached only when no effect in the list carries the id. The comparison is String.Equals,
        ' which is case-sensitive.
        Throw New ApplicationException("そんなIDは無いです")
    End Function

    Public Function GetEffectItemIndex(ByVal effect As EffectBaseModel) As Integer
        ' Returns -1 when the effect is not in the list.
        Return EffectItem.IndexOf(effect)
    End Function

End Class
