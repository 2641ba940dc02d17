' Starts the application: loads setting.xml, makes sure the documents folder exists, builds the
' main form, applies the XP-style choice, checks the product key and fills the form with a fresh
' package before running it. Module-level state links these steps: авд grows as each settings read
' succeeds and, through сум, becomes part of the decryption key, so main must compute сум before
' ПроверкаРегистрации runs. ПроверкаРегистрации runs before НовыйПакет, so when the check fails,
' the demo seller details it writes are the ones НовыйПакет copies into the form.
Imports IxreFen.Dll.XmlSetting
Imports System.IO

Module МодульЗапуска

    Public setting As ConfigFileHelper
    ''' <summary>
    ''' The settings file and documents folder are resolved against the executable's folder, not the
    ''' current working directory.
    ''' </summary>
    Public FileSetting As String = System.Windows.Forms.Application.StartupPath + "\setting.xml"

    Public DocumentDirPath As String = System.Windows.Forms.Application.StartupPath + "\" + "документы"
    ''' <summary>
    ''' Defaults to True, so visual styles stay on when defXpStyle cannot be read.
    ''' </summary>
    Private XpStyle As Boolean = True 'временная
    ''' <summary>
    ''' Starts as "0"; main appends "82" once settings load and "78" once defXpStyle is read, so it
    ''' ends as "0", "82" or "8278" depending on how far loading gets.
    ''' </summary>
    Private авд As String = "0"
    Sub main()
        If File.Exists(FileSetting) Then
            Try
                setting = New ConfigFileHelper(FileSetting)
                авд = "82"

            Catch ex As Exception
                MsgBox("Ошибка! " + ex.Message, MsgBoxStyle.Information)
            End Try
        Else
            MsgBox("Не найден файл настроек! Сохранение настроек программы невозможно!", _
                   MsgBoxStyle.Critical, "Ошибка загрузки!")
        End If
        ' Stops before any form is built when the documents folder can neither be found nor
        ' created.
        If Not DocumentDirSave() Then Exit Sub


        Dim frm1 As New ОсновнаяФорма
        Try
            ' The setting text is converted implicitly to Boolean; if setting is Nothing or the
            ' text is not a Boolean, the Catch swallows the error and both XpStyle and авд keep
            ' their earlier values.
            XpStyle = Convert.ToString(setting.GetAppSetting("defXpStyle"))
            авд = авд + "78"
        Catch ex As Exception
        End Try
        сум = Convert.ToInt32(авд)

        ' Both branches set сум the same way: & joins the digits of авд and Принт as text instead
        ' of adding them, e.g. 8278 and 5 give "82785".
        Select Case XpStyle
            Case False
                frm1.СтильXPToolStripMenuItem.Checked = False

                сум = Convert.ToInt32(авд) & Convert.ToInt32(Принт)

            Case True
                frm1.СтильXPToolStripMenuItem.Checked = True

                System.Windows.Forms.Application.EnableVisualStyles()
                сум = Convert.ToInt32(авд) & Convert.ToInt32(Принт)
        End Select
        ' The registered name goes into the title only after a successful check; on failure
        ' defName has just been replaced with demo text.
        If (ПроверкаРегистрации(frm1)) Then
            frm1.Text = "Редактор документов (" & String.Format("Версия {0}", My.Application.Info.Version.ToString) & ") - " & _
                   "Программа зарегистрированна на: (" & Convert.ToString(setting.GetAppSetting("defName")) & ")"

        Else
            frm1.Text = "Редактор документов (" & String.Format("Версия {0}", My.Application.Info.Version.ToString) & ") - " & _
                   "Программа не зарегистрированна!"
        End If
        НовыйПакет(frm1)
        Application.Run(frm1)
    End Sub

    Sub НовыйПакет(ByVal frm As ОсновнаяФорма)
        ' Each failing statement is skipped and the next still runs, so an unreadable setting
        ' leaves only that field unset; if setting is Nothing, Номер stays 0 and every document
        ' number becomes "0".
        On Error Resume Next
        Dim Номер As Integer
        Номер = Convert.ToInt32(setting.GetAppSetting("docNum")) + 1
        Dim _номер As String = Номер.ToString
        frm.тхтСумма.Text = Format(0, "N")
        frm.тхтНомерПакета.Text = _номер
        frm.дтпДатаПакета.Value = Now
        frm.тхтПроценты.Text = Convert.ToString(setting.GetAppSetting("defProcent"))
        frm.кбРассрочка.Text = Convert.ToString(setting.GetAppSetting("defRassrochka"))
        frm.тхтПроцентМинПлатеж.Text = Convert.ToString(setting.GetAppSetting("defMinProc"))
        frm.тхтПродавец.Text = Convert.ToString(setting.GetAppSetting("defName"))
        frm.тхтПродФИО.Text = Convert.ToString(setting.GetAppSetting("defFio"))
        frm.тхтПродАдрес.Text = Convert.ToString(setting.GetAppSetting("defAddress"))
        frm.тхтПродДеятельность.Text = Convert.ToString(setting.GetAppSetting("defActivity"))
        frm.тхтПродДомТел.Text = Convert.ToString(setting.GetAppSetting("defPhoneDom"))
        frm.тхтПродСотТел.Text = Convert.ToString(setting.GetAppSetting("defPhoneSot"))
        frm.тхтПродФакс.Text = Convert.ToString(setting.GetAppSetting("defFax"))
        frm.тхтПродПочта.Text = Convert.ToString(setting.GetAppSetting("defMail"))
        frm.тхтПродВеб.Text = Convert.ToString(setting.GetAppSetting("defWww"))
        frm.тхтОтвЛицо.Text = Convert.ToString(setting.GetAppSetting("defOtvet"))
        frm.тхтСтрахПредставитель.Text = Convert.ToString(setting.GetAppSetting("defResponsible"))
        frm.тхтСтрахПроцент.Text = Convert.ToString(setting.GetAppSetting("defStraxProc"))
        frm.тхтПокФам.Text = ""
        frm.тхтПокИмя.Text = ""
        frm.тхтПокОтчество.Text = ""
        ' The buyer's birth date starts at exactly 18 years before today.
        frm.дтпПокРождения.Value = Now.AddYears(-18)
        frm.тхтПокМестоРождения.Text = ""
        frm.тхтПокПасСерия.Text = ""
        frm.тхтПокПасНомер.Text = ""
        frm.тхтПокПасВыдан.Text = ""
        frm.дтпПокПасВыдан.Value = Now
        frm.тхтПокАдресРегистр.Text = ""
        frm.тхтПокАдресРеал.Text = ""
        frm.тхтПокДомТел.Text = ""
        frm.тхтПокСотТел.Text = ""
        frm.dgwBasket.Rows.Clear()
        frm.дгПлатежи.Rows.Clear()
        frm.тхтМинПлат.Text = Format(0, "N")
        frm.тхтСтрахСумма.Text = Format(0, "N")
        frm.чкЗаявление.Checked = True
        frm.чкДогКупли.Checked = True
        frm.чкДогЗалог.Checked = True
        frm.чкПолис.Checked = True
        frm.чкОпись.Checked = True
        ' The four document numbers reuse the package number, so for a new package they all equal
        ' тхтНомерПакета.
        frm.тхтНомерДоговора.Text = _номер
        frm.тхтНомерЗалог.Text = _номер
        frm.тхтНомерПолис.Text = _номер
        frm.тхтНомерОпись.Text = _номер
        frm.дтпДатаЗаявления.Value = Now
        frm.дтпДатаДогКупли.Value = Now
        frm.дтпДатаЗалог.Value = Now
        frm.дтпДатаПолис.Value = Now
        frm.дтпДатаОпись.Value = Now

    End Sub


    ''' <summary>
    ''' Returns True when the folder exists or is created; on any error it reports it, asks the
    ''' application to exit and returns False so main stops.
    ''' </summary>
    Private Function DocumentDirSave() As Boolean
        Try
            If Directory.Exists(DocumentDirPath) Then
                Return True
            Else
                Directory.CreateDirectory(DocumentDirPath)
                Return True
            End If
        Catch ex As Exception
            MessageBox.Show("Ошибка: " + ex.Message + vbNewLine + _
            "Не найдена или не может быть создана папка для сохранения документов! " + _
            "Дальнейшая работа программы невозможна! ", "Ошибка загрузки программы!", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
            Return False
        End Try
    End Function

    Private Function ПроверкаРегистрации(ByVal frm As ОсновнаяФорма) As Boolean
        Try
            Dim код_, рез_, рез2_, име_, фио_, адрес_ As String
            код_ = Convert.ToString(setting.GetAppSetting("prodKey"))
            име_ = Convert.ToString(setting.GetAppSetting("defName"))
            фио_ = Convert.ToString(setting.GetAppSetting("defFio"))
            адрес_ = Convert.ToString(setting.GetAppSetting("defAddress"))
            If код_ = "" Then
            Else
                рез_ = ""
                ' The key is "957" followed by сум, so whether prodKey matches depends on the сум
                ' that main computed.
                Dim тек_код_ As String = "957" & сум
                Dim код2 As New ClassCrypto
                код2.SetServiceProvider(ClassCrypto.ServiceProviderEnum.RC2)
                рез_ = код2.Decrypting(код_, тек_код_)
                рез2_ = име_ & фио_ & адрес_
                ' The key is valid only if its RC2 decryption equals defName, defFio and
                ' defAddress joined with no separator.
                If рез_ = рез2_ Then
                    Return True
                End If
            End If
1:          име_ = "П.Б.Ю.Л. Демо-Магазин"
            фио_ = "ДемоФамилия И.О."
            адрес_ = "ул Демо, д. 123, оф. 232"
            ' Reached on an empty key or a mismatch: the seller details are replaced with demo
            ' text and prodKey is cleared.
            setting.ChangeAppSetting("defName", име_)
            setting.ChangeAppSetting("defFio", фио_)
            setting.ChangeAppSetting("defAddress", адрес_)
            setting.ChangeAppSetting("prodKey", "")
            Return False
        Catch ex As Exception
            ' Any failure, including a decryption error or setting being Nothing, counts as
            ' unregistered and skips the demo overwrite.
            Return False
        End Try


    End Function

End Module
