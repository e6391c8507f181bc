Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ClsStyle
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend, so any code in the same assembly can read or change it.
    ''' WithEvents lets methods attach handlers with Handles clauses, and assigning a new control to
    ''' the field moves those handlers to it. All of these fields stay Nothing until
    ''' InitializeComponent runs in the constructor.
    ''' </summary>
    Friend WithEvents 示例_Label As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents 文中提取Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    ''' <summary>
    ''' The TabPage fields declared below are pages of this tab control. A page shows its controls
    ''' only while it is selected, but those controls exist and keep their values whether or not the
    ''' page is showing.
    ''' </summary>
    Friend WithEvents 格式设置TabControl As System.Windows.Forms.TabControl
    Friend WithEvents 字体TabPage As System.Windows.Forms.TabPage
    Friend WithEvents 与样式关联CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 西文字体ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 自定义标签Label As System.Windows.Forms.Label
    Friend WithEvents 自定义文本框TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 段落包含域时处理格式CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 段前前插入分节符号CheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal that must lie between Minimum and Maximum. Setting it
    ''' outside that range throws ArgumentOutOfRangeException, so stored numbers should be clamped
    ''' before they are assigned to this or any other spin box here.
    ''' </summary>
    Friend WithEvents 判断长度NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents 大纲级别ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Chinese font is chosen with a separate picker control, while the Western font on the
    ''' line above uses a plain ComboBox, so the two are read and written through different members.
    ''' </summary>
    Friend WithEvents 中文字体FontPicker As Com.Windows.Forms.FontPicker
    ''' <summary>
    ''' The colour comes from a picker control, not from a ComboBox or NumericUpDown like the other
    ''' font settings on this page.
    ''' </summary>
    Friend WithEvents 颜色ColorPicker As LaMarvin.Windows.Forms.ColorPicker
    ''' <summary>
    ''' A PowerPacks LineShape can only be drawn inside a ShapeContainer, which is itself a control.
    ''' Each numbered container below holds the LineShape fields declared after it, and those lines
    ''' only draw; they take no input.
    ''' </summary>
    Friend WithEvents ShapeContainer6 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents 段落TabPage As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The spacing and indent settings come in pairs: a ComboBox and a NumericUpDown with the same
    ''' leading name. Code that reads one quantity must take both members of its pair into account.
    ''' </summary>
    Friend WithEvents 段后距ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 段前距ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 特殊格式缩进单位ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 右缩进ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 左缩进ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 对齐网格CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 自动调整右缩进CheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Line spacing also has a ComboBox partner, 行距ComboBox, which is declared further down rather
    ''' than with the other paired combo boxes.
    ''' </summary>
    Friend WithEvents 行距NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents 特殊格式NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents 段后距NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents 段前距NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents 右缩进NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents 左缩进NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents 多倍或固定行距Label As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 特殊格式ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 对齐方式ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ShapeContainer5 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents 换页分页制表TabPage As System.Windows.Forms.TabPage
    Friend WithEvents 段前分页CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 与下段同页CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 取消断字CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 取消行号CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 段中不分页CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 孤行控制CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents 中文板式TabPage As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents 文本对齐方式ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 自动调整中文与数字间距CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 自动调整中文与西文间距CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 允许标点溢出边界CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 允许行首标点压缩CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 允许西文在单词中间换行CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents 按中文习惯控制首尾字符CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents 模糊处理RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents 忽略处理RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents 处理模式TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The menu's items are the four ToolStripMenuItem fields that follow it. Each item has its own
    ''' Click event, so each colour source can be handled separately.
    ''' </summary>
    Friend WithEvents 提取颜色ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 字体颜色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 提取突出显示颜色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 提取底纹背景色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 提取底纹前景色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Like the similarly named CheckBox fields above, each of these combo boxes pairs with a
    ''' checkbox. The checkbox turns the condition on, and the combo box holds the format chosen for
    ''' it.
    ''' </summary>
    Friend WithEvents 段落超过长度时处理格式ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 段尾有标点时处理格式ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 序号连续出现时处理格式ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 段落包含域时处理格式ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents 段落制表位位置ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 段落添加制表位CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 段落制表位对齐ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 段落为选择题类型CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 选择题强制为一列排列CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 选择题强制为一行排列CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 选择题按长度自动排列CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 选择题修正制表位CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 选择题选项GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents 章节识别首字Label As System.Windows.Forms.Label
    Friend WithEvents 章节识别次字Label As System.Windows.Forms.Label
    Friend WithEvents 章节识别首字TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 章节识别次字TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 章节识别关键字TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents 处理状态CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents 自定义字符TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents 自定义字符首字ASCLabel As System.Windows.Forms.Label
    Friend WithEvents 选定样式ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents 从样式导入Button As System.Windows.Forms.Button
    Friend WithEvents 复制到样式Button As System.Windows.Forms.Button

    ''' <summary>
    ''' A Dim at class level is Private. Being a Decimal, this value starts at 0 until it is
    ''' assigned, so any computation that reads it earlier works with zero.
    ''' </summary>
    Dim 特殊格式度量值 As Decimal
    ''' <summary>
    ''' This field is private to the form and holds its default value until something is assigned to
    ''' it.
    ''' </summary>
    Dim WFS As ClsSet
    ''' <summary>
    ''' As a Const, the limit is fixed at compile time and can be used where a constant expression
    ''' is required. It applies the same upper bound to every paragraph-format value that the code
    ''' checks against it.
    ''' </summary>
    Private Const Const_段落格式上限 As Integer = 300    '段落格式设置中各项段落格式允许的最大数值

    ''' <summary>
    ''' This path starts as Nothing, not as an empty string, so code that opens a SQLite connection
    ''' with it needs it assigned first.
    ''' </summary>
    Private Pub_Path_ConfigDB3 As String

    ''' <summary>
    ''' InitializeComponent creates every control field above and sets up its layout and events. Any
    ''' constructor code that touches those fields must come after this call, because before it they
    ''' are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose runs even if disposing the components
        ' throws, so the form's window and child controls are still released.
        Try
            ' When disposing is False, the call comes from the finalizer and other managed objects
            ' may already be finalized, so components is left alone. It can also be Nothing when
            ' the form holds no container-owned components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose disposes the child controls, including every field declared
            ' above, and raises the Disposed event. After this call no control on the form should
            ' be used.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
