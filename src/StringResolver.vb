''' <summary>
''' The program's own texts are kept out of this source behind numbers. This stands in for the
''' lookup with one rule for every id: the id itself followed by "|*". The names stay unique, and a
''' dialog filter built from one is well formed and lists all files.
''' </summary>
Public NotInheritable Class StringResolver

    Public Shared Function ResolveString(ByVal id As Integer) As String
        Return id.ToString() & "|*"
    End Function

End Class
