Imports System.Text

''' <summary>
''' 再生順の1項目
''' </summary>
Public NotInheritable Class SequenceEntry

    ''' <summary>
    ''' 番号
    ''' </summary>
    Private _index As Integer

    ''' <summary>
    ''' 再生位置
    ''' </summary>
    Private _position As Integer

    ''' <summary>
    ''' テキスト
    ''' </summary>
    Private _text As String

    ''' <summary>
    ''' 再生状態
    ''' </summary>
    Private _mode As WinampController.PlaybackState

    ''' <summary>
    ''' 番号を取得します
    ''' </summary>
    Public Function GetIndex() As Integer
        Return _index
    End Function

    ''' <summary>
    ''' 番号を設定します
    ''' </summary>
    Public Sub SetIndex(ByVal value As Integer)
        _index = value
    End Sub

    ''' <summary>
    ''' 再生位置を取得します
    ''' </summary>
    Public Function GetPosition() As Integer
        Return _position
    End Function

    ''' <summary>
    ''' 再生位置を設定します
    ''' </summary>
    Public Sub SetPosition(ByVal value As Integer)
        _position = value
    End Sub

    ''' <summary>
    ''' テキストを取得します
    ''' </summary>
    Public Function GetText() As String
        Return _text
    End Function

    ''' <summary>
    ''' テキストを設定します
    ''' </summary>
    Public Sub SetText(ByVal value As String)
        _text = value
    End Sub

    ''' <summary>
    ''' 再生状態を取得します
    ''' </summary>
    Public Function GetMode() As WinampController.PlaybackState
        Return _mode
    End Function

    ''' <summary>
    ''' 再生状態を設定します
    ''' </summary>
    Public Sub SetMode(ByVal value As WinampController.PlaybackState)
        _mode = value
    End Sub

    ''' <summary>
    ''' カンマ区切りの文字列にする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToString() As String
        ' Writes the fields in the order index, mode, position, text, with the mode as its enum name.
        ' The text goes last and is written as is, so any comma inside it cannot be told apart
        ' from a separator when the line is split.
        Dim sb As New StringBuilder()
        sb.Append(Format(GetIndex(), ""))
        sb.Append(","c)
        sb.Append(GetMode().ToString())
        sb.Append(","c)
        sb.Append(Format(GetPosition(), ""))
        sb.Append(","c)
        sb.Append(GetText())
        Return sb.ToString()
    End Function

End Class
