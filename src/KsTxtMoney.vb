''' <summary>
''' Reformats the box's text as a number with the "N" format when Enter is pressed or focus leaves,
''' and clears it when the text cannot be parsed.
''' </summary>
Public Class KsTxtMoney

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If e.KeyChar = ControlChars.Cr Then
            ConvertToMoney()
        End If
    End Sub
    Private Sub KsTxtMoney_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ConvertToMoney()
    End Sub
    Private Sub ConvertToMoney()
        Try
            If MyBase.Text = "" Then
                Exit Sub
            End If
            ' Dots become the culture's decimal separator first, so "12.5" parses under a comma
            ' culture too.
            MyBase.Text = Format(Convert.ToDouble(MyBase.Text.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)), "N")
        Catch ex As Exception
            MyBase.Text = ""
        End Try
    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
