''' <summary>
''' ファイルフォーマットが不正の場合のException
''' </summary>
Public NotInheritable Class DataFormatException : Inherits ApplicationException

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="message"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal message As String)
        ' Carries no inner exception; thrown when a file's stored hash does not match.
        MyBase.New(message)
    End Sub

End Class
