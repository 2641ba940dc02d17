' Handles the data-entry fields of the form: Enter moves focus along a fixed order, each edit
' clears the ПакетСохранён flag, and fields whose changes should refresh the payment figures rerun
' Платежи2. Changing the package date copies it into the five document date pickers, and a change
' to дтпДатаПолис is copied on into дтпДатаОпись, so those pickers raise their own ValueChanged
' handlers in a cascade. Seller, insurer, rate and term fields write their current text to app
' settings through setting.ChangeAppSetting each time they lose focus. Each document checkbox
' enables its number and date fields, and the Enter chain skips those fields while the box is
' cleared. ЗаполнитьСписок reads the current control values, plus the results of фОстаток, фСрок
' and КоличествоПокупок, into Список as angle-bracket token and value pairs, marking three fields
' with a ДЕМО prefix in demo mode.
Partial Public Class ОсновнаяФорма
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' First link of the first Enter chain, which runs from the minimum-payment percentage through
    ''' the seller fields, тхтОтвЛицо, the insurer fields in the Страхователь region and the buyer
    ''' fields, ending on кмдДалее. Keys other than Enter are ignored by every handler in the chain.
    ''' </summary>
    Private Sub тхтПроцентМинПлатеж_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПроцентМинПлатеж.KeyDown
        ' Moving focus away fires this field's LostFocus handler, which stores its text as the
        ' defMinProc setting, so pressing Enter also persists the percentage.
        If e.KeyCode = Keys.Enter Then тхтПродавец.Select()
    End Sub
    ''' <summary>
    ''' In the seller block, each Enter both advances focus and, through the LostFocus handler of
    ''' the field being left, saves that field as a default setting.
    ''' </summary>
    Private Sub тхтПродавец_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПродавец.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПродФИО.Select()
    End Sub
    Private Sub тхтПродФИО_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПродФИО.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПродАдрес.Select()
    End Sub
    Private Sub тхтПродАдрес_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПродАдрес.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПродДеятельность.Select()
    End Sub
    Private Sub тхтПродДеятельность_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПродДеятельность.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПродДомТел.Select()
    End Sub
    Private Sub тхтПродДомТел_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПродДомТел.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПродСотТел.Select()
    End Sub
    Private Sub тхтПродСотТел_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПродСотТел.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПродФакс.Select()
    End Sub
    Private Sub тхтПродФакс_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПродФакс.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПродПочта.Select()
    End Sub
    Private Sub тхтПродПочта_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПродПочта.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПродВеб.Select()
    End Sub
    Private Sub тхтПродВеб_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПродВеб.KeyDown
        ' Leaves the seller contact fields for тхтОтвЛицо, whose own LostFocus handler saves it
        ' under defOtvet.
        If e.KeyCode = Keys.Enter Then тхтОтвЛицо.Select()
    End Sub
    Private Sub тхтОтвЛицо_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтОтвЛицо.KeyDown
        ' Continues into the insurer fields, whose KeyDown handlers further down lead back to the
        ' buyer block at тхтПокФам.
        If e.KeyCode = Keys.Enter Then тхтСтрахПредставитель.Select()
    End Sub
    ''' <summary>
    ''' The buyer fields form a straight chain with no LostFocus handlers here, so unlike the seller
    ''' fields none of them is saved as a setting when focus moves on.
    ''' </summary>
    Private Sub тхтПокФам_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокФам.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокИмя.Select()
    End Sub
    Private Sub тхтПокИмя_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокИмя.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокОтчество.Select()
    End Sub
    Private Sub тхтПокОтчество_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокОтчество.KeyDown
        If e.KeyCode = Keys.Enter Then дтпПокРождения.Select()
    End Sub
    ''' <summary>
    ''' Date pickers take part in the chain like text boxes; Enter on the birth date moves on to the
    ''' birthplace text.
    ''' </summary>
    Private Sub дтпПокРождения_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles дтпПокРождения.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокМестоРождения.Select()
    End Sub
    Private Sub тхтПокМестоРождения_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокМестоРождения.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокПасСерия.Select()
    End Sub
    Private Sub тхтПокПасСерия_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокПасСерия.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокПасНомер.Select()
    End Sub
    Private Sub тхтПокПасНомер_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокПасНомер.KeyDown
        If e.KeyCode = Keys.Enter Then дтпПокПасВыдан.Select()
    End Sub
    ''' <summary>
    ''' The passport issue date is visited before the issuing-authority text, so the chain order
    ''' here differs from a simple top-to-bottom reading of the buyer fields.
    ''' </summary>
    Private Sub дтпПокПасВыдан_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles дтпПокПасВыдан.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокПасВыдан.Select()
    End Sub
    Private Sub тхтПокПасВыдан_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокПасВыдан.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокАдресРегистр.Select()
    End Sub
    Private Sub тхтПокАдресРегистр_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокАдресРегистр.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокАдресРеал.Select()
    End Sub
    Private Sub тхтПокАдресРеал_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокАдресРеал.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокДомТел.Select()
    End Sub
    Private Sub тхтПокДомТел_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокДомТел.KeyDown
        If e.KeyCode = Keys.Enter Then тхтПокСотТел.Select()
    End Sub
    Private Sub тхтПокСотТел_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтПокСотТел.KeyDown
        ' The buyer block ends on кмдДалее; no KeyDown handler here continues from that button, so
        ' the first chain stops there.
        If e.KeyCode = Keys.Enter Then кмдДалее.Select()
    End Sub
    ''' <summary>
    ''' Second Enter chain: it starts at the minimum payment and walks the document checkboxes to
    ''' кмдПечатьВсе. Leaving тхтМинПлат fires its LostFocus check against the minimum stored in its
    ''' Tag before чкЗаявление gets focus.
    ''' </summary>
    Private Sub тхтМинПлат_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтМинПлат.KeyDown
        If e.KeyCode = Keys.Enter Then чкЗаявление.Select()
    End Sub
    Private Sub чкЗаявление_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles чкЗаявление.KeyDown
        ' Заявление has a date but no number field, so when checked Enter goes to its date, and
        ' when cleared straight to the next checkbox, чкДогКупли.
        If e.KeyCode = Keys.Enter Then If чкЗаявление.Checked Then дтпДатаЗаявления.Select() Else чкДогКупли.Select()
    End Sub
    Private Sub дтпДатаЗаявления_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles дтпДатаЗаявления.KeyDown
        ' After the application date the chain returns to the checkbox sequence rather than to
        ' another field of the same document.
        If e.KeyCode = Keys.Enter Then чкДогКупли.Select()
    End Sub
    Private Sub чкДогКупли_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles чкДогКупли.KeyDown
        ' While a checkbox is cleared, its number and date fields are disabled: Enter skips them.
        If e.KeyCode = Keys.Enter Then If чкДогКупли.Checked Then тхтНомерДоговора.Select() Else чкДогЗалог.Select()
    End Sub
    ''' <summary>
    ''' The contract number is followed by its date, then the chain moves to the pledge checkbox.
    ''' </summary>
    Private Sub тхтНомерДоговора_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтНомерДоговора.KeyDown
        If e.KeyCode = Keys.Enter Then дтпДатаДогКупли.Select()
    End Sub
    Private Sub дтпДатаДогКупли_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles дтпДатаДогКупли.KeyDown
        If e.KeyCode = Keys.Enter Then чкДогЗалог.Select()
    End Sub
    Private Sub чкДогЗалог_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles чкДогЗалог.KeyDown
        ' The pledge checkbox branches the same way as the contract one: number and date when
        ' checked, otherwise the policy checkbox.
        If e.KeyCode = Keys.Enter Then If чкДогЗалог.Checked Then тхтНомерЗалог.Select() Else чкПолис.Select()
    End Sub
    Private Sub тхтНомерЗалог_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтНомерЗалог.KeyDown
        If e.KeyCode = Keys.Enter Then дтпДатаЗалог.Select()
    End Sub
    Private Sub дтпДатаЗалог_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles дтпДатаЗалог.KeyDown
        If e.KeyCode = Keys.Enter Then чкПолис.Select()
    End Sub
    Private Sub чкПолис_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles чкПолис.KeyDown
        ' Policy: a cleared box skips its number and date and goes to чкОпись.
        If e.KeyCode = Keys.Enter Then If чкПолис.Checked Then тхтНомерПолис.Select() Else чкОпись.Select()
    End Sub
    Private Sub тхтНомерПолис_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтНомерПолис.KeyDown
        If e.KeyCode = Keys.Enter Then дтпДатаПолис.Select()
    End Sub
    Private Sub дтпДатаПолис_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles дтпДатаПолис.KeyDown
        If e.KeyCode = Keys.Enter Then чкОпись.Select()
    End Sub
    Private Sub чкОпись_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles чкОпись.KeyDown
        ' Last checkbox in the chain; when cleared Enter jumps straight to кмдПечатьВсе.
        If e.KeyCode = Keys.Enter Then If чкОпись.Checked Then тхтНомерОпись.Select() Else кмдПечатьВсе.Select()
    End Sub
    Private Sub тхтНомерОпись_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтНомерОпись.KeyDown
        If e.KeyCode = Keys.Enter Then дтпДатаОпись.Select()
    End Sub
    Private Sub дтпДатаОпись_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles дтпДатаОпись.KeyDown
        ' The inventory date is the final field, so Enter hands focus to кмдПечатьВсе.
        If e.KeyCode = Keys.Enter Then кмдПечатьВсе.Select()
    End Sub

#Region "Ввод данных"
#Region "Заявка"
    ' Номер пакета
    Private Sub тхтНомерПакета_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтНомерПакета.TextChanged
        ПакетСохранён = False
    End Sub
    ' Дата пакета
    Private Sub дтпДатаПакета_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles дтпДатаПакета.ValueChanged
        ПакетСохранён = False

        дтпДатаЗаявления.Text = дтпДатаПакета.Text
        дтпДатаДогКупли.Text = дтпДатаПакета.Text
        дтпДатаЗалог.Text = дтпДатаПакета.Text
        дтпДатаПолис.Text = дтпДатаПакета.Text
        дтпДатаОпись.Text = дтпДатаПакета.Text
    End Sub
#End Region
#Region "Продавец"
    ' Рассрочка
    Private Sub кбРассрочка_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles кбРассрочка.SelectedIndexChanged
        ПакетСохранён = False

        Платежи2()
    End Sub
    ' Минимальный платеж (процент)
    Private Sub тхтПроцентМинПлатеж_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПроцентМинПлатеж.TextChanged
        ПакетСохранён = False

        Платежи2()
    End Sub
    ' Продавец
    Private Sub тхтПродавец_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродавец.TextChanged
        ПакетСохранён = False
    End Sub
    ' ФИО
    Private Sub тхтПродФИО_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродФИО.TextChanged
        ПакетСохранён = False
    End Sub
    ' Адрес
    Private Sub тхтПродАдрес_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродАдрес.TextChanged
        ПакетСохранён = False
    End Sub
    ' Деятельность
    Private Sub тхтПродДеятельность_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродДеятельность.TextChanged
        ПакетСохранён = False
    End Sub
    ' Тел-н дом
    Private Sub тхтПродДомТел_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродДомТел.TextChanged
        ПакетСохранён = False
    End Sub
    ' Тел-н сот.
    Private Sub тхтПродСотТел_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродСотТел.TextChanged
        ПакетСохранён = False
    End Sub
    ' Факс
    Private Sub тхтПродФакс_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродФакс.TextChanged
        ПакетСохранён = False
    End Sub
    ' Почта
    Private Sub тхтПродПочта_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродПочта.TextChanged
        ПакетСохранён = False
    End Sub
    ' Веб
    Private Sub тхтПродВеб_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродВеб.TextChanged
        ПакетСохранён = False
    End Sub
#End Region
#Region "Страхователь"
    ' Страхователь
    Private Sub тхтСтрахПредставитель_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтСтрахПредставитель.KeyDown
        ' The insurer block sits between тхтОтвЛицо and the buyer fields in the first Enter chain.
        If e.KeyCode = Keys.Enter Then тхтСтрахПроцент.Select()
    End Sub
    ''' <summary>
    ''' Editing the representative only marks the package unsaved; its saved default is written by
    ''' the LostFocus handler in the settings region.
    ''' </summary>
    Private Sub тхтСтрахПредставитель_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтСтрахПредставитель.TextChanged
        ПакетСохранён = False
    End Sub
    Private Sub тхтСтрахПроцент_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles тхтСтрахПроцент.KeyDown
        ' From the insurance percentage the chain crosses into the buyer block at the surname
        ' field.
        If e.KeyCode = Keys.Enter Then тхтПокФам.Select()
    End Sub
    Private Sub тхтСтрахПроцент_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтСтрахПроцент.LostFocus
        ' Persisted as defStraxProc on every focus loss, even when the text is unchanged, empty or
        ' not a number.
        setting.ChangeAppSetting("defStraxProc", тхтСтрахПроцент.Text)
    End Sub
    ''' <summary>
    ''' Clears the flag and reruns Платежи2 on every keystroke, so it also runs for partly typed
    ''' values of the percentage.
    ''' </summary>
    Private Sub тхтСтрахПроцент_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтСтрахПроцент.TextChanged
        ПакетСохранён = False

        Платежи2()
    End Sub
#End Region
#Region "Покупатель"
    ' Фамилия
    Private Sub тхтПокФам_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокФам.TextChanged
        ПакетСохранён = False
    End Sub
    ' Имя
    Private Sub тхтПокИмя_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокИмя.TextChanged
        ПакетСохранён = False
    End Sub
    ' Отчество
    Private Sub тхтПокОтчество_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокОтчество.TextChanged
        ПакетСохранён = False
    End Sub
    ' Дата рождения
    Private Sub дтпПокРождения_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles дтпПокРождения.ValueChanged
        ПакетСохранён = False
    End Sub
    ' Место рождения
    Private Sub тхтПокМестоРождения_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокМестоРождения.TextChanged
        ПакетСохранён = False
    End Sub
    ' Серия пасспорта
    Private Sub тхтПокПасСерия_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокПасСерия.TextChanged
        ПакетСохранён = False
    End Sub
    ' Номер пасспорта
    Private Sub тхтПокПасНомер_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокПасНомер.TextChanged
        ПакетСохранён = False
    End Sub
    ' Дата выдачи пасспорта
    Private Sub дтпПокПасВыдан_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles дтпПокПасВыдан.ValueChanged
        ПакетСохранён = False
    End Sub
    ' Кем выдан
    Private Sub тхтПокПасВыдан_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокПасВыдан.TextChanged
        ПакетСохранён = False
    End Sub
    ' Адрес регистрации
    Private Sub тхтПокАдресРегистр_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокАдресРегистр.TextChanged
        ПакетСохранён = False
    End Sub
    ' Фактический адрес
    Private Sub тхтПокАдресРеал_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокАдресРеал.TextChanged
        ПакетСохранён = False
    End Sub
    ' Тел-н дом
    Private Sub тхтПокДомТел_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокДомТел.TextChanged
        ПакетСохранён = False
    End Sub
    ' Тел-н сот
    Private Sub тхтПокСотТел_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПокСотТел.TextChanged
        ПакетСохранён = False
    End Sub
#End Region
#Region "Платежи"
    ' Чек-бокс Заявление
    Private Sub чкЗаявление_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles чкЗаявление.CheckedChanged
        ПакетСохранён = False

        ' Enabled simply mirrors Checked. Clearing the box keeps the picker's value, and this
        ' handler does not call Платежи2 even though the picker's own ValueChanged does.
        If чкЗаявление.Checked Then
            дтпДатаЗаявления.Enabled = True
        Else
            дтпДатаЗаявления.Enabled = False
        End If
    End Sub
    ' Дата Заявления
    Private Sub дтпДатаЗаявления_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles дтпДатаЗаявления.ValueChanged
        ПакетСохранён = False

        Платежи2()
    End Sub
    ' Чек-бокс Договор купли-продажи
    Private Sub чкДогКупли_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles чкДогКупли.CheckedChanged
        ПакетСохранён = False

        ' Number and date are enabled or disabled together. Their contents are kept while
        ' disabled, and ЗаполнитьСписок still reads them into <номер_купли> and <дата_купли>
        ' whatever the box state.
        If чкДогКупли.Checked Then
            дтпДатаДогКупли.Enabled = True
            тхтНомерДоговора.Enabled = True
        Else
            дтпДатаДогКупли.Enabled = False
            тхтНомерДоговора.Enabled = False

        End If
    End Sub
    ' Номер договора
    Private Sub тхтНомерДоговора_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтНомерДоговора.TextChanged
        ПакетСохранён = False
    End Sub
    ' Дата Договора
    Private Sub дтпДатаДогКупли_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles дтпДатаДогКупли.ValueChanged
        ПакетСохранён = False
    End Sub
    ' Чек-бокс Договор о залоге
    Private Sub чкДогЗалог_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles чкДогЗалог.CheckedChanged
        ПакетСохранён = False
        ' Same pattern for the pledge. дтпДатаЗалог is also the starting date of <дата_конец> in
        ' ЗаполнитьСписок, read even while this box is cleared.
        If чкДогЗалог.Checked Then
            дтпДатаЗалог.Enabled = True
            тхтНомерЗалог.Enabled = True
        Else
            дтпДатаЗалог.Enabled = False
            тхтНомерЗалог.Enabled = False
        End If
    End Sub
    ' Номер залога
    Private Sub тхтНомерЗалог_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтНомерЗалог.TextChanged
        ПакетСохранён = False
    End Sub
    ' Дата залога
    Private Sub дтпДатаЗалог_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles дтпДатаЗалог.ValueChanged
        ПакетСохранён = False
    End Sub
    ' Чек-бокс Полис
    Private Sub чкПолис_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles чкПолис.CheckedChanged
        ПакетСохранён = False
        ' Same pattern for the policy. Changes to дтпДатаПолис overwrite дтпДатаОпись whether or
        ' not чкОпись is checked.
        If чкПолис.Checked Then
            дтпДатаПолис.Enabled = True
            тхтНомерПолис.Enabled = True
        Else
            дтпДатаПолис.Enabled = False
            тхтНомерПолис.Enabled = False
        End If
    End Sub
    ' Номер полиса
    Private Sub тхтНомерПолис_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтНомерПолис.TextChanged
        ПакетСохранён = False
    End Sub
    ' Дата полиса
    Private Sub дтпДатаПолис_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles дтпДатаПолис.ValueChanged
        дтпДатаОпись.Value = дтпДатаПолис.Value
        ПакетСохранён = False
    End Sub
    ' Минимальный платеж Проверка на минимальную сумму
    Private Sub тхтМинПлат_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтМинПлат.LostFocus
        ' Any conversion error is caught and ignored, so blank or non-numeric text is left as
        ' typed with no message and no reset.
        Try
            Dim dblSumAll As Double = Convert.ToDouble(тхтМинПлат.Text)
            ' The Tag holds the minimum allowed payment; a Tag of Nothing converts to 0.
            Dim dblSumAllTag As Double = Convert.ToDouble(тхтМинПлат.Tag)

            ' Only a strictly smaller amount is rejected. With a Tag of 1500 and 1200 typed, 1200
            ' < 1500, so the user is told and the text is reset to 1500; typing exactly 1500
            ' passes.
            If dblSumAll < dblSumAllTag Then
                ' The reset of Text that follows fires тхтМинПлат_TextChanged, which clears
                ' ПакетСохранён and reruns Платежи2 with the minimum amount.
                MsgBox("Сумма минимального платежа не может быть меньше: " & тхтМинПлат.Tag, MsgBoxStyle.Information, "Ошибка ввода данных!")
                тхтМинПлат.Text = тхтМинПлат.Tag
            End If

        Catch ex As Exception

        End Try
    End Sub
    'Min платеж
    Private Sub тхтМинПлат_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтМинПлат.TextChanged
        ПакетСохранён = False

        Платежи2()
    End Sub
    ' Чек-бокс Опись
    Private Sub чкОпись_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles чкОпись.CheckedChanged
        ПакетСохранён = False

        ' Same pattern for the inventory. Its date is also overwritten whenever the policy date
        ' changes.
        If чкОпись.Checked Then
            дтпДатаОпись.Enabled = True
            тхтНомерОпись.Enabled = True
        Else
            дтпДатаОпись.Enabled = False
            тхтНомерОпись.Enabled = False
        End If
    End Sub
    ' Номер описи
    Private Sub тхтНомерОпись_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтНомерОпись.TextChanged
        ПакетСохранён = False
    End Sub
    ' Дата описи
    Private Sub дтпДатаОпись_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles дтпДатаОпись.ValueChanged
        ПакетСохранён = False
    End Sub
#End Region
#End Region
#Region "Настройки"
    ' Изменение процентов
    Private Sub тхтПроценты_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПроценты.TextChanged
        ПакетСохранён = False

        Платежи2()
    End Sub
    ''' <summary>
    ''' The TextChanged handler above already reruns Платежи2 on each edit; this one only persists
    ''' the text.
    ''' </summary>
    Private Sub тхтПроценты_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПроценты.LostFocus

        ' Saved as defProcent on every focus loss, whatever the text holds.
        setting.ChangeAppSetting("defProcent", тхтПроценты.Text)

    End Sub
    ' Изменение рассрочки
    Private Sub кбРассрочка_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles кбРассрочка.LostFocus

        ' Stores the combo box's displayed Text, not its SelectedIndex, as defRassrochka.
        setting.ChangeAppSetting("defRassrochka", кбРассрочка.Text)

    End Sub
    Private Sub тхтПроцентМинПлатеж_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПроцентМинПлатеж.LostFocus
        ' The minimum-payment percentage is saved as defMinProc when focus leaves, including when
        ' Enter moves it on to тхтПродавец.
        setting.ChangeAppSetting("defMinProc", тхтПроцентМинПлатеж.Text)
    End Sub
#Region "Продавец"
    ''' <summary>
    ''' Each seller handler writes its field on every focus loss, whether or not the text changed
    ''' since the last save.
    ''' </summary>
    Private Sub тхтПродавец_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродавец.LostFocus

        ' тхтПродавец.Text is also compared with a fixed seller name in ЗаполнитьСписок, where a
        ' match turns on demo marking.
        setting.ChangeAppSetting("defName", тхтПродавец.Text)

    End Sub
    Private Sub тхтПродФИО_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродФИО.LostFocus

        setting.ChangeAppSetting("defFio", тхтПродФИО.Text)

    End Sub
    Private Sub тхтПродАдрес_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродАдрес.LostFocus

        setting.ChangeAppSetting("defAddress", тхтПродАдрес.Text)

    End Sub
    Private Sub тхтПродДеятельность_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродДеятельность.LostFocus

        setting.ChangeAppSetting("defActivity", тхтПродДеятельность.Text)

    End Sub
    Private Sub тхтПродДомТел_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродДомТел.LostFocus

        setting.ChangeAppSetting("defPhoneDom", тхтПродДомТел.Text)

    End Sub
    Private Sub тхтПродСотТел_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродСотТел.LostFocus

        setting.ChangeAppSetting("defPhoneSot", тхтПродСотТел.Text)

    End Sub
    Private Sub тхтПродФакс_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродФакс.LostFocus

        setting.ChangeAppSetting("defFax", тхтПродФакс.Text)

    End Sub
    Private Sub тхтПродПочта_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродПочта.LostFocus

        setting.ChangeAppSetting("defMail", тхтПродПочта.Text)

    End Sub
    Private Sub тхтПродВеб_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтПродВеб.LostFocus
        ' Saved as defWww, the same way as the other seller fields.
        setting.ChangeAppSetting("defWww", тхтПродВеб.Text)
    End Sub
    Private Sub тхтОтвЛицо_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтОтвЛицо.LostFocus
        ' The responsible-person text is saved as defOtvet; in demo mode ЗаполнитьСписок wraps it
        ' in a ДЕМО prefix.
        setting.ChangeAppSetting("defOtvet", тхтОтвЛицо.Text)
    End Sub
#End Region
#Region "Страхователь"
    ''' <summary>
    ''' The representative is stored under "defResponsible".
    ''' </summary>
    Private Sub тхтСтрахПредставитель_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles тхтСтрахПредставитель.LostFocus
        ' Written on every focus loss, including when the Enter chain moves on to тхтСтрахПроцент.
        setting.ChangeAppSetting("defResponsible", тхтСтрахПредставитель.Text)
    End Sub
