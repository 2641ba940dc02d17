<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program through its own Sub main on a fresh copy of the shipped setting.xml and works
''' its windows from the message loop, as a user would. Every message box is closed and its caption
''' and text are kept in Сообщения.
''' </summary>
Module Программа
    Public ReadOnly Папка As String = Application.StartupPath
    Public ReadOnly Сообщения As New List(Of String)
    Private ReadOnly ПриОкнах As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly Скрытые As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Function ФайлНастроек() As String
        Return Path.Combine(Папка, "setting.xml")
    End Function

    ''' <summary>Puts the shipped setting.xml back beside the program.</summary>
    Sub СвежиеНастройки()
        File.Copy(Path.Combine(Папка, "setting.original.xml"), ФайлНастроек(), True)
    End Sub

    Function Настройка(ByVal ключ As String) As String
        Return New IxreFen.Dll.XmlSetting.ConfigFileHelper(ФайлНастроек()).GetAppSetting(ключ)
    End Function

    ''' <summary>Runs действие on the window of type T when it next shows.</summary>
    Sub ПриОкне(Of T As Form)(ByVal действие As Action(Of T))
        ПриОкнах(GetType(T)) = Sub(окно) действие(CType(окно, T))
    End Sub

    ''' <summary>
    ''' Runs Sub main; действие gets the main window once it shows, then the window is closed and
    ''' main returns. Without новыеНастройки the setting.xml left by the last run is used.
    ''' </summary>
    Sub Запустить(ByVal действие As Action(Of ОсновнаяФорма), Optional ByVal новыеНастройки As Boolean = True)
        If новыеНастройки Then СвежиеНастройки()
        Сообщения.Clear()
        Dim ошибка As Exception = Nothing
        Dim начато As Boolean = False
        Dim таймер As New Timer With {.Interval = 50}
        AddHandler таймер.Tick,
            Sub()
                For Each окно As Form In Application.OpenForms.Cast(Of Form).ToList()
                    Dim тип As Type = окно.GetType()
                    If тип.Name = "MessageBoxForm" Then
                        Сообщения.Add(Н(окно.Text & ": " & CStr(тип.GetField("msgbox_text", Скрытые).GetValue(окно))))
                        окно.Close()
                    ElseIf ПриОкнах.ContainsKey(тип) AndAlso окно.Visible AndAlso Показано(окно) Then
                        Dim шаг As Action(Of Form) = ПриОкнах(тип)
                        ПриОкнах.Remove(тип)
                        окно.BeginInvoke(Sub() If Not Выполнить(Sub() шаг(окно), ошибка) Then окно.Close())
                    ElseIf TypeOf окно Is ОсновнаяФорма AndAlso окно.Visible AndAlso Not начато Then
                        начато = True
                        окно.BeginInvoke(Sub()
                                             Выполнить(Sub() действие(CType(окно, ОсновнаяФорма)), ошибка)
                                             If Not окно.IsDisposed Then окно.Close()
                                         End Sub)
                    End If
                Next
            End Sub
        таймер.Start()
        Try
            МодульЗапуска.main()
        Finally
            таймер.Dispose()
            ПриОкнах.Clear()
        End Try
        If ошибка IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ошибка).Throw()
    End Sub

    ''' <summary>
    ''' True once Mono has raised the window's Shown event, so after its Load: a Load that calls
    ''' DoEvents lets the timer see the window visible before its texts are set.
    ''' </summary>
    Private Function Показано(ByVal окно As Form) As Boolean
        Return CBool(GetType(Form).GetField("shown_raised", Скрытые).GetValue(окно))
    End Function

    Private Function Выполнить(ByVal шаг As Action, ByRef ошибка As Exception) As Boolean
        Try
            шаг()
            Return True
        Catch ex As Exception
            If ошибка Is Nothing Then ошибка = ex
            Return False
        End Try
    End Function

    ''' <summary>The text with the culture's no-break group separators as plain spaces.</summary>
    Function Н(ByVal текст As String) As String
        Return текст.Replace(ChrW(160), " "c)
    End Function

    ''' <summary>Lets the message loop run for the given time.</summary>
    Sub Подождать(ByVal миллисекунд As Integer)
        Dim до As Date = Now.AddMilliseconds(миллисекунд)
        Do While Now < до
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Types the text into the focused control, one key message a character.</summary>
    Sub Набрать(ByVal поле As Control, ByVal текст As String)
        поле.Focus()
        For Each знак As Char In текст
            Сообщение(поле, &H102, AscW(знак))
        Next
    End Sub

    ''' <summary>Presses a key (key down) in the control.</summary>
    Sub Нажать(ByVal поле As Control, ByVal клавиша As Keys)
        поле.Focus()
        Сообщение(поле, &H100, клавиша)
    End Sub

    Private Sub Сообщение(ByVal поле As Control, ByVal код As Integer, ByVal параметр As Integer)
        Dim аргументы As Object() = {Message.Create(поле.Handle, код, New IntPtr(параметр), IntPtr.Zero)}
        поле.GetType().GetMethod("WndProc", Скрытые).Invoke(поле, аргументы)
    End Sub

    ''' <summary>Gives the control the focus, sets its text and moves the focus on.</summary>
    Sub Ввести(ByVal поле As Control, ByVal текст As String)
        поле.Focus()
        поле.Text = текст
        поле.FindForm().SelectNextControl(поле, True, True, True, True)
    End Sub
End Module

''' <summary>Enters goods in the basket grid the way its user does: name first, then price and quantity.</summary>
Module Корзина
    Sub ДобавитьТовар(ByVal окно As ОсновнаяФорма, ByVal название As String, ByVal цена As String, Optional ByVal количество As String = "")
        Dim сетка As DataGridView = окно.dgwBasket
        окно.ткЗакладки.SelectedIndex = 1
        сетка.Focus()
        ВвестиВЯчейку(сетка, сетка.NewRowIndex, 3, название)
        Dim строка As Integer = сетка.NewRowIndex - 1
        ВвестиВЯчейку(сетка, строка, 4, цена)
        If количество <> "" Then ВвестиВЯчейку(сетка, строка, 5, количество)
    End Sub

    Sub ВвестиВЯчейку(ByVal сетка As DataGridView, ByVal строка As Integer, ByVal колонка As Integer, ByVal текст As String)
        сетка.CurrentCell = сетка.Rows(строка).Cells(колонка)
        сетка.BeginEdit(True)
        сетка.EditingControl.Text = текст
        сетка.EndEdit()
    End Sub
End Module
