Partial Class ОсновнаяФорма
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ОсновнаяФорма))
        Me.Сообщения = New System.Windows.Forms.ToolStripStatusLabel
        Me.Время = New System.Windows.Forms.ToolStripStatusLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ВерхняяПанель = New System.Windows.Forms.Panel
        Me.дтпДатаПакета = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.тхтНомерПакета = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.тхтСумма = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.кбРассрочка = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ткЗакладки = New System.Windows.Forms.TabControl
        Me.Продавец = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.тхтОтвЛицо = New System.Windows.Forms.TextBox
        Me.тхтПродВеб = New System.Windows.Forms.TextBox
        Me.тхтПродПочта = New System.Windows.Forms.TextBox
        Me.тхтПродФакс = New System.Windows.Forms.TextBox
        Me.тхтПродСотТел = New System.Windows.Forms.MaskedTextBox
        Me.тхтПродДомТел = New System.Windows.Forms.MaskedTextBox
        Me.тхтПродДеятельность = New System.Windows.Forms.TextBox
        Me.тхтПродАдрес = New System.Windows.Forms.TextBox
        Me.тхтПродФИО = New System.Windows.Forms.TextBox
        Me.тхтПродавец = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Банк = New System.Windows.Forms.GroupBox
        Me.тхтПроцентМинПлатеж = New System.Windows.Forms.MaskedTextBox
        Me.тхтПроценты = New System.Windows.Forms.MaskedTextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.тхтПокДомТел = New System.Windows.Forms.MaskedTextBox
        Me.тхтПокСотТел = New System.Windows.Forms.MaskedTextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.тхтПокАдресРеал = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.дтпПокРождения = New System.Windows.Forms.DateTimePicker
        Me.тхтПокМестоРождения = New System.Windows.Forms.TextBox
        Me.тхтПокОтчество = New System.Windows.Forms.TextBox
        Me.тхтПокИмя = New System.Windows.Forms.TextBox
        Me.тхтПокФам = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.тхтПокПасНомер = New System.Windows.Forms.MaskedTextBox
        Me.тхтПокПасСерия = New System.Windows.Forms.MaskedTextBox
        Me.тхтПокПасВыдан = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.дтпПокПасВыдан = New System.Windows.Forms.DateTimePicker
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.тхтПокАдресРегистр = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.тхтСтрахПроцент = New KsTxtMoney
        Me.Label43 = New System.Windows.Forms.Label
        Me.тхтСтрахПредставитель = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button3 = New System.Windows.Forms.Button
        Me.кмдДалее = New System.Windows.Forms.Button
        Me.Товар = New System.Windows.Forms.TabPage
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.ОплаченоПроцент = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.дгПлатежи = New System.Windows.Forms.DataGridView
        Me.col1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.тхтНомерОпись = New KsTxtNumber
        Me.тхтНомерПолис = New KsTxtNumber
        Me.тхтНомерЗалог = New KsTxtNumber
        Me.тхтНомерДоговора = New KsTxtNumber
        Me.дтпДатаОпись = New System.Windows.Forms.DateTimePicker
        Me.дтпДатаПолис = New System.Windows.Forms.DateTimePicker
        Me.дтпДатаЗалог = New System.Windows.Forms.DateTimePicker
        Me.дтпДатаДогКупли = New System.Windows.Forms.DateTimePicker
        Me.дтпДатаЗаявления = New System.Windows.Forms.DateTimePicker
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.чкЗаявление = New System.Windows.Forms.CheckBox
        Me.чкОпись = New System.Windows.Forms.CheckBox
        Me.чкПолис = New System.Windows.Forms.CheckBox
        Me.чкДогКупли = New System.Windows.Forms.CheckBox
        Me.чкДогЗалог = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.кмдНазад = New System.Windows.Forms.Button
        Me.кмдПечатьВсе = New System.Windows.Forms.Button
        Me.dgwBasket = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colКатегория = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colГод = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colНазвание = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colЦена = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colКоличество = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colСумма = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.тхтСтрахСумма = New KsTxtMoney
        Me.тхтМинПлат = New KsTxtMoney
        Me.lblSumInWord = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.СтрокаСостояния = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Меню = New System.Windows.Forms.MenuStrip
        Me.ПакетToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.НовыйПакетToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ВыходToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ВидToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.СтильXPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.СправкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ПомощьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.РегистрацияПрограммыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ОПрограммеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.СайтПрограммыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ВерхняяПанель.SuspendLayout()
        Me.ткЗакладки.SuspendLayout()
        Me.Продавец.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Банк.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Товар.SuspendLayout()
        CType(Me.дгПлатежи, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dgwBasket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.СтрокаСостояния.SuspendLayout()
        Me.Меню.SuspendLayout()
        Me.SuspendLayout()
        '
        'Сообщения
        '
        Me.Сообщения.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Сообщения.Name = "Сообщения"
        Me.Сообщения.Size = New System.Drawing.Size(640, 17)
        Me.Сообщения.Spring = True
        Me.Сообщения.Text = "Сообщения"
        Me.Сообщения.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Время
        '
        Me.Время.Name = "Время"
        Me.Время.Size = New System.Drawing.Size(37, 17)
        Me.Время.Text = "Время"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ВерхняяПанель
        '
        Me.ВерхняяПанель.Controls.Add(Me.дтпДатаПакета)
        Me.ВерхняяПанель.Controls.Add(Me.Label2)
        Me.ВерхняяПанель.Controls.Add(Me.тхтНомерПакета)
        Me.ВерхняяПанель.Controls.Add(Me.Label1)
        Me.ВерхняяПанель.Dock = System.Windows.Forms.DockStyle.Top
        Me.ВерхняяПанель.Location = New System.Drawing.Point(0, 24)
        Me.ВерхняяПанель.Name = "ВерхняяПанель"
        Me.ВерхняяПанель.Size = New System.Drawing.Size(692, 41)
        Me.ВерхняяПанель.TabIndex = 2
        '
        'дтпДатаПакета
        '
        Me.дтпДатаПакета.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.дтпДатаПакета.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.дтпДатаПакета.Location = New System.Drawing.Point(251, 11)
        Me.дтпДатаПакета.Name = "дтпДатаПакета"
        Me.дтпДатаПакета.Size = New System.Drawing.Size(152, 20)
        Me.дтпДатаПакета.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(221, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "от:"
        '
        'тхтНомерПакета
        '
        Me.тхтНомерПакета.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.тхтНомерПакета.Location = New System.Drawing.Point(155, 11)
        Me.тхтНомерПакета.MaxLength = 5
        Me.тхтНомерПакета.Name = "тхтНомерПакета"
        Me.тхтНомерПакета.Size = New System.Drawing.Size(51, 20)
        Me.тхтНомерПакета.TabIndex = 1
        Me.тхтНомерПакета.Text = "0"
        Me.тхтНомерПакета.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.тхтНомерПакета, "Номер пакета документов (по умолчанию назначается всем документам в пакете)")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Пакет документов №:"
        '
        'тхтСумма
        '
        Me.тхтСумма.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтСумма.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.тхтСумма.Location = New System.Drawing.Point(545, 220)
        Me.тхтСумма.MaxLength = 9
        Me.тхтСумма.Name = "тхтСумма"
        Me.тхтСумма.ReadOnly = True
        Me.тхтСумма.Size = New System.Drawing.Size(80, 20)
        Me.тхтСумма.TabIndex = 0
        Me.тхтСумма.TabStop = False
        Me.тхтСумма.Text = "0"
        Me.тхтСумма.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.тхтСумма, "Сумма покупки с рассрочкой платежа")
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(368, 223)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(169, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Сумма договора (покупки):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Проценты:"
        '
        'кбРассрочка
        '
        Me.кбРассрочка.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.кбРассрочка.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.кбРассрочка.FormattingEnabled = True
        Me.кбРассрочка.Items.AddRange(New Object() {"3 месяца", "6 месяцев", "9 месяцев", "12 месяцев"})
        Me.кбРассрочка.Location = New System.Drawing.Point(103, 45)
        Me.кбРассрочка.Name = "кбРассрочка"
        Me.кбРассрочка.Size = New System.Drawing.Size(90, 21)
        Me.кбРассрочка.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.кбРассрочка, "На какой срок оформляется рассрочка платежа")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Рассрочка:"
        '
        'ткЗакладки
        '
        Me.ткЗакладки.Controls.Add(Me.Продавец)
        Me.ткЗакладки.Controls.Add(Me.Товар)
        Me.ткЗакладки.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ткЗакладки.ItemSize = New System.Drawing.Size(140, 18)
        Me.ткЗакладки.Location = New System.Drawing.Point(0, 65)
        Me.ткЗакладки.Name = "ткЗакладки"
        Me.ткЗакладки.SelectedIndex = 0
        Me.ткЗакладки.Size = New System.Drawing.Size(692, 498)
        Me.ткЗакладки.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.ткЗакладки.TabIndex = 3
        '
        'Продавец
        '
        Me.Продавец.Controls.Add(Me.SplitContainer1)
        Me.Продавец.Controls.Add(Me.Panel1)
        Me.Продавец.Location = New System.Drawing.Point(4, 22)
        Me.Продавец.Name = "Продавец"
        Me.Продавец.Size = New System.Drawing.Size(684, 472)
        Me.Продавец.TabIndex = 0
        Me.Продавец.Text = "Условия/Контрагенты"
        Me.Продавец.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Банк)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.SplitContainer1.Panel1MinSize = 100
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox4)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.SplitContainer1.Panel2MinSize = 100
        Me.SplitContainer1.Size = New System.Drawing.Size(684, 433)
        Me.SplitContainer1.SplitterDistance = 311
        Me.SplitContainer1.TabIndex = 29
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.тхтОтвЛицо)
        Me.GroupBox1.Controls.Add(Me.тхтПродВеб)
        Me.GroupBox1.Controls.Add(Me.тхтПродПочта)
        Me.GroupBox1.Controls.Add(Me.тхтПродФакс)
        Me.GroupBox1.Controls.Add(Me.тхтПродСотТел)
        Me.GroupBox1.Controls.Add(Me.тхтПродДомТел)
        Me.GroupBox1.Controls.Add(Me.тхтПродДеятельность)
        Me.GroupBox1.Controls.Add(Me.тхтПродАдрес)
        Me.GroupBox1.Controls.Add(Me.тхтПродФИО)
        Me.GroupBox1.Controls.Add(Me.тхтПродавец)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(311, 325)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Продавец"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 234)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Отв. лицо:"
        '
        'тхтОтвЛицо
        '
        Me.тхтОтвЛицо.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтОтвЛицо.Location = New System.Drawing.Point(103, 231)
        Me.тхтОтвЛицо.Name = "тхтОтвЛицо"
        Me.тхтОтвЛицо.Size = New System.Drawing.Size(202, 20)
        Me.тхтОтвЛицо.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.тхтОтвЛицо, "Ответственное лицо со стороны продавца. В документах-залогодержатель.")
        '
        'тхтПродВеб
        '
        Me.тхтПродВеб.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПродВеб.Location = New System.Drawing.Point(103, 205)
        Me.тхтПродВеб.Name = "тхтПродВеб"
        Me.тхтПродВеб.Size = New System.Drawing.Size(202, 20)
        Me.тхтПродВеб.TabIndex = 14
        '
        'тхтПродПочта
        '
        Me.тхтПродПочта.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПродПочта.Location = New System.Drawing.Point(103, 179)
        Me.тхтПродПочта.Name = "тхтПродПочта"
        Me.тхтПродПочта.Size = New System.Drawing.Size(202, 20)
        Me.тхтПродПочта.TabIndex = 13
        '
        'тхтПродФакс
        '
        Me.тхтПродФакс.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПродФакс.Location = New System.Drawing.Point(103, 153)
        Me.тхтПродФакс.Name = "тхтПродФакс"
        Me.тхтПродФакс.Size = New System.Drawing.Size(202, 20)
        Me.тхтПродФакс.TabIndex = 12
        '
        'тхтПродСотТел
        '
        Me.тхтПродСотТел.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПродСотТел.Location = New System.Drawing.Point(208, 127)
        Me.тхтПродСотТел.Mask = "0-000-000-00-00"
        Me.тхтПродСотТел.Name = "тхтПродСотТел"
        Me.тхтПродСотТел.Size = New System.Drawing.Size(96, 20)
        Me.тхтПродСотТел.TabIndex = 11
        Me.тхтПродСотТел.Text = "8"
        '
        'тхтПродДомТел
        '
        Me.тхтПродДомТел.Location = New System.Drawing.Point(103, 127)
        Me.тхтПродДомТел.Mask = "600-000"
        Me.тхтПродДомТел.Name = "тхтПродДомТел"
        Me.тхтПродДомТел.Size = New System.Drawing.Size(60, 20)
        Me.тхтПродДомТел.TabIndex = 10
        '
        'тхтПродДеятельность
        '
        Me.тхтПродДеятельность.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПродДеятельность.Location = New System.Drawing.Point(103, 101)
        Me.тхтПродДеятельность.Name = "тхтПродДеятельность"
        Me.тхтПродДеятельность.Size = New System.Drawing.Size(202, 20)
        Me.тхтПродДеятельность.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.тхтПродДеятельность, "Основная деятельность")
        '
        'тхтПродАдрес
        '
        Me.тхтПродАдрес.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПродАдрес.Location = New System.Drawing.Point(103, 75)
        Me.тхтПродАдрес.Name = "тхтПродАдрес"
        Me.тхтПродАдрес.ReadOnly = True
        Me.тхтПродАдрес.Size = New System.Drawing.Size(202, 20)
        Me.тхтПродАдрес.TabIndex = 8
        '
        'тхтПродФИО
        '
        Me.тхтПродФИО.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПродФИО.Location = New System.Drawing.Point(103, 49)
        Me.тхтПродФИО.Name = "тхтПродФИО"
        Me.тхтПродФИО.ReadOnly = True
        Me.тхтПродФИО.Size = New System.Drawing.Size(202, 20)
        Me.тхтПродФИО.TabIndex = 7
        '
        'тхтПродавец
        '
        Me.тхтПродавец.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПродавец.Location = New System.Drawing.Point(103, 23)
        Me.тхтПродавец.Name = "тхтПродавец"
        Me.тхтПродавец.ReadOnly = True
        Me.тхтПродавец.Size = New System.Drawing.Size(202, 20)
        Me.тхтПродавец.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.тхтПродавец, "Название (физического или юридического)")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(169, 130)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 13)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "(сот):"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "www:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 182)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "E-mail:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 156)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Факс:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Телефон (гор):"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Деятельность:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Адрес:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Ф.И.О.:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Продавец:"
        '
        'Банк
        '
        Me.Банк.Controls.Add(Me.тхтПроцентМинПлатеж)
        Me.Банк.Controls.Add(Me.кбРассрочка)
        Me.Банк.Controls.Add(Me.тхтПроценты)
        Me.Банк.Controls.Add(Me.Label40)
        Me.Банк.Controls.Add(Me.Label39)
        Me.Банк.Controls.Add(Me.Label38)
        Me.Банк.Controls.Add(Me.Label3)
        Me.Банк.Controls.Add(Me.Label4)
        Me.Банк.Dock = System.Windows.Forms.DockStyle.Top
        Me.Банк.Location = New System.Drawing.Point(0, 6)
        Me.Банк.Name = "Банк"
        Me.Банк.Size = New System.Drawing.Size(311, 102)
        Me.Банк.TabIndex = 1
        Me.Банк.TabStop = False
        Me.Банк.Text = "Условия"
        '
        'тхтПроцентМинПлатеж
        '
        Me.тхтПроцентМинПлатеж.BeepOnError = True
        Me.тхтПроцентМинПлатеж.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.тхтПроцентМинПлатеж.Location = New System.Drawing.Point(103, 74)
        Me.тхтПроцентМинПлатеж.Mask = "00"
        Me.тхтПроцентМинПлатеж.Name = "тхтПроцентМинПлатеж"
        Me.тхтПроцентМинПлатеж.RejectInputOnFirstFailure = True
        Me.тхтПроцентМинПлатеж.Size = New System.Drawing.Size(27, 20)
        Me.тхтПроцентМинПлатеж.TabIndex = 5
        Me.тхтПроцентМинПлатеж.Text = "30"
        Me.тхтПроцентМинПлатеж.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.тхтПроцентМинПлатеж, "Сумма минимального первоначального" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "платежа в процентах от суммы пок" & _
                "упки")
        '
        'тхтПроценты
        '
        Me.тхтПроценты.BeepOnError = True
        Me.тхтПроценты.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.тхтПроценты.Location = New System.Drawing.Point(103, 19)
        Me.тхтПроценты.Mask = "00"
        Me.тхтПроценты.Name = "тхтПроценты"
        Me.тхтПроценты.Size = New System.Drawing.Size(27, 20)
        Me.тхтПроценты.TabIndex = 3
        Me.тхтПроценты.Text = "19"
        Me.тхтПроценты.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.тхтПроценты, "Проценты за год")
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(136, 77)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(111, 13)
        Me.Label40.TabIndex = 22
        Me.Label40.Text = "% от суммы покупки"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 77)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(74, 13)
        Me.Label39.TabIndex = 20
        Me.Label39.Text = "Мин. платеж:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(149, 22)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 18
        Me.Label38.Text = "(за год)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.тхтПокДомТел)
        Me.GroupBox2.Controls.Add(Me.тхтПокСотТел)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.тхтПокАдресРеал)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.дтпПокРождения)
        Me.GroupBox2.Controls.Add(Me.тхтПокМестоРождения)
        Me.GroupBox2.Controls.Add(Me.тхтПокОтчество)
        Me.GroupBox2.Controls.Add(Me.тхтПокИмя)
        Me.GroupBox2.Controls.Add(Me.тхтПокФам)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 81)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(369, 352)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Покупатель"
        '
        'тхтПокДомТел
        '
        Me.тхтПокДомТел.Location = New System.Drawing.Point(137, 310)
        Me.тхтПокДомТел.Mask = "600-000"
        Me.тхтПокДомТел.Name = "тхтПокДомТел"
        Me.тхтПокДомТел.Size = New System.Drawing.Size(60, 20)
        Me.тхтПокДомТел.TabIndex = 29
        '
        'тхтПокСотТел
        '
        Me.тхтПокСотТел.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПокСотТел.Location = New System.Drawing.Point(253, 310)
        Me.тхтПокСотТел.Mask = "0-000-000-00-00"
        Me.тхтПокСотТел.Name = "тхтПокСотТел"
        Me.тхтПокСотТел.Size = New System.Drawing.Size(108, 20)
        Me.тхтПокСотТел.TabIndex = 30
        Me.тхтПокСотТел.Text = "8"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(214, 313)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 13)
        Me.Label36.TabIndex = 30
        Me.Label36.Text = "(сот):"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(23, 313)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(81, 13)
        Me.Label37.TabIndex = 29
        Me.Label37.Text = "Телефон (гор):"
        '
        'тхтПокАдресРеал
        '
        Me.тхтПокАдресРеал.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПокАдресРеал.Location = New System.Drawing.Point(138, 283)
        Me.тхтПокАдресРеал.Name = "тхтПокАдресРеал"
        Me.тхтПокАдресРеал.Size = New System.Drawing.Size(223, 20)
        Me.тхтПокАдресРеал.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.тхтПокАдресРеал, "Адрес по которому действительно проживает покупатель (ну это если ему верить ;)")
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(23, 287)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(136, 16)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Адрес проживания:"
        '
        'дтпПокРождения
        '
        Me.дтпПокРождения.Location = New System.Drawing.Point(137, 100)
        Me.дтпПокРождения.Name = "дтпПокРождения"
        Me.дтпПокРождения.Size = New System.Drawing.Size(134, 20)
        Me.дтпПокРождения.TabIndex = 21
        '
        'тхтПокМестоРождения
        '
        Me.тхтПокМестоРождения.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПокМестоРождения.Location = New System.Drawing.Point(138, 126)
        Me.тхтПокМестоРождения.Name = "тхтПокМестоРождения"
        Me.тхтПокМестоРождения.Size = New System.Drawing.Size(223, 20)
        Me.тхтПокМестоРождения.TabIndex = 22
        '
        'тхтПокОтчество
        '
        Me.тхтПокОтчество.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПокОтчество.Location = New System.Drawing.Point(137, 74)
        Me.тхтПокОтчество.Name = "тхтПокОтчество"
        Me.тхтПокОтчество.Size = New System.Drawing.Size(224, 20)
        Me.тхтПокОтчество.TabIndex = 20
        '
        'тхтПокИмя
        '
        Me.тхтПокИмя.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПокИмя.Location = New System.Drawing.Point(137, 48)
        Me.тхтПокИмя.Name = "тхтПокИмя"
        Me.тхтПокИмя.Size = New System.Drawing.Size(224, 20)
        Me.тхтПокИмя.TabIndex = 19
        '
        'тхтПокФам
        '
        Me.тхтПокФам.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПокФам.Location = New System.Drawing.Point(137, 22)
        Me.тхтПокФам.Name = "тхтПокФам"
        Me.тхтПокФам.Size = New System.Drawing.Size(224, 20)
        Me.тхтПокФам.TabIndex = 18
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.тхтПокПасНомер)
        Me.GroupBox3.Controls.Add(Me.тхтПокПасСерия)
        Me.GroupBox3.Controls.Add(Me.тхтПокПасВыдан)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.дтпПокПасВыдан)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.тхтПокАдресРегистр)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 152)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(360, 125)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Паспорт"
        '
        'тхтПокПасНомер
        '
        Me.тхтПокПасНомер.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПокПасНомер.Location = New System.Drawing.Point(208, 19)
        Me.тхтПокПасНомер.Name = "тхтПокПасНомер"
        Me.тхтПокПасНомер.Size = New System.Drawing.Size(143, 20)
        Me.тхтПокПасНомер.TabIndex = 24
        '
        'тхтПокПасСерия
        '
        Me.тхтПокПасСерия.Location = New System.Drawing.Point(128, 19)
        Me.тхтПокПасСерия.Name = "тхтПокПасСерия"
        Me.тхтПокПасСерия.Size = New System.Drawing.Size(50, 20)
        Me.тхтПокПасСерия.TabIndex = 23
        '
        'тхтПокПасВыдан
        '
        Me.тхтПокПасВыдан.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПокПасВыдан.Location = New System.Drawing.Point(128, 71)
        Me.тхтПокПасВыдан.Name = "тхтПокПасВыдан"
        Me.тхтПокПасВыдан.Size = New System.Drawing.Size(223, 20)
        Me.тхтПокПасВыдан.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.тхтПокПасВыдан, "Организация, выдавшая паспорт (Например: ОВД г. Магадана)")
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(181, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 16)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "№:"
        '
        'дтпПокПасВыдан
        '
        Me.дтпПокПасВыдан.Location = New System.Drawing.Point(128, 45)
        Me.дтпПокПасВыдан.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.дтпПокПасВыдан.Name = "дтпПокПасВыдан"
        Me.дтпПокПасВыдан.Size = New System.Drawing.Size(136, 20)
        Me.дтпПокПасВыдан.TabIndex = 25
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(14, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(136, 16)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Организация:"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(14, 49)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(136, 16)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "Выдан:"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(14, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 26
        Me.Label25.Text = "Серия:"
        '
        'тхтПокАдресРегистр
        '
        Me.тхтПокАдресРегистр.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтПокАдресРегистр.Location = New System.Drawing.Point(128, 97)
        Me.тхтПокАдресРегистр.Name = "тхтПокАдресРегистр"
        Me.тхтПокАдресРегистр.Size = New System.Drawing.Size(223, 20)
        Me.тхтПокАдресРегистр.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.тхтПокАдресРегистр, "Адрес регистрации (прописка... по старому)")
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(14, 100)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 16)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "Регистрация:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(23, 129)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 13)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Место рождения:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(23, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Дата рождения:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(23, 77)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Отчество:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(23, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Имя:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Фамилия:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.тхтСтрахПроцент)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Controls.Add(Me.тхтСтрахПредставитель)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(369, 75)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Страховщик"
        '
        'тхтСтрахПроцент
        '
        Me.тхтСтрахПроцент.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.тхтСтрахПроцент.Location = New System.Drawing.Point(137, 45)
        Me.тхтСтрахПроцент.MaxLength = 5
        Me.тхтСтрахПроцент.Name = "тхтСтрахПроцент"
        Me.тхтСтрахПроцент.Size = New System.Drawing.Size(38, 20)
        Me.тхтСтрахПроцент.TabIndex = 32
        Me.тхтСтрахПроцент.Text = "0,57"
        Me.тхтСтрахПроцент.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.тхтСтрахПроцент, "Страховой тариф (заполняется страховщиком)")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(23, 48)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(61, 13)
        Me.Label43.TabIndex = 26
        Me.Label43.Text = "Проценты:"
        '
        'тхтСтрахПредставитель
        '
        Me.тхтСтрахПредставитель.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтСтрахПредставитель.Location = New System.Drawing.Point(137, 19)
        Me.тхтСтрахПредставитель.Name = "тхтСтрахПредставитель"
        Me.тхтСтрахПредставитель.Size = New System.Drawing.Size(223, 20)
        Me.тхтСтрахПредставитель.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.тхтСтрахПредставитель, "Представитель страховщика.")
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(23, 19)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(88, 13)
        Me.Label42.TabIndex = 24
        Me.Label42.Text = "Представитель:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.кмдДалее)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 433)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(684, 39)
        Me.Panel1.TabIndex = 31
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(503, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(86, 28)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "<<< Назад"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'кмдДалее
        '
        Me.кмдДалее.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.кмдДалее.Location = New System.Drawing.Point(595, 7)
        Me.кмдДалее.Name = "кмдДалее"
        Me.кмдДалее.Size = New System.Drawing.Size(86, 28)
        Me.кмдДалее.TabIndex = 32
        Me.кмдДалее.Text = "Далее >>>"
        Me.ToolTip1.SetToolTip(Me.кмдДалее, "Продолжить")
        Me.кмдДалее.UseVisualStyleBackColor = True
        '
        'Товар
        '
        Me.Товар.Controls.Add(Me.Label45)
        Me.Товар.Controls.Add(Me.Label44)
        Me.Товар.Controls.Add(Me.ОплаченоПроцент)
        Me.Товар.Controls.Add(Me.тхтСумма)
        Me.Товар.Controls.Add(Me.Label5)
        Me.Товар.Controls.Add(Me.Label46)
        Me.Товар.Controls.Add(Me.Label41)
        Me.Товар.Controls.Add(Me.дгПлатежи)
        Me.Товар.Controls.Add(Me.GroupBox6)
        Me.Товар.Controls.Add(Me.Panel4)
        Me.Товар.Controls.Add(Me.dgwBasket)
        Me.Товар.Controls.Add(Me.GroupBox5)
        Me.Товар.Controls.Add(Me.тхтСтрахСумма)
        Me.Товар.Controls.Add(Me.тхтМинПлат)
        Me.Товар.Location = New System.Drawing.Point(4, 22)
        Me.Товар.Name = "Товар"
        Me.Товар.Size = New System.Drawing.Size(684, 472)
        Me.Товар.TabIndex = 2
        Me.Товар.Text = "Товар/Печать"
        Me.Товар.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(628, 275)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(27, 13)
        Me.Label45.TabIndex = 53
        Me.Label45.Text = "руб."
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(628, 223)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(27, 13)
        Me.Label44.TabIndex = 52
        Me.Label44.Text = "руб."
        '
        'ОплаченоПроцент
        '
        Me.ОплаченоПроцент.AutoSize = True
        Me.ОплаченоПроцент.Location = New System.Drawing.Point(633, 249)
        Me.ОплаченоПроцент.Name = "ОплаченоПроцент"
        Me.ОплаченоПроцент.Size = New System.Drawing.Size(0, 13)
        Me.ОплаченоПроцент.TabIndex = 51
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label46.Location = New System.Drawing.Point(368, 275)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(171, 13)
        Me.Label46.TabIndex = 48
        Me.Label46.Text = "Страховая премия (сумма):"
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label41.Location = New System.Drawing.Point(333, 249)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(206, 13)
        Me.Label41.TabIndex = 32
        Me.Label41.Text = "Первоначальная сумма платежа:"
        '
        'дгПлатежи
        '
        Me.дгПлатежи.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.дгПлатежи.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.дгПлатежи.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.дгПлатежи.ColumnHeadersHeight = 20
        Me.дгПлатежи.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col1, Me.Column2, Me.col3})
        Me.дгПлатежи.Location = New System.Drawing.Point(3, 239)
        Me.дгПлатежи.Name = "дгПлатежи"
        Me.дгПлатежи.RowHeadersVisible = False
        Me.дгПлатежи.RowTemplate.Height = 21
        Me.дгПлатежи.Size = New System.Drawing.Size(255, 177)
        Me.дгПлатежи.TabIndex = 31
        Me.дгПлатежи.TabStop = False
        Me.ToolTip1.SetToolTip(Me.дгПлатежи, "График погашения оставшейся суммы, расчитывается на основе введённых ранее данных")
        '
        'col1
        '
        Me.col1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col1.FillWeight = 91.37056!
        Me.col1.HeaderText = "№ п/п"
        Me.col1.MaxInputLength = 2
        Me.col1.Name = "col1"
        Me.col1.ReadOnly = True
        Me.col1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col1.Width = 50
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.FillWeight = 156.1172!
        Me.Column2.HeaderText = "Дата платежа"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 110
        '
        'col3
        '
        Me.col3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col3.DefaultCellStyle = DataGridViewCellStyle1
        Me.col3.FillWeight = 52.51216!
        Me.col3.HeaderText = "Сумма платежа"
        Me.col3.Name = "col3"
        Me.col3.ReadOnly = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.тхтНомерОпись)
        Me.GroupBox6.Controls.Add(Me.тхтНомерПолис)
        Me.GroupBox6.Controls.Add(Me.тхтНомерЗалог)
        Me.GroupBox6.Controls.Add(Me.тхтНомерДоговора)
        Me.GroupBox6.Controls.Add(Me.дтпДатаОпись)
        Me.GroupBox6.Controls.Add(Me.дтпДатаПолис)
        Me.GroupBox6.Controls.Add(Me.дтпДатаЗалог)
        Me.GroupBox6.Controls.Add(Me.дтпДатаДогКупли)
        Me.GroupBox6.Controls.Add(Me.дтпДатаЗаявления)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.чкЗаявление)
        Me.GroupBox6.Controls.Add(Me.чкОпись)
        Me.GroupBox6.Controls.Add(Me.чкПолис)
        Me.GroupBox6.Controls.Add(Me.чкДогКупли)
        Me.GroupBox6.Controls.Add(Me.чкДогЗалог)
        Me.GroupBox6.Location = New System.Drawing.Point(264, 292)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(417, 138)
        Me.GroupBox6.TabIndex = 32
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Сохранить"
        Me.ToolTip1.SetToolTip(Me.GroupBox6, "Здесь можно указать какие документы необходимо распечатать (по умолчанию выводитс" & _
                "я весь пакет)")
        '
        'тхтНомерОпись
        '
        Me.тхтНомерОпись.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтНомерОпись.Location = New System.Drawing.Point(189, 109)
        Me.тхтНомерОпись.Name = "тхтНомерОпись"
        Me.тхтНомерОпись.Size = New System.Drawing.Size(48, 20)
        Me.тхтНомерОпись.TabIndex = 44
        '
        'тхтНомерПолис
        '
        Me.тхтНомерПолис.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтНомерПолис.Location = New System.Drawing.Point(189, 86)
        Me.тхтНомерПолис.Name = "тхтНомерПолис"
        Me.тхтНомерПолис.Size = New System.Drawing.Size(48, 20)
        Me.тхтНомерПолис.TabIndex = 41
        '
        'тхтНомерЗалог
        '
        Me.тхтНомерЗалог.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтНомерЗалог.Location = New System.Drawing.Point(189, 62)
        Me.тхтНомерЗалог.Name = "тхтНомерЗалог"
        Me.тхтНомерЗалог.Size = New System.Drawing.Size(48, 20)
        Me.тхтНомерЗалог.TabIndex = 38
        '
        'тхтНомерДоговора
        '
        Me.тхтНомерДоговора.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтНомерДоговора.Location = New System.Drawing.Point(189, 39)
        Me.тхтНомерДоговора.Name = "тхтНомерДоговора"
        Me.тхтНомерДоговора.Size = New System.Drawing.Size(48, 20)
        Me.тхтНомерДоговора.TabIndex = 35
        '
        'дтпДатаОпись
        '
        Me.дтпДатаОпись.Location = New System.Drawing.Point(281, 108)
        Me.дтпДатаОпись.Name = "дтпДатаОпись"
        Me.дтпДатаОпись.Size = New System.Drawing.Size(128, 20)
        Me.дтпДатаОпись.TabIndex = 45
        '
        'дтпДатаПолис
        '
        Me.дтпДатаПолис.Location = New System.Drawing.Point(281, 85)
        Me.дтпДатаПолис.Name = "дтпДатаПолис"
        Me.дтпДатаПолис.Size = New System.Drawing.Size(128, 20)
        Me.дтпДатаПолис.TabIndex = 42
        '
        'дтпДатаЗалог
        '
        Me.дтпДатаЗалог.Location = New System.Drawing.Point(281, 62)
        Me.дтпДатаЗалог.Name = "дтпДатаЗалог"
        Me.дтпДатаЗалог.Size = New System.Drawing.Size(128, 20)
        Me.дтпДатаЗалог.TabIndex = 39
        '
        'дтпДатаДогКупли
        '
        Me.дтпДатаДогКупли.Location = New System.Drawing.Point(281, 39)
        Me.дтпДатаДогКупли.Name = "дтпДатаДогКупли"
        Me.дтпДатаДогКупли.Size = New System.Drawing.Size(128, 20)
        Me.дтпДатаДогКупли.TabIndex = 36
        '
        'дтпДатаЗаявления
        '
        Me.дтпДатаЗаявления.Location = New System.Drawing.Point(281, 16)
        Me.дтпДатаЗаявления.Name = "дтпДатаЗаявления"
        Me.дтпДатаЗаявления.Size = New System.Drawing.Size(128, 20)
        Me.дтпДатаЗаявления.TabIndex = 33
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(251, 112)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(18, 13)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "от"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(251, 89)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 13)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "от"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(251, 66)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(18, 13)
        Me.Label30.TabIndex = 15
        Me.Label30.Text = "от"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(251, 43)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(18, 13)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "от"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(251, 20)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(18, 13)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "от"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(165, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(18, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "№"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(165, 88)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "№"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(165, 65)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(18, 13)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "№"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(165, 42)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(18, 13)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "№"
        '
        'чкЗаявление
        '
        Me.чкЗаявление.AutoSize = True
        Me.чкЗаявление.Checked = True
        Me.чкЗаявление.CheckState = System.Windows.Forms.CheckState.Checked
        Me.чкЗаявление.Location = New System.Drawing.Point(15, 19)
        Me.чкЗаявление.Name = "чкЗаявление"
        Me.чкЗаявление.Size = New System.Drawing.Size(81, 17)
        Me.чкЗаявление.TabIndex = 32
        Me.чкЗаявление.Text = "Заявление"
        Me.чкЗаявление.UseVisualStyleBackColor = True
        '
        'чкОпись
        '
        Me.чкОпись.AutoSize = True
        Me.чкОпись.Checked = True
        Me.чкОпись.CheckState = System.Windows.Forms.CheckState.Checked
        Me.чкОпись.Location = New System.Drawing.Point(15, 111)
        Me.чкОпись.Name = "чкОпись"
        Me.чкОпись.Size = New System.Drawing.Size(129, 17)
        Me.чкОпись.TabIndex = 43
        Me.чкОпись.Text = "Опись (пр. к полису)"
        Me.чкОпись.UseVisualStyleBackColor = True
        '
        'чкПолис
        '
        Me.чкПолис.AutoSize = True
        Me.чкПолис.Checked = True
        Me.чкПолис.CheckState = System.Windows.Forms.CheckState.Checked
        Me.чкПолис.Location = New System.Drawing.Point(15, 88)
        Me.чкПолис.Name = "чкПолис"
        Me.чкПолис.Size = New System.Drawing.Size(58, 17)
        Me.чкПолис.TabIndex = 40
        Me.чкПолис.Text = "Полис"
        Me.чкПолис.UseVisualStyleBackColor = True
        '
        'чкДогКупли
        '
        Me.чкДогКупли.AutoSize = True
        Me.чкДогКупли.Checked = True
        Me.чкДогКупли.CheckState = System.Windows.Forms.CheckState.Checked
        Me.чкДогКупли.Location = New System.Drawing.Point(15, 42)
        Me.чкДогКупли.Name = "чкДогКупли"
        Me.чкДогКупли.Size = New System.Drawing.Size(149, 17)
        Me.чкДогКупли.TabIndex = 34
        Me.чкДогКупли.Text = "Договор купли-продажи"
        Me.чкДогКупли.UseVisualStyleBackColor = True
        '
        'чкДогЗалог
        '
        Me.чкДогЗалог.AutoSize = True
        Me.чкДогЗалог.Checked = True
        Me.чкДогЗалог.CheckState = System.Windows.Forms.CheckState.Checked
        Me.чкДогЗалог.Location = New System.Drawing.Point(15, 65)
        Me.чкДогЗалог.Name = "чкДогЗалог"
        Me.чкДогЗалог.Size = New System.Drawing.Size(108, 17)
        Me.чкДогЗалог.TabIndex = 37
        Me.чкДогЗалог.Text = "Договор залога"
        Me.чкДогЗалог.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.кмдНазад)
        Me.Panel4.Controls.Add(Me.кмдПечатьВсе)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 436)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(684, 36)
        Me.Panel4.TabIndex = 46
        '
        'кмдНазад
        '
        Me.кмдНазад.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.кмдНазад.Location = New System.Drawing.Point(503, 4)
        Me.кмдНазад.Name = "кмдНазад"
        Me.кмдНазад.Size = New System.Drawing.Size(86, 28)
        Me.кмдНазад.TabIndex = 47
        Me.кмдНазад.Text = "<<< Назад"
        Me.ToolTip1.SetToolTip(Me.кмдНазад, "Вернуться на страницу назад")
        Me.кмдНазад.UseVisualStyleBackColor = True
        '
        'кмдПечатьВсе
        '
        Me.кмдПечатьВсе.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.кмдПечатьВсе.Location = New System.Drawing.Point(595, 4)
        Me.кмдПечатьВсе.Name = "кмдПечатьВсе"
        Me.кмдПечатьВсе.Size = New System.Drawing.Size(86, 28)
        Me.кмдПечатьВсе.TabIndex = 46
        Me.кмдПечатьВсе.Text = "Печать"
        Me.ToolTip1.SetToolTip(Me.кмдПечатьВсе, "Сохранить данные в формате Word и открыть полученные файлы!")
        Me.кмдПечатьВсе.UseVisualStyleBackColor = True
        '
        'dgwBasket
        '
        Me.dgwBasket.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgwBasket.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgwBasket.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgwBasket.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgwBasket.ColumnHeadersHeight = 20
        Me.dgwBasket.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.colКатегория, Me.colГод, Me.colНазвание, Me.colЦена, Me.colКоличество, Me.colСумма})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgwBasket.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgwBasket.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.dgwBasket.Location = New System.Drawing.Point(3, 3)
        Me.dgwBasket.MultiSelect = False
        Me.dgwBasket.Name = "dgwBasket"
        Me.dgwBasket.RowHeadersWidth = 20
        Me.dgwBasket.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgwBasket.RowTemplate.Height = 20
        Me.dgwBasket.Size = New System.Drawing.Size(678, 211)
        Me.dgwBasket.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.dgwBasket, "Здесь необходимо внести список купленного товара")
        '
        'Column1
        '
        Me.Column1.HeaderText = "№ п/п"
        Me.Column1.MaxInputLength = 10
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'colКатегория
        '
        Me.colКатегория.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colКатегория.FillWeight = 150.0!
        Me.colКатегория.HeaderText = "Категория"
        Me.colКатегория.Items.AddRange(New Object() {"Автомобили", "Бытовая техника", "Компьютеры", "Мебель", "Недвижимость", "Электроника"})
        Me.colКатегория.Name = "colКатегория"
        Me.colКатегория.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colКатегория.Sorted = True
        Me.colКатегория.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colКатегория.ToolTipText = "Категория товара"
        '
        'colГод
        '
        Me.colГод.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colГод.HeaderText = "Год"
        Me.colГод.Items.AddRange(New Object() {"2000", "2001", "2002", "2003", "2004", "2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015"})
        Me.colГод.Name = "colГод"
        Me.colГод.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colГод.Sorted = True
        Me.colГод.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colГод.ToolTipText = "Год изготовления"
        '
        'colНазвание
        '
        Me.colНазвание.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colНазвание.HeaderText = "Наименование товара, изготовитель, страна"
        Me.colНазвание.MaxInputLength = 250
        Me.colНазвание.Name = "colНазвание"
        Me.colНазвание.ToolTipText = "Характеристики товара"
        Me.colНазвание.Width = 350
        '
        'colЦена
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colЦена.DefaultCellStyle = DataGridViewCellStyle8
        Me.colЦена.HeaderText = "Цена"
        Me.colЦена.Name = "colЦена"
        Me.colЦена.ToolTipText = "Цена единицы"
        '
        'colКоличество
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colКоличество.DefaultCellStyle = DataGridViewCellStyle9
        Me.colКоличество.HeaderText = "Количество"
        Me.colКоличество.Name = "colКоличество"
        '
        'colСумма
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colСумма.DefaultCellStyle = DataGridViewCellStyle6
        Me.colСумма.HeaderText = "Сумма"
        Me.colСумма.Name = "colСумма"
        Me.colСумма.ReadOnly = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 223)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(255, 46)
        Me.GroupBox5.TabIndex = 50
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "График платежей"
        '
        'тхтСтрахСумма
        '
        Me.тхтСтрахСумма.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтСтрахСумма.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.тхтСтрахСумма.Location = New System.Drawing.Point(545, 272)
        Me.тхтСтрахСумма.Name = "тхтСтрахСумма"
        Me.тхтСтрахСумма.ReadOnly = True
        Me.тхтСтрахСумма.Size = New System.Drawing.Size(81, 20)
        Me.тхтСтрахСумма.TabIndex = 47
        Me.тхтСтрахСумма.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'тхтМинПлат
        '
        Me.тхтМинПлат.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.тхтМинПлат.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.тхтМинПлат.Location = New System.Drawing.Point(545, 246)
        Me.тхтМинПлат.Name = "тхтМинПлат"
        Me.тхтМинПлат.Size = New System.Drawing.Size(81, 20)
        Me.тхтМинПлат.TabIndex = 31
        Me.тхтМинПлат.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.тхтМинПлат, "Внесите сумму, оплаченную покупателем, но не менее 30% от стоимости покупки")
        '
        'lblSumInWord
        '
        Me.lblSumInWord.AutoSize = True
        Me.lblSumInWord.Location = New System.Drawing.Point(433, 9)
        Me.lblSumInWord.Name = "lblSumInWord"
        Me.lblSumInWord.Size = New System.Drawing.Size(0, 13)
        Me.lblSumInWord.TabIndex = 9
        '
        'СтрокаСостояния
        '
        Me.СтрокаСостояния.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.СтрокаСостояния.Location = New System.Drawing.Point(0, 563)
        Me.СтрокаСостояния.Name = "СтрокаСостояния"
        Me.СтрокаСостояния.Size = New System.Drawing.Size(692, 22)
        Me.СтрокаСостояния.TabIndex = 10
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(640, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "Сообщения"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel2.Text = "Время"
        '
        'Меню
        '
        Me.Меню.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПакетToolStripMenuItem, Me.ВидToolStripMenuItem, Me.СправкаToolStripMenuItem})
        Me.Меню.Location = New System.Drawing.Point(0, 0)
        Me.Меню.Name = "Меню"
        Me.Меню.Size = New System.Drawing.Size(692, 24)
        Me.Меню.TabIndex = 11
        Me.Меню.Text = "MenuStrip1"
        '
        'ПакетToolStripMenuItem
        '
        Me.ПакетToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.НовыйПакетToolStripMenuItem, Me.ToolStripMenuItem1, Me.ВыходToolStripMenuItem})
        Me.ПакетToolStripMenuItem.Name = "ПакетToolStripMenuItem"
        Me.ПакетToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.ПакетToolStripMenuItem.Text = "Пакет"
        '
        'НовыйПакетToolStripMenuItem
        '
        Me.НовыйПакетToolStripMenuItem.Image = My.Resources.Resources.NOTE12
        Me.НовыйПакетToolStripMenuItem.Name = "НовыйПакетToolStripMenuItem"
        Me.НовыйПакетToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.НовыйПакетToolStripMenuItem.Text = "Новый"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(115, 6)
        '
        'ВыходToolStripMenuItem
        '
        Me.ВыходToolStripMenuItem.Image = My.Resources.Resources._exit
        Me.ВыходToolStripMenuItem.Name = "ВыходToolStripMenuItem"
        Me.ВыходToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.ВыходToolStripMenuItem.Text = "Выход"
        '
        'ВидToolStripMenuItem
        '
        Me.ВидToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СтильXPToolStripMenuItem})
        Me.ВидToolStripMenuItem.Name = "ВидToolStripMenuItem"
        Me.ВидToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.ВидToolStripMenuItem.Text = "Вид"
        '
        'СтильXPToolStripMenuItem
        '
        Me.СтильXPToolStripMenuItem.Checked = True
        Me.СтильXPToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.СтильXPToolStripMenuItem.Name = "СтильXPToolStripMenuItem"
        Me.СтильXPToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.СтильXPToolStripMenuItem.Text = "Стиль XP"
        '
        'СправкаToolStripMenuItem
        '
        Me.СправкаToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПомощьToolStripMenuItem, Me.ToolStripMenuItem4, Me.РегистрацияПрограммыToolStripMenuItem, Me.ОПрограммеToolStripMenuItem, Me.СайтПрограммыToolStripMenuItem})
        Me.СправкаToolStripMenuItem.Name = "СправкаToolStripMenuItem"
        Me.СправкаToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.СправкаToolStripMenuItem.Text = "Справка"
        '
        'ПомощьToolStripMenuItem
        '
        Me.ПомощьToolStripMenuItem.Image = My.Resources.Resources.help_2
        Me.ПомощьToolStripMenuItem.Name = "ПомощьToolStripMenuItem"
        Me.ПомощьToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ПомощьToolStripMenuItem.Text = "Помощь"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(204, 6)
        '
        'РегистрацияПрограммыToolStripMenuItem
        '
        Me.РегистрацияПрограммыToolStripMenuItem.Name = "РегистрацияПрограммыToolStripMenuItem"
        Me.РегистрацияПрограммыToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.РегистрацияПрограммыToolStripMenuItem.Text = "Регистрация программы"
        '
        'ОПрограммеToolStripMenuItem
        '
        Me.ОПрограммеToolStripMenuItem.Name = "ОПрограммеToolStripMenuItem"
        Me.ОПрограммеToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ОПрограммеToolStripMenuItem.Text = "О программе"
        '
        'СайтПрограммыToolStripMenuItem
        '
        Me.СайтПрограммыToolStripMenuItem.Name = "СайтПрограммыToolStripMenuItem"
        Me.СайтПрограммыToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.СайтПрограммыToolStripMenuItem.Text = "Сайт программы"
        '
        'ОсновнаяФорма
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 585)
        Me.Controls.Add(Me.lblSumInWord)
        Me.Controls.Add(Me.ткЗакладки)
        Me.Controls.Add(Me.ВерхняяПанель)
        Me.Controls.Add(Me.СтрокаСостояния)
        Me.Controls.Add(Me.Меню)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(700, 615)
        Me.Name = "ОсновнаяФорма"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ВерхняяПанель.ResumeLayout(False)
        Me.ВерхняяПанель.PerformLayout()
        Me.ткЗакладки.ResumeLayout(False)
        Me.Продавец.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Банк.ResumeLayout(False)
        Me.Банк.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Товар.ResumeLayout(False)
        Me.Товар.PerformLayout()
        CType(Me.дгПлатежи, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.dgwBasket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.СтрокаСостояния.ResumeLayout(False)
        Me.СтрокаСостояния.PerformLayout()
        Me.Меню.ResumeLayout(False)
        Me.Меню.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
