''' <summary>
''' Drives the main window's print-all command end to end through Запустить. One test enters a
''' buyer, an activity and two goods, then checks the package folder, the text of its five documents
''' and the document counter in setting.xml. The other test leaves the patronymic blank and checks
''' that printing is refused. Message boxes are read from Сообщения only after Запустить returns,
''' because the timer collects them while main runs.
''' </summary>
Public Class ПечатьТесты

    Private Shared Sub Покупатель(ByVal окно As ОсновнаяФорма, ByVal отчество As String)
        окно.тхтПокФам.Text = "Иванов"
        окно.тхтПокИмя.Text = "пётр"
        окно.тхтПокОтчество.Text = отчество
    End Sub

    <Fact>
    Public Sub Печать_ПакетИзПятиДокументовСТаблицами()
        ' The stubs folder four levels above the program folder goes first on PATH, joined with a
        ' colon as on Unix, so its programs are found before any others of the same name.
        Dim stubs As String = Path.GetFullPath(Path.Combine(Папка, "..", "..", "..", "..", "stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' The package folder is made in advance with a stray file, under the name the program
        ' gives it: number 1, today's date and the buyer's surname with initials. The later file
        ' list then proves that the folder holds only the five new documents.
        Dim пакет As String = Path.Combine(Папка, "документы", "Пакет № 1 (" & Format(Today, "dd.MM.yyyy") & " Иванов П.С.)")
        Directory.CreateDirectory(пакет)
        File.WriteAllText(Path.Combine(пакет, "старый.doc"), "")
        Запустить(Sub(окно)
                      Покупатель(окно, "Сидорович")
                      Ввести(окно.тхтПродДеятельность, "Торговля")
                      ДобавитьТовар(окно, "Диван", "1500.5", "2")
                      ДобавитьТовар(окно, "Стол", "1000")
                      окно.кмдПечатьВсе.PerformClick()
                  End Sub)
        Assert.StartsWith("Сохранение созданных документов: Для продолжения закройте", Сообщения.Single())
        Dim документы As String() = Directory.GetFiles(пакет).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
        Assert.Equal({"договор залога.doc", "договор купли-продажи.doc", "заявление.doc", "опись.doc", "полис.doc"}, документы)
        Dim тексты As New Dictionary(Of String, String)
        For Each имя In документы
            тексты(имя) = Н(File.ReadAllText(Path.Combine(пакет, имя)))
            Assert.DoesNotContain("<", тексты(имя))
        Next
        Dim заявление As String = тексты("заявление.doc")
        Assert.Contains("От покупателя: Фамилия пётр Сидорович", заявление)
        Assert.Contains("Вид деятельности: ДЕМО (Торговля)", заявление)
        Assert.Contains("Заявление принял: ДЕМО ()", заявление)
        Assert.Contains("№ п/п" & vbTab & "Категория" & vbTab & "Год" & vbTab & "Наименование товара, изготовитель, страна" & vbTab & "Цена" & vbTab & "Количество" & vbTab & "Сумма", заявление)
        ' Two sofas at 1 500,50 make 3 001,00; with the table's 1 000,00 this gives the 4 001,00
        ' purchase sum checked below.
        Assert.Contains("1" & vbTab & "Мебель" & vbTab & vbTab & "Диван" & vbTab & "1 500,50" & vbTab & "2" & vbTab & "3 001,00", заявление)
        Assert.Contains("Сумма покупки: 4 001,00 (Четыре тысячи один рубль 00 копеек.)", заявление)
        For месяц As Integer = 1 To 6
            ' Six instalments on 4 001,00 less its 30 % first payment: five of 520,00 and a last
            ' one of 536,78, each one month after the previous from today.
            Assert.Contains(месяц & vbTab & Format(Today.AddMonths(месяц), "D") & vbTab & If(месяц < 6, "520,00", "536,78"), заявление)
        Next
        Assert.Contains("2" & vbTab & "Мебель" & vbTab & vbTab & "Стол" & vbTab & "1 000,00", тексты("договор залога.doc"))
        Assert.Contains("1" & vbTab & "Диван" & vbTab & "2" & vbTab & "1 500,50" & vbTab & "3 001,00", тексты("опись.doc"))
        Assert.Contains("Страховая премия: 40,01 (Сорок рублей 01 копейка.)", тексты("полис.doc"))
        ' One printed package moves the counter from its fresh value of 0 to 1.
        Assert.Equal("1", Настройка("docNum"))
    End Sub

    <Fact>
    Public Sub Печать_БезОтчестваОтказ()
        Dim было As Integer
        Запустить(Sub(окно)
                      было = Directory.GetDirectories(Path.Combine(Папка, "документы")).Length
                      Покупатель(окно, " ")
                      окно.ткЗакладки.SelectedIndex = 1
                      окно.кмдПечатьВсе.PerformClick()
                      ' On refusal the window returns to the first tab and focuses the surname
                      ' field, although the click came from tab 1.
                      Assert.Equal(0, окно.ткЗакладки.SelectedIndex)
                      Assert.True(окно.тхтПокФам.Focused)
                  End Sub)
        Assert.Equal("Печать документов: Сохранение, печать пакета невозможны! Необходимо указать фамилию, имя , отчество покупателя!", Сообщения.Single())
        ' No package folder is added, and the counter stays at 0.
        Assert.Equal(было, Directory.GetDirectories(Path.Combine(Папка, "документы")).Length)
        Assert.Equal("0", Настройка("docNum"))
    End Sub
End Class
