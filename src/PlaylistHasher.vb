''' <summary>
''' Builds MD5 fingerprints of a DataModel's PlaySequence and MusicFile items. Each item's GetData
''' text is concatenated, the UTF-8 bytes are hashed, and the result is returned as 32 uppercase hex
''' characters.
''' </summary>
Public NotInheritable Class PlaylistHasher
    Private Shared Function StringHash(StringToHash As String) As String
        Dim md5obj As System.Security.Cryptography.MD5CryptoServiceProvider
        Dim sb As New System.Text.StringBuilder()
        Dim bytesToHash() As Byte = System.Text.Encoding.UTF8.GetBytes(StringToHash)
        md5obj = New System.Security.Cryptography.MD5CryptoServiceProvider()
        Try
            Dim bytHash() As Byte = md5obj.ComputeHash(bytesToHash)
            md5obj.Clear()

            ' Each of the 16 hash bytes becomes two lowercase hex digits, giving 32 characters,
            ' and the callers then uppercase the result.
            For Each b As Byte In bytHash
                'X2は大文字の16進数への変換（小文字はx2）
                sb.Append(b.ToString("x2"))
            Next
        Finally
            md5obj.Dispose()
        End Try

        Return sb.ToString()
    End Function

    Public Shared Function ComputeUniqueHash(data As DataModel) As String
        ' The HashSet drops items that compare equal, so an item that appears twice, or in both
        ' collections, counts only once.
        Dim dataList As New System.Collections.Generic.HashSet(Of ProjectData)
        For Each i As ProjectData In data.PlaySequence
            dataList.Add(i)
        Next
        For Each i As ProjectData In data.MusicFile
            dataList.Add(i)
        Next
        ' The texts are joined with no separator, so "ab","c" hashes the same as "a","bc".
        Dim dataStrings As New System.Text.StringBuilder()
        For Each i In dataList
            dataStrings.Append(i.GetData())
        Next
        Return _
            StringHash(dataStrings.ToString()) _
            .ToUpper()
    End Function

    Public Shared Function ComputeListHash(data As DataModel) As String
        ' Unlike ComputeUniqueHash, the List keeps duplicates and their order, so repeating or
        ' reordering items changes this hash.
        Dim dataList As New System.Collections.Generic.List(Of ProjectData)
        For Each i As ProjectData In data.PlaySequence
            dataList.Add(i)
        Next
        For Each i As ProjectData In data.MusicFile
            dataList.Add(i)
        Next
        Dim dataStrings As New System.Text.StringBuilder()
        For Each i In dataList
            dataStrings.Append(i.GetData())
        Next
        Return _
            StringHash(dataStrings.ToString()) _
            .ToUpper()
    End Function
End Class
