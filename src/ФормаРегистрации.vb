' Modal dialog that collects the seller name, full name, address and registration key, filled in
' from the settings store on load, and tells the user whether the key matches. The main form reads
' the public окСаве flag after ShowDialog returns. Saving sets the flag before validating, so it
' is True even when the key is rejected, and the main form then repeats the check itself.
Partial Public Class ФормаРегистрации
    Public окСаве As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Первичная загрузка формы"

    Private Sub Справка_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Справка.Click
        MsgBox("Для получения регистрационного ключа полной версии для другой учетной записи - свяжитесь с автором программы (support@docs-editor.example)", MsgBoxStyle.Information, "Получение ключа")
    End Sub

    Private Sub ФормаРегистрации_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            тхтПродавец.Text = Convert.ToString(setting.GetAppSetting("defName"))
            тхтПродФИО.Text = Convert.ToString(setting.GetAppSetting("defFio"))
            тхтПродАдрес.Text = Convert.ToString(setting.GetAppSetting("defAddress"))
            тхтКей.Text = Convert.ToString(setting.GetAppSetting("prodKey"))
        Catch ex As Exception
            ' If a settings read fails, the boxes after it keep their designer values.
            MsgBox("Ошибка: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

#End Region

    Private Sub ВыйтиБезСохранения_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВыйтиБезСохранения.Click
        окСаве = False
        ' Leaving this way resets окСаве to False, so the main form changes no settings.
        Me.Close()
    End Sub

    Private Sub СохранитьКлюч_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СохранитьКлюч.Click
        окСаве = True
        Try
            Dim ключ, нсди1, проверка, сверка As String
            ключ = Convert.ToString(Me.тхтКей.Text)
            проверка = ""
            нсди1 = "957" & сум
            ' The key is RC2-decrypted with "957" followed by сум, as in the main form, and must
            ' equal the three trimmed fields joined in order.
            Dim sdi As New ClassCrypto
            sdi.SetServiceProvider(ClassCrypto.ServiceProviderEnum.RC2)
            проверка = sdi.Decrypting(ключ, нсди1)
            сверка = Me.тхтПродавец.Text.Trim & Me.тхтПродФИО.Text.Trim & Me.тхтПродАдрес.Text.Trim
            If проверка = сверка Then
                MsgBox("Регистрационные данные приняты! " & vbCrLf & vbCrLf & "Данная копия принадлежит" & vbCrLf & vbCrLf & "Продавец:         " & Me.тхтПродавец.Text.Trim & vbCrLf & "Ф.И.О.:              " & Me.тхтПродФИО.Text.Trim & vbCrLf & "Адрес:               " & Me.тхтПродАдрес.Text.Trim, MsgBoxStyle.Information, "Успешная регистрация!")
            Else
                MsgBox("Регистрационные данные не приняты! Программа будет работать в демо-режиме! " & vbCrLf & "Для получения регистрационного ключа полной версии свяжитесь с автором программы: " & vbCrLf & "Email: support@docs-editor.example", MsgBoxStyle.Information, "Неудачная регистрация!")
            End If
        Catch ex As Exception
            ' A decryption error ends up here, but окСаве is already True, so the main form still
            ' runs its own check.
            MsgBox("Ошибка: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
