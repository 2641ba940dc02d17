' Handles package printing from the main form, plus the purchase and payment calculations. The
' print command checks the buyer's name and builds a package name from it. It then recreates a
' folder under DocumentDirPath, copies the selected Word templates from the "шаблоны" folder, and
' fills each copy in a hidden Word instance, turning each key of Список into either a table drawn
' from a grid or a replace-all of its value. The basket grid keeps line totals, numbering and
' тхтСумма in step through its cell and row events, and a change of тхтСумма recomputes the
' minimum payment. Two payment schedules fill дгПлатежи from the remainder returned by фОстаток
' and the term returned by фСрок.
Partial Public Class ОсновнаяФорма
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Печать всех документов для пакета
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub кмдПечатьВсе_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles кмдПечатьВсе.Click
        ' The progress window and status bar item 0 show the same stage text throughout; each
        ' early exit below closes the progress window before returning.
        Dim frmOutput As New Процесс
        frmOutput.Show()
        frmOutput.Событие.Text = "Создание списка переменных"
        СтрокаСостояния.Items(0).Text = "Создание списка переменных"
        ЗаполнитьСписок()
        Dim WordApp As Word.Application
        Dim xIndex, numIndex As Integer
        ' xPath starts as the base document folder and becomes the package subfolder only once the
        ' package name has been built.
        Dim xPath As String = DocumentDirPath
        Dim xFiles() As String
        Dim str, str1 As String

        Try
            'формируем название пакета
            str1 = тхтПокФам.Text
            str = тхтПокИмя.Text
            Dim str2 As String = тхтПокОтчество.Text
            'Проверка наличия обязательных данных для создания пакета бланков: ФИО покупателя
            If str1.Trim = "" Or str.Trim = "" Or str2.Trim = "" Then
                Application.DoEvents()
                frmOutput.Событие.Text = "Ошибка! Недостаточно данных!"
                СтрокаСостояния.Items(0).Text = "Ошибка! Недостаточно данных!"
                frmOutput.Close()
                MsgBox("Сохранение, печать пакета невозможны! Необходимо указать фамилию, имя , отчество покупателя!", MsgBoxStyle.Critical, "Печать документов")
                ткЗакладки.SelectedIndex = 0
                тхтПокФам.Select()
                frmOutput.Событие.Text = ""
                Exit Sub
            End If
            'Оставляем только первую букву имени покупателя для создания пакета
            str = str(0)
            ' Indexing a String gives its first Char. For example, package 15 with surname Smith,
            ' name Anna and patronymic Borisovna gives "Пакет № 15 (dd.MM.yyyy Smith A.B.)", with
            ' the date taken from дтпДатаПакета.
            str2 = str2(0)
            НазваниеПакета = "Пакет № " + тхтНомерПакета.Text + " (" + Format(Convert.ToDateTime(дтпДатаПакета.Text), "dd.MM.yyyy") + " " + _
                str1 + " " + str.ToUpper + "." + str2.ToUpper + ".)"

            'проверка наличия папки для сохранения/создания документов
            'Если папки нет, то создаем папку с именем пакета
            xPath = DocumentDirPath + "\" + НазваниеПакета
        Catch ex As Exception
            MsgBox("Ошибка: " & ex.Message, MsgBoxStyle.Critical, "Подготовка к сохранению файлов")
            frmOutput.Событие.Text = ""
            СтрокаСостояния.Items(0).Text = ""
            frmOutput.Close()
            Exit Sub
        End Try


        ' An existing folder with the same name is deleted with all its contents once the user
        ' confirms, so earlier output for the same package is lost. If the delete fails, for
        ' example because a file is still open, the Catch below ends the run.
        Try
            Application.DoEvents()
            frmOutput.Событие.Text = "Создание папки для документов"
            СтрокаСостояния.Items(0).Text = "Создание папки для документов"
            Do
                If Not IO.Directory.Exists(xPath) Then Exit Do
                MsgBox("Для продолжения закройте все открытые ранее папки, файлы для этого пакета и нажмите ОК! " & vbCrLf & _
                "В противном случае возникнет ошибка дуступа к файлу!", MsgBoxStyle.Information, "Сохранение созданных документов")
                IO.Directory.Delete(xPath, True)
            Loop
            IO.Directory.CreateDirectory(xPath)
        Catch ex As Exception
            Application.DoEvents()
            frmOutput.Событие.Text = ""
            frmOutput.Close()
            СтрокаСостояния.Items(0).Text = ""
            MsgBox("Ошибка: " & ex.Message, MsgBoxStyle.Critical, "Создание папки для документов")
            Exit Sub
        End Try

        Try
            Application.DoEvents()
            frmOutput.Событие.Text = "Создание списка копируемых шаблонов"
            СтрокаСостояния.Items(0).Text = "Создание списка копируемых шаблонов"
            ' Templates are taken from the "шаблоны" folder next to the executable, and the folder
            ' path built above is the destination of each copy.
            xFiles = IO.Directory.GetFiles(Application.StartupPath + "\шаблоны", "*.doc")

            For xIndex = 0 To xFiles.Length - 1
                str = IO.Path.GetFileName(xFiles(xIndex))
                str1 = xPath + "\" + str
                ' File names are matched exactly. Each of the five known templates is copied only
                ' when its checkbox is ticked, while any other .doc in the folder is always
                ' copied. Copies overwrite files with the same name.
                Select Case str
                    Case "договор залога.doc"
                        Application.DoEvents()
                        frmOutput.Событие.Text = "Копирование файла: договор залога"
                        СтрокаСостояния.Items(0).Text = "Копирование файла: договор залога"
                        If чкДогЗалог.Checked Then _
                            IO.File.Copy(xFiles(xIndex), str1, True)
                    Case "договор купли-продажи.doc"
                        Application.DoEvents()
                        frmOutput.Событие.Text = "Копирование файла: договор купли-продажи"
                        СтрокаСостояния.Items(0).Text = "Копирование файла: договор купли-продажи"
                        If чкДогКупли.Checked Then _
                            IO.File.Copy(xFiles(xIndex), str1, True)
                    Case "заявление.doc"
                        Application.DoEvents()
                        frmOutput.Событие.Text = "Копирование файла: заявление"
                        СтрокаСостояния.Items(0).Text = "Копирование файла: заявление"
                        If чкЗаявление.Checked Then _
                            IO.File.Copy(xFiles(xIndex), str1, True)
                    Case "опись.doc"
                        Application.DoEvents()
                        frmOutput.Событие.Text = "Копирование файла: опись"
                        СтрокаСостояния.Items(0).Text = "Копирование файла: опись"
                        If чкОпись.Checked Then _
                            IO.File.Copy(xFiles(xIndex), str1, True)
                    Case "полис.doc"
                        Application.DoEvents()
                        frmOutput.Событие.Text = "Копирование файла: полис"
                        СтрокаСостояния.Items(0).Text = "Копирование файла: полис"
                        If чкПолис.Checked Then _
                            IO.File.Copy(xFiles(xIndex), str1, True)
                    Case Else
                        Application.DoEvents()
                        frmOutput.Событие.Text = "Копирование дополнительных файлов"
                        СтрокаСостояния.Items(0).Text = "Копирование дополнительных файлов"
                        IO.File.Copy(xFiles(xIndex), str1, True)
                End Select
            Next

        Catch ex As Exception
            Application.DoEvents()
            frmOutput.Событие.Text = ""
            frmOutput.Close()
            СтрокаСостояния.Items(0).Text = ""
            MsgBox("Ошибка: " & ex.Message, MsgBoxStyle.Critical, "Копирование шаблонов")
            Exit Sub
        End Try


        Application.DoEvents()
        frmOutput.Событие.Text = ""
        СтрокаСостояния.Items(0).Text = ""
        '------------------------------------------------------------------
        'Получаем список файлов в папке с названием пакета
        xFiles = IO.Directory.GetFiles(xPath, "*.doc")
        ' One hidden Word instance is created and reused for every document in the package.
        WordApp = New Word.Application()

        WordApp.Visible = False
        Application.DoEvents()
        Try
            For xIndex = 0 To xFiles.Length - 1
                Application.DoEvents()
                frmOutput.Событие.Text = "Обработка файла: " & xFiles(xIndex)
                СтрокаСостояния.Items(0).Text = "Обработка файла: " & xFiles(xIndex)
                ' The opened document becomes the active one, and both SearchAndReplace and the
                ' table helpers work on the active document.
                WordApp.Documents.Open(xFiles(xIndex))   'открываем файл
                Application.DoEvents()
                ' Every key in Список is tried against every document. A table key only has an
                ' effect when its marker is present, because ТаблицаИзСетки leaves a document
                ' without the marker unchanged.
                For numIndex = 0 To Список.Count - 1
                    ' An exception in this loop is not caught here: the Finally quits Word and the
                    ' exception then leaves the click handler.
                    Dim kz As КлючЗначение = CType(Список(numIndex), КлючЗначение)
                    Select Case kz.Ключ
                        Case "<табл_пок>"
                            Application.DoEvents()
                            frmOutput.Событие.Text = "Заполнение таблицы: товар"
                            СтрокаСостояния.Items(0).Text = "Заполнение таблицы: товар"
                            Application.DoEvents()
                            ТаблицаПокупок(WordApp)
                        Case "<табл_залог>"
                            Application.DoEvents()
                            frmOutput.Событие.Text = "Заполнение таблицы: залог"
                            СтрокаСостояния.Items(0).Text = "Заполнение таблицы: залог"
                            Application.DoEvents()
                            ТаблицаЗалог(WordApp)
                        Case "<табл_плат>"
                            Application.DoEvents()
                            frmOutput.Событие.Text = "Заполнение таблицы: платежи"
                            СтрокаСостояния.Items(0).Text = "Заполнение таблицы: платежи"
                            Application.DoEvents()
                            ТаблицаПлатежи(WordApp)
                        Case "<табл_опись>"
                            Application.DoEvents()
                            frmOutput.Событие.Text = "Заполнение таблицы: опись"
                            СтрокаСостояния.Items(0).Text = "Заполнение таблицы: опись"
                            ТаблицаОпись(WordApp)
                        Case Else
                            Application.DoEvents()
                            frmOutput.Событие.Text = "Обработка переменных"
                            СтрокаСостояния.Items(0).Text = "Обработка переменных"
                            Application.DoEvents()
                            SearchAndReplace(WordApp, kz.Ключ, kz.Значение.ToString)
                    End Select
                Next
                ' All open documents are closed before the next file is opened, so the next Open
                ' again yields the only active document.
                WordApp.Documents.Close()
            Next
        Finally
            ' Word is quit even when a file fails to open or fill, so no hidden Word stays running.
            WordApp.Quit()
        End Try
        Application.DoEvents()
        frmOutput.Событие.Text = "Открытие папки с документами"
        СтрокаСостояния.Items(0).Text = ""
        Application.DoEvents()
        СтрокаСостояния.Items(0).Text = "Открытие папки с документами"
        Try
            ' The path is quoted because the package name always contains spaces and must reach
            ' Explorer as one argument.
            Process.Start("Explorer.exe", """" & xPath & """")
        Catch ex As Exception
            frmOutput.Close()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
        Try
            ' The package number is stored as "docNum" only when it parses as an integer; any
            ' failure here is ignored and the package still counts as finished.
            numIndex = Convert.ToInt32(тхтНомерПакета.Text)
            setting.ChangeAppSetting("docNum", numIndex.ToString)
        Catch ex As Exception
        End Try


        frmOutput.Событие.Text = "Документы готовы"
        СтрокаСостояния.Items(0).Text = "Документы готовы"
        frmOutput.Close()
        frmOutput.Dispose()
        Beep()
    End Sub

    ''' <summary>
    ''' Replaces every occurrence of xKey with yKey through the Selection's Find. Errors are
    ''' swallowed, so a failed replacement just leaves the marker in the document.
    ''' </summary>
    Private Sub SearchAndReplace(ByVal xWord As Word.Application, _
                                 ByVal xKey As String, ByVal yKey As String)
        Dim str As String

        Try
            'Защита от удаления отдельных частей
            str = ""
            ' For the surname key only, the real surname is replaced by the word "Фамилия" when
            ' the seller field holds one fixed name or the "prodKey" setting is blank. AndAlso
            ' ensures the setting is read only for that key.
            If xKey = "<пок_фамилия>" AndAlso (тхтПродавец.Text = "П.Б.Ю.Л. ДемоМагазин" Or _
                Convert.ToString(setting.GetAppSetting("prodKey")).Trim = "") Then
                str = "мо)"
                str = "(де" + str
            End If
            If str = "(демо)" Then yKey = "Фамилия"

            With xWord.Selection.Find
                .ClearFormatting()  'необходимо при замене
                .Text = xKey
                With .Replacement
                    .ClearFormatting()  'необходимо при замене
                    .Text = yKey
                End With
                ' wdReplaceAll replaces every match in one call, so a marker that appears several
                ' times needs no loop.
                .Execute(Replace:=Word.WdReplace.wdReplaceAll)    'ЗАМЕНЯЕМ все вхождения
            End With
        Catch ex As Exception
        End Try
    End Sub
    ' Таблицы документов: каждая встаёт на место своей метки в активном документе
    Private Sub ТаблицаПокупок(ByVal xWord As Word.Application)
        ТаблицаИзСетки(xWord, "<табл_пок>", dgwBasket, 0, 1, 2, 3, 4, 5, 6)
    End Sub
    ''' <summary>
    ''' The pledge table takes the basket columns 0, 1, 2, 3 and 6, leaving out columns 4 and 5.
    ''' </summary>
    Private Sub ТаблицаЗалог(ByVal xWord As Word.Application)
        ТаблицаИзСетки(xWord, "<табл_залог>", dgwBasket, 0, 1, 2, 3, 6)
    End Sub
    ''' <summary>
    ''' Columns 0, 1 and 2 of дгПлатежи are the number, date and amount that Платежи and Платежи2
    ''' write.
    ''' </summary>
    Private Sub ТаблицаПлатежи(ByVal xWord As Word.Application)
        ТаблицаИзСетки(xWord, "<табл_плат>", дгПлатежи, 0, 1, 2)
    End Sub
    ''' <summary>
    ''' The inventory table lists basket columns in the order 0, 3, 5, 4, 6, so column 5 comes
    ''' before column 4.
    ''' </summary>
    Private Sub ТаблицаОпись(ByVal xWord As Word.Application)
        ТаблицаИзСетки(xWord, "<табл_опись>", dgwBasket, 0, 3, 5, 4, 6)
    End Sub

    ''' <summary>
    ''' Finds xKey in the active document and puts a table on the found range: a header row from
    ''' the columns' HeaderText, then one row for each grid row (the new-row placeholder left out).
    ''' A document without xKey stays as it is; errors are swallowed as in SearchAndReplace.
    ''' </summary>
    Private Sub ТаблицаИзСетки(ByVal xWord As Word.Application, ByVal xKey As String, _
                               ByVal tabl As DataGridView, ByVal ParamArray Колонки() As Integer)
        ' Only the first occurrence of the marker is used, because a successful Find.Execute
        ' narrows rng to that match and the table is added on that range.
        Try
            Dim rng As Word.Range = xWord.ActiveDocument.Content
            rng.Find.ClearFormatting()
            rng.Find.Text = xKey
            If Not rng.Find.Execute() Then Exit Sub
            Dim Строки As New List(Of DataGridViewRow)
            For Each row As DataGridViewRow In tabl.Rows
                If Not row.IsNewRow Then Строки.Add(row)
            Next
            ' Word's row and column numbers start at 1, with the header in row 1. For example, two
            ' basket items and five column indexes give a 3 × 5 table.
            Dim tbl As Word.Table = xWord.ActiveDocument.Tables.Add(rng, Строки.Count + 1, Колонки.Length)
            For col As Integer = 0 To Колонки.Length - 1
                tbl.Cell(1, col + 1).Range.Text = tabl.Columns(Колонки(col)).HeaderText
                For i As Integer = 0 To Строки.Count - 1
                    ' Convert.ToString turns a Nothing cell value into an empty string, so empty
                    ' grid cells become empty table cells.
                    tbl.Cell(i + 2, col + 1).Range.Text = Convert.ToString(Строки(i).Cells(Колонки(col)).Value)
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Focus is moved to the date picker and the setting object is dropped before Application.Exit
    ''' closes the application.
    ''' </summary>
    Private Sub ВыходToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВыходToolStripMenuItem.Click
        Me.дтпДатаПакета.Focus()
        setting = Nothing
        Application.Exit()
    End Sub

    ''' <summary>
    ''' The check mark is toggled here by hand and saved as "defXpStyle". As the message says, the
    ''' new style only shows after a restart.
    ''' </summary>
    Private Sub СтильXPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СтильXPToolStripMenuItem.Click
        Select Case СтильXPToolStripMenuItem.Checked
            Case True
                СтильXPToolStripMenuItem.Checked = False
            Case False
                СтильXPToolStripMenuItem.Checked = True
        End Select
        MsgBox("Для изменеия внешнего вида перезапустите программу!", MsgBoxStyle.Exclamation)
        Try
            setting.ChangeAppSetting("defXpStyle", СтильXPToolStripMenuItem.Checked)
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' The form switches to the first tab, then passes itself to НовыйПакет.
    ''' </summary>
    Private Sub НовыйПакетToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НовыйПакетToolStripMenuItem.Click
        ткЗакладки.SelectedIndex = 0
        НовыйПакет(Me)
    End Sub

    Private Sub ОПрограммеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОПрограммеToolStripMenuItem.Click
        Dim dlg As New AboutBox1
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Once the user starts a new row, the row above the placeholder gets a number and a default
    ''' value in column 1. With one filled row, Rows.Count is 2, so it is numbered 1.
    ''' </summary>
    Private Sub dgwBasket_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgwBasket.UserAddedRow
        ' Mono also raises this event when the empty grid first selects its new row: no row above it yet.
        If e.Row.Index = 0 Then Exit Sub
        'чтобы не загружались предыдущие данные
        dgwBasket.Rows.Item(e.Row.Index - 1).Cells(0).Value = dgwBasket.Rows.Count - 1
        'Дефолтно заполняемая ячейка
        dgwBasket.Rows.Item(e.Row.Index - 1).Cells(1).Value = "Мебель"
    End Sub

    ''' <summary>
    ''' Изменение таблицы покупок и обновление стоимости товаров покупки
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgwBasket_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles dgwBasket.CellValueChanged
        Dim cnt, rowIndex As Integer
        Dim cost As Double
        Dim str, str2 As String

        Try
            ' Writing to cells 4, 5 and 6 below raises CellValueChanged again. The ИзменениеЯчейки
            ' flag makes those nested calls return at once.
            If ИзменениеЯчейки Then Exit Sub
            rowIndex = e.RowIndex
            ' A negative row index belongs to the header and is ignored; only edits in columns 4
            ' and 5 trigger a recalculation.
            If rowIndex < 0 Then Exit Sub
            Select Case e.ColumnIndex
                Case 4, 5
                    ИзменениеЯчейки = True
                    'количество
                    cnt = 0
                    str = dgwBasket.Rows(rowIndex).Cells(4).Value

                    'стоимость
                    str2 = dgwBasket.Rows(rowIndex).Cells(5).Value

                    cost = 0
                    'устанавливаем формат
                    Try
                        ' Going by the code, cell 4 holds the price and cell 5 the quantity. The
                        ' dot is turned into the culture's decimal separator, so either one parses
                        ' under a comma-decimal culture, e.g. "1500.5" shows as 1 500,50.
                        cost = Convert.ToDouble(str.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                        dgwBasket.Rows(rowIndex).Cells(4).Value = Format(cost, "N")
                    Catch ex As Exception
                        ' An unparsable price is written back as "0", and the line total is zeroed
                        ' here before being rewritten below.
                        dgwBasket.Rows(rowIndex).Cells(4).Value = cost.ToString
                        dgwBasket.Rows(rowIndex).Cells(6).Value = Format(0, "N")
                    End Try

                    Try
                        ' cnt is an Integer, so the Single parsed from the cell is rounded to a
                        ' whole number. A priced line with quantity 0 becomes quantity 1.
                        cnt = Convert.ToSingle(str2)
                        If cost > 0 And cnt = 0 Then cnt = 1
                        dgwBasket.Rows(rowIndex).Cells(5).Value = cnt.ToString
                    Catch ex As Exception
                        dgwBasket.Rows(rowIndex).Cells(5).Value = cnt.ToString
                        dgwBasket.Rows(rowIndex).Cells(6).Value = Format(0, "N")
                    End Try
                    ' For example, price 250 and quantity 3 give a line total of 750 in "N"
                    ' format, and тхтСумма becomes the sum of all line totals from SumCells.
                    dgwBasket.Rows(rowIndex).Cells(6).Value = Format(cost * cnt, "N")
                    тхтСумма.Text = Format(SumCells(dgwBasket), "N")
                    ИзменениеЯчейки = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Удаление позиции из таблицы покупок
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgwBasket_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) _
    Handles dgwBasket.RowsRemoved
        тхтСумма.Text = Format(SumCells(dgwBasket), "N")
    End Sub

    ''' <summary>
    ''' Adds up column 6 across all rows and, as a side effect, renumbers column 0 as row index + 1.
    ''' This renumbering also runs after a row is removed. A row whose value fails to convert is
    ''' skipped.
    ''' </summary>
    Private Function SumCells(ByVal tabl As DataGridView) As Double
        Dim row As DataGridViewRow
        Dim sum As Double
        For Each row In tabl.Rows
            Try
                sum += Convert.ToDouble(row.Cells(6).Value)
                row.Cells(0).Value = row.Index + 1
            Catch ex As Exception
            End Try
        Next
        Return sum
    End Function
    ''' <summary>
    '''  Расчет платежей(вариант 2)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Платежи2()
        '"Очищаем" таблицу
        дгПлатежи.Rows.Clear()
        ' Schedules a flat interest charge on the full remainder, spread evenly over the term and
        ' rounded. Any error, such as a non-numeric field, leaves the table as it stands at that
        ' point.
        Try
            'Тщательный контроль ввода
            If тхтСумма.Text = "" Then тхтСумма.Text = 0
            Dim Сумма As Double
            Сумма = Convert.ToDouble(тхтСумма.Text)

            If тхтМинПлат.Text = "" Then тхтМинПлат.Text = 0
            If тхтСтрахПроцент.Text = "" Then тхтСтрахПроцент.Text = 0

            ' The table has already been cleared, so a remainder of zero or less leaves it empty.
            Dim Остаток As Double = фОстаток()
            If Остаток <= 0 Then Exit Sub

            ' Insurance here is a percentage of the full purchase amount, and the paid share is
            ' the minimum payment as a percentage of that amount.
            Dim комиссия As Double = Convert.ToDouble(тхтСтрахПроцент.Text)
            тхтСтрахСумма.Text = Format((Сумма / 100) * комиссия, "N")

            ОплаченоПроцент.Text = "(" & Format(Convert.ToDouble(тхтМинПлат.Text) / (Сумма / 100), "N") & " %)"

            'процент за кредит
            Dim pc As Integer = Convert.ToInt32(тхтПроценты.Text)
            Dim pcMonth As Double = pc / 12
            'срок кредитования
            Dim months As Integer = фСрок(), пл As Double
            пл = pcMonth * months

            ' Flat interest: the yearly rate pc divided by 12, times the term, applied once to the
            ' remainder. For example, a remainder of 11050 at 18 % over 7 months: pcMonth is 1.5
            ' and пл is 10.5.
            Dim общСумм As Double = Остаток + ((Остаток / 100) * пл)
            'округляем сумму платежа
            Dim midPlat, lastPlat As Double
            ' Continuing the example: 11050 / 7 = 1578.57, which ОбнулениеСуммы rounds to 1580.
            ' The last payment takes the difference, 11050 − 1580 × 6 = 1570, so the payments
            ' still add up to общСумм.
            midPlat = ОбнулениеСуммы(общСумм / months, 3)
            lastPlat = общСумм - (midPlat * (months - 1))


            ' Payment i falls i months after the application date, in long date format. Each row
            ' is written at RowCount − 2, the position of the row just added when the grid keeps
            ' its new-row placeholder last.
            Dim dta As Date = CDate(дтпДатаЗаявления.Text), i As Integer = 1
            For i = 1 To months
                дгПлатежи.Rows.Add()
                дгПлатежи.Rows(дгПлатежи.RowCount - 2).Cells(0).Value = i
                дгПлатежи.Rows(дгПлатежи.RowCount - 2).Cells(1).Value = Format(dta.AddMonths(i), "D")
                If i = months Then
                    дгПлатежи.Rows(дгПлатежи.RowCount - 2).Cells(2).Value = Format(lastPlat, "N")
                Else
                    дгПлатежи.Rows(дгПлатежи.RowCount - 2).Cells(2).Value = Format(midPlat, "N")
                End If
            Next


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rounds an amount so that its last Глубина digits, counted in hundredths, become zeros. Only
    ''' one digit decides the rounding; the digits after it are ignored.
    ''' </summary>
    Function ОбнулениеСуммы(ByVal Сумма As Double, ByVal Глубина As Byte) As Double
        'ЭТА ФУНКЦА ОКРУГЛЯЕТ ПОСЛЕДНИЕ ЦИФРЫ ЧИСЛА ПОСМОТРЯ НА КОНЕЧНЫЕ ЦИФРЫИ ВОЗРВРАЩАЕТ МНОЖЕСТВЕННОЕ Из 0ЕЙ числу
        'Глубина- это сколько последних цифр будем учитывать при округлении и сколько нолей будет после округления
        Dim xs, результат As String
        Dim x1 As Byte

        Dim Беззн As Byte
        Try
            Сумма = Format(Сумма, "N")
            Сумма = Сумма * 100

            ' For example, 1234.56 with Глубина 3 becomes 123456. The deciding digit is "4", which
            ' is below 5, so x1 stays "3", giving 12 × 10 + 3 = 123, then "123000", then 1230.00.
            xs = Convert.ToString(Сумма)
            Беззн = Convert.ToInt32(xs.Substring(xs.Length - Глубина, 1))
            x1 = Convert.ToByte(xs.Substring(xs.Length - Глубина - 1, 1))

            If Беззн >= 5 Then x1 += 1
            ' Added as a number, so an x1 of 10 carries into the digits before it (1996.67 gives 2000.00).
            результат = (Val(xs.Substring(0, xs.Length - Глубина - 1)) * 10 + x1).ToString
            результат = результат & New String("0"c, Глубина)
            ' If any step fails, the Catch ends the Function without a Return, so the result is 0.
            Return Convert.ToDouble(результат) / 100
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Расчет платежей (вариант1)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Платежи()
        'расчет платежей

        '"Очищаем" таблицу
        дгПлатежи.Rows.Clear()

        'Тщательный контроль ввода
        If тхтСумма.Text = "" Then тхтСумма.Text = 0
        ' Empty fields are set to 0 so the conversions below do not fail on blank input.
        If тхтМинПлат.Text = "" Then тхтМинПлат.Text = 0
        If тхтСтрахПроцент.Text = "" Then тхтСтрахПроцент.Text = 0

        ' Unlike Платежи2, insurance here is a percentage of the remainder rather than the full
        ' amount, and nothing below catches conversion errors.
        Dim Остаток As Double = фОстаток()
        If Остаток <= 0 Then Exit Sub
        Dim процент As Double = Convert.ToDouble(тхтСтрахПроцент.Text)
        тхтСтрахСумма.Text = Format(Остаток / 100 * процент, "N")


        'процент за кредит
        Dim pc As Integer = Convert.ToInt32(тхтПроценты.Text)
        ' The yearly percent becomes a monthly fraction; for example, 12 gives 0.01.
        Dim percent As Double = (pc / 12) / 100
        'срок кредитования
        Dim months As Integer = фСрок()
        'вычисляем основной платеж который не зависит в пропорции от процентов по кредиту
        Dim midPlat As Double = Остаток / months
        'вычисляем платеж, который состоит из процентов на не выплаченную сумму за последний месяц
        Dim percentPay As Double = 0

        'с какой даты будут вычисляться месяцы кредита (дата заявления+1,2,3...)
        Dim dta As Date = CDate(дтпДатаЗаявления.Text), i As Integer = 0
        ' Each payment is an equal principal share plus interest on the current remainder. The
        ' remainder is reduced by the principal share only, so it reaches zero with the last
        ' month.
        For i = 1 To months
            ' Example: remainder 12000, rate 12, 3 months. midPlat is 4000, and the payments are
            ' 4120, 4080 and 4040, as interest falls from 120 to 80 to 40 while the remainder
            ' drops to 8000, 4000 and 0.
            percentPay = Остаток * percent
            'платеж за месяец(он ежемесячный) состоит из основного платежа + процентов за не выплаченную сумму за этот месяц 
            Dim plat As Double = midPlat + percentPay
            Остаток = Остаток - midPlat
            'заполняем таблицу платежей на основании полученных значений
            дгПлатежи.Rows.Add()
            дгПлатежи.Rows(дгПлатежи.RowCount - 2).Cells(0).Value = i
            дгПлатежи.Rows(дгПлатежи.RowCount - 2).Cells(1).Value = Format(dta.AddMonths(i), "D")
            дгПлатежи.Rows(дгПлатежи.RowCount - 2).Cells(2).Value = Format(plat, "N")
            ' This check can end the loop early; otherwise it runs to the full term.
            If Остаток <= 0 Then Exit For
        Next
    End Sub



    ''' <summary>
    ''' Each change rewrites the status bar with the amount in words and sets the minimum payment to
    ''' that percentage of the amount. For example, 20000 at 15 gives 3000.00. A copy of the result
    ''' is kept in Tag. A zero or negative amount also zeroes insurance, and an unparsable amount
    ''' skips all of this silently.
    ''' </summary>
    Private Sub тхтСумма_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles тхтСумма.TextChanged
        Try
            СтрокаСостояния.Items(0).Text = "Сумма: " & МодульДеньги.СуммаПрописью(Convert.ToDouble(тхтСумма.Text), "", 2)
            'подсчет сбора при покупке
            тхтМинПлат.Text = Format(Convert.ToDouble(тхтСумма.Text) / 100 * Convert.ToInt32(тхтПроцентМинПлатеж.Text), "N")
            тхтМинПлат.Tag = тхтМинПлат.Text
            If Convert.ToDouble(тхтСумма.Text) <= 0 Then
                тхтСтрахСумма.Text = Format(0, "N")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The payment schedule is recalculated through Платежи2 whenever the rate mask rejects a
    ''' keystroke.
    ''' </summary>
    Private Sub тхтПроценты_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles тхтПроценты.MaskInputRejected
        Платежи2()
    End Sub

    ''' <summary>
    ''' Totals the quantities in column 5. A cell that fails to convert adds nothing, and an empty
    ''' cell converts to 0.
    ''' </summary>
    Private Function КоличествоПокупок() As Integer
        Dim rowD As DataGridViewRow
        Dim ovCnt As Integer = 0
        For Each rowD In dgwBasket.Rows
            Try
                ovCnt += Convert.ToInt32(rowD.Cells(5).Value)
            Catch ex As Exception
            End Try
        Next
        Return ovCnt
    End Function

    ''' <summary>
    ''' Enter moves focus along a fixed chain: package number, package date, rate, installment box,
    ''' then minimum payment percent.
    ''' </summary>
    Private Sub тхтНомерПакета_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтНомерПакета.KeyDown
        If e.KeyCode = Keys.Enter Then
            дтпДатаПакета.Select()
        End If
    End Sub

    Private Sub дтпДатаПакета_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles дтпДатаПакета.KeyDown
        If e.KeyCode = Keys.Enter Then
            тхтПроценты.Select()
        End If

    End Sub

    Private Sub тхтПроценты_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПроценты.KeyDown
        If e.KeyCode = Keys.Enter Then
            кбРассрочка.Select()
        End If
    End Sub

    ''' <summary>
    ''' This is the last link of the Enter chain; no handler here moves focus on from the minimum
    ''' payment percent.
    ''' </summary>
    Private Sub кбРассрочка_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles кбРассрочка.KeyDown
        If e.KeyCode = Keys.Enter Then
            тхтПроцентМинПлатеж.Select()
        End If
    End Sub

End Class
