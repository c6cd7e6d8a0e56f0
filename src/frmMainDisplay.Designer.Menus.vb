Partial Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FindProbesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiveDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrendsStatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardIRTDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UUTIRTDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectColorForSTDItemsDisplayedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectColorForUUTItemsDisplayedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlarmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sldSampleRate = New NationalInstruments.UI.WindowsForms.Slide()
        Me.swOhms = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swDegC = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swDegF = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swKelvin = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swReset = New NationalInstruments.UI.WindowsForms.Switch()
        Me.SlideTrendTimeBoth = New NationalInstruments.UI.WindowsForms.Slide()
        Me.butMoveNext = New System.Windows.Forms.Button()
        Me.butMoveBack = New System.Windows.Forms.Button()
        Me.swCursorCtrl = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swDeltaCursor = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swUUTCursor = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swSTDCursor = New NationalInstruments.UI.WindowsForms.Switch()
        Me.butStopRead = New System.Windows.Forms.Button()
        Me.butExitToLiveData = New System.Windows.Forms.Button()
        Me.butRefreshParameters = New System.Windows.Forms.Button()
        Me.butExitEditParams = New System.Windows.Forms.Button()
        Me.butShowHelp = New System.Windows.Forms.Button()
        Me.butWriteValue = New System.Windows.Forms.Button()
        Me.butCloseParameterHelp = New System.Windows.Forms.Button()
        Me.lbDeltaLiveDataPage1 = New System.Windows.Forms.TextBox()
        Me.tbTempProbe1 = New System.Windows.Forms.TextBox()
        Me.tbTempProbe2 = New System.Windows.Forms.TextBox()
        Me.swResetLD = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swScalingAutoMan = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swAdjustYmaxYmin = New NationalInstruments.UI.WindowsForms.Switch()
        Me.knbAdjustFactor = New NationalInstruments.UI.WindowsForms.Knob()
        Me.knbIncDec = New NationalInstruments.UI.WindowsForms.Knob()
        Me.swShowUUT = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swShowSTD = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swShowDelta = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swShowHideTempAdjControls = New NationalInstruments.UI.WindowsForms.Switch()
        Me.butClearAlarmList = New System.Windows.Forms.Button()
        Me.swDELTAAED = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swUUTAED = New NationalInstruments.UI.WindowsForms.Switch()
        Me.tbDELTALOLIM = New System.Windows.Forms.TextBox()
        Me.tbDELTAHILIM = New System.Windows.Forms.TextBox()
        Me.tbUUTLOLIM = New System.Windows.Forms.TextBox()
        Me.tbUUTHILIM = New System.Windows.Forms.TextBox()
        Me.tbSTDLOLIM = New System.Windows.Forms.TextBox()
        Me.tbSTDHILIM = New System.Windows.Forms.TextBox()
        Me.swSTDAED = New NationalInstruments.UI.WindowsForms.Switch()
        Me.ledALMDELTA = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledALMSTD = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledALMUUT = New NationalInstruments.UI.WindowsForms.Led()
        Me.swEnableLogFileProbe1 = New NationalInstruments.UI.WindowsForms.Switch()
        Me.ledLimitAlarmTS = New NationalInstruments.UI.WindowsForms.Led()
        Me.butCopyChartToClipboard = New System.Windows.Forms.Button()
        Me.ledLimitAlarmLD = New NationalInstruments.UI.WindowsForms.Led()
        Me.LedProbe1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.LedProbe2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lbSTDH1 = New System.Windows.Forms.Label()
        Me.lbSTDL1 = New System.Windows.Forms.Label()
        Me.lbUUTL1 = New System.Windows.Forms.Label()
        Me.lbUUTH1 = New System.Windows.Forms.Label()
        Me.lbDeltaL1 = New System.Windows.Forms.Label()
        Me.lbDeltaH1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.butMoveFirst = New System.Windows.Forms.Button()
        Me.butMoveLast = New System.Windows.Forms.Button()
        Me.swTrackPlotPoint = New NationalInstruments.UI.WindowsForms.Switch()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tslStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TimerProbes = New System.Windows.Forms.Timer(Me.components)
        Me.tpLiveData = New System.Windows.Forms.TabPage()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lbAlarmsOnOffLD = New System.Windows.Forms.Label()
        Me.lbLogFileOnOffLD = New System.Windows.Forms.Label()
        Me.tbTimeStampLogFile = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.gbxStatProbe1 = New System.Windows.Forms.GroupBox()
        Me.lbStatSTDBothLD = New System.Windows.Forms.Label()
        Me.lbDelta1BothLD = New System.Windows.Forms.Label()
        Me.lbAvg1BothLD = New System.Windows.Forms.Label()
        Me.lbMax1BothLD = New System.Windows.Forms.Label()
        Me.lbMin1BothLD = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.gbxStatProbe2 = New System.Windows.Forms.GroupBox()
        Me.lbStatUUTBothLD = New System.Windows.Forms.Label()
        Me.lbDelta2BothLD = New System.Windows.Forms.Label()
        Me.lbAvg2BothLD = New System.Windows.Forms.Label()
        Me.lbMax2BothLD = New System.Windows.Forms.Label()
        Me.lbMin2BothLD = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbUUTInvalidRdg = New System.Windows.Forms.GroupBox()
        Me.tbUUTInvalidRdg = New System.Windows.Forms.TextBox()
        Me.gbSTDInvalidRdg = New System.Windows.Forms.GroupBox()
        Me.tbSTDInvalidRdg = New System.Windows.Forms.TextBox()
        Me.gbxProbe1 = New System.Windows.Forms.GroupBox()
        Me.tbSTDHeader = New System.Windows.Forms.TextBox()
        Me.tbUserLabelProbe1 = New System.Windows.Forms.TextBox()
        Me.tbCalDateProbe1 = New System.Windows.Forms.TextBox()
        Me.tbSTDBusyScreen = New System.Windows.Forms.TextBox()
        Me.tbScaleProbe1 = New System.Windows.Forms.TextBox()
        Me.tbPrb1Units = New System.Windows.Forms.TextBox()
        Me.tbSNProbe1 = New System.Windows.Forms.TextBox()
        Me.tbAddr1 = New System.Windows.Forms.TextBox()
        Me.gbxProbe2 = New System.Windows.Forms.GroupBox()
        Me.tbUUTHeader = New System.Windows.Forms.TextBox()
        Me.tbUserLabelProbe2 = New System.Windows.Forms.TextBox()
        Me.tbUUTBusyScreen = New System.Windows.Forms.TextBox()
        Me.tbCalDateProbe2 = New System.Windows.Forms.TextBox()
        Me.tbPrb2Units = New System.Windows.Forms.TextBox()
        Me.tbScaleProbe2 = New System.Windows.Forms.TextBox()
        Me.tbSNProbe2 = New System.Windows.Forms.TextBox()
        Me.tbAddr2 = New System.Windows.Forms.TextBox()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tpTrendsStats = New System.Windows.Forms.TabPage()
        Me.panAdjustChartYAxis = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tbVal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbScalingMode = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ScatterGraphBoth = New NationalInstruments.UI.WindowsForms.ScatterGraph()
        Me.dataCursor = New NationalInstruments.UI.XYCursor()
        Me.ScatterPlotBothSTD = New NationalInstruments.UI.ScatterPlot()
        Me.XAxis2 = New NationalInstruments.UI.XAxis()
        Me.YAxis2 = New NationalInstruments.UI.YAxis()
        Me.ScatterPlotBothUUT = New NationalInstruments.UI.ScatterPlot()
        Me.ScatterPlotDelta = New NationalInstruments.UI.ScatterPlot()
        Me.YAxis3 = New NationalInstruments.UI.YAxis()
        Me.tbctrlTrendControls = New System.Windows.Forms.TabControl()
        Me.tpStatus = New System.Windows.Forms.TabPage()
        Me.lbAlarm = New System.Windows.Forms.Label()
        Me.lbScaleMode = New System.Windows.Forms.Label()
        Me.lbLogFileOnOffTS = New System.Windows.Forms.Label()
        Me.lbAlarmsOnOffTS = New System.Windows.Forms.Label()
        Me.tpReset = New System.Windows.Forms.TabPage()
        Me.tbPointsBoth = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tpScale = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tpCursor = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbUUTCursor = New System.Windows.Forms.Label()
        Me.lbSTDCursor = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.tpDisplay = New System.Windows.Forms.TabPage()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lbDeltaPlot = New System.Windows.Forms.Label()
        Me.lbUUTPlot = New System.Windows.Forms.Label()
        Me.lbSTDPlot = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbDeltaLast5Mins = New System.Windows.Forms.Label()
        Me.lbDeltaUUTSTDBoth = New System.Windows.Forms.Label()
        Me.lbDeltaLast10Mins = New System.Windows.Forms.Label()
        Me.gbUUTStats = New System.Windows.Forms.GroupBox()
        Me.lbSerialNum2Both = New System.Windows.Forms.Label()
        Me.lbDelta2Both = New System.Windows.Forms.Label()
        Me.lbAvg2Both = New System.Windows.Forms.Label()
        Me.lbMax2Both = New System.Windows.Forms.Label()
        Me.lbMin2Both = New System.Windows.Forms.Label()
        Me.gbSTDStats = New System.Windows.Forms.GroupBox()
        Me.lbSerialNum1Both = New System.Windows.Forms.Label()
        Me.lbDelta1Both = New System.Windows.Forms.Label()
        Me.lbAvg1Both = New System.Windows.Forms.Label()
        Me.lbMax1Both = New System.Windows.Forms.Label()
        Me.lbMin1Both = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbStartTimeBoth = New System.Windows.Forms.Label()
        Me.lbDurationBoth = New System.Windows.Forms.Label()
        Me.tpParameters = New System.Windows.Forms.TabPage()
        Me.lbEditPermission = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.gbBusyReadingProbe = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pbReading = New System.Windows.Forms.ProgressBar()
        Me.ledBusyReading = New NationalInstruments.UI.WindowsForms.Led()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ledSEE = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledSRE = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledRUR = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledROR = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledWPK = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledIRC = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledPOR = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledIC = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOK = New NationalInstruments.UI.WindowsForms.Led()
        Me.tcCmds = New System.Windows.Forms.TabControl()
        Me.tpDataCmds = New System.Windows.Forms.TabPage()
        Me.tbBR = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.tbAD = New System.Windows.Forms.TextBox()
        Me.tbTS = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.tbVC = New System.Windows.Forms.TextBox()
        Me.tbGT = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.tbVF = New System.Windows.Forms.TextBox()
        Me.tbFB = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.tbVK = New System.Windows.Forms.TextBox()
        Me.tbFA = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.tbVO = New System.Windows.Forms.TextBox()
        Me.tpCalCmds = New System.Windows.Forms.TabPage()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.tbRA = New System.Windows.Forms.TextBox()
        Me.tbTC = New System.Windows.Forms.TextBox()
        Me.tbCZ = New System.Windows.Forms.TextBox()
        Me.tbCS = New System.Windows.Forms.TextBox()
        Me.tbR0 = New System.Windows.Forms.TextBox()
        Me.tbRZ = New System.Windows.Forms.TextBox()
        Me.tbAL = New System.Windows.Forms.TextBox()
        Me.tbRS = New System.Windows.Forms.TextBox()
        Me.tbDE = New System.Windows.Forms.TextBox()
        Me.tbC4 = New System.Windows.Forms.TextBox()
        Me.tbA4 = New System.Windows.Forms.TextBox()
        Me.tpSysCmds = New System.Windows.Forms.TabPage()
        Me.lbDP = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.lbKY = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.tbDP = New System.Windows.Forms.TextBox()
        Me.tbUL = New System.Windows.Forms.TextBox()
        Me.tbCL = New System.Windows.Forms.TextBox()
        Me.tbXT = New System.Windows.Forms.TextBox()
        Me.tbKY = New System.Windows.Forms.TextBox()
        Me.tbLF = New System.Windows.Forms.TextBox()
        Me.tbHD = New System.Windows.Forms.TextBox()
        Me.tbLB = New System.Windows.Forms.TextBox()
        Me.tbID = New System.Windows.Forms.TextBox()
        Me.tbEF = New System.Windows.Forms.TextBox()
        Me.tpEditParameters = New System.Windows.Forms.TabPage()
        Me.tbBusyUpdatingTemps = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.tbParamName = New System.Windows.Forms.TextBox()
        Me.tbCurParamVal = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.gbCHAR4 = New System.Windows.Forms.GroupBox()
        Me.tbPasswordKY = New System.Windows.Forms.TextBox()
        Me.gbCHAR13 = New System.Windows.Forms.GroupBox()
        Me.tbCLLBUL = New System.Windows.Forms.TextBox()
        Me.gbNE2 = New System.Windows.Forms.GroupBox()
        Me.tbFARAAD = New System.Windows.Forms.TextBox()
        Me.gbNE4 = New System.Windows.Forms.GroupBox()
        Me.tbSFB = New System.Windows.Forms.TextBox()
        Me.gbBR = New System.Windows.Forms.GroupBox()
        Me.cbBR = New System.Windows.Forms.ComboBox()
        Me.gbXT = New System.Windows.Forms.GroupBox()
        Me.cbXT = New System.Windows.Forms.ComboBox()
        Me.gbTS = New System.Windows.Forms.GroupBox()
        Me.cbTS = New System.Windows.Forms.ComboBox()
        Me.gbEXP = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbCalParams = New System.Windows.Forms.TextBox()
        Me.tpParameterHelp = New System.Windows.Forms.TabPage()
        Me.tbParamDesc = New System.Windows.Forms.TextBox()
        Me.tpLogFile = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lbSampleRate = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbLogFile1 = New System.Windows.Forms.TextBox()
        Me.tpAlarms = New System.Windows.Forms.TabPage()
        Me.panAlarms = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cbAlarmSound = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lbAlarmUnits = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lbDeltaAlarmHdr = New System.Windows.Forms.Label()
        Me.lbSTDAlarmHdr = New System.Windows.Forms.Label()
        Me.lbUUTAlarmHdr = New System.Windows.Forms.Label()
        Me.tbTabHide = New System.Windows.Forms.TextBox()
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.tbAlarmList = New VelneDor.clsLTR90RichTextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.sldSampleRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swOhms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swDegC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swDegF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swKelvin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swReset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlideTrendTimeBoth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swCursorCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swDeltaCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swUUTCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swSTDCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swResetLD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swScalingAutoMan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swAdjustYmaxYmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.knbAdjustFactor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.knbIncDec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swShowUUT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swShowSTD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swShowDelta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swShowHideTempAdjControls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swDELTAAED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swUUTAED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swSTDAED, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledALMDELTA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledALMSTD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledALMUUT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swEnableLogFileProbe1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledLimitAlarmTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledLimitAlarmLD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedProbe1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedProbe2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swTrackPlotPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.tpLiveData.SuspendLayout()
        Me.gbxStatProbe1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxStatProbe2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbUUTInvalidRdg.SuspendLayout()
        Me.gbSTDInvalidRdg.SuspendLayout()
        Me.gbxProbe1.SuspendLayout()
        Me.gbxProbe2.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.tpTrendsStats.SuspendLayout()
        Me.panAdjustChartYAxis.SuspendLayout()
        CType(Me.ScatterGraphBoth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbctrlTrendControls.SuspendLayout()
        Me.tpStatus.SuspendLayout()
        Me.tpReset.SuspendLayout()
        Me.tpScale.SuspendLayout()
        Me.tpCursor.SuspendLayout()
        Me.tpDisplay.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbUUTStats.SuspendLayout()
        Me.gbSTDStats.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpParameters.SuspendLayout()
        Me.gbBusyReadingProbe.SuspendLayout()
        CType(Me.ledBusyReading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.ledSEE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledSRE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledRUR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledROR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledWPK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledIRC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledPOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcCmds.SuspendLayout()
        Me.tpDataCmds.SuspendLayout()
        Me.tpCalCmds.SuspendLayout()
        Me.tpSysCmds.SuspendLayout()
        Me.tpEditParameters.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.gbCHAR4.SuspendLayout()
        Me.gbCHAR13.SuspendLayout()
        Me.gbNE2.SuspendLayout()
        Me.gbNE4.SuspendLayout()
        Me.gbBR.SuspendLayout()
        Me.gbXT.SuspendLayout()
        Me.gbTS.SuspendLayout()
        Me.gbEXP.SuspendLayout()
        Me.tpParameterHelp.SuspendLayout()
        Me.tpLogFile.SuspendLayout()
        Me.tpAlarms.SuspendLayout()
        Me.panAlarms.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindProbesToolStripMenuItem, Me.LiveDataToolStripMenuItem, Me.TrendsStatisticsToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.LogFileToolStripMenuItem, Me.ValidateToolStripMenuItem, Me.PreferencesToolStripMenuItem, Me.AlarmsToolStripMenuItem, Me.ExitToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(959, 29)
        Me.MenuStrip1.TabIndex = 33
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FindProbesToolStripMenuItem
        '
        Me.FindProbesToolStripMenuItem.Name = "FindProbesToolStripMenuItem"
        Me.FindProbesToolStripMenuItem.Size = New System.Drawing.Size(104, 25)
        Me.FindProbesToolStripMenuItem.Text = "Find Probes"
        Me.FindProbesToolStripMenuItem.ToolTipText = "Auto detect connected IRTD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "probes to display and trend" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sensor readings"
        '
        'LiveDataToolStripMenuItem
        '
        Me.LiveDataToolStripMenuItem.Name = "LiveDataToolStripMenuItem"
        Me.LiveDataToolStripMenuItem.Size = New System.Drawing.Size(86, 25)
        Me.LiveDataToolStripMenuItem.Text = "Live Data"
        Me.LiveDataToolStripMenuItem.ToolTipText = "Selects screen that shows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "live IRTD probe(s) sensor data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and statistics"
        '
        'TrendsStatisticsToolStripMenuItem
        '
        Me.TrendsStatisticsToolStripMenuItem.Name = "TrendsStatisticsToolStripMenuItem"
        Me.TrendsStatisticsToolStripMenuItem.Size = New System.Drawing.Size(136, 25)
        Me.TrendsStatisticsToolStripMenuItem.Text = "Trends/Statistics"
        Me.TrendsStatisticsToolStripMenuItem.ToolTipText = "Selects screen that displays IRTD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "probe trending and statistics data"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardIRTDToolStripMenuItem, Me.UUTIRTDToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(78, 25)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        Me.SettingsToolStripMenuItem.ToolTipText = "Allows user to select menu items" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to edit STD or UUT probe parameters"
        '
        'StandardIRTDToolStripMenuItem
        '
        Me.StandardIRTDToolStripMenuItem.Name = "StandardIRTDToolStripMenuItem"
        Me.StandardIRTDToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.StandardIRTDToolStripMenuItem.Text = "Standard IRTD"
        Me.StandardIRTDToolStripMenuItem.ToolTipText = "Edit Standard (STD)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "probe parameters"
        '
        'UUTIRTDToolStripMenuItem
        '
        Me.UUTIRTDToolStripMenuItem.Name = "UUTIRTDToolStripMenuItem"
        Me.UUTIRTDToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.UUTIRTDToolStripMenuItem.Text = "UUT IRTD"
        Me.UUTIRTDToolStripMenuItem.ToolTipText = "Edit Unit Under Test (UUT)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "probe parameters"
        '
        'LogFileToolStripMenuItem
        '
        Me.LogFileToolStripMenuItem.Name = "LogFileToolStripMenuItem"
        Me.LogFileToolStripMenuItem.Size = New System.Drawing.Size(76, 25)
        Me.LogFileToolStripMenuItem.Text = "Log File"
        Me.LogFileToolStripMenuItem.ToolTipText = "Allows the user to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "start or stop the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "temperature data log file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the STD and UUT IRTD pro" & _
            "bes"
        '
        'ValidateToolStripMenuItem
        '
        Me.ValidateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataLogFileToolStripMenuItem})
        Me.ValidateToolStripMenuItem.Name = "ValidateToolStripMenuItem"
        Me.ValidateToolStripMenuItem.Size = New System.Drawing.Size(78, 25)
        Me.ValidateToolStripMenuItem.Text = "Validate"
        Me.ValidateToolStripMenuItem.ToolTipText = "Allows user to select menu item that" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Validates data log text file integrity"
        '
        'DataLogFileToolStripMenuItem
        '
        Me.DataLogFileToolStripMenuItem.Name = "DataLogFileToolStripMenuItem"
        Me.DataLogFileToolStripMenuItem.Size = New System.Drawing.Size(232, 26)
        Me.DataLogFileToolStripMenuItem.Text = "Data Log File Integrity"
        Me.DataLogFileToolStripMenuItem.ToolTipText = "Validates data log text file integrity" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Checks log file has not been" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "modified since its original creation)"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectColorForSTDItemsDisplayedToolStripMenuItem, Me.SelectColorForUUTItemsDisplayedToolStripMenuItem})
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(103, 25)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        Me.PreferencesToolStripMenuItem.ToolTipText = "Allows user to select menu items that" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "can select a preferred or default color" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to use for displayi" & _
            "ng STD/UUT " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "probe items on the screen"
        '
        'SelectColorForSTDItemsDisplayedToolStripMenuItem
        '
        Me.SelectColorForSTDItemsDisplayedToolStripMenuItem.Name = "SelectColorForSTDItemsDisplayedToolStripMenuItem"
        Me.SelectColorForSTDItemsDisplayedToolStripMenuItem.Size = New System.Drawing.Size(263, 26)
        Me.SelectColorForSTDItemsDisplayedToolStripMenuItem.Text = "Select Color for STD Items"
        Me.SelectColorForSTDItemsDisplayedToolStripMenuItem.ToolTipText = "Allows user to select default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "color to use for displaying" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Standard (STD) probe items on t" & _
            "he form."
        '
        'SelectColorForUUTItemsDisplayedToolStripMenuItem
        '
        Me.SelectColorForUUTItemsDisplayedToolStripMenuItem.Name = "SelectColorForUUTItemsDisplayedToolStripMenuItem"
        Me.SelectColorForUUTItemsDisplayedToolStripMenuItem.Size = New System.Drawing.Size(263, 26)
        Me.SelectColorForUUTItemsDisplayedToolStripMenuItem.Text = "Select Color for UUT Items"
        Me.SelectColorForUUTItemsDisplayedToolStripMenuItem.ToolTipText = "Allows user to select default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "color to use for displaying" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Unit Under Test (UUT)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "prob" & _
            "e items on the form."
        '
        'AlarmsToolStripMenuItem
        '
        Me.AlarmsToolStripMenuItem.Name = "AlarmsToolStripMenuItem"
        Me.AlarmsToolStripMenuItem.Size = New System.Drawing.Size(71, 25)
        Me.AlarmsToolStripMenuItem.Text = "Alarms"
        Me.AlarmsToolStripMenuItem.ToolTipText = "Allows user to configure" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and/or acknowledge alarms" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the STD, UUT, Delta readings"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(111, 25)
        Me.ExitToolStripMenuItem.Text = "Exit Program"
        Me.ExitToolStripMenuItem.ToolTipText = "Quits this program"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(64, 25)
        Me.AboutToolStripMenuItem.Text = "About"
        Me.AboutToolStripMenuItem.ToolTipText = "Displays information" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "about this software"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 50
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 25
        Me.ToolTip1.ReshowDelay = 50
        '
        'sldSampleRate
        '
        Me.sldSampleRate.BackColor = System.Drawing.Color.Black
        Me.sldSampleRate.Caption = "Sample Rate (sec.)"
        Me.sldSampleRate.CaptionBackColor = System.Drawing.Color.Black
        Me.sldSampleRate.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sldSampleRate.CaptionForeColor = System.Drawing.Color.White
        Me.sldSampleRate.CoercionInterval = 5
        Me.sldSampleRate.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.sldSampleRate.FillColor = System.Drawing.Color.Turquoise
        Me.sldSampleRate.ForeColor = System.Drawing.Color.White
        Me.sldSampleRate.Location = New System.Drawing.Point(347, 470)
        Me.sldSampleRate.Name = "sldSampleRate"
        Me.sldSampleRate.Range = New NationalInstruments.UI.Range(5, 60)
        Me.sldSampleRate.ScalePosition = CType(1, NationalInstruments.UI.NumericScalePosition)
        Me.sldSampleRate.Size = New System.Drawing.Size(289, 93)
        Me.sldSampleRate.SlideStyle = NationalInstruments.UI.SlideStyle.RaisedWithRoundedGrip
        Me.sldSampleRate.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.sldSampleRate, "Selects Sample Rate for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD probe sensor readings")
        Me.sldSampleRate.Value = 5.0R
        '
        'swOhms
        '
        Me.swOhms.BackColor = System.Drawing.Color.Black
        Me.swOhms.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swOhms.CaptionVisible = False
        Me.swOhms.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swOhms.Location = New System.Drawing.Point(867, 513)
        Me.swOhms.Name = "swOhms"
        Me.swOhms.OnColor = System.Drawing.Color.Lime
        Me.swOhms.Size = New System.Drawing.Size(47, 50)
        Me.swOhms.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swOhms.TabIndex = 4
        Me.swOhms.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swOhms, "Selects Ohms for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sensor units selection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AND all alarm conditions")
        '
        'swDegC
        '
        Me.swDegC.BackColor = System.Drawing.Color.Black
        Me.swDegC.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swDegC.CaptionVerticalOrientation = CType(1, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.swDegC.CaptionVisible = False
        Me.swDegC.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swDegC.Location = New System.Drawing.Point(677, 513)
        Me.swDegC.Name = "swDegC"
        Me.swDegC.OnColor = System.Drawing.Color.Lime
        Me.swDegC.Size = New System.Drawing.Size(47, 50)
        Me.swDegC.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swDegC.TabIndex = 1
        Me.swDegC.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swDegC, "Selects degrees Celsius" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for sensor units selection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AND all alarm conditions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.swDegC.Value = True
        '
        'swDegF
        '
        Me.swDegF.BackColor = System.Drawing.Color.Black
        Me.swDegF.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swDegF.CaptionVisible = False
        Me.swDegF.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swDegF.Location = New System.Drawing.Point(741, 513)
        Me.swDegF.Name = "swDegF"
        Me.swDegF.OnColor = System.Drawing.Color.Lime
        Me.swDegF.Size = New System.Drawing.Size(47, 50)
        Me.swDegF.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swDegF.TabIndex = 2
        Me.swDegF.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swDegF, "Selects degrees Farenheit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for sensor units selection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AND all alarm conditions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'swKelvin
        '
        Me.swKelvin.BackColor = System.Drawing.Color.Black
        Me.swKelvin.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swKelvin.CaptionVisible = False
        Me.swKelvin.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swKelvin.Location = New System.Drawing.Point(804, 513)
        Me.swKelvin.Name = "swKelvin"
        Me.swKelvin.OnColor = System.Drawing.Color.Lime
        Me.swKelvin.Size = New System.Drawing.Size(47, 50)
        Me.swKelvin.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swKelvin.TabIndex = 3
        Me.swKelvin.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swKelvin, "Selects Kelvin for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sensor units selection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AND all alarm conditions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'swReset
        '
        Me.swReset.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swReset.CaptionForeColor = System.Drawing.Color.White
        Me.swReset.CaptionPosition = CType(1, NationalInstruments.UI.CaptionPosition)
        Me.swReset.InteractionMode = CType(1, NationalInstruments.UI.BooleanInteractionMode)
        Me.swReset.Location = New System.Drawing.Point(245, 99)
        Me.swReset.Name = "swReset"
        Me.swReset.OnColor = System.Drawing.Color.Lime
        Me.swReset.Size = New System.Drawing.Size(47, 50)
        Me.swReset.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swReset.TabIndex = 6
        Me.swReset.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swReset, "Manually resets" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD data trends" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and statistics AND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all alarm conditions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'SlideTrendTimeBoth
        '
        Me.SlideTrendTimeBoth.Caption = "Auto Reset Trends Every (hrs.)"
        Me.SlideTrendTimeBoth.CaptionBackColor = System.Drawing.Color.Transparent
        Me.SlideTrendTimeBoth.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlideTrendTimeBoth.CaptionForeColor = System.Drawing.Color.White
        Me.SlideTrendTimeBoth.CoercionInterval = 0.25R
        Me.SlideTrendTimeBoth.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.SlideTrendTimeBoth.FillColor = System.Drawing.Color.LightSeaGreen
        Me.SlideTrendTimeBoth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlideTrendTimeBoth.ForeColor = System.Drawing.Color.White
        Me.SlideTrendTimeBoth.Location = New System.Drawing.Point(13, 0)
        Me.SlideTrendTimeBoth.MajorDivisions.Interval = 1.0R
        Me.SlideTrendTimeBoth.MinorDivisions.Base = 1.0R
        Me.SlideTrendTimeBoth.Name = "SlideTrendTimeBoth"
        Me.SlideTrendTimeBoth.Range = New NationalInstruments.UI.Range(0.25, 8.0R)
        Me.SlideTrendTimeBoth.ScaleBaseLineColor = System.Drawing.Color.Black
        Me.SlideTrendTimeBoth.ScalePosition = CType(1, NationalInstruments.UI.NumericScalePosition)
        Me.SlideTrendTimeBoth.Size = New System.Drawing.Size(309, 100)
        Me.SlideTrendTimeBoth.TabIndex = 7
        Me.SlideTrendTimeBoth.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SlideTrendTimeBoth, "Selects auto reset time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for IRTD data trends")
        Me.SlideTrendTimeBoth.Value = 0.25R
        '
        'butMoveNext
        '
        Me.butMoveNext.BackColor = System.Drawing.SystemColors.Control
        Me.butMoveNext.Location = New System.Drawing.Point(171, 72)
        Me.butMoveNext.Name = "butMoveNext"
        Me.butMoveNext.Size = New System.Drawing.Size(77, 30)
        Me.butMoveNext.TabIndex = 127
        Me.butMoveNext.Text = "Next"
        Me.ToolTip1.SetToolTip(Me.butMoveNext, "Moves data cursor on current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "trend plot to next data point")
        Me.butMoveNext.UseVisualStyleBackColor = False
        '
        'butMoveBack
        '
        Me.butMoveBack.BackColor = System.Drawing.SystemColors.Control
        Me.butMoveBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMoveBack.Location = New System.Drawing.Point(88, 72)
        Me.butMoveBack.Name = "butMoveBack"
        Me.butMoveBack.Size = New System.Drawing.Size(77, 30)
        Me.butMoveBack.TabIndex = 126
        Me.butMoveBack.Text = "Previous"
        Me.ToolTip1.SetToolTip(Me.butMoveBack, "Moves data cursor on current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "trend plot to previous data point")
        Me.butMoveBack.UseVisualStyleBackColor = False
        '
        'swCursorCtrl
        '
        Me.swCursorCtrl.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swCursorCtrl.CaptionVerticalOrientation = CType(1, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.swCursorCtrl.CaptionVisible = False
        Me.swCursorCtrl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swCursorCtrl.Location = New System.Drawing.Point(20, 16)
        Me.swCursorCtrl.Name = "swCursorCtrl"
        Me.swCursorCtrl.OnColor = System.Drawing.Color.Lime
        Me.swCursorCtrl.Size = New System.Drawing.Size(47, 50)
        Me.swCursorCtrl.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swCursorCtrl.TabIndex = 121
        Me.swCursorCtrl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swCursorCtrl, "Shows or hides data cursor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for any of the trend plots")
        '
        'swDeltaCursor
        '
        Me.swDeltaCursor.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swDeltaCursor.CaptionVerticalOrientation = CType(1, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.swDeltaCursor.CaptionVisible = False
        Me.swDeltaCursor.Location = New System.Drawing.Point(269, 16)
        Me.swDeltaCursor.Name = "swDeltaCursor"
        Me.swDeltaCursor.OnColor = System.Drawing.Color.Lime
        Me.swDeltaCursor.Size = New System.Drawing.Size(47, 50)
        Me.swDeltaCursor.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swDeltaCursor.TabIndex = 124
        Me.swDeltaCursor.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swDeltaCursor, "Displays cursor on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Delta trend plot")
        '
        'swUUTCursor
        '
        Me.swUUTCursor.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swUUTCursor.CaptionVerticalOrientation = CType(1, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.swUUTCursor.CaptionVisible = False
        Me.swUUTCursor.Location = New System.Drawing.Point(186, 16)
        Me.swUUTCursor.Name = "swUUTCursor"
        Me.swUUTCursor.OnColor = System.Drawing.Color.Lime
        Me.swUUTCursor.Size = New System.Drawing.Size(47, 50)
        Me.swUUTCursor.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swUUTCursor.TabIndex = 123
        Me.swUUTCursor.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swUUTCursor, "Displays cursor on Unit Under Test" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD probe trend plot")
        '
        'swSTDCursor
        '
        Me.swSTDCursor.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swSTDCursor.CaptionVerticalOrientation = CType(1, NationalInstruments.UI.VerticalCaptionOrientation)
        Me.swSTDCursor.CaptionVisible = False
        Me.swSTDCursor.Location = New System.Drawing.Point(103, 16)
        Me.swSTDCursor.Name = "swSTDCursor"
        Me.swSTDCursor.OnColor = System.Drawing.Color.Lime
        Me.swSTDCursor.Size = New System.Drawing.Size(47, 50)
        Me.swSTDCursor.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swSTDCursor.TabIndex = 122
        Me.swSTDCursor.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swSTDCursor, "Displays cursor on Standard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD probe trend plot")
        '
        'butStopRead
        '
        Me.butStopRead.BackColor = System.Drawing.SystemColors.Control
        Me.butStopRead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butStopRead.Location = New System.Drawing.Point(589, 517)
        Me.butStopRead.Name = "butStopRead"
        Me.butStopRead.Size = New System.Drawing.Size(128, 50)
        Me.butStopRead.TabIndex = 52
        Me.butStopRead.Text = "Stop Reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD Parameters"
        Me.ToolTip1.SetToolTip(Me.butStopRead, "Stops reading the selected IRTD probe parameters")
        Me.butStopRead.UseVisualStyleBackColor = False
        '
        'butExitToLiveData
        '
        Me.butExitToLiveData.BackColor = System.Drawing.SystemColors.Control
        Me.butExitToLiveData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butExitToLiveData.Location = New System.Drawing.Point(774, 518)
        Me.butExitToLiveData.Name = "butExitToLiveData"
        Me.butExitToLiveData.Size = New System.Drawing.Size(128, 50)
        Me.butExitToLiveData.TabIndex = 53
        Me.butExitToLiveData.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.butExitToLiveData, "Exits this page and returns" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "user to previous screen")
        Me.butExitToLiveData.UseVisualStyleBackColor = False
        '
        'butRefreshParameters
        '
        Me.butRefreshParameters.BackColor = System.Drawing.SystemColors.Control
        Me.butRefreshParameters.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRefreshParameters.Location = New System.Drawing.Point(404, 518)
        Me.butRefreshParameters.Name = "butRefreshParameters"
        Me.butRefreshParameters.Size = New System.Drawing.Size(128, 50)
        Me.butRefreshParameters.TabIndex = 51
        Me.butRefreshParameters.Text = "Read IRTD Parameters"
        Me.ToolTip1.SetToolTip(Me.butRefreshParameters, "Reads selected IRTD probe parameters")
        Me.butRefreshParameters.UseVisualStyleBackColor = False
        '
        'butExitEditParams
        '
        Me.butExitEditParams.BackColor = System.Drawing.SystemColors.Control
        Me.butExitEditParams.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butExitEditParams.Location = New System.Drawing.Point(598, 525)
        Me.butExitEditParams.Name = "butExitEditParams"
        Me.butExitEditParams.Size = New System.Drawing.Size(127, 40)
        Me.butExitEditParams.TabIndex = 65
        Me.butExitEditParams.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.butExitEditParams, "Cancels the parameter editing process" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and returns user to the previous screen")
        Me.butExitEditParams.UseVisualStyleBackColor = False
        '
        'butShowHelp
        '
        Me.butShowHelp.BackColor = System.Drawing.SystemColors.Control
        Me.butShowHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butShowHelp.Location = New System.Drawing.Point(403, 526)
        Me.butShowHelp.Name = "butShowHelp"
        Me.butShowHelp.Size = New System.Drawing.Size(127, 41)
        Me.butShowHelp.TabIndex = 64
        Me.butShowHelp.Text = "Show Parameter Help"
        Me.ToolTip1.SetToolTip(Me.butShowHelp, "Shows help screen for current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD parameter being edited")
        Me.butShowHelp.UseVisualStyleBackColor = False
        '
        'butWriteValue
        '
        Me.butWriteValue.BackColor = System.Drawing.SystemColors.Control
        Me.butWriteValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butWriteValue.Location = New System.Drawing.Point(208, 524)
        Me.butWriteValue.Name = "butWriteValue"
        Me.butWriteValue.Size = New System.Drawing.Size(127, 41)
        Me.butWriteValue.TabIndex = 63
        Me.butWriteValue.Text = "Write Value"
        Me.ToolTip1.SetToolTip(Me.butWriteValue, "Writes the current IRTD probe parameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "being edited to the connected IRTD " & _
                "probe")
        Me.butWriteValue.UseVisualStyleBackColor = False
        '
        'butCloseParameterHelp
        '
        Me.butCloseParameterHelp.BackColor = System.Drawing.SystemColors.Control
        Me.butCloseParameterHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCloseParameterHelp.Location = New System.Drawing.Point(403, 521)
        Me.butCloseParameterHelp.Name = "butCloseParameterHelp"
        Me.butCloseParameterHelp.Size = New System.Drawing.Size(126, 45)
        Me.butCloseParameterHelp.TabIndex = 67
        Me.butCloseParameterHelp.Text = "Exit"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
