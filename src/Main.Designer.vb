<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.typesel = New System.Windows.Forms.ComboBox
        Me.superenab = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.netnum = New System.Windows.Forms.TextBox
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.n4 = New System.Windows.Forms.TextBox
        Me.n3 = New System.Windows.Forms.TextBox
        Me.n2 = New System.Windows.Forms.TextBox
        Me.n1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dot1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lables = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.updat = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.清空ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.网络ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.豆豆软件站ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.电脑杂志网ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.客户服务ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.版权声明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.技术支持ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.adtimer = New System.Windows.Forms.Timer(Me.components)
        Me.doyoukn = New System.Windows.Forms.TextBox
        Me.adfrequence = New System.Windows.Forms.Timer(Me.components)
        Me.低价超值ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.超值信息AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.超值信息BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(612, 91)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 368)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(612, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(248, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "有问题？找客服！QQ:1000000001"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(248, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "黄昱系列软件欢迎您！"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(101, 17)
        Me.ToolStripStatusLabel3.Text = "0000/00/00 00:00"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.Location = New System.Drawing.Point(473, 140)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(136, 174)
        Me.WebBrowser1.TabIndex = 2
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 129)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(446, 225)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "功能区"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TabControl1.Location = New System.Drawing.Point(10, 18)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(425, 199)
        Me.TabControl1.TabIndex = 7
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.typesel)
        Me.TabPage1.Controls.Add(Me.superenab)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.netnum)
        Me.TabPage1.Controls.Add(Me.Combo1)
        Me.TabPage1.Controls.Add(Me.n4)
        Me.TabPage1.Controls.Add(Me.n3)
        Me.TabPage1.Controls.Add(Me.n2)
        Me.TabPage1.Controls.Add(Me.n1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.dot1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.lables)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(417, 172)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "子网划分"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'typesel
        '
        Me.typesel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.typesel.Enabled = False
        Me.typesel.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.typesel.FormattingEnabled = True
        Me.typesel.Items.AddRange(New Object() {"A类网络", "B类网络", "C类网络"})
        Me.typesel.Location = New System.Drawing.Point(281, 97)
        Me.typesel.Name = "typesel"
        Me.typesel.Size = New System.Drawing.Size(99, 21)
        Me.typesel.TabIndex = 23
        Me.typesel.TabStop = False
        '
        'superenab
        '
        Me.superenab.AutoSize = True
        Me.superenab.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.superenab.Location = New System.Drawing.Point(37, 97)
        Me.superenab.Name = "superenab"
        Me.superenab.Size = New System.Drawing.Size(82, 18)
        Me.superenab.TabIndex = 21
        Me.superenab.TabStop = False
        Me.superenab.Text = "超网支持"
        Me.superenab.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Button1.Location = New System.Drawing.Point(303, 134)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 24)
        Me.Button1.TabIndex = 20
        Me.Button1.TabStop = False
        Me.Button1.Text = "计算"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(33, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 14)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "您需要划分的"
        '
        'netnum
        '
        Me.netnum.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.netnum.Location = New System.Drawing.Point(280, 60)
        Me.netnum.Name = "netnum"
        Me.netnum.Size = New System.Drawing.Size(100, 23)
        Me.netnum.TabIndex = 12
        Me.netnum.TabStop = False
        '
        'Combo1
        '
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Combo1.FormattingEnabled = True
        Me.Combo1.Items.AddRange(New Object() {"子网个数", "主机个数", "CIDR"})
        Me.Combo1.Location = New System.Drawing.Point(124, 59)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(100, 21)
        Me.Combo1.TabIndex = 11
        Me.Combo1.TabStop = False
        '
        'n4
        '
        Me.n4.Enabled = False
        Me.n4.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.n4.Location = New System.Drawing.Point(335, 21)
        Me.n4.Name = "n4"
        Me.n4.Size = New System.Drawing.Size(45, 23)
        Me.n4.TabIndex = 10
        Me.n4.TabStop = False
        Me.n4.Text = "0"
        Me.n4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'n3
        '
        Me.n3.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.n3.Location = New System.Drawing.Point(280, 21)
        Me.n3.Name = "n3"
        Me.n3.Size = New System.Drawing.Size(45, 23)
        Me.n3.TabIndex = 9
        Me.n3.TabStop = False
        Me.n3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'n2
        '
        Me.n2.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.n2.Location = New System.Drawing.Point(225, 21)
        Me.n2.Name = "n2"
        Me.n2.Size = New System.Drawing.Size(45, 23)
        Me.n2.TabIndex = 8
        Me.n2.TabStop = False
        Me.n2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'n1
        '
        Me.n1.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.n1.Location = New System.Drawing.Point(170, 21)
        Me.n1.Name = "n1"
        Me.n1.Size = New System.Drawing.Size(45, 23)
        Me.n1.TabIndex = 7
        Me.n1.TabStop = False
        Me.n1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(223, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 14)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "个数是："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.Location = New System.Drawing.Point(33, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 14)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "您需要划分的IP网段："
        '
        'dot1
        '
        Me.dot1.AutoSize = True
        Me.dot1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.dot1.Location = New System.Drawing.Point(214, 29)
        Me.dot1.Name = "dot1"
        Me.dot1.Size = New System.Drawing.Size(17, 16)
        Me.dot1.TabIndex = 17
        Me.dot1.Text = "."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(269, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 16)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(324, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 16)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "."
        '
        'lables
        '
        Me.lables.AutoSize = True
        Me.lables.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.lables.ForeColor = System.Drawing.Color.Gray
        Me.lables.Location = New System.Drawing.Point(125, 99)
        Me.lables.Name = "lables"
        Me.lables.Size = New System.Drawing.Size(161, 14)
        Me.lables.TabIndex = 22
        Me.lables.Text = "将您要划分的网络视为："
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(417, 172)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "客户服务"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 17.0!)
        Me.Label6.Location = New System.Drawing.Point(29, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(350, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "有问题？找客服！QQ:1000000001"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(11, 67)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(393, 93)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "技术支持：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     QQ:1000000001    E-mail:contact@company.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "商务合作：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     QQ:100000002     E-mail:contact@company.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "人力资源：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     QQ:1000000003    E-mail:hr@company.example"
        '
        'updat
        '
        Me.updat.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.updat.Location = New System.Drawing.Point(470, 316)
        Me.updat.Name = "updat"
        Me.updat.Size = New System.Drawing.Size(142, 38)
        Me.updat.TabIndex = 5
        Me.updat.TabStop = False
        Me.updat.Text = "智能升级"
        Me.updat.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件ToolStripMenuItem, Me.网络ToolStripMenuItem, Me.客户服务ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(612, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '文件ToolStripMenuItem
        '
        Me.文件ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.清空ToolStripMenuItem, Me.退出ToolStripMenuItem})
        Me.文件ToolStripMenuItem.Name = "文件ToolStripMenuItem"
        Me.文件ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.文件ToolStripMenuItem.Text = "文件"
        '
        '清空ToolStripMenuItem
        '
        Me.清空ToolStripMenuItem.Name = "清空ToolStripMenuItem"
        Me.清空ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.清空ToolStripMenuItem.Text = "清空"
        '
        '退出ToolStripMenuItem
        '
        Me.退出ToolStripMenuItem.Name = "退出ToolStripMenuItem"
        Me.退出ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.退出ToolStripMenuItem.Text = "退出"
        '
        '网络ToolStripMenuItem
        '
        Me.网络ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.豆豆软件站ToolStripMenuItem, Me.电脑杂志网ToolStripMenuItem, Me.低价超值ToolStripMenuItem})
        Me.网络ToolStripMenuItem.Name = "网络ToolStripMenuItem"
        Me.网络ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.网络ToolStripMenuItem.Text = "网络"
        '
        '豆豆软件站ToolStripMenuItem
        '
        Me.豆豆软件站ToolStripMenuItem.Name = "豆豆软件站ToolStripMenuItem"
        Me.豆豆软件站ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.豆豆软件站ToolStripMenuItem.Text = "豆豆软件站"
        '
        '电脑杂志网ToolStripMenuItem
        '
        Me.电脑杂志网ToolStripMenuItem.Name = "电脑杂志网ToolStripMenuItem"
        Me.电脑杂志网ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.电脑杂志网ToolStripMenuItem.Text = "电脑杂志网"
        '
        '客户服务ToolStripMenuItem
        '
        Me.客户服务ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.版权声明ToolStripMenuItem, Me.技术支持ToolStripMenuItem})
        Me.客户服务ToolStripMenuItem.Name = "客户服务ToolStripMenuItem"
        Me.客户服务ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.客户服务ToolStripMenuItem.Text = "帮助"
        '
        '版权声明ToolStripMenuItem
        '
        Me.版权声明ToolStripMenuItem.Name = "版权声明ToolStripMenuItem"
        Me.版权声明ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.版权声明ToolStripMenuItem.Text = "版权声明"
        '
        '技术支持ToolStripMenuItem
        '
        Me.技术支持ToolStripMenuItem.Name = "技术支持ToolStripMenuItem"
        Me.技术支持ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.技术支持ToolStripMenuItem.Text = "技术支持"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 300
        '
        'adtimer
        '
        Me.adtimer.Enabled = True
        Me.adtimer.Interval = 6000
        '
        'doyoukn
        '
        Me.doyoukn.BackColor = System.Drawing.Color.White
        Me.doyoukn.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.doyoukn.Location = New System.Drawing.Point(472, 137)
        Me.doyoukn.Multiline = True
        Me.doyoukn.Name = "doyoukn"
        Me.doyoukn.ReadOnly = True
        Me.doyoukn.Size = New System.Drawing.Size(139, 179)
        Me.doyoukn.TabIndex = 8
        Me.doyoukn.TabStop = False
        Me.doyoukn.Text = "您知道吗？" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "黄昱系列软件成立于2007年8月22日，专注于开发实用、敏捷的应用软件。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "黄昱系列软件先后开发了黄昱关机控" & _
            "制系统、黄昱装机精灵、bririnor-子网划分计算工具等软件。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "黄昱系列软件是INTEL的合作伙伴。 "
        '
        'adfrequence
        '
        Me.adfrequence.Interval = 140
        '
        '低价超值ToolStripMenuItem
        '
        Me.低价超值ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.超值信息AToolStripMenuItem, Me.超值信息BToolStripMenuItem})
        Me.低价超值ToolStripMenuItem.Name = "低价超值ToolStripMenuItem"
        Me.低价超值ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.低价超值ToolStripMenuItem.Text = "低价超值"
        '
        '超值信息AToolStripMenuItem
        '
        Me.超值信息AToolStripMenuItem.Name = "超值信息AToolStripMenuItem"
        Me.超值信息AToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.超值信息AToolStripMenuItem.Text = "超值信息A"
        '
        '超值信息BToolStripMenuItem
        '
        Me.超值信息BToolStripMenuItem.Name = "超值信息BToolStripMenuItem"
        Me.超值信息BToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.超值信息BToolStripMenuItem.Text = "超值信息B"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(612, 390)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.updat)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.doyoukn)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "bririnor-子网划分计算工具 V2.0 --黄昱系列软件荣誉出品"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents updat As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents netnum As System.Windows.Forms.TextBox
    Friend WithEvents n4 As System.Windows.Forms.TextBox
    Friend WithEvents n3 As System.Windows.Forms.TextBox
    Friend WithEvents n2 As System.Windows.Forms.TextBox
    Friend WithEvents n1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dot1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清空ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 网络ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 客户服务ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents 豆豆软件站ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 电脑杂志网ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents adtimer As System.Windows.Forms.Timer
    Friend WithEvents doyoukn As System.Windows.Forms.TextBox
    Friend WithEvents typesel As System.Windows.Forms.ComboBox
    Friend WithEvents lables As System.Windows.Forms.Label
    Friend WithEvents superenab As System.Windows.Forms.CheckBox
    Friend WithEvents 版权声明ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 技术支持ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Protected Friend WithEvents Combo1 As System.Windows.Forms.ComboBox
    Friend WithEvents adfrequence As System.Windows.Forms.Timer
    Friend WithEvents 低价超值ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 超值信息AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 超值信息BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
