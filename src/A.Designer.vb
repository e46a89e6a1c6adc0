<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class A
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(A))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHinfoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DTMFMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChannelMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchChannelMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FunctionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToneMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTHMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UartMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.LangMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHNMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ENGMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModelinfoMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ComportMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelptopicsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CHeditStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripREAD = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripWRITE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CHeditStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TSModelBand = New System.Windows.Forms.ToolStripLabel()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.TSS1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ProgramMenu, Me.OTHMenu, Me.UartMenu, Me.LangMenu, Me.AboutMenu, Me.ExitMenu, Me.SetupMenu, Me.ViewMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(914, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ExitToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.ToolStripSeparator5})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(43, 20)
        Me.FileMenu.Text = "文件"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.NewToolStripMenuItem.Text = "新建"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.OpenToolStripMenuItem.Text = "打开"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveToolStripMenuItem.Text = "保存"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveAsToolStripMenuItem.Text = "另存为"
        Me.SaveAsToolStripMenuItem.Visible = False
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ExitToolStripMenuItem.Text = "退出"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Enabled = False
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.PrintToolStripMenuItem.Text = "打印(&P)"
        Me.PrintToolStripMenuItem.Visible = False
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Enabled = False
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "打印预览"
        Me.PrintPreviewToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(160, 6)
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CHinfoMenuItem, Me.OFMenuItem, Me.DTMFMenuItem, Me.ChannelMenuItem, Me.BatchChannelMenuItem, Me.FunctionMenuItem, Me.ToneMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(43, 20)
        Me.EditMenu.Text = "编辑"
        '
        'CHinfoMenuItem
        '
        Me.CHinfoMenuItem.Name = "CHinfoMenuItem"
        Me.CHinfoMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.CHinfoMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CHinfoMenuItem.Text = "Channel Information"
        '
        'OFMenuItem
        '
        Me.OFMenuItem.Name = "OFMenuItem"
        Me.OFMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.OFMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.OFMenuItem.Text = "Optional Feattures"
        '
        'DTMFMenuItem
        '
        Me.DTMFMenuItem.Name = "DTMFMenuItem"
        Me.DTMFMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.DTMFMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.DTMFMenuItem.Text = "DTMF"
        Me.DTMFMenuItem.Visible = False
        '
        'ChannelMenuItem
        '
        Me.ChannelMenuItem.Enabled = False
        Me.ChannelMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.ChannelMenuItem.Name = "ChannelMenuItem"
        Me.ChannelMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.ChannelMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ChannelMenuItem.Text = "信道编辑(&C)"
        Me.ChannelMenuItem.Visible = False
        '
        'BatchChannelMenuItem
        '
        Me.BatchChannelMenuItem.Enabled = False
        Me.BatchChannelMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.BatchChannelMenuItem.Name = "BatchChannelMenuItem"
        Me.BatchChannelMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.BatchChannelMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.BatchChannelMenuItem.Text = "批量编辑信道(&P)"
        Me.BatchChannelMenuItem.Visible = False
        '
        'FunctionMenuItem
        '
        Me.FunctionMenuItem.Name = "FunctionMenuItem"
        Me.FunctionMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.FunctionMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.FunctionMenuItem.Text = "功能设置(&G)"
        Me.FunctionMenuItem.Visible = False
        '
        'ToneMenuItem
        '
        Me.ToneMenuItem.Name = "ToneMenuItem"
        Me.ToneMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.ToneMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ToneMenuItem.Text = "QT/DQT"
        Me.ToneMenuItem.Visible = False
        '
        'ProgramMenu
        '
        Me.ProgramMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadMenuItem, Me.WriteMenuItem})
        Me.ProgramMenu.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramMenu.Name = "ProgramMenu"
        Me.ProgramMenu.Size = New System.Drawing.Size(43, 20)
        Me.ProgramMenu.Text = "编程"
        '
        'ReadMenuItem
        '
        Me.ReadMenuItem.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadMenuItem.Name = "ReadMenuItem"
        Me.ReadMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReadMenuItem.ShowShortcutKeys = False
        Me.ReadMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.ReadMenuItem.Text = "Read form radio"
        '
        'WriteMenuItem
        '
        Me.WriteMenuItem.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WriteMenuItem.Name = "WriteMenuItem"
        Me.WriteMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WriteMenuItem.ShowShortcutKeys = False
        Me.WriteMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.WriteMenuItem.Text = "Write to radio"
        '
        'OTHMenu
        '
        Me.OTHMenu.Name = "OTHMenu"
        Me.OTHMenu.Size = New System.Drawing.Size(43, 20)
        Me.OTHMenu.Text = "其他"
        Me.OTHMenu.Visible = False
        '
        'UartMenu
        '
        Me.UartMenu.Name = "UartMenu"
        Me.UartMenu.Size = New System.Drawing.Size(46, 20)
        Me.UartMenu.Text = " 端口"
        '
        'LangMenu
        '
        Me.LangMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CHNMenuItem, Me.ENGMenuItem})
        Me.LangMenu.Name = "LangMenu"
        Me.LangMenu.Size = New System.Drawing.Size(43, 20)
        Me.LangMenu.Text = "语言"
        '
        'CHNMenuItem
        '
        Me.CHNMenuItem.Checked = True
        Me.CHNMenuItem.CheckOnClick = True
        Me.CHNMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHNMenuItem.Name = "CHNMenuItem"
        Me.CHNMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.CHNMenuItem.Text = "中文"
        Me.CHNMenuItem.Visible = False
        '
        'ENGMenuItem
        '
        Me.ENGMenuItem.CheckOnClick = True
        Me.ENGMenuItem.Name = "ENGMenuItem"
        Me.ENGMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.ENGMenuItem.Text = "English"
        '
        'AboutMenu
        '
        Me.AboutMenu.Name = "AboutMenu"
        Me.AboutMenu.Size = New System.Drawing.Size(43, 20)
        Me.AboutMenu.Text = "关于"
        '
        'ExitMenu
        '
        Me.ExitMenu.Name = "ExitMenu"
        Me.ExitMenu.Size = New System.Drawing.Size(43, 20)
        Me.ExitMenu.Text = "退出"
        '
        'SetupMenu
        '
        Me.SetupMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModelinfoMenuItem1, Me.ToolStripSeparator2, Me.ComportMenuItem1, Me.LanguageMenuItem1})
        Me.SetupMenu.Name = "SetupMenu"
        Me.SetupMenu.Size = New System.Drawing.Size(47, 20)
        Me.SetupMenu.Text = "&Setup"
        Me.SetupMenu.Visible = False
        '
        'ModelinfoMenuItem1
        '
        Me.ModelinfoMenuItem1.Enabled = False
        Me.ModelinfoMenuItem1.Name = "ModelinfoMenuItem1"
        Me.ModelinfoMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.ModelinfoMenuItem1.Text = "&Model information"
        Me.ModelinfoMenuItem1.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(168, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'ComportMenuItem1
        '
        Me.ComportMenuItem1.Name = "ComportMenuItem1"
        Me.ComportMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.ComportMenuItem1.Text = "&Communcation Port"
        '
        'LanguageMenuItem1
        '
        Me.LanguageMenuItem1.Name = "LanguageMenuItem1"
        Me.LanguageMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.LanguageMenuItem1.Text = "&Language File Setup"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(43, 20)
        Me.ViewMenu.Text = "&View"
        Me.ViewMenu.Visible = False
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.ShowShortcutKeys = False
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ToolBarToolStripMenuItem.Text = "工具栏(&T)"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.ShowShortcutKeys = False
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.StatusBarToolStripMenuItem.Text = "状态栏(&S)"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelptopicsMenuItem, Me.ToolStripSeparator8, Me.AboutMenuItem})
        Me.HelpMenu.Enabled = False
        Me.HelpMenu.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(43, 20)
        Me.HelpMenu.Text = "&Help"
        Me.HelpMenu.Visible = False
        '
        'HelptopicsMenuItem
        '
        Me.HelptopicsMenuItem.Name = "HelptopicsMenuItem"
        Me.HelptopicsMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.HelptopicsMenuItem.Text = "&Help Topics"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(131, 6)
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.AboutMenuItem.Text = "About"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.CHeditStripButton2, Me.ToolStripSeparator6, Me.ToolStripREAD, Me.ToolStripWRITE, Me.ToolStripSeparator10, Me.HelpToolStripButton, Me.ToolStripButton1, Me.PrintToolStripButton, Me.CHeditStripButton, Me.TSModelBand})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(914, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "新建"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "打开"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "保存"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'CHeditStripButton2
        '
        Me.CHeditStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CHeditStripButton2.Image = CType(resources.GetObject("CHeditStripButton2.Image"), System.Drawing.Image)
        Me.CHeditStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CHeditStripButton2.Name = "CHeditStripButton2"
        Me.CHeditStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.CHeditStripButton2.Text = "信道编辑"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator6.Visible = False
        '
        'ToolStripREAD
        '
        Me.ToolStripREAD.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripREAD.Image = CType(resources.GetObject("ToolStripREAD.Image"), System.Drawing.Image)
        Me.ToolStripREAD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripREAD.Name = "ToolStripREAD"
        Me.ToolStripREAD.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripREAD.Text = "读频"
        '
        'ToolStripWRITE
        '
        Me.ToolStripWRITE.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripWRITE.Image = CType(resources.GetObject("ToolStripWRITE.Image"), System.Drawing.Image)
        Me.ToolStripWRITE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripWRITE.Name = "ToolStripWRITE"
        Me.ToolStripWRITE.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripWRITE.Text = "写频"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.AutoToolTip = False
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Enabled = False
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "帮助"
        Me.HelpToolStripButton.Visible = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoToolTip = False
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "CTCSS"
        Me.ToolStripButton1.Visible = False
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "打印"
        Me.PrintToolStripButton.ToolTipText = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.PrintToolStripButton.Visible = False
        '
        'CHeditStripButton
        '
        Me.CHeditStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CHeditStripButton.Image = CType(resources.GetObject("CHeditStripButton.Image"), System.Drawing.Image)
        Me.CHeditStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CHeditStripButton.Name = "CHeditStripButton"
        Me.CHeditStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CHeditStripButton.Text = "CHeditStripButton"
        Me.CHeditStripButton.ToolTipText = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CHeditStripButton.Visible = False
        '
        'TSModelBand
        '
        Me.TSModelBand.Name = "TSModelBand"
        Me.TSModelBand.Size = New System.Drawing.Size(161, 22)
        Me.TSModelBand.Text = "  Model Type:GARNOVO(UHF)"
        Me.TSModelBand.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TSModelBand.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSS1, Me.TSS2, Me.TSS3, Me.TSS4, Me.TSS5, Me.TSS6, Me.TSS7, Me.TSS8, Me.TSS9, Me.TSS10, Me.TSS11})
        Me.StatusStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.StatusStrip.Location = New System.Drawing.Point(0, 535)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(914, 26)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'TSS1
        '
        Me.TSS1.AutoSize = False
        Me.TSS1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSS1.Name = "TSS1"
        Me.TSS1.Size = New System.Drawing.Size(40, 21)
        Me.TSS1.Text = "State"
        '
        'TSS2
        '
        Me.TSS2.AutoSize = False
        Me.TSS2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSS2.Name = "TSS2"
        Me.TSS2.Size = New System.Drawing.Size(180, 21)
        Me.TSS2.Text = "information"
        '
        'TSS3
        '
        Me.TSS3.AutoSize = False
        Me.TSS3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSS3.Name = "TSS3"
        Me.TSS3.Size = New System.Drawing.Size(50, 21)
        Me.TSS3.Text = "COM1"
        '
        'TSS4
        '
        Me.TSS4.AutoSize = False
        Me.TSS4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS4.Name = "TSS4"
        Me.TSS4.Size = New System.Drawing.Size(60, 21)
        Me.TSS4.Text = "Version"
        Me.TSS4.Visible = False
        '
        'TSS5
        '
        Me.TSS5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS5.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS5.Name = "TSS5"
        Me.TSS5.Size = New System.Drawing.Size(68, 21)
        Me.TSS5.Text = "V12.07.25"
        Me.TSS5.Visible = False
        '
        'TSS6
        '
        Me.TSS6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS6.Name = "TSS6"
        Me.TSS6.Size = New System.Drawing.Size(42, 21)
        Me.TSS6.Text = "Band"
        Me.TSS6.Visible = False
        '
        'TSS7
        '
        Me.TSS7.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS7.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS7.Name = "TSS7"
        Me.TSS7.Size = New System.Drawing.Size(127, 21)
        Me.TSS7.Text = "VHF1 : 136-174MHz"
        Me.TSS7.Visible = False
        '
        'TSS8
        '
        Me.TSS8.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS8.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS8.Name = "TSS8"
        Me.TSS8.Size = New System.Drawing.Size(127, 21)
        Me.TSS8.Text = "VHF2 : 240-260MHz"
        Me.TSS8.Visible = False
        '
        'TSS9
        '
        Me.TSS9.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS9.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS9.Name = "TSS9"
        Me.TSS9.Size = New System.Drawing.Size(128, 21)
        Me.TSS9.Text = "UHF1 : 400-470MHz"
        Me.TSS9.Visible = False
        '
        'TSS10
        '
        Me.TSS10.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.TSS10.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS10.Name = "TSS10"
        Me.TSS10.Size = New System.Drawing.Size(128, 21)
        Me.TSS10.Text = "UHF2 : 450-520MHz"
        Me.TSS10.Visible = False
        '
        'TSS11
        '
        Me.TSS11.AutoSize = False
        Me.TSS11.BorderSides = CType(((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSS11.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.TSS11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSS11.Name = "TSS11"
        Me.TSS11.Size = New System.Drawing.Size(230, 14)
        Me.TSS11.Text = "Quanzhou VelneLor Electronic Co.Ltd."
        Me.TSS11.Visible = False
        '
        'SerialPort1
        '
        Me.SerialPort1.PortName = "COM4"
        '
        'OFD
        '
        Me.OFD.FileName = "OpenFileDialog1"
        '
        'SFD
        '
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'A
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(914, 561)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(200, 400)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "A"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "H777D-PMR Series Program Software."
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelptopicsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TSS1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChannelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchChannelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FunctionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents WriteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSS2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSS3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSS4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSS5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CHeditStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CHeditStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SetupMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModelinfoMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComportMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSModelBand As System.Windows.Forms.ToolStripLabel
    Friend WithEvents AboutMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTHMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UartMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHinfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DTMFMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LangMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHNMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ENGMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSS6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSS7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSS8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSS9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSS10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSS11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripWRITE As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripREAD As System.Windows.Forms.ToolStripButton
End Class
