Imports System.Xml.Serialization

''' <summary>
''' 再生順に並ぶ項目の基底クラス
''' </summary>
Public MustInherit Class MusicItemBase
    Inherits PlayListItemBaseModel

    ''' <summary>
    ''' 再生順の並べ替えに使う値. プレイリスト表示のたびに位置で振り直される.
    ''' </summary>
    <XmlIgnore()>
    Public Property SortKey As Integer

End Class
