''' <summary>
''' Parses an extended playlist into TrackInfo entries. After a required #EXTM3U8 header, each entry
''' takes exactly two lines: an #EXTINF line with the length and title, then a path line. Any
''' failure is rethrown as an AppException that wraps the original.
''' </summary>
Public NotInheritable Class PlaylistReader
    Public Shared Function ReadPlaylist(filePath As String) As List(Of TrackInfo)
        Try
            Dim ret As New List(Of TrackInfo)
            Dim lines() As String = Nothing
            ' Lowering the path makes the extension test ignore case, e.g. List.M3U matches.
            If ".m3u".Equals(System.IO.Path.GetExtension(filePath.ToLower())) Then
                ' Files ending in .m3u are decoded as Shift_JIS, and every other extension,
                ' including .m3u8, is read as UTF-8.
                lines = IO.File.ReadAllLines(filePath, System.Text.Encoding.GetEncoding("Shift_JIS"))
            Else
                lines = IO.File.ReadAllLines(filePath, System.Text.Encoding.UTF8)
            End If

            Dim i As Integer = 0
            While i < lines.Length
                If i = 0 Then
                    If "#EXTM3U8".Equals(lines(i)) Then
                        i += 1
                    Else
                        Throw New System.FormatException("NO EXTM3U8")
                    End If
                Else
                    Dim data As New TrackInfo()

                    'EXTINF行
                    If lines(i).StartsWith("#EXTINF:") Then
                        Dim extinfText As String = lines(i).Substring(8)
                        ' Substring(8) drops the eight characters of #EXTINF:, and splitting into
                        ' at most two parts keeps commas in the title, so 215,A, B gives length
                        ' 215 and title A, B.
                        Dim extinfFields As String() = extinfText.Split(New Char() {","c}, 2)

                        data.SetLength(CInt(extinfFields(0)))
                        data.SetTitle(extinfFields(1))

                    Else
                        Throw New System.FormatException(CStr(i + 1) & "Line No NO EXTINF ")
                    End If

                    'パス行
                    If System.IO.Path.IsPathRooted(lines(i + 1)) Then
                        data.SetPath(lines(i + 1))
                    Else
                        ' A relative path is resolved against the folder that holds the playlist.
                        data.SetPath(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(filePath), lines(i + 1)))
                    End If

                    ret.Add(data)

                    i += 2
                End If
            End While
            Return ret

        Catch excp As Exception
            Throw New AppException("ファイルフォーマットエラー", excp)
        End Try
    End Function

End Class
