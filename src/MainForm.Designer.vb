Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConverterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeometryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConstantsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConstFeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConstEmbryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PostFeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PostMascerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhysicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GravPostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvogadroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaradeiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UskorenieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElectricityPostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElementaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpInetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblStatusBar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tips = New System.Windows.Forms.ToolTip(Me.components)
        Me.CalcTabs = New System.Windows.Forms.TabControl()
        Me.tabConverter = New System.Windows.Forms.TabPage()
        Me.cmdResultConv = New System.Windows.Forms.Button()
        Me.cmdEraseConv = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ResultName6 = New System.Windows.Forms.Label()
        Me.ResultName10 = New System.Windows.Forms.Label()
        Me.ResultName9 = New System.Windows.Forms.Label()
        Me.ResultName8 = New System.Windows.Forms.Label()
        Me.ResultName7 = New System.Windows.Forms.Label()
        Me.ResultName5 = New System.Windows.Forms.Label()
        Me.ResultName4 = New System.Windows.Forms.Label()
        Me.ResultName3 = New System.Windows.Forms.Label()
        Me.ResultName2 = New System.Windows.Forms.Label()
        Me.ResultName1 = New System.Windows.Forms.Label()
        Me.Result10 = New System.Windows.Forms.TextBox()
        Me.Result9 = New System.Windows.Forms.TextBox()
        Me.Result8 = New System.Windows.Forms.TextBox()
        Me.Result7 = New System.Windows.Forms.TextBox()
        Me.Result6 = New System.Windows.Forms.TextBox()
        Me.Result5 = New System.Windows.Forms.TextBox()
        Me.Result4 = New System.Windows.Forms.TextBox()
        Me.Result3 = New System.Windows.Forms.TextBox()
        Me.Result2 = New System.Windows.Forms.TextBox()
        Me.Result1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Value1 = New System.Windows.Forms.NumericUpDown()
        Me.cbConv = New System.Windows.Forms.ComboBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.tabGeometry = New System.Windows.Forms.TabPage()
        Me.lblMess = New System.Windows.Forms.Label()
        Me.cmdResultGeo = New System.Windows.Forms.Button()
        Me.cmdEraseGeo = New System.Windows.Forms.Button()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Result52 = New System.Windows.Forms.TextBox()
        Me.Result42 = New System.Windows.Forms.TextBox()
        Me.ResultName22 = New System.Windows.Forms.Label()
        Me.ResultName52 = New System.Windows.Forms.Label()
        Me.ResultName42 = New System.Windows.Forms.Label()
        Me.ResultName32 = New System.Windows.Forms.Label()
        Me.ResultName12 = New System.Windows.Forms.Label()
        Me.Result32 = New System.Windows.Forms.TextBox()
        Me.Result22 = New System.Windows.Forms.TextBox()
        Me.Result12 = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.lblFormalName2 = New System.Windows.Forms.Label()
        Me.cbFormalList2 = New System.Windows.Forms.ComboBox()
        Me.lblFormalName = New System.Windows.Forms.Label()
        Me.cbFormalList = New System.Windows.Forms.ComboBox()
        Me.Value32 = New System.Windows.Forms.NumericUpDown()
        Me.Value22 = New System.Windows.Forms.NumericUpDown()
        Me.Value12 = New System.Windows.Forms.NumericUpDown()
        Me.ValueName3 = New System.Windows.Forms.Label()
        Me.ValueName2 = New System.Windows.Forms.Label()
        Me.ValueName1 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.tabCalculator = New System.Windows.Forms.TabPage()
        Me.cmdN1 = New System.Windows.Forms.Button()
        Me.cmdLog10 = New System.Windows.Forms.Button()
        Me.cmdPi = New System.Windows.Forms.Button()
        Me.cmdPlusMinus = New System.Windows.Forms.Button()
        Me.cmdSin = New System.Windows.Forms.Button()
        Me.cmdX2 = New System.Windows.Forms.Button()
        Me.cmdRnd = New System.Windows.Forms.Button()
        Me.cmdResult = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdLn = New System.Windows.Forms.Button()
        Me.cmdMod = New System.Windows.Forms.Button()
        Me.cmdDelen = New System.Windows.Forms.Button()
        Me.cmdDelen2 = New System.Windows.Forms.Button()
        Me.cmdDot = New System.Windows.Forms.Button()
        Me.cmd0 = New System.Windows.Forms.Button()
        Me.cmdCtg = New System.Windows.Forms.Button()
        Me.cmdAtn = New System.Windows.Forms.Button()
        Me.cmd1x = New System.Windows.Forms.Button()
        Me.cmdUmnozh = New System.Windows.Forms.Button()
        Me.cmd3 = New System.Windows.Forms.Button()
        Me.cmd2 = New System.Windows.Forms.Button()
        Me.cmd1 = New System.Windows.Forms.Button()
        Me.cmdTan = New System.Windows.Forms.Button()
        Me.cmdMinus = New System.Windows.Forms.Button()
        Me.cmd6 = New System.Windows.Forms.Button()
        Me.cmd5 = New System.Windows.Forms.Button()
        Me.cmd4 = New System.Windows.Forms.Button()
        Me.cmdCos = New System.Windows.Forms.Button()
        Me.cmdX3 = New System.Windows.Forms.Button()
        Me.cmdPlus = New System.Windows.Forms.Button()
        Me.cmd9 = New System.Windows.Forms.Button()
        Me.cmd8 = New System.Windows.Forms.Button()
        Me.cmd7 = New System.Windows.Forms.Button()
        Me.cmdErase = New System.Windows.Forms.Button()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.cmdSqr = New System.Windows.Forms.Button()
        Me.cmdBack = New System.Windows.Forms.Button()
        Me.cmdSqrY = New System.Windows.Forms.Button()
        Me.cmdXY = New System.Windows.Forms.Button()
        Me.cmdSqr3 = New System.Windows.Forms.Button()
        Me.TimerProcess = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TimerProcessGeo = New System.Windows.Forms.Timer(Me.components)
        Me.TimerProcessConv = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.BugReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.CalcTabs.SuspendLayout()
        Me.tabConverter.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Value1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGeometry.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.Value32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Value12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCalculator.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ConstantsToolStripMenuItem, Me.HelpToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConverterToolStripMenuItem, Me.GeometryToolStripMenuItem, Me.CalculatorToolStripMenuItem, Me.ToolStripMenuItem3, Me.PreferencesToolStripMenuItem, Me.ToolStripMenuItem4, Me.DeleteToolStripMenuItem, Me.QuitToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        resources.ApplyResources(Me.ToolsToolStripMenuItem, "ToolsToolStripMenuItem")
        '
        'ConverterToolStripMenuItem
        '
        Me.ConverterToolStripMenuItem.Image = My.Resources.Resources.temper
        Me.ConverterToolStripMenuItem.Name = "ConverterToolStripMenuItem"
        resources.ApplyResources(Me.ConverterToolStripMenuItem, "ConverterToolStripMenuItem")
        '
        'GeometryToolStripMenuItem
        '
        Me.GeometryToolStripMenuItem.Image = My.Resources.Resources.cube
        Me.GeometryToolStripMenuItem.Name = "GeometryToolStripMenuItem"
        resources.ApplyResources(Me.GeometryToolStripMenuItem, "GeometryToolStripMenuItem")
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Image = My.Resources.Resources.xofy
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        resources.ApplyResources(Me.CalculatorToolStripMenuItem, "CalculatorToolStripMenuItem")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Image = My.Resources.Resources.options
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        resources.ApplyResources(Me.PreferencesToolStripMenuItem, "PreferencesToolStripMenuItem")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = My.Resources.Resources.off2
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        resources.ApplyResources(Me.DeleteToolStripMenuItem, "DeleteToolStripMenuItem")
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Image = My.Resources.Resources.quitend
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        resources.ApplyResources(Me.QuitToolStripMenuItem, "QuitToolStripMenuItem")
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBarToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        resources.ApplyResources(Me.ViewToolStripMenuItem, "ViewToolStripMenuItem")
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        resources.ApplyResources(Me.StatusBarToolStripMenuItem, "StatusBarToolStripMenuItem")
        '
        'ConstantsToolStripMenuItem
        '
        Me.ConstantsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MathToolStripMenuItem, Me.PhysicToolStripMenuItem})
        Me.ConstantsToolStripMenuItem.Name = "ConstantsToolStripMenuItem"
        resources.ApplyResources(Me.ConstantsToolStripMenuItem, "ConstantsToolStripMenuItem")
        '
        'MathToolStripMenuItem
        '
        Me.MathToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoldToolStripMenuItem, Me.ConstFeigenToolStripMenuItem, Me.ConstEmbryToolStripMenuItem, Me.LogEToolStripMenuItem, Me.PostFeigenToolStripMenuItem, Me.PostMascerToolStripMenuItem, Me.PiToolStripMenuItem})
        Me.MathToolStripMenuItem.Name = "MathToolStripMenuItem"
        resources.ApplyResources(Me.MathToolStripMenuItem, "MathToolStripMenuItem")
        '
        'GoldToolStripMenuItem
        '
        Me.GoldToolStripMenuItem.Name = "GoldToolStripMenuItem"
        resources.ApplyResources(Me.GoldToolStripMenuItem, "GoldToolStripMenuItem")
        '
        'ConstFeigenToolStripMenuItem
        '
        Me.ConstFeigenToolStripMenuItem.Name = "ConstFeigenToolStripMenuItem"
        resources.ApplyResources(Me.ConstFeigenToolStripMenuItem, "ConstFeigenToolStripMenuItem")
        '
        'ConstEmbryToolStripMenuItem
        '
        Me.ConstEmbryToolStripMenuItem.Name = "ConstEmbryToolStripMenuItem"
        resources.ApplyResources(Me.ConstEmbryToolStripMenuItem, "ConstEmbryToolStripMenuItem")
        '
        'LogEToolStripMenuItem
        '
        Me.LogEToolStripMenuItem.Name = "LogEToolStripMenuItem"
        resources.ApplyResources(Me.LogEToolStripMenuItem, "LogEToolStripMenuItem")
        '
        'PostFeigenToolStripMenuItem
        '
        Me.PostFeigenToolStripMenuItem.Name = "PostFeigenToolStripMenuItem"
        resources.ApplyResources(Me.PostFeigenToolStripMenuItem, "PostFeigenToolStripMenuItem")
        '
        'PostMascerToolStripMenuItem
        '
        Me.PostMascerToolStripMenuItem.Name = "PostMascerToolStripMenuItem"
        resources.ApplyResources(Me.PostMascerToolStripMenuItem, "PostMascerToolStripMenuItem")
        '
        'PiToolStripMenuItem
        '
        Me.PiToolStripMenuItem.Name = "PiToolStripMenuItem"
        resources.ApplyResources(Me.PiToolStripMenuItem, "PiToolStripMenuItem")
        '
        'PhysicToolStripMenuItem
        '
        Me.PhysicToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GravPostToolStripMenuItem, Me.AvogadroToolStripMenuItem, Me.FaradeiToolStripMenuItem, Me.LightToolStripMenuItem, Me.UskorenieToolStripMenuItem, Me.ElectricityPostToolStripMenuItem, Me.ElementaryToolStripMenuItem})
        Me.PhysicToolStripMenuItem.Name = "PhysicToolStripMenuItem"
        resources.ApplyResources(Me.PhysicToolStripMenuItem, "PhysicToolStripMenuItem")
        '
        'GravPostToolStripMenuItem
        '
        Me.GravPostToolStripMenuItem.Name = "GravPostToolStripMenuItem"
        resources.ApplyResources(Me.GravPostToolStripMenuItem, "GravPostToolStripMenuItem")
        '
        'AvogadroToolStripMenuItem
        '
        Me.AvogadroToolStripMenuItem.Name = "AvogadroToolStripMenuItem"
        resources.ApplyResources(Me.AvogadroToolStripMenuItem, "AvogadroToolStripMenuItem")
        '
        'FaradeiToolStripMenuItem
        '
        Me.FaradeiToolStripMenuItem.Name = "FaradeiToolStripMenuItem"
        resources.ApplyResources(Me.FaradeiToolStripMenuItem, "FaradeiToolStripMenuItem")
        '
        'LightToolStripMenuItem
        '
        Me.LightToolStripMenuItem.Name = "LightToolStripMenuItem"
        resources.ApplyResources(Me.LightToolStripMenuItem, "LightToolStripMenuItem")
        '
        'UskorenieToolStripMenuItem
        '
        Me.UskorenieToolStripMenuItem.Name = "UskorenieToolStripMenuItem"
        resources.ApplyResources(Me.UskorenieToolStripMenuItem, "UskorenieToolStripMenuItem")
        '
        'ElectricityPostToolStripMenuItem
        '
        Me.ElectricityPostToolStripMenuItem.Name = "ElectricityPostToolStripMenuItem"
        resources.ApplyResources(Me.ElectricityPostToolStripMenuItem, "ElectricityPostToolStripMenuItem")
        '
        'ElementaryToolStripMenuItem
        '
        Me.ElementaryToolStripMenuItem.Name = "ElementaryToolStripMenuItem"
        resources.ApplyResources(Me.ElementaryToolStripMenuItem, "ElementaryToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpInetToolStripMenuItem, Me.DonateToolStripMenuItem, Me.BugReportToolStripMenuItem, Me.ToolStripMenuItem2, Me.AboutToolStripMenuItem, Me.LicenseToolStripMenuItem, Me.CheckUpdateToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'HelpInetToolStripMenuItem
        '
        Me.HelpInetToolStripMenuItem.Image = My.Resources.Resources.help
        Me.HelpInetToolStripMenuItem.Name = "HelpInetToolStripMenuItem"
        resources.ApplyResources(Me.HelpInetToolStripMenuItem, "HelpInetToolStripMenuItem")
        '
        'DonateToolStripMenuItem
        '
        Me.DonateToolStripMenuItem.Name = "DonateToolStripMenuItem"
        resources.ApplyResources(Me.DonateToolStripMenuItem, "DonateToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.info
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'LicenseToolStripMenuItem
        '
        Me.LicenseToolStripMenuItem.Image = My.Resources.Resources.alicense
        Me.LicenseToolStripMenuItem.Name = "LicenseToolStripMenuItem"
        resources.ApplyResources(Me.LicenseToolStripMenuItem, "LicenseToolStripMenuItem")
        '
        'CheckUpdateToolStripMenuItem
        '
        Me.CheckUpdateToolStripMenuItem.Image = My.Resources.Resources.update
        Me.CheckUpdateToolStripMenuItem.Name = "CheckUpdateToolStripMenuItem"
        resources.ApplyResources(Me.CheckUpdateToolStripMenuItem, "CheckUpdateToolStripMenuItem")
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatusBar})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.SizingGrip = False
        '
        'lblStatusBar
        '
        Me.lblStatusBar.Name = "lblStatusBar"
        resources.ApplyResources(Me.lblStatusBar, "lblStatusBar")
        '
        'tips
        '
        Me.tips.IsBalloon = True
        Me.tips.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tips.ToolTipTitle = "Подсказка"
        '
        'CalcTabs
        '
        Me.CalcTabs.Controls.Add(Me.tabConverter)
        Me.CalcTabs.Controls.Add(Me.tabGeometry)
        Me.CalcTabs.Controls.Add(Me.tabCalculator)
        resources.ApplyResources(Me.CalcTabs, "CalcTabs")
        Me.CalcTabs.Name = "CalcTabs"
        Me.CalcTabs.SelectedIndex = 0
        '
        'tabConverter
        '
        Me.tabConverter.Controls.Add(Me.cmdResultConv)
        Me.tabConverter.Controls.Add(Me.cmdEraseConv)
        Me.tabConverter.Controls.Add(Me.GroupBox3)
        Me.tabConverter.Controls.Add(Me.ListBox1)
        resources.ApplyResources(Me.tabConverter, "tabConverter")
        Me.tabConverter.Name = "tabConverter"
        Me.tabConverter.UseVisualStyleBackColor = True
        '
        'cmdResultConv
        '
        Me.cmdResultConv.Image = My.Resources.Resources.on2
        resources.ApplyResources(Me.cmdResultConv, "cmdResultConv")
        Me.cmdResultConv.Name = "cmdResultConv"
        Me.cmdResultConv.UseVisualStyleBackColor = True
        '
        'cmdEraseConv
        '
        Me.cmdEraseConv.Image = My.Resources.Resources.off2
        resources.ApplyResources(Me.cmdEraseConv, "cmdEraseConv")
        Me.cmdEraseConv.Name = "cmdEraseConv"
        Me.cmdEraseConv.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ResultName6)
        Me.GroupBox2.Controls.Add(Me.ResultName10)
        Me.GroupBox2.Controls.Add(Me.ResultName9)
        Me.GroupBox2.Controls.Add(Me.ResultName8)
        Me.GroupBox2.Controls.Add(Me.ResultName7)
        Me.GroupBox2.Controls.Add(Me.ResultName5)
        Me.GroupBox2.Controls.Add(Me.ResultName4)
        Me.GroupBox2.Controls.Add(Me.ResultName3)
        Me.GroupBox2.Controls.Add(Me.ResultName2)
        Me.GroupBox2.Controls.Add(Me.ResultName1)
        Me.GroupBox2.Controls.Add(Me.Result10)
        Me.GroupBox2.Controls.Add(Me.Result9)
        Me.GroupBox2.Controls.Add(Me.Result8)
        Me.GroupBox2.Controls.Add(Me.Result7)
        Me.GroupBox2.Controls.Add(Me.Result6)
        Me.GroupBox2.Controls.Add(Me.Result5)
        Me.GroupBox2.Controls.Add(Me.Result4)
        Me.GroupBox2.Controls.Add(Me.Result3)
        Me.GroupBox2.Controls.Add(Me.Result2)
        Me.GroupBox2.Controls.Add(Me.Result1)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ResultName6
        '
        resources.ApplyResources(Me.ResultName6, "ResultName6")
        Me.ResultName6.Name = "ResultName6"
        '
        'ResultName10
        '
        resources.ApplyResources(Me.ResultName10, "ResultName10")
        Me.ResultName10.Name = "ResultName10"
        '
        'ResultName9
        '
        resources.ApplyResources(Me.ResultName9, "ResultName9")
        Me.ResultName9.Name = "ResultName9"
        '
        'ResultName8
        '
        resources.ApplyResources(Me.ResultName8, "ResultName8")
        Me.ResultName8.Name = "ResultName8"
        '
        'ResultName7
        '
        resources.ApplyResources(Me.ResultName7, "ResultName7")
        Me.ResultName7.Name = "ResultName7"
        '
        'ResultName5
        '
        resources.ApplyResources(Me.ResultName5, "ResultName5")
        Me.ResultName5.Name = "ResultName5"
        '
        'ResultName4
        '
        resources.ApplyResources(Me.ResultName4, "ResultName4")
        Me.ResultName4.Name = "ResultName4"
        '
        'ResultName3
        '
        resources.ApplyResources(Me.ResultName3, "ResultName3")
        Me.ResultName3.Name = "ResultName3"
        '
        'ResultName2
        '
        resources.ApplyResources(Me.ResultName2, "ResultName2")
        Me.ResultName2.Name = "ResultName2"
        '
        'ResultName1
        '
        resources.ApplyResources(Me.ResultName1, "ResultName1")
        Me.ResultName1.Name = "ResultName1"
        '
        'Result10
        '
        Me.Result10.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result10, "Result10")
        Me.Result10.Name = "Result10"
        Me.Result10.ReadOnly = True
        '
        'Result9
        '
        Me.Result9.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result9, "Result9")
        Me.Result9.Name = "Result9"
        Me.Result9.ReadOnly = True
        '
        'Result8
        '
        Me.Result8.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result8, "Result8")
        Me.Result8.Name = "Result8"
        Me.Result8.ReadOnly = True
        '
        'Result7
        '
        Me.Result7.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result7, "Result7")
        Me.Result7.Name = "Result7"
        Me.Result7.ReadOnly = True
        '
        'Result6
        '
        Me.Result6.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result6, "Result6")
        Me.Result6.Name = "Result6"
        Me.Result6.ReadOnly = True
        '
        'Result5
        '
        Me.Result5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result5, "Result5")
        Me.Result5.Name = "Result5"
        Me.Result5.ReadOnly = True
        '
        'Result4
        '
        Me.Result4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result4, "Result4")
        Me.Result4.Name = "Result4"
        Me.Result4.ReadOnly = True
        '
        'Result3
        '
        Me.Result3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result3, "Result3")
        Me.Result3.Name = "Result3"
        Me.Result3.ReadOnly = True
        '
        'Result2
        '
        Me.Result2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result2, "Result2")
        Me.Result2.Name = "Result2"
        Me.Result2.ReadOnly = True
        '
        'Result1
        '
        Me.Result1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result1, "Result1")
        Me.Result1.Name = "Result1"
        Me.Result1.ReadOnly = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Value1)
        Me.GroupBox1.Controls.Add(Me.cbConv)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Value1
        '
        resources.ApplyResources(Me.Value1, "Value1")
        Me.Value1.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.Value1.Name = "Value1"
        '
        'cbConv
        '
        Me.cbConv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbConv, "cbConv")
        Me.cbConv.FormattingEnabled = True
        Me.cbConv.Items.AddRange(New Object() {resources.GetString("cbConv.Items")})
        Me.cbConv.Name = "cbConv"
        '
        'ListBox1
        '
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {resources.GetString("ListBox1.Items"), resources.GetString("ListBox1.Items1"), resources.GetString("ListBox1.Items2"), resources.GetString("ListBox1.Items3"), resources.GetString("ListBox1.Items4"), resources.GetString("ListBox1.Items5"), resources.GetString("ListBox1.Items6"), resources.GetString("ListBox1.Items7"), resources.GetString("ListBox1.Items8"), resources.GetString("ListBox1.Items9"), resources.GetString("ListBox1.Items10"), resources.GetString("ListBox1.Items11")})
        Me.ListBox1.Name = "ListBox1"
        '
        'tabGeometry
        '
        Me.tabGeometry.Controls.Add(Me.lblMess)
        Me.tabGeometry.Controls.Add(Me.cmdResultGeo)
        Me.tabGeometry.Controls.Add(Me.cmdEraseGeo)
        Me.tabGeometry.Controls.Add(Me.GroupBox32)
        Me.tabGeometry.Controls.Add(Me.ListBox2)
        resources.ApplyResources(Me.tabGeometry, "tabGeometry")
        Me.tabGeometry.Name = "tabGeometry"
        Me.tabGeometry.UseVisualStyleBackColor = True
        '
        'lblMess
        '
        resources.ApplyResources(Me.lblMess, "lblMess")
        Me.lblMess.Name = "lblMess"
        '
        'cmdResultGeo
        '
        Me.cmdResultGeo.Image = My.Resources.Resources.on2
        resources.ApplyResources(Me.cmdResultGeo, "cmdResultGeo")
        Me.cmdResultGeo.Name = "cmdResultGeo"
        Me.cmdResultGeo.UseVisualStyleBackColor = True
        '
        'cmdEraseGeo
        '
        Me.cmdEraseGeo.Image = My.Resources.Resources.off2
        resources.ApplyResources(Me.cmdEraseGeo, "cmdEraseGeo")
        Me.cmdEraseGeo.Name = "cmdEraseGeo"
        Me.cmdEraseGeo.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.GroupBox22)
        Me.GroupBox32.Controls.Add(Me.GroupBox12)
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Result52)
        Me.GroupBox22.Controls.Add(Me.Result42)
        Me.GroupBox22.Controls.Add(Me.ResultName22)
        Me.GroupBox22.Controls.Add(Me.ResultName52)
        Me.GroupBox22.Controls.Add(Me.ResultName42)
        Me.GroupBox22.Controls.Add(Me.ResultName32)
        Me.GroupBox22.Controls.Add(Me.ResultName12)
        Me.GroupBox22.Controls.Add(Me.Result32)
        Me.GroupBox22.Controls.Add(Me.Result22)
        Me.GroupBox22.Controls.Add(Me.Result12)
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'Result52
        '
        resources.ApplyResources(Me.Result52, "Result52")
        Me.Result52.Name = "Result52"
        '
        'Result42
        '
        resources.ApplyResources(Me.Result42, "Result42")
        Me.Result42.Name = "Result42"
        '
        'ResultName22
        '
        resources.ApplyResources(Me.ResultName22, "ResultName22")
        Me.ResultName22.Name = "ResultName22"
        '
        'ResultName52
        '
        resources.ApplyResources(Me.ResultName52, "ResultName52")
        Me.ResultName52.Name = "ResultName52"
        '
        'ResultName42
        '
        resources.ApplyResources(Me.ResultName42, "ResultName42")
        Me.ResultName42.Name = "ResultName42"
        '
        'ResultName32
        '
        resources.ApplyResources(Me.ResultName32, "ResultName32")
        Me.ResultName32.Name = "ResultName32"
        '
        'ResultName12
        '
        resources.ApplyResources(Me.ResultName12, "ResultName12")
        Me.ResultName12.Name = "ResultName12"
        '
        'Result32
        '
        Me.Result32.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result32, "Result32")
        Me.Result32.Name = "Result32"
        Me.Result32.ReadOnly = True
        '
        'Result22
        '
        Me.Result22.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result22, "Result22")
        Me.Result22.Name = "Result22"
        Me.Result22.ReadOnly = True
        '
        'Result12
        '
        Me.Result12.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result12, "Result12")
        Me.Result12.Name = "Result12"
        Me.Result12.ReadOnly = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.lblFormalName2)
        Me.GroupBox12.Controls.Add(Me.cbFormalList2)
        Me.GroupBox12.Controls.Add(Me.lblFormalName)
        Me.GroupBox12.Controls.Add(Me.cbFormalList)
        Me.GroupBox12.Controls.Add(Me.Value32)
        Me.GroupBox12.Controls.Add(Me.Value22)
        Me.GroupBox12.Controls.Add(Me.Value12)
        Me.GroupBox12.Controls.Add(Me.ValueName3)
        Me.GroupBox12.Controls.Add(Me.ValueName2)
        Me.GroupBox12.Controls.Add(Me.ValueName1)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'lblFormalName2
        '
        resources.ApplyResources(Me.lblFormalName2, "lblFormalName2")
        Me.lblFormalName2.Name = "lblFormalName2"
        '
        'cbFormalList2
        '
        Me.cbFormalList2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormalList2.DropDownWidth = 400
        resources.ApplyResources(Me.cbFormalList2, "cbFormalList2")
        Me.cbFormalList2.FormattingEnabled = True
        Me.cbFormalList2.Name = "cbFormalList2"
        '
        'lblFormalName
        '
        resources.ApplyResources(Me.lblFormalName, "lblFormalName")
        Me.lblFormalName.Name = "lblFormalName"
        '
        'cbFormalList
        '
        Me.cbFormalList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbFormalList, "cbFormalList")
        Me.cbFormalList.FormattingEnabled = True
        Me.cbFormalList.Name = "cbFormalList"
        '
        'Value32
        '
        resources.ApplyResources(Me.Value32, "Value32")
        Me.Value32.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.Value32.Name = "Value32"
        '
        'Value22
        '
        resources.ApplyResources(Me.Value22, "Value22")
        Me.Value22.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.Value22.Name = "Value22"
        '
        'Value12
        '
        resources.ApplyResources(Me.Value12, "Value12")
        Me.Value12.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.Value12.Name = "Value12"
        '
        'ValueName3
        '
        resources.ApplyResources(Me.ValueName3, "ValueName3")
        Me.ValueName3.Name = "ValueName3"
        '
        'ValueName2
        '
        resources.ApplyResources(Me.ValueName2, "ValueName2")
        Me.ValueName2.Name = "ValueName2"
        '
        'ValueName1
        '
        resources.ApplyResources(Me.ValueName1, "ValueName1")
        Me.ValueName1.Name = "ValueName1"
        '
        'ListBox2
        '
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Items.AddRange(New Object() {resources.GetString("ListBox2.Items"), resources.GetString("ListBox2.Items1"), resources.GetString("ListBox2.Items2"), resources.GetString("ListBox2.Items3"), resources.GetString("ListBox2.Items4"), resources.GetString("ListBox2.Items5"), resources.GetString("ListBox2.Items6"), resources.GetString("ListBox2.Items7")})
        Me.ListBox2.Name = "ListBox2"
        '
        'tabCalculator
        '
        Me.tabCalculator.Controls.Add(Me.cmdN1)
        Me.tabCalculator.Controls.Add(Me.cmdLog10)
        Me.tabCalculator.Controls.Add(Me.cmdPi)
        Me.tabCalculator.Controls.Add(Me.cmdPlusMinus)
        Me.tabCalculator.Controls.Add(Me.cmdSin)
        Me.tabCalculator.Controls.Add(Me.cmdX2)
        Me.tabCalculator.Controls.Add(Me.cmdRnd)
        Me.tabCalculator.Controls.Add(Me.cmdResult)
        Me.tabCalculator.Controls.Add(Me.Button1)
        Me.tabCalculator.Controls.Add(Me.cmdLn)
        Me.tabCalculator.Controls.Add(Me.cmdMod)
        Me.tabCalculator.Controls.Add(Me.cmdDelen)
        Me.tabCalculator.Controls.Add(Me.cmdDelen2)
        Me.tabCalculator.Controls.Add(Me.cmdDot)
        Me.tabCalculator.Controls.Add(Me.cmd0)
        Me.tabCalculator.Controls.Add(Me.cmdCtg)
        Me.tabCalculator.Controls.Add(Me.cmdAtn)
        Me.tabCalculator.Controls.Add(Me.cmd1x)
        Me.tabCalculator.Controls.Add(Me.cmdUmnozh)
        Me.tabCalculator.Controls.Add(Me.cmd3)
        Me.tabCalculator.Controls.Add(Me.cmd2)
        Me.tabCalculator.Controls.Add(Me.cmd1)
        Me.tabCalculator.Controls.Add(Me.cmdTan)
        Me.tabCalculator.Controls.Add(Me.cmdMinus)
        Me.tabCalculator.Controls.Add(Me.cmd6)
        Me.tabCalculator.Controls.Add(Me.cmd5)
        Me.tabCalculator.Controls.Add(Me.cmd4)
        Me.tabCalculator.Controls.Add(Me.cmdCos)
        Me.tabCalculator.Controls.Add(Me.cmdX3)
        Me.tabCalculator.Controls.Add(Me.cmdPlus)
        Me.tabCalculator.Controls.Add(Me.cmd9)
        Me.tabCalculator.Controls.Add(Me.cmd8)
        Me.tabCalculator.Controls.Add(Me.cmd7)
        Me.tabCalculator.Controls.Add(Me.cmdErase)
        Me.tabCalculator.Controls.Add(Me.txtResult)
        Me.tabCalculator.Controls.Add(Me.cmdSqr)
        Me.tabCalculator.Controls.Add(Me.cmdBack)
        Me.tabCalculator.Controls.Add(Me.cmdSqrY)
        Me.tabCalculator.Controls.Add(Me.cmdXY)
        Me.tabCalculator.Controls.Add(Me.cmdSqr3)
        resources.ApplyResources(Me.tabCalculator, "tabCalculator")
        Me.tabCalculator.Name = "tabCalculator"
        Me.tabCalculator.UseVisualStyleBackColor = True
        '
        'cmdN1
        '
        resources.ApplyResources(Me.cmdN1, "cmdN1")
        Me.cmdN1.Name = "cmdN1"
        Me.cmdN1.UseVisualStyleBackColor = True
        '
        'cmdLog10
        '
        resources.ApplyResources(Me.cmdLog10, "cmdLog10")
        Me.cmdLog10.Name = "cmdLog10"
        Me.cmdLog10.UseVisualStyleBackColor = True
        '
        'cmdPi
        '
        resources.ApplyResources(Me.cmdPi, "cmdPi")
        Me.cmdPi.Name = "cmdPi"
        Me.cmdPi.UseVisualStyleBackColor = True
        '
        'cmdPlusMinus
        '
        resources.ApplyResources(Me.cmdPlusMinus, "cmdPlusMinus")
        Me.cmdPlusMinus.Name = "cmdPlusMinus"
        Me.cmdPlusMinus.UseVisualStyleBackColor = True
        '
        'cmdSin
        '
        resources.ApplyResources(Me.cmdSin, "cmdSin")
        Me.cmdSin.Name = "cmdSin"
        Me.cmdSin.UseVisualStyleBackColor = True
        '
        'cmdX2
        '
        resources.ApplyResources(Me.cmdX2, "cmdX2")
        Me.cmdX2.Name = "cmdX2"
        Me.cmdX2.UseVisualStyleBackColor = True
        '
        'cmdRnd
        '
        resources.ApplyResources(Me.cmdRnd, "cmdRnd")
        Me.cmdRnd.Name = "cmdRnd"
        Me.cmdRnd.UseVisualStyleBackColor = True
        '
        'cmdResult
        '
        resources.ApplyResources(Me.cmdResult, "cmdResult")
        Me.cmdResult.Name = "cmdResult"
        Me.cmdResult.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdLn
        '
        resources.ApplyResources(Me.cmdLn, "cmdLn")
        Me.cmdLn.Name = "cmdLn"
        Me.cmdLn.UseVisualStyleBackColor = True
        '
        'cmdMod
        '
        resources.ApplyResources(Me.cmdMod, "cmdMod")
        Me.cmdMod.Name = "cmdMod"
        Me.cmdMod.UseVisualStyleBackColor = True
        '
        'cmdDelen
        '
        resources.ApplyResources(Me.cmdDelen, "cmdDelen")
        Me.cmdDelen.Name = "cmdDelen"
        Me.cmdDelen.UseVisualStyleBackColor = True
        '
        'cmdDelen2
        '
        resources.ApplyResources(Me.cmdDelen2, "cmdDelen2")
        Me.cmdDelen2.Name = "cmdDelen2"
        Me.cmdDelen2.UseVisualStyleBackColor = True
        '
        'cmdDot
        '
        resources.ApplyResources(Me.cmdDot, "cmdDot")
        Me.cmdDot.Name = "cmdDot"
        Me.cmdDot.UseVisualStyleBackColor = True
        '
        'cmd0
        '
        resources.ApplyResources(Me.cmd0, "cmd0")
        Me.cmd0.Name = "cmd0"
        Me.cmd0.UseVisualStyleBackColor = True
        '
        'cmdCtg
        '
        resources.ApplyResources(Me.cmdCtg, "cmdCtg")
        Me.cmdCtg.Name = "cmdCtg"
        Me.cmdCtg.UseVisualStyleBackColor = True
        '
        'cmdAtn
        '
        resources.ApplyResources(Me.cmdAtn, "cmdAtn")
        Me.cmdAtn.Name = "cmdAtn"
        Me.cmdAtn.UseVisualStyleBackColor = True
        '
        'cmd1x
        '
        resources.ApplyResources(Me.cmd1x, "cmd1x")
        Me.cmd1x.Name = "cmd1x"
        Me.cmd1x.UseVisualStyleBackColor = True
        '
        'cmdUmnozh
        '
        resources.ApplyResources(Me.cmdUmnozh, "cmdUmnozh")
        Me.cmdUmnozh.Name = "cmdUmnozh"
        Me.cmdUmnozh.UseVisualStyleBackColor = True
        '
        'cmd3
        '
        resources.ApplyResources(Me.cmd3, "cmd3")
        Me.cmd3.Name = "cmd3"
        Me.cmd3.UseVisualStyleBackColor = True
        '
        'cmd2
        '
        resources.ApplyResources(Me.cmd2, "cmd2")
        Me.cmd2.Name = "cmd2"
        Me.cmd2.UseVisualStyleBackColor = True
        '
        'cmd1
        '
        resources.ApplyResources(Me.cmd1, "cmd1")
        Me.cmd1.Name = "cmd1"
        Me.cmd1.UseVisualStyleBackColor = True
        '
        'cmdTan
        '
        resources.ApplyResources(Me.cmdTan, "cmdTan")
        Me.cmdTan.Name = "cmdTan"
        Me.cmdTan.UseVisualStyleBackColor = True
        '
        'cmdMinus
        '
        resources.ApplyResources(Me.cmdMinus, "cmdMinus")
        Me.cmdMinus.Name = "cmdMinus"
        Me.cmdMinus.UseVisualStyleBackColor = True
        '
        'cmd6
        '
        resources.ApplyResources(Me.cmd6, "cmd6")
        Me.cmd6.Name = "cmd6"
        Me.cmd6.UseVisualStyleBackColor = True
        '
        'cmd5
        '
        resources.ApplyResources(Me.cmd5, "cmd5")
        Me.cmd5.Name = "cmd5"
        Me.cmd5.UseVisualStyleBackColor = True
        '
        'cmd4
        '
        resources.ApplyResources(Me.cmd4, "cmd4")
        Me.cmd4.Name = "cmd4"
        Me.cmd4.UseVisualStyleBackColor = True
        '
        'cmdCos
        '
        resources.ApplyResources(Me.cmdCos, "cmdCos")
        Me.cmdCos.Name = "cmdCos"
        Me.cmdCos.UseVisualStyleBackColor = True
        '
        'cmdX3
        '
        resources.ApplyResources(Me.cmdX3, "cmdX3")
        Me.cmdX3.Name = "cmdX3"
        Me.cmdX3.UseVisualStyleBackColor = True
        '
        'cmdPlus
        '
        resources.ApplyResources(Me.cmdPlus, "cmdPlus")
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.UseVisualStyleBackColor = True
        '
        'cmd9
        '
        resources.ApplyResources(Me.cmd9, "cmd9")
        Me.cmd9.Name = "cmd9"
        Me.cmd9.UseVisualStyleBackColor = True
        '
        'cmd8
        '
        resources.ApplyResources(Me.cmd8, "cmd8")
        Me.cmd8.Name = "cmd8"
        Me.cmd8.UseVisualStyleBackColor = True
        '
        'cmd7
        '
        resources.ApplyResources(Me.cmd7, "cmd7")
        Me.cmd7.Name = "cmd7"
        Me.cmd7.UseVisualStyleBackColor = True
        '
        'cmdErase
        '
        Me.cmdErase.BackColor = System.Drawing.Color.PeachPuff
        resources.ApplyResources(Me.cmdErase, "cmdErase")
        Me.cmdErase.Name = "cmdErase"
        Me.cmdErase.UseVisualStyleBackColor = False
        '
        'txtResult
        '
        resources.ApplyResources(Me.txtResult, "txtResult")
        Me.txtResult.Name = "txtResult"
        '
        'cmdSqr
        '
        resources.ApplyResources(Me.cmdSqr, "cmdSqr")
        Me.cmdSqr.Image = My.Resources.Resources.sqrt
        Me.cmdSqr.Name = "cmdSqr"
        Me.cmdSqr.UseVisualStyleBackColor = True
        '
        'cmdBack
        '
        resources.ApplyResources(Me.cmdBack, "cmdBack")
        Me.cmdBack.Image = My.Resources.Resources.back
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'cmdSqrY
        '
        resources.ApplyResources(Me.cmdSqrY, "cmdSqrY")
        Me.cmdSqrY.Image = My.Resources.Resources.Ysqrt
        Me.cmdSqrY.Name = "cmdSqrY"
        Me.cmdSqrY.UseVisualStyleBackColor = True
        '
        'cmdXY
        '
        resources.ApplyResources(Me.cmdXY, "cmdXY")
        Me.cmdXY.Image = My.Resources.Resources.xofy
        Me.cmdXY.Name = "cmdXY"
        Me.cmdXY.UseVisualStyleBackColor = True
        '
        'cmdSqr3
        '
        resources.ApplyResources(Me.cmdSqr3, "cmdSqr3")
        Me.cmdSqr3.Image = My.Resources.Resources._3sqrt
        Me.cmdSqr3.Name = "cmdSqr3"
        Me.cmdSqr3.UseVisualStyleBackColor = True
        '
        'TimerProcess
        '
        Me.TimerProcess.Interval = 1000
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        '
        'TextBox3
        '
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        '
        'TimerProcessGeo
        '
        Me.TimerProcessGeo.Interval = 1000
        '
        'TimerProcessConv
        '
        Me.TimerProcessConv.Interval = 1000
        '
        'TextBox4
        '
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        '
        'TextBox5
        '
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        '
        'TextBox6
        '
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        '
        'TextBox7
        '
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        '
        'TextBox8
        '
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.Name = "TextBox8"
        '
        'TextBox9
        '
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.Name = "TextBox9"
        '
        'TextBox10
        '
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.Name = "TextBox10"
        '
        'TextBox11
        '
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        '
        'TextBox12
        '
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.Name = "TextBox12"
        '
        'TextBox13
        '
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.Name = "TextBox13"
        '
        'TextBox14
        '
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.Name = "TextBox14"
        '
        'TextBox15
        '
        resources.ApplyResources(Me.TextBox15, "TextBox15")
        Me.TextBox15.Name = "TextBox15"
        '
        'BugReportToolStripMenuItem
        '
        Me.BugReportToolStripMenuItem.Name = "BugReportToolStripMenuItem"
        resources.ApplyResources(Me.BugReportToolStripMenuItem, "BugReportToolStripMenuItem")
        '
        'MainForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CalcTabs)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.CalcTabs.ResumeLayout(False)
        Me.tabConverter.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Value1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGeometry.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.Value32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Value12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCalculator.ResumeLayout(False)
        Me.tabCalculator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
