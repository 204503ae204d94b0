Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowBoxCallerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideBoxCallerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowPrizesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MacroSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutNameCallerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnListPlayers = New System.Windows.Forms.Button()
        Me.btnDPWinners = New System.Windows.Forms.Button()
        Me.btnGetRegisters = New System.Windows.Forms.Button()
        Me.btnAskForRegisters = New System.Windows.Forms.Button()
        Me.btnDPCaller = New System.Windows.Forms.Button()
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Call2NamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Call3NamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Call4NamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Call5NamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Call6NamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.CallFinalResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnStartGame = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AboutNameCallerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MoveNameToNewNamesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveToWinnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetCalledNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListCalledNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteNameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MoveNameToNewNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetWinnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListWinnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteNameToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnBlack = New System.Windows.Forms.Button()
        Me.btnWhite = New System.Windows.Forms.Button()
        Me.btnPink = New System.Windows.Forms.Button()
        Me.btnBrown = New System.Windows.Forms.Button()
        Me.btnGold = New System.Windows.Forms.Button()
        Me.btnSilver = New System.Windows.Forms.Button()
        Me.btnOrange = New System.Windows.Forms.Button()
        Me.btnPurple = New System.Windows.Forms.Button()
        Me.btnYellow = New System.Windows.Forms.Button()
        Me.btnGreen = New System.Windows.Forms.Button()
        Me.btnBlue = New System.Windows.Forms.Button()
        Me.btnRed = New System.Windows.Forms.Button()
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCallBoxes = New System.Windows.Forms.Button()
        Me.btnStartBoxCaller = New System.Windows.Forms.Button()
        Me.btnUndo = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.GroupBox_settings = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCallBoxesEnable = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RichTextBoxAddPrizes = New System.Windows.Forms.RichTextBox()
        Me.GroupBoxBoxCaller = New System.Windows.Forms.GroupBox()
        Me.btnAddPrizesInOrder = New System.Windows.Forms.Button()
        Me.btnAddPrizesRandomly = New System.Windows.Forms.Button()
        Me.CheckBoxActivatePrizes = New System.Windows.Forms.CheckBox()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnMacro16 = New System.Windows.Forms.Button()
        Me.btnMacro15 = New System.Windows.Forms.Button()
        Me.btnMacro14 = New System.Windows.Forms.Button()
        Me.btnMacro13 = New System.Windows.Forms.Button()
        Me.btnMacro12 = New System.Windows.Forms.Button()
        Me.btnMacro11 = New System.Windows.Forms.Button()
        Me.btnMacro10 = New System.Windows.Forms.Button()
        Me.btnMacro9 = New System.Windows.Forms.Button()
        Me.btnMacro8 = New System.Windows.Forms.Button()
        Me.btnMacro7 = New System.Windows.Forms.Button()
        Me.btnMacro6 = New System.Windows.Forms.Button()
        Me.btnMacro5 = New System.Windows.Forms.Button()
        Me.btnMacro4 = New System.Windows.Forms.Button()
        Me.btnMacro3 = New System.Windows.Forms.Button()
        Me.btnMacro2 = New System.Windows.Forms.Button()
        Me.btnMacro1 = New System.Windows.Forms.Button()
        Me.MoveNameToCalledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip6.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip5.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxBoxCaller.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(274, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecoverToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'RecoverToolStripMenuItem
        '
        Me.RecoverToolStripMenuItem.Name = "RecoverToolStripMenuItem"
        Me.RecoverToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.RecoverToolStripMenuItem.Text = "Recover"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(113, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaysOnTopToolStripMenuItem, Me.ToolStripSeparator7, Me.ShowBoxCallerToolStripMenuItem, Me.HideBoxCallerToolStripMenuItem, Me.ShowPrizesToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'AlwaysOnTopToolStripMenuItem
        '
        Me.AlwaysOnTopToolStripMenuItem.Name = "AlwaysOnTopToolStripMenuItem"
        Me.AlwaysOnTopToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AlwaysOnTopToolStripMenuItem.Text = "Always on Top"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(155, 6)
        '
        'ShowBoxCallerToolStripMenuItem
        '
        Me.ShowBoxCallerToolStripMenuItem.Name = "ShowBoxCallerToolStripMenuItem"
        Me.ShowBoxCallerToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ShowBoxCallerToolStripMenuItem.Text = "Show Box Caller"
        '
        'HideBoxCallerToolStripMenuItem
        '
        Me.HideBoxCallerToolStripMenuItem.Name = "HideBoxCallerToolStripMenuItem"
        Me.HideBoxCallerToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.HideBoxCallerToolStripMenuItem.Text = "Hide Box Caller"
        '
        'ShowPrizesToolStripMenuItem
        '
        Me.ShowPrizesToolStripMenuItem.Name = "ShowPrizesToolStripMenuItem"
        Me.ShowPrizesToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ShowPrizesToolStripMenuItem.Text = "Show Prizes"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneralSettingsToolStripMenuItem, Me.MacroSettingsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'GeneralSettingsToolStripMenuItem
        '
        Me.GeneralSettingsToolStripMenuItem.Name = "GeneralSettingsToolStripMenuItem"
        Me.GeneralSettingsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.GeneralSettingsToolStripMenuItem.Text = "General Settings..."
        '
        'MacroSettingsToolStripMenuItem
        '
        Me.MacroSettingsToolStripMenuItem.Name = "MacroSettingsToolStripMenuItem"
        Me.MacroSettingsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.MacroSettingsToolStripMenuItem.Text = "Macro Settings..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutNameCallerToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutNameCallerToolStripMenuItem
        '
        Me.AboutNameCallerToolStripMenuItem.Name = "AboutNameCallerToolStripMenuItem"
        Me.AboutNameCallerToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AboutNameCallerToolStripMenuItem.Text = "About Name Caller..."
        '
        'btnListPlayers
        '
        Me.btnListPlayers.Location = New System.Drawing.Point(25, 286)
        Me.btnListPlayers.Name = "btnListPlayers"
        Me.btnListPlayers.Size = New System.Drawing.Size(97, 24)
        Me.btnListPlayers.TabIndex = 5
        Me.btnListPlayers.Text = "List Names"
        Me.btnListPlayers.UseVisualStyleBackColor = True
        '
        'btnDPWinners
        '
        Me.btnDPWinners.Location = New System.Drawing.Point(273, 134)
        Me.btnDPWinners.Name = "btnDPWinners"
        Me.btnDPWinners.Size = New System.Drawing.Size(96, 23)
        Me.btnDPWinners.TabIndex = 8
        Me.btnDPWinners.Text = "List Winners"
        Me.btnDPWinners.UseVisualStyleBackColor = True
        Me.btnDPWinners.Visible = False
        '
        'btnGetRegisters
        '
        Me.btnGetRegisters.Location = New System.Drawing.Point(25, 256)
        Me.btnGetRegisters.Name = "btnGetRegisters"
        Me.btnGetRegisters.Size = New System.Drawing.Size(97, 24)
        Me.btnGetRegisters.TabIndex = 4
        Me.btnGetRegisters.Text = "Get Registers"
        Me.btnGetRegisters.UseVisualStyleBackColor = True
        '
        'btnAskForRegisters
        '
        Me.btnAskForRegisters.Location = New System.Drawing.Point(25, 225)
        Me.btnAskForRegisters.Name = "btnAskForRegisters"
        Me.btnAskForRegisters.Size = New System.Drawing.Size(97, 25)
        Me.btnAskForRegisters.TabIndex = 3
        Me.btnAskForRegisters.Text = "Ask for Registers"
        Me.btnAskForRegisters.UseVisualStyleBackColor = True
        '
        'btnDPCaller
        '
        Me.btnDPCaller.ContextMenuStrip = Me.ContextMenuStrip6
        Me.btnDPCaller.Location = New System.Drawing.Point(25, 316)
        Me.btnDPCaller.Name = "btnDPCaller"
        Me.btnDPCaller.Size = New System.Drawing.Size(97, 25)
        Me.btnDPCaller.TabIndex = 7
        Me.btnDPCaller.Text = "Call Name"
        Me.btnDPCaller.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Call2NamesToolStripMenuItem, Me.Call3NamesToolStripMenuItem, Me.Call4NamesToolStripMenuItem, Me.Call5NamesToolStripMenuItem, Me.Call6NamesToolStripMenuItem, Me.ToolStripSeparator8, Me.CallFinalResetToolStripMenuItem})
        Me.ContextMenuStrip6.Name = "ContextMenuStrip6"
        Me.ContextMenuStrip6.Size = New System.Drawing.Size(177, 142)
        '
        'Call2NamesToolStripMenuItem
        '
        Me.Call2NamesToolStripMenuItem.Name = "Call2NamesToolStripMenuItem"
        Me.Call2NamesToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.Call2NamesToolStripMenuItem.Text = "Call 2 Names"
        '
        'Call3NamesToolStripMenuItem
        '
        Me.Call3NamesToolStripMenuItem.Name = "Call3NamesToolStripMenuItem"
        Me.Call3NamesToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.Call3NamesToolStripMenuItem.Text = "Call 3 Names"
        '
        'Call4NamesToolStripMenuItem
        '
        Me.Call4NamesToolStripMenuItem.Name = "Call4NamesToolStripMenuItem"
        Me.Call4NamesToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.Call4NamesToolStripMenuItem.Text = "Call 4 Names"
        '
        'Call5NamesToolStripMenuItem
        '
        Me.Call5NamesToolStripMenuItem.Name = "Call5NamesToolStripMenuItem"
        Me.Call5NamesToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.Call5NamesToolStripMenuItem.Text = "Call 5 Names"
        '
        'Call6NamesToolStripMenuItem
        '
        Me.Call6NamesToolStripMenuItem.Name = "Call6NamesToolStripMenuItem"
        Me.Call6NamesToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.Call6NamesToolStripMenuItem.Text = "Call 6 Names"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(173, 6)
        '
        'CallFinalResetToolStripMenuItem
        '
        Me.CallFinalResetToolStripMenuItem.Name = "CallFinalResetToolStripMenuItem"
        Me.CallFinalResetToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.CallFinalResetToolStripMenuItem.Text = "Call Final and Reset"
        '
        'btnStartGame
        '
        Me.btnStartGame.Location = New System.Drawing.Point(25, 194)
        Me.btnStartGame.Name = "btnStartGame"
        Me.btnStartGame.Size = New System.Drawing.Size(97, 25)
        Me.btnStartGame.TabIndex = 6
        Me.btnStartGame.Text = "Start Name Caller"
        Me.btnStartGame.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(15, 42)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(118, 146)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 1
        Me.ListView1.TabStop = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "New Names"
        Me.ColumnHeader1.Width = 220
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteNameToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(143, 26)
        '
        'DeleteNameToolStripMenuItem
        '
        Me.DeleteNameToolStripMenuItem.Name = "DeleteNameToolStripMenuItem"
        Me.DeleteNameToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.DeleteNameToolStripMenuItem.Text = "Delete Name"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(274, 76)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(95, 52)
        Me.RichTextBox1.TabIndex = 193
        Me.RichTextBox1.TabStop = False
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutNameCallerToolStripMenuItem1, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(185, 54)
        '
        'AboutNameCallerToolStripMenuItem1
        '
        Me.AboutNameCallerToolStripMenuItem1.Name = "AboutNameCallerToolStripMenuItem1"
        Me.AboutNameCallerToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.AboutNameCallerToolStripMenuItem1.Text = "About Name Caller..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Name Caller"
        Me.NotifyIcon1.Visible = True
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip3
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(140, 42)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(118, 146)
        Me.ListView2.TabIndex = 2
        Me.ListView2.TabStop = False
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Called"
        Me.ColumnHeader2.Width = 220
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveNameToNewNamesToolStripMenuItem1, Me.MoveToWinnersToolStripMenuItem, Me.ToolStripSeparator4, Me.ResetCalledNamesToolStripMenuItem, Me.ListCalledNamesToolStripMenuItem, Me.ToolStripSeparator2, Me.DeleteNameToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(221, 126)
        '
        'MoveNameToNewNamesToolStripMenuItem1
        '
        Me.MoveNameToNewNamesToolStripMenuItem1.Name = "MoveNameToNewNamesToolStripMenuItem1"
        Me.MoveNameToNewNamesToolStripMenuItem1.Size = New System.Drawing.Size(220, 22)
        Me.MoveNameToNewNamesToolStripMenuItem1.Text = "Move Name to New Names"
        '
        'MoveToWinnersToolStripMenuItem
        '
        Me.MoveToWinnersToolStripMenuItem.Name = "MoveToWinnersToolStripMenuItem"
        Me.MoveToWinnersToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.MoveToWinnersToolStripMenuItem.Text = "Move Name to Winners"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(217, 6)
        '
        'ResetCalledNamesToolStripMenuItem
        '
        Me.ResetCalledNamesToolStripMenuItem.Name = "ResetCalledNamesToolStripMenuItem"
        Me.ResetCalledNamesToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ResetCalledNamesToolStripMenuItem.Text = "Reset Called Names"
        '
        'ListCalledNamesToolStripMenuItem
        '
        Me.ListCalledNamesToolStripMenuItem.Name = "ListCalledNamesToolStripMenuItem"
        Me.ListCalledNamesToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ListCalledNamesToolStripMenuItem.Text = "List Called Names"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(217, 6)
        '
        'DeleteNameToolStripMenuItem1
        '
        Me.DeleteNameToolStripMenuItem1.Name = "DeleteNameToolStripMenuItem1"
        Me.DeleteNameToolStripMenuItem1.Size = New System.Drawing.Size(220, 22)
        Me.DeleteNameToolStripMenuItem1.Text = "Delete Name"
        '
        'ListView3
        '
        Me.ListView3.BackColor = System.Drawing.SystemColors.Window
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.ListView3.ContextMenuStrip = Me.ContextMenuStrip5
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(140, 194)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(118, 146)
        Me.ListView3.TabIndex = 3
        Me.ListView3.TabStop = False
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Winners"
        Me.ColumnHeader4.Width = 220
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveNameToNewNamesToolStripMenuItem, Me.MoveNameToCalledToolStripMenuItem, Me.ToolStripSeparator5, Me.ResetWinnersToolStripMenuItem, Me.ListWinnersToolStripMenuItem, Me.ToolStripSeparator6, Me.DeleteNameToolStripMenuItem2})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip5"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(221, 148)
        '
        'MoveNameToNewNamesToolStripMenuItem
        '
        Me.MoveNameToNewNamesToolStripMenuItem.Name = "MoveNameToNewNamesToolStripMenuItem"
        Me.MoveNameToNewNamesToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.MoveNameToNewNamesToolStripMenuItem.Text = "Move Name to New Names"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(217, 6)
        '
        'ResetWinnersToolStripMenuItem
        '
        Me.ResetWinnersToolStripMenuItem.Name = "ResetWinnersToolStripMenuItem"
        Me.ResetWinnersToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ResetWinnersToolStripMenuItem.Text = "Reset Winners"
        '
        'ListWinnersToolStripMenuItem
        '
        Me.ListWinnersToolStripMenuItem.Name = "ListWinnersToolStripMenuItem"
        Me.ListWinnersToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ListWinnersToolStripMenuItem.Text = "List Winners"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(217, 6)
        '
        'DeleteNameToolStripMenuItem2
        '
        Me.DeleteNameToolStripMenuItem2.Name = "DeleteNameToolStripMenuItem2"
        Me.DeleteNameToolStripMenuItem2.Size = New System.Drawing.Size(220, 22)
        Me.DeleteNameToolStripMenuItem2.Text = "Delete Name"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnBlack)
        Me.pnlButtons.Controls.Add(Me.btnWhite)
        Me.pnlButtons.Controls.Add(Me.btnPink)
        Me.pnlButtons.Controls.Add(Me.btnBrown)
        Me.pnlButtons.Controls.Add(Me.btnGold)
        Me.pnlButtons.Controls.Add(Me.btnSilver)
        Me.pnlButtons.Controls.Add(Me.btnOrange)
        Me.pnlButtons.Controls.Add(Me.btnPurple)
        Me.pnlButtons.Controls.Add(Me.btnYellow)
        Me.pnlButtons.Controls.Add(Me.btnGreen)
        Me.pnlButtons.Controls.Add(Me.btnBlue)
        Me.pnlButtons.Controls.Add(Me.btnRed)
        Me.pnlButtons.Location = New System.Drawing.Point(13, 416)
        Me.pnlButtons.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(158, 105)
        Me.pnlButtons.TabIndex = 100
        '
        'btnBlack
        '
        Me.btnBlack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBlack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBlack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBlack.Location = New System.Drawing.Point(106, 78)
        Me.btnBlack.Name = "btnBlack"
        Me.btnBlack.Size = New System.Drawing.Size(50, 23)
        Me.btnBlack.TabIndex = 35
        Me.btnBlack.Text = "Black"
        Me.btnBlack.UseVisualStyleBackColor = True
        '
        'btnWhite
        '
        Me.btnWhite.BackColor = System.Drawing.SystemColors.Control
        Me.btnWhite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWhite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnWhite.Location = New System.Drawing.Point(54, 78)
        Me.btnWhite.Name = "btnWhite"
        Me.btnWhite.Size = New System.Drawing.Size(50, 23)
        Me.btnWhite.TabIndex = 34
        Me.btnWhite.Text = "White"
        Me.btnWhite.UseVisualStyleBackColor = True
        '
        'btnPink
        '
        Me.btnPink.BackColor = System.Drawing.SystemColors.Control
        Me.btnPink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPink.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPink.Location = New System.Drawing.Point(2, 78)
        Me.btnPink.Name = "btnPink"
        Me.btnPink.Size = New System.Drawing.Size(50, 23)
        Me.btnPink.TabIndex = 33
        Me.btnPink.Text = "Pink"
        Me.btnPink.UseVisualStyleBackColor = True
        '
        'btnBrown
        '
        Me.btnBrown.BackColor = System.Drawing.SystemColors.Control
        Me.btnBrown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBrown.Location = New System.Drawing.Point(106, 53)
        Me.btnBrown.Name = "btnBrown"
        Me.btnBrown.Size = New System.Drawing.Size(50, 23)
        Me.btnBrown.TabIndex = 32
        Me.btnBrown.Text = "Brown"
        Me.btnBrown.UseVisualStyleBackColor = True
        '
        'btnGold
        '
        Me.btnGold.BackColor = System.Drawing.SystemColors.Control
        Me.btnGold.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGold.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGold.Location = New System.Drawing.Point(54, 53)
        Me.btnGold.Name = "btnGold"
        Me.btnGold.Size = New System.Drawing.Size(50, 23)
        Me.btnGold.TabIndex = 31
        Me.btnGold.Text = "Gold"
        Me.btnGold.UseVisualStyleBackColor = True
        '
        'btnSilver
        '
        Me.btnSilver.BackColor = System.Drawing.SystemColors.Control
        Me.btnSilver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSilver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSilver.Location = New System.Drawing.Point(2, 53)
        Me.btnSilver.Name = "btnSilver"
        Me.btnSilver.Size = New System.Drawing.Size(50, 23)
        Me.btnSilver.TabIndex = 30
        Me.btnSilver.Text = "Silver"
        Me.btnSilver.UseVisualStyleBackColor = True
        '
        'btnOrange
        '
        Me.btnOrange.BackColor = System.Drawing.SystemColors.Control
        Me.btnOrange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOrange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOrange.Location = New System.Drawing.Point(106, 28)
        Me.btnOrange.Name = "btnOrange"
        Me.btnOrange.Size = New System.Drawing.Size(50, 23)
        Me.btnOrange.TabIndex = 29
        Me.btnOrange.Text = "Orange"
        Me.btnOrange.UseVisualStyleBackColor = True
        '
        'btnPurple
        '
        Me.btnPurple.BackColor = System.Drawing.SystemColors.Control
        Me.btnPurple.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPurple.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPurple.Location = New System.Drawing.Point(54, 28)
        Me.btnPurple.Name = "btnPurple"
        Me.btnPurple.Size = New System.Drawing.Size(50, 23)
        Me.btnPurple.TabIndex = 28
        Me.btnPurple.Text = "Purple"
        Me.btnPurple.UseVisualStyleBackColor = False
        '
        'btnYellow
        '
        Me.btnYellow.BackColor = System.Drawing.SystemColors.Control
        Me.btnYellow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnYellow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnYellow.Location = New System.Drawing.Point(2, 28)
        Me.btnYellow.Name = "btnYellow"
        Me.btnYellow.Size = New System.Drawing.Size(50, 23)
        Me.btnYellow.TabIndex = 27
        Me.btnYellow.Text = "Yellow"
        Me.btnYellow.UseVisualStyleBackColor = True
        '
        'btnGreen
        '
        Me.btnGreen.BackColor = System.Drawing.SystemColors.Control
        Me.btnGreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGreen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGreen.Location = New System.Drawing.Point(106, 3)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(50, 23)
        Me.btnGreen.TabIndex = 26
        Me.btnGreen.Text = "Green"
        Me.btnGreen.UseVisualStyleBackColor = True
        '
        'btnBlue
        '
        Me.btnBlue.BackColor = System.Drawing.SystemColors.Control
        Me.btnBlue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBlue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBlue.Location = New System.Drawing.Point(54, 3)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(50, 23)
        Me.btnBlue.TabIndex = 25
        Me.btnBlue.Text = "Blue"
        Me.btnBlue.UseVisualStyleBackColor = True
        '
        'btnRed
        '
        Me.btnRed.BackColor = System.Drawing.SystemColors.Control
        Me.btnRed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRed.Location = New System.Drawing.Point(2, 3)
        Me.btnRed.Name = "btnRed"
        Me.btnRed.Size = New System.Drawing.Size(50, 23)
        Me.btnRed.TabIndex = 24
        Me.btnRed.Text = "Red"
        Me.btnRed.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(150, 26)
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.UndoToolStripMenuItem.Text = "Undo Last Box"
        '
        'btnCallBoxes
        '
        Me.btnCallBoxes.Location = New System.Drawing.Point(173, 444)
        Me.btnCallBoxes.Name = "btnCallBoxes"
        Me.btnCallBoxes.Size = New System.Drawing.Size(87, 23)
        Me.btnCallBoxes.TabIndex = 37
        Me.btnCallBoxes.Text = "Call Boxes"
        Me.btnCallBoxes.UseVisualStyleBackColor = True
        '
        'btnStartBoxCaller
        '
        Me.btnStartBoxCaller.Location = New System.Drawing.Point(173, 419)
        Me.btnStartBoxCaller.Name = "btnStartBoxCaller"
        Me.btnStartBoxCaller.Size = New System.Drawing.Size(87, 23)
        Me.btnStartBoxCaller.TabIndex = 36
        Me.btnStartBoxCaller.Text = "Start Box Caller"
        Me.btnStartBoxCaller.UseVisualStyleBackColor = True
        '
        'btnUndo
        '
        Me.btnUndo.Location = New System.Drawing.Point(173, 469)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(87, 23)
        Me.btnUndo.TabIndex = 38
        Me.btnUndo.Text = "Undo Last Box"
        Me.btnUndo.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(173, 494)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(87, 23)
        Me.btnReset.TabIndex = 39
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'GroupBox_settings
        '
        Me.GroupBox_settings.Location = New System.Drawing.Point(0, 403)
        Me.GroupBox_settings.Name = "GroupBox_settings"
        Me.GroupBox_settings.Size = New System.Drawing.Size(274, 129)
        Me.GroupBox_settings.TabIndex = 198
        Me.GroupBox_settings.TabStop = False
        Me.GroupBox_settings.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnCallBoxesEnable)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBox1.Location = New System.Drawing.Point(6, 404)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(261, 122)
        Me.GroupBox1.TabIndex = 199
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Box Caller"
        '
        'btnCallBoxesEnable
        '
        Me.btnCallBoxesEnable.Location = New System.Drawing.Point(168, 41)
        Me.btnCallBoxesEnable.Name = "btnCallBoxesEnable"
        Me.btnCallBoxesEnable.Size = New System.Drawing.Size(85, 21)
        Me.btnCallBoxesEnable.TabIndex = 203
        Me.btnCallBoxesEnable.Text = "Enable"
        Me.btnCallBoxesEnable.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBox2.Location = New System.Drawing.Point(6, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(261, 371)
        Me.GroupBox2.TabIndex = 200
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Name Caller"
        '
        'RichTextBoxAddPrizes
        '
        Me.RichTextBoxAddPrizes.Enabled = False
        Me.RichTextBoxAddPrizes.Location = New System.Drawing.Point(13, 548)
        Me.RichTextBoxAddPrizes.Name = "RichTextBoxAddPrizes"
        Me.RichTextBoxAddPrizes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.RichTextBoxAddPrizes.Size = New System.Drawing.Size(150, 101)
        Me.RichTextBoxAddPrizes.TabIndex = 43
        Me.RichTextBoxAddPrizes.TabStop = False
        Me.RichTextBoxAddPrizes.Text = "Prize1" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize2" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize3" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize4" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize5" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize6" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize7" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize8" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize9" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize10" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize11" & Global.Microsoft.VisualBasic.ChrW(10) & "Prize1" & _
            "2"
        Me.RichTextBoxAddPrizes.WordWrap = False
        '
        'GroupBoxBoxCaller
        '
        Me.GroupBoxBoxCaller.Controls.Add(Me.btnAddPrizesInOrder)
        Me.GroupBoxBoxCaller.Controls.Add(Me.btnAddPrizesRandomly)
        Me.GroupBoxBoxCaller.Controls.Add(Me.CheckBoxActivatePrizes)
        Me.GroupBoxBoxCaller.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBoxBoxCaller.Location = New System.Drawing.Point(6, 533)
        Me.GroupBoxBoxCaller.Name = "GroupBoxBoxCaller"
        Me.GroupBoxBoxCaller.Size = New System.Drawing.Size(261, 122)
        Me.GroupBoxBoxCaller.TabIndex = 202
        Me.GroupBoxBoxCaller.TabStop = False
        Me.GroupBoxBoxCaller.Text = "Prizes"
        '
        'btnAddPrizesInOrder
        '
        Me.btnAddPrizesInOrder.Enabled = False
        Me.btnAddPrizesInOrder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnAddPrizesInOrder.Location = New System.Drawing.Point(163, 14)
        Me.btnAddPrizesInOrder.Name = "btnAddPrizesInOrder"
        Me.btnAddPrizesInOrder.Size = New System.Drawing.Size(90, 25)
        Me.btnAddPrizesInOrder.TabIndex = 40
        Me.btnAddPrizesInOrder.Text = "Add in Order"
        Me.btnAddPrizesInOrder.UseVisualStyleBackColor = True
        '
        'btnAddPrizesRandomly
        '
        Me.btnAddPrizesRandomly.Enabled = False
        Me.btnAddPrizesRandomly.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnAddPrizesRandomly.Location = New System.Drawing.Point(163, 45)
        Me.btnAddPrizesRandomly.Name = "btnAddPrizesRandomly"
        Me.btnAddPrizesRandomly.Size = New System.Drawing.Size(90, 25)
        Me.btnAddPrizesRandomly.TabIndex = 41
        Me.btnAddPrizesRandomly.Text = "Add Randomly"
        Me.btnAddPrizesRandomly.UseVisualStyleBackColor = True
        '
        'CheckBoxActivatePrizes
        '
        Me.CheckBoxActivatePrizes.AutoSize = True
        Me.CheckBoxActivatePrizes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxActivatePrizes.Location = New System.Drawing.Point(163, 100)
        Me.CheckBoxActivatePrizes.Name = "CheckBoxActivatePrizes"
        Me.CheckBoxActivatePrizes.Size = New System.Drawing.Size(96, 17)
        Me.CheckBoxActivatePrizes.TabIndex = 42
        Me.CheckBoxActivatePrizes.Text = "Activate Prizes"
        Me.CheckBoxActivatePrizes.UseVisualStyleBackColor = True
        '
        'ListView4
        '
        Me.ListView4.BackColor = System.Drawing.SystemColors.Window
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.ListView4.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.Location = New System.Drawing.Point(274, 194)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(118, 146)
        Me.ListView4.TabIndex = 203
        Me.ListView4.TabStop = False
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        Me.ListView4.Visible = False
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Final Names"
        Me.ColumnHeader3.Width = 220
        '
        'btnMacro16
        '
        Me.btnMacro16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro16.Location = New System.Drawing.Point(231, 370)
        Me.btnMacro16.Name = "btnMacro16"
        Me.btnMacro16.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro16.TabIndex = 23
        Me.btnMacro16.Text = "16"
        Me.btnMacro16.UseVisualStyleBackColor = True
        '
        'btnMacro15
        '
        Me.btnMacro15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro15.Location = New System.Drawing.Point(200, 370)
        Me.btnMacro15.Name = "btnMacro15"
        Me.btnMacro15.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro15.TabIndex = 22
        Me.btnMacro15.Text = "15"
        Me.btnMacro15.UseVisualStyleBackColor = True
        '
        'btnMacro14
        '
        Me.btnMacro14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro14.Location = New System.Drawing.Point(169, 370)
        Me.btnMacro14.Name = "btnMacro14"
        Me.btnMacro14.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro14.TabIndex = 21
        Me.btnMacro14.Text = "14"
        Me.btnMacro14.UseVisualStyleBackColor = True
        '
        'btnMacro13
        '
        Me.btnMacro13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro13.Location = New System.Drawing.Point(138, 370)
        Me.btnMacro13.Name = "btnMacro13"
        Me.btnMacro13.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro13.TabIndex = 20
        Me.btnMacro13.Text = "13"
        Me.btnMacro13.UseVisualStyleBackColor = True
        '
        'btnMacro12
        '
        Me.btnMacro12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro12.Location = New System.Drawing.Point(107, 370)
        Me.btnMacro12.Name = "btnMacro12"
        Me.btnMacro12.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro12.TabIndex = 19
        Me.btnMacro12.Text = "12"
        Me.btnMacro12.UseVisualStyleBackColor = True
        '
        'btnMacro11
        '
        Me.btnMacro11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro11.Location = New System.Drawing.Point(76, 370)
        Me.btnMacro11.Name = "btnMacro11"
        Me.btnMacro11.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro11.TabIndex = 18
        Me.btnMacro11.Text = "11"
        Me.btnMacro11.UseVisualStyleBackColor = True
        '
        'btnMacro10
        '
        Me.btnMacro10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro10.Location = New System.Drawing.Point(45, 370)
        Me.btnMacro10.Name = "btnMacro10"
        Me.btnMacro10.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro10.TabIndex = 17
        Me.btnMacro10.Text = "10"
        Me.btnMacro10.UseVisualStyleBackColor = True
        '
        'btnMacro9
        '
        Me.btnMacro9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro9.Location = New System.Drawing.Point(14, 370)
        Me.btnMacro9.Name = "btnMacro9"
        Me.btnMacro9.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro9.TabIndex = 16
        Me.btnMacro9.Text = "9"
        Me.btnMacro9.UseVisualStyleBackColor = True
        '
        'btnMacro8
        '
        Me.btnMacro8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro8.Location = New System.Drawing.Point(231, 346)
        Me.btnMacro8.Name = "btnMacro8"
        Me.btnMacro8.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro8.TabIndex = 15
        Me.btnMacro8.Text = "8"
        Me.btnMacro8.UseVisualStyleBackColor = True
        '
        'btnMacro7
        '
        Me.btnMacro7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro7.Location = New System.Drawing.Point(200, 346)
        Me.btnMacro7.Name = "btnMacro7"
        Me.btnMacro7.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro7.TabIndex = 14
        Me.btnMacro7.Text = "7"
        Me.btnMacro7.UseVisualStyleBackColor = True
        '
        'btnMacro6
        '
        Me.btnMacro6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro6.Location = New System.Drawing.Point(169, 346)
        Me.btnMacro6.Name = "btnMacro6"
        Me.btnMacro6.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro6.TabIndex = 13
        Me.btnMacro6.Text = "6"
        Me.btnMacro6.UseVisualStyleBackColor = True
        '
        'btnMacro5
        '
        Me.btnMacro5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro5.Location = New System.Drawing.Point(138, 346)
        Me.btnMacro5.Name = "btnMacro5"
        Me.btnMacro5.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro5.TabIndex = 12
        Me.btnMacro5.Text = "5"
        Me.btnMacro5.UseVisualStyleBackColor = True
        '
        'btnMacro4
        '
        Me.btnMacro4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro4.Location = New System.Drawing.Point(107, 346)
        Me.btnMacro4.Name = "btnMacro4"
        Me.btnMacro4.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro4.TabIndex = 11
        Me.btnMacro4.Text = "4"
        Me.btnMacro4.UseVisualStyleBackColor = True
        '
        'btnMacro3
        '
        Me.btnMacro3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro3.Location = New System.Drawing.Point(76, 346)
        Me.btnMacro3.Name = "btnMacro3"
        Me.btnMacro3.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro3.TabIndex = 10
        Me.btnMacro3.Text = "3"
        Me.btnMacro3.UseVisualStyleBackColor = True
        '
        'btnMacro2
        '
        Me.btnMacro2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro2.Location = New System.Drawing.Point(45, 346)
        Me.btnMacro2.Name = "btnMacro2"
        Me.btnMacro2.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro2.TabIndex = 9
        Me.btnMacro2.Text = "2"
        Me.btnMacro2.UseVisualStyleBackColor = True
        '
        'btnMacro1
        '
        Me.btnMacro1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacro1.Location = New System.Drawing.Point(14, 346)
        Me.btnMacro1.Name = "btnMacro1"
        Me.btnMacro1.Size = New System.Drawing.Size(28, 21)
        Me.btnMacro1.TabIndex = 8
        Me.btnMacro1.Text = "1"
        Me.btnMacro1.UseVisualStyleBackColor = True
        '
        'MoveNameToCalledToolStripMenuItem
        '
        Me.MoveNameToCalledToolStripMenuItem.Name = "MoveNameToCalledToolStripMenuItem"
        Me.MoveNameToCalledToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.MoveNameToCalledToolStripMenuItem.Text = "Move Name to Called"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(274, 666)
        Me.Controls.Add(Me.btnMacro16)
        Me.Controls.Add(Me.btnMacro15)
        Me.Controls.Add(Me.btnMacro14)
        Me.Controls.Add(Me.btnMacro13)
        Me.Controls.Add(Me.btnMacro12)
        Me.Controls.Add(Me.btnMacro11)
        Me.Controls.Add(Me.btnMacro10)
        Me.Controls.Add(Me.btnMacro9)
        Me.Controls.Add(Me.btnMacro8)
        Me.Controls.Add(Me.btnMacro7)
        Me.Controls.Add(Me.btnMacro6)
        Me.Controls.Add(Me.btnMacro5)
        Me.Controls.Add(Me.btnMacro4)
        Me.Controls.Add(Me.btnMacro3)
        Me.Controls.Add(Me.btnMacro2)
        Me.Controls.Add(Me.btnMacro1)
        Me.Controls.Add(Me.ListView4)
        Me.Controls.Add(Me.RichTextBoxAddPrizes)
        Me.Controls.Add(Me.GroupBoxBoxCaller)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnUndo)
        Me.Controls.Add(Me.btnStartGame)
        Me.Controls.Add(Me.btnStartBoxCaller)
        Me.Controls.Add(Me.btnCallBoxes)
        Me.Controls.Add(Me.ListView3)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.btnListPlayers)
        Me.Controls.Add(Me.btnDPWinners)
        Me.Controls.Add(Me.btnGetRegisters)
        Me.Controls.Add(Me.btnAskForRegisters)
        Me.Controls.Add(Me.btnDPCaller)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox_settings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Name Caller v1.05"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip6.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBoxBoxCaller.ResumeLayout(False)
        Me.GroupBoxBoxCaller.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
