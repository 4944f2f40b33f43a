' Wraps a System.Threading.Timer so it can be halted and resumed with the settings given at
' construction, raising Tick on each callback. Tick runs on a thread-pool thread, so handlers that
' touch the UI must marshal back themselves.
Imports System.Threading

Public NotInheritable Class PausableTimer
    Private timer As System.Threading.Timer
    Private _mscPeriod As Integer
    Private _mscInterval As Integer

    ' VB.NETで使用する場合はHandlesで
    Public Event Tick(sender As Object, e As EventArgs)
    Public Sub New(ByVal period As Integer, ByVal interval As Integer)
        timer = New System.Threading.Timer(New TimerCallback(AddressOf EventHandlerTimer), Nothing, period, interval)
        Me._mscInterval = interval
        Me._mscPeriod = period
    End Sub

    Private Sub EventHandlerTimer()
        RaiseEvent Tick(Me, New EventArgs)
    End Sub
    ''' <summary>
    ''' タイマーを停止する
    ''' </summary>
    Public Sub [Stop]()
        ' An infinite due time keeps the timer from firing until Start is called.
        timer.Change(Threading.Timeout.InfiniteTimeSpan, New TimeSpan(-1))
    End Sub

    ''' <summary>
    ''' タイマーを再開する
    ''' </summary>
    Public Sub Start()
        timer.Change(Me._mscPeriod, Me._mscInterval)
    End Sub

End Class
