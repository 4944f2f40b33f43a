''' <summary>
''' 長さ・タイトル・パスを保持する
''' </summary>
Public NotInheritable Class TrackInfo

    ''' <summary>
    ''' 長さ
    ''' </summary>
    Private _length As Integer

    ''' <summary>
    ''' タイトル
    ''' </summary>
    Private _title As String

    ''' <summary>
    ''' パス
    ''' </summary>
    Private _path As String

    ''' <summary>
    ''' 長さを取得します
    ''' </summary>
    Public Function GetLength() As Integer
        ' A plain holder with no validation. The strings stay Nothing and the length stays 0 until
        ' they are set, so callers must handle unset values.
        Return _length
    End Function

    ''' <summary>
    ''' 長さを設定します
    ''' </summary>
    Public Sub SetLength(ByVal value As Integer)
        _length = value
    End Sub

    ''' <summary>
    ''' タイトルを取得します
    ''' </summary>
    Public Function GetTitle() As String
        Return _title
    End Function

    ''' <summary>
    ''' タイトルを設定します
    ''' </summary>
    Public Sub SetTitle(ByVal value As String)
        _title = value
    End Sub

    ''' <summary>
    ''' パスを取得します
    ''' </summary>
    Public Function GetPath() As String
        Return _path
    End Function

    ''' <summary>
    ''' パスを設定します
    ''' </summary>
    Public Sub SetPath(ByVal value As String)
        _path = value
    End Sub

End Class
