''' <summary>
''' Process フォルダのイコライザープリセットファイル
''' </summary>
Public Class EqualizerFileModel

    ''' <summary>
    ''' 拡張子を除いたファイル名
    ''' </summary>
    Public Property Title As String

    Public Property FilePath As String

End Class
