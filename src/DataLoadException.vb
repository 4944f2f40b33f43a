''' <summary>
''' データ読み込み失敗時のException
''' </summary>
Public Class DataLoadException : Inherits ApplicationException

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="message"></param>
    ''' <param name="innerException"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        ' Left inheritable so DataDeserializeException can narrow load failures to deserialization
        ' errors.
        MyBase.New(message, innerException)
    End Sub

End Class
