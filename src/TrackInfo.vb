''' <summary>
''' 番号・タイトル・備考を保持する
''' </summary>
Public NotInheritable Class TrackInfo

    ''' <summary>
    ''' 番号
    ''' </summary>
    Private _index As Integer

    ''' <summary>
    ''' タイトル
    ''' </summary>
    Private _title As String

    ''' <summary>
    ''' 備考
    ''' </summary>
    Private _note As String

    ''' <summary>
    ''' 番号を取得します
    ''' </summary>
    Public Function GetIndex() As Integer
        ' A plain holder with no validation. The strings stay Nothing and the index stays 0 until
        ' they are set, so callers must handle unset values.
        Return _index
    End Function

    ''' <summary>
    ''' 番号を設定します
    ''' </summary>
    Public Sub SetIndex(ByVal value As Integer)
        _index = value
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
    ''' 備考を取得します
    ''' </summary>
    Public Function GetNote() As String
        Return _note
    End Function

    ''' <summary>
    ''' 備考を設定します
    ''' </summary>
    Public Sub SetNote(ByVal value As String)
        _note = value
    End Sub

End Class
