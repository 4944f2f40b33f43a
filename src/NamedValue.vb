''' <summary>
''' 名前・説明・長さを保持する
''' </summary>
Public NotInheritable Class NamedValue

    ''' <summary>
    ''' 名前
    ''' </summary>
    Private _name As String

    ''' <summary>
    ''' 説明
    ''' </summary>
    Private _description As String

    ''' <summary>
    ''' 長さ
    ''' </summary>
    Private _length As Integer

    ''' <summary>
    ''' 名前を取得します
    ''' </summary>
    Public Function GetName() As String
        ' A plain holder with no validation. The strings stay Nothing and the length stays 0
        ' until they are set, so callers must handle unset values.
        Return _name
    End Function

    ''' <summary>
    ''' 名前を設定します
    ''' </summary>
    Public Sub SetName(ByVal value As String)
        _name = value
    End Sub

    ''' <summary>
    ''' 説明を取得します
    ''' </summary>
    Public Function GetDescription() As String
        Return _description
    End Function

    ''' <summary>
    ''' 説明を設定します
    ''' </summary>
    Public Sub SetDescription(ByVal value As String)
        _description = value
    End Sub

    ''' <summary>
    ''' 長さを取得します
    ''' </summary>
    Public Function GetLength() As Integer
        Return _length
    End Function

    ''' <summary>
    ''' 長さを設定します
    ''' </summary>
    Public Sub SetLength(ByVal value As Integer)
        _length = value
    End Sub

End Class
