''' <summary>
''' Tests of the package-editing tabs. They cover resetting the form for a new package, keeping
''' seller details and terms in settings across a reset and a restart, moving focus with Enter, and
''' the document checkboxes with their linked dates. Each test drives the window through Запустить,
''' entering text with Ввести and keys with Нажать.
''' </summary>
Public Class ПакетТесты

    <Fact>
    Public Sub НовыйПакет_СбрасываетПоляИзНастроек()
        Запустить(Sub(окно)
                      окно.тхтПокФам.Text = "Иванов"
                      ДобавитьТовар(окно, "Диван", "1000")
                      окно.чкПолис.Checked = False
                      окно.тхтНомерЗалог.Text = "77"
                      окно.тхтПроценты.Text = "12"
                      окно.НовыйПакетToolStripMenuItem.PerformClick()
                      ' A new package returns to the first tab. It clears the buyer, basket and
                      ' payment rows, turns every document checkbox back on and sets all four
                      ' document numbers to 1.
                      Assert.Equal(0, окно.ткЗакладки.SelectedIndex)
                      Assert.Equal("", окно.тхтПокФам.Text)
                      ' The 12 set straight on Text is not what comes back; the reset restores the
                      ' interest value 24.
                      Assert.Equal("24", окно.тхтПроценты.Text)
                      ' The buyer's birth date resets to exactly eighteen years before today.
                      Assert.Equal(Today.AddYears(-18), окно.дтпПокРождения.Value.Date)
                      Assert.Equal(0, окно.dgwBasket.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                      Assert.Equal(0, окно.дгПлатежи.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                      ' The expected "0,00" relies on a culture whose decimal separator is a
                      ' comma.
                      Assert.Equal("0,00", окно.тхтСумма.Text)
                      Assert.True(окно.чкПолис.Checked AndAlso окно.чкЗаявление.Checked AndAlso окно.чкОпись.Checked)
                      Assert.Equal({"1", "1", "1", "1"}, {окно.тхтНомерДоговора.Text, окно.тхтНомерЗалог.Text, окно.тхтНомерПолис.Text, окно.тхтНомерОпись.Text})
                      Assert.Equal(Today, окно.дтпДатаОпись.Value.Date)
                  End Sub)
    End Sub

    <Fact>
    Public Sub ПродавецИУсловия_ЗапоминаютсяДляНовогоПакетаИСтарта()
        Запустить(Sub(окно)
                      Ввести(окно.тхтПродДеятельность, "Торговля мебелью")
                      Ввести(окно.тхтОтвЛицо, "Петров П.П.")
                      Ввести(окно.тхтСтрахПредставитель, "Сидоров С.С.")
                      Ввести(окно.тхтПроценты, "18")
                      окно.кбРассрочка.Focus()
                      окно.кбРассрочка.SelectedItem = "9 месяцев"
                      Ввести(окно.тхтПроцентМинПлатеж, "25")
                      ' The values are already stored right after entry, before any save or reset
                      ' command.
                      Assert.Equal("Торговля мебелью", Настройка("defActivity"))
                      Assert.Equal("9 месяцев", Настройка("defRassrochka"))
                      окно.тхтПродДеятельность.Text = ""
                      окно.НовыйПакетToolStripMenuItem.PerformClick()
                      ' The field was cleared by hand, and the new package fills it again from the
                      ' stored value.
                      Assert.Equal("Торговля мебелью", окно.тхтПродДеятельность.Text)
                  End Sub)
        Запустить(Sub(окно)
                      ' A second start reads all six entered values back from settings, in the
                      ' same order as they were entered.
                      Assert.Equal({"Торговля мебелью", "Петров П.П.", "Сидоров С.С.", "18", "9 месяцев", "25"},
                                   {окно.тхтПродДеятельность.Text, окно.тхтОтвЛицо.Text, окно.тхтСтрахПредставитель.Text,
                                    окно.тхтПроценты.Text, окно.кбРассрочка.Text, окно.тхтПроцентМинПлатеж.Text})
                  End Sub, False)
    End Sub

    <Fact>
    Public Sub Навигация_ДалееНазадИEnter()
        Запустить(Sub(окно)
                      окно.кмдДалее.PerformClick()
                      Assert.Equal(1, окно.ткЗакладки.SelectedIndex)
                      окно.кмдНазад.PerformClick()
                      Assert.Equal(0, окно.ткЗакладки.SelectedIndex)
                      Нажать(окно.тхтНомерПакета, Keys.Enter)
                      ' Enter moves focus along a fixed chain of fields, not to the control next
                      ' in tab order.
                      Assert.True(окно.дтпДатаПакета.Focused)
                      Нажать(окно.тхтПродВеб, Keys.Enter)
                      Assert.True(окно.тхтОтвЛицо.Focused)
                      Нажать(окно.тхтСтрахПроцент, Keys.Enter)
                      Assert.True(окно.тхтПокФам.Focused)
                      Нажать(окно.тхтПокСотТел, Keys.Enter)
                      ' Enter on the last buyer field moves focus to the Next button, not to a
                      ' field on the other tab.
                      Assert.True(окно.кмдДалее.Focused)
                      окно.ткЗакладки.SelectedIndex = 1
                      Нажать(окно.тхтМинПлат, Keys.Enter)
                      Assert.True(окно.чкЗаявление.Focused)
                      Нажать(окно.дтпДатаОпись, Keys.Enter)
                      Assert.True(окно.кмдПечатьВсе.Focused)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Документы_ОтметкиИСвязиДат()
        Запустить(Sub(окно)
                      окно.ткЗакладки.SelectedIndex = 1
                      окно.чкДогЗалог.Checked = False
                      ' Unchecking the pledge agreement disables both its number and its date.
                      ' Checking it again enables both.
                      Assert.False(окно.тхтНомерЗалог.Enabled OrElse окно.дтпДатаЗалог.Enabled)
                      окно.чкЗаявление.Checked = False
                      Assert.False(окно.дтпДатаЗаявления.Enabled)
                      окно.чкДогЗалог.Checked = True
                      Assert.True(окно.тхтНомерЗалог.Enabled AndAlso окно.дтпДатаЗалог.Enabled)
                      окно.дтпДатаПакета.Value = #3/10/2027#
                      For Each дата In {окно.дтпДатаЗаявления, окно.дтпДатаДогКупли, окно.дтпДатаЗалог, окно.дтпДатаПолис, окно.дтпДатаОпись}
                          ' Setting the package date copies it into all five document dates.
                          Assert.Equal(#3/10/2027#, дата.Value.Date)
                      Next
                      окно.дтпДатаПолис.Value = #4/1/2027#
                      ' A new policy date moves only the inventory date; the pledge date keeps the
                      ' package date.
                      Assert.Equal(#4/1/2027#, окно.дтпДатаОпись.Value.Date)
                      Assert.Equal(#3/10/2027#, окно.дтпДатаЗалог.Value.Date)
                  End Sub)
    End Sub
End Class
