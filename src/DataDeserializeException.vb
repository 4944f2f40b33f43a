''' <summary>
''' デシリアライズ失敗時のException
''' </summary>
Public NotInheritable Class DataDeserializeException : Inherits DataLoadException

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="message"></param>
    ''' <param name="innerException">ラップする元のException</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        ' Derives from DataLoadException, so any handler catching DataLoadException also receives
        ' this type.
        MyBase.New(message, innerException)
    End Sub

End Class
