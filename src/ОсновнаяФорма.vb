' Declares a Windows Forms main form as a designer partial class: its controls are WithEvents
' fields, alongside a few form-level state fields, a constructor and a Dispose override. The
' constructor must call InitializeComponent before any control field is used, because each control
' field is Nothing until then. Dispose releases the components container first and then the base
' form.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ОсновнаяФорма
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of this partial class bind to these controls' events with a
    ''' Handles clause, and assigning a new object to a field moves those bindings to it.
    ''' </summary>
    Friend WithEvents тхтМинПлат As KsTxtMoney
    Friend WithEvents lblSumInWord As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents тхтОтвЛицо As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents тхтСтрахСумма As KsTxtMoney
    Friend WithEvents col1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents тхтСтрахПроцент As KsTxtMoney
    Friend WithEvents СтрокаСостояния As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Меню As System.Windows.Forms.MenuStrip
    Friend WithEvents ПакетToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents НовыйПакетToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ВыходToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВидToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СтильXPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СправкаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПомощьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОПрограммеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents РегистрацияПрограммыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colКатегория As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colГод As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colНазвание As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colЦена As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colКоличество As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colСумма As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ОплаченоПроцент As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents СайтПрограммыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' State shared by every part of this partial class, set when the form is built: ПакетСохранён
    ''' starts True while ИзменениеЯчейки starts False.
    ''' </summary>
    Dim ИзменениеЯчейки As Boolean = False
    Dim ПакетСохранён As Boolean = True
    Dim НазваниеПакета As String = ""
    ''' <summary>
    ''' Список is created along with the form, so it is not Nothing unless reassigned; an ArrayList
    ''' stores items as Object, so code that reads them must cast.
    ''' </summary>
    Dim Список As New ArrayList

    ''' <summary>
    ''' InitializeComponent creates and places the controls, so any setup in this constructor must
    ''' come after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when no designer component needed the container, and skipping
        ' it when disposing is False keeps the finalizer path away from managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's window and child controls are released
        ' even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
