Partial Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lbStatSTDBothLD
        '
        Me.lbStatSTDBothLD.Size = New System.Drawing.Size(93, 18)
        Me.lbStatSTDBothLD.TabIndex = 108
        Me.lbStatSTDBothLD.Text = "Statistics..."
        Me.lbStatSTDBothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDelta1BothLD
        '
        Me.lbDelta1BothLD.AutoSize = True
        Me.lbDelta1BothLD.BackColor = System.Drawing.Color.Black
        Me.lbDelta1BothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDelta1BothLD.ForeColor = System.Drawing.Color.Cyan
        Me.lbDelta1BothLD.Location = New System.Drawing.Point(7, 124)
        Me.lbDelta1BothLD.Name = "lbDelta1BothLD"
        Me.lbDelta1BothLD.Size = New System.Drawing.Size(70, 18)
        Me.lbDelta1BothLD.TabIndex = 107
        Me.lbDelta1BothLD.Text = "DELTA: "
        Me.lbDelta1BothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAvg1BothLD
        '
        Me.lbAvg1BothLD.AutoSize = True
        Me.lbAvg1BothLD.BackColor = System.Drawing.Color.Black
        Me.lbAvg1BothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAvg1BothLD.ForeColor = System.Drawing.Color.Cyan
        Me.lbAvg1BothLD.Location = New System.Drawing.Point(7, 159)
        Me.lbAvg1BothLD.Name = "lbAvg1BothLD"
        Me.lbAvg1BothLD.Size = New System.Drawing.Size(51, 18)
        Me.lbAvg1BothLD.TabIndex = 106
        Me.lbAvg1BothLD.Text = "AVG: "
        Me.lbAvg1BothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMax1BothLD
        '
        Me.lbMax1BothLD.AutoSize = True
        Me.lbMax1BothLD.BackColor = System.Drawing.Color.Black
        Me.lbMax1BothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMax1BothLD.ForeColor = System.Drawing.Color.Cyan
        Me.lbMax1BothLD.Location = New System.Drawing.Point(7, 54)
        Me.lbMax1BothLD.Name = "lbMax1BothLD"
        Me.lbMax1BothLD.Size = New System.Drawing.Size(53, 18)
        Me.lbMax1BothLD.TabIndex = 105
        Me.lbMax1BothLD.Text = "MAX: "
        Me.lbMax1BothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMin1BothLD
        '
        Me.lbMin1BothLD.AutoSize = True
        Me.lbMin1BothLD.BackColor = System.Drawing.Color.Black
        Me.lbMin1BothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMin1BothLD.ForeColor = System.Drawing.Color.Cyan
        Me.lbMin1BothLD.Location = New System.Drawing.Point(7, 89)
        Me.lbMin1BothLD.Name = "lbMin1BothLD"
        Me.lbMin1BothLD.Size = New System.Drawing.Size(48, 18)
        Me.lbMin1BothLD.TabIndex = 104
        Me.lbMin1BothLD.Text = "MIN: "
        Me.lbMin1BothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.Location = New System.Drawing.Point(6, 11)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(148, 194)
        Me.PictureBox2.TabIndex = 132
        Me.PictureBox2.TabStop = False
        '
        'gbxStatProbe2
        '
        Me.gbxStatProbe2.BackColor = System.Drawing.Color.Black
        Me.gbxStatProbe2.Controls.Add(Me.lbStatUUTBothLD)
        Me.gbxStatProbe2.Controls.Add(Me.lbDelta2BothLD)
        Me.gbxStatProbe2.Controls.Add(Me.lbAvg2BothLD)
        Me.gbxStatProbe2.Controls.Add(Me.lbMax2BothLD)
        Me.gbxStatProbe2.Controls.Add(Me.lbMin2BothLD)
        Me.gbxStatProbe2.Controls.Add(Me.PictureBox1)
        Me.gbxStatProbe2.ForeColor = System.Drawing.Color.SpringGreen
        Me.gbxStatProbe2.Location = New System.Drawing.Point(6, 209)
        Me.gbxStatProbe2.Name = "gbxStatProbe2"
        Me.gbxStatProbe2.Size = New System.Drawing.Size(160, 210)
        Me.gbxStatProbe2.TabIndex = 129
        Me.gbxStatProbe2.TabStop = False
        '
        'lbStatUUTBothLD
        '
        Me.lbStatUUTBothLD.AutoSize = True
        Me.lbStatUUTBothLD.BackColor = System.Drawing.Color.Black
        Me.lbStatUUTBothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatUUTBothLD.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbStatUUTBothLD.Location = New System.Drawing.Point(34, 17)
        Me.lbStatUUTBothLD.Name = "lbStatUUTBothLD"
        Me.lbStatUUTBothLD.Size = New System.Drawing.Size(93, 18)
        Me.lbStatUUTBothLD.TabIndex = 107
        Me.lbStatUUTBothLD.Text = "Statistics..."
        Me.lbStatUUTBothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDelta2BothLD
        '
        Me.lbDelta2BothLD.AutoSize = True
        Me.lbDelta2BothLD.BackColor = System.Drawing.Color.Black
        Me.lbDelta2BothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDelta2BothLD.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbDelta2BothLD.Location = New System.Drawing.Point(10, 131)
        Me.lbDelta2BothLD.Name = "lbDelta2BothLD"
        Me.lbDelta2BothLD.Size = New System.Drawing.Size(70, 18)
        Me.lbDelta2BothLD.TabIndex = 106
        Me.lbDelta2BothLD.Text = "DELTA: "
        Me.lbDelta2BothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAvg2BothLD
        '
        Me.lbAvg2BothLD.AutoSize = True
        Me.lbAvg2BothLD.BackColor = System.Drawing.Color.Black
        Me.lbAvg2BothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAvg2BothLD.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbAvg2BothLD.Location = New System.Drawing.Point(10, 166)
        Me.lbAvg2BothLD.Name = "lbAvg2BothLD"
        Me.lbAvg2BothLD.Size = New System.Drawing.Size(51, 18)
        Me.lbAvg2BothLD.TabIndex = 105
        Me.lbAvg2BothLD.Text = "AVG: "
        Me.lbAvg2BothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMax2BothLD
        '
        Me.lbMax2BothLD.AutoSize = True
        Me.lbMax2BothLD.BackColor = System.Drawing.Color.Black
        Me.lbMax2BothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMax2BothLD.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbMax2BothLD.Location = New System.Drawing.Point(10, 61)
        Me.lbMax2BothLD.Name = "lbMax2BothLD"
        Me.lbMax2BothLD.Size = New System.Drawing.Size(53, 18)
        Me.lbMax2BothLD.TabIndex = 104
        Me.lbMax2BothLD.Text = "MAX: "
        Me.lbMax2BothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMin2BothLD
        '
        Me.lbMin2BothLD.AutoSize = True
        Me.lbMin2BothLD.BackColor = System.Drawing.Color.Black
        Me.lbMin2BothLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMin2BothLD.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbMin2BothLD.Location = New System.Drawing.Point(10, 96)
        Me.lbMin2BothLD.Name = "lbMin2BothLD"
        Me.lbMin2BothLD.Size = New System.Drawing.Size(48, 18)
        Me.lbMin2BothLD.TabIndex = 103
        Me.lbMin2BothLD.Text = "MIN: "
        Me.lbMin2BothLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Location = New System.Drawing.Point(6, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(148, 194)
        Me.PictureBox1.TabIndex = 131
        Me.PictureBox1.TabStop = False
        '
        'gbUUTInvalidRdg
        '
        Me.gbUUTInvalidRdg.Controls.Add(Me.tbUUTInvalidRdg)
        Me.gbUUTInvalidRdg.Location = New System.Drawing.Point(756, 209)
        Me.gbUUTInvalidRdg.Name = "gbUUTInvalidRdg"
        Me.gbUUTInvalidRdg.Size = New System.Drawing.Size(168, 210)
        Me.gbUUTInvalidRdg.TabIndex = 128
        Me.gbUUTInvalidRdg.TabStop = False
        '
        'tbUUTInvalidRdg
        '
        Me.tbUUTInvalidRdg.BackColor = System.Drawing.Color.Black
        Me.tbUUTInvalidRdg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUUTInvalidRdg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbUUTInvalidRdg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUUTInvalidRdg.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbUUTInvalidRdg.Location = New System.Drawing.Point(6, 11)
        Me.tbUUTInvalidRdg.Multiline = True
        Me.tbUUTInvalidRdg.Name = "tbUUTInvalidRdg"
        Me.tbUUTInvalidRdg.ReadOnly = True
        Me.tbUUTInvalidRdg.Size = New System.Drawing.Size(156, 194)
        Me.tbUUTInvalidRdg.TabIndex = 96
        Me.tbUUTInvalidRdg.TabStop = False
        '
        'gbSTDInvalidRdg
        '
        Me.gbSTDInvalidRdg.Controls.Add(Me.tbSTDInvalidRdg)
        Me.gbSTDInvalidRdg.Location = New System.Drawing.Point(756, -1)
        Me.gbSTDInvalidRdg.Name = "gbSTDInvalidRdg"
        Me.gbSTDInvalidRdg.Size = New System.Drawing.Size(168, 210)
        Me.gbSTDInvalidRdg.TabIndex = 127
        Me.gbSTDInvalidRdg.TabStop = False
        '
        'tbSTDInvalidRdg
        '
        Me.tbSTDInvalidRdg.BackColor = System.Drawing.Color.Black
        Me.tbSTDInvalidRdg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSTDInvalidRdg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbSTDInvalidRdg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSTDInvalidRdg.ForeColor = System.Drawing.Color.Cyan
        Me.tbSTDInvalidRdg.Location = New System.Drawing.Point(6, 11)
        Me.tbSTDInvalidRdg.Multiline = True
        Me.tbSTDInvalidRdg.Name = "tbSTDInvalidRdg"
        Me.tbSTDInvalidRdg.ReadOnly = True
        Me.tbSTDInvalidRdg.Size = New System.Drawing.Size(156, 194)
        Me.tbSTDInvalidRdg.TabIndex = 96
        Me.tbSTDInvalidRdg.TabStop = False
        '
        'gbxProbe1
        '
        Me.gbxProbe1.Controls.Add(Me.lbSTDL1)
        Me.gbxProbe1.Controls.Add(Me.lbSTDH1)
        Me.gbxProbe1.Controls.Add(Me.tbSTDHeader)
        Me.gbxProbe1.Controls.Add(Me.tbUserLabelProbe1)
        Me.gbxProbe1.Controls.Add(Me.tbCalDateProbe1)
        Me.gbxProbe1.Controls.Add(Me.tbSTDBusyScreen)
        Me.gbxProbe1.Controls.Add(Me.tbScaleProbe1)
        Me.gbxProbe1.Controls.Add(Me.tbPrb1Units)
        Me.gbxProbe1.Controls.Add(Me.LedProbe1)
        Me.gbxProbe1.Controls.Add(Me.tbTempProbe1)
        Me.gbxProbe1.Controls.Add(Me.tbSNProbe1)
        Me.gbxProbe1.Controls.Add(Me.tbAddr1)
        Me.gbxProbe1.Enabled = False
        Me.gbxProbe1.Location = New System.Drawing.Point(165, -1)
        Me.gbxProbe1.Name = "gbxProbe1"
        Me.gbxProbe1.Size = New System.Drawing.Size(592, 210)
        Me.gbxProbe1.TabIndex = 56
        Me.gbxProbe1.TabStop = False
        '
        'tbSTDHeader
        '
        Me.tbSTDHeader.BackColor = System.Drawing.Color.Black
        Me.tbSTDHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSTDHeader.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbSTDHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSTDHeader.ForeColor = System.Drawing.Color.Cyan
        Me.tbSTDHeader.Location = New System.Drawing.Point(6, 11)
        Me.tbSTDHeader.Name = "tbSTDHeader"
        Me.tbSTDHeader.ReadOnly = True
        Me.tbSTDHeader.Size = New System.Drawing.Size(580, 26)
        Me.tbSTDHeader.TabIndex = 96
        Me.tbSTDHeader.TabStop = False
        Me.tbSTDHeader.Text = "IRTD Standard (STD)"
        Me.tbSTDHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbUserLabelProbe1
        '
        Me.tbUserLabelProbe1.BackColor = System.Drawing.Color.Black
        Me.tbUserLabelProbe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUserLabelProbe1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbUserLabelProbe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUserLabelProbe1.ForeColor = System.Drawing.Color.Cyan
        Me.tbUserLabelProbe1.Location = New System.Drawing.Point(256, 63)
        Me.tbUserLabelProbe1.Name = "tbUserLabelProbe1"
        Me.tbUserLabelProbe1.ReadOnly = True
        Me.tbUserLabelProbe1.Size = New System.Drawing.Size(330, 26)
        Me.tbUserLabelProbe1.TabIndex = 28
        Me.tbUserLabelProbe1.TabStop = False
        Me.tbUserLabelProbe1.Text = "User Label:"
        Me.tbUserLabelProbe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCalDateProbe1
        '
        Me.tbCalDateProbe1.BackColor = System.Drawing.Color.Black
        Me.tbCalDateProbe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalDateProbe1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbCalDateProbe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalDateProbe1.ForeColor = System.Drawing.Color.Cyan
        Me.tbCalDateProbe1.Location = New System.Drawing.Point(6, 63)
        Me.tbCalDateProbe1.Name = "tbCalDateProbe1"
        Me.tbCalDateProbe1.ReadOnly = True
        Me.tbCalDateProbe1.Size = New System.Drawing.Size(250, 26)
        Me.tbCalDateProbe1.TabIndex = 27
        Me.tbCalDateProbe1.TabStop = False
        Me.tbCalDateProbe1.Text = "Cal Date:"
        Me.tbCalDateProbe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSTDBusyScreen
        '
        Me.tbSTDBusyScreen.BackColor = System.Drawing.Color.MidnightBlue
        Me.tbSTDBusyScreen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSTDBusyScreen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbSTDBusyScreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSTDBusyScreen.ForeColor = System.Drawing.Color.White
        Me.tbSTDBusyScreen.Location = New System.Drawing.Point(210, 121)
        Me.tbSTDBusyScreen.Multiline = True
        Me.tbSTDBusyScreen.Name = "tbSTDBusyScreen"
        Me.tbSTDBusyScreen.ReadOnly = True
        Me.tbSTDBusyScreen.Size = New System.Drawing.Size(172, 53)
        Me.tbSTDBusyScreen.TabIndex = 95
        Me.tbSTDBusyScreen.TabStop = False
        Me.tbSTDBusyScreen.Text = "Busy reading IRTD probe parameters...."
        Me.tbSTDBusyScreen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbSTDBusyScreen.Visible = False
        '
        'tbScaleProbe1
        '
        Me.tbScaleProbe1.BackColor = System.Drawing.Color.Black
        Me.tbScaleProbe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbScaleProbe1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbScaleProbe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbScaleProbe1.ForeColor = System.Drawing.Color.Cyan
        Me.tbScaleProbe1.Location = New System.Drawing.Point(370, 37)
        Me.tbScaleProbe1.Name = "tbScaleProbe1"
        Me.tbScaleProbe1.ReadOnly = True
        Me.tbScaleProbe1.Size = New System.Drawing.Size(216, 26)
        Me.tbScaleProbe1.TabIndex = 26
        Me.tbScaleProbe1.TabStop = False
        Me.tbScaleProbe1.Text = "Scale:"
        Me.tbScaleProbe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbPrb1Units
        '
        Me.tbPrb1Units.BackColor = System.Drawing.Color.Black
        Me.tbPrb1Units.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbPrb1Units.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbPrb1Units.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPrb1Units.ForeColor = System.Drawing.Color.Cyan
        Me.tbPrb1Units.Location = New System.Drawing.Point(521, 177)
        Me.tbPrb1Units.Multiline = True
        Me.tbPrb1Units.Name = "tbPrb1Units"
        Me.tbPrb1Units.ReadOnly = True
        Me.tbPrb1Units.Size = New System.Drawing.Size(59, 25)
        Me.tbPrb1Units.TabIndex = 24
        Me.tbPrb1Units.TabStop = False
        Me.tbPrb1Units.Text = "Units"
        Me.tbPrb1Units.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSNProbe1
        '
        Me.tbSNProbe1.BackColor = System.Drawing.Color.Black
        Me.tbSNProbe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSNProbe1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbSNProbe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSNProbe1.ForeColor = System.Drawing.Color.Cyan
        Me.tbSNProbe1.Location = New System.Drawing.Point(154, 37)
        Me.tbSNProbe1.Name = "tbSNProbe1"
        Me.tbSNProbe1.ReadOnly = True
        Me.tbSNProbe1.Size = New System.Drawing.Size(216, 26)
        Me.tbSNProbe1.TabIndex = 21
        Me.tbSNProbe1.TabStop = False
        Me.tbSNProbe1.Text = "S/N:"
        Me.tbSNProbe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbAddr1
        '
        Me.tbAddr1.BackColor = System.Drawing.Color.Black
        Me.tbAddr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAddr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbAddr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddr1.ForeColor = System.Drawing.Color.Cyan
        Me.tbAddr1.Location = New System.Drawing.Point(6, 37)
        Me.tbAddr1.Name = "tbAddr1"
        Me.tbAddr1.ReadOnly = True
        Me.tbAddr1.Size = New System.Drawing.Size(148, 26)
        Me.tbAddr1.TabIndex = 20
        Me.tbAddr1.TabStop = False
        Me.tbAddr1.Text = "Addr:"
        Me.tbAddr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbxProbe2
        '
        Me.gbxProbe2.Controls.Add(Me.lbUUTL1)
        Me.gbxProbe2.Controls.Add(Me.lbUUTH1)
        Me.gbxProbe2.Controls.Add(Me.tbUUTHeader)
        Me.gbxProbe2.Controls.Add(Me.tbUserLabelProbe2)
        Me.gbxProbe2.Controls.Add(Me.tbUUTBusyScreen)
        Me.gbxProbe2.Controls.Add(Me.tbCalDateProbe2)
        Me.gbxProbe2.Controls.Add(Me.tbPrb2Units)
        Me.gbxProbe2.Controls.Add(Me.tbScaleProbe2)
        Me.gbxProbe2.Controls.Add(Me.LedProbe2)
        Me.gbxProbe2.Controls.Add(Me.tbTempProbe2)
        Me.gbxProbe2.Controls.Add(Me.tbSNProbe2)
        Me.gbxProbe2.Controls.Add(Me.tbAddr2)
        Me.gbxProbe2.Enabled = False
        Me.gbxProbe2.Location = New System.Drawing.Point(165, 209)
        Me.gbxProbe2.Name = "gbxProbe2"
        Me.gbxProbe2.Size = New System.Drawing.Size(592, 210)
        Me.gbxProbe2.TabIndex = 58
        Me.gbxProbe2.TabStop = False
        '
        'tbUUTHeader
        '
        Me.tbUUTHeader.BackColor = System.Drawing.Color.Black
        Me.tbUUTHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUUTHeader.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbUUTHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUUTHeader.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbUUTHeader.Location = New System.Drawing.Point(6, 11)
        Me.tbUUTHeader.Name = "tbUUTHeader"
        Me.tbUUTHeader.ReadOnly = True
        Me.tbUUTHeader.Size = New System.Drawing.Size(580, 26)
        Me.tbUUTHeader.TabIndex = 97
        Me.tbUUTHeader.TabStop = False
        Me.tbUUTHeader.Text = "IRTD Under Test (UUT)"
        Me.tbUUTHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbUserLabelProbe2
        '
        Me.tbUserLabelProbe2.BackColor = System.Drawing.Color.Black
        Me.tbUserLabelProbe2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUserLabelProbe2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbUserLabelProbe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUserLabelProbe2.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbUserLabelProbe2.Location = New System.Drawing.Point(256, 63)
        Me.tbUserLabelProbe2.Name = "tbUserLabelProbe2"
        Me.tbUserLabelProbe2.ReadOnly = True
        Me.tbUserLabelProbe2.Size = New System.Drawing.Size(330, 26)
        Me.tbUserLabelProbe2.TabIndex = 31
        Me.tbUserLabelProbe2.TabStop = False
        Me.tbUserLabelProbe2.Text = "User Label:"
        Me.tbUserLabelProbe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbUUTBusyScreen
        '
        Me.tbUUTBusyScreen.BackColor = System.Drawing.Color.MidnightBlue
        Me.tbUUTBusyScreen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUUTBusyScreen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbUUTBusyScreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUUTBusyScreen.ForeColor = System.Drawing.Color.White
        Me.tbUUTBusyScreen.Location = New System.Drawing.Point(210, 121)
        Me.tbUUTBusyScreen.Multiline = True
        Me.tbUUTBusyScreen.Name = "tbUUTBusyScreen"
        Me.tbUUTBusyScreen.ReadOnly = True
        Me.tbUUTBusyScreen.Size = New System.Drawing.Size(172, 53)
        Me.tbUUTBusyScreen.TabIndex = 96
        Me.tbUUTBusyScreen.TabStop = False
        Me.tbUUTBusyScreen.Text = "Busy reading IRTD probe parameters...."
        Me.tbUUTBusyScreen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbUUTBusyScreen.Visible = False
        '
        'tbCalDateProbe2
        '
        Me.tbCalDateProbe2.BackColor = System.Drawing.Color.Black
        Me.tbCalDateProbe2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalDateProbe2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbCalDateProbe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalDateProbe2.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbCalDateProbe2.Location = New System.Drawing.Point(6, 63)
        Me.tbCalDateProbe2.Name = "tbCalDateProbe2"
        Me.tbCalDateProbe2.ReadOnly = True
        Me.tbCalDateProbe2.Size = New System.Drawing.Size(250, 26)
        Me.tbCalDateProbe2.TabIndex = 30
        Me.tbCalDateProbe2.TabStop = False
        Me.tbCalDateProbe2.Text = "Cal Date:"
        Me.tbCalDateProbe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbPrb2Units
        '
        Me.tbPrb2Units.BackColor = System.Drawing.Color.Black
        Me.tbPrb2Units.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbPrb2Units.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbPrb2Units.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPrb2Units.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbPrb2Units.Location = New System.Drawing.Point(521, 151)
        Me.tbPrb2Units.Multiline = True
        Me.tbPrb2Units.Name = "tbPrb2Units"
        Me.tbPrb2Units.ReadOnly = True
        Me.tbPrb2Units.Size = New System.Drawing.Size(59, 25)
        Me.tbPrb2Units.TabIndex = 25
        Me.tbPrb2Units.TabStop = False
        Me.tbPrb2Units.Text = "Units"
        Me.tbPrb2Units.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbScaleProbe2
        '
        Me.tbScaleProbe2.BackColor = System.Drawing.Color.Black
        Me.tbScaleProbe2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbScaleProbe2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbScaleProbe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbScaleProbe2.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbScaleProbe2.Location = New System.Drawing.Point(370, 37)
        Me.tbScaleProbe2.Name = "tbScaleProbe2"
        Me.tbScaleProbe2.ReadOnly = True
        Me.tbScaleProbe2.Size = New System.Drawing.Size(216, 26)
        Me.tbScaleProbe2.TabIndex = 29
        Me.tbScaleProbe2.TabStop = False
        Me.tbScaleProbe2.Text = "Scale:"
        Me.tbScaleProbe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSNProbe2
        '
        Me.tbSNProbe2.BackColor = System.Drawing.Color.Black
        Me.tbSNProbe2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSNProbe2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbSNProbe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSNProbe2.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbSNProbe2.Location = New System.Drawing.Point(154, 37)
        Me.tbSNProbe2.Name = "tbSNProbe2"
        Me.tbSNProbe2.ReadOnly = True
        Me.tbSNProbe2.Size = New System.Drawing.Size(216, 26)
        Me.tbSNProbe2.TabIndex = 21
        Me.tbSNProbe2.TabStop = False
        Me.tbSNProbe2.Text = "S/N:"
        Me.tbSNProbe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbAddr2
        '
        Me.tbAddr2.BackColor = System.Drawing.Color.Black
        Me.tbAddr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAddr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbAddr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAddr2.ForeColor = System.Drawing.Color.SpringGreen
        Me.tbAddr2.Location = New System.Drawing.Point(6, 37)
        Me.tbAddr2.Name = "tbAddr2"
        Me.tbAddr2.ReadOnly = True
        Me.tbAddr2.Size = New System.Drawing.Size(148, 26)
        Me.tbAddr2.TabIndex = 20
        Me.tbAddr2.TabStop = False
        Me.tbAddr2.Text = "Addr:"
        Me.tbAddr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpLiveData)
        Me.tcMain.Controls.Add(Me.tpTrendsStats)
        Me.tcMain.Controls.Add(Me.tpParameters)
        Me.tcMain.Controls.Add(Me.tpEditParameters)
        Me.tcMain.Controls.Add(Me.tpParameterHelp)
        Me.tcMain.Controls.Add(Me.tpLogFile)
        Me.tcMain.Controls.Add(Me.tpAlarms)
        Me.tcMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcMain.ItemSize = New System.Drawing.Size(50, 30)
        Me.tcMain.Location = New System.Drawing.Point(7, 28)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(940, 615)
        Me.tcMain.TabIndex = 66
        '
        'tpTrendsStats
        '
        Me.tpTrendsStats.BackColor = System.Drawing.Color.Black
        Me.tpTrendsStats.Controls.Add(Me.panAdjustChartYAxis)
        Me.tpTrendsStats.Controls.Add(Me.ScatterGraphBoth)
        Me.tpTrendsStats.Controls.Add(Me.tbctrlTrendControls)
        Me.tpTrendsStats.Controls.Add(Me.GroupBox3)
        Me.tpTrendsStats.Controls.Add(Me.gbUUTStats)
        Me.tpTrendsStats.Controls.Add(Me.gbSTDStats)
        Me.tpTrendsStats.Controls.Add(Me.GroupBox2)
        Me.tpTrendsStats.Location = New System.Drawing.Point(4, 34)
        Me.tpTrendsStats.Name = "tpTrendsStats"
        Me.tpTrendsStats.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTrendsStats.Size = New System.Drawing.Size(932, 577)
        Me.tpTrendsStats.TabIndex = 2
        Me.tpTrendsStats.Text = "Trends / Statistics"
        '
        'panAdjustChartYAxis
        '
        Me.panAdjustChartYAxis.BackColor = System.Drawing.Color.Black
        Me.panAdjustChartYAxis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panAdjustChartYAxis.Controls.Add(Me.Label41)
        Me.panAdjustChartYAxis.Controls.Add(Me.Label31)
        Me.panAdjustChartYAxis.Controls.Add(Me.tbVal)
        Me.panAdjustChartYAxis.Controls.Add(Me.Label7)
        Me.panAdjustChartYAxis.Controls.Add(Me.Label5)
        Me.panAdjustChartYAxis.Controls.Add(Me.lbScalingMode)
        Me.panAdjustChartYAxis.Controls.Add(Me.Label30)
        Me.panAdjustChartYAxis.Controls.Add(Me.swScalingAutoMan)
        Me.panAdjustChartYAxis.Controls.Add(Me.swAdjustYmaxYmin)
        Me.panAdjustChartYAxis.Controls.Add(Me.knbAdjustFactor)
        Me.panAdjustChartYAxis.Controls.Add(Me.knbIncDec)
        Me.panAdjustChartYAxis.Location = New System.Drawing.Point(200, 7)
        Me.panAdjustChartYAxis.Name = "panAdjustChartYAxis"
        Me.panAdjustChartYAxis.Size = New System.Drawing.Size(572, 188)
        Me.panAdjustChartYAxis.TabIndex = 114
        Me.panAdjustChartYAxis.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(2, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 16)
        Me.Label41.TabIndex = 131
        Me.Label41.Text = "'Scale'"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(431, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 32)
        Me.Label31.TabIndex = 130
        Me.Label31.Text = "Increase = CW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Decrease = CCW"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbVal
        '
        Me.tbVal.Location = New System.Drawing.Point(139, 9)
        Me.tbVal.Name = "tbVal"
        Me.tbVal.ReadOnly = True
        Me.tbVal.Size = New System.Drawing.Size(84, 20)
        Me.tbVal.TabIndex = 129
        Me.tbVal.Text = "0"
        Me.tbVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbVal.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(435, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "Limit Adjustment"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(253, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 16)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "Limit Adjustment Factor"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbScalingMode
        '
        Me.lbScalingMode.AccessibleDescription = ""
        Me.lbScalingMode.AutoSize = True
        Me.lbScalingMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScalingMode.ForeColor = System.Drawing.Color.White
        Me.lbScalingMode.Location = New System.Drawing.Point(24, 47)
        Me.lbScalingMode.Name = "lbScalingMode"
        Me.lbScalingMode.Size = New System.Drawing.Size(91, 32)
        Me.lbScalingMode.TabIndex = 126
        Me.lbScalingMode.Text = "Scaling Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(N/A)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lbScalingMode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(136, 63)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(86, 16)
        Me.Label30.TabIndex = 125
        Me.Label30.Text = "Y-Axis Adjust"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ScatterGraphBoth
        '
        Me.ScatterGraphBoth.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScatterGraphBoth.BackColor = System.Drawing.Color.SlateGray
        Me.ScatterGraphBoth.CaptionBackColor = System.Drawing.Color.Gainsboro
        Me.ScatterGraphBoth.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScatterGraphBoth.CaptionVisible = False
        Me.ScatterGraphBoth.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.dataCursor})
        Me.ScatterGraphBoth.Location = New System.Drawing.Point(6, 6)
        Me.ScatterGraphBoth.Name = "ScatterGraphBoth"
        Me.ScatterGraphBoth.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlotBothSTD, Me.ScatterPlotBothUUT, Me.ScatterPlotDelta})
        Me.ScatterGraphBoth.Size = New System.Drawing.Size(918, 370)
        Me.ScatterGraphBoth.TabIndex = 112
        Me.ScatterGraphBoth.TabStop = False
        Me.ScatterGraphBoth.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.ScatterGraphBoth.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis2, Me.YAxis3})
        '
        'dataCursor
        '
        Me.dataCursor.HorizontalCrosshairLength = 20.0!
        Me.dataCursor.HorizontalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.Infinite
        Me.dataCursor.LabelVisible = True
        Me.dataCursor.LineWidth = 3.0!
        Me.dataCursor.Plot = Me.ScatterPlotBothSTD
        Me.dataCursor.PointSize = New System.Drawing.Size(15, 15)
        Me.dataCursor.VerticalCrosshairLength = 20.0!
        Me.dataCursor.VerticalCrosshairMode = NationalInstruments.UI.CursorCrosshairMode.Infinite
        Me.dataCursor.Visible = False
        '
        'ScatterPlotBothSTD
        '
        Me.ScatterPlotBothSTD.LineColor = System.Drawing.Color.Cyan
        Me.ScatterPlotBothSTD.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlotBothSTD.LineWidth = 2.0!
        Me.ScatterPlotBothSTD.PointColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ScatterPlotBothSTD.SmoothUpdates = True
        Me.ScatterPlotBothSTD.XAxis = Me.XAxis2
        Me.ScatterPlotBothSTD.YAxis = Me.YAxis2
        '
        'XAxis2
        '
        Me.XAxis2.Caption = "Time"
        Me.XAxis2.CaptionBackColor = System.Drawing.Color.SlateGray
        Me.XAxis2.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XAxis2.CaptionForeColor = System.Drawing.Color.White
        Me.XAxis2.EditRangeElapsedTimeFormat = "hh\:mm"
        Me.XAxis2.MajorDivisions.GridColor = System.Drawing.Color.White
        Me.XAxis2.MajorDivisions.GridVisible = True
        Me.XAxis2.MajorDivisions.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XAxis2.MajorDivisions.LabelForeColor = System.Drawing.Color.White
        Me.XAxis2.MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "h:mm")
        Me.XAxis2.MinorDivisions.GridColor = System.Drawing.Color.White
        Me.XAxis2.MinorDivisions.GridVisible = True
        Me.XAxis2.MinorDivisions.TickVisible = True
        Me.XAxis2.Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
        Me.XAxis2.Range = New NationalInstruments.UI.Range(0.0R, 5.0R)
        '
        'YAxis2
        '
        Me.YAxis2.Caption = "Temp"
        Me.YAxis2.CaptionBackColor = System.Drawing.Color.SlateGray
        Me.YAxis2.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YAxis2.CaptionForeColor = System.Drawing.Color.White
        Me.YAxis2.EditRangeElapsedTimeFormat = "mm\:ss"
        Me.YAxis2.EditRangeNumericFormatMode = NationalInstruments.UI.NumericFormatMode.CreateGenericMode("F2")
        Me.YAxis2.MajorDivisions.GridColor = System.Drawing.Color.White
        Me.YAxis2.MajorDivisions.GridVisible = True
        Me.YAxis2.MajorDivisions.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YAxis2.MajorDivisions.LabelForeColor = System.Drawing.Color.White
        Me.YAxis2.MinorDivisions.GridColor = System.Drawing.Color.White
        '
        'ScatterPlotBothUUT
        '
        Me.ScatterPlotBothUUT.LineColor = System.Drawing.Color.SpringGreen
        Me.ScatterPlotBothUUT.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlotBothUUT.LineWidth = 2.0!
        Me.ScatterPlotBothUUT.XAxis = Me.XAxis2
        Me.ScatterPlotBothUUT.YAxis = Me.YAxis2
        '
        'ScatterPlotDelta
        '
        Me.ScatterPlotDelta.LineColor = System.Drawing.Color.Yellow
        Me.ScatterPlotDelta.LineColorPrecedence = NationalInstruments.UI.ColorPrecedence.UserDefinedColor
        Me.ScatterPlotDelta.LineWidth = 2.0!
        Me.ScatterPlotDelta.XAxis = Me.XAxis2
        Me.ScatterPlotDelta.YAxis = Me.YAxis3
        '
        'YAxis3
        '
        Me.YAxis3.Caption = "Delta"
        Me.YAxis3.CaptionBackColor = System.Drawing.Color.SlateGray
        Me.YAxis3.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YAxis3.CaptionForeColor = System.Drawing.Color.Yellow
        Me.YAxis3.CaptionPosition = NationalInstruments.UI.YAxisPosition.Right
        Me.YAxis3.MajorDivisions.GridColor = System.Drawing.Color.White
        Me.YAxis3.MajorDivisions.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YAxis3.MajorDivisions.LabelForeColor = System.Drawing.Color.Yellow
        Me.YAxis3.MinorDivisions.GridColor = System.Drawing.Color.White
        Me.YAxis3.Position = NationalInstruments.UI.YAxisPosition.Right
        '
        'tbctrlTrendControls
        '
        Me.tbctrlTrendControls.Controls.Add(Me.tpStatus)
        Me.tbctrlTrendControls.Controls.Add(Me.tpReset)
        Me.tbctrlTrendControls.Controls.Add(Me.tpScale)
        Me.tbctrlTrendControls.Controls.Add(Me.tpCursor)
        Me.tbctrlTrendControls.Controls.Add(Me.tpDisplay)
        Me.tbctrlTrendControls.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbctrlTrendControls.Location = New System.Drawing.Point(581, 390)
        Me.tbctrlTrendControls.Name = "tbctrlTrendControls"
        Me.tbctrlTrendControls.SelectedIndex = 0
        Me.tbctrlTrendControls.Size = New System.Drawing.Size(343, 182)
        Me.tbctrlTrendControls.TabIndex = 5
        '
        'tpStatus
        '
        Me.tpStatus.BackColor = System.Drawing.Color.Black
        Me.tpStatus.Controls.Add(Me.butCopyChartToClipboard)
        Me.tpStatus.Controls.Add(Me.ledLimitAlarmTS)
        Me.tpStatus.Controls.Add(Me.lbAlarm)
        Me.tpStatus.Controls.Add(Me.lbScaleMode)
        Me.tpStatus.Controls.Add(Me.lbLogFileOnOffTS)
        Me.tpStatus.Controls.Add(Me.lbAlarmsOnOffTS)
        Me.tpStatus.ForeColor = System.Drawing.Color.White
        Me.tpStatus.Location = New System.Drawing.Point(4, 29)
        Me.tpStatus.Name = "tpStatus"
        Me.tpStatus.Size = New System.Drawing.Size(335, 149)
        Me.tpStatus.TabIndex = 5
        Me.tpStatus.Text = "Status   "
        '
        'lbAlarm
        '
        Me.lbAlarm.AutoSize = True
        Me.lbAlarm.BackColor = System.Drawing.Color.Black
        Me.lbAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlarm.ForeColor = System.Drawing.Color.White
        Me.lbAlarm.Location = New System.Drawing.Point(180, 54)
        Me.lbAlarm.Name = "lbAlarm"
        Me.lbAlarm.Size = New System.Drawing.Size(142, 20)
        Me.lbAlarm.TabIndex = 116
        Me.lbAlarm.Text = "Alarm(s) Activated:"
        '
        'lbScaleMode
        '
        Me.lbScaleMode.AutoSize = True
        Me.lbScaleMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScaleMode.ForeColor = System.Drawing.Color.White
        Me.lbScaleMode.Location = New System.Drawing.Point(13, 12)
        Me.lbScaleMode.Name = "lbScaleMode"
        Me.lbScaleMode.Size = New System.Drawing.Size(145, 20)
        Me.lbScaleMode.TabIndex = 115
        Me.lbScaleMode.Text = "Scale Mode: AUTO"
        '
        'lbLogFileOnOffTS
        '
        Me.lbLogFileOnOffTS.AutoSize = True
        Me.lbLogFileOnOffTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLogFileOnOffTS.ForeColor = System.Drawing.Color.White
        Me.lbLogFileOnOffTS.Location = New System.Drawing.Point(33, 54)
        Me.lbLogFileOnOffTS.Name = "lbLogFileOnOffTS"
        Me.lbLogFileOnOffTS.Size = New System.Drawing.Size(105, 20)
        Me.lbLogFileOnOffTS.TabIndex = 133
        Me.lbLogFileOnOffTS.Text = "Log File: OFF"
        '
        'lbAlarmsOnOffTS
        '
        Me.lbAlarmsOnOffTS.AutoSize = True
        Me.lbAlarmsOnOffTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlarmsOnOffTS.ForeColor = System.Drawing.Color.White
        Me.lbAlarmsOnOffTS.Location = New System.Drawing.Point(202, 12)
        Me.lbAlarmsOnOffTS.Name = "lbAlarmsOnOffTS"
        Me.lbAlarmsOnOffTS.Size = New System.Drawing.Size(98, 20)
        Me.lbAlarmsOnOffTS.TabIndex = 134
        Me.lbAlarmsOnOffTS.Text = "Alarms: OFF"
        '
        'tpReset
        '
        Me.tpReset.BackColor = System.Drawing.Color.Black
        Me.tpReset.Controls.Add(Me.tbPointsBoth)
        Me.tpReset.Controls.Add(Me.Label24)
        Me.tpReset.Controls.Add(Me.swReset)
        Me.tpReset.Controls.Add(Me.SlideTrendTimeBoth)
        Me.tpReset.Location = New System.Drawing.Point(4, 29)
        Me.tpReset.Name = "tpReset"
        Me.tpReset.Padding = New System.Windows.Forms.Padding(3)
        Me.tpReset.Size = New System.Drawing.Size(335, 149)
        Me.tpReset.TabIndex = 0
        Me.tpReset.Text = "Reset   "
        '
        'tbPointsBoth
        '
        Me.tbPointsBoth.BackColor = System.Drawing.Color.Gainsboro
        Me.tbPointsBoth.ForeColor = System.Drawing.Color.Black
        Me.tbPointsBoth.Location = New System.Drawing.Point(311, 6)
        Me.tbPointsBoth.Multiline = True
        Me.tbPointsBoth.Name = "tbPointsBoth"
        Me.tbPointsBoth.Size = New System.Drawing.Size(11, 22)
        Me.tbPointsBoth.TabIndex = 77
        Me.tbPointsBoth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbPointsBoth.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Black
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(42, 118)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(199, 16)
        Me.Label24.TabIndex = 109
        Me.Label24.Text = "Reset Trends and Statistics"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpScale
        '
        Me.tpScale.BackColor = System.Drawing.Color.Black
        Me.tpScale.Controls.Add(Me.Label6)
        Me.tpScale.Controls.Add(Me.swShowHideTempAdjControls)
        Me.tpScale.Location = New System.Drawing.Point(4, 29)
        Me.tpScale.Name = "tpScale"
        Me.tpScale.Padding = New System.Windows.Forms.Padding(3)
        Me.tpScale.Size = New System.Drawing.Size(335, 149)
        Me.tpScale.TabIndex = 4
        Me.tpScale.Text = "Scale   "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(96, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 54)
        Me.Label6.TabIndex = 125
        Me.Label6.Text = "Show / Hide" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Temperature Scale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Adjustment Contro" & _
            "ls"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpCursor
        '
        Me.tpCursor.BackColor = System.Drawing.Color.Black
        Me.tpCursor.Controls.Add(Me.Label25)
        Me.tpCursor.Controls.Add(Me.swTrackPlotPoint)
        Me.tpCursor.Controls.Add(Me.butMoveLast)
        Me.tpCursor.Controls.Add(Me.butMoveFirst)
        Me.tpCursor.Controls.Add(Me.butMoveNext)
        Me.tpCursor.Controls.Add(Me.butMoveBack)
        Me.tpCursor.Controls.Add(Me.swCursorCtrl)
        Me.tpCursor.Controls.Add(Me.swDeltaCursor)
        Me.tpCursor.Controls.Add(Me.swUUTCursor)
        Me.tpCursor.Controls.Add(Me.swSTDCursor)
        Me.tpCursor.Controls.Add(Me.Label28)
        Me.tpCursor.Controls.Add(Me.lbUUTCursor)
        Me.tpCursor.Controls.Add(Me.lbSTDCursor)
        Me.tpCursor.Controls.Add(Me.Label27)
        Me.tpCursor.Location = New System.Drawing.Point(4, 29)
        Me.tpCursor.Name = "tpCursor"
        Me.tpCursor.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCursor.Size = New System.Drawing.Size(335, 149)
        Me.tpCursor.TabIndex = 2
        Me.tpCursor.Text = "Cursor   "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
    End Sub
End Class
