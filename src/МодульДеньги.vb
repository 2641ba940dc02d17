''' <summary>
''' Spells a money amount in Russian words: СуммаПрописью takes the sign, spells the whole part,
''' appends the currency noun, then the hundredths as digits or words with their own noun. The whole
''' part passes down ToQuadrillion, ToTrillion, ToMilliard, ToMillion and ToThousand, each cutting
''' off its leading group, spelling it through the next level and choosing the group word's form.
''' Each noun except евро follows one rule: last two digits 11 to 19 take the genitive plural,
''' otherwise a last digit of 1, of 2 to 4, or anything else picks among three forms.
''' </summary>
Module МодульДеньги
    Public сум As Integer = 0

    ''' <summary>
    ''' Traced example: 1234.56 with Curr "RUB" and Kop 0 gives whole part 1234, spelled "одна
    ''' тысяча двести тридцать четыре", noun " рубля" because the last digit is 4 and the last two
    ''' are 34, then "пятьдесят шесть копеек", and finally "Одна тысяча двести тридцать четыре рубля
    ''' пятьдесят шесть копеек." Zero gives "Ноль рублей ноль копеек."
    ''' </summary>
    Public Function СуммаПрописью( _
        ByVal Arg As Double, _
        ByVal Curr As String, _
        ByVal Kop As Integer) As String

        ' Аргумент Arg числовой (денежный).

        ' Аргумент Curr указывает на наименование валюты.
        ' Если Curr = "EUR", то используется денежная
        ' единица - евро,
        ' Curr = "USD" - доллар,
        ' в остальных случаях - рубль.

        ' Аргумент Kop определяет способ кодирования
        ' копеек/центов:
        ' Kop = 1 - копейки/центы обозначаются цифрами,
        ' Kop = 2 - двумя цифрами с ведущим нулем,
        ' в остальных случаях - прописью.

        If Not IsNumeric(Arg) Then
            Return ""
        End If

        Dim _
            k As Integer,
            S As String,
            Rub As Double

        ' Rounding first keeps the fraction to whole hundredths, so the kopeck count computed
        ' below stays within 0 to 99.
        Arg = System.Math.Round(Arg, 2)

        ' Знак сохраняется в переменной S
        S = ""
        If Arg < 0 Then
            S = S + "Минус "
        End If

        ' Заменяется аргумент на его
        ' абсолютную величину
        Arg = System.Math.Abs(Arg)

        ' Целая часть в переменной Rub
        Rub = Fix(Arg)

        ' Числительные
        S = S + ToQuadrillion(Rub)

        ' Наименование валюты
        If Curr = "USD" Then
            S = S + Dollar(Rub)
        ElseIf Curr = "EUR" Then
            S = S + " евро"
        Else
            S = S + Rouble(Rub)
        End If

        ' Копейки (центы)
        k = CInt((Arg - Rub) * 100)

        ' Набиваются копейки (центы)
        ' с ведущим нулем
        If Kop = 1 Then
            ' k was computed in floating point: 1234.56 minus 1234 is slightly below 0.56, and
            ' CInt rounds the product to 56 rather than truncating to 55; Kop 1 prints it as plain
            ' digits, so 5 stays "5".
            S = S + " " + CStr(k)
        ElseIf _
            Kop = 2 Then
            ' Prefixing a zero and keeping two characters turns 5 into "05" and leaves 56 as "56".
            S = S + " " + Right("0" + CStr(k), 2)
        Else
            ' Cents are spelled masculine and kopecks feminine through ToThousand's Gender flag,
            ' which decides один/одна and два/две; a zero amount is spelled "ноль".
            If Curr = "EUR" _
                Or Curr = "USD" Then
                S = S + " " + ToThousand(k, True)
            Else
                S = S + " " + ToThousand(k, False)
            End If
        End If

        If Curr = "USD" Then
            S = S + Cent(k)
        ElseIf Curr = "EUR" Then
            S = S + Cent(k)
        Else
            S = S + Kopeck(k)
        End If

        ' Only the first character is upper-cased, so "минус" is never produced and a spelled
        ' numeral starts with a capital while the rest keeps its case.
        S = UCase(Left(S, 1)) _
            & Right(S, Len(S) - 1)
        S = S & "."
        Return S

    End Function

    ' Наименование копейки (цента)
    Private Function Cent( _
        ByVal Arg As Double) As String

        Dim _
            n As Integer,
            m As Integer,
            S As String

        ' n is the last digit and m the last two digits of Arg; for 112 they are 2 and 12, and the
        ' 11 to 19 test wins, giving " центов" rather than " цента".
        n = Arg - Fix(Arg / 10) * 10

        m = Arg - Fix(Arg / 100) * 100

        If m > 10 And m < 20 Then
            S = " центов"
        Else
            Select Case n
                Case 1
                    S = " цент"
                Case 2, 3, 4
                    S = " цента"
                Case Else
                    S = " центов"
            End Select
        End If

        Cent = S

    End Function

    ''' <summary>
    ''' Same form rule as Cent applied to копейка: 1 gives " копейка", 23 gives " копейки", 0 and 14
    ''' give " копеек".
    ''' </summary>
    Private Function Kopeck( _
        ByVal Arg As Double) As String

        Dim _
            n As Integer,
            m As Integer,
            S As String

        n = Arg - Fix(Arg / 10) * 10

        m = Arg - Fix(Arg / 100) * 100

        If m > 10 And m < 20 Then
            S = " копеек"
        Else
            Select Case n
                Case 1
                    S = " копейка"
                Case 2, 3, 4
                    S = " копейки"
                Case Else
                    S = " копеек"
            End Select
        End If

        Kopeck = S

    End Function

    ' Наименование доллара
    Private Function Dollar( _
        ByVal Arg As Double) As String

        Dim _
            n As Integer,
            m As Integer,
            S As String

        n = Arg - Fix(Arg / 10) * 10

        m = Arg - Fix(Arg / 100) * 100

        ' The 11 to 19 check must come before the last-digit choice, otherwise 11 would read as "
        ' доллар" and 12 as " доллара".
        If m > 10 And m < 20 Then
            S = " долларов"
        Else
            Select Case n
                Case 1
                    S = " доллар"
                Case 2, 3, 4
                    S = " доллара"
                Case Else
                    S = " долларов"
            End Select
        End If

        Dollar = S

    End Function

    ' Наименование рубля
    Private Function Rouble( _
        ByVal Arg As Double) As String

        ' Called with the whole part only, so 1001 yields " рубль" and 1011 yields " рублей".
        Dim _
            n As Integer,
            m As Integer,
            S As String

        n = Arg - Fix(Arg / 10) * 10

        m = Arg - Fix(Arg / 100) * 100

        If m > 10 And m < 20 Then
            S = " рублей"
        Else
            Select Case n
                Case 1
                    S = " рубль"
                Case 2, 3, 4
                    S = " рубля"
                Case Else
                    S = " рублей"
            End Select
        End If

        Rouble = S

    End Function

    ''' <summary>
    ''' Splits off the count of whole trillions and spells it through ToTrillion, which hands a
    ''' value under a thousand down to ToThousand with masculine gender, so 2 becomes "два
    ''' триллиона".
    ''' </summary>
    Private Function _
    ToQuadrillion( _
        ByVal Arg As Double) _
        As String

        Arg = System.Math.Abs(Fix(Arg))
        Dim Trillion As Double
        Dim Temp As String

        ' Zero, and any amount past fifteen digits, comes back as "ноль" rather than words.
        If Arg <= 0 Or Arg > 999999999999999 Then ' Проверка диапазона
            Return "ноль"
        End If
        Temp = ""
        ' Quadrillion holds the number of whole trillions, 0 to 999, and the trillion word's form
        ' is chosen from it by the same tens and units rule.
        Dim Quadrillion As Long = Fix(Arg / 1000000000000) ' Триллионы
        If Quadrillion > 0 Then
            Temp = ToTrillion(Quadrillion)
            ' Наименование разряда триллионов
            ' определяется по числу десятков
            Dim m, n As Integer
            n = Quadrillion - Fix(Quadrillion / 10) * 10

            m = Quadrillion - Fix(Quadrillion / 100) * 100

            If m > 10 And m < 20 Then
                Temp = Temp & " триллионов "
            Else
                Select Case n
                    Case 1
                        Temp = Temp & " триллион "
                    Case 2, 3, 4
                        Temp = Temp & " триллиона "
                    Case Else
                        Temp = Temp & " триллионов "
                End Select
            End If
        End If

        ' The remainder below one trillion is spelled separately; when it is zero nothing is added
        ' and Trim removes the space left after the group word, so 2000000000000 gives "два
        ' триллиона".
        Trillion = Arg - Quadrillion * 1000000000000.0
        If Trillion > 0 Then
            Temp = Temp & ToTrillion(Trillion)
        End If
        Return Trim(Temp)

    End Function

    ' число i -  число из 12 разрядов
    ' где i < 1000000000000
    Private Function _
    ToTrillion( _
        ByVal Arg As Double) _
        As String

        Arg = System.Math.Abs(Fix(Arg))
        Dim Trillion, Milliard As Long
        Dim Temp As String

        ' Accepts up to twelve digits; the callers pass only positive values, since zero parts are
        ' skipped before the call.
        If Arg <= 0 Or Arg > 999999999999 Then ' Проверка диапазона
            Return "ноль"
        End If
        Temp = ""
        ' Trillion holds the count of whole milliards, 0 to 999; 21000000005 gives 21, spelled
        ' "двадцать один миллиард", and a remainder of 5 spelled "пять".
        Trillion = Fix(Arg / 1000000000) ' Миллиарды
        If Trillion > 0 Then
            Temp = ToMilliard(Trillion)
            ' Наименование разряда миллиардов
            ' определяется по числу десятков
            Dim m, n As Integer
            n = Trillion - Fix(Trillion / 10) * 10

            m = Trillion - Fix(Trillion / 100) * 100

            If m > 10 And m < 20 Then
                Temp = Temp & " миллиардов "
            Else
                Select Case n
                    Case 1
                        Temp = Temp & " миллиард "
                    Case 2, 3, 4
                        Temp = Temp & " миллиарда "
                    Case Else
                        Temp = Temp & " миллиардов "
                End Select
            End If
        End If

        Milliard = Arg - Trillion * 1000000000.0
        If Milliard > 0 Then
            Temp = Temp & ToMilliard(Milliard)
        End If
        Return Trim(Temp)

    End Function

    ' число i -  число из 9 разрядов
    ' где i < 1000000000
    Private Function _
    ToMilliard( _
        ByVal Arg As Long) _
        As String

        ' Same shape one level down: the count of whole millions is split off and the part below
        ' one million goes to ToMillion.
        Arg = System.Math.Abs(Arg)
        Dim Million, Milliard As Long
        Dim Temp As String

        If Arg <= 0 Or Arg > 999999999 Then ' Проверка диапазона
            Return "ноль"
        End If
        Temp = ""
        Milliard = Fix(Arg / 1000000) ' Миллионы
        If Milliard > 0 Then
            Temp = ToMillion(Milliard)
            ' Наименование разряда миллионов
            ' определяется по числу десятков
            Dim m, n As Integer
            n = Milliard - Fix(Milliard / 10) * 10

            ' For a count of 13 the last two digits fall in the 11 to 19 band, giving "тринадцать
            ' миллионов" although the last digit is 3.
            m = Milliard - Fix(Milliard / 100) * 100

            If m > 10 And m < 20 Then
                Temp = Temp & " миллионов "
            Else
                Select Case n
                    Case 1
                        Temp = Temp & " миллион "
                    Case 2, 3, 4
                        Temp = Temp & " миллиона "
                    Case Else
                        Temp = Temp & " миллионов "
                End Select
            End If
        End If

        Million = Arg - Milliard * 1000000
        If Million > 0 Then
            Temp = Temp & ToMillion(Million)
        End If
        Return Trim(Temp)

    End Function

    ' число i -  число из 6 разрядов
    ' где i < 1000000
    Private Function _
    ToMillion( _
        ByVal Arg As Long) _
        As String

        ' Splits off the count of thousands, spelled with feminine gender because тысяча is
        ' feminine, so 1 and 2 become "одна тысяча" and "две тысячи".
        Arg = System.Math.Abs(Arg)
        Dim Thousand As Long
        Dim Temp As String
        Dim Million As Long

        If Arg <= 0 Or Arg > 999999 Then ' Проверка диапазона
            Return "ноль"
        End If
        Temp = ""
        Million = Fix(Arg / 1000) ' Тысячи
        If Million > 0 Then
            Temp = ToThousand(Million, False)
            ' Наименование разряда тысяч
            ' определяется по числу десятков
            Dim m, n As Integer
            n = Million - Fix(Million / 10) * 10

            m = Million - Fix(Million / 100) * 100

            If m > 10 And m < 20 Then
                Temp = Temp & " тысяч "
            Else
                Select Case n
                    Case 1
                        Temp = Temp & " тысяча "
                    Case 2, 3, 4
                        Temp = Temp & " тысячи "
                    Case Else
                        Temp = Temp & " тысяч "
                End Select
            End If
        End If

        Thousand = Arg - Million * 1000
        If Thousand > 0 Then
            ' The last three digits are spelled masculine, which also serves the million, milliard
            ' and trillion counts that reach ToThousand through this call.
            Temp = Temp & ToThousand(Thousand, True)
        End If
        Return Trim(Temp)

    End Function

    ' число Arg < 1000
    ' Gender - признак рода: True - мужской, False - женский
    Private Function _
    ToThousand( _
        ByVal Arg As Long, _
        ByVal Gender As Boolean) _
        As String

        ' Hundreds are matched exactly on M, so for 215 M is 200 and gives "двести ", the
        ' remainder 15 takes its own word, while 340 goes through the tens table as "сорок " with
        ' no units word.
        Arg = System.Math.Abs(Arg)
        Dim M, N As Integer
        Dim R As String

        ' Zero returns "ноль", which is what a zero kopeck or cent amount prints; values over 999
        ' do the same.
        If Arg <= 0 Or Arg > 999 Then ' Проверка диапазона
            Return "ноль"
        End If
        R = ""
        M = Fix(Arg / 100) * 100
        Dim Tens, Units As Integer
        ' Сотни
        Select Case M
            Case 100 : R = "сто "
            Case 200 : R = "двести "
            Case 300 : R = "триста "
            Case 400 : R = "четыреста "
            Case 500 : R = "пятьсот "
            Case 600 : R = "шестьсот "
            Case 700 : R = "семьсот "
            Case 800 : R = "восемьсот "
            Case 900 : R = "девятьсот "
        End Select
        ' Остаток
        N = Arg - M
        ' Numbers below 20 cannot be split into tens and units because 11 to 19 have their own
        ' words; N of 0 adds nothing, so 300 leaves only "триста " to be trimmed.
        If N < 20 Then
            Select Case N
                ' До 20 (прямое наименование)
                Case 1
                    If Gender Then
                        R = R & "один"
                    Else
                        R = R & "одна"
                    End If
                Case 2
                    If Gender Then
                        R = R & "два"
                    Else
                        R = R & "две"
                    End If
                Case 3 : R = R & "три"
                Case 4 : R = R & "четыре"
                Case 5 : R = R & "пять"
                Case 6 : R = R & "шесть"
                Case 7 : R = R & "семь"
                Case 8 : R = R & "восемь"
                Case 9 : R = R & "девять"
                Case 10 : R = R & "десять"
                Case 11 : R = R & "одиннадцать"
                Case 12 : R = R & "двенадцать"
                Case 13 : R = R & "тринадцать"
                Case 14 : R = R & "четырнадцать"
                Case 15 : R = R & "пятнадцать"
                Case 16 : R = R & "шестнадцать"
                Case 17 : R = R & "семнадцать"
                Case 18 : R = R & "восемнадцать"
                Case 19 : R = R & "девятнадцать"
            End Select
            Return Trim(R)
        End If

        ' Первая цифра (2 разряд)
        Tens = Fix(N / 10) * 10
        Select Case Tens
            Case 20 : R = R & "двадцать "
            Case 30 : R = R & "тридцать "
            Case 40 : R = R & "сорок "
            Case 50 : R = R & "пятьдесят "
            Case 60 : R = R & "шестьдесят "
            Case 70 : R = R & "семьдесят "
            Case 80 : R = R & "восемьдесят "
            Case 90 : R = R & "девяносто "
        End Select
        ' Вторая цифра
        Units = N - Tens
        ' Gender changes only the words for 1 and 2; every other units word is the same either
        ' way.
        Select Case Units
            Case 1
                If Gender Then
                    R = R & "один"
                Else
                    R = R & "одна"
                End If
            Case 2
                If Gender Then
                    R = R & "два"
                Else
                    R = R & "две"
                End If
            Case 3 : R = R & "три"
            Case 4 : R = R & "четыре"
            Case 5 : R = R & "пять"
            Case 6 : R = R & "шесть"
            Case 7 : R = R & "семь"
            Case 8 : R = R & "восемь"
            Case 9 : R = R & "девять"
        End Select
        Return Trim(R)

    End Function
End Module
