Partial Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(109, 118)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(176, 20)
        Me.Label25.TabIndex = 131
        Me.Label25.Text = "Track Current Plot Point"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Yellow
        Me.Label28.Location = New System.Drawing.Point(271, 1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 18)
        Me.Label28.TabIndex = 116
        Me.Label28.Text = "Delta"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbUUTCursor
        '
        Me.lbUUTCursor.AutoSize = True
        Me.lbUUTCursor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUUTCursor.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbUUTCursor.Location = New System.Drawing.Point(190, 1)
        Me.lbUUTCursor.Name = "lbUUTCursor"
        Me.lbUUTCursor.Size = New System.Drawing.Size(39, 18)
        Me.lbUUTCursor.TabIndex = 114
        Me.lbUUTCursor.Text = "UUT"
        Me.lbUUTCursor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSTDCursor
        '
        Me.lbSTDCursor.AutoSize = True
        Me.lbSTDCursor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSTDCursor.ForeColor = System.Drawing.Color.Aqua
        Me.lbSTDCursor.Location = New System.Drawing.Point(107, 1)
        Me.lbSTDCursor.Name = "lbSTDCursor"
        Me.lbSTDCursor.Size = New System.Drawing.Size(38, 18)
        Me.lbSTDCursor.TabIndex = 112
        Me.lbSTDCursor.Text = "STD"
        Me.lbSTDCursor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Black
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(13, 1)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 18)
        Me.Label27.TabIndex = 110
        Me.Label27.Text = "On / Off"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDisplay
        '
        Me.tpDisplay.BackColor = System.Drawing.Color.Black
        Me.tpDisplay.Controls.Add(Me.Label26)
        Me.tpDisplay.Controls.Add(Me.lbDeltaPlot)
        Me.tpDisplay.Controls.Add(Me.swShowDelta)
        Me.tpDisplay.Controls.Add(Me.swShowSTD)
        Me.tpDisplay.Controls.Add(Me.swShowUUT)
        Me.tpDisplay.Controls.Add(Me.lbUUTPlot)
        Me.tpDisplay.Controls.Add(Me.lbSTDPlot)
        Me.tpDisplay.Location = New System.Drawing.Point(4, 29)
        Me.tpDisplay.Name = "tpDisplay"
        Me.tpDisplay.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDisplay.Size = New System.Drawing.Size(335, 149)
        Me.tpDisplay.TabIndex = 1
        Me.tpDisplay.Text = "Plot     "
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(73, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(188, 20)
        Me.Label26.TabIndex = 108
        Me.Label26.Text = "Show or Hide Trend Plots"
        '
        'lbDeltaPlot
        '
        Me.lbDeltaPlot.AutoSize = True
        Me.lbDeltaPlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDeltaPlot.ForeColor = System.Drawing.Color.Yellow
        Me.lbDeltaPlot.Location = New System.Drawing.Point(255, 45)
        Me.lbDeltaPlot.Name = "lbDeltaPlot"
        Me.lbDeltaPlot.Size = New System.Drawing.Size(42, 36)
        Me.lbDeltaPlot.TabIndex = 107
        Me.lbDeltaPlot.Text = "Delta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Plot"
        Me.lbDeltaPlot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbUUTPlot
        '
        Me.lbUUTPlot.AutoSize = True
        Me.lbUUTPlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUUTPlot.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbUUTPlot.Location = New System.Drawing.Point(148, 45)
        Me.lbUUTPlot.Name = "lbUUTPlot"
        Me.lbUUTPlot.Size = New System.Drawing.Size(39, 36)
        Me.lbUUTPlot.TabIndex = 105
        Me.lbUUTPlot.Text = "UUT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Plot"
        Me.lbUUTPlot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSTDPlot
        '
        Me.lbSTDPlot.AutoSize = True
        Me.lbSTDPlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSTDPlot.ForeColor = System.Drawing.Color.Aqua
        Me.lbSTDPlot.Location = New System.Drawing.Point(39, 45)
        Me.lbSTDPlot.Name = "lbSTDPlot"
        Me.lbSTDPlot.Size = New System.Drawing.Size(38, 36)
        Me.lbSTDPlot.TabIndex = 103
        Me.lbSTDPlot.Text = "STD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Plot"
        Me.lbSTDPlot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Black
        Me.GroupBox3.Controls.Add(Me.lbDeltaLast5Mins)
        Me.GroupBox3.Controls.Add(Me.lbDeltaUUTSTDBoth)
        Me.GroupBox3.Controls.Add(Me.lbDeltaLast10Mins)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox3.Location = New System.Drawing.Point(332, 464)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(246, 108)
        Me.GroupBox3.TabIndex = 111
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Delta Information (UUT - STD)"
        '
        'lbDeltaLast5Mins
        '
        Me.lbDeltaLast5Mins.AutoSize = True
        Me.lbDeltaLast5Mins.BackColor = System.Drawing.Color.Black
        Me.lbDeltaLast5Mins.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDeltaLast5Mins.ForeColor = System.Drawing.Color.Yellow
        Me.lbDeltaLast5Mins.Location = New System.Drawing.Point(7, 51)
        Me.lbDeltaLast5Mins.Name = "lbDeltaLast5Mins"
        Me.lbDeltaLast5Mins.Size = New System.Drawing.Size(159, 18)
        Me.lbDeltaLast5Mins.TabIndex = 109
        Me.lbDeltaLast5Mins.Text = "(Avg. Last 5 Mins.): "
        Me.lbDeltaLast5Mins.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDeltaUUTSTDBoth
        '
        Me.lbDeltaUUTSTDBoth.AutoSize = True
        Me.lbDeltaUUTSTDBoth.BackColor = System.Drawing.Color.Black
        Me.lbDeltaUUTSTDBoth.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDeltaUUTSTDBoth.ForeColor = System.Drawing.Color.Yellow
        Me.lbDeltaUUTSTDBoth.Location = New System.Drawing.Point(7, 21)
        Me.lbDeltaUUTSTDBoth.Name = "lbDeltaUUTSTDBoth"
        Me.lbDeltaUUTSTDBoth.Size = New System.Drawing.Size(70, 18)
        Me.lbDeltaUUTSTDBoth.TabIndex = 107
        Me.lbDeltaUUTSTDBoth.Text = "DELTA: "
        Me.lbDeltaUUTSTDBoth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDeltaLast10Mins
        '
        Me.lbDeltaLast10Mins.AutoSize = True
        Me.lbDeltaLast10Mins.BackColor = System.Drawing.Color.Black
        Me.lbDeltaLast10Mins.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDeltaLast10Mins.ForeColor = System.Drawing.Color.Yellow
        Me.lbDeltaLast10Mins.Location = New System.Drawing.Point(7, 81)
        Me.lbDeltaLast10Mins.Name = "lbDeltaLast10Mins"
        Me.lbDeltaLast10Mins.Size = New System.Drawing.Size(168, 18)
        Me.lbDeltaLast10Mins.TabIndex = 110
        Me.lbDeltaLast10Mins.Text = "(Avg. Last 10 Mins.): "
        Me.lbDeltaLast10Mins.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbUUTStats
        '
        Me.gbUUTStats.BackColor = System.Drawing.Color.Black
        Me.gbUUTStats.Controls.Add(Me.lbSerialNum2Both)
        Me.gbUUTStats.Controls.Add(Me.lbDelta2Both)
        Me.gbUUTStats.Controls.Add(Me.lbAvg2Both)
        Me.gbUUTStats.Controls.Add(Me.lbMax2Both)
        Me.gbUUTStats.Controls.Add(Me.lbMin2Both)
        Me.gbUUTStats.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbUUTStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbUUTStats.ForeColor = System.Drawing.Color.SpringGreen
        Me.gbUUTStats.Location = New System.Drawing.Point(169, 385)
        Me.gbUUTStats.Name = "gbUUTStats"
        Me.gbUUTStats.Size = New System.Drawing.Size(160, 187)
        Me.gbUUTStats.TabIndex = 105
        Me.gbUUTStats.TabStop = False
        Me.gbUUTStats.Text = "(UUT)"
        '
        'lbSerialNum2Both
        '
        Me.lbSerialNum2Both.AutoSize = True
        Me.lbSerialNum2Both.BackColor = System.Drawing.Color.Black
        Me.lbSerialNum2Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSerialNum2Both.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbSerialNum2Both.Location = New System.Drawing.Point(7, 21)
        Me.lbSerialNum2Both.Name = "lbSerialNum2Both"
        Me.lbSerialNum2Both.Size = New System.Drawing.Size(41, 18)
        Me.lbSerialNum2Both.TabIndex = 102
        Me.lbSerialNum2Both.Text = "S/N:"
        Me.lbSerialNum2Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDelta2Both
        '
        Me.lbDelta2Both.AutoSize = True
        Me.lbDelta2Both.BackColor = System.Drawing.Color.Black
        Me.lbDelta2Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDelta2Both.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbDelta2Both.Location = New System.Drawing.Point(7, 126)
        Me.lbDelta2Both.Name = "lbDelta2Both"
        Me.lbDelta2Both.Size = New System.Drawing.Size(70, 18)
        Me.lbDelta2Both.TabIndex = 101
        Me.lbDelta2Both.Text = "DELTA: "
        Me.lbDelta2Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAvg2Both
        '
        Me.lbAvg2Both.AutoSize = True
        Me.lbAvg2Both.BackColor = System.Drawing.Color.Black
        Me.lbAvg2Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAvg2Both.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbAvg2Both.Location = New System.Drawing.Point(7, 161)
        Me.lbAvg2Both.Name = "lbAvg2Both"
        Me.lbAvg2Both.Size = New System.Drawing.Size(51, 18)
        Me.lbAvg2Both.TabIndex = 100
        Me.lbAvg2Both.Text = "AVG: "
        Me.lbAvg2Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMax2Both
        '
        Me.lbMax2Both.AutoSize = True
        Me.lbMax2Both.BackColor = System.Drawing.Color.Black
        Me.lbMax2Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMax2Both.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbMax2Both.Location = New System.Drawing.Point(7, 56)
        Me.lbMax2Both.Name = "lbMax2Both"
        Me.lbMax2Both.Size = New System.Drawing.Size(53, 18)
        Me.lbMax2Both.TabIndex = 99
        Me.lbMax2Both.Text = "MAX: "
        Me.lbMax2Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMin2Both
        '
        Me.lbMin2Both.AutoSize = True
        Me.lbMin2Both.BackColor = System.Drawing.Color.Black
        Me.lbMin2Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMin2Both.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbMin2Both.Location = New System.Drawing.Point(7, 91)
        Me.lbMin2Both.Name = "lbMin2Both"
        Me.lbMin2Both.Size = New System.Drawing.Size(48, 18)
        Me.lbMin2Both.TabIndex = 98
        Me.lbMin2Both.Text = "MIN: "
        Me.lbMin2Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbSTDStats
        '
        Me.gbSTDStats.BackColor = System.Drawing.Color.Black
        Me.gbSTDStats.Controls.Add(Me.lbSerialNum1Both)
        Me.gbSTDStats.Controls.Add(Me.lbDelta1Both)
        Me.gbSTDStats.Controls.Add(Me.lbAvg1Both)
        Me.gbSTDStats.Controls.Add(Me.lbMax1Both)
        Me.gbSTDStats.Controls.Add(Me.lbMin1Both)
        Me.gbSTDStats.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbSTDStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSTDStats.ForeColor = System.Drawing.Color.Cyan
        Me.gbSTDStats.Location = New System.Drawing.Point(6, 385)
        Me.gbSTDStats.Name = "gbSTDStats"
        Me.gbSTDStats.Size = New System.Drawing.Size(160, 187)
        Me.gbSTDStats.TabIndex = 106
        Me.gbSTDStats.TabStop = False
        Me.gbSTDStats.Text = "(STD)"
        '
        'lbSerialNum1Both
        '
        Me.lbSerialNum1Both.AutoSize = True
        Me.lbSerialNum1Both.BackColor = System.Drawing.Color.Black
        Me.lbSerialNum1Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSerialNum1Both.ForeColor = System.Drawing.Color.Cyan
        Me.lbSerialNum1Both.Location = New System.Drawing.Point(7, 21)
        Me.lbSerialNum1Both.Name = "lbSerialNum1Both"
        Me.lbSerialNum1Both.Size = New System.Drawing.Size(41, 18)
        Me.lbSerialNum1Both.TabIndex = 103
        Me.lbSerialNum1Both.Text = "S/N:"
        Me.lbSerialNum1Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDelta1Both
        '
        Me.lbDelta1Both.AutoSize = True
        Me.lbDelta1Both.BackColor = System.Drawing.Color.Black
        Me.lbDelta1Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDelta1Both.ForeColor = System.Drawing.Color.Cyan
        Me.lbDelta1Both.Location = New System.Drawing.Point(7, 126)
        Me.lbDelta1Both.Name = "lbDelta1Both"
        Me.lbDelta1Both.Size = New System.Drawing.Size(70, 18)
        Me.lbDelta1Both.TabIndex = 95
        Me.lbDelta1Both.Text = "DELTA: "
        Me.lbDelta1Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAvg1Both
        '
        Me.lbAvg1Both.AutoSize = True
        Me.lbAvg1Both.BackColor = System.Drawing.Color.Black
        Me.lbAvg1Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAvg1Both.ForeColor = System.Drawing.Color.Cyan
        Me.lbAvg1Both.Location = New System.Drawing.Point(7, 161)
        Me.lbAvg1Both.Name = "lbAvg1Both"
        Me.lbAvg1Both.Size = New System.Drawing.Size(51, 18)
        Me.lbAvg1Both.TabIndex = 94
        Me.lbAvg1Both.Text = "AVG: "
        Me.lbAvg1Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMax1Both
        '
        Me.lbMax1Both.AutoSize = True
        Me.lbMax1Both.BackColor = System.Drawing.Color.Black
        Me.lbMax1Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMax1Both.ForeColor = System.Drawing.Color.Cyan
        Me.lbMax1Both.Location = New System.Drawing.Point(7, 56)
        Me.lbMax1Both.Name = "lbMax1Both"
        Me.lbMax1Both.Size = New System.Drawing.Size(53, 18)
        Me.lbMax1Both.TabIndex = 93
        Me.lbMax1Both.Text = "MAX: "
        Me.lbMax1Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMin1Both
        '
        Me.lbMin1Both.AutoSize = True
        Me.lbMin1Both.BackColor = System.Drawing.Color.Black
        Me.lbMin1Both.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMin1Both.ForeColor = System.Drawing.Color.Cyan
        Me.lbMin1Both.Location = New System.Drawing.Point(7, 91)
        Me.lbMin1Both.Name = "lbMin1Both"
        Me.lbMin1Both.Size = New System.Drawing.Size(48, 18)
        Me.lbMin1Both.TabIndex = 92
        Me.lbMin1Both.Text = "MIN: "
        Me.lbMin1Both.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Black
        Me.GroupBox2.Controls.Add(Me.lbStartTimeBoth)
        Me.GroupBox2.Controls.Add(Me.lbDurationBoth)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(332, 385)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(246, 74)
        Me.GroupBox2.TabIndex = 110
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Trending Time Information"
        '
        'lbStartTimeBoth
        '
        Me.lbStartTimeBoth.AutoSize = True
        Me.lbStartTimeBoth.BackColor = System.Drawing.Color.Black
        Me.lbStartTimeBoth.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStartTimeBoth.ForeColor = System.Drawing.Color.White
        Me.lbStartTimeBoth.Location = New System.Drawing.Point(7, 20)
        Me.lbStartTimeBoth.Name = "lbStartTimeBoth"
        Me.lbStartTimeBoth.Size = New System.Drawing.Size(66, 18)
        Me.lbStartTimeBoth.TabIndex = 103
        Me.lbStartTimeBoth.Text = "START:"
        Me.lbStartTimeBoth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDurationBoth
        '
        Me.lbDurationBoth.AutoSize = True
        Me.lbDurationBoth.BackColor = System.Drawing.Color.Black
        Me.lbDurationBoth.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDurationBoth.ForeColor = System.Drawing.Color.White
        Me.lbDurationBoth.Location = New System.Drawing.Point(7, 47)
        Me.lbDurationBoth.Name = "lbDurationBoth"
        Me.lbDurationBoth.Size = New System.Drawing.Size(98, 18)
        Me.lbDurationBoth.TabIndex = 102
        Me.lbDurationBoth.Text = "DURATION:"
        Me.lbDurationBoth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpParameters
        '
        Me.tpParameters.BackColor = System.Drawing.Color.SteelBlue
        Me.tpParameters.Controls.Add(Me.lbEditPermission)
        Me.tpParameters.Controls.Add(Me.Label23)
        Me.tpParameters.Controls.Add(Me.Label22)
        Me.tpParameters.Controls.Add(Me.butStopRead)
        Me.tpParameters.Controls.Add(Me.butExitToLiveData)
        Me.tpParameters.Controls.Add(Me.TextBox41)
        Me.tpParameters.Controls.Add(Me.TextBox44)
        Me.tpParameters.Controls.Add(Me.butRefreshParameters)
        Me.tpParameters.Controls.Add(Me.gbBusyReadingProbe)
        Me.tpParameters.Controls.Add(Me.GroupBox10)
        Me.tpParameters.Controls.Add(Me.tcCmds)
        Me.tpParameters.Location = New System.Drawing.Point(4, 34)
        Me.tpParameters.Name = "tpParameters"
        Me.tpParameters.Padding = New System.Windows.Forms.Padding(3)
        Me.tpParameters.Size = New System.Drawing.Size(932, 577)
        Me.tpParameters.TabIndex = 3
        Me.tpParameters.Text = "IRTD Parameters"
        '
        'lbEditPermission
        '
        Me.lbEditPermission.AutoSize = True
        Me.lbEditPermission.BackColor = System.Drawing.Color.MidnightBlue
        Me.lbEditPermission.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbEditPermission.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEditPermission.ForeColor = System.Drawing.Color.White
        Me.lbEditPermission.Location = New System.Drawing.Point(609, 9)
        Me.lbEditPermission.Name = "lbEditPermission"
        Me.lbEditPermission.Size = New System.Drawing.Size(199, 20)
        Me.lbEditPermission.TabIndex = 54
        Me.lbEditPermission.Text = "Edit permission allowed: "
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(46, 519)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(243, 18)
        Me.Label23.TabIndex = 46
        Me.Label23.Text = "Parameter is read only, not editable."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Cyan
        Me.Label22.Location = New System.Drawing.Point(47, 547)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(322, 18)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Parameter is editable. Click on box to edit value."
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.ForeColor = System.Drawing.Color.Black
        Me.TextBox41.Location = New System.Drawing.Point(29, 516)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(15, 22)
        Me.TextBox41.TabIndex = 40
        Me.TextBox41.TabStop = False
        '
        'TextBox44
        '
        Me.TextBox44.BackColor = System.Drawing.Color.Cyan
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.ForeColor = System.Drawing.Color.Black
        Me.TextBox44.Location = New System.Drawing.Point(29, 544)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.Size = New System.Drawing.Size(15, 22)
        Me.TextBox44.TabIndex = 39
        Me.TextBox44.TabStop = False
        '
        'gbBusyReadingProbe
        '
        Me.gbBusyReadingProbe.Controls.Add(Me.Label8)
        Me.gbBusyReadingProbe.Controls.Add(Me.pbReading)
        Me.gbBusyReadingProbe.Controls.Add(Me.ledBusyReading)
        Me.gbBusyReadingProbe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbBusyReadingProbe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.gbBusyReadingProbe.Location = New System.Drawing.Point(589, 34)
        Me.gbBusyReadingProbe.Name = "gbBusyReadingProbe"
        Me.gbBusyReadingProbe.Size = New System.Drawing.Size(313, 85)
        Me.gbBusyReadingProbe.TabIndex = 37
        Me.gbBusyReadingProbe.TabStop = False
        Me.gbBusyReadingProbe.Text = "Probe Action(s)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(45, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 18)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Busy Reading Probe..."
        '
        'pbReading
        '
        Me.pbReading.BackColor = System.Drawing.SystemColors.Control
        Me.pbReading.ForeColor = System.Drawing.Color.Lime
        Me.pbReading.Location = New System.Drawing.Point(45, 64)
        Me.pbReading.Name = "pbReading"
        Me.pbReading.Size = New System.Drawing.Size(213, 10)
        Me.pbReading.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbReading.TabIndex = 35
        '
        'ledBusyReading
        '
        Me.ledBusyReading.BlinkInterval = System.TimeSpan.Parse("00:00:00.1300000")
        Me.ledBusyReading.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledBusyReading.Location = New System.Drawing.Point(225, 17)
        Me.ledBusyReading.Name = "ledBusyReading"
        Me.ledBusyReading.OffColor = System.Drawing.Color.Silver
        Me.ledBusyReading.OnColor = System.Drawing.Color.LimeGreen
        Me.ledBusyReading.Size = New System.Drawing.Size(42, 39)
        Me.ledBusyReading.TabIndex = 34
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Controls.Add(Me.Label19)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.Label17)
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.Label12)
        Me.GroupBox10.Controls.Add(Me.ledSEE)
        Me.GroupBox10.Controls.Add(Me.ledSRE)
        Me.GroupBox10.Controls.Add(Me.ledRUR)
        Me.GroupBox10.Controls.Add(Me.ledROR)
        Me.GroupBox10.Controls.Add(Me.ledWPK)
        Me.GroupBox10.Controls.Add(Me.ledIRC)
        Me.GroupBox10.Controls.Add(Me.ledPOR)
        Me.GroupBox10.Controls.Add(Me.ledIC)
        Me.GroupBox10.Controls.Add(Me.ledOK)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox10.Location = New System.Drawing.Point(589, 129)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(313, 377)
        Me.GroupBox10.TabIndex = 36
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Status  (determined by 'Error Flag' value)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(45, 340)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(166, 18)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "System EEPROM Error"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(45, 301)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(133, 18)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "System RAM Error"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(45, 262)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(153, 18)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Reading Under Range"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(45, 223)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(145, 18)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Reading Over Range"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(45, 184)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(161, 18)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Wrong Password (key)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(45, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(179, 18)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Incorrect Read Command"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(45, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(169, 18)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Parameter Out of Range"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(45, 67)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 18)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Incorrect Command"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(45, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 18)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "O.K."
        '
        'ledSEE
        '
        Me.ledSEE.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledSEE.Location = New System.Drawing.Point(225, 330)
        Me.ledSEE.Name = "ledSEE"
        Me.ledSEE.OffColor = System.Drawing.Color.Silver
        Me.ledSEE.OnColor = System.Drawing.Color.LimeGreen
        Me.ledSEE.Size = New System.Drawing.Size(42, 39)
        Me.ledSEE.TabIndex = 32
        '
        'ledSRE
        '
        Me.ledSRE.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledSRE.Location = New System.Drawing.Point(225, 291)
        Me.ledSRE.Name = "ledSRE"
        Me.ledSRE.OffColor = System.Drawing.Color.Silver
        Me.ledSRE.OnColor = System.Drawing.Color.LimeGreen
        Me.ledSRE.Size = New System.Drawing.Size(42, 39)
        Me.ledSRE.TabIndex = 31
        '
        'ledRUR
        '
        Me.ledRUR.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledRUR.Location = New System.Drawing.Point(225, 252)
        Me.ledRUR.Name = "ledRUR"
        Me.ledRUR.OffColor = System.Drawing.Color.Silver
        Me.ledRUR.OnColor = System.Drawing.Color.LimeGreen
        Me.ledRUR.Size = New System.Drawing.Size(42, 39)
        Me.ledRUR.TabIndex = 30
        '
        'ledROR
        '
        Me.ledROR.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledROR.Location = New System.Drawing.Point(225, 213)
        Me.ledROR.Name = "ledROR"
        Me.ledROR.OffColor = System.Drawing.Color.Silver
        Me.ledROR.OnColor = System.Drawing.Color.LimeGreen
        Me.ledROR.Size = New System.Drawing.Size(42, 39)
        Me.ledROR.TabIndex = 29
        '
        'ledWPK
        '
        Me.ledWPK.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledWPK.Location = New System.Drawing.Point(225, 174)
        Me.ledWPK.Name = "ledWPK"
        Me.ledWPK.OffColor = System.Drawing.Color.Silver
        Me.ledWPK.OnColor = System.Drawing.Color.LimeGreen
        Me.ledWPK.Size = New System.Drawing.Size(42, 39)
        Me.ledWPK.TabIndex = 28
        '
        'ledIRC
        '
        Me.ledIRC.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledIRC.Location = New System.Drawing.Point(225, 135)
        Me.ledIRC.Name = "ledIRC"
        Me.ledIRC.OffColor = System.Drawing.Color.Silver
        Me.ledIRC.OnColor = System.Drawing.Color.LimeGreen
        Me.ledIRC.Size = New System.Drawing.Size(42, 39)
        Me.ledIRC.TabIndex = 27
        '
        'ledPOR
        '
        Me.ledPOR.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledPOR.Location = New System.Drawing.Point(225, 96)
        Me.ledPOR.Name = "ledPOR"
        Me.ledPOR.OffColor = System.Drawing.Color.Silver
        Me.ledPOR.OnColor = System.Drawing.Color.LimeGreen
        Me.ledPOR.Size = New System.Drawing.Size(42, 39)
        Me.ledPOR.TabIndex = 26
        '
        'ledIC
        '
        Me.ledIC.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledIC.Location = New System.Drawing.Point(225, 57)
        Me.ledIC.Name = "ledIC"
        Me.ledIC.OffColor = System.Drawing.Color.Silver
        Me.ledIC.OnColor = System.Drawing.Color.LimeGreen
        Me.ledIC.Size = New System.Drawing.Size(42, 39)
        Me.ledIC.TabIndex = 25
        '
        'ledOK
        '
        Me.ledOK.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOK.Location = New System.Drawing.Point(225, 18)
        Me.ledOK.Name = "ledOK"
        Me.ledOK.OffColor = System.Drawing.Color.Silver
        Me.ledOK.OnColor = System.Drawing.Color.LimeGreen
        Me.ledOK.Size = New System.Drawing.Size(42, 39)
        Me.ledOK.TabIndex = 24
        '
        'tcCmds
        '
        Me.tcCmds.Controls.Add(Me.tpDataCmds)
        Me.tcCmds.Controls.Add(Me.tpCalCmds)
        Me.tcCmds.Controls.Add(Me.tpSysCmds)
        Me.tcCmds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcCmds.Location = New System.Drawing.Point(31, 13)
        Me.tcCmds.Name = "tcCmds"
        Me.tcCmds.SelectedIndex = 0
        Me.tcCmds.Size = New System.Drawing.Size(503, 493)
        Me.tcCmds.TabIndex = 40
        '
        'tpDataCmds
        '
        Me.tpDataCmds.BackColor = System.Drawing.Color.SteelBlue
        Me.tpDataCmds.Controls.Add(Me.tbBR)
        Me.tpDataCmds.Controls.Add(Me.TextBox31)
        Me.tpDataCmds.Controls.Add(Me.TextBox35)
        Me.tpDataCmds.Controls.Add(Me.tbAD)
        Me.tpDataCmds.Controls.Add(Me.tbTS)
        Me.tpDataCmds.Controls.Add(Me.TextBox1)
        Me.tpDataCmds.Controls.Add(Me.TextBox9)
        Me.tpDataCmds.Controls.Add(Me.tbVC)
        Me.tpDataCmds.Controls.Add(Me.tbGT)
        Me.tpDataCmds.Controls.Add(Me.TextBox2)
        Me.tpDataCmds.Controls.Add(Me.TextBox8)
        Me.tpDataCmds.Controls.Add(Me.tbVF)
        Me.tpDataCmds.Controls.Add(Me.tbFB)
        Me.tpDataCmds.Controls.Add(Me.TextBox4)
        Me.tpDataCmds.Controls.Add(Me.TextBox7)
        Me.tpDataCmds.Controls.Add(Me.tbVK)
        Me.tpDataCmds.Controls.Add(Me.tbFA)
        Me.tpDataCmds.Controls.Add(Me.TextBox5)
        Me.tpDataCmds.Controls.Add(Me.TextBox10)
        Me.tpDataCmds.Controls.Add(Me.tbVO)
        Me.tpDataCmds.Location = New System.Drawing.Point(4, 25)
        Me.tpDataCmds.Name = "tpDataCmds"
        Me.tpDataCmds.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDataCmds.Size = New System.Drawing.Size(495, 464)
        Me.tpDataCmds.TabIndex = 0
        Me.tpDataCmds.Text = "Communication/Data Commands"
        '
        'tbBR
        '
        Me.tbBR.BackColor = System.Drawing.Color.Cyan
        Me.tbBR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBR.ForeColor = System.Drawing.Color.Black
        Me.tbBR.Location = New System.Drawing.Point(15, 76)
        Me.tbBR.Name = "tbBR"
        Me.tbBR.ReadOnly = True
        Me.tbBR.Size = New System.Drawing.Size(198, 26)
        Me.tbBR.TabIndex = 20
        Me.tbBR.TabStop = False
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.ForeColor = System.Drawing.Color.White
        Me.TextBox31.Location = New System.Drawing.Point(219, 37)
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(133, 22)
        Me.TextBox31.TabIndex = 33
        Me.TextBox31.Text = "(AD) Address"
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox35.ForeColor = System.Drawing.Color.White
        Me.TextBox35.Location = New System.Drawing.Point(219, 78)
        Me.TextBox35.Multiline = True
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(145, 22)
        Me.TextBox35.TabIndex = 35
        Me.TextBox35.Text = "(BR) Baud Rate"
        '
        'tbAD
        '
        Me.tbAD.BackColor = System.Drawing.Color.Cyan
        Me.tbAD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAD.ForeColor = System.Drawing.Color.Black
        Me.tbAD.Location = New System.Drawing.Point(15, 35)
        Me.tbAD.Name = "tbAD"
        Me.tbAD.ReadOnly = True
        Me.tbAD.Size = New System.Drawing.Size(198, 26)
        Me.tbAD.TabIndex = 19
        Me.tbAD.TabStop = False
        '
        'tbTS
        '
        Me.tbTS.BackColor = System.Drawing.Color.Cyan
        Me.tbTS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTS.ForeColor = System.Drawing.Color.Black
        Me.tbTS.Location = New System.Drawing.Point(15, 404)
        Me.tbTS.Name = "tbTS"
        Me.tbTS.ReadOnly = True
        Me.tbTS.Size = New System.Drawing.Size(198, 26)
        Me.tbTS.TabIndex = 27
        Me.tbTS.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(223, 119)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(203, 22)
        Me.TextBox1.TabIndex = 17
        Me.TextBox1.Text = "(VC) Sensor Value, °C"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.White
        Me.TextBox9.Location = New System.Drawing.Point(223, 406)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(203, 22)
        Me.TextBox9.TabIndex = 31
        Me.TextBox9.Text = "(TS) Temperature Scale"
        '
        'tbVC
        '
        Me.tbVC.BackColor = System.Drawing.Color.White
        Me.tbVC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVC.ForeColor = System.Drawing.Color.Black
        Me.tbVC.Location = New System.Drawing.Point(15, 117)
        Me.tbVC.Name = "tbVC"
        Me.tbVC.ReadOnly = True
        Me.tbVC.Size = New System.Drawing.Size(198, 26)
        Me.tbVC.TabIndex = 21
        Me.tbVC.TabStop = False
        '
        'tbGT
        '
        Me.tbGT.BackColor = System.Drawing.Color.White
        Me.tbGT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbGT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGT.ForeColor = System.Drawing.Color.Black
        Me.tbGT.Location = New System.Drawing.Point(15, 363)
        Me.tbGT.Name = "tbGT"
        Me.tbGT.ReadOnly = True
        Me.tbGT.Size = New System.Drawing.Size(198, 26)
        Me.tbGT.TabIndex = 26
        Me.tbGT.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(223, 160)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(203, 22)
        Me.TextBox2.TabIndex = 19
        Me.TextBox2.Text = "(VF) Sensor Value, °F"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.White
        Me.TextBox8.Location = New System.Drawing.Point(223, 365)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(203, 22)
        Me.TextBox8.TabIndex = 29
        Me.TextBox8.Text = "(GT) Grip Temperature, °C"
        '
        'tbVF
        '
        Me.tbVF.BackColor = System.Drawing.Color.White
        Me.tbVF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVF.ForeColor = System.Drawing.Color.Black
        Me.tbVF.Location = New System.Drawing.Point(15, 158)
        Me.tbVF.Name = "tbVF"
        Me.tbVF.ReadOnly = True
        Me.tbVF.Size = New System.Drawing.Size(198, 26)
        Me.tbVF.TabIndex = 21
        Me.tbVF.TabStop = False
        '
        'tbFB
        '
        Me.tbFB.BackColor = System.Drawing.Color.Cyan
        Me.tbFB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFB.ForeColor = System.Drawing.Color.Black
        Me.tbFB.Location = New System.Drawing.Point(15, 322)
        Me.tbFB.Name = "tbFB"
        Me.tbFB.ReadOnly = True
        Me.tbFB.Size = New System.Drawing.Size(198, 26)
        Me.tbFB.TabIndex = 25
        Me.tbFB.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(223, 201)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(203, 22)
        Me.TextBox4.TabIndex = 21
        Me.TextBox4.Text = "(VK) Sensor Value, °K"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End Sub

End Class
