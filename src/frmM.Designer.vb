Partial Class frmM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmM))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConverterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeometryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuResult = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.mnuConstAllConst = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpInetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BugReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblStatusBar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tips = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureGeo = New System.Windows.Forms.PictureBox()
        Me.lblResFormula = New System.Windows.Forms.Label()
        Me.CalcTabs = New System.Windows.Forms.TabControl()
        Me.tabStart = New System.Windows.Forms.TabPage()
        Me.panelSMain = New System.Windows.Forms.Panel()
        Me.btnDownload = New System.Windows.Forms.LinkLabel()
        Me.lblCurVers = New System.Windows.Forms.Label()
        Me.lblNewVerAvailable = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.panelSCalc = New System.Windows.Forms.Panel()
        Me.panelSCalcs = New System.Windows.Forms.Panel()
        Me.sllblCalcAdvanced = New System.Windows.Forms.LinkLabel()
        Me.sllblSimpleCalc = New System.Windows.Forms.LinkLabel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.sllblCalcAll = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.panelLoadStart = New System.Windows.Forms.Panel()
        Me.txtDescription = New System.Windows.Forms.Label()
        Me.pbarDownload = New System.Windows.Forms.ProgressBar()
        Me.panelSHelps = New System.Windows.Forms.Panel()
        Me.llblCenterHelp = New System.Windows.Forms.LinkLabel()
        Me.llblFaq = New System.Windows.Forms.LinkLabel()
        Me.llblBugReport = New System.Windows.Forms.LinkLabel()
        Me.llblBlog = New System.Windows.Forms.LinkLabel()
        Me.panelSVideo = New System.Windows.Forms.Panel()
        Me.pbVideo = New System.Windows.Forms.PictureBox()
        Me.lblVideo = New System.Windows.Forms.Label()
        Me.llblVideo = New System.Windows.Forms.LinkLabel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.panelSHelp = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.llblNews3 = New System.Windows.Forms.LinkLabel()
        Me.llblNews2 = New System.Windows.Forms.LinkLabel()
        Me.llblNews1 = New System.Windows.Forms.LinkLabel()
        Me.llblNewsAll = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.panelFinance = New System.Windows.Forms.Panel()
        Me.panelSCredit = New System.Windows.Forms.Panel()
        Me.sllblFinanceValutes = New System.Windows.Forms.LinkLabel()
        Me.sllblFinanceCredit = New System.Windows.Forms.LinkLabel()
        Me.sllblFinanceAll = New System.Windows.Forms.LinkLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.panelGeoCalc = New System.Windows.Forms.Panel()
        Me.sllblGeoAll = New System.Windows.Forms.LinkLabel()
        Me.panelSGeo = New System.Windows.Forms.Panel()
        Me.sllblGeoConus = New System.Windows.Forms.LinkLabel()
        Me.sllblGeoRomb = New System.Windows.Forms.LinkLabel()
        Me.sllblGeoParall = New System.Windows.Forms.LinkLabel()
        Me.sllblGeoTrapets = New System.Windows.Forms.LinkLabel()
        Me.sllblGeoTriangle = New System.Windows.Forms.LinkLabel()
        Me.sllblGeoOkruzh = New System.Windows.Forms.LinkLabel()
        Me.sllblGeoSfera = New System.Windows.Forms.LinkLabel()
        Me.sllblGeoCilindr = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.panelConv = New System.Windows.Forms.Panel()
        Me.panelSConv = New System.Windows.Forms.Panel()
        Me.sllblConvSpeedV = New System.Windows.Forms.LinkLabel()
        Me.sllblConvInform = New System.Windows.Forms.LinkLabel()
        Me.sllblConvChemist = New System.Windows.Forms.LinkLabel()
        Me.sllblConvDvizhen = New System.Windows.Forms.LinkLabel()
        Me.sllblConvMechanica = New System.Windows.Forms.LinkLabel()
        Me.sllblConvEnerg = New System.Windows.Forms.LinkLabel()
        Me.sllblConvTime = New System.Windows.Forms.LinkLabel()
        Me.sllblConvOther = New System.Windows.Forms.LinkLabel()
        Me.sllblConvRadio = New System.Windows.Forms.LinkLabel()
        Me.sllblConvRazmer = New System.Windows.Forms.LinkLabel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.sllblConvAll = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tabConverter = New System.Windows.Forms.TabPage()
        Me.panelConv2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbConv = New System.Windows.Forms.ComboBox()
        Me.ResultName3 = New System.Windows.Forms.Label()
        Me.ResultName2 = New System.Windows.Forms.Label()
        Me.ResultName1 = New System.Windows.Forms.Label()
        Me.Result11 = New System.Windows.Forms.TextBox()
        Me.Result112 = New System.Windows.Forms.TextBox()
        Me.Result10 = New System.Windows.Forms.TextBox()
        Me.Result9 = New System.Windows.Forms.TextBox()
        Me.Result8 = New System.Windows.Forms.TextBox()
        Me.Result7 = New System.Windows.Forms.TextBox()
        Me.Result6 = New System.Windows.Forms.TextBox()
        Me.Result5 = New System.Windows.Forms.TextBox()
        Me.Result4 = New System.Windows.Forms.TextBox()
        Me.Result3 = New System.Windows.Forms.TextBox()
        Me.Result1 = New System.Windows.Forms.TextBox()
        Me.Result2 = New System.Windows.Forms.TextBox()
        Me.ResultName4 = New System.Windows.Forms.Label()
        Me.ResultName5 = New System.Windows.Forms.Label()
        Me.ResultName6 = New System.Windows.Forms.Label()
        Me.ResultName7 = New System.Windows.Forms.Label()
        Me.ResultName8 = New System.Windows.Forms.Label()
        Me.ResultName9 = New System.Windows.Forms.Label()
        Me.ResultName10 = New System.Windows.Forms.Label()
        Me.ResultName11 = New System.Windows.Forms.Label()
        Me.ResultName112 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.Label()
        Me.ValueConv = New System.Windows.Forms.TextBox()
        Me.panelConv1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbFilterConv = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.tabGeometry = New System.Windows.Forms.TabPage()
        Me.gbPicture = New System.Windows.Forms.Panel()
        Me.lblPicGeo3 = New System.Windows.Forms.Label()
        Me.lblPicGeo2 = New System.Windows.Forms.Label()
        Me.lblPicGeo1 = New System.Windows.Forms.Label()
        Me.panelGeo2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Result52 = New System.Windows.Forms.TextBox()
        Me.ValueName3 = New System.Windows.Forms.Label()
        Me.lblPicture = New System.Windows.Forms.Label()
        Me.Result42 = New System.Windows.Forms.TextBox()
        Me.lblFormalName2 = New System.Windows.Forms.Label()
        Me.Result32 = New System.Windows.Forms.TextBox()
        Me.ResultName52 = New System.Windows.Forms.Label()
        Me.Result22 = New System.Windows.Forms.TextBox()
        Me.ResultName22 = New System.Windows.Forms.Label()
        Me.ResultName42 = New System.Windows.Forms.Label()
        Me.ValueName2 = New System.Windows.Forms.Label()
        Me.ResultName32 = New System.Windows.Forms.Label()
        Me.cbFormalList = New System.Windows.Forms.ComboBox()
        Me.ValueName1 = New System.Windows.Forms.Label()
        Me.lblFormalName = New System.Windows.Forms.Label()
        Me.ResultName12 = New System.Windows.Forms.Label()
        Me.cbFormalList2 = New System.Windows.Forms.ComboBox()
        Me.Result12 = New System.Windows.Forms.TextBox()
        Me.Value32 = New System.Windows.Forms.NumericUpDown()
        Me.Value12 = New System.Windows.Forms.NumericUpDown()
        Me.Value22 = New System.Windows.Forms.NumericUpDown()
        Me.lblGeoKnow = New System.Windows.Forms.Label()
        Me.lblResGeoName = New System.Windows.Forms.Label()
        Me.panelGeo1 = New System.Windows.Forms.Panel()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.tabCalculator = New System.Windows.Forms.TabPage()
        Me.tcCalcs = New System.Windows.Forms.TabControl()
        Me.tpStringCalc = New System.Windows.Forms.TabPage()
        Me.panelStringCalc = New System.Windows.Forms.Panel()
        Me.panelCalcStr0 = New System.Windows.Forms.Panel()
        Me.txtResultString = New System.Windows.Forms.TextBox()
        Me.panelCalcStr1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnUnDelString = New System.Windows.Forms.Button()
        Me.btnEraseString = New System.Windows.Forms.Button()
        Me.btnBackString = New System.Windows.Forms.Button()
        Me.btn3String = New System.Windows.Forms.Button()
        Me.btn2String = New System.Windows.Forms.Button()
        Me.btn6String = New System.Windows.Forms.Button()
        Me.btn5String = New System.Windows.Forms.Button()
        Me.btnUmnoString = New System.Windows.Forms.Button()
        Me.btnLeftString = New System.Windows.Forms.Button()
        Me.btnRightString = New System.Windows.Forms.Button()
        Me.btn4String = New System.Windows.Forms.Button()
        Me.btnDelString = New System.Windows.Forms.Button()
        Me.btnUpString = New System.Windows.Forms.Button()
        Me.btn7String = New System.Windows.Forms.Button()
        Me.btn1String = New System.Windows.Forms.Button()
        Me.btn0String = New System.Windows.Forms.Button()
        Me.btn8String = New System.Windows.Forms.Button()
        Me.btn9String = New System.Windows.Forms.Button()
        Me.btnModString = New System.Windows.Forms.Button()
        Me.btnResultString = New System.Windows.Forms.Button()
        Me.btnDotString = New System.Windows.Forms.Button()
        Me.btnPlusString = New System.Windows.Forms.Button()
        Me.btnMinusString = New System.Windows.Forms.Button()
        Me.panelCalcStr2 = New System.Windows.Forms.Panel()
        Me.btnCalcStringListErase = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lvCalcString = New System.Windows.Forms.ListView()
        Me.chNum = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chValueS = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chResultS = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.tpAdvancedCalc = New System.Windows.Forms.TabPage()
        Me.panelAdvancedCalc = New System.Windows.Forms.Panel()
        Me.panelCalcA2 = New System.Windows.Forms.Panel()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.panelCalcA1 = New System.Windows.Forms.Panel()
        Me.tlpAdvancedCalc = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPercentC = New System.Windows.Forms.Button()
        Me.cmdErase = New System.Windows.Forms.Button()
        Me.cmdN1 = New System.Windows.Forms.Button()
        Me.cmdBack = New System.Windows.Forms.Button()
        Me.cmdAtn = New System.Windows.Forms.Button()
        Me.cmdRnd = New System.Windows.Forms.Button()
        Me.cmdPlusMinus = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdDelen = New System.Windows.Forms.Button()
        Me.cmdLog10 = New System.Windows.Forms.Button()
        Me.cmdResult = New System.Windows.Forms.Button()
        Me.cmdDelen2 = New System.Windows.Forms.Button()
        Me.cmdMod = New System.Windows.Forms.Button()
        Me.cmdDot = New System.Windows.Forms.Button()
        Me.cmdLn = New System.Windows.Forms.Button()
        Me.cmd0 = New System.Windows.Forms.Button()
        Me.cmdPi = New System.Windows.Forms.Button()
        Me.cmdSqr = New System.Windows.Forms.Button()
        Me.cmdSin = New System.Windows.Forms.Button()
        Me.cmdCtg = New System.Windows.Forms.Button()
        Me.cmd7 = New System.Windows.Forms.Button()
        Me.cmd8 = New System.Windows.Forms.Button()
        Me.cmdSqrY = New System.Windows.Forms.Button()
        Me.cmdXY = New System.Windows.Forms.Button()
        Me.cmd3 = New System.Windows.Forms.Button()
        Me.cmdPlus = New System.Windows.Forms.Button()
        Me.cmd9 = New System.Windows.Forms.Button()
        Me.cmd2 = New System.Windows.Forms.Button()
        Me.cmdUmnozh = New System.Windows.Forms.Button()
        Me.cmd1 = New System.Windows.Forms.Button()
        Me.cmdX2 = New System.Windows.Forms.Button()
        Me.cmdCos = New System.Windows.Forms.Button()
        Me.cmd1x = New System.Windows.Forms.Button()
        Me.cmdTan = New System.Windows.Forms.Button()
        Me.cmd4 = New System.Windows.Forms.Button()
        Me.cmdSqr3 = New System.Windows.Forms.Button()
        Me.cmdMinus = New System.Windows.Forms.Button()
        Me.cmdX3 = New System.Windows.Forms.Button()
        Me.cmd5 = New System.Windows.Forms.Button()
        Me.cmd6 = New System.Windows.Forms.Button()
        Me.tabFinance = New System.Windows.Forms.TabPage()
        Me.panelFin1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbFinance = New System.Windows.Forms.ListBox()
        Me.panelCredit = New System.Windows.Forms.Panel()
        Me.llblCreditHelp = New System.Windows.Forms.LinkLabel()
        Me.tcCredit = New System.Windows.Forms.TabControl()
        Me.tpCreditSum = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.nudCreditPeriod = New System.Windows.Forms.NumericUpDown()
        Me.cbCreditRegComm = New System.Windows.Forms.ComboBox()
        Me.lblCreditSum = New System.Windows.Forms.Label()
        Me.cbCreditFirstPaid = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cbCreditPercentMY = New System.Windows.Forms.ComboBox()
        Me.txtCreditRegComm = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbCreditPeriodMY = New System.Windows.Forms.ComboBox()
        Me.txtCreditOneComm = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cbCreditType = New System.Windows.Forms.ComboBox()
        Me.txtCreditPercent = New System.Windows.Forms.TextBox()
        Me.dtpCreditDate = New System.Windows.Forms.DateTimePicker()
        Me.cbCreditSumVal = New System.Windows.Forms.ComboBox()
        Me.txtCreditSum = New System.Windows.Forms.TextBox()
        Me.cbCreditOneComm = New System.Windows.Forms.ComboBox()
        Me.txtCreditFirstPaid = New System.Windows.Forms.TextBox()
        Me.cboxCreditFirstPaid = New System.Windows.Forms.ComboBox()
        Me.txtCreditPrePay = New System.Windows.Forms.TextBox()
        Me.cbCreditPrePay = New System.Windows.Forms.CheckBox()
        Me.lblCreditVal5 = New System.Windows.Forms.Label()
        Me.tpCashSum = New System.Windows.Forms.TabPage()
        Me.lvsResult = New System.Windows.Forms.ListView()
        Me.chResult = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chSumSum = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chMainSum = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chPercentSum = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chComSum = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chRemSumSum = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.lvCreditDetails = New System.Windows.Forms.ListView()
        Me.chNumber = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chDate = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chSum = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chMainPaid = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chPerPaid = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chCom = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chRemSum = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.panelCreditResult = New System.Windows.Forms.Panel()
        Me.lblCreditDateOff = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblCreditSumAll = New System.Windows.Forms.Label()
        Me.lblCreditVal3 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblCreditOnePaid = New System.Windows.Forms.Label()
        Me.lblCreditVal2 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblCreditPercentAll = New System.Windows.Forms.Label()
        Me.lblCreditVal1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCreditPercentOnly = New System.Windows.Forms.Label()
        Me.lblCreditVal4 = New System.Windows.Forms.Label()
        Me.lblCreditEffect = New System.Windows.Forms.Label()
        Me.lblCreditVal6 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.panelValuteConv = New System.Windows.Forms.Panel()
        Me.lblCheckValute = New System.Windows.Forms.Label()
        Me.lvValuteConv = New System.Windows.Forms.ListView()
        Me.chValute = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chValue = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chIso = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ilFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.cbValute = New System.Windows.Forms.ComboBox()
        Me.txtValValute = New System.Windows.Forms.TextBox()
        Me.dtpValuteDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TimerProcess = New System.Windows.Forms.Timer(Me.components)
        Me.TimerProcessGeo = New System.Windows.Forms.Timer(Me.components)
        Me.TimerProcessConv = New System.Windows.Forms.Timer(Me.components)
        Me.TimerConverter = New System.Windows.Forms.Timer(Me.components)
        Me.ToolsCalc = New System.Windows.Forms.ToolStrip()
        Me.txtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.btnSearch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnApply = New System.Windows.Forms.ToolStripButton()
        Me.btnErase = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnOptions = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnHelp = New System.Windows.Forms.ToolStripButton()
        Me.btnAbout = New System.Windows.Forms.ToolStripButton()
        Me.btnCheckUpdate = New System.Windows.Forms.ToolStripButton()
        Me.TimerCheckUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerProcessFinance = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout
        Me.StatusStrip1.SuspendLayout
        CType(Me.PictureGeo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.CalcTabs.SuspendLayout
        Me.tabStart.SuspendLayout
        Me.panelSMain.SuspendLayout
        Me.panelSCalc.SuspendLayout
        Me.panelSCalcs.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.panelLoadStart.SuspendLayout
        Me.panelSHelps.SuspendLayout
        Me.panelSVideo.SuspendLayout
        CType(Me.pbVideo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.panelSHelp.SuspendLayout
        Me.panelFinance.SuspendLayout
        Me.panelSCredit.SuspendLayout
        Me.panelGeoCalc.SuspendLayout
        Me.panelSGeo.SuspendLayout
        Me.panelConv.SuspendLayout
        Me.panelSConv.SuspendLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabConverter.SuspendLayout
        Me.panelConv2.SuspendLayout
        Me.TableLayoutPanel1.SuspendLayout
        Me.panelConv1.SuspendLayout
        Me.TableLayoutPanel2.SuspendLayout
        Me.tabGeometry.SuspendLayout
        Me.gbPicture.SuspendLayout
        Me.panelGeo2.SuspendLayout
        Me.TableLayoutPanel3.SuspendLayout
        CType(Me.Value32,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Value12,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Value22,System.ComponentModel.ISupportInitialize).BeginInit
        Me.panelGeo1.SuspendLayout
        Me.tabCalculator.SuspendLayout
        Me.tcCalcs.SuspendLayout
        Me.tpStringCalc.SuspendLayout
        Me.panelStringCalc.SuspendLayout
        Me.panelCalcStr0.SuspendLayout
        Me.panelCalcStr1.SuspendLayout
        Me.TableLayoutPanel6.SuspendLayout
        Me.panelCalcStr2.SuspendLayout
        Me.tpAdvancedCalc.SuspendLayout
        Me.panelAdvancedCalc.SuspendLayout
        Me.panelCalcA2.SuspendLayout
        Me.panelCalcA1.SuspendLayout
        Me.tlpAdvancedCalc.SuspendLayout
        Me.tabFinance.SuspendLayout
        Me.panelFin1.SuspendLayout
        Me.TableLayoutPanel7.SuspendLayout
        Me.panelCredit.SuspendLayout
        Me.tcCredit.SuspendLayout
        Me.tpCreditSum.SuspendLayout
        Me.Panel8.SuspendLayout
        Me.TableLayoutPanel9.SuspendLayout
        CType(Me.nudCreditPeriod,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tpCashSum.SuspendLayout
        Me.panelCreditResult.SuspendLayout
        Me.TableLayoutPanel8.SuspendLayout
        Me.panelValuteConv.SuspendLayout
        Me.ToolsCalc.SuspendLayout
        Me.SuspendLayout
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ConstantsToolStripMenuItem, Me.HelpToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConverterToolStripMenuItem, Me.GeometryToolStripMenuItem, Me.CalculatorToolStripMenuItem, Me.FinanceToolStripMenuItem, Me.ToolStripMenuItem3, Me.PreferencesToolStripMenuItem, Me.ToolStripMenuItem4, Me.mnuResult, Me.DeleteToolStripMenuItem, Me.ToolStripMenuItem1, Me.QuitToolStripMenuItem})
        resources.ApplyResources(Me.ToolsToolStripMenuItem, "ToolsToolStripMenuItem")
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        '
        'ConverterToolStripMenuItem
        '
        Me.ConverterToolStripMenuItem.Image = My.Resources.Resources.temper
        Me.ConverterToolStripMenuItem.Name = "ConverterToolStripMenuItem"
        resources.ApplyResources(Me.ConverterToolStripMenuItem, "ConverterToolStripMenuItem")
        '
        'GeometryToolStripMenuItem
        '
        Me.GeometryToolStripMenuItem.Image = My.Resources.Resources.diamond
        Me.GeometryToolStripMenuItem.Name = "GeometryToolStripMenuItem"
        resources.ApplyResources(Me.GeometryToolStripMenuItem, "GeometryToolStripMenuItem")
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Image = My.Resources.Resources.xofy
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        resources.ApplyResources(Me.CalculatorToolStripMenuItem, "CalculatorToolStripMenuItem")
        '
        'FinanceToolStripMenuItem
        '
        Me.FinanceToolStripMenuItem.Name = "FinanceToolStripMenuItem"
        resources.ApplyResources(Me.FinanceToolStripMenuItem, "FinanceToolStripMenuItem")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Image = My.Resources.Resources.options32
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        resources.ApplyResources(Me.PreferencesToolStripMenuItem, "PreferencesToolStripMenuItem")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'mnuResult
        '
        Me.mnuResult.Name = "mnuResult"
        resources.ApplyResources(Me.mnuResult, "mnuResult")
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        resources.ApplyResources(Me.DeleteToolStripMenuItem, "DeleteToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Image = My.Resources.Resources.aexit
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        resources.ApplyResources(Me.QuitToolStripMenuItem, "QuitToolStripMenuItem")
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBarToolStripMenuItem})
        resources.ApplyResources(Me.ViewToolStripMenuItem, "ViewToolStripMenuItem")
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = true
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        resources.ApplyResources(Me.StatusBarToolStripMenuItem, "StatusBarToolStripMenuItem")
        '
        'ConstantsToolStripMenuItem
        '
        Me.ConstantsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MathToolStripMenuItem, Me.PhysicToolStripMenuItem, Me.mnuConstAllConst})
        resources.ApplyResources(Me.ConstantsToolStripMenuItem, "ConstantsToolStripMenuItem")
        Me.ConstantsToolStripMenuItem.Name = "ConstantsToolStripMenuItem"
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
        'mnuConstAllConst
        '
        Me.mnuConstAllConst.Name = "mnuConstAllConst"
        resources.ApplyResources(Me.mnuConstAllConst, "mnuConstAllConst")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpInetToolStripMenuItem, Me.DonateToolStripMenuItem, Me.BugReportToolStripMenuItem, Me.ToolStripMenuItem2, Me.AboutToolStripMenuItem, Me.LicenseToolStripMenuItem, Me.CheckUpdateToolStripMenuItem})
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        '
        'HelpInetToolStripMenuItem
        '
        Me.HelpInetToolStripMenuItem.Image = My.Resources.Resources.help16
        Me.HelpInetToolStripMenuItem.Name = "HelpInetToolStripMenuItem"
        resources.ApplyResources(Me.HelpInetToolStripMenuItem, "HelpInetToolStripMenuItem")
        '
        'DonateToolStripMenuItem
        '
        Me.DonateToolStripMenuItem.Image = My.Resources.Resources.donate16
        Me.DonateToolStripMenuItem.Name = "DonateToolStripMenuItem"
        resources.ApplyResources(Me.DonateToolStripMenuItem, "DonateToolStripMenuItem")
        '
        'BugReportToolStripMenuItem
        '
        Me.BugReportToolStripMenuItem.Image = My.Resources.Resources.bugreport16
        Me.BugReportToolStripMenuItem.Name = "BugReportToolStripMenuItem"
        resources.ApplyResources(Me.BugReportToolStripMenuItem, "BugReportToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.about16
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
        Me.StatusStrip1.SizingGrip = false
        '
        'lblStatusBar
        '
        resources.ApplyResources(Me.lblStatusBar, "lblStatusBar")
        Me.lblStatusBar.Name = "lblStatusBar"
        '
        'tips
        '
        Me.tips.IsBalloon = true
        Me.tips.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tips.ToolTipTitle = "Подсказка"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Name = "Label8"
        Me.tips.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Name = "Label9"
        Me.tips.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'PictureGeo
        '
        resources.ApplyResources(Me.PictureGeo, "PictureGeo")
        Me.PictureGeo.Name = "PictureGeo"
        Me.PictureGeo.TabStop = false
        Me.tips.SetToolTip(Me.PictureGeo, resources.GetString("PictureGeo.ToolTip"))
        '
        'lblResFormula
        '
        resources.ApplyResources(Me.lblResFormula, "lblResFormula")
        Me.lblResFormula.ForeColor = System.Drawing.Color.Gray
        Me.lblResFormula.Name = "lblResFormula"
        Me.tips.SetToolTip(Me.lblResFormula, resources.GetString("lblResFormula.ToolTip"))
        '
        'CalcTabs
        '
        Me.CalcTabs.Controls.Add(Me.tabStart)
        Me.CalcTabs.Controls.Add(Me.tabConverter)
        Me.CalcTabs.Controls.Add(Me.tabGeometry)
        Me.CalcTabs.Controls.Add(Me.tabCalculator)
        Me.CalcTabs.Controls.Add(Me.tabFinance)
        resources.ApplyResources(Me.CalcTabs, "CalcTabs")
        Me.CalcTabs.Name = "CalcTabs"
        Me.CalcTabs.SelectedIndex = 0
        '
        'tabStart
        '
        Me.tabStart.Controls.Add(Me.panelSMain)
        Me.tabStart.Controls.Add(Me.panelSCalc)
        Me.tabStart.Controls.Add(Me.Panel2)
        Me.tabStart.Controls.Add(Me.panelFinance)
        Me.tabStart.Controls.Add(Me.panelGeoCalc)
        Me.tabStart.Controls.Add(Me.panelConv)
        Me.tabStart.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.tabStart, "tabStart")
        Me.tabStart.Name = "tabStart"
        Me.tabStart.UseVisualStyleBackColor = true
        '
        'panelSMain
        '
        Me.panelSMain.Controls.Add(Me.btnDownload)
        Me.panelSMain.Controls.Add(Me.lblCurVers)
        Me.panelSMain.Controls.Add(Me.lblNewVerAvailable)
        Me.panelSMain.Controls.Add(Me.Label21)
        resources.ApplyResources(Me.panelSMain, "panelSMain")
        Me.panelSMain.Name = "panelSMain"
        '
        'btnDownload
        '
        resources.ApplyResources(Me.btnDownload, "btnDownload")
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.TabStop = true
        '
        'lblCurVers
        '
        resources.ApplyResources(Me.lblCurVers, "lblCurVers")
        Me.lblCurVers.Name = "lblCurVers"
        '
        'lblNewVerAvailable
        '
        resources.ApplyResources(Me.lblNewVerAvailable, "lblNewVerAvailable")
        Me.lblNewVerAvailable.Name = "lblNewVerAvailable"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'panelSCalc
        '
        Me.panelSCalc.Controls.Add(Me.panelSCalcs)
        Me.panelSCalc.Controls.Add(Me.Label13)
        Me.panelSCalc.Controls.Add(Me.sllblCalcAll)
        resources.ApplyResources(Me.panelSCalc, "panelSCalc")
        Me.panelSCalc.Name = "panelSCalc"
        '
        'panelSCalcs
        '
        Me.panelSCalcs.Controls.Add(Me.sllblCalcAdvanced)
        Me.panelSCalcs.Controls.Add(Me.sllblSimpleCalc)
        resources.ApplyResources(Me.panelSCalcs, "panelSCalcs")
        Me.panelSCalcs.Name = "panelSCalcs"
        '
        'sllblCalcAdvanced
        '
        resources.ApplyResources(Me.sllblCalcAdvanced, "sllblCalcAdvanced")
        Me.sllblCalcAdvanced.Name = "sllblCalcAdvanced"
        Me.sllblCalcAdvanced.TabStop = true
        '
        'sllblSimpleCalc
        '
        resources.ApplyResources(Me.sllblSimpleCalc, "sllblSimpleCalc")
        Me.sllblSimpleCalc.Name = "sllblSimpleCalc"
        Me.sllblSimpleCalc.TabStop = true
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'sllblCalcAll
        '
        resources.ApplyResources(Me.sllblCalcAll, "sllblCalcAll")
        Me.sllblCalcAll.Name = "sllblCalcAll"
        Me.sllblCalcAll.TabStop = true
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.panelLoadStart)
        Me.Panel2.Controls.Add(Me.panelSHelps)
        Me.Panel2.Controls.Add(Me.panelSHelp)
        Me.Panel2.Controls.Add(Me.llblNewsAll)
        Me.Panel2.Controls.Add(Me.Label11)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'panelLoadStart
        '
        Me.panelLoadStart.Controls.Add(Me.txtDescription)
        Me.panelLoadStart.Controls.Add(Me.pbarDownload)
        resources.ApplyResources(Me.panelLoadStart, "panelLoadStart")
        Me.panelLoadStart.Name = "panelLoadStart"
        '
        'txtDescription
        '
        resources.ApplyResources(Me.txtDescription, "txtDescription")
        Me.txtDescription.Name = "txtDescription"
        '
        'pbarDownload
        '
        resources.ApplyResources(Me.pbarDownload, "pbarDownload")
        Me.pbarDownload.Name = "pbarDownload"
        '
        'panelSHelps
        '
        Me.panelSHelps.Controls.Add(Me.llblCenterHelp)
        Me.panelSHelps.Controls.Add(Me.llblFaq)
        Me.panelSHelps.Controls.Add(Me.llblBugReport)
        Me.panelSHelps.Controls.Add(Me.llblBlog)
        Me.panelSHelps.Controls.Add(Me.panelSVideo)
        Me.panelSHelps.Controls.Add(Me.Label14)
        resources.ApplyResources(Me.panelSHelps, "panelSHelps")
        Me.panelSHelps.Name = "panelSHelps"
        '
        'llblCenterHelp
        '
        resources.ApplyResources(Me.llblCenterHelp, "llblCenterHelp")
        Me.llblCenterHelp.Name = "llblCenterHelp"
        Me.llblCenterHelp.TabStop = true
        '
        'llblFaq
        '
        resources.ApplyResources(Me.llblFaq, "llblFaq")
        Me.llblFaq.Name = "llblFaq"
        Me.llblFaq.TabStop = true
        '
        'llblBugReport
        '
        resources.ApplyResources(Me.llblBugReport, "llblBugReport")
        Me.llblBugReport.Name = "llblBugReport"
        Me.llblBugReport.TabStop = true
        '
        'llblBlog
        '
        resources.ApplyResources(Me.llblBlog, "llblBlog")
        Me.llblBlog.Name = "llblBlog"
        Me.llblBlog.TabStop = true
        '
        'panelSVideo
        '
        Me.panelSVideo.Controls.Add(Me.pbVideo)
        Me.panelSVideo.Controls.Add(Me.lblVideo)
        Me.panelSVideo.Controls.Add(Me.llblVideo)
        resources.ApplyResources(Me.panelSVideo, "panelSVideo")
        Me.panelSVideo.Name = "panelSVideo"
        '
        'pbVideo
        '
        Me.pbVideo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        resources.ApplyResources(Me.pbVideo, "pbVideo")
        Me.pbVideo.Name = "pbVideo"
        Me.pbVideo.TabStop = false
        '
        'lblVideo
        '
        resources.ApplyResources(Me.lblVideo, "lblVideo")
        Me.lblVideo.Name = "lblVideo"
        '
        'llblVideo
        '
        resources.ApplyResources(Me.llblVideo, "llblVideo")
        Me.llblVideo.Name = "llblVideo"
        Me.llblVideo.TabStop = true
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'panelSHelp
        '
        Me.panelSHelp.Controls.Add(Me.Label12)
        Me.panelSHelp.Controls.Add(Me.llblNews3)
        Me.panelSHelp.Controls.Add(Me.llblNews2)
        Me.panelSHelp.Controls.Add(Me.llblNews1)
        resources.ApplyResources(Me.panelSHelp, "panelSHelp")
        Me.panelSHelp.Name = "panelSHelp"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'llblNews3
        '
        resources.ApplyResources(Me.llblNews3, "llblNews3")
        Me.llblNews3.Name = "llblNews3"
        Me.llblNews3.TabStop = true
        '
        'llblNews2
        '
        resources.ApplyResources(Me.llblNews2, "llblNews2")
        Me.llblNews2.Name = "llblNews2"
        Me.llblNews2.TabStop = true
        '
        'llblNews1
        '
        resources.ApplyResources(Me.llblNews1, "llblNews1")
        Me.llblNews1.Name = "llblNews1"
        Me.llblNews1.TabStop = true
        '
        'llblNewsAll
        '
        resources.ApplyResources(Me.llblNewsAll, "llblNewsAll")
        Me.llblNewsAll.Name = "llblNewsAll"
        Me.llblNewsAll.TabStop = true
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'panelFinance
        '
        Me.panelFinance.Controls.Add(Me.panelSCredit)
        Me.panelFinance.Controls.Add(Me.sllblFinanceAll)
        Me.panelFinance.Controls.Add(Me.Label10)
        resources.ApplyResources(Me.panelFinance, "panelFinance")
        Me.panelFinance.Name = "panelFinance"
        '
        'panelSCredit
        '
        Me.panelSCredit.Controls.Add(Me.sllblFinanceValutes)
        Me.panelSCredit.Controls.Add(Me.sllblFinanceCredit)
        resources.ApplyResources(Me.panelSCredit, "panelSCredit")
        Me.panelSCredit.Name = "panelSCredit"
        '
        'sllblFinanceValutes
        '
        resources.ApplyResources(Me.sllblFinanceValutes, "sllblFinanceValutes")
        Me.sllblFinanceValutes.Name = "sllblFinanceValutes"
        Me.sllblFinanceValutes.TabStop = true
        '
        'sllblFinanceCredit
        '
        resources.ApplyResources(Me.sllblFinanceCredit, "sllblFinanceCredit")
        Me.sllblFinanceCredit.Name = "sllblFinanceCredit"
        Me.sllblFinanceCredit.TabStop = true
        '
        'sllblFinanceAll
        '
        resources.ApplyResources(Me.sllblFinanceAll, "sllblFinanceAll")
        Me.sllblFinanceAll.Name = "sllblFinanceAll"
        Me.sllblFinanceAll.TabStop = true
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'panelGeoCalc
        '
        Me.panelGeoCalc.Controls.Add(Me.sllblGeoAll)
        Me.panelGeoCalc.Controls.Add(Me.panelSGeo)
        Me.panelGeoCalc.Controls.Add(Me.Label15)
        resources.ApplyResources(Me.panelGeoCalc, "panelGeoCalc")
        Me.panelGeoCalc.Name = "panelGeoCalc"
        '
        'sllblGeoAll
        '
        resources.ApplyResources(Me.sllblGeoAll, "sllblGeoAll")
        Me.sllblGeoAll.Name = "sllblGeoAll"
        Me.sllblGeoAll.TabStop = true
        '
        'panelSGeo
        '
        Me.panelSGeo.Controls.Add(Me.sllblGeoConus)
        Me.panelSGeo.Controls.Add(Me.sllblGeoRomb)
        Me.panelSGeo.Controls.Add(Me.sllblGeoParall)
        Me.panelSGeo.Controls.Add(Me.sllblGeoTrapets)
        Me.panelSGeo.Controls.Add(Me.sllblGeoTriangle)
        Me.panelSGeo.Controls.Add(Me.sllblGeoOkruzh)
        Me.panelSGeo.Controls.Add(Me.sllblGeoSfera)
        Me.panelSGeo.Controls.Add(Me.sllblGeoCilindr)
        resources.ApplyResources(Me.panelSGeo, "panelSGeo")
        Me.panelSGeo.Name = "panelSGeo"
        '
        'sllblGeoConus
        '
        resources.ApplyResources(Me.sllblGeoConus, "sllblGeoConus")
        Me.sllblGeoConus.Name = "sllblGeoConus"
        Me.sllblGeoConus.TabStop = true
        '
        'sllblGeoRomb
        '
        resources.ApplyResources(Me.sllblGeoRomb, "sllblGeoRomb")
        Me.sllblGeoRomb.Name = "sllblGeoRomb"
        Me.sllblGeoRomb.TabStop = true
        '
        'sllblGeoParall
        '
        resources.ApplyResources(Me.sllblGeoParall, "sllblGeoParall")
        Me.sllblGeoParall.Name = "sllblGeoParall"
        Me.sllblGeoParall.TabStop = true
        '
        'sllblGeoTrapets
        '
        resources.ApplyResources(Me.sllblGeoTrapets, "sllblGeoTrapets")
        Me.sllblGeoTrapets.Name = "sllblGeoTrapets"
        Me.sllblGeoTrapets.TabStop = true
        '
        'sllblGeoTriangle
        '
        resources.ApplyResources(Me.sllblGeoTriangle, "sllblGeoTriangle")
        Me.sllblGeoTriangle.Name = "sllblGeoTriangle"
        Me.sllblGeoTriangle.TabStop = true
        '
        'sllblGeoOkruzh
        '
        resources.ApplyResources(Me.sllblGeoOkruzh, "sllblGeoOkruzh")
        Me.sllblGeoOkruzh.Name = "sllblGeoOkruzh"
        Me.sllblGeoOkruzh.TabStop = true
        '
        'sllblGeoSfera
        '
        resources.ApplyResources(Me.sllblGeoSfera, "sllblGeoSfera")
        Me.sllblGeoSfera.Name = "sllblGeoSfera"
        Me.sllblGeoSfera.TabStop = true
        '
        'sllblGeoCilindr
        '
        resources.ApplyResources(Me.sllblGeoCilindr, "sllblGeoCilindr")
        Me.sllblGeoCilindr.Name = "sllblGeoCilindr"
        Me.sllblGeoCilindr.TabStop = true
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'panelConv
        '
        Me.panelConv.Controls.Add(Me.panelSConv)
        Me.panelConv.Controls.Add(Me.Label18)
        Me.panelConv.Controls.Add(Me.sllblConvAll)
        resources.ApplyResources(Me.panelConv, "panelConv")
        Me.panelConv.Name = "panelConv"
        '
        'panelSConv
        '
        Me.panelSConv.Controls.Add(Me.sllblConvSpeedV)
        Me.panelSConv.Controls.Add(Me.sllblConvInform)
        Me.panelSConv.Controls.Add(Me.sllblConvChemist)
        Me.panelSConv.Controls.Add(Me.sllblConvDvizhen)
        Me.panelSConv.Controls.Add(Me.sllblConvMechanica)
        Me.panelSConv.Controls.Add(Me.sllblConvEnerg)
        Me.panelSConv.Controls.Add(Me.sllblConvTime)
        Me.panelSConv.Controls.Add(Me.sllblConvOther)
        Me.panelSConv.Controls.Add(Me.sllblConvRadio)
        Me.panelSConv.Controls.Add(Me.sllblConvRazmer)
        resources.ApplyResources(Me.panelSConv, "panelSConv")
        Me.panelSConv.Name = "panelSConv"
        '
        'sllblConvSpeedV
        '
        resources.ApplyResources(Me.sllblConvSpeedV, "sllblConvSpeedV")
        Me.sllblConvSpeedV.Name = "sllblConvSpeedV"
        Me.sllblConvSpeedV.TabStop = true
        '
        'sllblConvInform
        '
        resources.ApplyResources(Me.sllblConvInform, "sllblConvInform")
        Me.sllblConvInform.Name = "sllblConvInform"
        Me.sllblConvInform.TabStop = true
        '
        'sllblConvChemist
        '
        resources.ApplyResources(Me.sllblConvChemist, "sllblConvChemist")
        Me.sllblConvChemist.Name = "sllblConvChemist"
        Me.sllblConvChemist.TabStop = true
        '
        'sllblConvDvizhen
        '
        resources.ApplyResources(Me.sllblConvDvizhen, "sllblConvDvizhen")
        Me.sllblConvDvizhen.Name = "sllblConvDvizhen"
        Me.sllblConvDvizhen.TabStop = true
        '
        'sllblConvMechanica
        '
        resources.ApplyResources(Me.sllblConvMechanica, "sllblConvMechanica")
        Me.sllblConvMechanica.Name = "sllblConvMechanica"
        Me.sllblConvMechanica.TabStop = true
        '
        'sllblConvEnerg
        '
        resources.ApplyResources(Me.sllblConvEnerg, "sllblConvEnerg")
        Me.sllblConvEnerg.Name = "sllblConvEnerg"
        Me.sllblConvEnerg.TabStop = true
        '
        'sllblConvTime
        '
        resources.ApplyResources(Me.sllblConvTime, "sllblConvTime")
        Me.sllblConvTime.Name = "sllblConvTime"
        Me.sllblConvTime.TabStop = true
        '
        'sllblConvOther
        '
        resources.ApplyResources(Me.sllblConvOther, "sllblConvOther")
        Me.sllblConvOther.Name = "sllblConvOther"
        Me.sllblConvOther.TabStop = true
        '
        'sllblConvRadio
        '
        resources.ApplyResources(Me.sllblConvRadio, "sllblConvRadio")
        Me.sllblConvRadio.Name = "sllblConvRadio"
        Me.sllblConvRadio.TabStop = true
        '
        'sllblConvRazmer
        '
        resources.ApplyResources(Me.sllblConvRazmer, "sllblConvRazmer")
        Me.sllblConvRazmer.Name = "sllblConvRazmer"
        Me.sllblConvRazmer.TabStop = true
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'sllblConvAll
        '
        resources.ApplyResources(Me.sllblConvAll, "sllblConvAll")
        Me.sllblConvAll.Name = "sllblConvAll"
        Me.sllblConvAll.TabStop = true
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = false
        '
        'tabConverter
        '
        Me.tabConverter.Controls.Add(Me.panelConv2)
        Me.tabConverter.Controls.Add(Me.panelConv1)
        resources.ApplyResources(Me.tabConverter, "tabConverter")
        Me.tabConverter.Name = "tabConverter"
        Me.tabConverter.UseVisualStyleBackColor = true
        '
        'panelConv2
        '
        Me.panelConv2.Controls.Add(Me.TableLayoutPanel1)
        resources.ApplyResources(Me.panelConv2, "panelConv2")
        Me.panelConv2.Name = "panelConv2"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.cbConv, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName3, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName2, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName1, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Result11, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Result112, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Result10, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Result9, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Result8, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Result7, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Result6, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Result5, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Result4, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Result3, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Result1, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Result2, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName4, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName5, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName6, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName7, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName8, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName9, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName10, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName11, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultName112, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ValueConv, 1, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'cbConv
        '
        resources.ApplyResources(Me.cbConv, "cbConv")
        Me.cbConv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbConv.FormattingEnabled = true
        Me.cbConv.Items.AddRange(New Object() {resources.GetString("cbConv.Items")})
        Me.cbConv.Name = "cbConv"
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
        'Result11
        '
        Me.Result11.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result11, "Result11")
        Me.Result11.Name = "Result11"
        Me.Result11.ReadOnly = true
        '
        'Result112
        '
        Me.Result112.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result112, "Result112")
        Me.Result112.Name = "Result112"
        Me.Result112.ReadOnly = true
        '
        'Result10
        '
        Me.Result10.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result10, "Result10")
        Me.Result10.Name = "Result10"
        Me.Result10.ReadOnly = true
        '
        'Result9
        '
        Me.Result9.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result9, "Result9")
        Me.Result9.Name = "Result9"
        Me.Result9.ReadOnly = true
        '
        'Result8
        '
        Me.Result8.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result8, "Result8")
        Me.Result8.Name = "Result8"
        Me.Result8.ReadOnly = true
        '
        'Result7
        '
        Me.Result7.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result7, "Result7")
        Me.Result7.Name = "Result7"
        Me.Result7.ReadOnly = true
        '
        'Result6
        '
        Me.Result6.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result6, "Result6")
        Me.Result6.Name = "Result6"
        Me.Result6.ReadOnly = true
        '
        'Result5
        '
        Me.Result5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result5, "Result5")
        Me.Result5.Name = "Result5"
        Me.Result5.ReadOnly = true
        '
        'Result4
        '
        Me.Result4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result4, "Result4")
        Me.Result4.Name = "Result4"
        Me.Result4.ReadOnly = true
        '
        'Result3
        '
        Me.Result3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result3, "Result3")
        Me.Result3.Name = "Result3"
        Me.Result3.ReadOnly = true
        '
        'Result1
        '
        Me.Result1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result1, "Result1")
        Me.Result1.Name = "Result1"
        Me.Result1.ReadOnly = true
        '
        'Result2
        '
        Me.Result2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result2, "Result2")
        Me.Result2.Name = "Result2"
        Me.Result2.ReadOnly = true
        '
        'ResultName4
        '
        resources.ApplyResources(Me.ResultName4, "ResultName4")
        Me.ResultName4.Name = "ResultName4"
        '
        'ResultName5
        '
        resources.ApplyResources(Me.ResultName5, "ResultName5")
        Me.ResultName5.Name = "ResultName5"
        '
        'ResultName6
        '
        resources.ApplyResources(Me.ResultName6, "ResultName6")
        Me.ResultName6.Name = "ResultName6"
        '
        'ResultName7
        '
        resources.ApplyResources(Me.ResultName7, "ResultName7")
        Me.ResultName7.Name = "ResultName7"
        '
        'ResultName8
        '
        resources.ApplyResources(Me.ResultName8, "ResultName8")
        Me.ResultName8.Name = "ResultName8"
        '
        'ResultName9
        '
        resources.ApplyResources(Me.ResultName9, "ResultName9")
        Me.ResultName9.Name = "ResultName9"
        '
        'ResultName10
        '
        resources.ApplyResources(Me.ResultName10, "ResultName10")
        Me.ResultName10.Name = "ResultName10"
        '
        'ResultName11
        '
        resources.ApplyResources(Me.ResultName11, "ResultName11")
        Me.ResultName11.Name = "ResultName11"
        '
        'ResultName112
        '
        resources.ApplyResources(Me.ResultName112, "ResultName112")
        Me.ResultName112.Name = "ResultName112"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox1, 2)
        Me.GroupBox1.Name = "GroupBox1"
        '
        'ValueConv
        '
        resources.ApplyResources(Me.ValueConv, "ValueConv")
        Me.ValueConv.Name = "ValueConv"
        '
        'panelConv1
        '
        Me.panelConv1.Controls.Add(Me.TableLayoutPanel2)
        resources.ApplyResources(Me.panelConv1, "panelConv1")
        Me.panelConv1.Name = "panelConv1"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.cbFilterConv, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ListBox1, 0, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'cbFilterConv
        '
        resources.ApplyResources(Me.cbFilterConv, "cbFilterConv")
        Me.cbFilterConv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilterConv.FormattingEnabled = true
        Me.cbFilterConv.Items.AddRange(New Object() {resources.GetString("cbFilterConv.Items"), resources.GetString("cbFilterConv.Items1"), resources.GetString("cbFilterConv.Items2"), resources.GetString("cbFilterConv.Items3"), resources.GetString("cbFilterConv.Items4"), resources.GetString("cbFilterConv.Items5"), resources.GetString("cbFilterConv.Items6"), resources.GetString("cbFilterConv.Items7"), resources.GetString("cbFilterConv.Items8"), resources.GetString("cbFilterConv.Items9"), resources.GetString("cbFilterConv.Items10")})
        Me.cbFilterConv.Name = "cbFilterConv"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Name = "Label5"
        '
        'ListBox1
        '
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.FormattingEnabled = true
        Me.ListBox1.Items.AddRange(New Object() {resources.GetString("ListBox1.Items"), resources.GetString("ListBox1.Items1"), resources.GetString("ListBox1.Items2"), resources.GetString("ListBox1.Items3"), resources.GetString("ListBox1.Items4"), resources.GetString("ListBox1.Items5"), resources.GetString("ListBox1.Items6"), resources.GetString("ListBox1.Items7"), resources.GetString("ListBox1.Items8"), resources.GetString("ListBox1.Items9"), resources.GetString("ListBox1.Items10"), resources.GetString("ListBox1.Items11"), resources.GetString("ListBox1.Items12"), resources.GetString("ListBox1.Items13"), resources.GetString("ListBox1.Items14"), resources.GetString("ListBox1.Items15"), resources.GetString("ListBox1.Items16"), resources.GetString("ListBox1.Items17"), resources.GetString("ListBox1.Items18"), resources.GetString("ListBox1.Items19"), resources.GetString("ListBox1.Items20")})
        Me.ListBox1.Name = "ListBox1"
        '
        'tabGeometry
        '
        Me.tabGeometry.Controls.Add(Me.gbPicture)
        Me.tabGeometry.Controls.Add(Me.panelGeo2)
        Me.tabGeometry.Controls.Add(Me.panelGeo1)
        resources.ApplyResources(Me.tabGeometry, "tabGeometry")
        Me.tabGeometry.Name = "tabGeometry"
        Me.tabGeometry.UseVisualStyleBackColor = true
        '
        'gbPicture
        '
        Me.gbPicture.Controls.Add(Me.lblPicGeo3)
        Me.gbPicture.Controls.Add(Me.lblPicGeo2)
        Me.gbPicture.Controls.Add(Me.lblPicGeo1)
        Me.gbPicture.Controls.Add(Me.PictureGeo)
        resources.ApplyResources(Me.gbPicture, "gbPicture")
        Me.gbPicture.Name = "gbPicture"
        '
        'lblPicGeo3
        '
        resources.ApplyResources(Me.lblPicGeo3, "lblPicGeo3")
        Me.lblPicGeo3.Name = "lblPicGeo3"
        '
        'lblPicGeo2
        '
        resources.ApplyResources(Me.lblPicGeo2, "lblPicGeo2")
        Me.lblPicGeo2.Name = "lblPicGeo2"
        '
        'lblPicGeo1
        '
        resources.ApplyResources(Me.lblPicGeo1, "lblPicGeo1")
        Me.lblPicGeo1.Name = "lblPicGeo1"
        '
        'panelGeo2
        '
        Me.panelGeo2.Controls.Add(Me.TableLayoutPanel3)
        resources.ApplyResources(Me.panelGeo2, "panelGeo2")
        Me.panelGeo2.Name = "panelGeo2"
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.Result52, 1, 12)
        Me.TableLayoutPanel3.Controls.Add(Me.ValueName3, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPicture, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Result42, 1, 11)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFormalName2, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Result32, 1, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.ResultName52, 0, 12)
        Me.TableLayoutPanel3.Controls.Add(Me.Result22, 1, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.ResultName22, 0, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.ResultName42, 0, 11)
        Me.TableLayoutPanel3.Controls.Add(Me.ValueName2, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.ResultName32, 0, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.cbFormalList, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ValueName1, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFormalName, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ResultName12, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.cbFormalList2, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Result12, 1, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.Value32, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Value12, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Value22, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.lblGeoKnow, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblResGeoName, 0, 7)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'Result52
        '
        Me.Result52.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result52, "Result52")
        Me.Result52.Name = "Result52"
        Me.Result52.ReadOnly = true
        '
        'ValueName3
        '
        resources.ApplyResources(Me.ValueName3, "ValueName3")
        Me.ValueName3.Name = "ValueName3"
        '
        'lblPicture
        '
        resources.ApplyResources(Me.lblPicture, "lblPicture")
        Me.lblPicture.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPicture.Name = "lblPicture"
        '
        'Result42
        '
        Me.Result42.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result42, "Result42")
        Me.Result42.Name = "Result42"
        Me.Result42.ReadOnly = true
        '
        'lblFormalName2
        '
        resources.ApplyResources(Me.lblFormalName2, "lblFormalName2")
        Me.lblFormalName2.Name = "lblFormalName2"
        '
        'Result32
        '
        Me.Result32.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result32, "Result32")
        Me.Result32.Name = "Result32"
        Me.Result32.ReadOnly = true
        '
        'ResultName52
        '
        resources.ApplyResources(Me.ResultName52, "ResultName52")
        Me.ResultName52.Name = "ResultName52"
        '
        'Result22
        '
        Me.Result22.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result22, "Result22")
        Me.Result22.Name = "Result22"
        Me.Result22.ReadOnly = true
        '
        'ResultName22
        '
        resources.ApplyResources(Me.ResultName22, "ResultName22")
        Me.ResultName22.Name = "ResultName22"
        '
        'ResultName42
        '
        resources.ApplyResources(Me.ResultName42, "ResultName42")
        Me.ResultName42.Name = "ResultName42"
        '
        'ValueName2
        '
        resources.ApplyResources(Me.ValueName2, "ValueName2")
        Me.ValueName2.Name = "ValueName2"
        '
        'ResultName32
        '
        resources.ApplyResources(Me.ResultName32, "ResultName32")
        Me.ResultName32.Name = "ResultName32"
        '
        'cbFormalList
        '
        resources.ApplyResources(Me.cbFormalList, "cbFormalList")
        Me.cbFormalList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormalList.FormattingEnabled = true
        Me.cbFormalList.Name = "cbFormalList"
        '
        'ValueName1
        '
        resources.ApplyResources(Me.ValueName1, "ValueName1")
        Me.ValueName1.Name = "ValueName1"
        '
        'lblFormalName
        '
        resources.ApplyResources(Me.lblFormalName, "lblFormalName")
        Me.lblFormalName.Name = "lblFormalName"
        '
        'ResultName12
        '
        resources.ApplyResources(Me.ResultName12, "ResultName12")
        Me.ResultName12.Name = "ResultName12"
        '
        'cbFormalList2
        '
        resources.ApplyResources(Me.cbFormalList2, "cbFormalList2")
        Me.cbFormalList2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormalList2.DropDownWidth = 400
        Me.cbFormalList2.FormattingEnabled = true
        Me.cbFormalList2.Name = "cbFormalList2"
        '
        'Result12
        '
        Me.Result12.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Result12, "Result12")
        Me.Result12.Name = "Result12"
        Me.Result12.ReadOnly = true
        '
        'Value32
        '
        resources.ApplyResources(Me.Value32, "Value32")
        Me.Value32.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.Value32.Name = "Value32"
        '
        'Value12
        '
        resources.ApplyResources(Me.Value12, "Value12")
        Me.Value12.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.Value12.Name = "Value12"
        '
        'Value22
        '
        resources.ApplyResources(Me.Value22, "Value22")
        Me.Value22.Maximum = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.Value22.Name = "Value22"
        '
        'lblGeoKnow
        '
        resources.ApplyResources(Me.lblGeoKnow, "lblGeoKnow")
        Me.TableLayoutPanel3.SetColumnSpan(Me.lblGeoKnow, 2)
        Me.lblGeoKnow.Name = "lblGeoKnow"
        '
        'lblResGeoName
        '
        resources.ApplyResources(Me.lblResGeoName, "lblResGeoName")
        Me.lblResGeoName.Name = "lblResGeoName"
        '
        'panelGeo1
        '
        Me.panelGeo1.Controls.Add(Me.ListBox2)
        resources.ApplyResources(Me.panelGeo1, "panelGeo1")
        Me.panelGeo1.Name = "panelGeo1"
        '
        'ListBox2
        '
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.FormattingEnabled = true
        Me.ListBox2.Items.AddRange(New Object() {resources.GetString("ListBox2.Items"), resources.GetString("ListBox2.Items1"), resources.GetString("ListBox2.Items2"), resources.GetString("ListBox2.Items3"), resources.GetString("ListBox2.Items4"), resources.GetString("ListBox2.Items5"), resources.GetString("ListBox2.Items6"), resources.GetString("ListBox2.Items7")})
        Me.ListBox2.Name = "ListBox2"
        '
        'tabCalculator
        '
        Me.tabCalculator.Controls.Add(Me.tcCalcs)
        resources.ApplyResources(Me.tabCalculator, "tabCalculator")
        Me.tabCalculator.Name = "tabCalculator"
        Me.tabCalculator.UseVisualStyleBackColor = true
        '
        'tcCalcs
        '
        Me.tcCalcs.Controls.Add(Me.tpStringCalc)
        Me.tcCalcs.Controls.Add(Me.tpAdvancedCalc)
        resources.ApplyResources(Me.tcCalcs, "tcCalcs")
        Me.tcCalcs.Name = "tcCalcs"
        Me.tcCalcs.SelectedIndex = 0
        '
        'tpStringCalc
        '
        Me.tpStringCalc.Controls.Add(Me.panelStringCalc)
        resources.ApplyResources(Me.tpStringCalc, "tpStringCalc")
        Me.tpStringCalc.Name = "tpStringCalc"
        Me.tpStringCalc.UseVisualStyleBackColor = true
        '
        'panelStringCalc
        '
        Me.panelStringCalc.Controls.Add(Me.panelCalcStr0)
        Me.panelStringCalc.Controls.Add(Me.panelCalcStr1)
        Me.panelStringCalc.Controls.Add(Me.panelCalcStr2)
        resources.ApplyResources(Me.panelStringCalc, "panelStringCalc")
        Me.panelStringCalc.Name = "panelStringCalc"
        '
        'panelCalcStr0
        '
        Me.panelCalcStr0.Controls.Add(Me.txtResultString)
        Me.panelCalcStr0.Controls.Add(Me.lblResFormula)
        resources.ApplyResources(Me.panelCalcStr0, "panelCalcStr0")
        Me.panelCalcStr0.Name = "panelCalcStr0"
        '
        'txtResultString
        '
        resources.ApplyResources(Me.txtResultString, "txtResultString")
        Me.txtResultString.Name = "txtResultString"
        '
        'panelCalcStr1
        '
        Me.panelCalcStr1.Controls.Add(Me.TableLayoutPanel6)
        resources.ApplyResources(Me.panelCalcStr1, "panelCalcStr1")
        Me.panelCalcStr1.Name = "panelCalcStr1"
        '
        'TableLayoutPanel6
        '
        resources.ApplyResources(Me.TableLayoutPanel6, "TableLayoutPanel6")
        Me.TableLayoutPanel6.Controls.Add(Me.btnUnDelString, 4, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.btnEraseString, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btnBackString, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btn3String, 2, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.btn2String, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.btn6String, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.btn5String, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.btnUmnoString, 3, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.btnLeftString, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btnRightString, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btn4String, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.btnDelString, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.btnUpString, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btn7String, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.btn1String, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.btn0String, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.btn8String, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.btn9String, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.btnModString, 4, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.btnResultString, 3, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.btnDotString, 2, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.btnPlusString, 3, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.btnMinusString, 4, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        '
        'btnUnDelString
        '
        resources.ApplyResources(Me.btnUnDelString, "btnUnDelString")
        Me.btnUnDelString.Name = "btnUnDelString"
        Me.btnUnDelString.UseVisualStyleBackColor = true
        '
        'btnEraseString
        '
        Me.btnEraseString.BackColor = System.Drawing.Color.PeachPuff
        resources.ApplyResources(Me.btnEraseString, "btnEraseString")
        Me.btnEraseString.Name = "btnEraseString"
        Me.btnEraseString.UseVisualStyleBackColor = false
        '
        'btnBackString
        '
        resources.ApplyResources(Me.btnBackString, "btnBackString")
        Me.btnBackString.Image = My.Resources.Resources.back
        Me.btnBackString.Name = "btnBackString"
        Me.btnBackString.UseVisualStyleBackColor = true
        '
        'btn3String
        '
        resources.ApplyResources(Me.btn3String, "btn3String")
        Me.btn3String.Name = "btn3String"
        Me.btn3String.UseVisualStyleBackColor = true
        '
        'btn2String
        '
        resources.ApplyResources(Me.btn2String, "btn2String")
        Me.btn2String.Name = "btn2String"
        Me.btn2String.UseVisualStyleBackColor = true
        '
        'btn6String
        '
        resources.ApplyResources(Me.btn6String, "btn6String")
        Me.btn6String.Name = "btn6String"
        Me.btn6String.UseVisualStyleBackColor = true
        '
        'btn5String
        '
        resources.ApplyResources(Me.btn5String, "btn5String")
        Me.btn5String.Name = "btn5String"
        Me.btn5String.UseVisualStyleBackColor = true
        '
        'btnUmnoString
        '
        resources.ApplyResources(Me.btnUmnoString, "btnUmnoString")
        Me.btnUmnoString.Name = "btnUmnoString"
        Me.btnUmnoString.UseVisualStyleBackColor = true
        '
        'btnLeftString
        '
        resources.ApplyResources(Me.btnLeftString, "btnLeftString")
        Me.btnLeftString.Name = "btnLeftString"
        Me.btnLeftString.UseVisualStyleBackColor = true
        '
        'btnRightString
        '
        resources.ApplyResources(Me.btnRightString, "btnRightString")
        Me.btnRightString.Name = "btnRightString"
        Me.btnRightString.UseVisualStyleBackColor = true
        '
        'btn4String
        '
        resources.ApplyResources(Me.btn4String, "btn4String")
        Me.btn4String.Name = "btn4String"
        Me.btn4String.UseVisualStyleBackColor = true
        '
        'btnDelString
        '
        resources.ApplyResources(Me.btnDelString, "btnDelString")
        Me.btnDelString.Name = "btnDelString"
        Me.btnDelString.UseVisualStyleBackColor = true
        '
        'btnUpString
        '
        resources.ApplyResources(Me.btnUpString, "btnUpString")
        Me.btnUpString.Name = "btnUpString"
        Me.btnUpString.UseVisualStyleBackColor = true
        '
        'btn7String
        '
        resources.ApplyResources(Me.btn7String, "btn7String")
        Me.btn7String.Name = "btn7String"
        Me.btn7String.UseVisualStyleBackColor = true
        '
        'btn1String
        '
        resources.ApplyResources(Me.btn1String, "btn1String")
        Me.btn1String.Name = "btn1String"
        Me.btn1String.UseVisualStyleBackColor = true
        '
        'btn0String
        '
        Me.TableLayoutPanel6.SetColumnSpan(Me.btn0String, 2)
        resources.ApplyResources(Me.btn0String, "btn0String")
        Me.btn0String.Name = "btn0String"
        Me.btn0String.UseVisualStyleBackColor = true
        '
        'btn8String
        '
        resources.ApplyResources(Me.btn8String, "btn8String")
        Me.btn8String.Name = "btn8String"
        Me.btn8String.UseVisualStyleBackColor = true
        '
        'btn9String
        '
        resources.ApplyResources(Me.btn9String, "btn9String")
        Me.btn9String.Name = "btn9String"
        Me.btn9String.UseVisualStyleBackColor = true
        '
        'btnModString
        '
        resources.ApplyResources(Me.btnModString, "btnModString")
        Me.btnModString.Name = "btnModString"
        Me.btnModString.UseVisualStyleBackColor = true
        '
        'btnResultString
        '
        Me.TableLayoutPanel6.SetColumnSpan(Me.btnResultString, 2)
        resources.ApplyResources(Me.btnResultString, "btnResultString")
        Me.btnResultString.Name = "btnResultString"
        Me.btnResultString.UseVisualStyleBackColor = true
        '
        'btnDotString
        '
        resources.ApplyResources(Me.btnDotString, "btnDotString")
        Me.btnDotString.Name = "btnDotString"
        Me.btnDotString.UseVisualStyleBackColor = true
        '
        'btnPlusString
        '
        resources.ApplyResources(Me.btnPlusString, "btnPlusString")
        Me.btnPlusString.Name = "btnPlusString"
        Me.btnPlusString.UseVisualStyleBackColor = true
        '
        'btnMinusString
        '
        resources.ApplyResources(Me.btnMinusString, "btnMinusString")
        Me.btnMinusString.Name = "btnMinusString"
        Me.btnMinusString.UseVisualStyleBackColor = true
        '
        'panelCalcStr2
        '
        Me.panelCalcStr2.Controls.Add(Me.btnCalcStringListErase)
        Me.panelCalcStr2.Controls.Add(Me.Label16)
        Me.panelCalcStr2.Controls.Add(Me.lvCalcString)
        resources.ApplyResources(Me.panelCalcStr2, "panelCalcStr2")
        Me.panelCalcStr2.Name = "panelCalcStr2"
        '
        'btnCalcStringListErase
        '
        Me.btnCalcStringListErase.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.btnCalcStringListErase, "btnCalcStringListErase")
        Me.btnCalcStringListErase.Name = "btnCalcStringListErase"
        Me.btnCalcStringListErase.UseVisualStyleBackColor = true
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'lvCalcString
        '
        Me.lvCalcString.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chNum, Me.chValueS, Me.chResultS})
        resources.ApplyResources(Me.lvCalcString, "lvCalcString")
        Me.lvCalcString.FullRowSelect = true
        Me.lvCalcString.GridLines = true
        Me.lvCalcString.Name = "lvCalcString"
        Me.lvCalcString.UseCompatibleStateImageBehavior = false
        Me.lvCalcString.View = System.Windows.Forms.View.Details
        '
        'chNum
        '
        resources.ApplyResources(Me.chNum, "chNum")
        '
        'chValueS
        '
        resources.ApplyResources(Me.chValueS, "chValueS")
        '
        'chResultS
        '
        resources.ApplyResources(Me.chResultS, "chResultS")
        '
        'tpAdvancedCalc
        '
        Me.tpAdvancedCalc.Controls.Add(Me.panelAdvancedCalc)
        resources.ApplyResources(Me.tpAdvancedCalc, "tpAdvancedCalc")
        Me.tpAdvancedCalc.Name = "tpAdvancedCalc"
        Me.tpAdvancedCalc.UseVisualStyleBackColor = true
        '
        'panelAdvancedCalc
        '
        Me.panelAdvancedCalc.Controls.Add(Me.panelCalcA2)
        Me.panelAdvancedCalc.Controls.Add(Me.panelCalcA1)
        resources.ApplyResources(Me.panelAdvancedCalc, "panelAdvancedCalc")
        Me.panelAdvancedCalc.Name = "panelAdvancedCalc"
        '
        'panelCalcA2
        '
        Me.panelCalcA2.Controls.Add(Me.txtResult)
        resources.ApplyResources(Me.panelCalcA2, "panelCalcA2")
        Me.panelCalcA2.Name = "panelCalcA2"
        '
        'txtResult
        '
        resources.ApplyResources(Me.txtResult, "txtResult")
        Me.txtResult.Name = "txtResult"
        '
        'panelCalcA1
        '
        Me.panelCalcA1.Controls.Add(Me.tlpAdvancedCalc)
        resources.ApplyResources(Me.panelCalcA1, "panelCalcA1")
        Me.panelCalcA1.Name = "panelCalcA1"
        '
        'tlpAdvancedCalc
        '
        resources.ApplyResources(Me.tlpAdvancedCalc, "tlpAdvancedCalc")
        Me.tlpAdvancedCalc.Controls.Add(Me.btnPercentC, 3, 4)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdErase, 0, 0)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdN1, 7, 4)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdBack, 1, 0)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdAtn, 6, 4)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdRnd, 5, 4)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdPlusMinus, 2, 0)
        Me.tlpAdvancedCalc.Controls.Add(Me.Button1, 4, 4)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdDelen, 3, 0)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdLog10, 7, 2)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdResult, 2, 4)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdDelen2, 4, 0)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdMod, 5, 0)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdDot, 1, 4)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdLn, 7, 3)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd0, 0, 4)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdPi, 7, 0)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdSqr, 5, 1)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdSin, 6, 0)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdCtg, 6, 3)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd7, 0, 1)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd8, 1, 1)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdSqrY, 5, 3)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdXY, 4, 3)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd3, 2, 3)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdPlus, 3, 3)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd9, 2, 1)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd2, 1, 3)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdUmnozh, 3, 1)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd1, 0, 3)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdX2, 4, 1)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdCos, 6, 1)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd1x, 7, 1)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdTan, 6, 2)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd4, 0, 2)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdSqr3, 5, 2)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdMinus, 3, 2)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmdX3, 4, 2)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd5, 1, 2)
        Me.tlpAdvancedCalc.Controls.Add(Me.cmd6, 2, 2)
        Me.tlpAdvancedCalc.Name = "tlpAdvancedCalc"
        '
        'btnPercentC
        '
        resources.ApplyResources(Me.btnPercentC, "btnPercentC")
        Me.btnPercentC.Name = "btnPercentC"
        Me.btnPercentC.UseVisualStyleBackColor = true
        '
        'cmdErase
        '
        Me.cmdErase.BackColor = System.Drawing.Color.PeachPuff
        resources.ApplyResources(Me.cmdErase, "cmdErase")
        Me.cmdErase.Name = "cmdErase"
        Me.cmdErase.UseVisualStyleBackColor = false
        '
        'cmdN1
        '
        resources.ApplyResources(Me.cmdN1, "cmdN1")
        Me.cmdN1.Name = "cmdN1"
        Me.cmdN1.UseVisualStyleBackColor = true
        '
        'cmdBack
        '
        resources.ApplyResources(Me.cmdBack, "cmdBack")
        Me.cmdBack.Image = My.Resources.Resources.back
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.UseVisualStyleBackColor = true
        '
        'cmdAtn
        '
        resources.ApplyResources(Me.cmdAtn, "cmdAtn")
        Me.cmdAtn.Name = "cmdAtn"
        Me.cmdAtn.UseVisualStyleBackColor = true
        '
        'cmdRnd
        '
        resources.ApplyResources(Me.cmdRnd, "cmdRnd")
        Me.cmdRnd.Name = "cmdRnd"
        Me.cmdRnd.UseVisualStyleBackColor = true
        '
        'cmdPlusMinus
        '
        resources.ApplyResources(Me.cmdPlusMinus, "cmdPlusMinus")
        Me.cmdPlusMinus.Name = "cmdPlusMinus"
        Me.cmdPlusMinus.UseVisualStyleBackColor = true
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'cmdDelen
        '
        resources.ApplyResources(Me.cmdDelen, "cmdDelen")
        Me.cmdDelen.Name = "cmdDelen"
        Me.cmdDelen.UseVisualStyleBackColor = true
        '
        'cmdLog10
        '
        resources.ApplyResources(Me.cmdLog10, "cmdLog10")
        Me.cmdLog10.Name = "cmdLog10"
        Me.cmdLog10.UseVisualStyleBackColor = true
        '
        'cmdResult
        '
        resources.ApplyResources(Me.cmdResult, "cmdResult")
        Me.cmdResult.Name = "cmdResult"
        Me.cmdResult.UseVisualStyleBackColor = true
        '
        'cmdDelen2
        '
        resources.ApplyResources(Me.cmdDelen2, "cmdDelen2")
        Me.cmdDelen2.Name = "cmdDelen2"
        Me.cmdDelen2.UseVisualStyleBackColor = true
        '
        'cmdMod
        '
        resources.ApplyResources(Me.cmdMod, "cmdMod")
        Me.cmdMod.Name = "cmdMod"
        Me.cmdMod.UseVisualStyleBackColor = true
        '
        'cmdDot
        '
        resources.ApplyResources(Me.cmdDot, "cmdDot")
        Me.cmdDot.Name = "cmdDot"
        Me.cmdDot.UseVisualStyleBackColor = true
        '
        'cmdLn
        '
        resources.ApplyResources(Me.cmdLn, "cmdLn")
        Me.cmdLn.Name = "cmdLn"
        Me.cmdLn.UseVisualStyleBackColor = true
        '
        'cmd0
        '
        resources.ApplyResources(Me.cmd0, "cmd0")
        Me.cmd0.Name = "cmd0"
        Me.cmd0.UseVisualStyleBackColor = true
        '
        'cmdPi
        '
        resources.ApplyResources(Me.cmdPi, "cmdPi")
        Me.cmdPi.Name = "cmdPi"
        Me.cmdPi.UseVisualStyleBackColor = true
        '
        'cmdSqr
        '
        resources.ApplyResources(Me.cmdSqr, "cmdSqr")
        Me.cmdSqr.Image = My.Resources.Resources.sqrt
        Me.cmdSqr.Name = "cmdSqr"
        Me.cmdSqr.UseVisualStyleBackColor = true
        '
        'cmdSin
        '
        resources.ApplyResources(Me.cmdSin, "cmdSin")
        Me.cmdSin.Name = "cmdSin"
        Me.cmdSin.UseVisualStyleBackColor = true
        '
        'cmdCtg
        '
        resources.ApplyResources(Me.cmdCtg, "cmdCtg")
        Me.cmdCtg.Name = "cmdCtg"
        Me.cmdCtg.UseVisualStyleBackColor = true
        '
        'cmd7
        '
        resources.ApplyResources(Me.cmd7, "cmd7")
        Me.cmd7.Name = "cmd7"
        Me.cmd7.UseVisualStyleBackColor = true
        '
        'cmd8
        '
        resources.ApplyResources(Me.cmd8, "cmd8")
        Me.cmd8.Name = "cmd8"
        Me.cmd8.UseVisualStyleBackColor = true
        '
        'cmdSqrY
        '
        resources.ApplyResources(Me.cmdSqrY, "cmdSqrY")
        Me.cmdSqrY.Image = My.Resources.Resources.Ysqrt
        Me.cmdSqrY.Name = "cmdSqrY"
        Me.cmdSqrY.UseVisualStyleBackColor = true
        '
        'cmdXY
        '
        resources.ApplyResources(Me.cmdXY, "cmdXY")
        Me.cmdXY.Image = My.Resources.Resources.xofy
        Me.cmdXY.Name = "cmdXY"
        Me.cmdXY.UseVisualStyleBackColor = true
        '
        'cmd3
        '
        resources.ApplyResources(Me.cmd3, "cmd3")
        Me.cmd3.Name = "cmd3"
        Me.cmd3.UseVisualStyleBackColor = true
        '
        'cmdPlus
        '
        resources.ApplyResources(Me.cmdPlus, "cmdPlus")
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.UseVisualStyleBackColor = true
        '
        'cmd9
        '
        resources.ApplyResources(Me.cmd9, "cmd9")
        Me.cmd9.Name = "cmd9"
        Me.cmd9.UseVisualStyleBackColor = true
        '
        'cmd2
        '
        resources.ApplyResources(Me.cmd2, "cmd2")
        Me.cmd2.Name = "cmd2"
        Me.cmd2.UseVisualStyleBackColor = true
        '
        'cmdUmnozh
        '
        resources.ApplyResources(Me.cmdUmnozh, "cmdUmnozh")
        Me.cmdUmnozh.Name = "cmdUmnozh"
        Me.cmdUmnozh.UseVisualStyleBackColor = true
        '
        'cmd1
        '
        resources.ApplyResources(Me.cmd1, "cmd1")
        Me.cmd1.Name = "cmd1"
        Me.cmd1.UseVisualStyleBackColor = true
        '
        'cmdX2
        '
        Me.cmdX2.BackgroundImage = My.Resources.Resources.upx2
        resources.ApplyResources(Me.cmdX2, "cmdX2")
        Me.cmdX2.Name = "cmdX2"
        Me.cmdX2.UseVisualStyleBackColor = true
        '
        'cmdCos
        '
        resources.ApplyResources(Me.cmdCos, "cmdCos")
        Me.cmdCos.Name = "cmdCos"
        Me.cmdCos.UseVisualStyleBackColor = true
        '
        'cmd1x
        '
        resources.ApplyResources(Me.cmd1x, "cmd1x")
        Me.cmd1x.Name = "cmd1x"
        Me.cmd1x.UseVisualStyleBackColor = true
        '
        'cmdTan
        '
        resources.ApplyResources(Me.cmdTan, "cmdTan")
        Me.cmdTan.Name = "cmdTan"
        Me.cmdTan.UseVisualStyleBackColor = true
        '
        'cmd4
        '
        resources.ApplyResources(Me.cmd4, "cmd4")
        Me.cmd4.Name = "cmd4"
        Me.cmd4.UseVisualStyleBackColor = true
        '
        'cmdSqr3
        '
        resources.ApplyResources(Me.cmdSqr3, "cmdSqr3")
        Me.cmdSqr3.Image = My.Resources.Resources.a3sqrt
        Me.cmdSqr3.Name = "cmdSqr3"
        Me.cmdSqr3.UseVisualStyleBackColor = true
        '
        'cmdMinus
        '
        resources.ApplyResources(Me.cmdMinus, "cmdMinus")
        Me.cmdMinus.Name = "cmdMinus"
        Me.cmdMinus.UseVisualStyleBackColor = true
        '
        'cmdX3
        '
        Me.cmdX3.BackgroundImage = My.Resources.Resources.upx3
        resources.ApplyResources(Me.cmdX3, "cmdX3")
        Me.cmdX3.Name = "cmdX3"
        Me.cmdX3.UseVisualStyleBackColor = true
        '
        'cmd5
        '
        resources.ApplyResources(Me.cmd5, "cmd5")
        Me.cmd5.Name = "cmd5"
        Me.cmd5.UseVisualStyleBackColor = true
        '
        'cmd6
        '
        resources.ApplyResources(Me.cmd6, "cmd6")
        Me.cmd6.Name = "cmd6"
        Me.cmd6.UseVisualStyleBackColor = true
        '
        'tabFinance
        '
        Me.tabFinance.Controls.Add(Me.panelFin1)
        Me.tabFinance.Controls.Add(Me.panelCredit)
        Me.tabFinance.Controls.Add(Me.panelValuteConv)
        resources.ApplyResources(Me.tabFinance, "tabFinance")
        Me.tabFinance.Name = "tabFinance"
        Me.tabFinance.UseVisualStyleBackColor = true
        '
        'panelFin1
        '
        Me.panelFin1.Controls.Add(Me.TableLayoutPanel7)
        resources.ApplyResources(Me.panelFin1, "panelFin1")
        Me.panelFin1.Name = "panelFin1"
        '
        'TableLayoutPanel7
        '
        resources.ApplyResources(Me.TableLayoutPanel7, "TableLayoutPanel7")
        Me.TableLayoutPanel7.Controls.Add(Me.lbFinance, 0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        '
        'lbFinance
        '
        resources.ApplyResources(Me.lbFinance, "lbFinance")
        Me.lbFinance.FormattingEnabled = true
        Me.lbFinance.Items.AddRange(New Object() {resources.GetString("lbFinance.Items"), resources.GetString("lbFinance.Items1")})
        Me.lbFinance.Name = "lbFinance"
        '
        'panelCredit
        '
        Me.panelCredit.Controls.Add(Me.llblCreditHelp)
        Me.panelCredit.Controls.Add(Me.tcCredit)
        Me.panelCredit.Controls.Add(Me.panelCreditResult)
        Me.panelCredit.Controls.Add(Me.Label46)
        resources.ApplyResources(Me.panelCredit, "panelCredit")
        Me.panelCredit.Name = "panelCredit"
        '
        'llblCreditHelp
        '
        resources.ApplyResources(Me.llblCreditHelp, "llblCreditHelp")
        Me.llblCreditHelp.Name = "llblCreditHelp"
        Me.llblCreditHelp.TabStop = true
        '
        'tcCredit
        '
        Me.tcCredit.Controls.Add(Me.tpCreditSum)
        Me.tcCredit.Controls.Add(Me.tpCashSum)
        resources.ApplyResources(Me.tcCredit, "tcCredit")
        Me.tcCredit.Name = "tcCredit"
        Me.tcCredit.SelectedIndex = 0
        '
        'tpCreditSum
        '
        Me.tpCreditSum.Controls.Add(Me.Panel8)
        resources.ApplyResources(Me.tpCreditSum, "tpCreditSum")
        Me.tpCreditSum.Name = "tpCreditSum"
        Me.tpCreditSum.UseVisualStyleBackColor = true
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.TableLayoutPanel9)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'TableLayoutPanel9
        '
        resources.ApplyResources(Me.TableLayoutPanel9, "TableLayoutPanel9")
        Me.TableLayoutPanel9.Controls.Add(Me.nudCreditPeriod, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.cbCreditRegComm, 3, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.lblCreditSum, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.cbCreditFirstPaid, 0, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.Label37, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.cbCreditPercentMY, 2, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.txtCreditRegComm, 1, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.cbCreditPeriodMY, 2, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.txtCreditOneComm, 1, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label39, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label40, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.cbCreditType, 1, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.txtCreditPercent, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label8, 0, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label9, 0, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.dtpCreditDate, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.cbCreditSumVal, 3, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.txtCreditSum, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.cbCreditOneComm, 3, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.txtCreditFirstPaid, 1, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.cboxCreditFirstPaid, 3, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.txtCreditPrePay, 1, 8)
        Me.TableLayoutPanel9.Controls.Add(Me.cbCreditPrePay, 0, 8)
        Me.TableLayoutPanel9.Controls.Add(Me.lblCreditVal5, 3, 8)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        '
        'nudCreditPeriod
        '
        resources.ApplyResources(Me.nudCreditPeriod, "nudCreditPeriod")
        Me.nudCreditPeriod.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCreditPeriod.Name = "nudCreditPeriod"
        Me.nudCreditPeriod.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'cbCreditRegComm
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.cbCreditRegComm, 2)
        resources.ApplyResources(Me.cbCreditRegComm, "cbCreditRegComm")
        Me.cbCreditRegComm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCreditRegComm.FormattingEnabled = true
        Me.cbCreditRegComm.Items.AddRange(New Object() {resources.GetString("cbCreditRegComm.Items"), resources.GetString("cbCreditRegComm.Items1")})
        Me.cbCreditRegComm.Name = "cbCreditRegComm"
        '
        'lblCreditSum
        '
        resources.ApplyResources(Me.lblCreditSum, "lblCreditSum")
        Me.lblCreditSum.Name = "lblCreditSum"
        '
        'cbCreditFirstPaid
        '
        resources.ApplyResources(Me.cbCreditFirstPaid, "cbCreditFirstPaid")
        Me.cbCreditFirstPaid.Name = "cbCreditFirstPaid"
        Me.cbCreditFirstPaid.UseVisualStyleBackColor = true
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'cbCreditPercentMY
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.cbCreditPercentMY, 2)
        resources.ApplyResources(Me.cbCreditPercentMY, "cbCreditPercentMY")
        Me.cbCreditPercentMY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCreditPercentMY.FormattingEnabled = true
        Me.cbCreditPercentMY.Items.AddRange(New Object() {resources.GetString("cbCreditPercentMY.Items"), resources.GetString("cbCreditPercentMY.Items1")})
        Me.cbCreditPercentMY.Name = "cbCreditPercentMY"
        '
        'txtCreditRegComm
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.txtCreditRegComm, 2)
        resources.ApplyResources(Me.txtCreditRegComm, "txtCreditRegComm")
        Me.txtCreditRegComm.Name = "txtCreditRegComm"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'cbCreditPeriodMY
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.cbCreditPeriodMY, 2)
        resources.ApplyResources(Me.cbCreditPeriodMY, "cbCreditPeriodMY")
        Me.cbCreditPeriodMY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCreditPeriodMY.FormattingEnabled = true
        Me.cbCreditPeriodMY.Name = "cbCreditPeriodMY"
        '
        'txtCreditOneComm
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.txtCreditOneComm, 2)
        resources.ApplyResources(Me.txtCreditOneComm, "txtCreditOneComm")
        Me.txtCreditOneComm.Name = "txtCreditOneComm"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Name = "Label39"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Name = "Label40"
        '
        'cbCreditType
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.cbCreditType, 4)
        resources.ApplyResources(Me.cbCreditType, "cbCreditType")
        Me.cbCreditType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCreditType.FormattingEnabled = true
        Me.cbCreditType.Items.AddRange(New Object() {resources.GetString("cbCreditType.Items"), resources.GetString("cbCreditType.Items1"), resources.GetString("cbCreditType.Items2")})
        Me.cbCreditType.Name = "cbCreditType"
        '
        'txtCreditPercent
        '
        resources.ApplyResources(Me.txtCreditPercent, "txtCreditPercent")
        Me.txtCreditPercent.Name = "txtCreditPercent"
        '
        'dtpCreditDate
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.dtpCreditDate, 3)
        resources.ApplyResources(Me.dtpCreditDate, "dtpCreditDate")
        Me.dtpCreditDate.MinDate = New Date(1998, 1, 1, 0, 0, 0, 0)
        Me.dtpCreditDate.Name = "dtpCreditDate"
        '
        'cbCreditSumVal
        '
        resources.ApplyResources(Me.cbCreditSumVal, "cbCreditSumVal")
        Me.cbCreditSumVal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCreditSumVal.FormattingEnabled = true
        Me.cbCreditSumVal.Items.AddRange(New Object() {resources.GetString("cbCreditSumVal.Items"), resources.GetString("cbCreditSumVal.Items1"), resources.GetString("cbCreditSumVal.Items2")})
        Me.cbCreditSumVal.Name = "cbCreditSumVal"
        '
        'txtCreditSum
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.txtCreditSum, 2)
        resources.ApplyResources(Me.txtCreditSum, "txtCreditSum")
        Me.txtCreditSum.Name = "txtCreditSum"
        '
        'cbCreditOneComm
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.cbCreditOneComm, 2)
        resources.ApplyResources(Me.cbCreditOneComm, "cbCreditOneComm")
        Me.cbCreditOneComm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCreditOneComm.FormattingEnabled = true
        Me.cbCreditOneComm.Items.AddRange(New Object() {resources.GetString("cbCreditOneComm.Items"), resources.GetString("cbCreditOneComm.Items1")})
        Me.cbCreditOneComm.Name = "cbCreditOneComm"
        '
        'txtCreditFirstPaid
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.txtCreditFirstPaid, 2)
        resources.ApplyResources(Me.txtCreditFirstPaid, "txtCreditFirstPaid")
        Me.txtCreditFirstPaid.Name = "txtCreditFirstPaid"
        '
        'cboxCreditFirstPaid
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.cboxCreditFirstPaid, 2)
        resources.ApplyResources(Me.cboxCreditFirstPaid, "cboxCreditFirstPaid")
        Me.cboxCreditFirstPaid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxCreditFirstPaid.FormattingEnabled = true
        Me.cboxCreditFirstPaid.Name = "cboxCreditFirstPaid"
        '
        'txtCreditPrePay
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.txtCreditPrePay, 2)
        resources.ApplyResources(Me.txtCreditPrePay, "txtCreditPrePay")
        Me.txtCreditPrePay.Name = "txtCreditPrePay"
        '
        'cbCreditPrePay
        '
        resources.ApplyResources(Me.cbCreditPrePay, "cbCreditPrePay")
        Me.cbCreditPrePay.Name = "cbCreditPrePay"
        Me.cbCreditPrePay.UseVisualStyleBackColor = true
        '
        'lblCreditVal5
        '
        resources.ApplyResources(Me.lblCreditVal5, "lblCreditVal5")
        Me.TableLayoutPanel9.SetColumnSpan(Me.lblCreditVal5, 2)
        Me.lblCreditVal5.Name = "lblCreditVal5"
        '
        'tpCashSum
        '
        Me.tpCashSum.Controls.Add(Me.lvsResult)
        Me.tpCashSum.Controls.Add(Me.lvCreditDetails)
        resources.ApplyResources(Me.tpCashSum, "tpCashSum")
        Me.tpCashSum.Name = "tpCashSum"
        Me.tpCashSum.UseVisualStyleBackColor = true
        '
        'lvsResult
        '
        Me.lvsResult.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvsResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chResult, Me.chSumSum, Me.chMainSum, Me.chPercentSum, Me.chComSum, Me.chRemSumSum})
        Me.lvsResult.GridLines = true
        Me.lvsResult.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvsResult.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("lvsResult.Items"),System.Windows.Forms.ListViewItem)})
        resources.ApplyResources(Me.lvsResult, "lvsResult")
        Me.lvsResult.MultiSelect = false
        Me.lvsResult.Name = "lvsResult"
        Me.lvsResult.Scrollable = false
        Me.lvsResult.UseCompatibleStateImageBehavior = false
        Me.lvsResult.View = System.Windows.Forms.View.Details
        '
        'chResult
        '
        resources.ApplyResources(Me.chResult, "chResult")
        '
        'chSumSum
        '
        resources.ApplyResources(Me.chSumSum, "chSumSum")
        '
        'chMainSum
        '
        resources.ApplyResources(Me.chMainSum, "chMainSum")
        '
        'chPercentSum
        '
        resources.ApplyResources(Me.chPercentSum, "chPercentSum")
        '
        'chComSum
        '
        resources.ApplyResources(Me.chComSum, "chComSum")
        '
        'chRemSumSum
        '
        resources.ApplyResources(Me.chRemSumSum, "chRemSumSum")
        '
        'lvCreditDetails
        '
        Me.lvCreditDetails.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvCreditDetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chNumber, Me.chDate, Me.chSum, Me.chMainPaid, Me.chPerPaid, Me.chCom, Me.chRemSum})
        resources.ApplyResources(Me.lvCreditDetails, "lvCreditDetails")
        Me.lvCreditDetails.FullRowSelect = true
        Me.lvCreditDetails.GridLines = true
        Me.lvCreditDetails.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvCreditDetails.Name = "lvCreditDetails"
        Me.lvCreditDetails.UseCompatibleStateImageBehavior = false
        Me.lvCreditDetails.View = System.Windows.Forms.View.Details
        '
        'chNumber
        '
        resources.ApplyResources(Me.chNumber, "chNumber")
        '
        'chDate
        '
        resources.ApplyResources(Me.chDate, "chDate")
        '
        'chSum
        '
        resources.ApplyResources(Me.chSum, "chSum")
        '
        'chMainPaid
        '
        resources.ApplyResources(Me.chMainPaid, "chMainPaid")
        '
        'chPerPaid
        '
        resources.ApplyResources(Me.chPerPaid, "chPerPaid")
        '
        'chCom
        '
        resources.ApplyResources(Me.chCom, "chCom")
        '
        'chRemSum
        '
        resources.ApplyResources(Me.chRemSum, "chRemSum")
        '
        'panelCreditResult
        '
        Me.panelCreditResult.Controls.Add(Me.lblCreditDateOff)
        Me.panelCreditResult.Controls.Add(Me.Label2)
        Me.panelCreditResult.Controls.Add(Me.TableLayoutPanel8)
        Me.panelCreditResult.Controls.Add(Me.Label34)
        resources.ApplyResources(Me.panelCreditResult, "panelCreditResult")
        Me.panelCreditResult.Name = "panelCreditResult"
        '
        'lblCreditDateOff
        '
        resources.ApplyResources(Me.lblCreditDateOff, "lblCreditDateOff")
        Me.lblCreditDateOff.Name = "lblCreditDateOff"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TableLayoutPanel8
        '
        resources.ApplyResources(Me.TableLayoutPanel8, "TableLayoutPanel8")
        Me.TableLayoutPanel8.Controls.Add(Me.Label31, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditSumAll, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditVal3, 2, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.Label32, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditOnePaid, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditVal2, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditPercentAll, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditVal1, 2, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditPercentOnly, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditVal4, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditEffect, 1, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.lblCreditVal6, 2, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'lblCreditSumAll
        '
        resources.ApplyResources(Me.lblCreditSumAll, "lblCreditSumAll")
        Me.lblCreditSumAll.Name = "lblCreditSumAll"
        '
        'lblCreditVal3
        '
        resources.ApplyResources(Me.lblCreditVal3, "lblCreditVal3")
        Me.lblCreditVal3.Name = "lblCreditVal3"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'lblCreditOnePaid
        '
        resources.ApplyResources(Me.lblCreditOnePaid, "lblCreditOnePaid")
        Me.lblCreditOnePaid.Name = "lblCreditOnePaid"
        '
        'lblCreditVal2
        '
        resources.ApplyResources(Me.lblCreditVal2, "lblCreditVal2")
        Me.lblCreditVal2.Name = "lblCreditVal2"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'lblCreditPercentAll
        '
        resources.ApplyResources(Me.lblCreditPercentAll, "lblCreditPercentAll")
        Me.lblCreditPercentAll.Name = "lblCreditPercentAll"
        '
        'lblCreditVal1
        '
        resources.ApplyResources(Me.lblCreditVal1, "lblCreditVal1")
        Me.lblCreditVal1.Name = "lblCreditVal1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'lblCreditPercentOnly
        '
        resources.ApplyResources(Me.lblCreditPercentOnly, "lblCreditPercentOnly")
        Me.lblCreditPercentOnly.Name = "lblCreditPercentOnly"
        '
        'lblCreditVal4
        '
        resources.ApplyResources(Me.lblCreditVal4, "lblCreditVal4")
        Me.lblCreditVal4.Name = "lblCreditVal4"
        '
        'lblCreditEffect
        '
        resources.ApplyResources(Me.lblCreditEffect, "lblCreditEffect")
        Me.lblCreditEffect.Name = "lblCreditEffect"
        '
        'lblCreditVal6
        '
        resources.ApplyResources(Me.lblCreditVal6, "lblCreditVal6")
        Me.lblCreditVal6.Name = "lblCreditVal6"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'panelValuteConv
        '
        Me.panelValuteConv.Controls.Add(Me.lblCheckValute)
        Me.panelValuteConv.Controls.Add(Me.lvValuteConv)
        Me.panelValuteConv.Controls.Add(Me.cbValute)
        Me.panelValuteConv.Controls.Add(Me.txtValValute)
        Me.panelValuteConv.Controls.Add(Me.dtpValuteDate)
        Me.panelValuteConv.Controls.Add(Me.Label3)
        Me.panelValuteConv.Controls.Add(Me.Label1)
        Me.panelValuteConv.Controls.Add(Me.Label19)
        Me.panelValuteConv.Controls.Add(Me.Label20)
        resources.ApplyResources(Me.panelValuteConv, "panelValuteConv")
        Me.panelValuteConv.Name = "panelValuteConv"
        '
        'lblCheckValute
        '
        resources.ApplyResources(Me.lblCheckValute, "lblCheckValute")
        Me.lblCheckValute.Name = "lblCheckValute"
        '
        'lvValuteConv
        '
        Me.lvValuteConv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chValute, Me.chValue, Me.chIso})
        resources.ApplyResources(Me.lvValuteConv, "lvValuteConv")
        Me.lvValuteConv.FullRowSelect = true
        Me.lvValuteConv.GridLines = true
        Me.lvValuteConv.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvValuteConv.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("lvValuteConv.Items"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items1"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items2"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items3"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items4"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items5"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items6"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items7"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items8"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items9"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items10"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items11"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items12"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items13"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items14"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items15"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items16"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items17"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items18"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items19"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items20"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items21"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items22"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items23"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items24"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items25"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items26"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items27"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items28"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items29"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items30"),System.Windows.Forms.ListViewItem), CType(resources.GetObject("lvValuteConv.Items31"),System.Windows.Forms.ListViewItem)})
        Me.lvValuteConv.LargeImageList = Me.ilFlags
        Me.lvValuteConv.Name = "lvValuteConv"
        Me.lvValuteConv.SmallImageList = Me.ilFlags
        Me.lvValuteConv.UseCompatibleStateImageBehavior = false
        Me.lvValuteConv.View = System.Windows.Forms.View.Details
        '
        'chValute
        '
        resources.ApplyResources(Me.chValute, "chValute")
        '
        'chValue
        '
        resources.ApplyResources(Me.chValue, "chValue")
        '
        'chIso
        '
        resources.ApplyResources(Me.chIso, "chIso")
        '
        'ilFlags
        '
        Me.ilFlags.ImageStream = CType(resources.GetObject("ilFlags.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.ilFlags.TransparentColor = System.Drawing.Color.Transparent
        Me.ilFlags.Images.SetKeyName(0, "RU.png")
        Me.ilFlags.Images.SetKeyName(1, "AU.png")
        Me.ilFlags.Images.SetKeyName(2, "AZ.png")
        Me.ilFlags.Images.SetKeyName(3, "AM.png")
        Me.ilFlags.Images.SetKeyName(4, "BY.png")
        Me.ilFlags.Images.SetKeyName(5, "BG.png")
        Me.ilFlags.Images.SetKeyName(6, "BR.png")
        Me.ilFlags.Images.SetKeyName(7, "HU.png")
        Me.ilFlags.Images.SetKeyName(8, "KR.png")
        Me.ilFlags.Images.SetKeyName(9, "DK.png")
        Me.ilFlags.Images.SetKeyName(10, "US.png")
        Me.ilFlags.Images.SetKeyName(11, "EU.png")
        Me.ilFlags.Images.SetKeyName(12, "IN.png")
        Me.ilFlags.Images.SetKeyName(13, "KZ.png")
        Me.ilFlags.Images.SetKeyName(14, "CA.png")
        Me.ilFlags.Images.SetKeyName(15, "KG.png")
        Me.ilFlags.Images.SetKeyName(16, "CN.png")
        Me.ilFlags.Images.SetKeyName(17, "MD.png")
        Me.ilFlags.Images.SetKeyName(18, "TM.png")
        Me.ilFlags.Images.SetKeyName(19, "NO.png")
        Me.ilFlags.Images.SetKeyName(20, "PL.png")
        Me.ilFlags.Images.SetKeyName(21, "RO.png")
        Me.ilFlags.Images.SetKeyName(22, "SG.png")
        Me.ilFlags.Images.SetKeyName(23, "TJ.png")
        Me.ilFlags.Images.SetKeyName(24, "UZ.png")
        Me.ilFlags.Images.SetKeyName(25, "GB.png")
        Me.ilFlags.Images.SetKeyName(26, "CZ.png")
        Me.ilFlags.Images.SetKeyName(27, "SE.png")
        Me.ilFlags.Images.SetKeyName(28, "CH.png")
        Me.ilFlags.Images.SetKeyName(29, "ZA.png")
        Me.ilFlags.Images.SetKeyName(30, "JP.png")
        Me.ilFlags.Images.SetKeyName(31, "TR.png")
        Me.ilFlags.Images.SetKeyName(32, "UA.png")
        '
        'cbValute
        '
        Me.cbValute.BackColor = System.Drawing.Color.White
        Me.cbValute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbValute, "cbValute")
        Me.cbValute.FormattingEnabled = true
        Me.cbValute.Name = "cbValute"
        '
        'txtValValute
        '
        resources.ApplyResources(Me.txtValValute, "txtValValute")
        Me.txtValValute.Name = "txtValValute"
        '
        'dtpValuteDate
        '
        resources.ApplyResources(Me.dtpValuteDate, "dtpValuteDate")
        Me.dtpValuteDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpValuteDate.MinDate = New Date(1998, 1, 1, 0, 0, 0, 0)
        Me.dtpValuteDate.Name = "dtpValuteDate"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'TimerProcess
        '
        Me.TimerProcess.Interval = 1000
        '
        'TimerProcessGeo
        '
        Me.TimerProcessGeo.Interval = 1000
        '
        'TimerProcessConv
        '
        Me.TimerProcessConv.Interval = 1000
        '
        'TimerConverter
        '
        Me.TimerConverter.Interval = 500
        '
        'ToolsCalc
        '
        Me.ToolsCalc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtSearch, Me.btnSearch, Me.ToolStripSeparator1, Me.btnApply, Me.btnErase, Me.ToolStripSeparator2, Me.btnOptions, Me.ToolStripSeparator3, Me.btnHelp, Me.btnAbout, Me.btnCheckUpdate})
        resources.ApplyResources(Me.ToolsCalc, "ToolsCalc")
        Me.ToolsCalc.Name = "ToolsCalc"
        '
        'txtSearch
        '
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtSearch, "txtSearch")
        Me.txtSearch.ForeColor = System.Drawing.Color.Gray
        Me.txtSearch.Name = "txtSearch"
        '
        'btnSearch
        '
        Me.btnSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnSearch, "btnSearch")
        Me.btnSearch.Image = My.Resources.Resources.find
        Me.btnSearch.Name = "btnSearch"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Image = My.Resources.Resources.on2
        Me.btnApply.Name = "btnApply"
        '
        'btnErase
        '
        resources.ApplyResources(Me.btnErase, "btnErase")
        Me.btnErase.Image = My.Resources.Resources.off2
        Me.btnErase.Name = "btnErase"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'btnOptions
        '
        Me.btnOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOptions, "btnOptions")
        Me.btnOptions.Image = My.Resources.Resources.options32
        Me.btnOptions.Name = "btnOptions"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'btnHelp
        '
        Me.btnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.Image = My.Resources.Resources.help16
        Me.btnHelp.Name = "btnHelp"
        '
        'btnAbout
        '
        Me.btnAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnAbout, "btnAbout")
        Me.btnAbout.Image = My.Resources.Resources.about16
        Me.btnAbout.Name = "btnAbout"
        '
        'btnCheckUpdate
        '
        Me.btnCheckUpdate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnCheckUpdate, "btnCheckUpdate")
        Me.btnCheckUpdate.Image = My.Resources.Resources.update
        Me.btnCheckUpdate.Name = "btnCheckUpdate"
        '
        'TimerCheckUpdate
        '
        Me.TimerCheckUpdate.Interval = 4000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'TimerProcessFinance
        '
        Me.TimerProcessFinance.Interval = 1000
        '
        'frmM
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.ToolsCalc)
        Me.Controls.Add(Me.CalcTabs)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = false
        Me.Name = "frmM"
        Me.MenuStrip1.ResumeLayout(false)
        Me.MenuStrip1.PerformLayout
        Me.StatusStrip1.ResumeLayout(false)
        Me.StatusStrip1.PerformLayout
        CType(Me.PictureGeo,System.ComponentModel.ISupportInitialize).EndInit
        Me.CalcTabs.ResumeLayout(false)
        Me.tabStart.ResumeLayout(false)
        Me.panelSMain.ResumeLayout(false)
        Me.panelSMain.PerformLayout
        Me.panelSCalc.ResumeLayout(false)
        Me.panelSCalc.PerformLayout
        Me.panelSCalcs.ResumeLayout(false)
        Me.panelSCalcs.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.panelLoadStart.ResumeLayout(false)
        Me.panelSHelps.ResumeLayout(false)
        Me.panelSHelps.PerformLayout
        Me.panelSVideo.ResumeLayout(false)
        CType(Me.pbVideo,System.ComponentModel.ISupportInitialize).EndInit
        Me.panelSHelp.ResumeLayout(false)
        Me.panelSHelp.PerformLayout
        Me.panelFinance.ResumeLayout(false)
        Me.panelFinance.PerformLayout
        Me.panelSCredit.ResumeLayout(false)
        Me.panelSCredit.PerformLayout
        Me.panelGeoCalc.ResumeLayout(false)
        Me.panelGeoCalc.PerformLayout
        Me.panelSGeo.ResumeLayout(false)
        Me.panelSGeo.PerformLayout
        Me.panelConv.ResumeLayout(false)
        Me.panelConv.PerformLayout
        Me.panelSConv.ResumeLayout(false)
        Me.panelSConv.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabConverter.ResumeLayout(false)
        Me.panelConv2.ResumeLayout(false)
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TableLayoutPanel1.PerformLayout
        Me.panelConv1.ResumeLayout(false)
        Me.TableLayoutPanel2.ResumeLayout(false)
        Me.TableLayoutPanel2.PerformLayout
        Me.tabGeometry.ResumeLayout(false)
        Me.gbPicture.ResumeLayout(false)
        Me.gbPicture.PerformLayout
        Me.panelGeo2.ResumeLayout(false)
        Me.TableLayoutPanel3.ResumeLayout(false)
        Me.TableLayoutPanel3.PerformLayout
        CType(Me.Value32,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Value12,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Value22,System.ComponentModel.ISupportInitialize).EndInit
        Me.panelGeo1.ResumeLayout(false)
        Me.tabCalculator.ResumeLayout(false)
        Me.tcCalcs.ResumeLayout(false)
        Me.tpStringCalc.ResumeLayout(false)
        Me.panelStringCalc.ResumeLayout(false)
        Me.panelCalcStr0.ResumeLayout(false)
        Me.panelCalcStr0.PerformLayout
        Me.panelCalcStr1.ResumeLayout(false)
        Me.TableLayoutPanel6.ResumeLayout(false)
        Me.panelCalcStr2.ResumeLayout(false)
        Me.panelCalcStr2.PerformLayout
        Me.tpAdvancedCalc.ResumeLayout(false)
        Me.panelAdvancedCalc.ResumeLayout(false)
        Me.panelCalcA2.ResumeLayout(false)
        Me.panelCalcA2.PerformLayout
        Me.panelCalcA1.ResumeLayout(false)
        Me.tlpAdvancedCalc.ResumeLayout(false)
        Me.tabFinance.ResumeLayout(false)
        Me.panelFin1.ResumeLayout(false)
        Me.TableLayoutPanel7.ResumeLayout(false)
        Me.panelCredit.ResumeLayout(false)
        Me.panelCredit.PerformLayout
        Me.tcCredit.ResumeLayout(false)
        Me.tpCreditSum.ResumeLayout(false)
        Me.Panel8.ResumeLayout(false)
        Me.TableLayoutPanel9.ResumeLayout(false)
        Me.TableLayoutPanel9.PerformLayout
        CType(Me.nudCreditPeriod,System.ComponentModel.ISupportInitialize).EndInit
        Me.tpCashSum.ResumeLayout(false)
        Me.panelCreditResult.ResumeLayout(false)
        Me.panelCreditResult.PerformLayout
        Me.TableLayoutPanel8.ResumeLayout(false)
        Me.TableLayoutPanel8.PerformLayout
        Me.panelValuteConv.ResumeLayout(false)
        Me.panelValuteConv.PerformLayout
        Me.ToolsCalc.ResumeLayout(false)
        Me.ToolsCalc.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
