''' <summary>
''' Wraps one Покупатель, created by the constructor, so the property is never Nothing unless a
''' caller assigns Nothing.
''' </summary>
Public Class Пакет
    Private _Покупатель As Покупатель
    Public Property Покупатель() As Покупатель
        Get
            Return _Покупатель
        End Get
        Set(ByVal value As Покупатель)
            _Покупатель = value
        End Set
    End Property
    Sub New()
        _Покупатель = New Покупатель
    End Sub
End Class