#End Region
#End Region
#Region "Список"
    ''' <summary>
    ''' Rebuilds Список from scratch: it is cleared first, then one КлючЗначение per token is added
    ''' in a fixed order. Each record is a new instance, so no two list entries share the same
    ''' object. Money amounts are also spelled out through МодульДеньги.СуммаПрописью, called with
    ''' "" and 2.
    ''' </summary>
    Private Sub ЗаполнитьСписок()
        ' Any failing statement is skipped and execution resumes at the next one. Key, value and
        ' Add are separate statements on each line, so if a conversion fails, for example CType on
        ' non-numeric тхтСумма text, only the value assignment is skipped and Add still adds the
        ' key with the record's initial value.
        On Error Resume Next
        ' MiniName is used only as a demo marker: it is either empty or "(демо)".
        Dim MiniName As String = ""

        ' Demo mode applies when the seller name equals the fixed literal or the prodKey setting
        ' is blank after Trim. Convert.ToString turns a Nothing setting into an empty string, so a
        ' missing key also counts, and Or evaluates both sides.
        If тхтПродавец.Text = "П.Б.Ю.Л. ДемоМагазин" Or Convert.ToString(setting.GetAppSetting("prodKey")).Trim = "" Then

            ' The marker is checked three times below to prefix the activity, the responsible
            ' person and the insurer representative.
            MiniName = "(демо)"

        End If

        Список.Clear()

        ' Перем_Остаток comes from фОстаток and is written twice, formatted with "N" (group
        ' separators and two decimals, e.g. 12345.5 gives 12,345.50 under en-US) and spelled out.
        ' Перем_Рассрочка comes from фСрок and fills <расср_мес>.
        Dim Перем_Рассрочка As Integer, Перем_Аванс As Double, Перем_Остаток As Double
        ' The pledge date is formatted as long-date text with "D" and implicitly converted back to
        ' Date, which keeps only its date part. <дата_конец> adds the term in months with
        ' AddMonths, which clamps to month end, so a pledge dated the 31st with a one-month term
        ' ends on the last day of the shorter month.
        Dim Перем_ДатаОкончания As Date

        ' Policy dates are derived from дтпДатаПолис: <дата_полис_начало> is the next day, and
        ' <дата_полис_конец> is one year later minus a day, so it falls the day before the
        ' anniversary of the policy date. The four table tokens are added with empty values, so
        ' they are present in the list even though this method puts no text in them.
        Dim Запись As New КлючЗначение
        Запись.Ключ = "<продавец>" : Запись.Значение = тхтПродавец.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<прод_фио>" : Запись.Значение = тхтПродФИО.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<прод_адрес>" : Запись.Значение = тхтПродАдрес.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        ' In demo mode the value becomes ДЕМО followed by the text in brackets, so an activity X
        ' is written as ДЕМО (X). Otherwise the text is copied as is.
        If MiniName = "(демо)" Then
            Запись.Ключ = "<прод_деятельность>" : Запись.Значение = "ДЕМО (" & тхтПродДеятельность.Text & ")" : Список.Add(Запись)
        Else
            Запись.Ключ = "<прод_деятельность>" : Запись.Значение = тхтПродДеятельность.Text : Список.Add(Запись)
        End If
        Запись = New КлючЗначение()
        Запись.Ключ = "<прод_тел_дом>" : Запись.Значение = тхтПродДомТел.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<прод_тел_сот>" : Запись.Значение = тхтПродСотТел.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<прод_факс>" : Запись.Значение = тхтПродФакс.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<прод_почта>" : Запись.Значение = тхтПродПочта.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<прод_веб>" : Запись.Значение = тхтПродВеб.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        ' The same demo wrapping is applied to the responsible person.
        If MiniName = "(демо)" Then

            Запись.Ключ = "<отв_лицо>" : Запись.Значение = "ДЕМО (" & тхтОтвЛицо.Text & ")" : Список.Add(Запись)
        Else
            Запись.Ключ = "<отв_лицо>" : Запись.Значение = тхтОтвЛицо.Text : Список.Add(Запись)
        End If
        Запись = New КлючЗначение()
        ' The same demo wrapping is applied to the insurer representative. The percentage and
        ' premium that follow are never wrapped.
        If MiniName = "(демо)" Then
            Запись.Ключ = "<страх_представитель>" : Запись.Значение = "ДЕМО (" & тхтСтрахПредставитель.Text & ")" : Список.Add(Запись)

        Else
            Запись.Ключ = "<страх_представитель>" : Запись.Значение = тхтСтрахПредставитель.Text : Список.Add(Запись)
        End If
        Запись = New КлючЗначение()
        Запись.Ключ = "<страх_проц>" : Запись.Значение = тхтСтрахПроцент.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<страх_премия>" : Запись.Значение = тхтСтрахСумма.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<страх_премия_прописью>" : Запись.Значение = МодульДеньги.СуммаПрописью(CType(тхтСтрахСумма.Text, Double), "", 2) : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_фамилия>" : Запись.Значение = тхтПокФам.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_имя>" : Запись.Значение = тхтПокИмя.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_отч>" : Запись.Значение = тхтПокОтчество.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_рожд_дата>" : Запись.Значение = дтпПокРождения.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_рожд_место>" : Запись.Значение = тхтПокМестоРождения.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_пасп_серия>" : Запись.Значение = тхтПокПасСерия.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_пасп_номер>" : Запись.Значение = тхтПокПасНомер.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_пасп_дата>" : Запись.Значение = дтпПокПасВыдан.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_пасп_выдан>" : Запись.Значение = тхтПокПасВыдан.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_адр_регистр>" : Запись.Значение = тхтПокАдресРегистр.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_адр_реал>" : Запись.Значение = тхтПокАдресРеал.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_тел_дом>" : Запись.Значение = тхтПокДомТел.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<пок_тел_сот>" : Запись.Значение = тхтПокСотТел.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<покупок_кол>" : Запись.Значение = КоличествоПокупок() : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<сумма>" : Запись.Значение = тхтСумма.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<сумма_прописью>" : Запись.Значение = МодульДеньги.СуммаПрописью(CType(тхтСумма.Text, Double), "", 2) : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<плат_проц_мин>" : Запись.Значение = ОплаченоПроцент.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<плат_перв>" : Запись.Значение = тхтМинПлат.Text : Список.Add(Запись)
        Запись = New КлючЗначение()

        Перем_Остаток = фОстаток()

        Запись.Ключ = "<плат_ост>" : Запись.Значение = Format(Перем_Остаток, "N") : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<плат_ост_прописью>" : Запись.Значение = МодульДеньги.СуммаПрописью(Перем_Остаток, "", 2) : Список.Add(Запись)
        Запись = New КлючЗначение()
        Перем_Рассрочка = фСрок()
        Запись.Ключ = "<расср_мес>" : Запись.Значение = Перем_Рассрочка : Список.Add(Запись)
        Запись = New КлючЗначение()
        Перем_ДатаОкончания = Format(дтпДатаЗалог.Value, "D")

        Запись.Ключ = "<дата_конец>" : Запись.Значение = Format(Перем_ДатаОкончания.AddMonths(Перем_Рассрочка), "D") : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<номер_купли>" : Запись.Значение = тхтНомерДоговора.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<номер_залог>" : Запись.Значение = тхтНомерЗалог.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<номер_полис>" : Запись.Значение = тхтНомерПолис.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<номер_опись>" : Запись.Значение = тхтНомерОпись.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<дата_заяв>" : Запись.Значение = дтпДатаЗаявления.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<дата_купли>" : Запись.Значение = дтпДатаДогКупли.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<дата_залог>" : Запись.Значение = дтпДатаЗалог.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<дата_полис>" : Запись.Значение = дтпДатаПолис.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<дата_полис_начало>" : Запись.Значение = Format(дтпДатаПолис.Value.AddDays(1), "D") : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<дата_полис_конец>" : Запись.Значение = Format(дтпДатаПолис.Value.AddYears(1).AddDays(-1), "D") : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<дата_опись>" : Запись.Значение = дтпДатаОпись.Text : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<табл_пок>" : Запись.Значение = "" : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<табл_залог>" : Запись.Значение = "" : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<табл_плат>" : Запись.Значение = "" : Список.Add(Запись)
        Запись = New КлючЗначение()
        Запись.Ключ = "<табл_опись>" : Запись.Значение = "" : Список.Add(Запись)
        Запись = Nothing
    End Sub
#End Region
End Class
