''' <summary>
''' Stores a buyer's personal details as read-write properties that accept any value without checks;
''' Пакет creates one in its constructor. Every string field starts empty instead of Nothing, so
''' callers can concatenate or compare them right after construction.
''' </summary>
Public Class Покупатель
    Private _Фамилия As String = ""
    Public Property Фамилия() As String
        Get
            Return _Фамилия
        End Get
        Set(ByVal value As String)
            _Фамилия = value
        End Set
    End Property
    Private _Имя As String = ""
    Public Property Имя() As String
        Get
            Return _Имя
        End Get
        Set(ByVal value As String)
            _Имя = value
        End Set
    End Property
    Private _Отчество As String = ""
    Public Property Отчество() As String
        Get
            Return _Отчество
        End Get
        Set(ByVal value As String)
            _Отчество = value
        End Set
    End Property
    ''' <summary>
    ''' The only field without an initializer; it keeps Date's default of 1 January of year 1 until
    ''' set, unlike the strings, which start empty.
    ''' </summary>
    Private _ДатаРождения As Date
    Public Property ДатаРождения() As Date
        Get
            Return _ДатаРождения
        End Get
        Set(ByVal value As Date)
            _ДатаРождения = value
        End Set
    End Property
    Private _МестоРождения As String = ""
    Public Property МестоРождения() As String
        Get
            Return _МестоРождения
        End Get
        Set(ByVal value As String)
            _МестоРождения = value
        End Set
    End Property
    Private _АдресПроживания As String = ""
    Public Property АдресПроживания() As String
        Get
            Return _АдресПроживания
        End Get
        Set(ByVal value As String)
            _АдресПроживания = value
        End Set
    End Property
    ''' <summary>
    ''' Both Телефон values are free text, so spaces, dashes or a prefix are stored exactly as
    ''' given.
    ''' </summary>
    Private _ТелефонГород As String = ""
    Public Property ТелефонГород() As String
        Get
            Return _ТелефонГород
        End Get
        Set(ByVal value As String)
            _ТелефонГород = value
        End Set
    End Property
    Private _ТелефонСот As String = ""
    Public Property ТелефонСот() As String
        Get
            Return _ТелефонСот
        End Get
        Set(ByVal value As String)
            _ТелефонСот = value
        End Set
    End Property
End Class
