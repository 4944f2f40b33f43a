''' <summary>
''' イコライザープリセットファイルの内容. 各バンドは 0..63.
''' </summary>
Public Class EqualizerDataModel

    ''' <summary>
    ''' These values are taken straight from a preset file into the form's sliders.
    ''' EqualizerEffectModel then stores 63 minus each one.
    ''' </summary>
    Public Property H70 As Integer
    Public Property H180 As Integer
    Public Property H320 As Integer
    Public Property H600 As Integer
    Public Property H1K As Integer
    Public Property H3K As Integer
    Public Property H6K As Integer
    Public Property H12K As Integer
    Public Property H14K As Integer
    Public Property H16K As Integer

End Class
