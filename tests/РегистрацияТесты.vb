''' <summary>
''' Drives the registration dialog from the main window's menu. ПриОкне is set before Запустить,
''' because Запустить clears its handlers when main returns. The dialog handler runs while the menu
''' click still waits on the dialog, so the main window is checked only after the dialog has closed.
''' One test submits a wrong key and the other cancels; both then inspect setting.xml and Сообщения.
''' </summary>
Public Class РегистрацияТесты

    <Fact>
    Public Sub Регистрация_НеверныйКлючОтклоняетсяДемоДанныеИПустойКлюч()
        Dim заполнено As String = ""
        ПриОкне(Of ФормаРегистрации)(Sub(д)
                                         заполнено = д.тхтПродавец.Text & "|" & д.тхтПродФИО.Text & "|" & д.тхтКей.Text
                                         д.Справка.PerformClick()
                                         д.тхтПродавец.Text = "Мой магазин"
                                         д.тхтПродФИО.Text = "Иванов И.И."
                                         д.тхтПродАдрес.Text = "ул. Ленина, 1"
                                         д.тхтКей.Text = "QUJDREVGR0g="
                                         д.СохранитьКлюч.PerformClick()
                                     End Sub)
        Запустить(Sub(окно)
                      окно.РегистрацияПрограммыToolStripMenuItem.PerformClick()
                      Assert.EndsWith("Программа не зарегистрированна!", окно.Text)
                      Assert.Equal("П.Б.Ю.Л. Демо-Магазин", окно.тхтПродавец.Text)
                  End Sub)
        Assert.Equal("П.Б.Ю.Л. Демо-Магазин|ДемоФамилия И.О.|", заполнено)
        ' The help button raises the first message and the rejected key raises the second, in that
        ' order.
        Assert.StartsWith("Получение ключа: ", Сообщения(0))
        Assert.StartsWith("Неудачная регистрация!: Регистрационные данные не приняты!", Сообщения(1))
        ' The rejected key leaves the stored seller data and the empty key in setting.xml as they
        ' were, even though every field of the dialog was changed.
        Assert.Equal({"П.Б.Ю.Л. Демо-Магазин", "ДемоФамилия И.О.", "ТаитиСити ул. ВеликогоВождяПети д. 123 оф. 232", ""},
                     {Настройка("defName"), Настройка("defFio"), Настройка("defAddress"), Настройка("prodKey")})
    End Sub

    <Fact>
    Public Sub Регистрация_ОтменаНичегоНеМеняет()
        Dim до As String = ""
        ПриОкне(Of ФормаРегистрации)(Sub(д)
                                         д.тхтКей.Text = "QUJDREVGR0g="
                                         д.ВыйтиБезСохранения.PerformClick()
                                     End Sub)
        Запустить(Sub(окно)
                      до = File.ReadAllText(ФайлНастроек())
                      окно.РегистрацияПрограммыToolStripMenuItem.PerformClick()
                  End Sub)
        ' Cancelling leaves the text of setting.xml unchanged and shows no message.
        Assert.Equal(до, File.ReadAllText(ФайлНастроек()))
        Assert.Empty(Сообщения)
    End Sub
End Class
