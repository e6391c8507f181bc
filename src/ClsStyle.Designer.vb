Partial Class ClsStyle

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClsStyle))
        Me.示例_Label = New System.Windows.Forms.Label()
        Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.文中提取Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.格式设置TabControl = New System.Windows.Forms.TabControl()
        Me.处理模式TabPage = New System.Windows.Forms.TabPage()
        Me.章节识别关键字TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.章节识别首字Label = New System.Windows.Forms.Label()
        Me.章节识别次字Label = New System.Windows.Forms.Label()
        Me.章节识别首字TextBox = New System.Windows.Forms.TextBox()
        Me.章节识别次字TextBox = New System.Windows.Forms.TextBox()
        Me.处理模式TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.设定格式RadioButton = New System.Windows.Forms.RadioButton()
        Me.正文处理RadioButton = New System.Windows.Forms.RadioButton()
        Me.模糊处理RadioButton = New System.Windows.Forms.RadioButton()
        Me.忽略处理RadioButton = New System.Windows.Forms.RadioButton()
        Me.处理状态CheckBox = New System.Windows.Forms.CheckBox()
        Me.判断条件TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.首个编号前插入分节符号CheckBox = New System.Windows.Forms.CheckBox()
        Me.段落超过长度时处理格式ComboBox = New System.Windows.Forms.ComboBox()
        Me.判断长度NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.段前前插入分节符号CheckBox = New System.Windows.Forms.CheckBox()
        Me.序号连续出现时处理格式CheckBox = New System.Windows.Forms.CheckBox()
        Me.段尾有标点时处理格式CheckBox = New System.Windows.Forms.CheckBox()
        Me.段尾标点TextBox = New System.Windows.Forms.TextBox()
        Me.段尾有标点时处理格式ComboBox = New System.Windows.Forms.ComboBox()
        Me.序号连续出现时处理格式ComboBox = New System.Windows.Forms.ComboBox()
        Me.段落包含域时处理格式ComboBox = New System.Windows.Forms.ComboBox()
        Me.段落包含域时处理格式CheckBox = New System.Windows.Forms.CheckBox()
        Me.字体TabPage = New System.Windows.Forms.TabPage()
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox = New System.Windows.Forms.CheckBox()
        Me.序号后空格类型ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.序号后空格的数量NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.自动修正序号后的空格CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.序号中文字体FontPicker = New Com.Windows.Forms.FontPicker()
        Me.序号西文字体ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.序号部份单独处理_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.西文字体ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.中文字体FontPicker = New Com.Windows.Forms.FontPicker()
        Me.颜色ColorPicker = New LaMarvin.Windows.Forms.ColorPicker()
        Me.提取颜色ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.字体颜色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.提取突出显示颜色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.提取底纹背景色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.提取底纹前景色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShapeContainer6 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.段落TabPage = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.大纲级别ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.行距ComboBox = New System.Windows.Forms.ComboBox()
        Me.段后距ComboBox = New System.Windows.Forms.ComboBox()
        Me.段前距ComboBox = New System.Windows.Forms.ComboBox()
        Me.特殊格式缩进单位ComboBox = New System.Windows.Forms.ComboBox()
        Me.右缩进ComboBox = New System.Windows.Forms.ComboBox()
        Me.左缩进ComboBox = New System.Windows.Forms.ComboBox()
        Me.对齐网格CheckBox = New System.Windows.Forms.CheckBox()
        Me.自动调整右缩进CheckBox = New System.Windows.Forms.CheckBox()
        Me.行距NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.特殊格式NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.段后距NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.段前距NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.右缩进NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.左缩进NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.多倍或固定行距Label = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.特殊格式ComboBox = New System.Windows.Forms.ComboBox()
        Me.对齐方式ComboBox = New System.Windows.Forms.ComboBox()
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.换页分页制表TabPage = New System.Windows.Forms.TabPage()
        Me.段落为选择题类型CheckBox = New System.Windows.Forms.CheckBox()
        Me.选择题选项GroupBox = New System.Windows.Forms.GroupBox()
        Me.选择题按长度自动排列CheckBox = New System.Windows.Forms.CheckBox()
        Me.选择题修正制表位CheckBox = New System.Windows.Forms.CheckBox()
        Me.选择题强制为一列排列CheckBox = New System.Windows.Forms.CheckBox()
        Me.选择题强制为一行排列CheckBox = New System.Windows.Forms.CheckBox()
        Me.段落添加制表位CheckBox = New System.Windows.Forms.CheckBox()
        Me.段落制表位对齐ComboBox = New System.Windows.Forms.ComboBox()
        Me.段落制表位位置ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.段前分页CheckBox = New System.Windows.Forms.CheckBox()
        Me.与下段同页CheckBox = New System.Windows.Forms.CheckBox()
        Me.取消断字CheckBox = New System.Windows.Forms.CheckBox()
        Me.取消行号CheckBox = New System.Windows.Forms.CheckBox()
        Me.段中不分页CheckBox = New System.Windows.Forms.CheckBox()
        Me.孤行控制CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.中文板式TabPage = New System.Windows.Forms.TabPage()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.文本对齐方式ComboBox = New System.Windows.Forms.ComboBox()
        Me.自动调整中文与数字间距CheckBox = New System.Windows.Forms.CheckBox()
        Me.自动调整中文与西文间距CheckBox = New System.Windows.Forms.CheckBox()
        Me.允许标点溢出边界CheckBox = New System.Windows.Forms.CheckBox()
        Me.允许行首标点压缩CheckBox = New System.Windows.Forms.CheckBox()
        Me.允许西文在单词中间换行CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.按中文习惯控制首尾字符CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.特殊格式TabPage = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.段落包含1至2级大纲不处理CheckBox = New System.Windows.Forms.CheckBox()
        Me.英文标题CheckBox = New System.Windows.Forms.CheckBox()
        Me.与样式关联CheckBox = New System.Windows.Forms.CheckBox()
        Me.向上检测1个段落CheckBox = New System.Windows.Forms.CheckBox()
        Me.向下检测1个段落CheckBox = New System.Windows.Forms.CheckBox()
        Me.需要整段保留的局部特殊格式GroupBox = New System.Windows.Forms.GroupBox()
        Me.段落大于等于设定字号值NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.段落小于等于设定字号值NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.保留删除线CheckBox = New System.Windows.Forms.CheckBox()
        Me.保留加粗CheckBox = New System.Windows.Forms.CheckBox()
        Me.段落大于等于设定字号不处理CheckBox = New System.Windows.Forms.CheckBox()
        Me.保留下划线CheckBox = New System.Windows.Forms.CheckBox()
        Me.段落居中对齐不处理CheckBox = New System.Windows.Forms.CheckBox()
        Me.段落小于等于设定字号不处理CheckBox = New System.Windows.Forms.CheckBox()
        Me.段落右对齐不处理CheckBox = New System.Windows.Forms.CheckBox()
        Me.保留斜体CheckBox = New System.Windows.Forms.CheckBox()
        Me.保留下标CheckBox = New System.Windows.Forms.CheckBox()
        Me.保留上标CheckBox = New System.Windows.Forms.CheckBox()
        Me.复制转移TabPage = New System.Windows.Forms.TabPage()
        Me.修改特征字符Label = New System.Windows.Forms.Label()
        Me.复制格式TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.正文文本Button = New System.Windows.Forms.Button()
        Me.从正文文本导入Button = New System.Windows.Forms.Button()
        Me.自定义13Button = New System.Windows.Forms.Button()
        Me.自定义15Button = New System.Windows.Forms.Button()
        Me.自定义14Button = New System.Windows.Forms.Button()
        Me.复制到自定义3Button = New System.Windows.Forms.Button()
        Me.复制到自定义2Button = New System.Windows.Forms.Button()
        Me.从自定义1导入Button = New System.Windows.Forms.Button()
        Me.从自定义3导入Button = New System.Windows.Forms.Button()
        Me.从自定义2导入Button = New System.Windows.Forms.Button()
        Me.复制到自定义1Button = New System.Windows.Forms.Button()
        Me.选定样式ComboBox = New System.Windows.Forms.ComboBox()
        Me.从样式导入Button = New System.Windows.Forms.Button()
        Me.复制到样式Button = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.修改特征字符Button = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.自定义标签Label = New System.Windows.Forms.Label()
        Me.自定义文本框TextBox = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.自定义字符首字ASCLabel = New System.Windows.Forms.Label()
        Me.自定义字符TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel.SuspendLayout()
        Me.格式设置TabControl.SuspendLayout()
        Me.处理模式TabPage.SuspendLayout()
        Me.章节识别关键字TableLayoutPanel.SuspendLayout()
        Me.处理模式TableLayoutPanel.SuspendLayout()
        Me.判断条件TableLayoutPanel.SuspendLayout()
        CType(Me.判断长度NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.字体TabPage.SuspendLayout()
        CType(Me.序号后空格的数量NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.提取颜色ContextMenuStrip.SuspendLayout()
        Me.段落TabPage.SuspendLayout()
        CType(Me.行距NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特殊格式NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.段后距NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.段前距NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.右缩进NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.左缩进NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.换页分页制表TabPage.SuspendLayout()
        Me.选择题选项GroupBox.SuspendLayout()
        Me.中文板式TabPage.SuspendLayout()
        Me.特殊格式TabPage.SuspendLayout()
        Me.需要整段保留的局部特殊格式GroupBox.SuspendLayout()
        CType(Me.段落大于等于设定字号值NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.段落小于等于设定字号值NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.复制转移TabPage.SuspendLayout()
        Me.复制格式TableLayoutPanel.SuspendLayout()
        Me.自定义字符TableLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        '示例_Label
        '
        Me.示例_Label.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.示例_Label.Location = New System.Drawing.Point(0, 359)
        Me.示例_Label.Name = "示例_Label"
        Me.示例_Label.Size = New System.Drawing.Size(474, 31)
        Me.示例_Label.TabIndex = 56
        Me.示例_Label.Text = "示例"
        Me.示例_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.示例_Label, "例文样式")
        '
        'TableLayoutPanel
        '
        Me.TableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel.ColumnCount = 3
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel.Controls.Add(Me.文中提取Button, 0, 0)
        Me.TableLayoutPanel.Controls.Add(Me.OK_Button, 1, 0)
        Me.TableLayoutPanel.Controls.Add(Me.Cancel_Button, 2, 0)
        Me.TableLayoutPanel.Location = New System.Drawing.Point(260, 329)
        Me.TableLayoutPanel.Name = "TableLayoutPanel"
        Me.TableLayoutPanel.RowCount = 1
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel.Size = New System.Drawing.Size(202, 27)
        Me.TableLayoutPanel.TabIndex = 55
        '
        '文中提取Button
        '
        Me.文中提取Button.BackColor = System.Drawing.SystemColors.Window
        Me.文中提取Button.ForeColor = System.Drawing.Color.Green
        Me.文中提取Button.Location = New System.Drawing.Point(3, 3)
        Me.文中提取Button.Name = "文中提取Button"
        Me.文中提取Button.Size = New System.Drawing.Size(61, 21)
        Me.文中提取Button.TabIndex = 2
        Me.文中提取Button.Text = "文中提取"
        Me.ToolTip1.SetToolTip(Me.文中提取Button, "提取选定段落格式到界面上，在【格式设置】→【保存加载】中提取全文主要格式")
        Me.文中提取Button.UseVisualStyleBackColor = False
        '
        'OK_Button
        '
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(70, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(61, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "确定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(137, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(61, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "取消"
        '
        '格式设置TabControl
        '
        Me.格式设置TabControl.Controls.Add(Me.处理模式TabPage)
        Me.格式设置TabControl.Controls.Add(Me.字体TabPage)
        Me.格式设置TabControl.Controls.Add(Me.段落TabPage)
        Me.格式设置TabControl.Controls.Add(Me.换页分页制表TabPage)
        Me.格式设置TabControl.Controls.Add(Me.中文板式TabPage)
        Me.格式设置TabControl.Controls.Add(Me.特殊格式TabPage)
        Me.格式设置TabControl.Controls.Add(Me.复制转移TabPage)
        Me.格式设置TabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.格式设置TabControl.Location = New System.Drawing.Point(0, 0)
        Me.格式设置TabControl.Name = "格式设置TabControl"
        Me.格式设置TabControl.SelectedIndex = 0
        Me.格式设置TabControl.Size = New System.Drawing.Size(474, 293)
        Me.格式设置TabControl.TabIndex = 62
        '
        '处理模式TabPage
        '
        Me.处理模式TabPage.Controls.Add(Me.章节识别关键字TableLayoutPanel)
        Me.处理模式TabPage.Controls.Add(Me.处理模式TableLayoutPanel)
        Me.处理模式TabPage.Controls.Add(Me.判断条件TableLayoutPanel)
        Me.处理模式TabPage.Location = New System.Drawing.Point(4, 22)
        Me.处理模式TabPage.Name = "处理模式TabPage"
        Me.处理模式TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.处理模式TabPage.Size = New System.Drawing.Size(466, 267)
        Me.处理模式TabPage.TabIndex = 4
        Me.处理模式TabPage.Text = "处理模式"
        Me.处理模式TabPage.UseVisualStyleBackColor = True
        '
        '章节识别关键字TableLayoutPanel
        '
        Me.章节识别关键字TableLayoutPanel.ColumnCount = 4
        Me.章节识别关键字TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.章节识别关键字TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.章节识别关键字TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.章节识别关键字TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.章节识别关键字TableLayoutPanel.Controls.Add(Me.章节识别首字Label, 0, 0)
        Me.章节识别关键字TableLayoutPanel.Controls.Add(Me.章节识别次字Label, 2, 0)
        Me.章节识别关键字TableLayoutPanel.Controls.Add(Me.章节识别首字TextBox, 1, 0)
        Me.章节识别关键字TableLayoutPanel.Controls.Add(Me.章节识别次字TextBox, 3, 0)
        Me.章节识别关键字TableLayoutPanel.Location = New System.Drawing.Point(8, 216)
        Me.章节识别关键字TableLayoutPanel.Name = "章节识别关键字TableLayoutPanel"
        Me.章节识别关键字TableLayoutPanel.RowCount = 1
        Me.章节识别关键字TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.章节识别关键字TableLayoutPanel.Size = New System.Drawing.Size(452, 28)
        Me.章节识别关键字TableLayoutPanel.TabIndex = 69
        Me.章节识别关键字TableLayoutPanel.Visible = False
        '
        '章节识别首字Label
        '
        Me.章节识别首字Label.AutoSize = True
        Me.章节识别首字Label.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.章节识别首字Label.Location = New System.Drawing.Point(0, 5)
        Me.章节识别首字Label.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.章节识别首字Label.Name = "章节识别首字Label"
        Me.章节识别首字Label.Size = New System.Drawing.Size(77, 12)
        Me.章节识别首字Label.TabIndex = 48
        Me.章节识别首字Label.Text = "章节识别首字"
        Me.ToolTip1.SetToolTip(Me.章节识别首字Label, "形如 第*篇部册卷章节条 段落识别的第一个关键字")
        '
        '章节识别次字Label
        '
        Me.章节识别次字Label.AutoSize = True
        Me.章节识别次字Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.章节识别次字Label.Location = New System.Drawing.Point(192, 5)
        Me.章节识别次字Label.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.章节识别次字Label.Name = "章节识别次字Label"
        Me.章节识别次字Label.Size = New System.Drawing.Size(77, 12)
        Me.章节识别次字Label.TabIndex = 48
        Me.章节识别次字Label.Text = "章节识别次字"
        Me.ToolTip1.SetToolTip(Me.章节识别次字Label, "形如 第*篇部册卷章节条 段落识别的第二个关键字（支持修改，允许多个字符）")
        '
        '章节识别首字TextBox
        '
        Me.章节识别首字TextBox.BackColor = System.Drawing.SystemColors.Info
        Me.章节识别首字TextBox.Enabled = False
        Me.章节识别首字TextBox.Location = New System.Drawing.Point(93, 3)
        Me.章节识别首字TextBox.Name = "章节识别首字TextBox"
        Me.章节识别首字TextBox.Size = New System.Drawing.Size(96, 21)
        Me.章节识别首字TextBox.TabIndex = 70
        Me.章节识别首字TextBox.Text = "第"
        Me.ToolTip1.SetToolTip(Me.章节识别首字TextBox, "形如 第*篇部册卷章节条 段落识别的第一个关键字")
        '
        '章节识别次字TextBox
        '
        Me.章节识别次字TextBox.BackColor = System.Drawing.SystemColors.Info
        Me.章节识别次字TextBox.Location = New System.Drawing.Point(300, 3)
        Me.章节识别次字TextBox.Name = "章节识别次字TextBox"
        Me.章节识别次字TextBox.Size = New System.Drawing.Size(149, 21)
        Me.章节识别次字TextBox.TabIndex = 70
        Me.章节识别次字TextBox.Text = "篇部卷册"
        Me.ToolTip1.SetToolTip(Me.章节识别次字TextBox, "形如 第*篇部册卷章节条 段落识别的第二个关键字（支持修改，允许多个字符）")
        '
        '处理模式TableLayoutPanel
        '
        Me.处理模式TableLayoutPanel.ColumnCount = 5
        Me.处理模式TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.处理模式TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.处理模式TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 166.0!))
        Me.处理模式TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.处理模式TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.处理模式TableLayoutPanel.Controls.Add(Me.设定格式RadioButton, 0, 0)
        Me.处理模式TableLayoutPanel.Controls.Add(Me.正文处理RadioButton, 1, 0)
        Me.处理模式TableLayoutPanel.Controls.Add(Me.模糊处理RadioButton, 4, 0)
        Me.处理模式TableLayoutPanel.Controls.Add(Me.忽略处理RadioButton, 2, 0)
        Me.处理模式TableLayoutPanel.Controls.Add(Me.处理状态CheckBox, 3, 0)
        Me.处理模式TableLayoutPanel.Location = New System.Drawing.Point(8, 26)
        Me.处理模式TableLayoutPanel.Name = "处理模式TableLayoutPanel"
        Me.处理模式TableLayoutPanel.RowCount = 1
        Me.处理模式TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.处理模式TableLayoutPanel.Size = New System.Drawing.Size(442, 25)
        Me.处理模式TableLayoutPanel.TabIndex = 68
        '
        '设定格式RadioButton
        '
        Me.设定格式RadioButton.AutoSize = True
        Me.设定格式RadioButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.设定格式RadioButton.Location = New System.Drawing.Point(3, 3)
        Me.设定格式RadioButton.Name = "设定格式RadioButton"
        Me.设定格式RadioButton.Size = New System.Drawing.Size(71, 16)
        Me.设定格式RadioButton.TabIndex = 67
        Me.设定格式RadioButton.Text = "设定格式"
        Me.ToolTip1.SetToolTip(Me.设定格式RadioButton, "按照设定格式处理序号对应段落格式（外部复选框显示为选中状态）")
        Me.设定格式RadioButton.UseVisualStyleBackColor = True
        '
        '正文处理RadioButton
        '
        Me.正文处理RadioButton.AutoSize = True
        Me.正文处理RadioButton.Checked = True
        Me.正文处理RadioButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.正文处理RadioButton.Location = New System.Drawing.Point(97, 3)
        Me.正文处理RadioButton.Name = "正文处理RadioButton"
        Me.正文处理RadioButton.Size = New System.Drawing.Size(71, 16)
        Me.正文处理RadioButton.TabIndex = 67
        Me.正文处理RadioButton.TabStop = True
        Me.正文处理RadioButton.Text = "正文处理"
        Me.ToolTip1.SetToolTip(Me.正文处理RadioButton, "按照【正文】格式处理序号对应段落格式（外部复选框显示为不选中状态，在设置界面的左下角设置【正文】格式）")
        Me.正文处理RadioButton.UseVisualStyleBackColor = True
        '
        '模糊处理RadioButton
        '
        Me.模糊处理RadioButton.AutoSize = True
        Me.模糊处理RadioButton.BackColor = System.Drawing.Color.Silver
        Me.模糊处理RadioButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.模糊处理RadioButton.Location = New System.Drawing.Point(380, 3)
        Me.模糊处理RadioButton.Name = "模糊处理RadioButton"
        Me.模糊处理RadioButton.Size = New System.Drawing.Size(59, 16)
        Me.模糊处理RadioButton.TabIndex = 67
        Me.模糊处理RadioButton.Text = "模糊处理"
        Me.ToolTip1.SetToolTip(Me.模糊处理RadioButton, "按照模糊条件识别处理序号对应段落格式")
        Me.模糊处理RadioButton.UseVisualStyleBackColor = False
        Me.模糊处理RadioButton.Visible = False
        '
        '忽略处理RadioButton
        '
        Me.忽略处理RadioButton.AutoSize = True
        Me.忽略处理RadioButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.忽略处理RadioButton.Location = New System.Drawing.Point(193, 3)
        Me.忽略处理RadioButton.Name = "忽略处理RadioButton"
        Me.忽略处理RadioButton.Size = New System.Drawing.Size(71, 16)
        Me.忽略处理RadioButton.TabIndex = 67
        Me.忽略处理RadioButton.Text = "忽略处理"
        Me.ToolTip1.SetToolTip(Me.忽略处理RadioButton, "序号对应段落格式不做调整（保留原格式，外部复选框显示为不确定状态）")
        Me.忽略处理RadioButton.UseVisualStyleBackColor = True
        '
        '处理状态CheckBox
        '
        Me.处理状态CheckBox.AutoSize = True
        Me.处理状态CheckBox.Enabled = False
        Me.处理状态CheckBox.Location = New System.Drawing.Point(359, 3)
        Me.处理状态CheckBox.Name = "处理状态CheckBox"
        Me.处理状态CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.处理状态CheckBox.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.处理状态CheckBox, "设定格式=复选框选中；正文处理=复选框不选中；忽略处理=复选框不确定")
        Me.处理状态CheckBox.UseVisualStyleBackColor = True
        '
        '判断条件TableLayoutPanel
        '
        Me.判断条件TableLayoutPanel.ColumnCount = 3
        Me.判断条件TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 191.0!))
        Me.判断条件TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.判断条件TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.判断条件TableLayoutPanel.Controls.Add(Me.首个编号前插入分节符号CheckBox, 1, 4)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.段落超过长度时处理格式ComboBox, 2, 0)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.判断长度NumericUpDown, 1, 0)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.Label20, 0, 0)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.段前前插入分节符号CheckBox, 0, 4)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.序号连续出现时处理格式CheckBox, 0, 2)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.段尾有标点时处理格式CheckBox, 0, 1)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.段尾标点TextBox, 1, 1)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.段尾有标点时处理格式ComboBox, 2, 1)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.序号连续出现时处理格式ComboBox, 2, 2)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.段落包含域时处理格式ComboBox, 2, 3)
        Me.判断条件TableLayoutPanel.Controls.Add(Me.段落包含域时处理格式CheckBox, 0, 3)
        Me.判断条件TableLayoutPanel.Location = New System.Drawing.Point(8, 78)
        Me.判断条件TableLayoutPanel.Name = "判断条件TableLayoutPanel"
        Me.判断条件TableLayoutPanel.RowCount = 5
        Me.判断条件TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.判断条件TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.判断条件TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.判断条件TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.判断条件TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.判断条件TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.判断条件TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.判断条件TableLayoutPanel.Size = New System.Drawing.Size(452, 132)
        Me.判断条件TableLayoutPanel.TabIndex = 67
        '
        '首个编号前插入分节符号CheckBox
        '
        Me.首个编号前插入分节符号CheckBox.AutoSize = True
        Me.首个编号前插入分节符号CheckBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.首个编号前插入分节符号CheckBox.Location = New System.Drawing.Point(194, 107)
        Me.首个编号前插入分节符号CheckBox.Name = "首个编号前插入分节符号CheckBox"
        Me.首个编号前插入分节符号CheckBox.Size = New System.Drawing.Size(156, 16)
        Me.首个编号前插入分节符号CheckBox.TabIndex = 53
        Me.首个编号前插入分节符号CheckBox.Text = "首个编号前插入分节符号"
        Me.ToolTip1.SetToolTip(Me.首个编号前插入分节符号CheckBox, "只在第一个初始编号前插入分隔符（限于 第×章节；一；1 之前）")
        Me.首个编号前插入分节符号CheckBox.UseVisualStyleBackColor = True
        Me.首个编号前插入分节符号CheckBox.Visible = False
        '
        '段落超过长度时处理格式ComboBox
        '
        Me.段落超过长度时处理格式ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.段落超过长度时处理格式ComboBox.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.段落超过长度时处理格式ComboBox.FormattingEnabled = True
        Me.段落超过长度时处理格式ComboBox.Items.AddRange(New Object() {"正文处理", "忽略处理"})
        Me.段落超过长度时处理格式ComboBox.Location = New System.Drawing.Point(361, 3)
        Me.段落超过长度时处理格式ComboBox.Name = "段落超过长度时处理格式ComboBox"
        Me.段落超过长度时处理格式ComboBox.Size = New System.Drawing.Size(83, 20)
        Me.段落超过长度时处理格式ComboBox.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.段落超过长度时处理格式ComboBox, "段落超过设置字符长度时设为正文或忽略（不处理）（0表示不判断长度）")
        '
        '判断长度NumericUpDown
        '
        Me.判断长度NumericUpDown.Location = New System.Drawing.Point(194, 3)
        Me.判断长度NumericUpDown.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.判断长度NumericUpDown.Minimum = New Decimal(New Integer() {65536, 0, 0, -2147483648})
        Me.判断长度NumericUpDown.Name = "判断长度NumericUpDown"
        Me.判断长度NumericUpDown.Size = New System.Drawing.Size(148, 21)
        Me.判断长度NumericUpDown.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.判断长度NumericUpDown, "段落超过设置字符长度时设为正文或不做处理（0表示不判断长度）")
        Me.判断长度NumericUpDown.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(0, 5)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(173, 12)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "段落超长时排除(不判断长度=0)"
        Me.ToolTip1.SetToolTip(Me.Label20, "段落超过设置字符长度时设为正文或不做处理（0表示不判断长度）")
        '
        '段前前插入分节符号CheckBox
        '
        Me.段前前插入分节符号CheckBox.AutoSize = True
        Me.段前前插入分节符号CheckBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.段前前插入分节符号CheckBox.Location = New System.Drawing.Point(3, 107)
        Me.段前前插入分节符号CheckBox.Name = "段前前插入分节符号CheckBox"
        Me.段前前插入分节符号CheckBox.Size = New System.Drawing.Size(144, 16)
        Me.段前前插入分节符号CheckBox.TabIndex = 53
        Me.段前前插入分节符号CheckBox.Text = "段前自动插入分节符号"
        Me.ToolTip1.SetToolTip(Me.段前前插入分节符号CheckBox, "该序号前自动插入分节（手工操作：→页面布局→分隔符→分节符→下一页）")
        Me.段前前插入分节符号CheckBox.UseVisualStyleBackColor = True
        '
        '序号连续出现时处理格式CheckBox
        '
        Me.序号连续出现时处理格式CheckBox.AutoSize = True
        Me.序号连续出现时处理格式CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.序号连续出现时处理格式CheckBox.Location = New System.Drawing.Point(3, 55)
        Me.序号连续出现时处理格式CheckBox.Name = "序号连续出现时处理格式CheckBox"
        Me.序号连续出现时处理格式CheckBox.Size = New System.Drawing.Size(132, 16)
        Me.序号连续出现时处理格式CheckBox.TabIndex = 62
        Me.序号连续出现时处理格式CheckBox.Text = "序号连续出现时排除"
        Me.ToolTip1.SetToolTip(Me.序号连续出现时处理格式CheckBox, "序号连续出现时设置为正文或不做处理（比如 1 2 3 在分开时设置为标题，连续时为正文）")
        Me.序号连续出现时处理格式CheckBox.UseVisualStyleBackColor = True
        '
        '段尾有标点时处理格式CheckBox
        '
        Me.段尾有标点时处理格式CheckBox.AutoSize = True
        Me.段尾有标点时处理格式CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.段尾有标点时处理格式CheckBox.Location = New System.Drawing.Point(3, 29)
        Me.段尾有标点时处理格式CheckBox.Name = "段尾有标点时处理格式CheckBox"
        Me.段尾有标点时处理格式CheckBox.Size = New System.Drawing.Size(120, 16)
        Me.段尾有标点时处理格式CheckBox.TabIndex = 62
        Me.段尾有标点时处理格式CheckBox.Text = "段尾有标点时排除"
        Me.ToolTip1.SetToolTip(Me.段尾有标点时处理格式CheckBox, "当段落尾部包含指定标点时设为正文或不做处理（标题一般段尾不加标点）")
        Me.段尾有标点时处理格式CheckBox.UseVisualStyleBackColor = True
        '
        '段尾标点TextBox
        '
        Me.段尾标点TextBox.Location = New System.Drawing.Point(194, 29)
        Me.段尾标点TextBox.Name = "段尾标点TextBox"
        Me.段尾标点TextBox.Size = New System.Drawing.Size(148, 21)
        Me.段尾标点TextBox.TabIndex = 66
        Me.段尾标点TextBox.Text = "：:。．.、，,；;>》!！"
        Me.ToolTip1.SetToolTip(Me.段尾标点TextBox, "当段落尾部包含指定标点时设为正文或不做处理（标题一般段尾不加标点）")
        '
        '段尾有标点时处理格式ComboBox
        '
        Me.段尾有标点时处理格式ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.段尾有标点时处理格式ComboBox.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.段尾有标点时处理格式ComboBox.FormattingEnabled = True
        Me.段尾有标点时处理格式ComboBox.Items.AddRange(New Object() {"正文处理", "忽略处理"})
        Me.段尾有标点时处理格式ComboBox.Location = New System.Drawing.Point(361, 29)
        Me.段尾有标点时处理格式ComboBox.Name = "段尾有标点时处理格式ComboBox"
        Me.段尾有标点时处理格式ComboBox.Size = New System.Drawing.Size(83, 20)
        Me.段尾有标点时处理格式ComboBox.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.段尾有标点时处理格式ComboBox, "当段落尾部包含指定标点时设为正文或忽略（不处理）（标题一般需要排除）")
        '
        '序号连续出现时处理格式ComboBox
        '
        Me.序号连续出现时处理格式ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.序号连续出现时处理格式ComboBox.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.序号连续出现时处理格式ComboBox.FormattingEnabled = True
        Me.序号连续出现时处理格式ComboBox.Items.AddRange(New Object() {"正文处理", "忽略处理"})
        Me.序号连续出现时处理格式ComboBox.Location = New System.Drawing.Point(361, 55)
        Me.序号连续出现时处理格式ComboBox.Name = "序号连续出现时处理格式ComboBox"
        Me.序号连续出现时处理格式ComboBox.Size = New System.Drawing.Size(83, 20)
        Me.序号连续出现时处理格式ComboBox.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.序号连续出现时处理格式ComboBox, "序号连续出现时设置为正文或忽略（不处理）（比如 1 2 3 在分开时设置为标题，连续时为正文）")
        '
        '段落包含域时处理格式ComboBox
        '
        Me.段落包含域时处理格式ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.段落包含域时处理格式ComboBox.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.段落包含域时处理格式ComboBox.FormattingEnabled = True
        Me.段落包含域时处理格式ComboBox.Items.AddRange(New Object() {"正文处理", "忽略处理"})
        Me.段落包含域时处理格式ComboBox.Location = New System.Drawing.Point(361, 81)
        Me.段落包含域时处理格式ComboBox.Name = "段落包含域时处理格式ComboBox"
        Me.段落包含域时处理格式ComboBox.Size = New System.Drawing.Size(83, 20)
        Me.段落包含域时处理格式ComboBox.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.段落包含域时处理格式ComboBox, "一般选择：忽略处理（不处理）")
        '
        '段落包含域时处理格式CheckBox
        '
        Me.段落包含域时处理格式CheckBox.AutoSize = True
        Me.段落包含域时处理格式CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.段落包含域时处理格式CheckBox.Location = New System.Drawing.Point(3, 81)
        Me.段落包含域时处理格式CheckBox.Name = "段落包含域时处理格式CheckBox"
        Me.段落包含域时处理格式CheckBox.Size = New System.Drawing.Size(120, 16)
        Me.段落包含域时处理格式CheckBox.TabIndex = 53
        Me.段落包含域时处理格式CheckBox.Text = "段落包含域时排除"
        Me.ToolTip1.SetToolTip(Me.段落包含域时处理格式CheckBox, "当段落包含域时设为正文或不做处理（主要对目录中段落，建议选择忽略处理）")
        Me.段落包含域时处理格式CheckBox.UseVisualStyleBackColor = True
        '
        '字体TabPage
        '
        Me.字体TabPage.Controls.Add(Me.至少包含一个分割符号才自动修正序号后的符号CheckBox)
        Me.字体TabPage.Controls.Add(Me.序号后空格类型ComboBox)
        Me.字体TabPage.Controls.Add(Me.Label37)
        Me.字体TabPage.Controls.Add(Me.Label36)
        Me.字体TabPage.Controls.Add(Me.序号后空格的数量NumericUpDown)
        Me.字体TabPage.Controls.Add(Me.自动修正序号后的空格CheckBox)
        Me.字体TabPage.Controls.Add(Me.Label39)
        Me.字体TabPage.Controls.Add(Me.序号中文字体FontPicker)
        Me.字体TabPage.Controls.Add(Me.序号西文字体ComboBox)
        Me.字体TabPage.Controls.Add(Me.Label34)
        Me.字体TabPage.Controls.Add(Me.Label35)
        Me.字体TabPage.Controls.Add(Me.序号部份单独处理_CheckBox)
        Me.字体TabPage.Controls.Add(Me.Label33)
        Me.字体TabPage.Controls.Add(Me.西文字体ComboBox)
        Me.字体TabPage.Controls.Add(Me.Label32)
        Me.字体TabPage.Controls.Add(Me.Label31)
        Me.字体TabPage.Controls.Add(Me.Label13)
        Me.字体TabPage.Controls.Add(Me.中文字体FontPicker)
        Me.字体TabPage.Controls.Add(Me.颜色ColorPicker)
        Me.字体TabPage.Controls.Add(Me.ShapeContainer6)
        Me.字体TabPage.Location = New System.Drawing.Point(4, 22)
        Me.字体TabPage.Name = "字体TabPage"
        Me.字体TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.字体TabPage.Size = New System.Drawing.Size(466, 267)
        Me.字体TabPage.TabIndex = 0
        Me.字体TabPage.Text = "字体"
        Me.字体TabPage.UseVisualStyleBackColor = True
        '
        '至少包含一个分割符号才自动修正序号后的符号CheckBox
        '
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.AutoSize = True
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.Location = New System.Drawing.Point(288, 230)
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.Name = "至少包含一个分割符号才自动修正序号后的符号CheckBox"
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.Size = New System.Drawing.Size(156, 16)
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.TabIndex = 62
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.Text = "必须包含分割符号才修正"
        Me.ToolTip1.SetToolTip(Me.至少包含一个分割符号才自动修正序号后的符号CheckBox, "修正序号前检测序号后至少包含一个分隔符才做修正（如1.1 XXX，1.1之后有一个空格或制表符才进行修正）")
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.UseVisualStyleBackColor = True
        Me.至少包含一个分割符号才自动修正序号后的符号CheckBox.Visible = False
        '
        '序号后空格类型ComboBox
        '
        Me.序号后空格类型ComboBox.FormattingEnabled = True
        Me.序号后空格类型ComboBox.Items.AddRange(New Object() {"半角空格", "制表符号", "全角空格", "顿号、", "半角点.", "全角点．", "半角冒号:", "全角冒号：", "不要任何符号"})
        Me.序号后空格类型ComboBox.Location = New System.Drawing.Point(33, 202)
        Me.序号后空格类型ComboBox.Name = "序号后空格类型ComboBox"
        Me.序号后空格类型ComboBox.Size = New System.Drawing.Size(163, 20)
        Me.序号后空格类型ComboBox.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.序号后空格类型ComboBox, "可以选择约定的分割符号，也支持直接输入用户自定义")
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(202, 230)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 55
        Me.Label37.Text = "符号数量"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(202, 205)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 55
        Me.Label36.Text = "符号类型"
        '
        '序号后空格的数量NumericUpDown
        '
        Me.序号后空格的数量NumericUpDown.Location = New System.Drawing.Point(33, 228)
        Me.序号后空格的数量NumericUpDown.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.序号后空格的数量NumericUpDown.Name = "序号后空格的数量NumericUpDown"
        Me.序号后空格的数量NumericUpDown.Size = New System.Drawing.Size(163, 21)
        Me.序号后空格的数量NumericUpDown.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.序号后空格的数量NumericUpDown, "修正的序号后符号的数量（自定义的时候符号数量无效）")
        Me.序号后空格的数量NumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '自动修正序号后的空格CheckBox
        '
        Me.自动修正序号后的空格CheckBox.AutoSize = True
        Me.自动修正序号后的空格CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.自动修正序号后的空格CheckBox.Location = New System.Drawing.Point(288, 202)
        Me.自动修正序号后的空格CheckBox.Name = "自动修正序号后的空格CheckBox"
        Me.自动修正序号后的空格CheckBox.Size = New System.Drawing.Size(144, 16)
        Me.自动修正序号后的空格CheckBox.TabIndex = 62
        Me.自动修正序号后的空格CheckBox.Text = "自动修正序号后的符号"
        Me.ToolTip1.SetToolTip(Me.自动修正序号后的空格CheckBox, "编号后面的分隔符如 点 和 空格 等自动修正（如1 2 3 修正为1. 2. 3.）")
        Me.自动修正序号后的空格CheckBox.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(14, 178)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 12)
        Me.Label39.TabIndex = 55
        Me.Label39.Text = "序号后符号"
        '
        '序号中文字体FontPicker
        '
        Me.序号中文字体FontPicker.BackColor = System.Drawing.SystemColors.Window
        Me.序号中文字体FontPicker.Context = Nothing
        Me.序号中文字体FontPicker.ForeColor = System.Drawing.SystemColors.WindowText
        Me.序号中文字体FontPicker.Location = New System.Drawing.Point(32, 116)
        Me.序号中文字体FontPicker.Name = "序号中文字体FontPicker"
        Me.序号中文字体FontPicker.ReadOnly = False
        Me.序号中文字体FontPicker.Size = New System.Drawing.Size(163, 21)
        Me.序号中文字体FontPicker.TabIndex = 58
        Me.序号中文字体FontPicker.Text = "宋体, 12pt"
        Me.ToolTip1.SetToolTip(Me.序号中文字体FontPicker, "段落前【序号部分】的中文字体格式(常见字号换算:小五=9;五号=10.5;小四=12;四号=14;小三=15" & _
        ";三号=16;小二=18)")
        Me.序号中文字体FontPicker.Value = New System.Drawing.Font("宋体", 12.0!)
        '
        '序号西文字体ComboBox
        '
        Me.序号西文字体ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.序号西文字体ComboBox.FormattingEnabled = True
        Me.序号西文字体ComboBox.Location = New System.Drawing.Point(32, 145)
        Me.序号西文字体ComboBox.Name = "序号西文字体ComboBox"
        Me.序号西文字体ComboBox.Size = New System.Drawing.Size(162, 20)
        Me.序号西文字体ComboBox.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.序号西文字体ComboBox, "段落前【序号部分】的西文字体格式（如 1 XXX 中的 1；1.1 XXX中的1.1）")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(200, 149)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 12)
        Me.Label34.TabIndex = 60
        Me.Label34.Text = "西文字体"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(200, 121)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 59
        Me.Label35.Text = "中文字体"
        '
        '序号部份单独处理_CheckBox
        '
        Me.序号部份单独处理_CheckBox.AutoSize = True
        Me.序号部份单独处理_CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.序号部份单独处理_CheckBox.Location = New System.Drawing.Point(291, 121)
        Me.序号部份单独处理_CheckBox.Name = "序号部份单独处理_CheckBox"
        Me.序号部份单独处理_CheckBox.Size = New System.Drawing.Size(120, 16)
        Me.序号部份单独处理_CheckBox.TabIndex = 53
        Me.序号部份单独处理_CheckBox.Text = "序号部份单独处理"
        Me.ToolTip1.SetToolTip(Me.序号部份单独处理_CheckBox, "序号单独的字体，如1.1 XXX ，1.1 部分的字体，需要开启序号部分单独处理有效")
        Me.序号部份单独处理_CheckBox.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(14, 92)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 55
        Me.Label33.Text = "序号字体"
        Me.ToolTip1.SetToolTip(Me.Label33, "序号单独的字体，如1.1 XXX ，1.1 部分的字体，需要开启序号部分单独处理有效")
        '
        '西文字体ComboBox
        '
        Me.西文字体ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.西文字体ComboBox.FormattingEnabled = True
        Me.西文字体ComboBox.Location = New System.Drawing.Point(33, 61)
        Me.西文字体ComboBox.Name = "西文字体ComboBox"
        Me.西文字体ComboBox.Size = New System.Drawing.Size(162, 20)
        Me.西文字体ComboBox.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.西文字体ComboBox, "西文字体（多数为 Times New Roman ）")
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(201, 65)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 12)
        Me.Label32.TabIndex = 48
        Me.Label32.Text = "西文字体"
        Me.ToolTip1.SetToolTip(Me.Label32, "西文字体（多数为 Times New Roman ）")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(201, 38)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 12)
        Me.Label31.TabIndex = 48
        Me.Label31.Text = "中文字体"
        Me.ToolTip1.SetToolTip(Me.Label31, "字号可以直接修改数字")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "段落字体"
        Me.ToolTip1.SetToolTip(Me.Label13, "序号所在段落的字体")
        '
        '中文字体FontPicker
        '
        Me.中文字体FontPicker.BackColor = System.Drawing.SystemColors.Window
        Me.中文字体FontPicker.Context = Nothing
        Me.中文字体FontPicker.ForeColor = System.Drawing.SystemColors.WindowText
        Me.中文字体FontPicker.Location = New System.Drawing.Point(32, 34)
        Me.中文字体FontPicker.Name = "中文字体FontPicker"
        Me.中文字体FontPicker.ReadOnly = False
        Me.中文字体FontPicker.Size = New System.Drawing.Size(163, 21)
        Me.中文字体FontPicker.TabIndex = 1
        Me.中文字体FontPicker.Text = "宋体, 12pt"
        Me.ToolTip1.SetToolTip(Me.中文字体FontPicker, "字号可以直接修改数字(常见字号换算:小五=9;五号=10.5;小四=12;四号=14;小三=15" & _
        ";三号=16;小二=18)")
        Me.中文字体FontPicker.Value = New System.Drawing.Font("宋体", 12.0!)
        '
        '颜色ColorPicker
        '
        Me.颜色ColorPicker.Appearance = LaMarvin.Windows.Forms.ColorPicker.ColorPickerAppearance.Enhanced
        Me.颜色ColorPicker.ContextMenuStrip = Me.提取颜色ContextMenuStrip
        Me.颜色ColorPicker.Location = New System.Drawing.Point(291, 34)
        Me.颜色ColorPicker.Name = "颜色ColorPicker"
        Me.颜色ColorPicker.Size = New System.Drawing.Size(141, 21)
        Me.颜色ColorPicker.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.颜色ColorPicker, "左键选取颜色，右键可以在Word中提取颜色")
        '
        '提取颜色ContextMenuStrip
        '
        Me.提取颜色ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.字体颜色ToolStripMenuItem, Me.提取突出显示颜色ToolStripMenuItem, Me.提取底纹背景色ToolStripMenuItem, Me.提取底纹前景色ToolStripMenuItem})
        Me.提取颜色ContextMenuStrip.Name = "文档ContextMenuStrip"
        Me.提取颜色ContextMenuStrip.Size = New System.Drawing.Size(173, 92)
        Me.提取颜色ContextMenuStrip.Text = "提取颜色"
        Me.ToolTip1.SetToolTip(Me.提取颜色ContextMenuStrip, "提取Word颜色")
        '
        '字体颜色ToolStripMenuItem
        '
        Me.字体颜色ToolStripMenuItem.Image = CType(resources.GetObject("字体颜色ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.字体颜色ToolStripMenuItem.Name = "字体颜色ToolStripMenuItem"
        Me.字体颜色ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.字体颜色ToolStripMenuItem.Text = "提取字体颜色"
        Me.字体颜色ToolStripMenuItem.ToolTipText = "将选中字体颜色提取到界面"
        '
        '提取突出显示颜色ToolStripMenuItem
        '
        Me.提取突出显示颜色ToolStripMenuItem.Image = CType(resources.GetObject("提取突出显示颜色ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.提取突出显示颜色ToolStripMenuItem.Name = "提取突出显示颜色ToolStripMenuItem"
        Me.提取突出显示颜色ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.提取突出显示颜色ToolStripMenuItem.Text = "提取突出显示颜色"
        '
        '提取底纹背景色ToolStripMenuItem
        '
        Me.提取底纹背景色ToolStripMenuItem.Image = CType(resources.GetObject("提取底纹背景色ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.提取底纹背景色ToolStripMenuItem.Name = "提取底纹背景色ToolStripMenuItem"
        Me.提取底纹背景色ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.提取底纹背景色ToolStripMenuItem.Text = "提取底纹背景色"
        '
        '提取底纹前景色ToolStripMenuItem
        '
        Me.提取底纹前景色ToolStripMenuItem.Name = "提取底纹前景色ToolStripMenuItem"
        Me.提取底纹前景色ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.提取底纹前景色ToolStripMenuItem.Text = "提取底纹前景色"
        '
        'ShapeContainer6
        '
        Me.ShapeContainer6.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape12, Me.LineShape11, Me.LineShape10})
        Me.ShapeContainer6.Size = New System.Drawing.Size(460, 261)
        Me.ShapeContainer6.TabIndex = 59
        Me.ShapeContainer6.TabStop = False
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape12.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape12.Name = "横线LineShape"
        Me.LineShape12.X1 = 428
        Me.LineShape12.X2 = 71
        Me.LineShape12.Y1 = 16
        Me.LineShape12.Y2 = 16
        '
        'LineShape11
        '
        Me.LineShape11.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape11.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape11.Name = "横线LineShape"
        Me.LineShape11.X1 = 71
        Me.LineShape11.X2 = 426
        Me.LineShape11.Y1 = 97
        Me.LineShape11.Y2 = 97
        '
        'LineShape10
        '
        Me.LineShape10.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape10.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape10.Name = "横线LineShape"
        Me.LineShape10.X1 = 94
        Me.LineShape10.X2 = 428
        Me.LineShape10.Y1 = 181
        Me.LineShape10.Y2 = 181
        '
        '段落TabPage
        '
        Me.段落TabPage.Controls.Add(Me.Label2)
        Me.段落TabPage.Controls.Add(Me.大纲级别ComboBox)
        Me.段落TabPage.Controls.Add(Me.Label7)
        Me.段落TabPage.Controls.Add(Me.行距ComboBox)
        Me.段落TabPage.Controls.Add(Me.段后距ComboBox)
        Me.段落TabPage.Controls.Add(Me.段前距ComboBox)
        Me.段落TabPage.Controls.Add(Me.特殊格式缩进单位ComboBox)
        Me.段落TabPage.Controls.Add(Me.右缩进ComboBox)
        Me.段落TabPage.Controls.Add(Me.左缩进ComboBox)
        Me.段落TabPage.Controls.Add(Me.对齐网格CheckBox)
        Me.段落TabPage.Controls.Add(Me.自动调整右缩进CheckBox)
        Me.段落TabPage.Controls.Add(Me.行距NumericUpDown)
        Me.段落TabPage.Controls.Add(Me.特殊格式NumericUpDown)
        Me.段落TabPage.Controls.Add(Me.段后距NumericUpDown)
        Me.段落TabPage.Controls.Add(Me.段前距NumericUpDown)
        Me.段落TabPage.Controls.Add(Me.右缩进NumericUpDown)
        Me.段落TabPage.Controls.Add(Me.左缩进NumericUpDown)
        Me.段落TabPage.Controls.Add(Me.多倍或固定行距Label)
        Me.段落TabPage.Controls.Add(Me.Label9)
        Me.段落TabPage.Controls.Add(Me.Label4)
        Me.段落TabPage.Controls.Add(Me.Label3)
        Me.段落TabPage.Controls.Add(Me.Label10)
        Me.段落TabPage.Controls.Add(Me.Label1)
        Me.段落TabPage.Controls.Add(Me.特殊格式ComboBox)
        Me.段落TabPage.Controls.Add(Me.对齐方式ComboBox)
        Me.段落TabPage.Controls.Add(Me.ShapeContainer5)
        Me.段落TabPage.Location = New System.Drawing.Point(4, 22)
        Me.段落TabPage.Name = "段落TabPage"
        Me.段落TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.段落TabPage.Size = New System.Drawing.Size(466, 267)
        Me.段落TabPage.TabIndex = 1
        Me.段落TabPage.Text = "段落"
        Me.段落TabPage.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(232, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "大纲级别"
        '
        '大纲级别ComboBox
        '
        Me.大纲级别ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.大纲级别ComboBox.FormattingEnabled = True
        Me.大纲级别ComboBox.Items.AddRange(New Object() {"第1级", "第2级", "第3级", "第4级", "第5级", "第6级", "第7级", "第8级", "第9级", "正文文本"})
        Me.大纲级别ComboBox.Location = New System.Drawing.Point(311, 32)
        Me.大纲级别ComboBox.Name = "大纲级别ComboBox"
        Me.大纲级别ComboBox.Size = New System.Drawing.Size(121, 20)
        Me.大纲级别ComboBox.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.大纲级别ComboBox, "设定段落的大纲级别")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(232, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "行距"
        '
        '行距ComboBox
        '
        Me.行距ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.行距ComboBox.FormattingEnabled = True
        Me.行距ComboBox.Items.AddRange(New Object() {"单倍行距", "1.5倍行距", "2倍行距", "多倍行距", "固定值", "最小值"})
        Me.行距ComboBox.Location = New System.Drawing.Point(234, 200)
        Me.行距ComboBox.Name = "行距ComboBox"
        Me.行距ComboBox.Size = New System.Drawing.Size(86, 20)
        Me.行距ComboBox.TabIndex = 43
        '
        '段后距ComboBox
        '
        Me.段后距ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.段后距ComboBox.FormattingEnabled = True
        Me.段后距ComboBox.Items.AddRange(New Object() {"段后(行)", "段后(磅)", "段后自动"})
        Me.段后距ComboBox.Location = New System.Drawing.Point(32, 202)
        Me.段后距ComboBox.Name = "段后距ComboBox"
        Me.段后距ComboBox.Size = New System.Drawing.Size(82, 20)
        Me.段后距ComboBox.TabIndex = 57
        Me.段后距ComboBox.Text = "段后(行)"
        Me.ToolTip1.SetToolTip(Me.段后距ComboBox, "下拉列表选择行或磅单位")
        '
        '段前距ComboBox
        '
        Me.段前距ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.段前距ComboBox.FormattingEnabled = True
        Me.段前距ComboBox.Items.AddRange(New Object() {"段前(行)", "段前(磅)", "段前自动"})
        Me.段前距ComboBox.Location = New System.Drawing.Point(33, 178)
        Me.段前距ComboBox.Name = "段前距ComboBox"
        Me.段前距ComboBox.Size = New System.Drawing.Size(82, 20)
        Me.段前距ComboBox.TabIndex = 57
        Me.段前距ComboBox.Text = "段前(行)"
        Me.ToolTip1.SetToolTip(Me.段前距ComboBox, "下拉列表选择行或磅单位")
        '
        '特殊格式缩进单位ComboBox
        '
        Me.特殊格式缩进单位ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.特殊格式缩进单位ComboBox.FormattingEnabled = True
        Me.特殊格式缩进单位ComboBox.Items.AddRange(New Object() {"缩进(字符)", "缩进(厘米)"})
        Me.特殊格式缩进单位ComboBox.Location = New System.Drawing.Point(345, 77)
        Me.特殊格式缩进单位ComboBox.Name = "特殊格式缩进单位ComboBox"
        Me.特殊格式缩进单位ComboBox.Size = New System.Drawing.Size(90, 20)
        Me.特殊格式缩进单位ComboBox.TabIndex = 57
        Me.特殊格式缩进单位ComboBox.Text = "缩进(字符)"
        Me.ToolTip1.SetToolTip(Me.特殊格式缩进单位ComboBox, "下拉列表选择字符或厘米单位")
        '
        '右缩进ComboBox
        '
        Me.右缩进ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.右缩进ComboBox.FormattingEnabled = True
        Me.右缩进ComboBox.Items.AddRange(New Object() {"右(字符)", "右(厘米)"})
        Me.右缩进ComboBox.Location = New System.Drawing.Point(32, 103)
        Me.右缩进ComboBox.Name = "右缩进ComboBox"
        Me.右缩进ComboBox.Size = New System.Drawing.Size(82, 20)
        Me.右缩进ComboBox.TabIndex = 57
        Me.右缩进ComboBox.Text = "右(字符)"
        Me.ToolTip1.SetToolTip(Me.右缩进ComboBox, "下拉列表选择字符或厘米单位")
        '
        '左缩进ComboBox
        '
        Me.左缩进ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.左缩进ComboBox.FormattingEnabled = True
        Me.左缩进ComboBox.Items.AddRange(New Object() {"左(字符)", "左(厘米)"})
        Me.左缩进ComboBox.Location = New System.Drawing.Point(33, 80)
        Me.左缩进ComboBox.Name = "左缩进ComboBox"
        Me.左缩进ComboBox.Size = New System.Drawing.Size(82, 20)
        Me.左缩进ComboBox.TabIndex = 57
        Me.左缩进ComboBox.Text = "左(字符)"
        Me.ToolTip1.SetToolTip(Me.左缩进ComboBox, "下拉列表选择字符或厘米单位")
        '
        '对齐网格CheckBox
        '
        Me.对齐网格CheckBox.AutoSize = True
        Me.对齐网格CheckBox.Location = New System.Drawing.Point(32, 238)
        Me.对齐网格CheckBox.Name = "对齐网格CheckBox"
        Me.对齐网格CheckBox.Size = New System.Drawing.Size(204, 16)
        Me.对齐网格CheckBox.TabIndex = 47
        Me.对齐网格CheckBox.Text = "如果定义了文档网格，则对齐网格"
        Me.对齐网格CheckBox.UseVisualStyleBackColor = True
        '
        '自动调整右缩进CheckBox
        '
        Me.自动调整右缩进CheckBox.AutoSize = True
        Me.自动调整右缩进CheckBox.Location = New System.Drawing.Point(33, 135)
        Me.自动调整右缩进CheckBox.Name = "自动调整右缩进CheckBox"
        Me.自动调整右缩进CheckBox.Size = New System.Drawing.Size(240, 16)
        Me.自动调整右缩进CheckBox.TabIndex = 47
        Me.自动调整右缩进CheckBox.Text = "如果定义了文档网格，则自动调整右缩进"
        Me.自动调整右缩进CheckBox.UseVisualStyleBackColor = True
        '
        '行距NumericUpDown
        '
        Me.行距NumericUpDown.DecimalPlaces = 2
        Me.行距NumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.行距NumericUpDown.Location = New System.Drawing.Point(345, 201)
        Me.行距NumericUpDown.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.行距NumericUpDown.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.行距NumericUpDown.Name = "行距NumericUpDown"
        Me.行距NumericUpDown.Size = New System.Drawing.Size(90, 21)
        Me.行距NumericUpDown.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.行距NumericUpDown, "多倍行距直接输入数值，单倍行距时输入1，固定值单位为磅")
        Me.行距NumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '特殊格式NumericUpDown
        '
        Me.特殊格式NumericUpDown.DecimalPlaces = 2
        Me.特殊格式NumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.特殊格式NumericUpDown.Location = New System.Drawing.Point(345, 103)
        Me.特殊格式NumericUpDown.Maximum = New Decimal(New Integer() {Const_段落格式上限, 0, 0, 0})
        Me.特殊格式NumericUpDown.Minimum = New Decimal(New Integer() {Const_段落格式上限, 0, 0, -2147483648})
        Me.特殊格式NumericUpDown.Name = "特殊格式NumericUpDown"
        Me.特殊格式NumericUpDown.Size = New System.Drawing.Size(90, 21)
        Me.特殊格式NumericUpDown.TabIndex = 46
        Me.特殊格式NumericUpDown.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        '段后距NumericUpDown
        '
        Me.段后距NumericUpDown.DecimalPlaces = 2
        Me.段后距NumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.段后距NumericUpDown.Location = New System.Drawing.Point(120, 201)
        Me.段后距NumericUpDown.Maximum = New Decimal(New Integer() {Const_段落格式上限, 0, 0, 0})
        Me.段后距NumericUpDown.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.段后距NumericUpDown.Name = "段后距NumericUpDown"
        Me.段后距NumericUpDown.Size = New System.Drawing.Size(90, 21)
        Me.段后距NumericUpDown.TabIndex = 46
        '
        '段前距NumericUpDown
        '
        Me.段前距NumericUpDown.DecimalPlaces = 2
        Me.段前距NumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.段前距NumericUpDown.Location = New System.Drawing.Point(120, 177)
        Me.段前距NumericUpDown.Maximum = New Decimal(New Integer() {Const_段落格式上限, 0, 0, 0})
        Me.段前距NumericUpDown.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.段前距NumericUpDown.Name = "段前距NumericUpDown"
        Me.段前距NumericUpDown.Size = New System.Drawing.Size(90, 21)
        Me.段前距NumericUpDown.TabIndex = 46
        '
        '右缩进NumericUpDown
        '
        Me.右缩进NumericUpDown.DecimalPlaces = 2
        Me.右缩进NumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.右缩进NumericUpDown.Location = New System.Drawing.Point(120, 102)
        Me.右缩进NumericUpDown.Maximum = New Decimal(New Integer() {Const_段落格式上限, 0, 0, 0})
        Me.右缩进NumericUpDown.Minimum = New Decimal(New Integer() {Const_段落格式上限, 0, 0, -2147483648})
        Me.右缩进NumericUpDown.Name = "右缩进NumericUpDown"
        Me.右缩进NumericUpDown.Size = New System.Drawing.Size(90, 21)
        Me.右缩进NumericUpDown.TabIndex = 46
        '
        '左缩进NumericUpDown
        '
        Me.左缩进NumericUpDown.DecimalPlaces = 2
        Me.左缩进NumericUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.左缩进NumericUpDown.Location = New System.Drawing.Point(120, 77)
        Me.左缩进NumericUpDown.Maximum = New Decimal(New Integer() {Const_段落格式上限, 0, 0, 0})
        Me.左缩进NumericUpDown.Minimum = New Decimal(New Integer() {Const_段落格式上限, 0, 0, -2147483648})
        Me.左缩进NumericUpDown.Name = "左缩进NumericUpDown"
        Me.左缩进NumericUpDown.Size = New System.Drawing.Size(90, 21)
        Me.左缩进NumericUpDown.TabIndex = 46
        '
        '多倍或固定行距Label
        '
        Me.多倍或固定行距Label.AutoSize = True
        Me.多倍或固定行距Label.Location = New System.Drawing.Point(343, 177)
        Me.多倍或固定行距Label.Name = "多倍或固定行距Label"
        Me.多倍或固定行距Label.Size = New System.Drawing.Size(29, 12)
        Me.多倍或固定行距Label.TabIndex = 45
        Me.多倍或固定行距Label.Text = "倍行"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 162)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "间距"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "缩进"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "常规"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(232, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "特殊格式"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "对齐方式"
        '
        '特殊格式ComboBox
        '
        Me.特殊格式ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.特殊格式ComboBox.FormattingEnabled = True
        Me.特殊格式ComboBox.Items.AddRange(New Object() {"无缩进", "首行缩进", "悬挂缩进"})
        Me.特殊格式ComboBox.Location = New System.Drawing.Point(234, 103)
        Me.特殊格式ComboBox.Name = "特殊格式ComboBox"
        Me.特殊格式ComboBox.Size = New System.Drawing.Size(84, 20)
        Me.特殊格式ComboBox.TabIndex = 44
        '
        '对齐方式ComboBox
        '
        Me.对齐方式ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.对齐方式ComboBox.FormattingEnabled = True
        Me.对齐方式ComboBox.Items.AddRange(New Object() {"左对齐", "居中", "右对齐", "两端对齐", "分散对齐", "不处理对齐"})
        Me.对齐方式ComboBox.Location = New System.Drawing.Point(121, 32)
        Me.对齐方式ComboBox.Name = "对齐方式ComboBox"
        Me.对齐方式ComboBox.Size = New System.Drawing.Size(90, 20)
        Me.对齐方式ComboBox.TabIndex = 43
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape9, Me.LineShape8, Me.LineShape7})
        Me.ShapeContainer5.Size = New System.Drawing.Size(460, 261)
        Me.ShapeContainer5.TabIndex = 56
        Me.ShapeContainer5.TabStop = False
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape9.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape9.Name = "横线LineShape"
        Me.LineShape9.X1 = 46
        Me.LineShape9.X2 = 428
        Me.LineShape9.Y1 = 16
        Me.LineShape9.Y2 = 16
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape8.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape8.Name = "横线LineShape"
        Me.LineShape8.X1 = 53
        Me.LineShape8.X2 = 428
        Me.LineShape8.Y1 = 67
        Me.LineShape8.Y2 = 67
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape7.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape7.Name = "横线LineShape"
        Me.LineShape7.X1 = 55
        Me.LineShape7.X2 = 428
        Me.LineShape7.Y1 = 164
        Me.LineShape7.Y2 = 164
        '
        '换页分页制表TabPage
        '
        Me.换页分页制表TabPage.Controls.Add(Me.段落为选择题类型CheckBox)
        Me.换页分页制表TabPage.Controls.Add(Me.选择题选项GroupBox)
        Me.换页分页制表TabPage.Controls.Add(Me.段落添加制表位CheckBox)
        Me.换页分页制表TabPage.Controls.Add(Me.段落制表位对齐ComboBox)
        Me.换页分页制表TabPage.Controls.Add(Me.段落制表位位置ComboBox)
        Me.换页分页制表TabPage.Controls.Add(Me.Label11)
        Me.换页分页制表TabPage.Controls.Add(Me.Label8)
        Me.换页分页制表TabPage.Controls.Add(Me.段前分页CheckBox)
        Me.换页分页制表TabPage.Controls.Add(Me.与下段同页CheckBox)
        Me.换页分页制表TabPage.Controls.Add(Me.取消断字CheckBox)
        Me.换页分页制表TabPage.Controls.Add(Me.取消行号CheckBox)
        Me.换页分页制表TabPage.Controls.Add(Me.段中不分页CheckBox)
        Me.换页分页制表TabPage.Controls.Add(Me.孤行控制CheckBox)
        Me.换页分页制表TabPage.Controls.Add(Me.Label15)
        Me.换页分页制表TabPage.Controls.Add(Me.ShapeContainer4)
        Me.换页分页制表TabPage.Location = New System.Drawing.Point(4, 22)
        Me.换页分页制表TabPage.Name = "换页分页制表TabPage"
        Me.换页分页制表TabPage.Size = New System.Drawing.Size(466, 267)
        Me.换页分页制表TabPage.TabIndex = 2
        Me.换页分页制表TabPage.Text = "换行分页制表"
        Me.换页分页制表TabPage.UseVisualStyleBackColor = True
        '
        '段落为选择题类型CheckBox
        '
        Me.段落为选择题类型CheckBox.AutoSize = True
        Me.段落为选择题类型CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.段落为选择题类型CheckBox.Location = New System.Drawing.Point(37, 170)
        Me.段落为选择题类型CheckBox.Name = "段落为选择题类型CheckBox"
        Me.段落为选择题类型CheckBox.Size = New System.Drawing.Size(120, 16)
        Me.段落为选择题类型CheckBox.TabIndex = 47
        Me.段落为选择题类型CheckBox.Text = "段落为选择题类型"
        Me.ToolTip1.SetToolTip(Me.段落为选择题类型CheckBox, "常见如 A B C编号")
        Me.段落为选择题类型CheckBox.UseVisualStyleBackColor = True
        Me.段落为选择题类型CheckBox.Visible = False
        '
        '选择题选项GroupBox
        '
        Me.选择题选项GroupBox.Controls.Add(Me.选择题按长度自动排列CheckBox)
        Me.选择题选项GroupBox.Controls.Add(Me.选择题修正制表位CheckBox)
        Me.选择题选项GroupBox.Controls.Add(Me.选择题强制为一列排列CheckBox)
        Me.选择题选项GroupBox.Controls.Add(Me.选择题强制为一行排列CheckBox)
        Me.选择题选项GroupBox.Location = New System.Drawing.Point(27, 192)
        Me.选择题选项GroupBox.Name = "选择题选项GroupBox"
        Me.选择题选项GroupBox.Size = New System.Drawing.Size(402, 62)
        Me.选择题选项GroupBox.TabIndex = 63
        Me.选择题选项GroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.选择题选项GroupBox, "段落为选择题类型时有效")
        Me.选择题选项GroupBox.Visible = False
        '
        '选择题按长度自动排列CheckBox
        '
        Me.选择题按长度自动排列CheckBox.AutoSize = True
        Me.选择题按长度自动排列CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.选择题按长度自动排列CheckBox.Location = New System.Drawing.Point(10, 42)
        Me.选择题按长度自动排列CheckBox.Name = "选择题按长度自动排列CheckBox"
        Me.选择题按长度自动排列CheckBox.Size = New System.Drawing.Size(144, 16)
        Me.选择题按长度自动排列CheckBox.TabIndex = 47
        Me.选择题按长度自动排列CheckBox.Text = "选择题按长度自动排列"
        Me.ToolTip1.SetToolTip(Me.选择题按长度自动排列CheckBox, "自动分析编号长度，并布置在一行或多行，常见如 A B C编号")
        Me.选择题按长度自动排列CheckBox.UseVisualStyleBackColor = True
        '
        '选择题修正制表位CheckBox
        '
        Me.选择题修正制表位CheckBox.AutoSize = True
        Me.选择题修正制表位CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.选择题修正制表位CheckBox.Location = New System.Drawing.Point(10, 20)
        Me.选择题修正制表位CheckBox.Name = "选择题修正制表位CheckBox"
        Me.选择题修正制表位CheckBox.Size = New System.Drawing.Size(120, 16)
        Me.选择题修正制表位CheckBox.TabIndex = 47
        Me.选择题修正制表位CheckBox.Text = "选择题修正制表位"
        Me.ToolTip1.SetToolTip(Me.选择题修正制表位CheckBox, "修正段落内部选择题编号前的制表位，常见如 B C D编号（段首编号不修正）")
        Me.选择题修正制表位CheckBox.UseVisualStyleBackColor = True
        '
        '选择题强制为一列排列CheckBox
        '
        Me.选择题强制为一列排列CheckBox.AutoSize = True
        Me.选择题强制为一列排列CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.选择题强制为一列排列CheckBox.Location = New System.Drawing.Point(185, 42)
        Me.选择题强制为一列排列CheckBox.Name = "选择题强制为一列排列CheckBox"
        Me.选择题强制为一列排列CheckBox.Size = New System.Drawing.Size(144, 16)
        Me.选择题强制为一列排列CheckBox.TabIndex = 47
        Me.选择题强制为一列排列CheckBox.Text = "选择题强制为一列排列"
        Me.ToolTip1.SetToolTip(Me.选择题强制为一列排列CheckBox, "选择题编号中间自动加入段落标记，每行一个编号")
        Me.选择题强制为一列排列CheckBox.UseVisualStyleBackColor = True
        '
        '选择题强制为一行排列CheckBox
        '
        Me.选择题强制为一行排列CheckBox.AutoSize = True
        Me.选择题强制为一行排列CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.选择题强制为一行排列CheckBox.Location = New System.Drawing.Point(185, 20)
        Me.选择题强制为一行排列CheckBox.Name = "选择题强制为一行排列CheckBox"
        Me.选择题强制为一行排列CheckBox.Size = New System.Drawing.Size(144, 16)
        Me.选择题强制为一行排列CheckBox.TabIndex = 47
        Me.选择题强制为一行排列CheckBox.Text = "选择题强制为一行排列"
        Me.ToolTip1.SetToolTip(Me.选择题强制为一行排列CheckBox, "如果在长度允许的情况下，选择题按照一行排列")
        Me.选择题强制为一行排列CheckBox.UseVisualStyleBackColor = True
        '
        '段落添加制表位CheckBox
        '
        Me.段落添加制表位CheckBox.AutoSize = True
        Me.段落添加制表位CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.段落添加制表位CheckBox.Location = New System.Drawing.Point(37, 143)
        Me.段落添加制表位CheckBox.Name = "段落添加制表位CheckBox"
        Me.段落添加制表位CheckBox.Size = New System.Drawing.Size(144, 16)
        Me.段落添加制表位CheckBox.TabIndex = 47
        Me.段落添加制表位CheckBox.Text = "段落添加制表位(厘米)"
        Me.ToolTip1.SetToolTip(Me.段落添加制表位CheckBox, "一般在段落为选择题时开启，常见如 A B C，多个按升序用半角逗号分隔（必须为数字），纸张尺寸：A" & _
        "4=297×210mm，A3=297×420mm")
        Me.段落添加制表位CheckBox.UseVisualStyleBackColor = True
        '
        '段落制表位对齐ComboBox
        '
        Me.段落制表位对齐ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.段落制表位对齐ComboBox.FormattingEnabled = True
        Me.段落制表位对齐ComboBox.Items.AddRange(New Object() {"制表位左对齐", "制表位居中", "制表位右对齐", "制表位小数点", "制表位竖线对齐"})
        Me.段落制表位对齐ComboBox.Location = New System.Drawing.Point(212, 170)
        Me.段落制表位对齐ComboBox.Name = "段落制表位对齐ComboBox"
        Me.段落制表位对齐ComboBox.Size = New System.Drawing.Size(118, 20)
        Me.段落制表位对齐ComboBox.TabIndex = 58
        Me.段落制表位对齐ComboBox.Text = "制表位左对齐"
        Me.ToolTip1.SetToolTip(Me.段落制表位对齐ComboBox, "下拉列表中选择对齐方式")
        '
        '段落制表位位置ComboBox
        '
        Me.段落制表位位置ComboBox.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.段落制表位位置ComboBox.FormattingEnabled = True
        Me.段落制表位位置ComboBox.Items.AddRange(New Object() {"8", "5.5,9.5", "4.81,8.89,12.96", "0.74,4.81,8.89,12.96"})
        Me.段落制表位位置ComboBox.Location = New System.Drawing.Point(212, 143)
        Me.段落制表位位置ComboBox.Name = "段落制表位位置ComboBox"
        Me.段落制表位位置ComboBox.Size = New System.Drawing.Size(217, 20)
        Me.段落制表位位置ComboBox.TabIndex = 49
        Me.段落制表位位置ComboBox.Text = "4.81,8.89,12.96"
        Me.ToolTip1.SetToolTip(Me.段落制表位位置ComboBox, "输入或选择需要制表位置，多个按升序用半角逗号分隔（必须为数字），纸张尺寸：A4=297×210mm，A3=297×42" & _
        "0mm")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 122)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "制表位"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "例外"
        '
        '段前分页CheckBox
        '
        Me.段前分页CheckBox.AutoSize = True
        Me.段前分页CheckBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.段前分页CheckBox.Location = New System.Drawing.Point(212, 57)
        Me.段前分页CheckBox.Name = "段前分页CheckBox"
        Me.段前分页CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.段前分页CheckBox.TabIndex = 47
        Me.段前分页CheckBox.Text = "段前分页"
        Me.段前分页CheckBox.UseVisualStyleBackColor = True
        '
        '与下段同页CheckBox
        '
        Me.与下段同页CheckBox.AutoSize = True
        Me.与下段同页CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.与下段同页CheckBox.Location = New System.Drawing.Point(212, 35)
        Me.与下段同页CheckBox.Name = "与下段同页CheckBox"
        Me.与下段同页CheckBox.Size = New System.Drawing.Size(84, 16)
        Me.与下段同页CheckBox.TabIndex = 47
        Me.与下段同页CheckBox.Text = "与下段同页"
        Me.ToolTip1.SetToolTip(Me.与下段同页CheckBox, "选中后段落不会位于页尾（对高级别标题、表格标题、表格首行推荐启用）")
        Me.与下段同页CheckBox.UseVisualStyleBackColor = True
        '
        '取消断字CheckBox
        '
        Me.取消断字CheckBox.AutoSize = True
        Me.取消断字CheckBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.取消断字CheckBox.Location = New System.Drawing.Point(212, 97)
        Me.取消断字CheckBox.Name = "取消断字CheckBox"
        Me.取消断字CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.取消断字CheckBox.TabIndex = 47
        Me.取消断字CheckBox.Text = "取消断字"
        Me.取消断字CheckBox.UseVisualStyleBackColor = True
        '
        '取消行号CheckBox
        '
        Me.取消行号CheckBox.AutoSize = True
        Me.取消行号CheckBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.取消行号CheckBox.Location = New System.Drawing.Point(37, 97)
        Me.取消行号CheckBox.Name = "取消行号CheckBox"
        Me.取消行号CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.取消行号CheckBox.TabIndex = 47
        Me.取消行号CheckBox.Text = "取消行号"
        Me.取消行号CheckBox.UseVisualStyleBackColor = True
        '
        '段中不分页CheckBox
        '
        Me.段中不分页CheckBox.AutoSize = True
        Me.段中不分页CheckBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.段中不分页CheckBox.Location = New System.Drawing.Point(37, 57)
        Me.段中不分页CheckBox.Name = "段中不分页CheckBox"
        Me.段中不分页CheckBox.Size = New System.Drawing.Size(84, 16)
        Me.段中不分页CheckBox.TabIndex = 47
        Me.段中不分页CheckBox.Text = "段中不分页"
        Me.段中不分页CheckBox.UseVisualStyleBackColor = True
        '
        '孤行控制CheckBox
        '
        Me.孤行控制CheckBox.AutoSize = True
        Me.孤行控制CheckBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.孤行控制CheckBox.Location = New System.Drawing.Point(37, 35)
        Me.孤行控制CheckBox.Name = "孤行控制CheckBox"
        Me.孤行控制CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.孤行控制CheckBox.TabIndex = 47
        Me.孤行控制CheckBox.Text = "孤行控制"
        Me.孤行控制CheckBox.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "分页"
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape6})
        Me.ShapeContainer4.Size = New System.Drawing.Size(466, 267)
        Me.ShapeContainer4.TabIndex = 48
        Me.ShapeContainer4.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape3.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape3.Name = "LineShape2"
        Me.LineShape3.X1 = 52
        Me.LineShape3.X2 = 424
        Me.LineShape3.Y1 = 128
        Me.LineShape3.Y2 = 128
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape2.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 42
        Me.LineShape2.X2 = 424
        Me.LineShape2.Y1 = 84
        Me.LineShape2.Y2 = 84
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape6.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape6.Name = "横线LineShape"
        Me.LineShape6.X1 = 46
        Me.LineShape6.X2 = 428
        Me.LineShape6.Y1 = 16
        Me.LineShape6.Y2 = 16
        '
        '中文板式TabPage
        '
        Me.中文板式TabPage.Controls.Add(Me.Label18)
        Me.中文板式TabPage.Controls.Add(Me.文本对齐方式ComboBox)
        Me.中文板式TabPage.Controls.Add(Me.自动调整中文与数字间距CheckBox)
        Me.中文板式TabPage.Controls.Add(Me.自动调整中文与西文间距CheckBox)
        Me.中文板式TabPage.Controls.Add(Me.允许标点溢出边界CheckBox)
        Me.中文板式TabPage.Controls.Add(Me.允许行首标点压缩CheckBox)
        Me.中文板式TabPage.Controls.Add(Me.允许西文在单词中间换行CheckBox)
        Me.中文板式TabPage.Controls.Add(Me.Label17)
        Me.中文板式TabPage.Controls.Add(Me.按中文习惯控制首尾字符CheckBox)
        Me.中文板式TabPage.Controls.Add(Me.Label16)
        Me.中文板式TabPage.Controls.Add(Me.ShapeContainer3)
        Me.中文板式TabPage.Location = New System.Drawing.Point(4, 22)
        Me.中文板式TabPage.Name = "中文板式TabPage"
        Me.中文板式TabPage.Size = New System.Drawing.Size(466, 267)
        Me.中文板式TabPage.TabIndex = 3
        Me.中文板式TabPage.Text = "中文版式"
        Me.中文板式TabPage.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(19, 213)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "文本对齐方式"
        '
        '文本对齐方式ComboBox
        '
        Me.文本对齐方式ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.文本对齐方式ComboBox.FormattingEnabled = True
        Me.文本对齐方式ComboBox.Items.AddRange(New Object() {"自动", "顶端对齐", "居中", "基线对齐", "底端对齐"})
        Me.文本对齐方式ComboBox.Location = New System.Drawing.Point(153, 209)
        Me.文本对齐方式ComboBox.Name = "文本对齐方式ComboBox"
        Me.文本对齐方式ComboBox.Size = New System.Drawing.Size(84, 20)
        Me.文本对齐方式ComboBox.TabIndex = 51
        '
        '自动调整中文与数字间距CheckBox
        '
        Me.自动调整中文与数字间距CheckBox.AutoSize = True
        Me.自动调整中文与数字间距CheckBox.Checked = True
        Me.自动调整中文与数字间距CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.自动调整中文与数字间距CheckBox.Location = New System.Drawing.Point(39, 175)
        Me.自动调整中文与数字间距CheckBox.Name = "自动调整中文与数字间距CheckBox"
        Me.自动调整中文与数字间距CheckBox.Size = New System.Drawing.Size(156, 16)
        Me.自动调整中文与数字间距CheckBox.TabIndex = 49
        Me.自动调整中文与数字间距CheckBox.Text = "自动调整中文与数字间距"
        Me.自动调整中文与数字间距CheckBox.UseVisualStyleBackColor = True
        '
        '自动调整中文与西文间距CheckBox
        '
        Me.自动调整中文与西文间距CheckBox.AutoSize = True
        Me.自动调整中文与西文间距CheckBox.Checked = True
        Me.自动调整中文与西文间距CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.自动调整中文与西文间距CheckBox.Location = New System.Drawing.Point(39, 153)
        Me.自动调整中文与西文间距CheckBox.Name = "自动调整中文与西文间距CheckBox"
        Me.自动调整中文与西文间距CheckBox.Size = New System.Drawing.Size(156, 16)
        Me.自动调整中文与西文间距CheckBox.TabIndex = 49
        Me.自动调整中文与西文间距CheckBox.Text = "自动调整中文与西文间距"
        Me.自动调整中文与西文间距CheckBox.UseVisualStyleBackColor = True
        '
        '允许标点溢出边界CheckBox
        '
        Me.允许标点溢出边界CheckBox.AutoSize = True
        Me.允许标点溢出边界CheckBox.Checked = True
        Me.允许标点溢出边界CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.允许标点溢出边界CheckBox.Location = New System.Drawing.Point(39, 79)
        Me.允许标点溢出边界CheckBox.Name = "允许标点溢出边界CheckBox"
        Me.允许标点溢出边界CheckBox.Size = New System.Drawing.Size(120, 16)
        Me.允许标点溢出边界CheckBox.TabIndex = 49
        Me.允许标点溢出边界CheckBox.Text = "允许标点溢出边界"
        Me.允许标点溢出边界CheckBox.UseVisualStyleBackColor = True
        '
        '允许行首标点压缩CheckBox
        '
        Me.允许行首标点压缩CheckBox.AutoSize = True
        Me.允许行首标点压缩CheckBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.允许行首标点压缩CheckBox.Location = New System.Drawing.Point(39, 131)
        Me.允许行首标点压缩CheckBox.Name = "允许行首标点压缩CheckBox"
        Me.允许行首标点压缩CheckBox.Size = New System.Drawing.Size(120, 16)
        Me.允许行首标点压缩CheckBox.TabIndex = 50
        Me.允许行首标点压缩CheckBox.Text = "允许行首标点压缩"
        Me.允许行首标点压缩CheckBox.UseVisualStyleBackColor = True
        '
        '允许西文在单词中间换行CheckBox
        '
        Me.允许西文在单词中间换行CheckBox.AutoSize = True
        Me.允许西文在单词中间换行CheckBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.允许西文在单词中间换行CheckBox.Location = New System.Drawing.Point(39, 57)
        Me.允许西文在单词中间换行CheckBox.Name = "允许西文在单词中间换行CheckBox"
        Me.允许西文在单词中间换行CheckBox.Size = New System.Drawing.Size(156, 16)
        Me.允许西文在单词中间换行CheckBox.TabIndex = 49
        Me.允许西文在单词中间换行CheckBox.Text = "允许西文在单词中间换行"
        Me.允许西文在单词中间换行CheckBox.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 109)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 48
        Me.Label17.Text = "字符间距"
        '
        '按中文习惯控制首尾字符CheckBox
        '
        Me.按中文习惯控制首尾字符CheckBox.AutoSize = True
        Me.按中文习惯控制首尾字符CheckBox.Checked = True
        Me.按中文习惯控制首尾字符CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.按中文习惯控制首尾字符CheckBox.Location = New System.Drawing.Point(39, 35)
        Me.按中文习惯控制首尾字符CheckBox.Name = "按中文习惯控制首尾字符CheckBox"
        Me.按中文习惯控制首尾字符CheckBox.Size = New System.Drawing.Size(156, 16)
        Me.按中文习惯控制首尾字符CheckBox.TabIndex = 50
        Me.按中文习惯控制首尾字符CheckBox.Text = "按中文习惯控制首尾字符"
        Me.按中文习惯控制首尾字符CheckBox.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(19, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "换行"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5, Me.LineShape4})
        Me.ShapeContainer3.Size = New System.Drawing.Size(466, 267)
        Me.ShapeContainer3.TabIndex = 53
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape5.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape5.Name = "横线LineShape"
        Me.LineShape5.X1 = 61
        Me.LineShape5.X2 = 428
        Me.LineShape5.Y1 = 20
        Me.LineShape5.Y2 = 20
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape4.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape4.Name = "横线LineShape"
        Me.LineShape4.X1 = 87
        Me.LineShape4.X2 = 428
        Me.LineShape4.Y1 = 113
        Me.LineShape4.Y2 = 113
        '
        '特殊格式TabPage
        '
        Me.特殊格式TabPage.Controls.Add(Me.TextBox1)
        Me.特殊格式TabPage.Controls.Add(Me.段落包含1至2级大纲不处理CheckBox)
        Me.特殊格式TabPage.Controls.Add(Me.英文标题CheckBox)
        Me.特殊格式TabPage.Controls.Add(Me.与样式关联CheckBox)
        Me.特殊格式TabPage.Controls.Add(Me.向上检测1个段落CheckBox)
        Me.特殊格式TabPage.Controls.Add(Me.向下检测1个段落CheckBox)
        Me.特殊格式TabPage.Controls.Add(Me.需要整段保留的局部特殊格式GroupBox)
        Me.特殊格式TabPage.Location = New System.Drawing.Point(4, 22)
        Me.特殊格式TabPage.Name = "特殊格式TabPage"
        Me.特殊格式TabPage.Size = New System.Drawing.Size(466, 267)
        Me.特殊格式TabPage.TabIndex = 5
        Me.特殊格式TabPage.Text = "特殊格式"
        Me.特殊格式TabPage.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox1.Location = New System.Drawing.Point(202, 139)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(252, 125)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "1.默认模式下只保留上下标斜体（加粗和下划线需要勾选）；安全模式自动保留加粗和下划线" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.段落右对齐/居中对齐/小于大于设定字号不处理一般用于正文文本（特殊段落，表格内字号不处理在表格界面操作），避免再次排" & _
        "版造成影响" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.常见字号换算:小五=9;五号=10.5;小四=12;四号=14;小三=15;三号=16;小二=18;" & _
        "二号=22" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4.可以用书签工具或者颜色工具保存/恢复特定格式"
        '
        '段落包含1至2级大纲不处理CheckBox
        '
        Me.段落包含1至2级大纲不处理CheckBox.AutoSize = True
        Me.段落包含1至2级大纲不处理CheckBox.ForeColor = System.Drawing.Color.Gray
        Me.段落包含1至2级大纲不处理CheckBox.Location = New System.Drawing.Point(24, 149)
        Me.段落包含1至2级大纲不处理CheckBox.Name = "段落包含1至2级大纲不处理CheckBox"
        Me.段落包含1至2级大纲不处理CheckBox.Size = New System.Drawing.Size(168, 16)
        Me.段落包含1至2级大纲不处理CheckBox.TabIndex = 54
        Me.段落包含1至2级大纲不处理CheckBox.Text = "段落包含1至2级大纲不处理"
        Me.段落包含1至2级大纲不处理CheckBox.UseVisualStyleBackColor = True
        Me.段落包含1至2级大纲不处理CheckBox.Visible = False
        '
        '英文标题CheckBox
        '
        Me.英文标题CheckBox.AutoSize = True
        Me.英文标题CheckBox.ForeColor = System.Drawing.Color.Gray
        Me.英文标题CheckBox.Location = New System.Drawing.Point(24, 171)
        Me.英文标题CheckBox.Name = "英文标题CheckBox"
        Me.英文标题CheckBox.Size = New System.Drawing.Size(72, 16)
        Me.英文标题CheckBox.TabIndex = 54
        Me.英文标题CheckBox.Text = "英文标题"
        Me.英文标题CheckBox.UseVisualStyleBackColor = True
        Me.英文标题CheckBox.Visible = False
        '
        '与样式关联CheckBox
        '
        Me.与样式关联CheckBox.AutoSize = True
        Me.与样式关联CheckBox.ForeColor = System.Drawing.Color.Gray
        Me.与样式关联CheckBox.Location = New System.Drawing.Point(24, 193)
        Me.与样式关联CheckBox.Name = "与样式关联CheckBox"
        Me.与样式关联CheckBox.Size = New System.Drawing.Size(84, 16)
        Me.与样式关联CheckBox.TabIndex = 58
        Me.与样式关联CheckBox.Text = "与样式关联"
        Me.与样式关联CheckBox.UseVisualStyleBackColor = True
        Me.与样式关联CheckBox.Visible = False
        '
        '向上检测1个段落CheckBox
        '
        Me.向上检测1个段落CheckBox.AutoSize = True
        Me.向上检测1个段落CheckBox.ForeColor = System.Drawing.Color.Gray
        Me.向上检测1个段落CheckBox.Location = New System.Drawing.Point(24, 237)
        Me.向上检测1个段落CheckBox.Name = "向上检测1个段落CheckBox"
        Me.向上检测1个段落CheckBox.Size = New System.Drawing.Size(114, 16)
        Me.向上检测1个段落CheckBox.TabIndex = 54
        Me.向上检测1个段落CheckBox.Text = "向上检测1个段落"
        Me.向上检测1个段落CheckBox.UseVisualStyleBackColor = True
        Me.向上检测1个段落CheckBox.Visible = False
        '
        '向下检测1个段落CheckBox
        '
        Me.向下检测1个段落CheckBox.AutoSize = True
        Me.向下检测1个段落CheckBox.ForeColor = System.Drawing.Color.Gray
        Me.向下检测1个段落CheckBox.Location = New System.Drawing.Point(24, 215)
        Me.向下检测1个段落CheckBox.Name = "向下检测1个段落CheckBox"
        Me.向下检测1个段落CheckBox.Size = New System.Drawing.Size(114, 16)
        Me.向下检测1个段落CheckBox.TabIndex = 54
        Me.向下检测1个段落CheckBox.Text = "向下检测1个段落"
        Me.向下检测1个段落CheckBox.UseVisualStyleBackColor = True
        Me.向下检测1个段落CheckBox.Visible = False
        '
        '需要整段保留的局部特殊格式GroupBox
        '
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.段落大于等于设定字号值NumericUpDown)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.段落小于等于设定字号值NumericUpDown)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.保留删除线CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.保留加粗CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.段落大于等于设定字号不处理CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.保留下划线CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.段落居中对齐不处理CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.段落小于等于设定字号不处理CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.段落右对齐不处理CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.保留斜体CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.保留下标CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.Controls.Add(Me.保留上标CheckBox)
        Me.需要整段保留的局部特殊格式GroupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.需要整段保留的局部特殊格式GroupBox.Location = New System.Drawing.Point(8, 16)
        Me.需要整段保留的局部特殊格式GroupBox.Name = "需要整段保留的局部特殊格式GroupBox"
        Me.需要整段保留的局部特殊格式GroupBox.Size = New System.Drawing.Size(450, 117)
        Me.需要整段保留的局部特殊格式GroupBox.TabIndex = 0
        Me.需要整段保留的局部特殊格式GroupBox.TabStop = False
        Me.需要整段保留的局部特殊格式GroupBox.Text = "需要保留的局部特殊格式"
        '
        '段落大于等于设定字号值NumericUpDown
        '
        Me.段落大于等于设定字号值NumericUpDown.DecimalPlaces = 2
        Me.段落大于等于设定字号值NumericUpDown.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.段落大于等于设定字号值NumericUpDown.Location = New System.Drawing.Point(391, 86)
        Me.段落大于等于设定字号值NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.段落大于等于设定字号值NumericUpDown.Name = "段落大于等于设定字号值NumericUpDown"
        Me.段落大于等于设定字号值NumericUpDown.Size = New System.Drawing.Size(55, 21)
        Me.段落大于等于设定字号值NumericUpDown.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.段落大于等于设定字号值NumericUpDown, "常见字号换算:小五=9;五号=10.5;小四=12;四号=14;小三=15;三号=16;小二=18;二号=22")
        Me.段落大于等于设定字号值NumericUpDown.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        '段落小于等于设定字号值NumericUpDown
        '
        Me.段落小于等于设定字号值NumericUpDown.DecimalPlaces = 2
        Me.段落小于等于设定字号值NumericUpDown.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.段落小于等于设定字号值NumericUpDown.Location = New System.Drawing.Point(391, 59)
        Me.段落小于等于设定字号值NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.段落小于等于设定字号值NumericUpDown.Name = "段落小于等于设定字号值NumericUpDown"
        Me.段落小于等于设定字号值NumericUpDown.Size = New System.Drawing.Size(55, 21)
        Me.段落小于等于设定字号值NumericUpDown.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.段落小于等于设定字号值NumericUpDown, "常见字号换算:小五=9;五号=10.5;小四=12;四号=14;小三=15;三号=16;小二=18;二号=22")
        Me.段落小于等于设定字号值NumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        '保留删除线CheckBox
        '
        Me.保留删除线CheckBox.AutoSize = True
        Me.保留删除线CheckBox.Checked = True
        Me.保留删除线CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.保留删除线CheckBox.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.保留删除线CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.保留删除线CheckBox.Location = New System.Drawing.Point(99, 64)
        Me.保留删除线CheckBox.Name = "保留删除线CheckBox"
        Me.保留删除线CheckBox.Size = New System.Drawing.Size(60, 16)
        Me.保留删除线CheckBox.TabIndex = 0
        Me.保留删除线CheckBox.Text = "删除线"
        Me.ToolTip1.SetToolTip(Me.保留删除线CheckBox, "保留局部删除线（单），一般【正文文本】可考虑选中")
        Me.保留删除线CheckBox.UseVisualStyleBackColor = True
        Me.保留删除线CheckBox.Visible = False
        '
        '保留加粗CheckBox
        '
        Me.保留加粗CheckBox.AutoSize = True
        Me.保留加粗CheckBox.Checked = True
        Me.保留加粗CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.保留加粗CheckBox.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.保留加粗CheckBox.Location = New System.Drawing.Point(99, 20)
        Me.保留加粗CheckBox.Name = "保留加粗CheckBox"
        Me.保留加粗CheckBox.Size = New System.Drawing.Size(50, 16)
        Me.保留加粗CheckBox.TabIndex = 0
        Me.保留加粗CheckBox.Text = "加粗"
        Me.ToolTip1.SetToolTip(Me.保留加粗CheckBox, "保留局部加粗，一般【正文文本】可考虑选中")
        Me.保留加粗CheckBox.UseVisualStyleBackColor = True
        '
        '段落大于等于设定字号不处理CheckBox
        '
        Me.段落大于等于设定字号不处理CheckBox.AutoSize = True
        Me.段落大于等于设定字号不处理CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.段落大于等于设定字号不处理CheckBox.Location = New System.Drawing.Point(194, 86)
        Me.段落大于等于设定字号不处理CheckBox.Name = "段落大于等于设定字号不处理CheckBox"
        Me.段落大于等于设定字号不处理CheckBox.Size = New System.Drawing.Size(180, 16)
        Me.段落大于等于设定字号不处理CheckBox.TabIndex = 54
        Me.段落大于等于设定字号不处理CheckBox.Text = "段落大于等于设定字号不处理"
        Me.ToolTip1.SetToolTip(Me.段落大于等于设定字号不处理CheckBox, "一般用于正文文本（有大字号的特殊段落），避免再次排版造成影响")
        Me.段落大于等于设定字号不处理CheckBox.UseVisualStyleBackColor = True
        '
        '保留下划线CheckBox
        '
        Me.保留下划线CheckBox.AutoSize = True
        Me.保留下划线CheckBox.Checked = True
        Me.保留下划线CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.保留下划线CheckBox.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.保留下划线CheckBox.Location = New System.Drawing.Point(99, 42)
        Me.保留下划线CheckBox.Name = "保留下划线CheckBox"
        Me.保留下划线CheckBox.Size = New System.Drawing.Size(60, 16)
        Me.保留下划线CheckBox.TabIndex = 0
        Me.保留下划线CheckBox.Text = "下划线"
        Me.ToolTip1.SetToolTip(Me.保留下划线CheckBox, "保留局部下划线，一般【正文文本】可考虑选中")
        Me.保留下划线CheckBox.UseVisualStyleBackColor = True
        '
        '段落居中对齐不处理CheckBox
        '
        Me.段落居中对齐不处理CheckBox.AutoSize = True
        Me.段落居中对齐不处理CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.段落居中对齐不处理CheckBox.Location = New System.Drawing.Point(194, 42)
        Me.段落居中对齐不处理CheckBox.Name = "段落居中对齐不处理CheckBox"
        Me.段落居中对齐不处理CheckBox.Size = New System.Drawing.Size(132, 16)
        Me.段落居中对齐不处理CheckBox.TabIndex = 54
        Me.段落居中对齐不处理CheckBox.Text = "段落居中对齐不处理"
        Me.ToolTip1.SetToolTip(Me.段落居中对齐不处理CheckBox, "一般用于正文文本（有居中的特殊段落），避免再次排版造成影响")
        Me.段落居中对齐不处理CheckBox.UseVisualStyleBackColor = True
        '
        '段落小于等于设定字号不处理CheckBox
        '
        Me.段落小于等于设定字号不处理CheckBox.AutoSize = True
        Me.段落小于等于设定字号不处理CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.段落小于等于设定字号不处理CheckBox.Location = New System.Drawing.Point(194, 64)
        Me.段落小于等于设定字号不处理CheckBox.Name = "段落小于等于设定字号不处理CheckBox"
        Me.段落小于等于设定字号不处理CheckBox.Size = New System.Drawing.Size(180, 16)
        Me.段落小于等于设定字号不处理CheckBox.TabIndex = 54
        Me.段落小于等于设定字号不处理CheckBox.Text = "段落小于等于设定字号不处理"
        Me.ToolTip1.SetToolTip(Me.段落小于等于设定字号不处理CheckBox, "一般用于正文文本（有小字号的特殊段落），避免再次排版造成影响")
        Me.段落小于等于设定字号不处理CheckBox.UseVisualStyleBackColor = True
        '
        '段落右对齐不处理CheckBox
        '
        Me.段落右对齐不处理CheckBox.AutoSize = True
        Me.段落右对齐不处理CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.段落右对齐不处理CheckBox.Location = New System.Drawing.Point(194, 20)
        Me.段落右对齐不处理CheckBox.Name = "段落右对齐不处理CheckBox"
        Me.段落右对齐不处理CheckBox.Size = New System.Drawing.Size(120, 16)
        Me.段落右对齐不处理CheckBox.TabIndex = 54
        Me.段落右对齐不处理CheckBox.Text = "段落右对齐不处理"
        Me.ToolTip1.SetToolTip(Me.段落右对齐不处理CheckBox, "一般用于正文文本（有靠右的特殊段落），避免再次排版造成影响")
        Me.段落右对齐不处理CheckBox.UseVisualStyleBackColor = True
        '
        '保留斜体CheckBox
        '
        Me.保留斜体CheckBox.AutoSize = True
        Me.保留斜体CheckBox.Checked = True
        Me.保留斜体CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.保留斜体CheckBox.Enabled = False
        Me.保留斜体CheckBox.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.保留斜体CheckBox.Location = New System.Drawing.Point(16, 64)
        Me.保留斜体CheckBox.Name = "保留斜体CheckBox"
        Me.保留斜体CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.保留斜体CheckBox.TabIndex = 0
        Me.保留斜体CheckBox.Text = "斜体"
        Me.ToolTip1.SetToolTip(Me.保留斜体CheckBox, "保留局部斜体，一般【正文文本】可考虑选中")
        Me.保留斜体CheckBox.UseVisualStyleBackColor = True
        '
        '保留下标CheckBox
        '
        Me.保留下标CheckBox.AutoSize = True
        Me.保留下标CheckBox.Checked = True
        Me.保留下标CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.保留下标CheckBox.Enabled = False
        Me.保留下标CheckBox.Location = New System.Drawing.Point(16, 42)
        Me.保留下标CheckBox.Name = "保留下标CheckBox"
        Me.保留下标CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.保留下标CheckBox.TabIndex = 0
        Me.保留下标CheckBox.Text = "下标"
        Me.ToolTip1.SetToolTip(Me.保留下标CheckBox, "保留局部下标")
        Me.保留下标CheckBox.UseVisualStyleBackColor = True
        '
        '保留上标CheckBox
        '
        Me.保留上标CheckBox.AutoSize = True
        Me.保留上标CheckBox.Checked = True
        Me.保留上标CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.保留上标CheckBox.Enabled = False
        Me.保留上标CheckBox.Location = New System.Drawing.Point(16, 20)
        Me.保留上标CheckBox.Name = "保留上标CheckBox"
        Me.保留上标CheckBox.Size = New System.Drawing.Size(48, 16)
        Me.保留上标CheckBox.TabIndex = 0
        Me.保留上标CheckBox.Text = "上标"
        Me.ToolTip1.SetToolTip(Me.保留上标CheckBox, "保留局部上标")
        Me.保留上标CheckBox.UseVisualStyleBackColor = True
        '
        '复制转移TabPage
        '
        Me.复制转移TabPage.Controls.Add(Me.修改特征字符Label)
        Me.复制转移TabPage.Controls.Add(Me.复制格式TableLayoutPanel)
        Me.复制转移TabPage.Controls.Add(Me.Label6)
        Me.复制转移TabPage.Controls.Add(Me.Label5)
        Me.复制转移TabPage.Controls.Add(Me.修改特征字符Button)
        Me.复制转移TabPage.Controls.Add(Me.ShapeContainer1)
        Me.复制转移TabPage.Location = New System.Drawing.Point(4, 22)
        Me.复制转移TabPage.Name = "复制转移TabPage"
        Me.复制转移TabPage.Size = New System.Drawing.Size(466, 267)
        Me.复制转移TabPage.TabIndex = 6
        Me.复制转移TabPage.Text = "复制转移"
        Me.复制转移TabPage.UseVisualStyleBackColor = True
        '
        '修改特征字符Label
        '
        Me.修改特征字符Label.AutoSize = True
        Me.修改特征字符Label.Location = New System.Drawing.Point(152, 235)
        Me.修改特征字符Label.Name = "修改特征字符Label"
        Me.修改特征字符Label.Size = New System.Drawing.Size(53, 12)
        Me.修改特征字符Label.TabIndex = 45
        Me.修改特征字符Label.Text = "特征字符"
        '
        '复制格式TableLayoutPanel
        '
        Me.复制格式TableLayoutPanel.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.复制格式TableLayoutPanel.ColumnCount = 3
        Me.复制格式TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 132.0!))
        Me.复制格式TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.复制格式TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 248.0!))
        Me.复制格式TableLayoutPanel.Controls.Add(Me.正文文本Button, 0, 0)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.从正文文本导入Button, 2, 0)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.自定义13Button, 0, 1)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.自定义15Button, 0, 3)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.自定义14Button, 0, 2)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.复制到自定义3Button, 1, 3)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.复制到自定义2Button, 1, 2)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.从自定义1导入Button, 2, 1)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.从自定义3导入Button, 2, 3)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.从自定义2导入Button, 2, 2)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.复制到自定义1Button, 1, 1)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.选定样式ComboBox, 0, 4)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.从样式导入Button, 2, 4)
        Me.复制格式TableLayoutPanel.Controls.Add(Me.复制到样式Button, 1, 4)
        Me.复制格式TableLayoutPanel.Location = New System.Drawing.Point(19, 26)
        Me.复制格式TableLayoutPanel.Name = "复制格式TableLayoutPanel"
        Me.复制格式TableLayoutPanel.RowCount = 5
        Me.复制格式TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.复制格式TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.复制格式TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.复制格式TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.复制格式TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.复制格式TableLayoutPanel.Size = New System.Drawing.Size(435, 164)
        Me.复制格式TableLayoutPanel.TabIndex = 63
        '
        '正文文本Button
        '
        Me.正文文本Button.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.正文文本Button.Image = CType(resources.GetObject("正文文本Button.Image"), System.Drawing.Image)
        Me.正文文本Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.正文文本Button.Location = New System.Drawing.Point(1, 1)
        Me.正文文本Button.Margin = New System.Windows.Forms.Padding(0)
        Me.正文文本Button.Name = "正文文本Button"
        Me.正文文本Button.Size = New System.Drawing.Size(132, 32)
        Me.正文文本Button.TabIndex = 61
        Me.正文文本Button.Text = "正文"
        Me.ToolTip1.SetToolTip(Me.正文文本Button, "点击直接设置正文文本格式（也可以在 参数→设置 中修改）")
        Me.正文文本Button.UseVisualStyleBackColor = False
        '
        '从正文文本导入Button
        '
        Me.从正文文本导入Button.Location = New System.Drawing.Point(291, 4)
        Me.从正文文本导入Button.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.从正文文本导入Button.Name = "从正文文本导入Button"
        Me.从正文文本导入Button.Size = New System.Drawing.Size(140, 23)
        Me.从正文文本导入Button.TabIndex = 59
        Me.从正文文本导入Button.Text = "》从正文文本 导入格式"
        Me.ToolTip1.SetToolTip(Me.从正文文本导入Button, "正文文本格式导入到当前格式（不含特征字符,确定后生效）")
        Me.从正文文本导入Button.UseVisualStyleBackColor = True
        '
        '自定义13Button
        '
        Me.自定义13Button.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.自定义13Button.Image = CType(resources.GetObject("自定义13Button.Image"), System.Drawing.Image)
        Me.自定义13Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.自定义13Button.Location = New System.Drawing.Point(1, 34)
        Me.自定义13Button.Margin = New System.Windows.Forms.Padding(0)
        Me.自定义13Button.Name = "自定义13Button"
        Me.自定义13Button.Size = New System.Drawing.Size(132, 32)
        Me.自定义13Button.TabIndex = 62
        Me.自定义13Button.Text = "自定1"
        Me.ToolTip1.SetToolTip(Me.自定义13Button, "点击直接设置自定义1格式，右侧进行复制、导入等转移操作")
        Me.自定义13Button.UseVisualStyleBackColor = False
        '
        '自定义15Button
        '
        Me.自定义15Button.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.自定义15Button.Image = CType(resources.GetObject("自定义15Button.Image"), System.Drawing.Image)
        Me.自定义15Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.自定义15Button.Location = New System.Drawing.Point(1, 100)
        Me.自定义15Button.Margin = New System.Windows.Forms.Padding(0)
        Me.自定义15Button.Name = "自定义15Button"
        Me.自定义15Button.Size = New System.Drawing.Size(132, 32)
        Me.自定义15Button.TabIndex = 60
        Me.自定义15Button.Text = "自定3"
        Me.ToolTip1.SetToolTip(Me.自定义15Button, "点击直接设置自定义3格式，右侧进行复制、导入等转移操作")
        Me.自定义15Button.UseVisualStyleBackColor = False
        '
        '自定义14Button
        '
        Me.自定义14Button.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.自定义14Button.Image = CType(resources.GetObject("自定义14Button.Image"), System.Drawing.Image)
        Me.自定义14Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.自定义14Button.Location = New System.Drawing.Point(1, 67)
        Me.自定义14Button.Margin = New System.Windows.Forms.Padding(0)
        Me.自定义14Button.Name = "自定义14Button"
        Me.自定义14Button.Size = New System.Drawing.Size(132, 32)
        Me.自定义14Button.TabIndex = 63
        Me.自定义14Button.Text = "自定2"
        Me.ToolTip1.SetToolTip(Me.自定义14Button, "点击直接设置自定义2格式，右侧进行复制、导入等转移操作")
        Me.自定义14Button.UseVisualStyleBackColor = False
        '
        '复制到自定义3Button
        '
        Me.复制到自定义3Button.Location = New System.Drawing.Point(146, 103)
        Me.复制到自定义3Button.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.复制到自定义3Button.Name = "复制到自定义3Button"
        Me.复制到自定义3Button.Size = New System.Drawing.Size(128, 23)
        Me.复制到自定义3Button.TabIndex = 59
        Me.复制到自定义3Button.Text = "复制格式到 自定义3"
        Me.ToolTip1.SetToolTip(Me.复制到自定义3Button, "将当前格式复制到 自定义3 格式")
        Me.复制到自定义3Button.UseVisualStyleBackColor = True
        '
        '复制到自定义2Button
        '
        Me.复制到自定义2Button.Location = New System.Drawing.Point(146, 70)
        Me.复制到自定义2Button.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.复制到自定义2Button.Name = "复制到自定义2Button"
        Me.复制到自定义2Button.Size = New System.Drawing.Size(128, 23)
        Me.复制到自定义2Button.TabIndex = 59
        Me.复制到自定义2Button.Text = "复制格式到 自定义2"
        Me.ToolTip1.SetToolTip(Me.复制到自定义2Button, "将当前格式复制到 自定义2 格式")
        Me.复制到自定义2Button.UseVisualStyleBackColor = True
        '
        '从自定义1导入Button
        '
        Me.从自定义1导入Button.Location = New System.Drawing.Point(291, 37)
        Me.从自定义1导入Button.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.从自定义1导入Button.Name = "从自定义1导入Button"
        Me.从自定义1导入Button.Size = New System.Drawing.Size(140, 23)
        Me.从自定义1导入Button.TabIndex = 59
        Me.从自定义1导入Button.Text = "》从自定义1 导入格式"
        Me.ToolTip1.SetToolTip(Me.从自定义1导入Button, "自定义1格式导入到当前格式（不含特征字符,确定后生效）")
        Me.从自定义1导入Button.UseVisualStyleBackColor = True
        '
        '从自定义3导入Button
        '
        Me.从自定义3导入Button.Location = New System.Drawing.Point(291, 103)
        Me.从自定义3导入Button.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.从自定义3导入Button.Name = "从自定义3导入Button"
        Me.从自定义3导入Button.Size = New System.Drawing.Size(140, 23)
        Me.从自定义3导入Button.TabIndex = 59
        Me.从自定义3导入Button.Text = "》从自定义3 导入格式"
        Me.ToolTip1.SetToolTip(Me.从自定义3导入Button, "自定义3格式导入到当前格式（不含特征字符,确定后生效）")
        Me.从自定义3导入Button.UseVisualStyleBackColor = True
        '
        '从自定义2导入Button
        '
        Me.从自定义2导入Button.Location = New System.Drawing.Point(291, 70)
        Me.从自定义2导入Button.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.从自定义2导入Button.Name = "从自定义2导入Button"
        Me.从自定义2导入Button.Size = New System.Drawing.Size(140, 23)
        Me.从自定义2导入Button.TabIndex = 59
        Me.从自定义2导入Button.Text = "》从自定义2 导入格式"
        Me.ToolTip1.SetToolTip(Me.从自定义2导入Button, "自定义2格式导入到当前格式（不含特征字符,确定后生效）")
        Me.从自定义2导入Button.UseVisualStyleBackColor = True
        '
        '复制到自定义1Button
        '
        Me.复制到自定义1Button.Location = New System.Drawing.Point(146, 37)
        Me.复制到自定义1Button.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.复制到自定义1Button.Name = "复制到自定义1Button"
        Me.复制到自定义1Button.Size = New System.Drawing.Size(128, 23)
        Me.复制到自定义1Button.TabIndex = 59
        Me.复制到自定义1Button.Text = "复制格式到 自定义1"
        Me.ToolTip1.SetToolTip(Me.复制到自定义1Button, "将当前格式复制到 自定义1 格式")
        Me.复制到自定义1Button.UseVisualStyleBackColor = True
        '
        '选定样式ComboBox
        '
        Me.选定样式ComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.选定样式ComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.选定样式ComboBox.Font = New System.Drawing.Font("微软雅黑", 8.0!)
        Me.选定样式ComboBox.FormattingEnabled = True
        Me.选定样式ComboBox.Items.AddRange(New Object() {"Wd_", "标题 1", "标题 2", "标题 3", "标题 4", "标题 5", "标题 6", "标题 7", "标题 8", "标题 9", "正文"})
        Me.选定样式ComboBox.Location = New System.Drawing.Point(4, 136)
        Me.选定样式ComboBox.Name = "选定样式ComboBox"
        Me.选定样式ComboBox.Size = New System.Drawing.Size(126, 24)
        Me.选定样式ComboBox.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.选定样式ComboBox, "选择Word内置样式，可以直接输入合法样式名称")
        '
        '从样式导入Button
        '
        Me.从样式导入Button.Location = New System.Drawing.Point(291, 136)
        Me.从样式导入Button.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.从样式导入Button.Name = "从样式导入Button"
        Me.从样式导入Button.Size = New System.Drawing.Size(140, 23)
        Me.从样式导入Button.TabIndex = 59
        Me.从样式导入Button.Text = "》从选定样式 导入格式"
        Me.ToolTip1.SetToolTip(Me.从样式导入Button, "选定Word内置样式导入到当前格式")
        Me.从样式导入Button.UseVisualStyleBackColor = True
        '
        '复制到样式Button
        '
        Me.复制到样式Button.Location = New System.Drawing.Point(146, 136)
        Me.复制到样式Button.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.复制到样式Button.Name = "复制到样式Button"
        Me.复制到样式Button.Size = New System.Drawing.Size(128, 23)
        Me.复制到样式Button.TabIndex = 59
        Me.复制到样式Button.Text = "复制格式到 样  式"
        Me.ToolTip1.SetToolTip(Me.复制到样式Button, "将当前格式复制到 选定Word内置样式")
        Me.复制到样式Button.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 205)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 12)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "修改特征字符(限管理员)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "复制格式"
        '
        '修改特征字符Button
        '
        Me.修改特征字符Button.Location = New System.Drawing.Point(20, 230)
        Me.修改特征字符Button.Name = "修改特征字符Button"
        Me.修改特征字符Button.Size = New System.Drawing.Size(112, 23)
        Me.修改特征字符Button.TabIndex = 60
        Me.修改特征字符Button.Text = "修改特征字符..."
        Me.ToolTip1.SetToolTip(Me.修改特征字符Button, "修改格式对应的提示字符，限管理员使用")
        Me.修改特征字符Button.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape13, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(466, 267)
        Me.ShapeContainer1.TabIndex = 61
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape13
        '
        Me.LineShape13.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape13.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape13.Name = "LineShape1"
        Me.LineShape13.X1 = 154
        Me.LineShape13.X2 = 431
        Me.LineShape13.Y1 = 213
        Me.LineShape13.Y2 = 213
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.LineShape1.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 81
        Me.LineShape1.X2 = 428
        Me.LineShape1.Y1 = 15
        Me.LineShape1.Y2 = 15
        '
        '自定义标签Label
        '
        Me.自定义标签Label.AutoSize = True
        Me.自定义标签Label.Location = New System.Drawing.Point(4, 4)
        Me.自定义标签Label.Margin = New System.Windows.Forms.Padding(3)
        Me.自定义标签Label.Name = "自定义标签Label"
        Me.自定义标签Label.Size = New System.Drawing.Size(65, 12)
        Me.自定义标签Label.TabIndex = 56
        Me.自定义标签Label.Text = "自定义字符"
        Me.ToolTip1.SetToolTip(Me.自定义标签Label, "自定义字符包括 AB , A+B ,A+B+ ,+AB ,+AB+多种模式")
        '
        '自定义文本框TextBox
        '
        Me.自定义文本框TextBox.BackColor = System.Drawing.SystemColors.Info
        Me.自定义文本框TextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.自定义文本框TextBox.Location = New System.Drawing.Point(91, 2)
        Me.自定义文本框TextBox.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.自定义文本框TextBox.Name = "自定义文本框TextBox"
        Me.自定义文本框TextBox.Size = New System.Drawing.Size(204, 21)
        Me.自定义文本框TextBox.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.自定义文本框TextBox, "自定义字符包括 AB , A+B ,A+B+ ,+AB ,+AB+多种模式")
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        '自定义字符首字ASCLabel
        '
        Me.自定义字符首字ASCLabel.AutoSize = True
        Me.自定义字符首字ASCLabel.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.自定义字符首字ASCLabel.Location = New System.Drawing.Point(302, 4)
        Me.自定义字符首字ASCLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.自定义字符首字ASCLabel.Name = "自定义字符首字ASCLabel"
        Me.自定义字符首字ASCLabel.Size = New System.Drawing.Size(59, 12)
        Me.自定义字符首字ASCLabel.TabIndex = 56
        Me.自定义字符首字ASCLabel.Text = "Asc=AscW="
        Me.ToolTip1.SetToolTip(Me.自定义字符首字ASCLabel, "自定义字符首字符的Asc/AscW编码")
        '
        '自定义字符TableLayoutPanel
        '
        Me.自定义字符TableLayoutPanel.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.自定义字符TableLayoutPanel.ColumnCount = 3
        Me.自定义字符TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.自定义字符TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 210.0!))
        Me.自定义字符TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 196.0!))
        Me.自定义字符TableLayoutPanel.Controls.Add(Me.自定义标签Label, 0, 0)
        Me.自定义字符TableLayoutPanel.Controls.Add(Me.自定义文本框TextBox, 1, 0)
        Me.自定义字符TableLayoutPanel.Controls.Add(Me.自定义字符首字ASCLabel, 2, 0)
        Me.自定义字符TableLayoutPanel.Location = New System.Drawing.Point(14, 293)
        Me.自定义字符TableLayoutPanel.Name = "自定义字符TableLayoutPanel"
        Me.自定义字符TableLayoutPanel.RowCount = 1
        Me.自定义字符TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.自定义字符TableLayoutPanel.Size = New System.Drawing.Size(449, 26)
        Me.自定义字符TableLayoutPanel.TabIndex = 68
        Me.自定义字符TableLayoutPanel.Visible = False
        '
        'ClsStyle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 390)
        Me.Controls.Add(Me.自定义字符TableLayoutPanel)
        Me.Controls.Add(Me.格式设置TabControl)
        Me.Controls.Add(Me.示例_Label)
        Me.Controls.Add(Me.TableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClsStyle"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "格式设置"
        Me.TableLayoutPanel.ResumeLayout(False)
        Me.格式设置TabControl.ResumeLayout(False)
        Me.处理模式TabPage.ResumeLayout(False)
        Me.章节识别关键字TableLayoutPanel.ResumeLayout(False)
        Me.章节识别关键字TableLayoutPanel.PerformLayout()
        Me.处理模式TableLayoutPanel.ResumeLayout(False)
        Me.处理模式TableLayoutPanel.PerformLayout()
        Me.判断条件TableLayoutPanel.ResumeLayout(False)
        Me.判断条件TableLayoutPanel.PerformLayout()
        CType(Me.判断长度NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.字体TabPage.ResumeLayout(False)
        Me.字体TabPage.PerformLayout()
        CType(Me.序号后空格的数量NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.提取颜色ContextMenuStrip.ResumeLayout(False)
        Me.段落TabPage.ResumeLayout(False)
        Me.段落TabPage.PerformLayout()
        CType(Me.行距NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特殊格式NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.段后距NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.段前距NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.右缩进NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.左缩进NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.换页分页制表TabPage.ResumeLayout(False)
        Me.换页分页制表TabPage.PerformLayout()
        Me.选择题选项GroupBox.ResumeLayout(False)
        Me.选择题选项GroupBox.PerformLayout()
        Me.中文板式TabPage.ResumeLayout(False)
        Me.中文板式TabPage.PerformLayout()
        Me.特殊格式TabPage.ResumeLayout(False)
        Me.特殊格式TabPage.PerformLayout()
        Me.需要整段保留的局部特殊格式GroupBox.ResumeLayout(False)
        Me.需要整段保留的局部特殊格式GroupBox.PerformLayout()
        CType(Me.段落大于等于设定字号值NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.段落小于等于设定字号值NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.复制转移TabPage.ResumeLayout(False)
        Me.复制转移TabPage.PerformLayout()
        Me.复制格式TableLayoutPanel.ResumeLayout(False)
        Me.自定义字符TableLayoutPanel.ResumeLayout(False)
        Me.自定义字符TableLayoutPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
