''' <summary>
''' データ保存失敗時のException
''' </summary>
Public NotInheritable Class DataSaveException : Inherits ApplicationException

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="message"></param>
    ''' <param name="innerException"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        ' SaveModel wraps every save failure in this type with an empty message and keeps the
        ' cause.
        MyBase.New(message, innerException)
    End Sub

End Class
