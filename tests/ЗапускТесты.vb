''' <summary>
''' Tests of the main form's start-up and menu commands. Each test opens the form through Запустить,
''' with a check that runs against the live window. Afterwards it asserts on values kept in the
''' settings file, read through Настройка, and on the text of message boxes collected in Сообщения.
''' Some tests start the form twice, so the second run shows what the first one saved.
''' </summary>
Public Class ЗапускТесты

    <Fact>
    Public Sub Старт_ДемоРежим_НомерПакетаЧасыИПапка()
        СвежиеНастройки()
        Dim настройки As New IxreFen.Dll.XmlSetting.ConfigFileHelper(ФайлНастроек())
        настройки.ChangeAppSetting("docNum", "41")
        ' The documents folder is removed first, so the check after the run proves that start-up
        ' creates it.
        If Directory.Exists(Path.Combine(Папка, "документы")) Then Directory.Delete(Path.Combine(Папка, "документы"), True)
        Запустить(Sub(окно)
                      ' With fresh settings the title reports an unregistered program. The demo
                      ' seller details fill the fields and defFio, and prodKey is left empty.
                      Assert.Equal("Редактор документов (Версия 1.0.0.0) - Программа не зарегистрированна!", окно.Text)
                      Assert.Equal("Программа готова к работе!", окно.СтрокаСостояния.Items(0).Text)
                      Dim время As String = окно.СтрокаСостояния.Items(1).Text
                      Подождать(1100)
                      ' The wait is longer than one second, so a Timer1 tick has rewritten
                      ' Items(1) with Now and the text differs from the earlier reading.
                      Assert.NotEqual(время, окно.СтрокаСостояния.Items(1).Text)
                      Assert.Equal("42", окно.тхтНомерПакета.Text)
                      Assert.Equal("П.Б.Ю.Л. Демо-Магазин", окно.тхтПродавец.Text)
                      Assert.Equal("6 месяцев", окно.кбРассрочка.Text)
                  End Sub, False)
        Assert.True(Directory.Exists(Path.Combine(Папка, "документы")))
        Assert.Equal("ДемоФамилия И.О.", Настройка("defFio"))
        Assert.Equal("", Настройка("prodKey"))
    End Sub

    <Fact>
    Public Sub Старт_БезФайлаНастроек_СообщениеИОкно()
        File.Delete(ФайлНастроек())
        Dim заголовок As String = ""
        Запустить(Sub(окно) заголовок = окно.Text, False)
        ' Without a settings file, start-up first reports the load error and still opens the
        ' window, with the unregistered title.
        Assert.Contains("Ошибка загрузки!: Не найден файл настроек!", Сообщения(0))
        Assert.EndsWith("Программа не зарегистрированна!", заголовок)
    End Sub

    <Fact>
    Public Sub Выход_ЗавершаетПрограмму()
        Запустить(Sub(окно)
                      окно.ВыходToolStripMenuItem.PerformClick()
                      Assert.True(окно.IsDisposed)
                  End Sub)
    End Sub

    <Fact>
    Public Sub СтильXP_ПереключаетсяСохраняетсяИЧитаетсяПриСтарте()
        Запустить(Sub(окно)
                      ' XP style starts checked. One click unchecks it, stores "False" under
                      ' defXpStyle and asks for a restart. The second run reads it back unchecked.
                      Assert.True(окно.СтильXPToolStripMenuItem.Checked)
                      окно.СтильXPToolStripMenuItem.PerformClick()
                      Подождать(200)
                      Assert.False(окно.СтильXPToolStripMenuItem.Checked)
                  End Sub)
        Assert.Contains("перезапустите программу", Сообщения(0))
        Assert.Equal("False", Настройка("defXpStyle"))
        Запустить(Sub(окно) Assert.False(окно.СтильXPToolStripMenuItem.Checked), False)
    End Sub

    <Fact>
    Public Sub Помощь_ФайлСправкиРядомОшибкаОболочкиВСообщении()
        Assert.True(File.Exists(Path.Combine(Папка, "help.chm")))
        Запустить(Sub(окно) окно.ПомощьToolStripMenuItem.PerformClick())
        ' help.chm exists beside the program, yet Process.Start fails in this run, and the
        ' handler's MsgBox text is the only message recorded.
        Assert.Equal("IxreFenProgrammDocumentEditor: Access denied", Сообщения.Single())
    End Sub

    <Fact>
    Public Sub СайтПрограммы_ОшибкаОболочкиВСообщении()
        Запустить(Sub(окно) окно.СайтПрограммыToolStripMenuItem.PerformClick())
        Assert.Equal("IxreFenProgrammDocumentEditor: Cannot find the specified file", Сообщения.Single())
    End Sub

    <Fact>
    Public Sub ОПрограмме_СведенияСборкиИЗакрытиеПоOK()
        ' The box shows My.Application.Info of the running program: here the test program, whose
        ' assembly has no title, so the title falls back to the assembly name.
        Dim окноОПрограмме As AboutBox1 = Nothing
        ПриОкне(Of AboutBox1)(Sub(о)
                                  окноОПрограмме = о
                                  Assert.Equal("О программе IxreFenProgrammDocumentEditor.Tests", о.Text)
                                  Assert.Equal("Version 1.0.0.0", о.LabelVersion.Text)
                                  Assert.Equal("IxreFenProgrammDocumentEditor.Tests", о.LabelProductName.Text)
                                  Assert.True(о.tmrOne.Enabled)
                                  о.OKButton.PerformClick()
                              End Sub)
        Запустить(Sub(окно) окно.ОПрограммеToolStripMenuItem.PerformClick())
        Assert.NotNull(окноОПрограмме)
        Assert.False(окноОПрограмме.Visible)
    End Sub
End Class
