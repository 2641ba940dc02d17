''' <summary>
''' A plain pair of two string properties with no logic or validation.
''' </summary>
Class КлючЗначение
    Property Ключ As String
    Property Значение As String
End Class
