Public NotInheritable Class MusicItemSortKeyComparer
    Implements IComparer(Of MusicItemBase)
    ''' <summary>
    ''' Ascending by SortKey. Ties return 0, so an unstable sort may reorder tied items.
    ''' </summary>
    Public Function Compare(x As MusicItemBase, y As MusicItemBase) As Integer Implements IComparer(Of MusicItemBase).Compare
        'x が y より小さい時。
        If x.SortKey < y.SortKey Then
            Return -1

            'x と y が等しい時。
        ElseIf x.SortKey = y.SortKey Then
            Return 0

            'x が y より大きい時。
        Else
            Return 1
        End If
    End Function
End Class
