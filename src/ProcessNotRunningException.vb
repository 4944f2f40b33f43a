''' <summary>
''' Thrown by WinampProcess handle getters once the player process has exited.
''' </summary>
Public NotInheritable Class ProcessNotRunningException
    Inherits ApplicationException

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

End Class
