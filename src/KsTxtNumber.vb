''' <summary>
''' Поле номера документа: принимает только цифры, управляющие клавиши (Backspace и т.п.) проходят.
''' </summary>
Public Class KsTxtNumber
    Inherits System.Windows.Forms.TextBox

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
