''' <summary>
''' 3つの整数から組み立てた数値を保持する
''' </summary>
Public NotInheritable Class VersionValue

    ''' <summary>
    ''' 値
    ''' </summary>
    Private _value As Single

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="integerPart"></param>
    ''' <param name="firstDigits"></param>
    ''' <param name="secondDigits"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal integerPart As Integer, ByVal firstDigits As Integer, ByVal secondDigits As Integer)
        ' The parts are joined as text before parsing, so (1, 2, 3) gives 1.23, (1, 0, 5) gives
        ' 1.05 and (1, 10, 5) gives 1.105, and CSng parses it using the current culture.
        SetValue(CSng(CStr(integerPart) & "." & CStr(firstDigits) & CStr(secondDigits)))

    End Sub

    ''' <summary>
    ''' 値を取得します
    ''' </summary>
    Public Function GetValue() As Single
        Return _value
    End Function

    ''' <summary>
    ''' 値を設定します
    ''' </summary>
    Public Sub SetValue(ByVal value As Single)
        _value = value
    End Sub

End Class
