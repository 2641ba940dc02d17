Partial Public Class ОсновнаяФорма
	Inherits System.Windows.Forms.Form

	' ==============================================================================================
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' Обновление секунд в строке состояний
		СтрокаСостояния.Items.Item(1).Text = Now
	End Sub
	' ==============================================================================================
	Private Sub ОсновнаяФорма_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		СтрокаСостояния.Items.Item(0).Text = "Программа готова к работе!"
	End Sub
	' ==============================================================================================
	Private Sub кмдДалее_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles кмдДалее.Click
		ткЗакладки.SelectedIndex = 1
	End Sub
	' ==============================================================================================
	Private Sub кмдНазад_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles кмдНазад.Click
		ткЗакладки.SelectedIndex = 0
	End Sub
	' ==============================================================================================
End Class
