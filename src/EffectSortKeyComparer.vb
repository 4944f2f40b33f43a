Imports SpecialController.Model.Effect

Public NotInheritable Class EffectSortKeyComparer
    Implements IComparer(Of EffectBaseModel)
    ''' <summary>
    ''' Ascending by UniqSortKey. Ties return 0, and List.Sort is not stable, so tied effects may
    ''' swap places.
    ''' </summary>
    Public Function Compare(x As EffectBaseModel, y As EffectBaseModel) As Integer Implements IComparer(Of EffectBaseModel).Compare
        'x が y より小さい時。
        If x.UniqSortKey < y.UniqSortKey Then
            Return -1

            'x と y が等しい時。
        ElseIf x.UniqSortKey = y.UniqSortKey Then
            Return 0

            'x が y より大きい時。
        Else
            Return 1
        End If
    End Function
End Class
