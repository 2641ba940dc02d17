''' <summary>
''' Checks the basket grid, the totals, the first-payment minimum, the payment schedule and two
''' input fields of the main window, mostly by typing through Запустить and the input helpers. One
''' test calls the rounding method on a window that is never shown. Grid rows are compared as
''' ';'-joined cell texts with no-break spaces made plain, so the expected strings use ordinary
''' spaces.
''' </summary>
Public Class ТоварТесты

    ''' <summary>
    ''' Skips the grid's empty row for new entries, so only the goods actually entered are returned.
    ''' </summary>
    Private Shared Function Строки(ByVal сетка As DataGridView) As String()
        Return сетка.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
            Select(Function(r) Н(String.Join(";", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))))).ToArray()
    End Function

    <Fact>
    Public Sub Товар_СтрокиСуммаПрописьюПервыйПлатёжИУдаление()
        Запустить(Sub(окно)
                      ДобавитьТовар(окно, "Диван", "1500.5", "2")
                      ДобавитьТовар(окно, "Стол", "1000")
                      ' Quantity defaults to 1 when none is typed, and the year column stays
                      ' empty.
                      Assert.Equal({"1;Мебель;;Диван;1 500,50;2;3 001,00", "2;Мебель;;Стол;1 000,00;1;1 000,00"}, Строки(окно.dgwBasket))
                      Assert.Equal("4 001,00", Н(окно.тхтСумма.Text))
                      Assert.Equal("Сумма: Четыре тысячи один рубль 00 копеек.", окно.СтрокаСостояния.Items(0).Text)
                      ' The minimum first payment is 30 % of the sum: 4 001,00 gives 1 200,30.
                      ' After the sofa row is removed, 1 000,00 gives 300,00.
                      Assert.Equal("1 200,30", Н(окно.тхтМинПлат.Text))
                      окно.dgwBasket.Rows.RemoveAt(0)
                      Assert.Equal("1 000,00", Н(окно.тхтСумма.Text))
                      Assert.Equal("300,00", Н(окно.тхтМинПлат.Text))
                  End Sub)
    End Sub

    <Fact>
    Public Sub График_РавныеОкруглённыеПлатежиПоследнийБерётОстаток()
        Запустить(Sub(окно)
                      ДобавитьТовар(окно, "Диван", "1500.5", "2")
                      ДобавитьТовар(окно, "Стол", "1000")
                      Dim дата As Date = Today
                      ' Worked case: the six payments add up to 3 136,78, and 3 136,78 / 6 =
                      ' 522,797 rounds to 520,00 for the first five. The last payment takes 3
                      ' 136,78 − 5 × 520,00 = 536,78.
                      Assert.Equal(Enumerable.Range(1, 6).Select(Function(i) i & ";" & Format(дата.AddMonths(i), "D") & ";" & If(i < 6, "520,00", "536,78")).ToArray(), Строки(окно.дгПлатежи))
                      ' Insurance is 1 % of 4 001,00 here; setting the percent to 2 below doubles
                      ' it to 80,02.
                      Assert.Equal("40,01", Н(окно.тхтСтрахСумма.Text))
                      Assert.Equal("(30,00 %)", Н(окно.ОплаченоПроцент.Text))
                      окно.кбРассрочка.SelectedItem = "3 месяца"
                      Assert.Equal(3, Строки(окно.дгПлатежи).Length)
                      Ввести(окно.тхтСтрахПроцент, "2")
                      Assert.Equal("80,02", Н(окно.тхтСтрахСумма.Text))
                      ' The interest and the application date (set from the package date) rebuild it too.
                      Ввести(окно.тхтПроценты, "12")
                      окно.дтпДатаПакета.Value = #1/31/2027#
                      ' Starting from 31 January, each due date is one month later, clipped to the
                      ' last day of the month in February and April.
                      Assert.Equal({"1;28 февраля 2027 г.;960,00", "2;31 марта 2027 г.;960,00", "3;30 апреля 2027 г.;964,72"}, Строки(окно.дгПлатежи))
                  End Sub)
    End Sub

    <Fact>
    Public Sub График_ПервыйПлатёжНижеМинимумаОтклоняется()
        Запустить(Sub(окно)
                      ДобавитьТовар(окно, "Диван", "10000")
                      Ввести(окно.тхтМинПлат, "2000")
                      ' For 10 000,00 the minimum is 3 000,00, so 2 000 is refused with a message
                      ' and the field is set back to the minimum.
                      Assert.Equal("3 000,00", Н(окно.тхтМинПлат.Text))
                      Assert.Equal("Ошибка ввода данных!: Сумма минимального платежа не может быть меньше: 3 000,00", Сообщения.Single())
                      Ввести(окно.тхтМинПлат, "4000")
                      Assert.Equal("4 000,00", Н(окно.тхтМинПлат.Text))
                      Assert.Equal("(40,00 %)", Н(окно.ОплаченоПроцент.Text))
                      ' With 4 000,00 paid, 6 000,00 remain, and the first of the six rounded
                      ' instalments becomes 1 120,00.
                      Assert.Equal("1 120,00", Н(окно.дгПлатежи.Rows(0).Cells(2).Value))
                  End Sub)
    End Sub

    <Fact>
    Public Sub График_С31ЧислаМесяцПозжеПоследнийДеньФевраля()
        Запустить(Sub(окно)
                      окно.дтпДатаПакета.Value = #1/31/2027#
                      ДобавитьТовар(окно, "Диван", "10000")
                      ' Setting the date before adding goods also gives 28 February as the first
                      ' due date.
                      Assert.Equal("1;28 февраля 2027 г.;1 310,00", Строки(окно.дгПлатежи)(0))
                  End Sub)
    End Sub

    <Fact>
    Public Sub ОбнулениеСуммы_ОкругляетДесяткиСПереносом()
        ' The window is built directly without main, so only the rounding method runs.
        Dim окно As New ОсновнаяФорма
        ' Amounts round to the nearest ten: 1 866,67 becomes 1 870, 1 996,67 carries over to 2
        ' 000, and 522,797 goes down to 520.
        Assert.Equal(1870.0, окно.ОбнулениеСуммы(1866.67, 3))
        Assert.Equal(2000.0, окно.ОбнулениеСуммы(1996.67, 3))
        Assert.Equal(520.0, окно.ОбнулениеСуммы(522.797, 3))
        окно.Dispose()
    End Sub

    <Fact>
    Public Sub ПолеДенег_EnterИУходФорматируютНеЧислоОчищает()
        Запустить(Sub(окно)
                      Dim поле As KsTxtMoney = окно.тхтСтрахПроцент
                      поле.Text = "1234.5"
                      Набрать(поле, vbCr)
                      Assert.Equal("1 234,50", Н(поле.Text))
                      Ввести(поле, "2,5")
                      Assert.Equal("2,50", поле.Text)
                      ' Leaving the field stores its value in setting.xml under defStraxProc.
                      Assert.Equal("2,50", Настройка("defStraxProc"))
                      ' Emptied, then the schedule's input check puts 0 into the empty percent.
                      Ввести(поле, "abc")
                      Assert.Equal("0", поле.Text)
                      ' Under a culture with a decimal point the point stays the decimal separator, here and in the price.
                      Dim культура As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                      ' The culture is changed only for this step and restored in Finally, so
                      ' later steps and tests keep the original culture.
                      Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                      Try
                          Ввести(поле, "2.5")
                          Assert.Equal("2.50", поле.Text)
                          ДобавитьТовар(окно, "Диван", "1500.5")
                          Assert.Equal("1,500.50", окно.dgwBasket.Rows(0).Cells(4).Value)
                      Finally
                          Threading.Thread.CurrentThread.CurrentCulture = культура
                      End Try
                  End Sub)
    End Sub

    <Fact>
    Public Sub ПолеНомера_ТолькоЦифры()
        Запустить(Sub(окно)
                      окно.ткЗакладки.SelectedIndex = 1
                      ' The field is on the second tab, which is selected above so that the field
                      ' can take the focus.
                      Dim поле As KsTxtNumber = окно.тхтНомерЗалог
                      поле.Text = ""
                      Набрать(поле, "12a3" & vbBack)
                      ' The letter is dropped, and the backspace removes the 3.
                      Assert.Equal("12", поле.Text)
                  End Sub)
    End Sub
End Class
