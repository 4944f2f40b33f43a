''' <summary>
''' 名前・説明・優先度を保持する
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
    ''' 優先度
    ''' </summary>
    Private _priority As Integer

    ''' <summary>
    ''' 名前を取得します
    ''' </summary>
    Public Function GetName() As String
        ' A plain holder with no validation. The strings stay Nothing and the priority stays 0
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
    ''' 優先度を取得します
    ''' </summary>
    Public Function GetPriority() As Integer
        Return _priority
    End Function

    ''' <summary>
    ''' 優先度を設定します
    ''' </summary>
    Public Sub SetPriority(ByVal value As Integer)
        _priority = value
    End Sub

End Class
