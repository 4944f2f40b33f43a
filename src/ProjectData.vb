Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' 保存データの基底クラス. PlaylistHasher はこのデータ文字列からハッシュを作る.
''' </summary>
Public MustInherit Class ProjectData

    ''' <summary>
    ''' 保存される内容を XML 文字列で返す. XmlIgnore の値は含まれない.
    ''' </summary>
    Public Function GetData() As String
        Dim xs As New XmlSerializer(Me.GetType())
        Using writer As New StringWriter()
            xs.Serialize(writer, Me)
            Return writer.ToString()
        End Using
    End Function

End Class
