' Handles the main form's help menu: registering the program and opening help and the program
' site. It also holds helpers that list document templates and work out a remaining balance and an
' instalment term from form fields. Registration opens ФормаРегистрации modally, and acts only if
' its окСаве flag is set. It then decrypts the entered key with RC2 and compares the result with
' the seller name, full name and address joined together. That outcome sets the window title and
' the seller values written back to the settings store and to the main form's text boxes.
Imports System.ComponentModel
Imports System.IO

Partial Public Class ОсновнаяФорма
    Inherits System.Windows.Forms.Form

    Private Sub РегистрацияПрограммыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles РегистрацияПрограммыToolStripMenuItem.Click
        Dim frm As New ФормаРегистрации
        frm.ShowDialog()
        If frm.окСаве Then
            Try
                ' The key is written first so that Ключ below is read back through the settings
                ' store; at the end it is overwritten with either the accepted key or an empty
                ' string.
                setting.ChangeAppSetting("prodKey", frm.тхтКей.Text.ToString.Trim)
                Dim название, ФИО, Адрес, Ключ, нсди1, нсди2, результ, проверка As String
                название = frm.тхтПродавец.Text.Trim
                ФИО = frm.тхтПродФИО.Text.Trim
                Адрес = frm.тхтПродАдрес.Text.Trim
                Ключ = Convert.ToString(setting.GetAppSetting("prodKey"))
                результ = ""
                нсди1 = "957" & сум

                ' The password is "957" followed by сум, built the same way as in
                ' ФормаРегистрации, so both forms accept the same keys.
                Dim sdi As New ClassCrypto
                sdi.SetServiceProvider(ClassCrypto.ServiceProviderEnum.RC2)
                результ = sdi.Decrypting(Ключ, нсди1)
                проверка = ""

                проверка = название & ФИО & Адрес
                ' A match needs the decrypted text to equal the three trimmed fields joined with
                ' no separator, so any difference in spacing or letter case inside them rejects
                ' the key.
                If результ = проверка Then
                    Me.Text = "Редактор документов (" & String.Format("Версия {0}", My.Application.Info.Version.ToString) & ") - Программа зарегистрированна на: (" & название & ")"
                    проверка = frm.тхтКей.Text.ToString.Trim
                Else
                    ' On a mismatch the seller fields fall back to fixed demo values and the
                    ' stored key is cleared, so the settings hold no key afterwards.
                    Me.Text = "Редактор документов (" & String.Format("Версия {0}", My.Application.Info.Version.ToString) & ") - Программа не зарегистрированна!"
                    название = "П.Б.Ю.Л. Демо-Магазин"
                    ФИО = "ДемоФамилия И.О."
                    Адрес = "ТаитиСити ул. ВеликогоВождяПети д. 123 оф. 232"
                    проверка = ""
                End If

                setting.ChangeAppSetting("defName", название)
                setting.ChangeAppSetting("defFio", ФИО)
                setting.ChangeAppSetting("defAddress", Адрес)
                setting.ChangeAppSetting("prodKey", проверка)
                Me.тхтПродавец.Text = название
                Me.тхтПродФИО.Text = ФИО
                Me.тхтПродАдрес.Text = Адрес
            Catch ex As Exception
                ' Any failure here only shows a message, and the key saved at the start stays in
                ' the settings.
                MsgBox("Ошибка: " & ex.Message, MsgBoxStyle.Information, "Регистрация программы")
            End Try
        End If
    End Sub

    Private Sub SaveFilePaket()
        Try

        Catch ex As Exception

        End Try
    End Sub


    Private Function СписокШаблонов() As String()
        ' Returns full paths of the .doc files in the шаблоны folder beside the executable; if the
        ' folder is missing, DirectoryNotFoundException reaches the caller.
        Return Directory.GetFiles(Application.StartupPath & "\шаблоны", "*.doc")
    End Function

    Private Sub СтраховаяСумма()

    End Sub

    Private Function фОстаток() As Double
        Try
            Dim Сумма, Платеж As Double
            Сумма = Convert.ToDouble(Me.тхтСумма.Text)
            Платеж = Convert.ToDouble(Me.тхтМинПлат.Text)
            ' If either value is zero, the function ends with the default 0. For example, 10000
            ' and 2500 give 7500, while text that doesn't parse as a number also yields 0 through
            ' the catch.
            If Сумма = 0 Or Платеж = 0 Then
                Exit Function
            End If
            Return Сумма - Платеж
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Function фСрок() As Integer
        Dim Срок As Integer = 0
        ' Only these four exact combo texts map to months; any other text, including an empty one,
        ' returns 0.
        Select Case Me.кбРассрочка.Text
            Case "3 месяца"
                Срок = 3
            Case "6 месяцев"
                Срок = 6
            Case "9 месяцев"
                Срок = 9
            Case "12 месяцев"
                Срок = 12
        End Select
        Return Срок
    End Function

    Private Sub ПомощьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПомощьToolStripMenuItem.Click
        Try
            ' The relative name is resolved against the current working directory, and any failure
            ' only shows the exception message.
            Process.Start("help.chm")
        Catch myException As Exception
            MsgBox(myException.Message)
        End Try
    End Sub

    Private Sub СайтПрограммыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СайтПрограммыToolStripMenuItem.Click
        Try
            Process.Start("http://www.docs-editor.example/")
        Catch myException As Exception
            MsgBox(myException.Message)
        End Try
    End Sub

End Class
