''' <summary>
''' 復号後のライセンス情報（カンマ区切りの3項目）
''' </summary>
Public NotInheritable Class SplitTriple

    ''' <summary>
    ''' 1番目の項目
    ''' </summary>
    Public Name As String

    ''' <summary>
    ''' 2番目の項目
    ''' </summary>
    Public FirstValue As Integer

    ''' <summary>
    ''' 3番目の項目
    ''' </summary>
    Public SecondValue As Integer

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="information">復号後のライセンス情報</param>
    ''' <remarks>解析に失敗した場合は、SettingsParseExceptionをスローする</remarks>
    Public Sub New(ByVal information As String)

        ' A null input or any conversion failure, for example "abc,x,20", is wrapped in
        ' SettingsParseException with the inner message kept.
        Dim parts() As String
        Try
            parts = information.Split(","c)
            ' The split must yield exactly three parts; "abc,10" or "a,1,2,3" both fail here.
            If parts.Length <> 3 Then
                Throw New FormatException("諸経費ファイルのフォーマットが不正です")
            End If

            Me.Name = parts(0)
            ' CInt converts the second and third fields, so "abc,10,20" gives 10 and 20.
            Me.FirstValue = CInt(parts(1))
            Me.SecondValue = CInt(parts(2))

        Catch ex As Exception
            Throw New SettingsParseException(ex.Message, ex)
        End Try

    End Sub

End Class
