''' <summary>
''' Thrown when the player's registry entry is missing or launching fails.
''' </summary>
Public NotInheritable Class ProcessLaunchException
    Inherits ApplicationException

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

End Class
