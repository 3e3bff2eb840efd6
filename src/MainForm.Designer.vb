<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChannelMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchChannelMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.FunctionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToneMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.AboutMenu = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DateStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TimeStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ProgramMenu, Me.SetupMenu, Me.ViewMenu, Me.HelpMenu, Me.AboutMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(864, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(58, 20)
        Me.FileMenu.Text = "文件(&F)"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.NewToolStripMenuItem.Text = "新建(&N)"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.OpenToolStripMenuItem.Text = "打开(&O)"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveToolStripMenuItem.Text = "保存(&S)"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveAsToolStripMenuItem.Text = "另存为(&A)"
        Me.SaveAsToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(160, 6)
        Me.ToolStripSeparator4.Visible = False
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
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ExitToolStripMenuItem.Text = "退出"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChannelMenuItem, Me.BatchChannelMenuItem, Me.ToolStripSeparator7, Me.FunctionMenuItem, Me.ToneMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(58, 20)
        Me.EditMenu.Text = "编辑(&E)"
        '
        'ChannelMenuItem
        '
        Me.ChannelMenuItem.Enabled = False
        Me.ChannelMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.ChannelMenuItem.Name = "ChannelMenuItem"
        Me.ChannelMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.ChannelMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ChannelMenuItem.Text = "信道编辑(&C)"
        '
        'BatchChannelMenuItem
        '
        Me.BatchChannelMenuItem.Enabled = False
        Me.BatchChannelMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.BatchChannelMenuItem.Name = "BatchChannelMenuItem"
        Me.BatchChannelMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.BatchChannelMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.BatchChannelMenuItem.Text = "批量编辑信道(&P)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(184, 6)
        '
        'FunctionMenuItem
        '
        Me.FunctionMenuItem.Name = "FunctionMenuItem"
        Me.FunctionMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.FunctionMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.FunctionMenuItem.Text = "功能设置(&G)"
        '
        'ToneMenuItem
        '
        Me.ToneMenuItem.Name = "ToneMenuItem"
        Me.ToneMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.ToneMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ToneMenuItem.Text = "QT/DQT"
        Me.ToneMenuItem.Visible = False
        '
        'ProgramMenu
        '
        Me.ProgramMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadMenuItem, Me.WriteMenuItem})
        Me.ProgramMenu.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramMenu.Name = "ProgramMenu"
        Me.ProgramMenu.Size = New System.Drawing.Size(59, 20)
        Me.ProgramMenu.Text = "&Program"
        '
        'ReadMenuItem
        '
        Me.ReadMenuItem.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadMenuItem.Name = "ReadMenuItem"
        Me.ReadMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReadMenuItem.ShowShortcutKeys = False
        Me.ReadMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ReadMenuItem.Text = "&Read Form Radio Ctrl+R"
        '
        'WriteMenuItem
        '
        Me.WriteMenuItem.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WriteMenuItem.Name = "WriteMenuItem"
        Me.WriteMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WriteMenuItem.ShowShortcutKeys = False
        Me.WriteMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.WriteMenuItem.Text = "&Write To Radio"
        '
        'SetupMenu
        '
        Me.SetupMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModelinfoMenuItem1, Me.ToolStripSeparator2, Me.ComportMenuItem1, Me.LanguageMenuItem1})
        Me.SetupMenu.Name = "SetupMenu"
        Me.SetupMenu.Size = New System.Drawing.Size(47, 20)
        Me.SetupMenu.Text = "&Setup"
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
        'AboutMenu
        '
        Me.AboutMenu.Name = "AboutMenu"
        Me.AboutMenu.Size = New System.Drawing.Size(50, 20)
        Me.AboutMenu.Text = "&About"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.CHeditStripButton2, Me.ToolStripSeparator6, Me.ToolStripREAD, Me.ToolStripWRITE, Me.ToolStripSeparator10, Me.HelpToolStripButton, Me.ToolStripButton1, Me.PrintToolStripButton, Me.CHeditStripButton, Me.TSModelBand})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(864, 25)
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
        Me.CHeditStripButton2.AutoToolTip = False
        Me.CHeditStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CHeditStripButton2.Image = CType(resources.GetObject("CHeditStripButton2.Image"), System.Drawing.Image)
        Me.CHeditStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CHeditStripButton2.Name = "CHeditStripButton2"
        Me.CHeditStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.CHeditStripButton2.Text = "CHedit"
        Me.CHeditStripButton2.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator6.Visible = False
        '
        'ToolStripREAD
        '
        Me.ToolStripREAD.AutoToolTip = False
        Me.ToolStripREAD.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripREAD.Image = CType(resources.GetObject("ToolStripREAD.Image"), System.Drawing.Image)
        Me.ToolStripREAD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripREAD.Name = "ToolStripREAD"
        Me.ToolStripREAD.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripREAD.Text = "ToolStripREAD"
        '
        'ToolStripWRITE
        '
        Me.ToolStripWRITE.AutoToolTip = False
        Me.ToolStripWRITE.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripWRITE.Image = CType(resources.GetObject("ToolStripWRITE.Image"), System.Drawing.Image)
        Me.ToolStripWRITE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripWRITE.Name = "ToolStripWRITE"
        Me.ToolStripWRITE.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripWRITE.Text = "ToolStripWRITE"
        Me.ToolStripWRITE.ToolTipText = "Write"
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
        Me.TSModelBand.Text = "  Model Type:BF-480(UHF)"
        Me.TSModelBand.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1, Me.DateStatusLabel, Me.TimeStatusLabel, Me.StatusLabel4, Me.StatusLabel5})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 489)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(864, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'StatusLabel1
        '
        Me.StatusLabel1.AutoSize = False
        Me.StatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.StatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(30, 17)
        '
        'DateStatusLabel
        '
        Me.DateStatusLabel.AutoSize = False
        Me.DateStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.DateStatusLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DateStatusLabel.Name = "DateStatusLabel"
        Me.DateStatusLabel.Size = New System.Drawing.Size(80, 17)
        Me.DateStatusLabel.Text = "2023/03/10"
        '
        'TimeStatusLabel
        '
        Me.TimeStatusLabel.AutoSize = False
        Me.TimeStatusLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TimeStatusLabel.Name = "TimeStatusLabel"
        Me.TimeStatusLabel.Size = New System.Drawing.Size(70, 17)
        Me.TimeStatusLabel.Text = "10:22:22"
        '
        'StatusLabel4
        '
        Me.StatusLabel4.AutoSize = False
        Me.StatusLabel4.Name = "StatusLabel4"
        Me.StatusLabel4.Size = New System.Drawing.Size(60, 17)
        '
        'StatusLabel5
        '
        Me.StatusLabel5.Name = "StatusLabel5"
        Me.StatusLabel5.Size = New System.Drawing.Size(0, 17)
        '
        'SerialPort1
        '
        Me.SerialPort1.PortName = "COM4"
        '
        'OFD
        '
        Me.OFD.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 511)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(200, 400)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "H777"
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
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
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
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FunctionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents WriteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimeStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CHeditStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripWRITE As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripREAD As System.Windows.Forms.ToolStripButton
    Friend WithEvents CHeditStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SetupMenu As ToolStripMenuItem
    Friend WithEvents ModelinfoMenuItem1 As ToolStripMenuItem
    Friend WithEvents ComportMenuItem1 As ToolStripMenuItem
    Friend WithEvents LanguageMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents TSModelBand As ToolStripLabel
    Friend WithEvents AboutMenu As ToolStripMenuItem
    Friend WithEvents ToneMenuItem As ToolStripMenuItem
End Class
