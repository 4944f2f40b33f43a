''' <summary>
''' 登録された楽曲ファイルの一覧. 位置と MusicGuid のどちらでも引ける.
''' </summary>
Public Class MusicFileList
    Inherits List(Of MusicFileModel)

    ''' <summary>
    ''' MusicGuid が一致するファイルを返す. 無い場合は Nothing.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal musicGuid As String) As MusicFileModel
        Get
            Return Me.Find(Function(file) file.MusicGuid = musicGuid)
        End Get
    End Property

End Class
