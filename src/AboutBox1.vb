''' <summary>
''' A fading About dialog: Load hides the form, starts tmrOne and fills the labels from the assembly
''' info. Each tick then raises Opacity by 0.01 until it reaches 1, stops the timer and sets isLoad.
''' OK restarts the same timer, and because isLoad is now True, each tick lowers Opacity and closes
''' the form at 0.
''' </summary>
Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Picks the fade direction in tmrOne_Tick: False fades in, True fades out.
    ''' </summary>
    Private isLoad As Boolean = False

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        Application.DoEvents()
        Me.tmrOne.Enabled = True

        ' Set the title of the form.
        Dim applicationTitle As String
        ' An empty title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("О программе {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' If this is clicked before the fade-in finishes, isLoad is still False, so the form keeps
        ' fading in and a later click is needed to close it.
        Me.tmrOne.Enabled = True
    End Sub

    Private Sub tmrOne_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrOne.Tick
        If Me.isLoad = False Then
            ' At 0.01 per tick, a full fade from 0 to 1 takes about 100 ticks.
            Me.Opacity = Me.Opacity + 0.01
            If Me.Opacity >= 1.0 Then
                Me.tmrOne.Enabled = False
                Me.isLoad = True
            End If
        Else
            Me.Opacity = Me.Opacity - 0.01
            If Me.Opacity <= 0.0 Then
                Me.tmrOne.Enabled = False
                Me.Close()
            End If
        End If
    End Sub
End Class
