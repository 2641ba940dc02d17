<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ФормаРегистрации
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ФормаРегистрации))
        Me.тхтПродАдрес = New System.Windows.Forms.TextBox
        Me.тхтПродФИО = New System.Windows.Forms.TextBox
        Me.тхтПродавец = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.тхтКей = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.СохранитьКлюч = New System.Windows.Forms.Button
        Me.ВыйтиБезСохранения = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Справка = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'тхтПродАдрес
        '
        Me.тхтПродАдрес.Location = New System.Drawing.Point(97, 77)
        Me.тхтПродАдрес.Name = "тхтПродАдрес"
        Me.тхтПродАдрес.Size = New System.Drawing.Size(203, 20)
        Me.тхтПродАдрес.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.тхтПродАдрес, "Адрес торговой точки")
        '
        'тхтПродФИО
        '
        Me.тхтПродФИО.Location = New System.Drawing.Point(97, 51)
        Me.тхтПродФИО.Name = "тхтПродФИО"
        Me.тхтПродФИО.Size = New System.Drawing.Size(203, 20)
        Me.тхтПродФИО.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.тхтПродФИО, "Фамилия И.О. директора")
        '
        'тхтПродавец
        '
        Me.тхтПродавец.Location = New System.Drawing.Point(97, 25)
        Me.тхтПродавец.Name = "тхтПродавец"
        Me.тхтПродавец.Size = New System.Drawing.Size(203, 20)
        Me.тхтПродавец.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.тхтПродавец, "Название организации, магазина")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Адрес:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Ф.И.О.:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Продавец:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Ключ:"
        '
        'тхтКей
        '
        Me.тхтКей.Location = New System.Drawing.Point(97, 103)
        Me.тхтКей.Name = "тхтКей"
        Me.тхтКей.Size = New System.Drawing.Size(203, 20)
        Me.тхтКей.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.тхтКей, "Регистрационный ключ для введенных выше данных")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.тхтПродАдрес)
        Me.GroupBox1.Controls.Add(Me.тхтКей)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.тхтПродФИО)
        Me.GroupBox1.Controls.Add(Me.тхтПродавец)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 132)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Регистрационные данные"
        '
        'СохранитьКлюч
        '
        Me.СохранитьКлюч.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.СохранитьКлюч.Location = New System.Drawing.Point(144, 150)
        Me.СохранитьКлюч.Name = "СохранитьКлюч"
        Me.СохранитьКлюч.Size = New System.Drawing.Size(86, 28)
        Me.СохранитьКлюч.TabIndex = 49
        Me.СохранитьКлюч.Text = "ОК"
        Me.ToolTip1.SetToolTip(Me.СохранитьКлюч, "Сохранить данные и закрыть")
        Me.СохранитьКлюч.UseVisualStyleBackColor = True
        '
        'ВыйтиБезСохранения
        '
        Me.ВыйтиБезСохранения.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ВыйтиБезСохранения.Location = New System.Drawing.Point(236, 150)
        Me.ВыйтиБезСохранения.Name = "ВыйтиБезСохранения"
        Me.ВыйтиБезСохранения.Size = New System.Drawing.Size(86, 28)
        Me.ВыйтиБезСохранения.TabIndex = 48
        Me.ВыйтиБезСохранения.Text = "Отмена"
        Me.ToolTip1.SetToolTip(Me.ВыйтиБезСохранения, "Выйти без сохранения")
        Me.ВыйтиБезСохранения.UseVisualStyleBackColor = True
        '
        'Справка
        '
        Me.Справка.Location = New System.Drawing.Point(52, 150)
        Me.Справка.Name = "Справка"
        Me.Справка.Size = New System.Drawing.Size(86, 28)
        Me.Справка.TabIndex = 50
        Me.Справка.Text = "Справка"
        Me.ToolTip1.SetToolTip(Me.Справка, "Как получить ключ")
        Me.Справка.UseVisualStyleBackColor = True
        '
        'ФормаРегистрации
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(332, 188)
        Me.Controls.Add(Me.Справка)
        Me.Controls.Add(Me.СохранитьКлюч)
        Me.Controls.Add(Me.ВыйтиБезСохранения)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ФормаРегистрации"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Регистрация программы"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region
    Friend WithEvents тхтПродАдрес As System.Windows.Forms.TextBox
    Friend WithEvents тхтПродФИО As System.Windows.Forms.TextBox
    Friend WithEvents тхтПродавец As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents тхтКей As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents СохранитьКлюч As System.Windows.Forms.Button
    Friend WithEvents ВыйтиБезСохранения As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Справка As System.Windows.Forms.Button
End Class
