''' <summary>
''' ライセンス情報の解析失敗時のException
''' </summary>
Public NotInheritable Class SettingsParseException : Inherits ApplicationException

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="message"></param>
    ''' <param name="innerException"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        ' SplitTriple wraps any parse failure in this type, and the licence check turns it into
        ' ILLEGAL_STATE.
        MyBase.New(message, innerException)
    End Sub

End Class
