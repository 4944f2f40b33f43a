' Keeps one DataModel in shared state, tied to a shared file path that callers set before calling
' GetModel. GetModel loads through CreateData on first use or when the path differs from the held
' model's FilePath, and otherwise returns the held instance. CreateData reads and hash-checks the
' XML file when it exists, or builds an empty model, and records a list hash as the baseline for
' IsModified. SaveModel writes the model with a fresh integrity hash and resets that baseline.
' HasContent, IsModified and SaveModel use the held model, so GetModel or ReloadModel must run
' first.
Imports System.Xml.Serialization
Imports System.IO

''' <summary>
''' データファイルのマネージャ
''' </summary>
Public NotInheritable Class DataModelStore

    ''' <summary>
    ''' データファイルのパス
    ''' </summary>
    Private Shared _filePath As String

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Shared Sub New()
        ' With an empty path, the first GetModel builds an empty model.
        DataModelStore.SetFilePath(String.Empty)

    End Sub

    ''' <summary>
    ''' パスを取得します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetFilePath() As String
        Return _filePath
    End Function

    ''' <summary>
    ''' パスを設定します
    ''' </summary>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Shared Sub SetFilePath(ByVal value As String)
        _filePath = value
    End Sub

    ''' <summary>
    ''' データファイルを読みだす
    ''' </summary>
    ''' <remarks></remarks>
    ''' <exception cref="DataFormatException">ファイルが不正の場合にスローされる</exception>
    ''' <exception cref="DataLoadException">その他のエラー時にスローされる </exception>
    Public Shared Function GetModel() As DataModel

        Try
            ' A model is created only if none is held; an existing one is reused while its
            ' FilePath matches.
            If DataModelStore._currentData Is Nothing Then
                ' データ保持なし場合(None)

                '  ファイル読み込み処理
                DataModelStore._currentData = CreateData()
                Return DataModelStore._currentData

            Else
                ' データ保持場合
                If DataModelStore.GetFilePath().Equals(DataModelStore._currentData.FilePath) Then
                    ' 保持しているファイルパスと同じなら、ファイル再読み込みは行わず、保持してるデータを返す
                    '（同じファイルだったら保持しているデータが更新されてるのでそれを返します）

                    Return DataModelStore._currentData

                Else
                    ' 保持しているファイルパスと違うなら（何かしらの操作で変わったとき）、ファイルの読み込み行う
                    DataModelStore._currentData = CreateData()
                    Return DataModelStore._currentData
                End If
            End If

        Catch ex As DataFormatException
            ' The held model is not replaced on failure, but clearing the path means the next
            ' GetModel compares against an empty path and loads an empty model unless the held
            ' FilePath is also empty.
            DataModelStore.SetFilePath(String.Empty)
            Throw ex

        Catch ex As DataLoadException
            DataModelStore.SetFilePath(String.Empty)
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' データの実体を作成する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function CreateData() As DataModel

        Dim model As DataModel = Nothing

        ' A set path whose file is missing still yields an empty model with FilePath set, so a
        ' later SaveModel creates the file there.
        If Not String.IsNullOrEmpty(DataModelStore.GetFilePath()) AndAlso File.Exists(DataModelStore.GetFilePath()) Then
            ' ファイルパスが設定されてる かつ 指定されたファイルが存在する
            model = InternalLoadDataXml(DataModelStore.GetFilePath())

            ' 保持しているファイルパスを設定
            model.FilePath = DataModelStore.GetFilePath()

            ' 新たな読み込みなので、保持データの作成順序は初期値
            model.MemorySeqNo = -1

        Else
            model = New DataModel()

            ' 空の楽曲ファイルリストと再生順を作成する
            model.MusicFile = New MusicFileList()
            model.PlaySequence = New List(Of MusicItemBase)

            model.FilePath = DataModelStore.GetFilePath()

            ' 新たな読み込みなので、保持データの作成順序は初期値
            model.MemorySeqNo = -1

        End If

        ' 読み込み時の属性値を保持する
        DataModelStore.LoadDataAttribute = PlaylistHasher.ComputeListHash(model)

        ' The baseline hash is taken from the model as loaded, before any edits.
        Return model

    End Function
    ''' <summary>
    '''  データの再読み込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub ReloadModel()

        ' Unlike GetModel, load errors here propagate without clearing the path.
        DataModelStore._currentData = CreateData()

    End Sub

    ''' <summary>
    ''' データを保持しているかどうか
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function HasContent() As Boolean

        ' Counts files and sequence entries together; for example, zero files with two sequence
        ' entries returns True.
        If DataModelStore._currentData.MusicFile.Count + DataModelStore._currentData.PlaySequence.Count > 0 Then
            Return True
        End If

        Return False

    End Function


    ''' <summary>
    ''' データの実体を保持するメンバ
    ''' </summary>
    Private Shared _currentData As DataModel

    ''' <summary>
    ''' データの内容の属性値
    ''' </summary>
    ''' <remarks>属性値はファイル取り込み時に取得し、変更の有無の判定に使う</remarks>
    Private Shared _loadDataAttribute As String

    ''' <summary>
    ''' ファイル読み込み時の属性値を取得・設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Property LoadDataAttribute() As String
        Get
            Return _loadDataAttribute
        End Get
        Set(ByVal value As String)
            _loadDataAttribute = value
        End Set
    End Property

    ''' <summary>
    ''' 読み込み時からデータが変更されているかどうか
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IsModified() As Boolean

        ' Any difference between the load-time or save-time hash and the current hash counts as
        ' modified.
        If Not DataModelStore.LoadDataAttribute.Equals(PlaylistHasher.ComputeListHash(DataModelStore._currentData)) Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' データをファイルに保存する
    ''' </summary>
    ''' <remarks></remarks>
    ''' <exception cref="DataSaveException"></exception>
    Public Shared Sub SaveModel()

        Try
            Dim xs As New XmlSerializer(GetType(DataModel))
            Using fs As New FileStream(GetFilePath(), FileMode.Create)
                ' The integrity hash is set before serialising so the file carries it;
                ' InternalLoadDataXml rejects a file whose content does not match it.
                DataModelStore._currentData.Attribute = PlaylistHasher.ComputeUniqueHash(DataModelStore._currentData)
                xs.Serialize(fs, DataModelStore._currentData)
                ' The baseline is reset after a successful write, so IsModified returns False
                ' until the next edit.
                DataModelStore.LoadDataAttribute = PlaylistHasher.ComputeListHash(DataModelStore._currentData)
                ' The held model is now the data at this path, so the next GetModel returns it.
                DataModelStore._currentData.FilePath = GetFilePath()
                fs.Close()
            End Using

        Catch ex As Exception
            ' FileMode.Create truncates an existing file, and any failure, including an empty
            ' path, comes out as DataSaveException.
            Throw New DataSaveException("", ex)
        End Try

    End Sub

    ''' <summary>
    ''' 読み込み処理(内部)
    ''' </summary>
    ''' <param name="path"></param>
    ''' <remarks></remarks>
    ''' <exception cref="DataFormatException">ファイルフォーマットエラー発生</exception>
    ''' <exception cref="DataLoadException">その他のエラー発生</exception>
    Private Shared Function InternalLoadDataXml(path As String) As DataModel

        Dim result As DataModel

        ' XmlSerializer failures arrive as InvalidOperationException and become
        ' DataDeserializeException, a DataLoadException subclass, so GetModel's catch clears the
        ' path for them too.
        Dim xs As New XmlSerializer(GetType(DataModel)) 'XmlSerializer オブジェクトの作成
        Try
            Using fs As New FileStream(path, FileMode.Open)
                result = CType(xs.Deserialize(fs), DataModel)
                fs.Close()

                ' A mismatched hash is raised as DataFormatException and passed up unchanged by
                ' the first Catch.
                If Not PlaylistHasher.ComputeUniqueHash(result).Equals(result.Attribute) Then
                    Throw New DataFormatException("")
                End If
                Return result
            End Using

        Catch ex As DataFormatException
            Throw ex

        Catch ex As InvalidOperationException
            Throw New DataDeserializeException("デシリアライズ（復号処理）に失敗しました:", ex)

        Catch ex As Exception
            Throw New DataLoadException("不明なエラーが発生しました。", ex)

        End Try

        Return result

    End Function

End Class
