''' <summary>
''' Thrown when the running player's file version is below the supported minimum.
''' </summary>
Public NotInheritable Class UnsupportedVersionException
    Inherits ApplicationException

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

End Class
