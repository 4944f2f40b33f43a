Imports System.Xml.Serialization

''' <summary>
''' 登録された楽曲ファイル
''' </summary>
Public Class MusicFileModel
    Inherits ProjectData

    ''' <summary>
    ''' MusicFileItemModel.MusicGuid is matched against this value through the MusicFileList
    ''' indexer. This is the only link from a playlist entry to its file.
    ''' </summary>
    <XmlElement("MusicGuid")>
    Public Property MusicGuid As String

    <XmlElement("FilePath")>
    Public Property FilePath As String

    ''' <summary>
    ''' Returned unchanged by MusicFileItemModel.GetArtistAndTitle, which is what the playlist tests
    ''' compare.
    ''' </summary>
    <XmlElement("ArtistAndTitle")>
    Public Property ArtistAndTitle As String

    ''' <summary>
    ''' 曲の長さ(秒). プレーヤーのファイル情報から取る.
    ''' </summary>
    <XmlElement("MusicLength")>
    Public Property MusicLength As Integer

    ''' <summary>
    ''' プレーヤーのプレイリスト上の番号(1から). 再生開始時に設定され、保存されない.
    ''' </summary>
    <XmlIgnore()>
    Public Property Track As Integer

End Class
