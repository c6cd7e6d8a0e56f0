Partial Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainDisplay))
        Me.Label36.Location = New System.Drawing.Point(429, 175)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 18)
        Me.Label36.TabIndex = 154
        Me.Label36.Text = "LOG FILE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(33, 374)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 18)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "Text File Name and Location:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(248, 25)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(436, 25)
        Me.Label33.TabIndex = 152
        Me.Label33.Text = "Start and Stop Data Logging to Text File"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbSampleRate
        '
        Me.lbSampleRate.AutoSize = True
        Me.lbSampleRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSampleRate.ForeColor = System.Drawing.Color.White
        Me.lbSampleRate.Location = New System.Drawing.Point(33, 319)
        Me.lbSampleRate.Name = "lbSampleRate"
        Me.lbSampleRate.Size = New System.Drawing.Size(183, 18)
        Me.lbSampleRate.TabIndex = 104
        Me.lbSampleRate.Text = "Sample Rate: x Rdgs./Min."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(430, 249)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 18)
        Me.Label11.TabIndex = 103
        Me.Label11.Text = "ON / OFF"
        '
        'tbLogFile1
        '
        Me.tbLogFile1.BackColor = System.Drawing.Color.Black
        Me.tbLogFile1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLogFile1.ForeColor = System.Drawing.Color.White
        Me.tbLogFile1.Location = New System.Drawing.Point(33, 395)
        Me.tbLogFile1.Multiline = True
        Me.tbLogFile1.Name = "tbLogFile1"
        Me.tbLogFile1.ReadOnly = True
        Me.tbLogFile1.Size = New System.Drawing.Size(866, 84)
        Me.tbLogFile1.TabIndex = 102
        Me.tbLogFile1.TabStop = False
        '
        'tpAlarms
        '
        Me.tpAlarms.BackColor = System.Drawing.Color.Black
        Me.tpAlarms.Controls.Add(Me.panAlarms)
        Me.tpAlarms.Location = New System.Drawing.Point(4, 34)
        Me.tpAlarms.Name = "tpAlarms"
        Me.tpAlarms.Size = New System.Drawing.Size(932, 577)
        Me.tpAlarms.TabIndex = 7
        Me.tpAlarms.Text = "Alarms"
        '
        'panAlarms
        '
        Me.panAlarms.BackColor = System.Drawing.Color.Black
        Me.panAlarms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panAlarms.Controls.Add(Me.Label45)
        Me.panAlarms.Controls.Add(Me.cbAlarmSound)
        Me.panAlarms.Controls.Add(Me.Label44)
        Me.panAlarms.Controls.Add(Me.lbAlarmUnits)
        Me.panAlarms.Controls.Add(Me.GroupBox5)
        Me.panAlarms.Controls.Add(Me.GroupBox4)
        Me.panAlarms.Controls.Add(Me.GroupBox1)
        Me.panAlarms.Controls.Add(Me.Label35)
        Me.panAlarms.Controls.Add(Me.Label34)
        Me.panAlarms.Controls.Add(Me.tbAlarmList)
        Me.panAlarms.Controls.Add(Me.Label42)
        Me.panAlarms.Controls.Add(Me.Label40)
        Me.panAlarms.Controls.Add(Me.Label29)
        Me.panAlarms.Controls.Add(Me.butClearAlarmList)
        Me.panAlarms.Controls.Add(Me.Label39)
        Me.panAlarms.Controls.Add(Me.Label38)
        Me.panAlarms.Controls.Add(Me.Label37)
        Me.panAlarms.Controls.Add(Me.lbDeltaAlarmHdr)
        Me.panAlarms.Controls.Add(Me.lbSTDAlarmHdr)
        Me.panAlarms.Controls.Add(Me.lbUUTAlarmHdr)
        Me.panAlarms.Location = New System.Drawing.Point(3, 5)
        Me.panAlarms.Name = "panAlarms"
        Me.panAlarms.Size = New System.Drawing.Size(926, 569)
        Me.panAlarms.TabIndex = 132
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(67, 437)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(129, 16)
        Me.Label45.TabIndex = 162
        Me.Label45.Text = "Select Alarm Sound:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbAlarmSound
        '
        Me.cbAlarmSound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAlarmSound.FormattingEnabled = True
        Me.cbAlarmSound.Items.AddRange(New Object() {"None", "Alarm Sound 1", "Alarm Sound 2", "Alarm Sound 3", "Alarm Sound 4", "Alarm Sound 5"})
        Me.cbAlarmSound.Location = New System.Drawing.Point(216, 437)
        Me.cbAlarmSound.Name = "cbAlarmSound"
        Me.cbAlarmSound.Size = New System.Drawing.Size(103, 21)
        Me.cbAlarmSound.TabIndex = 161
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(117, 104)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(79, 16)
        Me.Label44.TabIndex = 160
        Me.Label44.Text = "Alarm Units:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbAlarmUnits
        '
        Me.lbAlarmUnits.AutoSize = True
        Me.lbAlarmUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlarmUnits.ForeColor = System.Drawing.Color.White
        Me.lbAlarmUnits.Location = New System.Drawing.Point(213, 104)
        Me.lbAlarmUnits.Name = "lbAlarmUnits"
        Me.lbAlarmUnits.Size = New System.Drawing.Size(31, 16)
        Me.lbAlarmUnits.TabIndex = 158
        Me.lbAlarmUnits.Text = "N/A"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.swDELTAAED)
        Me.GroupBox5.Controls.Add(Me.ledALMDELTA)
        Me.GroupBox5.Controls.Add(Me.tbDELTAHILIM)
        Me.GroupBox5.Controls.Add(Me.tbDELTALOLIM)
        Me.GroupBox5.Location = New System.Drawing.Point(468, 170)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(103, 236)
        Me.GroupBox5.TabIndex = 157
        Me.GroupBox5.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.swUUTAED)
        Me.GroupBox4.Controls.Add(Me.ledALMUUT)
        Me.GroupBox4.Controls.Add(Me.tbUUTHILIM)
        Me.GroupBox4.Controls.Add(Me.tbUUTLOLIM)
        Me.GroupBox4.Location = New System.Drawing.Point(342, 170)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(103, 236)
        Me.GroupBox4.TabIndex = 156
        Me.GroupBox4.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.swSTDAED)
        Me.GroupBox1.Controls.Add(Me.ledALMSTD)
        Me.GroupBox1.Controls.Add(Me.tbSTDHILIM)
        Me.GroupBox1.Controls.Add(Me.tbSTDLOLIM)
        Me.GroupBox1.Location = New System.Drawing.Point(216, 170)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(103, 236)
        Me.GroupBox1.TabIndex = 155
        Me.GroupBox1.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(110, 150)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(86, 16)
        Me.Label35.TabIndex = 154
        Me.Label35.Text = "Alarm Name:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(709, 60)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 16)
        Me.Label34.TabIndex = 153
        Me.Label34.Text = "Alarm List"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbAlarmList
        '
        Me.tbAlarmList.AcceptsTab = True
        Me.tbAlarmList.BackColor = System.Drawing.Color.Black
        Me.tbAlarmList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAlarmList.Location = New System.Drawing.Point(592, 79)
        Me.tbAlarmList.Name = "tbAlarmList"
        Me.tbAlarmList.ReadOnly = True
        Me.tbAlarmList.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tbAlarmList.Size = New System.Drawing.Size(300, 374)
        Me.tbAlarmList.TabIndex = 152
        Me.tbAlarmList.TabStop = False
        Me.tbAlarmList.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbAlarmList, "Displays the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "STD, UUT, Delta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "list of alarms" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Alarm type, limit type, " & _
                "reading, date, time)")
        Me.tbAlarmList.WordWrap = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(219, 70)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(349, 25)
        Me.Label42.TabIndex = 151
        Me.Label42.Text = "Configure/Acknowledge 'Alarms'"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(592, 468)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(155, 32)
        Me.Label40.TabIndex = 150
        Me.Label40.Text = "*List automatically resets" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "after 500 entries"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(32, 186)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(164, 32)
        Me.Label29.TabIndex = 149
        Me.Label29.Text = "Click LED to acknowledge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "alarm condition for alarm:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.Label39.Location = New System.Drawing.Point(66, 283)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(130, 32)
        Me.Label39.TabIndex = 144
        Me.Label39.Text = "Enter LO Limit Alarm:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<=LO (L1)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Salmon
        Me.Label38.Location = New System.Drawing.Point(70, 230)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(126, 32)
        Me.Label38.TabIndex = 143
        Me.Label38.Text = "Enter HI Limit Alarm:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">=HI (H1)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(50, 352)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(146, 16)
        Me.Label37.TabIndex = 142
        Me.Label37.Text = "Enable /Disable Alarm:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbDeltaAlarmHdr
        '
        Me.lbDeltaAlarmHdr.AutoSize = True
        Me.lbDeltaAlarmHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDeltaAlarmHdr.ForeColor = System.Drawing.Color.Yellow
        Me.lbDeltaAlarmHdr.Location = New System.Drawing.Point(493, 150)
        Me.lbDeltaAlarmHdr.Name = "lbDeltaAlarmHdr"
        Me.lbDeltaAlarmHdr.Size = New System.Drawing.Size(52, 16)
        Me.lbDeltaAlarmHdr.TabIndex = 141
        Me.lbDeltaAlarmHdr.Text = "DELTA"
        Me.lbDeltaAlarmHdr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbSTDAlarmHdr
        '
        Me.lbSTDAlarmHdr.AutoSize = True
        Me.lbSTDAlarmHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSTDAlarmHdr.ForeColor = System.Drawing.Color.Cyan
        Me.lbSTDAlarmHdr.Location = New System.Drawing.Point(249, 150)
        Me.lbSTDAlarmHdr.Name = "lbSTDAlarmHdr"
        Me.lbSTDAlarmHdr.Size = New System.Drawing.Size(36, 16)
        Me.lbSTDAlarmHdr.TabIndex = 139
        Me.lbSTDAlarmHdr.Text = "STD"
        Me.lbSTDAlarmHdr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbUUTAlarmHdr
        '
        Me.lbUUTAlarmHdr.AutoSize = True
        Me.lbUUTAlarmHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUUTAlarmHdr.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbUUTAlarmHdr.Location = New System.Drawing.Point(375, 150)
        Me.lbUUTAlarmHdr.Name = "lbUUTAlarmHdr"
        Me.lbUUTAlarmHdr.Size = New System.Drawing.Size(37, 16)
        Me.lbUUTAlarmHdr.TabIndex = 138
        Me.lbUUTAlarmHdr.Text = "UUT"
        Me.lbUUTAlarmHdr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbTabHide
        '
        Me.tbTabHide.BackColor = System.Drawing.Color.SlateGray
        Me.tbTabHide.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbTabHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTabHide.ForeColor = System.Drawing.Color.White
        Me.tbTabHide.Location = New System.Drawing.Point(776, 29)
        Me.tbTabHide.Multiline = True
        Me.tbTabHide.Name = "tbTabHide"
        Me.tbTabHide.ReadOnly = True
        Me.tbTabHide.Size = New System.Drawing.Size(121, 32)
        Me.tbTabHide.TabIndex = 124
        Me.tbTabHide.TabStop = False
        Me.tbTabHide.Text = "tbTabHide"
        Me.tbTabHide.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColorDialog
        '
        Me.ColorDialog.AnyColor = True
        Me.ColorDialog.Color = System.Drawing.Color.White
        '
        'frmMainDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.ClientSize = New System.Drawing.Size(959, 672)
        Me.Controls.Add(Me.tbTabHide)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tcMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMainDisplay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solreria IRTD Console"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.sldSampleRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swOhms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swDegC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swDegF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swKelvin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swReset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlideTrendTimeBoth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swCursorCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swDeltaCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swUUTCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swSTDCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swResetLD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swScalingAutoMan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swAdjustYmaxYmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.knbAdjustFactor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.knbIncDec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swShowUUT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swShowSTD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swShowDelta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swShowHideTempAdjControls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swDELTAAED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swUUTAED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swSTDAED, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledALMDELTA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledALMSTD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledALMUUT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swEnableLogFileProbe1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledLimitAlarmTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledLimitAlarmLD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedProbe1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedProbe2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swTrackPlotPoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.tpLiveData.ResumeLayout(False)
        Me.tpLiveData.PerformLayout()
        Me.gbxStatProbe1.ResumeLayout(False)
        Me.gbxStatProbe1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxStatProbe2.ResumeLayout(False)
        Me.gbxStatProbe2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbUUTInvalidRdg.ResumeLayout(False)
        Me.gbUUTInvalidRdg.PerformLayout()
        Me.gbSTDInvalidRdg.ResumeLayout(False)
        Me.gbSTDInvalidRdg.PerformLayout()
        Me.gbxProbe1.ResumeLayout(False)
        Me.gbxProbe1.PerformLayout()
        Me.gbxProbe2.ResumeLayout(False)
        Me.gbxProbe2.PerformLayout()
        Me.tcMain.ResumeLayout(False)
        Me.tpTrendsStats.ResumeLayout(False)
        Me.panAdjustChartYAxis.ResumeLayout(False)
        Me.panAdjustChartYAxis.PerformLayout()
        CType(Me.ScatterGraphBoth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataCursor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbctrlTrendControls.ResumeLayout(False)
        Me.tpStatus.ResumeLayout(False)
        Me.tpStatus.PerformLayout()
        Me.tpReset.ResumeLayout(False)
        Me.tpReset.PerformLayout()
        Me.tpScale.ResumeLayout(False)
        Me.tpScale.PerformLayout()
        Me.tpCursor.ResumeLayout(False)
        Me.tpCursor.PerformLayout()
        Me.tpDisplay.ResumeLayout(False)
        Me.tpDisplay.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbUUTStats.ResumeLayout(False)
        Me.gbUUTStats.PerformLayout()
        Me.gbSTDStats.ResumeLayout(False)
        Me.gbSTDStats.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpParameters.ResumeLayout(False)
        Me.tpParameters.PerformLayout()
        Me.gbBusyReadingProbe.ResumeLayout(False)
        Me.gbBusyReadingProbe.PerformLayout()
        CType(Me.ledBusyReading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.ledSEE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledSRE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledRUR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledROR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledWPK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledIRC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledPOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcCmds.ResumeLayout(False)
        Me.tpDataCmds.ResumeLayout(False)
        Me.tpDataCmds.PerformLayout()
        Me.tpCalCmds.ResumeLayout(False)
        Me.tpCalCmds.PerformLayout()
        Me.tpSysCmds.ResumeLayout(False)
        Me.tpSysCmds.PerformLayout()
        Me.tpEditParameters.ResumeLayout(False)
        Me.tpEditParameters.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.gbCHAR4.ResumeLayout(False)
        Me.gbCHAR4.PerformLayout()
        Me.gbCHAR13.ResumeLayout(False)
        Me.gbCHAR13.PerformLayout()
        Me.gbNE2.ResumeLayout(False)
        Me.gbNE2.PerformLayout()
        Me.gbNE4.ResumeLayout(False)
        Me.gbNE4.PerformLayout()
        Me.gbBR.ResumeLayout(False)
        Me.gbXT.ResumeLayout(False)
        Me.gbTS.ResumeLayout(False)
        Me.gbEXP.ResumeLayout(False)
        Me.gbEXP.PerformLayout()
        Me.tpParameterHelp.ResumeLayout(False)
        Me.tpParameterHelp.PerformLayout()
        Me.tpLogFile.ResumeLayout(False)
        Me.tpLogFile.PerformLayout()
        Me.tpAlarms.ResumeLayout(False)
        Me.panAlarms.ResumeLayout(False)
        Me.panAlarms.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
