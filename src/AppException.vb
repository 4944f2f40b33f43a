''' <summary>
''' アプリケーションで使うException
''' </summary>
Public NotInheritable Class AppException : Inherits ApplicationException

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="message"></param>
    ''' <param name="innerException"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        ' Passes message and cause to ApplicationException unchanged; the class cannot be
        ' inherited.
        MyBase.New(message, innerException)
    End Sub

End Class
