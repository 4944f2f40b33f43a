''' <summary>
''' Turns a duration into text through TimeSpan ticks, where 1 ms is 10,000 ticks, and larger units
''' are dropped. For example, 3,723,000 ms gives 01:02 short and 02:03 otherwise.
''' </summary>
Public NotInheritable Class TimeFormatter
    Public Shared Function FormatMillisecondsShort(time As Long) As String
        Dim data As New TimeSpan(time * 10000)
        Return data.ToString("hh\:mm")
    End Function
    Public Shared Function FormatMilliseconds(time As Long) As String
        Dim data As New TimeSpan(time * 10000)
        Return data.ToString("mm\:ss")
    End Function
    Public Shared Function FormatSeconds(time As Long) As String
        Dim data As New TimeSpan(time * 10000000)
        Return data.ToString("mm\:ss")
    End Function
End Class
