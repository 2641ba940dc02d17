''' <summary>
''' Holds identity-document details as five read-write properties without validation; the string
''' fields start as empty strings, so reading one before it is set never yields Nothing.
''' </summary>
Public Class Паспорт
    Private _Серия As String = ""
    Public Property Серия() As String
        Get
            Return _Серия
        End Get
        Set(ByVal value As String)
            _Серия = value
        End Set
    End Property
    Private _Номер As String = ""
    Public Property Номер() As String
        Get
            Return _Номер
        End Get
        Set(ByVal value As String)
            _Номер = value
        End Set
    End Property
    ''' <summary>
    ''' Has no initializer, so until assigned it holds Date's default, 1 January of year 1, which
    ''' looks like any entered value unless compared with Date.MinValue.
    ''' </summary>
    Private _ДатаВыдачи As Date
    Public Property ДатаВыдачи() As Date
        Get
            Return _ДатаВыдачи
        End Get
        Set(ByVal value As Date)
            _ДатаВыдачи = value
        End Set
    End Property
    Private _ОрганВыдан As String = ""
    Public Property ОрганВыдан() As String
        Get
            Return _ОрганВыдан
        End Get
        Set(ByVal value As String)
            _ОрганВыдан = value
        End Set
    End Property
    Private _Регистрация As String = ""
    Public Property Регистрация() As String
        Get
            Return _Регистрация
        End Get
        Set(ByVal value As String)
            _Регистрация = value
        End Set
    End Property
End Class
