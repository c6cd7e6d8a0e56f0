<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoDetectIrtd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutoDetectIrtd))
        Me.ssStatus = New System.Windows.Forms.StatusStrip()
        Me.tsStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.butAutoSearch = New System.Windows.Forms.Button()
        Me.butUseSelectedProbes = New System.Windows.Forms.Button()
        Me.tbFirstLabel = New System.Windows.Forms.TextBox()
        Me.butStopSearch = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.butViewHideCOMPortsFailed = New System.Windows.Forms.Button()
        Me.tbAddr = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbCOMPortsFailedAutoDetect = New System.Windows.Forms.TextBox()
        Me.lbProbe2Detected = New System.Windows.Forms.Label()
        Me.lbProbe1Detected = New System.Windows.Forms.Label()
        Me.gbUnderTest = New System.Windows.Forms.GroupBox()
        Me.swProbe2UUT = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swProbe1UUT = New NationalInstruments.UI.WindowsForms.Switch()
        Me.tbUUTHead = New System.Windows.Forms.TextBox()
        Me.gbStandard = New System.Windows.Forms.GroupBox()
        Me.swProbe2Standard = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swProbe1Standard = New NationalInstruments.UI.WindowsForms.Switch()
        Me.tbStdHead = New System.Windows.Forms.TextBox()
        Me.gbDisplayChart = New System.Windows.Forms.GroupBox()
        Me.swProbe2DisplayChart = New NationalInstruments.UI.WindowsForms.Switch()
        Me.swProbe1DisplayChart = New NationalInstruments.UI.WindowsForms.Switch()
        Me.tbDispHead = New System.Windows.Forms.TextBox()
        Me.tbProbe2Found = New System.Windows.Forms.TextBox()
        Me.tbProbe1Found = New System.Windows.Forms.TextBox()
        Me.sldAddress = New NationalInstruments.UI.WindowsForms.Slide()
        Me.gbAutoDetect = New System.Windows.Forms.GroupBox()
        Me.tbAddress = New System.Windows.Forms.TextBox()
        Me.tbDetectingProbes = New System.Windows.Forms.TextBox()
        Me.tbComPort = New System.Windows.Forms.TextBox()
        Me.tbBaudRate = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ssStatus.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbUnderTest.SuspendLayout()
        CType(Me.swProbe2UUT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swProbe1UUT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStandard.SuspendLayout()
        CType(Me.swProbe2Standard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swProbe1Standard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDisplayChart.SuspendLayout()
        CType(Me.swProbe2DisplayChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swProbe1DisplayChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAutoDetect.SuspendLayout()
        Me.SuspendLayout()
        '
        'ssStatus
        '
        Me.ssStatus.AutoSize = False
        Me.ssStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ssStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsStatus})
        Me.ssStatus.Location = New System.Drawing.Point(0, 470)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(808, 25)
        Me.ssStatus.TabIndex = 80
        Me.ssStatus.Text = "Hi"
        '
        'tsStatus
        '
        Me.tsStatus.BackColor = System.Drawing.SystemColors.Control
        Me.tsStatus.BorderSides = CType(((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right)), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsStatus.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsStatus.ForeColor = System.Drawing.Color.Black
        Me.tsStatus.Name = "tsStatus"
        Me.tsStatus.Size = New System.Drawing.Size(793, 20)
        Me.tsStatus.Spring = True
        '
        'butAutoSearch
        '
        Me.butAutoSearch.BackColor = System.Drawing.SystemColors.Control
        Me.butAutoSearch.Location = New System.Drawing.Point(16, 384)
        Me.butAutoSearch.Name = "butAutoSearch"
        Me.butAutoSearch.Size = New System.Drawing.Size(130, 44)
        Me.butAutoSearch.TabIndex = 7
        Me.butAutoSearch.Text = "Find Probes"
        Me.ToolTip1.SetToolTip(Me.butAutoSearch, "Auto detect connected IRTD probes")
        Me.butAutoSearch.UseVisualStyleBackColor = False
        '
        'butUseSelectedProbes
        '
        Me.butUseSelectedProbes.BackColor = System.Drawing.SystemColors.Control
        Me.butUseSelectedProbes.Location = New System.Drawing.Point(637, 384)
        Me.butUseSelectedProbes.Name = "butUseSelectedProbes"
        Me.butUseSelectedProbes.Size = New System.Drawing.Size(130, 44)
        Me.butUseSelectedProbes.TabIndex = 10
        Me.butUseSelectedProbes.Text = "Use Selected Probe(s) / Close Form"
        Me.ToolTip1.SetToolTip(Me.butUseSelectedProbes, "Use selected IRTD probes for display/trending")
        Me.butUseSelectedProbes.UseVisualStyleBackColor = False
        '
        'tbFirstLabel
        '
        Me.tbFirstLabel.BackColor = System.Drawing.Color.SlateGray
        Me.tbFirstLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFirstLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFirstLabel.ForeColor = System.Drawing.Color.White
        Me.tbFirstLabel.Location = New System.Drawing.Point(11, 22)
        Me.tbFirstLabel.Multiline = True
        Me.tbFirstLabel.Name = "tbFirstLabel"
        Me.tbFirstLabel.ReadOnly = True
        Me.tbFirstLabel.Size = New System.Drawing.Size(447, 57)
        Me.tbFirstLabel.TabIndex = 89
        Me.tbFirstLabel.TabStop = False
        Me.tbFirstLabel.Text = "*Note: Only the first 2 IRTD probe addresses will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be detected at the COM por" & _
    "t and Baud Rate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "used during the search process."
        Me.tbFirstLabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'butStopSearch
        '
        Me.butStopSearch.BackColor = System.Drawing.SystemColors.Control
        Me.butStopSearch.Location = New System.Drawing.Point(223, 384)
        Me.butStopSearch.Name = "butStopSearch"
        Me.butStopSearch.Size = New System.Drawing.Size(130, 44)
        Me.butStopSearch.TabIndex = 8
        Me.butStopSearch.Text = "Stop Search"
        Me.ToolTip1.SetToolTip(Me.butStopSearch, "Stops auto searching for connected IRTD probes")
        Me.butStopSearch.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.SlateGray
        Me.GroupBox4.Controls.Add(Me.butViewHideCOMPortsFailed)
        Me.GroupBox4.Controls.Add(Me.tbAddr)
        Me.GroupBox4.Controls.Add(Me.GroupBox1)
        Me.GroupBox4.Controls.Add(Me.sldAddress)
        Me.GroupBox4.Controls.Add(Me.gbAutoDetect)
        Me.GroupBox4.Controls.Add(Me.butStopSearch)
        Me.GroupBox4.Controls.Add(Me.butUseSelectedProbes)
        Me.GroupBox4.Controls.Add(Me.butAutoSearch)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(782, 442)
        Me.GroupBox4.TabIndex = 99
        Me.GroupBox4.TabStop = False
        '
        'butViewHideCOMPortsFailed
        '
        Me.butViewHideCOMPortsFailed.BackColor = System.Drawing.SystemColors.Control
        Me.butViewHideCOMPortsFailed.Location = New System.Drawing.Point(430, 384)
        Me.butViewHideCOMPortsFailed.Name = "butViewHideCOMPortsFailed"
        Me.butViewHideCOMPortsFailed.Size = New System.Drawing.Size(130, 44)
        Me.butViewHideCOMPortsFailed.TabIndex = 9
        Me.butViewHideCOMPortsFailed.Text = "View/Hide COM Ports Failed AutoDetect"
        Me.ToolTip1.SetToolTip(Me.butViewHideCOMPortsFailed, "Shows or hides a box that" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "shows any serial ports (COM)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that fai" & _
                "led when used during" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the IRTD auto-search process" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.butViewHideCOMPortsFailed.UseVisualStyleBackColor = False
        '
        'tbAddr
        '
        Me.tbAddr.BackColor = System.Drawing.Color.SlateGray
        Me.tbAddr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbAddr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddr.ForeColor = System.Drawing.Color.White
        Me.tbAddr.Location = New System.Drawing.Point(27, 27)
        Me.tbAddr.Multiline = True
        Me.tbAddr.Name = "tbAddr"
        Me.tbAddr.ReadOnly = True
        Me.tbAddr.Size = New System.Drawing.Size(232, 23)
        Me.tbAddr.TabIndex = 114
        Me.tbAddr.TabStop = False
        Me.tbAddr.Text = "Search for Addresses 1 to"
        Me.tbAddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.SlateGray
        Me.GroupBox1.Controls.Add(Me.tbCOMPortsFailedAutoDetect)
        Me.GroupBox1.Controls.Add(Me.lbProbe2Detected)
        Me.GroupBox1.Controls.Add(Me.lbProbe1Detected)
        Me.GroupBox1.Controls.Add(Me.gbUnderTest)
        Me.GroupBox1.Controls.Add(Me.gbStandard)
        Me.GroupBox1.Controls.Add(Me.tbFirstLabel)
        Me.GroupBox1.Controls.Add(Me.gbDisplayChart)
        Me.GroupBox1.Controls.Add(Me.tbProbe2Found)
        Me.GroupBox1.Controls.Add(Me.tbProbe1Found)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(16, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(752, 242)
        Me.GroupBox1.TabIndex = 111
        Me.GroupBox1.TabStop = False
        '
        'tbCOMPortsFailedAutoDetect
        '
        Me.tbCOMPortsFailedAutoDetect.BackColor = System.Drawing.Color.SteelBlue
        Me.tbCOMPortsFailedAutoDetect.ForeColor = System.Drawing.Color.White
        Me.tbCOMPortsFailedAutoDetect.Location = New System.Drawing.Point(360, 209)
        Me.tbCOMPortsFailedAutoDetect.Multiline = True
        Me.tbCOMPortsFailedAutoDetect.Name = "tbCOMPortsFailedAutoDetect"
        Me.tbCOMPortsFailedAutoDetect.ReadOnly = True
        Me.tbCOMPortsFailedAutoDetect.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbCOMPortsFailedAutoDetect.Size = New System.Drawing.Size(98, 22)
        Me.tbCOMPortsFailedAutoDetect.TabIndex = 115
        Me.ToolTip1.SetToolTip(Me.tbCOMPortsFailedAutoDetect, "Shows a list of COM ports" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(or serial ports) that could" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "not be used during " & _
                "the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD auto-search process")
        Me.tbCOMPortsFailedAutoDetect.Visible = False
        '
        'lbProbe2Detected
        '
        Me.lbProbe2Detected.AutoSize = True
        Me.lbProbe2Detected.Location = New System.Drawing.Point(10, 160)
        Me.lbProbe2Detected.Name = "lbProbe2Detected"
        Me.lbProbe2Detected.Size = New System.Drawing.Size(103, 13)
        Me.lbProbe2Detected.TabIndex = 123
        Me.lbProbe2Detected.Text = "2nd Probe Detected"
        '
        'lbProbe1Detected
        '
        Me.lbProbe1Detected.AutoSize = True
        Me.lbProbe1Detected.Location = New System.Drawing.Point(10, 98)
        Me.lbProbe1Detected.Name = "lbProbe1Detected"
        Me.lbProbe1Detected.Size = New System.Drawing.Size(99, 13)
        Me.lbProbe1Detected.TabIndex = 122
        Me.lbProbe1Detected.Text = "1st Probe Detected"
        '
        'gbUnderTest
        '
        Me.gbUnderTest.BackColor = System.Drawing.Color.SlateGray
        Me.gbUnderTest.Controls.Add(Me.swProbe2UUT)
        Me.gbUnderTest.Controls.Add(Me.swProbe1UUT)
        Me.gbUnderTest.Controls.Add(Me.tbUUTHead)
        Me.gbUnderTest.ForeColor = System.Drawing.Color.White
        Me.gbUnderTest.Location = New System.Drawing.Point(657, 12)
        Me.gbUnderTest.Name = "gbUnderTest"
        Me.gbUnderTest.Size = New System.Drawing.Size(85, 219)
        Me.gbUnderTest.TabIndex = 120
        Me.gbUnderTest.TabStop = False
        '
        'swProbe2UUT
        '
        Me.swProbe2UUT.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swProbe2UUT.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swProbe2UUT.Location = New System.Drawing.Point(16, 148)
        Me.swProbe2UUT.Name = "swProbe2UUT"
        Me.swProbe2UUT.OnColor = System.Drawing.Color.Lime
        Me.swProbe2UUT.Size = New System.Drawing.Size(50, 53)
        Me.swProbe2UUT.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swProbe2UUT.TabIndex = 6
        Me.swProbe2UUT.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swProbe2UUT, "Switch this button to ON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to use this detected IRTD probe 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as t" & _
                "he UUT (Unit Under Test) probe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the 'Live Data' and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'Trends/Stati" & _
                "stics' displays")
        Me.swProbe2UUT.Visible = False
        '
        'swProbe1UUT
        '
        Me.swProbe1UUT.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swProbe1UUT.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swProbe1UUT.Location = New System.Drawing.Point(16, 89)
        Me.swProbe1UUT.Name = "swProbe1UUT"
        Me.swProbe1UUT.OnColor = System.Drawing.Color.Lime
        Me.swProbe1UUT.Size = New System.Drawing.Size(50, 53)
        Me.swProbe1UUT.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swProbe1UUT.TabIndex = 3
        Me.swProbe1UUT.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swProbe1UUT, "Switch this button to ON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to use this detected IRTD probe 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as t" & _
                "he UUT (Unit Under Test) probe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the 'Live Data' and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'Trends/Stati" & _
                "stics' displays" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.swProbe1UUT.Visible = False
        '
        'tbUUTHead
        '
        Me.tbUUTHead.BackColor = System.Drawing.Color.SlateGray
        Me.tbUUTHead.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbUUTHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUUTHead.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbUUTHead.Location = New System.Drawing.Point(5, 12)
        Me.tbUUTHead.Multiline = True
        Me.tbUUTHead.Name = "tbUUTHead"
        Me.tbUUTHead.ReadOnly = True
        Me.tbUUTHead.Size = New System.Drawing.Size(73, 76)
        Me.tbUUTHead.TabIndex = 109
        Me.tbUUTHead.TabStop = False
        Me.tbUUTHead.Text = "Use as" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Under Test" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(UUT)"
        Me.tbUUTHead.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbStandard
        '
        Me.gbStandard.BackColor = System.Drawing.Color.SlateGray
        Me.gbStandard.Controls.Add(Me.swProbe2Standard)
        Me.gbStandard.Controls.Add(Me.swProbe1Standard)
        Me.gbStandard.Controls.Add(Me.tbStdHead)
        Me.gbStandard.ForeColor = System.Drawing.Color.White
        Me.gbStandard.Location = New System.Drawing.Point(564, 12)
        Me.gbStandard.Name = "gbStandard"
        Me.gbStandard.Size = New System.Drawing.Size(85, 219)
        Me.gbStandard.TabIndex = 121
        Me.gbStandard.TabStop = False
        '
        'swProbe2Standard
        '
        Me.swProbe2Standard.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swProbe2Standard.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swProbe2Standard.Location = New System.Drawing.Point(16, 148)
        Me.swProbe2Standard.Name = "swProbe2Standard"
        Me.swProbe2Standard.OnColor = System.Drawing.Color.Lime
        Me.swProbe2Standard.Size = New System.Drawing.Size(50, 53)
        Me.swProbe2Standard.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swProbe2Standard.TabIndex = 5
        Me.swProbe2Standard.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swProbe2Standard, "Switch this button to ON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to use this detected IRTD probe 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as t" & _
                "he STD (Standard) probe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the 'Live Data' and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'Trends/Stati" & _
                "stics' displays" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.swProbe2Standard.Visible = False
        '
        'swProbe1Standard
        '
        Me.swProbe1Standard.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swProbe1Standard.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swProbe1Standard.Location = New System.Drawing.Point(16, 89)
        Me.swProbe1Standard.Name = "swProbe1Standard"
        Me.swProbe1Standard.OnColor = System.Drawing.Color.Lime
        Me.swProbe1Standard.Size = New System.Drawing.Size(50, 53)
        Me.swProbe1Standard.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swProbe1Standard.TabIndex = 2
        Me.swProbe1Standard.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swProbe1Standard, "Switch this button to ON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to use this detected IRTD probe 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as t" & _
                "he STD (Standard) probe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the 'Live Data' and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'Trends/Stati" & _
                "stics' displays" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.swProbe1Standard.Visible = False
        '
        'tbStdHead
        '
        Me.tbStdHead.BackColor = System.Drawing.Color.SlateGray
        Me.tbStdHead.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbStdHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStdHead.ForeColor = System.Drawing.Color.Cyan
        Me.tbStdHead.Location = New System.Drawing.Point(7, 12)
        Me.tbStdHead.Multiline = True
        Me.tbStdHead.Name = "tbStdHead"
        Me.tbStdHead.ReadOnly = True
        Me.tbStdHead.Size = New System.Drawing.Size(69, 76)
        Me.tbStdHead.TabIndex = 108
        Me.tbStdHead.TabStop = False
        Me.tbStdHead.Text = "Use as" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Standard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Std)"
        Me.tbStdHead.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbDisplayChart
        '
        Me.gbDisplayChart.BackColor = System.Drawing.Color.SlateGray
        Me.gbDisplayChart.Controls.Add(Me.swProbe2DisplayChart)
        Me.gbDisplayChart.Controls.Add(Me.swProbe1DisplayChart)
        Me.gbDisplayChart.Controls.Add(Me.tbDispHead)
        Me.gbDisplayChart.ForeColor = System.Drawing.Color.White
        Me.gbDisplayChart.Location = New System.Drawing.Point(470, 12)
        Me.gbDisplayChart.Name = "gbDisplayChart"
        Me.gbDisplayChart.Size = New System.Drawing.Size(85, 219)
        Me.gbDisplayChart.TabIndex = 119
        Me.gbDisplayChart.TabStop = False
        '
        'swProbe2DisplayChart
        '
        Me.swProbe2DisplayChart.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swProbe2DisplayChart.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swProbe2DisplayChart.Location = New System.Drawing.Point(17, 148)
        Me.swProbe2DisplayChart.Name = "swProbe2DisplayChart"
        Me.swProbe2DisplayChart.OnColor = System.Drawing.Color.Lime
        Me.swProbe2DisplayChart.Size = New System.Drawing.Size(50, 53)
        Me.swProbe2DisplayChart.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swProbe2DisplayChart.TabIndex = 4
        Me.swProbe2DisplayChart.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swProbe2DisplayChart, "Switch this button to ON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to display and use this" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detecte" & _
                "d IRTD probe 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the 'Live Data' and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'Trends/Sta" & _
                "tistics' displays")
        Me.swProbe2DisplayChart.Visible = False
        '
        'swProbe1DisplayChart
        '
        Me.swProbe1DisplayChart.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swProbe1DisplayChart.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
        Me.swProbe1DisplayChart.Location = New System.Drawing.Point(17, 89)
        Me.swProbe1DisplayChart.Name = "swProbe1DisplayChart"
        Me.swProbe1DisplayChart.OnColor = System.Drawing.Color.Lime
        Me.swProbe1DisplayChart.Size = New System.Drawing.Size(50, 53)
        Me.swProbe1DisplayChart.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swProbe1DisplayChart.TabIndex = 1
        Me.swProbe1DisplayChart.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swProbe1DisplayChart, "Switch this button to ON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to display and use this" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detecte" & _
                "d IRTD probe 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the 'Live Data' and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'Trends/Sta" & _
                "tistics' displays" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.swProbe1DisplayChart.Visible = False
        '
        'tbDispHead
        '
        Me.tbDispHead.BackColor = System.Drawing.Color.SlateGray
        Me.tbDispHead.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbDispHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDispHead.ForeColor = System.Drawing.Color.White
        Me.tbDispHead.Location = New System.Drawing.Point(11, 12)
        Me.tbDispHead.Multiline = True
        Me.tbDispHead.Name = "tbDispHead"
        Me.tbDispHead.ReadOnly = True
        Me.tbDispHead.Size = New System.Drawing.Size(63, 76)
        Me.tbDispHead.TabIndex = 110
        Me.tbDispHead.TabStop = False
        Me.tbDispHead.Text = "Use to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Display" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Chart"
        Me.tbDispHead.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbProbe2Found
        '
        Me.tbProbe2Found.BackColor = System.Drawing.SystemColors.Control
        Me.tbProbe2Found.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbProbe2Found.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProbe2Found.Location = New System.Drawing.Point(10, 175)
        Me.tbProbe2Found.Multiline = True
        Me.tbProbe2Found.Name = "tbProbe2Found"
        Me.tbProbe2Found.ReadOnly = True
        Me.tbProbe2Found.Size = New System.Drawing.Size(448, 28)
        Me.tbProbe2Found.TabIndex = 117
        Me.tbProbe2Found.TabStop = False
        Me.tbProbe2Found.Text = "Probe 2 Found"
        Me.tbProbe2Found.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbProbe2Found, "Displays detected 2nd probe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "serial port, baudrate, address" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "serial numb" & _
                "er and firmware is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">=Rev 4 (True or False)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tbProbe1Found
        '
        Me.tbProbe1Found.BackColor = System.Drawing.SystemColors.Control
        Me.tbProbe1Found.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbProbe1Found.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProbe1Found.Location = New System.Drawing.Point(10, 114)
        Me.tbProbe1Found.Multiline = True
        Me.tbProbe1Found.Name = "tbProbe1Found"
        Me.tbProbe1Found.ReadOnly = True
        Me.tbProbe1Found.Size = New System.Drawing.Size(448, 28)
        Me.tbProbe1Found.TabIndex = 116
        Me.tbProbe1Found.TabStop = False
        Me.tbProbe1Found.Text = "Probe 1 Found"
        Me.tbProbe1Found.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbProbe1Found, "Displays detected 1st probe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "serial port, baudrate, address" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "serial numb" & _
                "er and firmware is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">=Rev 4 (True or False)")
        '
        'sldAddress
        '
        Me.sldAddress.Caption = "X"
        Me.sldAddress.CaptionBackColor = System.Drawing.Color.Transparent
        Me.sldAddress.CaptionForeColor = System.Drawing.Color.White
        Me.sldAddress.CaptionVisible = False
        Me.sldAddress.CoercionIntervalBase = 1.0R
        Me.sldAddress.FillColor = System.Drawing.Color.Turquoise
        Me.sldAddress.ForeColor = System.Drawing.Color.White
        Me.sldAddress.Location = New System.Drawing.Point(16, 56)
        Me.sldAddress.Name = "sldAddress"
        Me.sldAddress.Range = New NationalInstruments.UI.Range(2.0R, 99.0R)
        Me.sldAddress.ScalePosition = CType(1, NationalInstruments.UI.NumericScalePosition)
        Me.sldAddress.Size = New System.Drawing.Size(256, 66)
        Me.sldAddress.SlideStyle = NationalInstruments.UI.SlideStyle.RaisedWithRoundedGrip
        Me.sldAddress.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.sldAddress, "Allows user to change" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the upper address range" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "limit value to us" & _
                "e when" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "auto-searching for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD probes")
        Me.sldAddress.ToolTipsEnabled = False
        Me.sldAddress.Value = 20.0R
        '
        'gbAutoDetect
        '
        Me.gbAutoDetect.Controls.Add(Me.tbAddress)
        Me.gbAutoDetect.Controls.Add(Me.tbDetectingProbes)
        Me.gbAutoDetect.Controls.Add(Me.tbComPort)
        Me.gbAutoDetect.Controls.Add(Me.tbBaudRate)
        Me.gbAutoDetect.Controls.Add(Me.TextBox2)
        Me.gbAutoDetect.Controls.Add(Me.TextBox1)
        Me.gbAutoDetect.Controls.Add(Me.TextBox3)
        Me.gbAutoDetect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbAutoDetect.Location = New System.Drawing.Point(290, 13)
        Me.gbAutoDetect.Name = "gbAutoDetect"
        Me.gbAutoDetect.Size = New System.Drawing.Size(478, 105)
        Me.gbAutoDetect.TabIndex = 113
        Me.gbAutoDetect.TabStop = False
        '
        'tbAddress
        '
        Me.tbAddress.BackColor = System.Drawing.Color.SlateGray
        Me.tbAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddress.ForeColor = System.Drawing.Color.White
        Me.tbAddress.Location = New System.Drawing.Point(118, 56)
        Me.tbAddress.Name = "tbAddress"
        Me.tbAddress.ReadOnly = True
        Me.tbAddress.Size = New System.Drawing.Size(67, 28)
        Me.tbAddress.TabIndex = 106
        Me.tbAddress.TabStop = False
        Me.tbAddress.Text = "N/A"
        Me.tbAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbDetectingProbes
        '
        Me.tbDetectingProbes.BackColor = System.Drawing.Color.SteelBlue
        Me.tbDetectingProbes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDetectingProbes.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDetectingProbes.ForeColor = System.Drawing.Color.White
        Me.tbDetectingProbes.Location = New System.Drawing.Point(313, 19)
        Me.tbDetectingProbes.Multiline = True
        Me.tbDetectingProbes.Name = "tbDetectingProbes"
        Me.tbDetectingProbes.ReadOnly = True
        Me.tbDetectingProbes.Size = New System.Drawing.Size(154, 65)
        Me.tbDetectingProbes.TabIndex = 105
        Me.tbDetectingProbes.TabStop = False
        Me.tbDetectingProbes.Text = "Trying to detect connected IRTD probe(s)"
        Me.tbDetectingProbes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbComPort
        '
        Me.tbComPort.BackColor = System.Drawing.Color.SlateGray
        Me.tbComPort.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbComPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbComPort.ForeColor = System.Drawing.Color.White
        Me.tbComPort.Location = New System.Drawing.Point(18, 56)
        Me.tbComPort.Name = "tbComPort"
        Me.tbComPort.ReadOnly = True
        Me.tbComPort.Size = New System.Drawing.Size(84, 28)
        Me.tbComPort.TabIndex = 107
        Me.tbComPort.TabStop = False
        Me.tbComPort.Text = "N/A"
        Me.tbComPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbBaudRate
        '
        Me.tbBaudRate.BackColor = System.Drawing.Color.SlateGray
        Me.tbBaudRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBaudRate.ForeColor = System.Drawing.Color.White
        Me.tbBaudRate.Location = New System.Drawing.Point(205, 56)
        Me.tbBaudRate.Name = "tbBaudRate"
        Me.tbBaudRate.ReadOnly = True
        Me.tbBaudRate.Size = New System.Drawing.Size(79, 28)
        Me.tbBaudRate.TabIndex = 108
        Me.tbBaudRate.TabStop = False
        Me.tbBaudRate.Text = "N/A"
        Me.tbBaudRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.SlateGray
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(18, 32)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(84, 22)
        Me.TextBox2.TabIndex = 109
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "COM Port"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.SlateGray
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(116, 32)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(71, 22)
        Me.TextBox1.TabIndex = 110
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "Address"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.SlateGray
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(202, 33)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(82, 22)
        Me.TextBox3.TabIndex = 111
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "Baud Rate"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 50
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 25
        Me.ToolTip1.ReshowDelay = 50
        '
        'frmAutoDetectIrtd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(808, 495)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.ssStatus)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAutoDetectIrtd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auto Detect IRTD(s)"
        Me.ssStatus.ResumeLayout(False)
        Me.ssStatus.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbUnderTest.ResumeLayout(False)
        Me.gbUnderTest.PerformLayout()
        CType(Me.swProbe2UUT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swProbe1UUT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStandard.ResumeLayout(False)
        Me.gbStandard.PerformLayout()
        CType(Me.swProbe2Standard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swProbe1Standard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDisplayChart.ResumeLayout(False)
        Me.gbDisplayChart.PerformLayout()
        CType(Me.swProbe2DisplayChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swProbe1DisplayChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAutoDetect.ResumeLayout(False)
        Me.gbAutoDetect.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ssStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents tsStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents butAutoSearch As System.Windows.Forms.Button
    Friend WithEvents butUseSelectedProbes As System.Windows.Forms.Button
    Friend WithEvents tbFirstLabel As System.Windows.Forms.TextBox
    Friend WithEvents butStopSearch As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents gbAutoDetect As System.Windows.Forms.GroupBox
    Friend WithEvents tbAddr As System.Windows.Forms.TextBox
    Friend WithEvents sldAddress As NationalInstruments.UI.WindowsForms.Slide
    Friend WithEvents tbDetectingProbes As System.Windows.Forms.TextBox
    Friend WithEvents tbAddress As System.Windows.Forms.TextBox
    Friend WithEvents tbComPort As System.Windows.Forms.TextBox
    Friend WithEvents tbBaudRate As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbUnderTest As System.Windows.Forms.GroupBox
    Friend WithEvents swProbe2UUT As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents swProbe1UUT As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents tbUUTHead As System.Windows.Forms.TextBox
    Friend WithEvents gbStandard As System.Windows.Forms.GroupBox
    Friend WithEvents swProbe2Standard As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents swProbe1Standard As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents tbStdHead As System.Windows.Forms.TextBox
    Friend WithEvents gbDisplayChart As System.Windows.Forms.GroupBox
    Friend WithEvents swProbe2DisplayChart As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents swProbe1DisplayChart As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents tbDispHead As System.Windows.Forms.TextBox
    Friend WithEvents tbProbe2Found As System.Windows.Forms.TextBox
    Friend WithEvents tbProbe1Found As System.Windows.Forms.TextBox
    Friend WithEvents lbProbe2Detected As System.Windows.Forms.Label
    Friend WithEvents lbProbe1Detected As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents butViewHideCOMPortsFailed As System.Windows.Forms.Button
    Friend WithEvents tbCOMPortsFailedAutoDetect As System.Windows.Forms.TextBox
End Class
