' Holds a playlist as an XML document rooted at Data: music files, an ordered play sequence and an
' attribute string, with the file path and a playback cursor kept out of the XML. The cursor
' starts at -1 and advances through CanNextPlay and GetNextPlay.
Imports System.Xml.Serialization


<XmlRoot("Data", Namespace:="http://www.jalvaza.com/")>
Public Class DataModel

   Public Sub New()
      Me.FilePath = Nothing
      ' -1 makes the first GetNextPlay return index 0, and deserialization runs this constructor
      ' too.
      MemorySeqNo = -1
   End Sub

   ''' <summary>
   ''' プレイリストのファイルパス
   ''' </summary>
   <XmlIgnore()>
   Public Property FilePath As String


   Private _MusicFile As MusicFileList

   <XmlElement("MusicFile")>
   Public Property MusicFile As MusicFileList
      Set(value As MusicFileList)
         _MusicFile = value
      End Set
      Get
         Return _MusicFile
      End Get
   End Property

   Private _PlaySequence As List(Of MusicItemBase)
   ''' <summary>
   ''' Sequence items are serialized as MusicFileItemModel elements.
   ''' </summary>
   <XmlArrayItem(GetType(MusicFileItemModel))>
   Public Property PlaySequence() As List(Of MusicItemBase)
      Set(value As List(Of MusicItemBase))
         _PlaySequence = value
      End Set
      Get
         Return _PlaySequence
      End Get
   End Property

   Private _Attribute As String
   <XmlElement("Attribute")>
   Public Property Attribute() As String
      Set(value As String)
         _Attribute = value
      End Set
      Get
         Return _Attribute
      End Get
   End Property

   Public Function GetPlaySequenceIndex(ByVal model As MusicItemBase) As Integer
      Return PlaySequence.IndexOf(model)
   End Function

   Public Function GetMusicFileFromUniqId(ByVal uniqId As String) As MusicFileItemModel
      ' The first matching UniqId wins, and no match throws ApplicationException instead of
      ' returning Nothing.
      For Each musicfile As MusicFileItemModel In PlaySequence
         If musicfile.UniqId.Equals(uniqId) Then
            Return musicfile
         End If
      Next
      Throw New ApplicationException("そんなIDは無いです")
   End Function

   Private _MemorySeqNo As Integer

    <XmlIgnore>
    Public Property MemorySeqNo As Integer
        Get
            Return _MemorySeqNo
        End Get
        Set(value As Integer)
            _MemorySeqNo = value
        End Set
    End Property

   Public Function CanNextPlay() As Boolean
      ' With 3 items and MemorySeqNo 2, 3 < 3 fails, so the end has been reached.
      If MemorySeqNo + 1 < PlaySequence.Count Then
         Return True
      Else
         Return False
      End If
   End Function

   Public Function GetNextPlay() As MusicItemBase
      ' Advances before indexing, so call this only after CanNextPlay returns True.
      MemorySeqNo += 1

      Return PlaySequence(MemorySeqNo)
   End Function

End Class
