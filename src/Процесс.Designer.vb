<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Процесс
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Событие = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Событие
        '
        Me.Событие.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Событие.Location = New System.Drawing.Point(12, 9)
        Me.Событие.Name = "Событие"
        Me.Событие.Size = New System.Drawing.Size(367, 57)
        Me.Событие.TabIndex = 0
        '
        'Процесс
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 75)
        Me.ControlBox = False
        Me.Controls.Add(Me.Событие)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Процесс"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Подготовка документов"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents Событие As System.Windows.Forms.Label
End Class
