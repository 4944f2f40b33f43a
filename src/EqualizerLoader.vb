Imports System.Xml.Serialization
Imports System.IO

''' <summary>
''' イコライザーファイルのマネージャ
''' </summary>
Public NotInheritable Class EqualizerLoader

    ''' <summary>
    ''' ファイルのリストを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetEqualizerFiles() As List(Of EqualizerFileModel)

        Dim equalizerFiles As New List(Of EqualizerFileModel)

        ' 保存先ディレクトリ
        Dim directoryPath As String = Path.Combine(Application.StartupPath, "Process")

        ' Only the top level of the Process folder next to the executable is scanned, and a
        ' missing folder gives an empty list.
        If Not Directory.Exists(directoryPath) Then Return equalizerFiles
        Dim fileList As String() = Directory.GetFiles(directoryPath)
        For Each fileName As String In fileList
            ' The comparison is case-sensitive, so a file ending in ".XML" is not listed.
            If ".xml".Equals(Path.GetExtension(fileName)) Then
                Dim equalizerFile As New EqualizerFileModel()

                With equalizerFile
                    ' The title is the file name without its extension, so "Rock.xml" gives
                    ' "Rock".
                    .Title = Path.GetFileNameWithoutExtension(fileName)
                    .FilePath = fileName
                End With

                equalizerFiles.Add(equalizerFile)
            End If
        Next

        Return equalizerFiles
    End Function

    ''' <summary>
    ''' イコライザーファイルを読み込む
    ''' </summary>
    ''' <param name="filePath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <exception cref="DataDeserializeException">ファイルが不正の場合にスローされる</exception>
    ''' <exception cref="DataLoadException">その他のエラー時にスローされる </exception>
    Public Shared Function LoadEqualizerData(filePath As String) As EqualizerDataModel


        Dim xs As New XmlSerializer(GetType(EqualizerDataModel))
        Try
            ' The file is opened read-only, so presets in read-only locations can still be loaded.
            Using fs As New FileStream(filePath, FileMode.Open, FileAccess.Read)
                Dim equalizerModel As EqualizerDataModel = CType(xs.Deserialize(fs), EqualizerDataModel)
                fs.Close()

                Return equalizerModel
            End Using

        Catch ex As InvalidOperationException
            Throw New DataDeserializeException("デシリアライズ（復号処理）に失敗しました:", ex)

        Catch ex As Exception
            Throw New DataLoadException("不明なエラーが発生しました。", ex)

        End Try

    End Function


End Class
