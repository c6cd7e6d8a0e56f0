Partial Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'butCloseParameterHelp
        '
        Me.ToolTip1.SetToolTip(Me.butCloseParameterHelp, "Exits the parameter help screen " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and returns user to previous screen")
        Me.butCloseParameterHelp.UseVisualStyleBackColor = False
        '
        'lbDeltaLiveDataPage1
        '
        Me.lbDeltaLiveDataPage1.BackColor = System.Drawing.Color.Black
        Me.lbDeltaLiveDataPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDeltaLiveDataPage1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbDeltaLiveDataPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDeltaLiveDataPage1.ForeColor = System.Drawing.Color.Yellow
        Me.lbDeltaLiveDataPage1.Location = New System.Drawing.Point(6, 424)
        Me.lbDeltaLiveDataPage1.Name = "lbDeltaLiveDataPage1"
        Me.lbDeltaLiveDataPage1.ReadOnly = True
        Me.lbDeltaLiveDataPage1.Size = New System.Drawing.Size(918, 35)
        Me.lbDeltaLiveDataPage1.TabIndex = 97
        Me.lbDeltaLiveDataPage1.TabStop = False
        Me.lbDeltaLiveDataPage1.Text = "(UUT - STD)     DELTA: x.xxx uuuuu"
        Me.lbDeltaLiveDataPage1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.lbDeltaLiveDataPage1, "Display the Delta or difference value between" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the current UUT and STD IRTD probe readi" & _
                "ngs")
        '
        'tbTempProbe1
        '
        Me.tbTempProbe1.BackColor = System.Drawing.Color.Black
        Me.tbTempProbe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTempProbe1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbTempProbe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTempProbe1.ForeColor = System.Drawing.Color.Cyan
        Me.tbTempProbe1.Location = New System.Drawing.Point(6, 89)
        Me.tbTempProbe1.Name = "tbTempProbe1"
        Me.tbTempProbe1.ReadOnly = True
        Me.tbTempProbe1.Size = New System.Drawing.Size(580, 116)
        Me.tbTempProbe1.TabIndex = 19
        Me.tbTempProbe1.TabStop = False
        Me.tbTempProbe1.Text = "-999.9999"
        Me.tbTempProbe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbTempProbe1, "Displays current STD probe sensor reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Any invalid reading is returned as -999.999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tbTempProbe2
        '
        Me.tbTempProbe2.BackColor = System.Drawing.Color.Black
        Me.tbTempProbe2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTempProbe2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbTempProbe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTempProbe2.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbTempProbe2.Location = New System.Drawing.Point(6, 89)
        Me.tbTempProbe2.Name = "tbTempProbe2"
        Me.tbTempProbe2.ReadOnly = True
        Me.tbTempProbe2.Size = New System.Drawing.Size(580, 116)
        Me.tbTempProbe2.TabIndex = 19
        Me.tbTempProbe2.TabStop = False
        Me.tbTempProbe2.Text = "-999.9999"
        Me.tbTempProbe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbTempProbe2, "Displays current UUT probe sensor reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Any invalid reading is returned as -999.999")
        '
        'swResetLD
        '
        Me.swResetLD.BackColor = System.Drawing.Color.Black
        Me.swResetLD.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swResetLD.CaptionForeColor = System.Drawing.Color.White
        Me.swResetLD.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.swResetLD.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.LeftClick
        Me.swResetLD.Location = New System.Drawing.Point(239, 513)
        Me.swResetLD.Name = "swResetLD"
        Me.swResetLD.OnColor = System.Drawing.Color.Lime
        Me.swResetLD.Size = New System.Drawing.Size(47, 50)
        Me.swResetLD.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swResetLD.TabIndex = 131
        Me.swResetLD.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swResetLD, "Manually resets" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRTD data trends" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and sta" & _
                "tistics AND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all alarm conditions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'swScalingAutoMan
        '
        Me.swScalingAutoMan.BackColor = System.Drawing.Color.Black
        Me.swScalingAutoMan.Caption = "AUTO"
        Me.swScalingAutoMan.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swScalingAutoMan.CaptionForeColor = System.Drawing.Color.White
        Me.swScalingAutoMan.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.swScalingAutoMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swScalingAutoMan.Location = New System.Drawing.Point(42, 76)
        Me.swScalingAutoMan.Name = "swScalingAutoMan"
        Me.swScalingAutoMan.OnColor = System.Drawing.Color.Lime
        Me.swScalingAutoMan.Size = New System.Drawing.Size(55, 76)
        Me.swScalingAutoMan.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swScalingAutoMan.TabIndex = 124
        Me.swScalingAutoMan.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swScalingAutoMan, "Selects either automatic or manual" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scaling mode setting for the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "STD/UUT chart Y-Axis.")
        '
        'swAdjustYmaxYmin
        '
        Me.swAdjustYmaxYmin.BackColor = System.Drawing.Color.Black
        Me.swAdjustYmaxYmin.Caption = "Y-Max."
        Me.swAdjustYmaxYmin.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swAdjustYmaxYmin.CaptionForeColor = System.Drawing.Color.White
        Me.swAdjustYmaxYmin.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.swAdjustYmaxYmin.Enabled = False
        Me.swAdjustYmaxYmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swAdjustYmaxYmin.ForeColor = System.Drawing.Color.White
        Me.swAdjustYmaxYmin.Location = New System.Drawing.Point(152, 76)
        Me.swAdjustYmaxYmin.Name = "swAdjustYmaxYmin"
        Me.swAdjustYmaxYmin.OffColor = System.Drawing.Color.Salmon
        Me.swAdjustYmaxYmin.OnColor = System.Drawing.Color.Turquoise
        Me.swAdjustYmaxYmin.Size = New System.Drawing.Size(55, 76)
        Me.swAdjustYmaxYmin.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swAdjustYmaxYmin.TabIndex = 123
        Me.swAdjustYmaxYmin.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swAdjustYmaxYmin, "Selects either the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "maximum or minimum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Y-Axis" & _
                " scaling limit setting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the STD/UUT Chart " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'knbAdjustFactor
        '
        Me.knbAdjustFactor.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToDivisions
        Me.knbAdjustFactor.Enabled = False
        Me.knbAdjustFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.knbAdjustFactor.ForeColor = System.Drawing.Color.White
        Me.knbAdjustFactor.InteractionMode = CType((NationalInstruments.UI.RadialNumericPointerInteractionModes.ClickAndDragInside Or NationalInstruments.UI.RadialNumericPointerInteractionModes.Pivot), NationalInstruments.UI.RadialNumericPointerInteractionModes)
        Me.knbAdjustFactor.Location = New System.Drawing.Point(227, 22)
        Me.knbAdjustFactor.MajorDivisions.Interval = 1
        Me.knbAdjustFactor.MinorDivisions.TickVisible = False
        Me.knbAdjustFactor.Name = "knbAdjustFactor"
        Me.knbAdjustFactor.PointerColor = System.Drawing.Color.LightSteelBlue
        Me.knbAdjustFactor.Range = New NationalInstruments.UI.Range(0.001, 100)
        Me.knbAdjustFactor.ScaleType = NationalInstruments.UI.ScaleType.Logarithmic
        Me.knbAdjustFactor.Size = New System.Drawing.Size(196, 158)
        Me.knbAdjustFactor.TabIndex = 122
        Me.ToolTip1.SetToolTip(Me.knbAdjustFactor, "Selects how many" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "units the current Y-Axis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "limit is adjuste" & _
                "d manually" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "by the Limit Adjustment knob")
        Me.knbAdjustFactor.Value = 0.001R
        '
        'knbIncDec
        '
        Me.knbIncDec.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.knbIncDec.Enabled = False
        Me.knbIncDec.InteractionMode = CType((NationalInstruments.UI.RadialNumericPointerInteractionModes.ClickAndDragInside Or NationalInstruments.UI.RadialNumericPointerInteractionModes.Pivot), NationalInstruments.UI.RadialNumericPointerInteractionModes)
        Me.knbIncDec.Location = New System.Drawing.Point(429, 49)
        Me.knbIncDec.MinorDivisions.TickVisible = False
        Me.knbIncDec.Name = "knbIncDec"
        Me.knbIncDec.PointerColor = System.Drawing.Color.LightSteelBlue
        Me.knbIncDec.Range = New NationalInstruments.UI.Range(1.0R, 9.0R)
        Me.knbIncDec.ScaleArc = New NationalInstruments.UI.Arc(246.0!, -310.0!)
        Me.knbIncDec.ScaleVisible = False
        Me.knbIncDec.Size = New System.Drawing.Size(117, 106)
        Me.knbIncDec.TabIndex = 121
        Me.ToolTip1.SetToolTip(Me.knbIncDec, "Each movement (CW or CCW)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "adjusts the current Y-Axis limit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selecte" & _
                "d by the amount selected on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Limit Adjustment Factor knob.")
        Me.knbIncDec.Value = 1.0R
        '
        'swShowUUT
        '
        Me.swShowUUT.Location = New System.Drawing.Point(132, 88)
        Me.swShowUUT.Name = "swShowUUT"
        Me.swShowUUT.OnColor = System.Drawing.Color.SpringGreen
        Me.swShowUUT.Size = New System.Drawing.Size(71, 46)
        Me.swShowUUT.SwitchStyle = NationalInstruments.UI.SwitchStyle.HorizontalSlide
        Me.swShowUUT.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.swShowUUT, "Shows or hides Unit Under Test IRTD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "probe data trend (plot)")
        '
        'swShowSTD
        '
        Me.swShowSTD.Location = New System.Drawing.Point(23, 88)
        Me.swShowSTD.Name = "swShowSTD"
        Me.swShowSTD.OnColor = System.Drawing.Color.Aqua
        Me.swShowSTD.Size = New System.Drawing.Size(71, 46)
        Me.swShowSTD.SwitchStyle = NationalInstruments.UI.SwitchStyle.HorizontalSlide
        Me.swShowSTD.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.swShowSTD, "Shows or hides Standard IRTD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "probe data trend (plot)")
        '
        'swShowDelta
        '
        Me.swShowDelta.ForeColor = System.Drawing.Color.Yellow
        Me.swShowDelta.Location = New System.Drawing.Point(241, 88)
        Me.swShowDelta.Name = "swShowDelta"
        Me.swShowDelta.OnColor = System.Drawing.Color.Yellow
        Me.swShowDelta.Size = New System.Drawing.Size(71, 46)
        Me.swShowDelta.SwitchStyle = NationalInstruments.UI.SwitchStyle.HorizontalSlide
        Me.swShowDelta.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.swShowDelta, "Shows or hides Delta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "data trend (plot)")
        '
        'swShowHideTempAdjControls
        '
        Me.swShowHideTempAdjControls.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swShowHideTempAdjControls.CaptionForeColor = System.Drawing.Color.White
        Me.swShowHideTempAdjControls.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.swShowHideTempAdjControls.Location = New System.Drawing.Point(144, 78)
        Me.swShowHideTempAdjControls.Name = "swShowHideTempAdjControls"
        Me.swShowHideTempAdjControls.OnColor = System.Drawing.Color.Lime
        Me.swShowHideTempAdjControls.Size = New System.Drawing.Size(47, 50)
        Me.swShowHideTempAdjControls.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swShowHideTempAdjControls.TabIndex = 7
        Me.swShowHideTempAdjControls.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swShowHideTempAdjControls, "Shows or Hides" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Temperature Scale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Adjustment Controls" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Y-Axis (STD/UUT)")
        '
        'butClearAlarmList
        '
        Me.butClearAlarmList.BackColor = System.Drawing.SystemColors.Control
        Me.butClearAlarmList.Location = New System.Drawing.Point(783, 465)
        Me.butClearAlarmList.Name = "butClearAlarmList"
        Me.butClearAlarmList.Size = New System.Drawing.Size(109, 39)
        Me.butClearAlarmList.TabIndex = 146
        Me.butClearAlarmList.Text = "Reset Alarm List"
        Me.ToolTip1.SetToolTip(Me.butClearAlarmList, "Resets (or clears) the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "alarm list for the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "STD, UUT, and Delta readings")
        Me.butClearAlarmList.UseVisualStyleBackColor = False
        '
        'swDELTAAED
        '
        Me.swDELTAAED.Caption = "OFF"
        Me.swDELTAAED.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swDELTAAED.CaptionForeColor = System.Drawing.Color.White
        Me.swDELTAAED.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.swDELTAAED.Location = New System.Drawing.Point(26, 159)
        Me.swDELTAAED.Name = "swDELTAAED"
        Me.swDELTAAED.OnColor = System.Drawing.Color.Lime
        Me.swDELTAAED.Size = New System.Drawing.Size(50, 68)
        Me.swDELTAAED.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swDELTAAED.TabIndex = 137
        Me.swDELTAAED.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swDELTAAED, "Enables or Disables alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for computed Delta reading")
        '
        'swUUTAED
        '
        Me.swUUTAED.Caption = "OFF"
        Me.swUUTAED.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swUUTAED.CaptionForeColor = System.Drawing.Color.White
        Me.swUUTAED.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.swUUTAED.Location = New System.Drawing.Point(29, 159)
        Me.swUUTAED.Name = "swUUTAED"
        Me.swUUTAED.OnColor = System.Drawing.Color.Lime
        Me.swUUTAED.Size = New System.Drawing.Size(50, 68)
        Me.swUUTAED.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swUUTAED.TabIndex = 136
        Me.swUUTAED.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swUUTAED, "Enables or Disables alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for UUT probe sensor reading")
        '
        'tbDELTALOLIM
        '
        Me.tbDELTALOLIM.BackColor = System.Drawing.Color.White
        Me.tbDELTALOLIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDELTALOLIM.ForeColor = System.Drawing.Color.Black
        Me.tbDELTALOLIM.Location = New System.Drawing.Point(19, 121)
        Me.tbDELTALOLIM.Name = "tbDELTALOLIM"
        Me.tbDELTALOLIM.Size = New System.Drawing.Size(64, 22)
        Me.tbDELTALOLIM.TabIndex = 135
        Me.tbDELTALOLIM.Text = "0"
        Me.tbDELTALOLIM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbDELTALOLIM, "Enter the LO limit alarm trigger value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the computed Delta reading")
        '
        'tbDELTAHILIM
        '
        Me.tbDELTAHILIM.BackColor = System.Drawing.Color.White
        Me.tbDELTAHILIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDELTAHILIM.ForeColor = System.Drawing.Color.Black
        Me.tbDELTAHILIM.Location = New System.Drawing.Point(18, 68)
        Me.tbDELTAHILIM.Name = "tbDELTAHILIM"
        Me.tbDELTAHILIM.Size = New System.Drawing.Size(64, 22)
        Me.tbDELTAHILIM.TabIndex = 134
        Me.tbDELTAHILIM.Text = "0"
        Me.tbDELTAHILIM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbDELTAHILIM, "Enter the HI limit alarm trigger value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the computed Delta reading")
        '
        'tbUUTLOLIM
        '
        Me.tbUUTLOLIM.BackColor = System.Drawing.Color.White
        Me.tbUUTLOLIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUUTLOLIM.ForeColor = System.Drawing.Color.Black
        Me.tbUUTLOLIM.Location = New System.Drawing.Point(22, 121)
        Me.tbUUTLOLIM.Name = "tbUUTLOLIM"
        Me.tbUUTLOLIM.Size = New System.Drawing.Size(64, 22)
        Me.tbUUTLOLIM.TabIndex = 133
        Me.tbUUTLOLIM.Text = "0"
        Me.tbUUTLOLIM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbUUTLOLIM, "Enter the LO limit alarm trigger value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the UUT probe sensor reading")
        '
        'tbUUTHILIM
        '
        Me.tbUUTHILIM.BackColor = System.Drawing.Color.White
        Me.tbUUTHILIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUUTHILIM.ForeColor = System.Drawing.Color.Black
        Me.tbUUTHILIM.Location = New System.Drawing.Point(22, 68)
        Me.tbUUTHILIM.Name = "tbUUTHILIM"
        Me.tbUUTHILIM.Size = New System.Drawing.Size(64, 22)
        Me.tbUUTHILIM.TabIndex = 132
        Me.tbUUTHILIM.Text = "0"
        Me.tbUUTHILIM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbUUTHILIM, "Enter the HI limit alarm trigger value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the UUT probe sensor reading")
        '
        'tbSTDLOLIM
        '
        Me.tbSTDLOLIM.BackColor = System.Drawing.Color.White
        Me.tbSTDLOLIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSTDLOLIM.ForeColor = System.Drawing.Color.Black
        Me.tbSTDLOLIM.Location = New System.Drawing.Point(18, 121)
        Me.tbSTDLOLIM.Name = "tbSTDLOLIM"
        Me.tbSTDLOLIM.Size = New System.Drawing.Size(64, 22)
        Me.tbSTDLOLIM.TabIndex = 131
        Me.tbSTDLOLIM.Text = "0"
        Me.tbSTDLOLIM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbSTDLOLIM, "Enter the LO limit alarm trigger value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the STD probe sensor reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tbSTDHILIM
        '
        Me.tbSTDHILIM.BackColor = System.Drawing.Color.White
        Me.tbSTDHILIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSTDHILIM.ForeColor = System.Drawing.Color.Black
        Me.tbSTDHILIM.Location = New System.Drawing.Point(18, 68)
        Me.tbSTDHILIM.Name = "tbSTDHILIM"
        Me.tbSTDHILIM.Size = New System.Drawing.Size(64, 22)
        Me.tbSTDHILIM.TabIndex = 130
        Me.tbSTDHILIM.Text = "0"
        Me.tbSTDHILIM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbSTDHILIM, "Enter the HI limit alarm trigger value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the STD probe sensor reading")
        '
        'swSTDAED
        '
        Me.swSTDAED.Caption = "OFF"
        Me.swSTDAED.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swSTDAED.CaptionForeColor = System.Drawing.Color.White
        Me.swSTDAED.CaptionPosition = NationalInstruments.UI.CaptionPosition.Left
        Me.swSTDAED.Location = New System.Drawing.Point(25, 159)
        Me.swSTDAED.Name = "swSTDAED"
        Me.swSTDAED.OnColor = System.Drawing.Color.Lime
        Me.swSTDAED.Size = New System.Drawing.Size(50, 68)
        Me.swSTDAED.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swSTDAED.TabIndex = 126
        Me.swSTDAED.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swSTDAED, "Enables or Disables alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for STD probe sensor reading")
        '
        'ledALMDELTA
        '
        Me.ledALMDELTA.BlinkMode = NationalInstruments.UI.LedBlinkMode.On
        Me.ledALMDELTA.Border = NationalInstruments.UI.Border.SolidBlack
        Me.ledALMDELTA.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledALMDELTA.Location = New System.Drawing.Point(10, 15)
        Me.ledALMDELTA.Name = "ledALMDELTA"
        Me.ledALMDELTA.OnColor = System.Drawing.Color.Red
        Me.ledALMDELTA.Size = New System.Drawing.Size(82, 40)
        Me.ledALMDELTA.TabIndex = 120
        Me.ToolTip1.SetToolTip(Me.ledALMDELTA, "Delta reading sensor LED Alarm")
        '
        'ledALMSTD
        '
        Me.ledALMSTD.BlinkMode = NationalInstruments.UI.LedBlinkMode.On
        Me.ledALMSTD.Border = NationalInstruments.UI.Border.SolidBlack
        Me.ledALMSTD.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledALMSTD.Location = New System.Drawing.Point(10, 15)
        Me.ledALMSTD.Name = "ledALMSTD"
        Me.ledALMSTD.OnColor = System.Drawing.Color.Red
        Me.ledALMSTD.Size = New System.Drawing.Size(82, 40)
        Me.ledALMSTD.TabIndex = 119
        Me.ToolTip1.SetToolTip(Me.ledALMSTD, "STD sensor reading LED Alarm")
        '
        'ledALMUUT
        '
        Me.ledALMUUT.BlinkMode = NationalInstruments.UI.LedBlinkMode.On
        Me.ledALMUUT.Border = NationalInstruments.UI.Border.SolidBlack
        Me.ledALMUUT.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledALMUUT.Location = New System.Drawing.Point(14, 15)
        Me.ledALMUUT.Name = "ledALMUUT"
        Me.ledALMUUT.OnColor = System.Drawing.Color.Red
        Me.ledALMUUT.Size = New System.Drawing.Size(82, 40)
        Me.ledALMUUT.TabIndex = 118
        Me.ToolTip1.SetToolTip(Me.ledALMUUT, "UUT sensor reading LED Alarm")
        '
        'swEnableLogFileProbe1
        '
        Me.swEnableLogFileProbe1.Caption = "Log File"
        Me.swEnableLogFileProbe1.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swEnableLogFileProbe1.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swEnableLogFileProbe1.CaptionForeColor = System.Drawing.Color.White
        Me.swEnableLogFileProbe1.CaptionVisible = False
        Me.swEnableLogFileProbe1.Location = New System.Drawing.Point(443, 196)
        Me.swEnableLogFileProbe1.Name = "swEnableLogFileProbe1"
        Me.swEnableLogFileProbe1.OnColor = System.Drawing.Color.Lime
        Me.swEnableLogFileProbe1.Size = New System.Drawing.Size(47, 50)
        Me.swEnableLogFileProbe1.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swEnableLogFileProbe1.TabIndex = 100
        Me.swEnableLogFileProbe1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swEnableLogFileProbe1, "Starts/Stops data log file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for IRTD probe(s)")
        '
        'ledLimitAlarmTS
        '
        Me.ledLimitAlarmTS.BlinkMode = NationalInstruments.UI.LedBlinkMode.On
        Me.ledLimitAlarmTS.Border = NationalInstruments.UI.Border.SolidBlack
        Me.ledLimitAlarmTS.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledLimitAlarmTS.Location = New System.Drawing.Point(210, 96)
        Me.ledLimitAlarmTS.Name = "ledLimitAlarmTS"
        Me.ledLimitAlarmTS.OnColor = System.Drawing.Color.Red
        Me.ledLimitAlarmTS.Size = New System.Drawing.Size(82, 40)
        Me.ledLimitAlarmTS.TabIndex = 132
        Me.ToolTip1.SetToolTip(Me.ledLimitAlarmTS, "Click on this LED or click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the 'Alarms' menu item to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "show the d" & _
                "isplay for acknowledging" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and configuring the alarms for the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "STD, U" & _
                "UT and Delta readings")
        '
        'butCopyChartToClipboard
        '
        Me.butCopyChartToClipboard.BackColor = System.Drawing.SystemColors.Control
        Me.butCopyChartToClipboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCopyChartToClipboard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butCopyChartToClipboard.Location = New System.Drawing.Point(28, 95)
        Me.butCopyChartToClipboard.Name = "butCopyChartToClipboard"
        Me.butCopyChartToClipboard.Size = New System.Drawing.Size(114, 42)
        Me.butCopyChartToClipboard.TabIndex = 126
        Me.butCopyChartToClipboard.Text = "Copy Chart" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To Clipboard"
        Me.ToolTip1.SetToolTip(Me.butCopyChartToClipboard, "Copies Trend chart to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Windows Clipboard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "where the user can paste" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "it into another application" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "like Word, Excel, etc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that can a" & _
                "ccept a picture image")
        Me.butCopyChartToClipboard.UseVisualStyleBackColor = False
        '
        'ledLimitAlarmLD
        '
        Me.ledLimitAlarmLD.BlinkMode = NationalInstruments.UI.LedBlinkMode.On
        Me.ledLimitAlarmLD.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledLimitAlarmLD.Location = New System.Drawing.Point(150, 517)
        Me.ledLimitAlarmLD.Name = "ledLimitAlarmLD"
        Me.ledLimitAlarmLD.OnColor = System.Drawing.Color.Red
        Me.ledLimitAlarmLD.Size = New System.Drawing.Size(50, 40)
        Me.ledLimitAlarmLD.TabIndex = 137
        Me.ToolTip1.SetToolTip(Me.ledLimitAlarmLD, "Click on this LED or click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the 'Alarms' menu item to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "show the d" & _
                "isplay for acknowledging" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and configuring the alarms for the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "STD, U" & _
                "UT and Delta readings")
        '
        'LedProbe1
        '
        Me.LedProbe1.BackColor = System.Drawing.Color.Black
        Me.LedProbe1.BlinkInterval = System.TimeSpan.Parse("00:00:00.2000000")
        Me.LedProbe1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.LedProbe1.Location = New System.Drawing.Point(534, 101)
        Me.LedProbe1.Name = "LedProbe1"
        Me.LedProbe1.OffColor = System.Drawing.Color.Black
        Me.LedProbe1.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LedProbe1.Size = New System.Drawing.Size(33, 31)
        Me.LedProbe1.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.LedProbe1, "LED blinks when a new" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sensor reading has been" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "acquired and update" & _
                "d" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on the display for the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "STD IRTD probe")
        Me.LedProbe1.Visible = False
        '
        'LedProbe2
        '
        Me.LedProbe2.BackColor = System.Drawing.Color.Black
        Me.LedProbe2.BlinkInterval = System.TimeSpan.Parse("00:00:00.2000000")
        Me.LedProbe2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.LedProbe2.Location = New System.Drawing.Point(534, 98)
        Me.LedProbe2.Name = "LedProbe2"
        Me.LedProbe2.OffColor = System.Drawing.Color.Black
        Me.LedProbe2.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LedProbe2.Size = New System.Drawing.Size(33, 31)
        Me.LedProbe2.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.LedProbe2, "LED blinks when a new" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sensor reading has been" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "acquired and update" & _
                "d" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on the display for the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UUT IRTD probe")
        Me.LedProbe2.Visible = False
        '
        'lbSTDH1
        '
        Me.lbSTDH1.AutoSize = True
        Me.lbSTDH1.BackColor = System.Drawing.Color.Black
        Me.lbSTDH1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbSTDH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSTDH1.ForeColor = System.Drawing.Color.Salmon
        Me.lbSTDH1.Location = New System.Drawing.Point(12, 137)
        Me.lbSTDH1.Name = "lbSTDH1"
        Me.lbSTDH1.Size = New System.Drawing.Size(48, 20)
        Me.lbSTDH1.TabIndex = 138
        Me.lbSTDH1.Text = ">=H1"
        Me.ToolTip1.SetToolTip(Me.lbSTDH1, "Indicates current STD IRTD reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at or above the HI limit (H1)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter" & _
                "ed by the user")
        Me.lbSTDH1.Visible = False
        '
        'lbSTDL1
        '
        Me.lbSTDL1.AutoSize = True
        Me.lbSTDL1.BackColor = System.Drawing.Color.Black
        Me.lbSTDL1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbSTDL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSTDL1.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.lbSTDL1.Location = New System.Drawing.Point(12, 137)
        Me.lbSTDL1.Name = "lbSTDL1"
        Me.lbSTDL1.Size = New System.Drawing.Size(45, 20)
        Me.lbSTDL1.TabIndex = 139
        Me.lbSTDL1.Text = "<=L1"
        Me.ToolTip1.SetToolTip(Me.lbSTDL1, "Indicates current STD IRTD reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at or below the LO limit (L1)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter" & _
                "ed by the user.")
        Me.lbSTDL1.Visible = False
        '
        'lbUUTL1
        '
        Me.lbUUTL1.AutoSize = True
        Me.lbUUTL1.BackColor = System.Drawing.Color.Black
        Me.lbUUTL1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbUUTL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUUTL1.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.lbUUTL1.Location = New System.Drawing.Point(12, 137)
        Me.lbUUTL1.Name = "lbUUTL1"
        Me.lbUUTL1.Size = New System.Drawing.Size(45, 20)
        Me.lbUUTL1.TabIndex = 141
        Me.lbUUTL1.Text = "<=L1"
        Me.ToolTip1.SetToolTip(Me.lbUUTL1, "Indicates current UUT IRTD reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at or below the LO limit (L1)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter" & _
                "ed by the user. ")
        Me.lbUUTL1.Visible = False
        '
        'lbUUTH1
        '
        Me.lbUUTH1.AutoSize = True
        Me.lbUUTH1.BackColor = System.Drawing.Color.Black
        Me.lbUUTH1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbUUTH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUUTH1.ForeColor = System.Drawing.Color.Salmon
        Me.lbUUTH1.Location = New System.Drawing.Point(12, 137)
        Me.lbUUTH1.Name = "lbUUTH1"
        Me.lbUUTH1.Size = New System.Drawing.Size(48, 20)
        Me.lbUUTH1.TabIndex = 140
        Me.lbUUTH1.Text = ">=H1"
        Me.ToolTip1.SetToolTip(Me.lbUUTH1, "Indicates current UUT IRTD reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at or above the HI limit (H1)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter" & _
                "ed by the user. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.lbUUTH1.Visible = False
        '
        'lbDeltaL1
        '
        Me.lbDeltaL1.AutoSize = True
        Me.lbDeltaL1.BackColor = System.Drawing.Color.Black
        Me.lbDeltaL1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbDeltaL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDeltaL1.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.lbDeltaL1.Location = New System.Drawing.Point(177, 433)
        Me.lbDeltaL1.Name = "lbDeltaL1"
        Me.lbDeltaL1.Size = New System.Drawing.Size(45, 20)
        Me.lbDeltaL1.TabIndex = 143
        Me.lbDeltaL1.Text = "<=L1"
        Me.ToolTip1.SetToolTip(Me.lbDeltaL1, "Indicates current Delta value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at or below the LO limit (L1)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "entered" & _
                " by the user." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.lbDeltaL1.Visible = False
        '
        'lbDeltaH1
        '
        Me.lbDeltaH1.AutoSize = True
        Me.lbDeltaH1.BackColor = System.Drawing.Color.Black
        Me.lbDeltaH1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbDeltaH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDeltaH1.ForeColor = System.Drawing.Color.Salmon
        Me.lbDeltaH1.Location = New System.Drawing.Point(177, 433)
        Me.lbDeltaH1.Name = "lbDeltaH1"
        Me.lbDeltaH1.Size = New System.Drawing.Size(48, 20)
        Me.lbDeltaH1.TabIndex = 142
        Me.lbDeltaH1.Text = ">=H1"
        Me.ToolTip1.SetToolTip(Me.lbDeltaH1, "Indicates current Delta value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is at or above the HI limit (H1)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter" & _
                "ed by the user.")
        Me.lbDeltaH1.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(744, 473)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 20)
        Me.Label13.TabIndex = 126
        Me.Label13.Text = "Units Selection"
        Me.ToolTip1.SetToolTip(Me.Label13, "Anytime the units are changed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the system will automatically" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reset " & _
                "all alarm conditions")
        '
        'butMoveFirst
        '
        Me.butMoveFirst.BackColor = System.Drawing.SystemColors.Control
        Me.butMoveFirst.Location = New System.Drawing.Point(5, 72)
        Me.butMoveFirst.Name = "butMoveFirst"
        Me.butMoveFirst.Size = New System.Drawing.Size(77, 30)
        Me.butMoveFirst.TabIndex = 125
        Me.butMoveFirst.Text = "First"
        Me.ToolTip1.SetToolTip(Me.butMoveFirst, "Moves data cursor on current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "trend plot to first data point" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.butMoveFirst.UseVisualStyleBackColor = False
        '
        'butMoveLast
        '
        Me.butMoveLast.BackColor = System.Drawing.SystemColors.Control
        Me.butMoveLast.Location = New System.Drawing.Point(254, 72)
        Me.butMoveLast.Name = "butMoveLast"
        Me.butMoveLast.Size = New System.Drawing.Size(77, 30)
        Me.butMoveLast.TabIndex = 128
        Me.butMoveLast.Text = "Last"
        Me.ToolTip1.SetToolTip(Me.butMoveLast, "Moves data cursor on current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "trend plot to last data point" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.butMoveLast.UseVisualStyleBackColor = False
        '
        'swTrackPlotPoint
        '
        Me.swTrackPlotPoint.CaptionBackColor = System.Drawing.Color.Transparent
        Me.swTrackPlotPoint.CaptionVerticalOrientation = NationalInstruments.UI.VerticalCaptionOrientation.TopToBottom
        Me.swTrackPlotPoint.CaptionVisible = False
        Me.swTrackPlotPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swTrackPlotPoint.Location = New System.Drawing.Point(49, 109)
        Me.swTrackPlotPoint.Name = "swTrackPlotPoint"
        Me.swTrackPlotPoint.OnColor = System.Drawing.Color.Lime
        Me.swTrackPlotPoint.Size = New System.Drawing.Size(54, 38)
        Me.swTrackPlotPoint.SwitchStyle = NationalInstruments.UI.SwitchStyle.HorizontalSlide
        Me.swTrackPlotPoint.TabIndex = 130
        Me.swTrackPlotPoint.TabStop = False
        Me.ToolTip1.SetToolTip(Me.swTrackPlotPoint, "Tracks the most recent plot point" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the current plot selected")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslStatus, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 650)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(959, 22)
        Me.StatusStrip1.TabIndex = 48
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tslStatus
        '
        Me.tslStatus.BackColor = System.Drawing.Color.Silver
        Me.tslStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tslStatus.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslStatus.ForeColor = System.Drawing.Color.Black
        Me.tslStatus.Name = "tslStatus"
        Me.tslStatus.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.tslStatus.Size = New System.Drawing.Size(944, 17)
        Me.tslStatus.Spring = True
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'tpLiveData
        '
        Me.tpLiveData.BackColor = System.Drawing.Color.Black
        Me.tpLiveData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpLiveData.Controls.Add(Me.lbDeltaL1)
        Me.tpLiveData.Controls.Add(Me.lbDeltaH1)
        Me.tpLiveData.Controls.Add(Me.ledLimitAlarmLD)
        Me.tpLiveData.Controls.Add(Me.Label43)
        Me.tpLiveData.Controls.Add(Me.lbAlarmsOnOffLD)
        Me.tpLiveData.Controls.Add(Me.lbLogFileOnOffLD)
        Me.tpLiveData.Controls.Add(Me.tbTimeStampLogFile)
        Me.tpLiveData.Controls.Add(Me.lbDeltaLiveDataPage1)
        Me.tpLiveData.Controls.Add(Me.Label13)
        Me.tpLiveData.Controls.Add(Me.swOhms)
        Me.tpLiveData.Controls.Add(Me.swDegC)
        Me.tpLiveData.Controls.Add(Me.swDegF)
        Me.tpLiveData.Controls.Add(Me.swKelvin)
        Me.tpLiveData.Controls.Add(Me.Label3)
        Me.tpLiveData.Controls.Add(Me.Label9)
        Me.tpLiveData.Controls.Add(Me.Label1)
        Me.tpLiveData.Controls.Add(Me.Label2)
        Me.tpLiveData.Controls.Add(Me.sldSampleRate)
        Me.tpLiveData.Controls.Add(Me.Label32)
        Me.tpLiveData.Controls.Add(Me.swResetLD)
        Me.tpLiveData.Controls.Add(Me.gbxStatProbe1)
        Me.tpLiveData.Controls.Add(Me.gbxStatProbe2)
        Me.tpLiveData.Controls.Add(Me.gbUUTInvalidRdg)
        Me.tpLiveData.Controls.Add(Me.gbSTDInvalidRdg)
        Me.tpLiveData.Controls.Add(Me.gbxProbe1)
        Me.tpLiveData.Controls.Add(Me.gbxProbe2)
        Me.tpLiveData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpLiveData.ForeColor = System.Drawing.Color.Black
        Me.tpLiveData.Location = New System.Drawing.Point(4, 34)
        Me.tpLiveData.Name = "tpLiveData"
        Me.tpLiveData.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLiveData.Size = New System.Drawing.Size(932, 577)
        Me.tpLiveData.TabIndex = 0
        Me.tpLiveData.Text = "Live Data"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Black
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(10, 527)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(142, 20)
        Me.Label43.TabIndex = 136
        Me.Label43.Text = "Alarm(s) Activated:"
        '
        'lbAlarmsOnOffLD
        '
        Me.lbAlarmsOnOffLD.AutoSize = True
        Me.lbAlarmsOnOffLD.BackColor = System.Drawing.Color.Black
        Me.lbAlarmsOnOffLD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbAlarmsOnOffLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlarmsOnOffLD.ForeColor = System.Drawing.Color.White
        Me.lbAlarmsOnOffLD.Location = New System.Drawing.Point(10, 500)
        Me.lbAlarmsOnOffLD.Name = "lbAlarmsOnOffLD"
        Me.lbAlarmsOnOffLD.Size = New System.Drawing.Size(98, 20)
        Me.lbAlarmsOnOffLD.TabIndex = 135
        Me.lbAlarmsOnOffLD.Text = "Alarms: OFF"
        '
        'lbLogFileOnOffLD
        '
        Me.lbLogFileOnOffLD.AutoSize = True
        Me.lbLogFileOnOffLD.BackColor = System.Drawing.Color.Black
        Me.lbLogFileOnOffLD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbLogFileOnOffLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLogFileOnOffLD.ForeColor = System.Drawing.Color.White
        Me.lbLogFileOnOffLD.Location = New System.Drawing.Point(10, 473)
        Me.lbLogFileOnOffLD.Name = "lbLogFileOnOffLD"
        Me.lbLogFileOnOffLD.Size = New System.Drawing.Size(105, 20)
        Me.lbLogFileOnOffLD.TabIndex = 134
        Me.lbLogFileOnOffLD.Text = "Log File: OFF"
        '
        'tbTimeStampLogFile
        '
        Me.tbTimeStampLogFile.Location = New System.Drawing.Point(764, 431)
        Me.tbTimeStampLogFile.Name = "tbTimeStampLogFile"
        Me.tbTimeStampLogFile.Size = New System.Drawing.Size(154, 22)
        Me.tbTimeStampLogFile.TabIndex = 133
        Me.tbTimeStampLogFile.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(818, 496)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 20)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "K"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(865, 496)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 20)
        Me.Label9.TabIndex = 119
        Me.Label9.Text = "Ohms"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(689, 496)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 20)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "°C"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(752, 496)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 20)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "°F"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Black
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(212, 473)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(105, 40)
        Me.Label32.TabIndex = 132
        Me.Label32.Text = "Reset Trends" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Statistics"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbxStatProbe1
        '
        Me.gbxStatProbe1.BackColor = System.Drawing.Color.Black
        Me.gbxStatProbe1.Controls.Add(Me.lbStatSTDBothLD)
        Me.gbxStatProbe1.Controls.Add(Me.lbDelta1BothLD)
        Me.gbxStatProbe1.Controls.Add(Me.lbAvg1BothLD)
        Me.gbxStatProbe1.Controls.Add(Me.lbMax1BothLD)
        Me.gbxStatProbe1.Controls.Add(Me.lbMin1BothLD)
        Me.gbxStatProbe1.Controls.Add(Me.PictureBox2)
        Me.gbxStatProbe1.ForeColor = System.Drawing.Color.Cyan
        Me.gbxStatProbe1.Location = New System.Drawing.Point(6, -1)
        Me.gbxStatProbe1.Name = "gbxStatProbe1"
        Me.gbxStatProbe1.Size = New System.Drawing.Size(160, 210)
        Me.gbxStatProbe1.TabIndex = 130
        Me.gbxStatProbe1.TabStop = False
        '
        'lbStatSTDBothLD
        '
        Me.lbStatSTDBothLD.AutoSize = True
        Me.lbStatSTDBothLD.BackColor = System.Drawing.Color.Black
        Me.lbStatSTDBothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatSTDBothLD.ForeColor = System.Drawing.Color.Cyan
        Me.lbStatSTDBothLD.Location = New System.Drawing.Point(34, 17)
        Me.lbStatSTDBothLD.Name = "lbStatSTDBothLD"
    End Sub
End Class
