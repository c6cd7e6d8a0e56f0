Imports System
Imports System.IO.Ports
Imports NationalInstruments.Visa
Imports System.IO


Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        ' TextBox7
        '
        Me.TextBox7.ForeColor = System.Drawing.Color.White
        Me.TextBox7.Location = New System.Drawing.Point(223, 324)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(203, 22)
        Me.TextBox7.TabIndex = 27
        Me.TextBox7.Text = "(FB) Sensor Filter Band"
        '
        'tbVK
        '
        Me.tbVK.BackColor = System.Drawing.Color.White
        Me.tbVK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVK.ForeColor = System.Drawing.Color.Black
        Me.tbVK.Location = New System.Drawing.Point(15, 199)
        Me.tbVK.Name = "tbVK"
        Me.tbVK.ReadOnly = True
        Me.tbVK.Size = New System.Drawing.Size(198, 26)
        Me.tbVK.TabIndex = 22
        Me.tbVK.TabStop = False
        '
        'tbFA
        '
        Me.tbFA.BackColor = System.Drawing.Color.Cyan
        Me.tbFA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFA.ForeColor = System.Drawing.Color.Black
        Me.tbFA.Location = New System.Drawing.Point(15, 281)
        Me.tbFA.Name = "tbFA"
        Me.tbFA.ReadOnly = True
        Me.tbFA.Size = New System.Drawing.Size(198, 26)
        Me.tbFA.TabIndex = 24
        Me.tbFA.TabStop = False
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.White
        Me.TextBox5.Location = New System.Drawing.Point(223, 242)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(203, 22)
        Me.TextBox5.TabIndex = 23
        Me.TextBox5.Text = "(VO) Sensor Value, Ohms"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.White
        Me.TextBox10.Location = New System.Drawing.Point(223, 283)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(203, 22)
        Me.TextBox10.TabIndex = 25
        Me.TextBox10.Text = "(FA) Sensor Filter Amount"
        '
        'tbVO
        '
        Me.tbVO.BackColor = System.Drawing.Color.White
        Me.tbVO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVO.ForeColor = System.Drawing.Color.Black
        Me.tbVO.Location = New System.Drawing.Point(15, 240)
        Me.tbVO.Name = "tbVO"
        Me.tbVO.ReadOnly = True
        Me.tbVO.Size = New System.Drawing.Size(198, 26)
        Me.tbVO.TabIndex = 23
        Me.tbVO.TabStop = False
        '
        'tpCalCmds
        '
        Me.tpCalCmds.BackColor = System.Drawing.Color.SteelBlue
        Me.tpCalCmds.Controls.Add(Me.TextBox30)
        Me.tpCalCmds.Controls.Add(Me.TextBox28)
        Me.tpCalCmds.Controls.Add(Me.TextBox26)
        Me.tpCalCmds.Controls.Add(Me.TextBox12)
        Me.tpCalCmds.Controls.Add(Me.TextBox13)
        Me.tpCalCmds.Controls.Add(Me.TextBox14)
        Me.tpCalCmds.Controls.Add(Me.TextBox15)
        Me.tpCalCmds.Controls.Add(Me.TextBox18)
        Me.tpCalCmds.Controls.Add(Me.TextBox19)
        Me.tpCalCmds.Controls.Add(Me.TextBox22)
        Me.tpCalCmds.Controls.Add(Me.TextBox23)
        Me.tpCalCmds.Controls.Add(Me.tbRA)
        Me.tpCalCmds.Controls.Add(Me.tbTC)
        Me.tpCalCmds.Controls.Add(Me.tbCZ)
        Me.tpCalCmds.Controls.Add(Me.tbCS)
        Me.tpCalCmds.Controls.Add(Me.tbR0)
        Me.tpCalCmds.Controls.Add(Me.tbRZ)
        Me.tpCalCmds.Controls.Add(Me.tbAL)
        Me.tpCalCmds.Controls.Add(Me.tbRS)
        Me.tpCalCmds.Controls.Add(Me.tbDE)
        Me.tpCalCmds.Controls.Add(Me.tbC4)
        Me.tpCalCmds.Controls.Add(Me.tbA4)
        Me.tpCalCmds.Location = New System.Drawing.Point(4, 25)
        Me.tpCalCmds.Name = "tpCalCmds"
        Me.tpCalCmds.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCalCmds.Size = New System.Drawing.Size(495, 464)
        Me.tpCalCmds.TabIndex = 1
        Me.tpCalCmds.Text = "Calibration Commands"
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.ForeColor = System.Drawing.Color.White
        Me.TextBox30.Location = New System.Drawing.Point(219, 427)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(213, 22)
        Me.TextBox30.TabIndex = 43
        Me.TextBox30.Text = "(RA) A/D Ratio Coefficient"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.White
        Me.TextBox28.Location = New System.Drawing.Point(219, 385)
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(213, 22)
        Me.TextBox28.TabIndex = 41
        Me.TextBox28.Text = "(TC) A/D Temperature Coefficient"
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.ForeColor = System.Drawing.Color.White
        Me.TextBox26.Location = New System.Drawing.Point(219, 344)
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(213, 22)
        Me.TextBox26.TabIndex = 39
        Me.TextBox26.Text = "(CZ) A/D C-Zero Coefficient"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.White
        Me.TextBox12.Location = New System.Drawing.Point(219, 16)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(213, 22)
        Me.TextBox12.TabIndex = 23
        Me.TextBox12.Text = "Sensor R0 (Ohms)"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.White
        Me.TextBox13.Location = New System.Drawing.Point(219, 303)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(213, 22)
        Me.TextBox13.TabIndex = 37
        Me.TextBox13.Text = "(CS) A/D C-Span Coefficient"
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.White
        Me.TextBox14.Location = New System.Drawing.Point(219, 57)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(213, 22)
        Me.TextBox14.TabIndex = 25
        Me.TextBox14.Text = "(AL) Sensor Alpha"
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.White
        Me.TextBox15.Location = New System.Drawing.Point(219, 262)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(213, 22)
        Me.TextBox15.TabIndex = 35
        Me.TextBox15.Text = "(RZ) A/D R-Zero Coefficient"
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.ForeColor = System.Drawing.Color.White
        Me.TextBox18.Location = New System.Drawing.Point(219, 98)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(213, 22)
        Me.TextBox18.TabIndex = 27
        Me.TextBox18.Text = "(DE) Sensor Delta"
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.ForeColor = System.Drawing.Color.White
        Me.TextBox19.Location = New System.Drawing.Point(219, 221)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(213, 22)
        Me.TextBox19.TabIndex = 33
        Me.TextBox19.Text = "(RS) A/D R-Span Coefficient"
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.White
        Me.TextBox22.Location = New System.Drawing.Point(219, 139)
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(213, 22)
        Me.TextBox22.TabIndex = 29
        Me.TextBox22.Text = "Sensor A4"
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.White
        Me.TextBox23.Location = New System.Drawing.Point(219, 180)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(213, 22)
        Me.TextBox23.TabIndex = 31
        Me.TextBox23.Text = "Sensor C4"
        '
        'tbRA
        '
        Me.tbRA.BackColor = System.Drawing.Color.Cyan
        Me.tbRA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRA.ForeColor = System.Drawing.Color.Black
        Me.tbRA.Location = New System.Drawing.Point(15, 425)
        Me.tbRA.Name = "tbRA"
        Me.tbRA.ReadOnly = True
        Me.tbRA.Size = New System.Drawing.Size(198, 26)
        Me.tbRA.TabIndex = 39
        Me.tbRA.TabStop = False
        '
        'tbTC
        '
        Me.tbTC.BackColor = System.Drawing.Color.Cyan
        Me.tbTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTC.ForeColor = System.Drawing.Color.Black
        Me.tbTC.Location = New System.Drawing.Point(15, 383)
        Me.tbTC.Name = "tbTC"
        Me.tbTC.ReadOnly = True
        Me.tbTC.Size = New System.Drawing.Size(198, 26)
        Me.tbTC.TabIndex = 38
        Me.tbTC.TabStop = False
        '
        'tbCZ
        '
        Me.tbCZ.BackColor = System.Drawing.Color.Cyan
        Me.tbCZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCZ.ForeColor = System.Drawing.Color.Black
        Me.tbCZ.Location = New System.Drawing.Point(15, 342)
        Me.tbCZ.Name = "tbCZ"
        Me.tbCZ.ReadOnly = True
        Me.tbCZ.Size = New System.Drawing.Size(198, 26)
        Me.tbCZ.TabIndex = 37
        Me.tbCZ.TabStop = False
        '
        'tbCS
        '
        Me.tbCS.BackColor = System.Drawing.Color.Cyan
        Me.tbCS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCS.ForeColor = System.Drawing.Color.Black
        Me.tbCS.Location = New System.Drawing.Point(15, 301)
        Me.tbCS.Name = "tbCS"
        Me.tbCS.ReadOnly = True
        Me.tbCS.Size = New System.Drawing.Size(198, 26)
        Me.tbCS.TabIndex = 36
        Me.tbCS.TabStop = False
        '
        'tbR0
        '
        Me.tbR0.BackColor = System.Drawing.Color.Cyan
        Me.tbR0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbR0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbR0.ForeColor = System.Drawing.Color.Black
        Me.tbR0.Location = New System.Drawing.Point(15, 14)
        Me.tbR0.Name = "tbR0"
        Me.tbR0.ReadOnly = True
        Me.tbR0.Size = New System.Drawing.Size(198, 26)
        Me.tbR0.TabIndex = 29
        Me.tbR0.TabStop = False
        '
        'tbRZ
        '
        Me.tbRZ.BackColor = System.Drawing.Color.Cyan
        Me.tbRZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRZ.ForeColor = System.Drawing.Color.Black
        Me.tbRZ.Location = New System.Drawing.Point(15, 260)
        Me.tbRZ.Name = "tbRZ"
        Me.tbRZ.ReadOnly = True
        Me.tbRZ.Size = New System.Drawing.Size(198, 26)
        Me.tbRZ.TabIndex = 35
        Me.tbRZ.TabStop = False
        '
        'tbAL
        '
        Me.tbAL.BackColor = System.Drawing.Color.Cyan
        Me.tbAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAL.ForeColor = System.Drawing.Color.Black
        Me.tbAL.Location = New System.Drawing.Point(15, 55)
        Me.tbAL.Name = "tbAL"
        Me.tbAL.ReadOnly = True
        Me.tbAL.Size = New System.Drawing.Size(198, 26)
        Me.tbAL.TabIndex = 30
        Me.tbAL.TabStop = False
        '
        'tbRS
        '
        Me.tbRS.BackColor = System.Drawing.Color.Cyan
        Me.tbRS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRS.ForeColor = System.Drawing.Color.Black
        Me.tbRS.Location = New System.Drawing.Point(15, 219)
        Me.tbRS.Name = "tbRS"
        Me.tbRS.ReadOnly = True
        Me.tbRS.Size = New System.Drawing.Size(198, 26)
        Me.tbRS.TabIndex = 34
        Me.tbRS.TabStop = False
        '
        'tbDE
        '
        Me.tbDE.BackColor = System.Drawing.Color.Cyan
        Me.tbDE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDE.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDE.ForeColor = System.Drawing.Color.Black
        Me.tbDE.Location = New System.Drawing.Point(15, 96)
        Me.tbDE.Name = "tbDE"
        Me.tbDE.ReadOnly = True
        Me.tbDE.Size = New System.Drawing.Size(198, 26)
        Me.tbDE.TabIndex = 31
        Me.tbDE.TabStop = False
        '
        'tbC4
        '
        Me.tbC4.BackColor = System.Drawing.Color.Cyan
        Me.tbC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbC4.ForeColor = System.Drawing.Color.Black
        Me.tbC4.Location = New System.Drawing.Point(15, 178)
        Me.tbC4.Name = "tbC4"
        Me.tbC4.ReadOnly = True
        Me.tbC4.Size = New System.Drawing.Size(198, 26)
        Me.tbC4.TabIndex = 33
        Me.tbC4.TabStop = False
        '
        'tbA4
        '
        Me.tbA4.BackColor = System.Drawing.Color.Cyan
        Me.tbA4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbA4.ForeColor = System.Drawing.Color.Black
        Me.tbA4.Location = New System.Drawing.Point(15, 137)
        Me.tbA4.Name = "tbA4"
        Me.tbA4.ReadOnly = True
        Me.tbA4.Size = New System.Drawing.Size(198, 26)
        Me.tbA4.TabIndex = 32
        Me.tbA4.TabStop = False
        '
        'tpSysCmds
        '
        Me.tpSysCmds.BackColor = System.Drawing.Color.SteelBlue
        Me.tpSysCmds.Controls.Add(Me.lbDP)
        Me.tpSysCmds.Controls.Add(Me.TextBox17)
        Me.tpSysCmds.Controls.Add(Me.TextBox20)
        Me.tpSysCmds.Controls.Add(Me.TextBox25)
        Me.tpSysCmds.Controls.Add(Me.lbKY)
        Me.tpSysCmds.Controls.Add(Me.TextBox24)
        Me.tpSysCmds.Controls.Add(Me.TextBox32)
        Me.tpSysCmds.Controls.Add(Me.TextBox36)
        Me.tpSysCmds.Controls.Add(Me.TextBox39)
        Me.tpSysCmds.Controls.Add(Me.TextBox40)
        Me.tpSysCmds.Controls.Add(Me.tbDP)
        Me.tpSysCmds.Controls.Add(Me.tbUL)
        Me.tpSysCmds.Controls.Add(Me.tbCL)
        Me.tpSysCmds.Controls.Add(Me.tbXT)
        Me.tpSysCmds.Controls.Add(Me.tbKY)
        Me.tpSysCmds.Controls.Add(Me.tbLF)
        Me.tpSysCmds.Controls.Add(Me.tbHD)
        Me.tpSysCmds.Controls.Add(Me.tbLB)
        Me.tpSysCmds.Controls.Add(Me.tbID)
        Me.tpSysCmds.Controls.Add(Me.tbEF)
        Me.tpSysCmds.Location = New System.Drawing.Point(4, 25)
        Me.tpSysCmds.Name = "tpSysCmds"
        Me.tpSysCmds.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSysCmds.Size = New System.Drawing.Size(495, 464)
        Me.tpSysCmds.TabIndex = 2
        Me.tpSysCmds.Text = "System Commands"
        '
        'lbDP
        '
        Me.lbDP.BackColor = System.Drawing.Color.SteelBlue
        Me.lbDP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDP.ForeColor = System.Drawing.Color.White
        Me.lbDP.Location = New System.Drawing.Point(221, 365)
        Me.lbDP.Multiline = True
        Me.lbDP.Name = "lbDP"
        Me.lbDP.Size = New System.Drawing.Size(215, 22)
        Me.lbDP.TabIndex = 49
        Me.lbDP.Text = "Decoded Password"
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.White
        Me.TextBox17.Location = New System.Drawing.Point(220, 283)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(215, 22)
        Me.TextBox17.TabIndex = 47
        Me.TextBox17.Text = "(UL) User Label"
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.Color.White
        Me.TextBox20.Location = New System.Drawing.Point(220, 242)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(215, 22)
        Me.TextBox20.TabIndex = 45
        Me.TextBox20.Text = "(CL) Calibration Label"
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.White
        Me.TextBox25.Location = New System.Drawing.Point(220, 201)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(215, 22)
        Me.TextBox25.TabIndex = 43
        Me.TextBox25.Text = "(XT) Transmission Terminator"
        '
        'lbKY
        '
        Me.lbKY.BackColor = System.Drawing.Color.SteelBlue
        Me.lbKY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbKY.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbKY.ForeColor = System.Drawing.Color.White
        Me.lbKY.Location = New System.Drawing.Point(221, 406)
        Me.lbKY.Multiline = True
        Me.lbKY.Name = "lbKY"
        Me.lbKY.Size = New System.Drawing.Size(215, 22)
        Me.lbKY.TabIndex = 41
        Me.lbKY.Text = "(KY) Key [To Change Password]"
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.ForeColor = System.Drawing.Color.White
        Me.TextBox24.Location = New System.Drawing.Point(220, 37)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(215, 22)
        Me.TextBox24.TabIndex = 31
        Me.TextBox24.Text = "(LF) Line Frequency"
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.ForeColor = System.Drawing.Color.White
        Me.TextBox32.Location = New System.Drawing.Point(221, 324)
        Me.TextBox32.Multiline = True
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(268, 22)
        Me.TextBox32.TabIndex = 39
        Me.TextBox32.Text = "(HD) Hex Dump [Encrypted Password]"
        '
        'TextBox36
        '
        Me.TextBox36.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox36.ForeColor = System.Drawing.Color.White
        Me.TextBox36.Location = New System.Drawing.Point(220, 160)
        Me.TextBox36.Multiline = True
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(215, 22)
        Me.TextBox36.TabIndex = 37
        Me.TextBox36.Text = "(LB) Label  [Model Type - SN]"
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox39.ForeColor = System.Drawing.Color.White
        Me.TextBox39.Location = New System.Drawing.Point(220, 78)
        Me.TextBox39.Multiline = True
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(215, 22)
        Me.TextBox39.TabIndex = 33
        Me.TextBox39.Text = "(EF) Error Flag"
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.SteelBlue
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.ForeColor = System.Drawing.Color.White
        Me.TextBox40.Location = New System.Drawing.Point(220, 119)
        Me.TextBox40.Multiline = True
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(215, 22)
        Me.TextBox40.TabIndex = 35
        Me.TextBox40.Text = "(ID) Firmware Revision"
        '
        'tbDP
        '
        Me.tbDP.BackColor = System.Drawing.Color.White
        Me.tbDP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDP.ForeColor = System.Drawing.Color.Black
        Me.tbDP.Location = New System.Drawing.Point(15, 363)
        Me.tbDP.Name = "tbDP"
        Me.tbDP.ReadOnly = True
        Me.tbDP.Size = New System.Drawing.Size(198, 26)
        Me.tbDP.TabIndex = 49
        Me.tbDP.TabStop = False
        '
        'tbUL
        '
        Me.tbUL.BackColor = System.Drawing.Color.Cyan
        Me.tbUL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUL.ForeColor = System.Drawing.Color.Black
        Me.tbUL.Location = New System.Drawing.Point(14, 281)
        Me.tbUL.Name = "tbUL"
        Me.tbUL.ReadOnly = True
        Me.tbUL.Size = New System.Drawing.Size(198, 26)
        Me.tbUL.TabIndex = 47
        Me.tbUL.TabStop = False
        '
        'tbCL
        '
        Me.tbCL.BackColor = System.Drawing.Color.Cyan
        Me.tbCL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCL.ForeColor = System.Drawing.Color.Black
        Me.tbCL.Location = New System.Drawing.Point(14, 240)
        Me.tbCL.Name = "tbCL"
        Me.tbCL.ReadOnly = True
        Me.tbCL.Size = New System.Drawing.Size(198, 26)
        Me.tbCL.TabIndex = 46
        Me.tbCL.TabStop = False
        '
        'tbXT
        '
        Me.tbXT.BackColor = System.Drawing.Color.Cyan
        Me.tbXT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbXT.ForeColor = System.Drawing.Color.Black
        Me.tbXT.Location = New System.Drawing.Point(14, 199)
        Me.tbXT.Name = "tbXT"
        Me.tbXT.ReadOnly = True
        Me.tbXT.Size = New System.Drawing.Size(198, 26)
        Me.tbXT.TabIndex = 45
        Me.tbXT.TabStop = False
        '
        'tbKY
        '
        Me.tbKY.BackColor = System.Drawing.Color.Cyan
        Me.tbKY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbKY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKY.ForeColor = System.Drawing.Color.Black
        Me.tbKY.Location = New System.Drawing.Point(15, 404)
        Me.tbKY.Name = "tbKY"
        Me.tbKY.ReadOnly = True
        Me.tbKY.Size = New System.Drawing.Size(198, 26)
        Me.tbKY.TabIndex = 50
        Me.tbKY.TabStop = False
        '
        'tbLF
        '
        Me.tbLF.BackColor = System.Drawing.Color.White
        Me.tbLF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbLF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLF.ForeColor = System.Drawing.Color.Black
        Me.tbLF.Location = New System.Drawing.Point(14, 35)
        Me.tbLF.Name = "tbLF"
        Me.tbLF.ReadOnly = True
        Me.tbLF.Size = New System.Drawing.Size(198, 26)
        Me.tbLF.TabIndex = 41
        Me.tbLF.TabStop = False
        '
        'tbHD
        '
        Me.tbHD.BackColor = System.Drawing.Color.White
        Me.tbHD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbHD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHD.ForeColor = System.Drawing.Color.Black
        Me.tbHD.Location = New System.Drawing.Point(15, 322)
        Me.tbHD.Name = "tbHD"
        Me.tbHD.ReadOnly = True
        Me.tbHD.Size = New System.Drawing.Size(198, 26)
        Me.tbHD.TabIndex = 48
        Me.tbHD.TabStop = False
        '
        'tbLB
        '
        Me.tbLB.BackColor = System.Drawing.Color.Cyan
        Me.tbLB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbLB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLB.ForeColor = System.Drawing.Color.Black
        Me.tbLB.Location = New System.Drawing.Point(14, 158)
        Me.tbLB.Name = "tbLB"
        Me.tbLB.ReadOnly = True
        Me.tbLB.Size = New System.Drawing.Size(198, 26)
        Me.tbLB.TabIndex = 44
        Me.tbLB.TabStop = False
        '
        'tbID
        '
        Me.tbID.BackColor = System.Drawing.Color.White
        Me.tbID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbID.ForeColor = System.Drawing.Color.Black
        Me.tbID.Location = New System.Drawing.Point(14, 117)
        Me.tbID.Name = "tbID"
        Me.tbID.ReadOnly = True
        Me.tbID.Size = New System.Drawing.Size(198, 26)
        Me.tbID.TabIndex = 43
        Me.tbID.TabStop = False
        '
        'tbEF
        '
        Me.tbEF.BackColor = System.Drawing.Color.White
        Me.tbEF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEF.ForeColor = System.Drawing.Color.Black
        Me.tbEF.Location = New System.Drawing.Point(14, 76)
        Me.tbEF.Name = "tbEF"
        Me.tbEF.ReadOnly = True
        Me.tbEF.Size = New System.Drawing.Size(198, 26)
        Me.tbEF.TabIndex = 42
        Me.tbEF.TabStop = False
        '
        'tpEditParameters
        '
        Me.tpEditParameters.BackColor = System.Drawing.Color.SteelBlue
        Me.tpEditParameters.Controls.Add(Me.butExitEditParams)
        Me.tpEditParameters.Controls.Add(Me.butShowHelp)
        Me.tpEditParameters.Controls.Add(Me.butWriteValue)
        Me.tpEditParameters.Controls.Add(Me.tbBusyUpdatingTemps)
        Me.tpEditParameters.Controls.Add(Me.GroupBox11)
        Me.tpEditParameters.Controls.Add(Me.GroupBox12)
        Me.tpEditParameters.Location = New System.Drawing.Point(4, 34)
        Me.tpEditParameters.Name = "tpEditParameters"
        Me.tpEditParameters.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEditParameters.Size = New System.Drawing.Size(932, 577)
        Me.tpEditParameters.TabIndex = 4
        Me.tpEditParameters.Text = "Edit IRTD Parameters"
        '
        'tbBusyUpdatingTemps
        '
        Me.tbBusyUpdatingTemps.BackColor = System.Drawing.Color.Navy
        Me.tbBusyUpdatingTemps.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBusyUpdatingTemps.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBusyUpdatingTemps.ForeColor = System.Drawing.Color.White
        Me.tbBusyUpdatingTemps.Location = New System.Drawing.Point(289, 476)
        Me.tbBusyUpdatingTemps.Multiline = True
        Me.tbBusyUpdatingTemps.Name = "tbBusyUpdatingTemps"
        Me.tbBusyUpdatingTemps.ReadOnly = True
        Me.tbBusyUpdatingTemps.Size = New System.Drawing.Size(354, 36)
        Me.tbBusyUpdatingTemps.TabIndex = 49
        Me.tbBusyUpdatingTemps.TabStop = False
        Me.tbBusyUpdatingTemps.Text = "Busy writing new IRTD parameter...."
        Me.tbBusyUpdatingTemps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbBusyUpdatingTemps.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.tbParamName)
        Me.GroupBox11.Controls.Add(Me.tbCurParamVal)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.White
        Me.GroupBox11.Location = New System.Drawing.Point(271, 10)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(390, 81)
        Me.GroupBox11.TabIndex = 48
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Current IRTD probe parameter selected to modify"
        '
        'tbParamName
        '
        Me.tbParamName.BackColor = System.Drawing.Color.SteelBlue
        Me.tbParamName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbParamName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbParamName.ForeColor = System.Drawing.Color.White
        Me.tbParamName.Location = New System.Drawing.Point(65, 22)
        Me.tbParamName.Name = "tbParamName"
        Me.tbParamName.ReadOnly = True
        Me.tbParamName.Size = New System.Drawing.Size(261, 15)
        Me.tbParamName.TabIndex = 12
        Me.tbParamName.TabStop = False
        Me.tbParamName.Text = "tbParamName"
        Me.tbParamName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCurParamVal
        '
        Me.tbCurParamVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbCurParamVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCurParamVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCurParamVal.ForeColor = System.Drawing.Color.Black
        Me.tbCurParamVal.Location = New System.Drawing.Point(45, 39)
        Me.tbCurParamVal.Name = "tbCurParamVal"
        Me.tbCurParamVal.ReadOnly = True
        Me.tbCurParamVal.Size = New System.Drawing.Size(300, 31)
        Me.tbCurParamVal.TabIndex = 11
        Me.tbCurParamVal.TabStop = False
        Me.tbCurParamVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.gbCHAR4)
        Me.GroupBox12.Controls.Add(Me.gbCHAR13)
        Me.GroupBox12.Controls.Add(Me.gbNE2)
        Me.GroupBox12.Controls.Add(Me.gbNE4)
        Me.GroupBox12.Controls.Add(Me.gbBR)
        Me.GroupBox12.Controls.Add(Me.gbXT)
        Me.GroupBox12.Controls.Add(Me.gbTS)
        Me.GroupBox12.Controls.Add(Me.gbEXP)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.White
        Me.GroupBox12.Location = New System.Drawing.Point(73, 102)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(786, 363)
        Me.GroupBox12.TabIndex = 47
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "IRTD parameter groups"
        '
        'gbCHAR4
        '
        Me.gbCHAR4.Controls.Add(Me.tbPasswordKY)
        Me.gbCHAR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCHAR4.ForeColor = System.Drawing.Color.Aqua
        Me.gbCHAR4.Location = New System.Drawing.Point(19, 113)
        Me.gbCHAR4.Name = "gbCHAR4"
        Me.gbCHAR4.Size = New System.Drawing.Size(200, 64)
        Me.gbCHAR4.TabIndex = 44
        Me.gbCHAR4.TabStop = False
        Me.gbCHAR4.Text = "Key (KY) Password"
        '
        'tbPasswordKY
        '
        Me.tbPasswordKY.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPasswordKY.Location = New System.Drawing.Point(34, 24)
        Me.tbPasswordKY.MaxLength = 4
        Me.tbPasswordKY.Name = "tbPasswordKY"
        Me.tbPasswordKY.Size = New System.Drawing.Size(132, 31)
        Me.tbPasswordKY.TabIndex = 58
        Me.tbPasswordKY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbCHAR13
        '
        Me.gbCHAR13.Controls.Add(Me.tbCLLBUL)
        Me.gbCHAR13.ForeColor = System.Drawing.Color.Aqua
        Me.gbCHAR13.Location = New System.Drawing.Point(19, 198)
        Me.gbCHAR13.Name = "gbCHAR13"
        Me.gbCHAR13.Size = New System.Drawing.Size(265, 64)
        Me.gbCHAR13.TabIndex = 30
        Me.gbCHAR13.TabStop = False
        Me.gbCHAR13.Text = "Probe labels CL, LB, UL"
        '
        'tbCLLBUL
        '
        Me.tbCLLBUL.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCLLBUL.Location = New System.Drawing.Point(13, 24)
        Me.tbCLLBUL.MaxLength = 13
        Me.tbCLLBUL.Name = "tbCLLBUL"
        Me.tbCLLBUL.Size = New System.Drawing.Size(238, 31)
        Me.tbCLLBUL.TabIndex = 61
        Me.tbCLLBUL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbNE2
        '
        Me.gbNE2.Controls.Add(Me.tbFARAAD)
        Me.gbNE2.ForeColor = System.Drawing.Color.Aqua
        Me.gbNE2.Location = New System.Drawing.Point(282, 113)
        Me.gbNE2.Name = "gbNE2"
        Me.gbNE2.Size = New System.Drawing.Size(207, 64)
        Me.gbNE2.TabIndex = 27
        Me.gbNE2.TabStop = False
        Me.gbNE2.Text = "FA, RA, AD"
        '
        'tbFARAAD
        '
        Me.tbFARAAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFARAAD.Location = New System.Drawing.Point(61, 24)
        Me.tbFARAAD.MaxLength = 2
        Me.tbFARAAD.Name = "tbFARAAD"
        Me.tbFARAAD.Size = New System.Drawing.Size(84, 31)
        Me.tbFARAAD.TabIndex = 59
        Me.tbFARAAD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbNE4
        '
        Me.gbNE4.Controls.Add(Me.tbSFB)
        Me.gbNE4.ForeColor = System.Drawing.Color.Aqua
        Me.gbNE4.Location = New System.Drawing.Point(550, 113)
        Me.gbNE4.Name = "gbNE4"
        Me.gbNE4.Size = New System.Drawing.Size(200, 64)
        Me.gbNE4.TabIndex = 22
        Me.gbNE4.TabStop = False
        Me.gbNE4.Text = "Sensor Filter Band (FB)"
        '
        'tbSFB
        '
        Me.tbSFB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSFB.Location = New System.Drawing.Point(52, 24)
        Me.tbSFB.MaxLength = 4
        Me.tbSFB.Name = "tbSFB"
        Me.tbSFB.Size = New System.Drawing.Size(97, 31)
        Me.tbSFB.TabIndex = 60
        Me.tbSFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbBR
        '
        Me.gbBR.Controls.Add(Me.cbBR)
        Me.gbBR.ForeColor = System.Drawing.Color.Aqua
        Me.gbBR.Location = New System.Drawing.Point(550, 19)
        Me.gbBR.Name = "gbBR"
        Me.gbBR.Size = New System.Drawing.Size(200, 64)
        Me.gbBR.TabIndex = 20
        Me.gbBR.TabStop = False
        Me.gbBR.Text = "Baud Rate (BR)"
        '
        'cbBR
        '
        Me.cbBR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBR.FormattingEnabled = True
        Me.cbBR.Items.AddRange(New Object() {"9600", "4800", "2400", "1200", "0600", "0300"})
        Me.cbBR.Location = New System.Drawing.Point(34, 22)
        Me.cbBR.MaxDropDownItems = 12
        Me.cbBR.Name = "cbBR"
        Me.cbBR.Size = New System.Drawing.Size(132, 33)
        Me.cbBR.TabIndex = 57
        '
        'gbXT
        '
        Me.gbXT.Controls.Add(Me.cbXT)
        Me.gbXT.ForeColor = System.Drawing.Color.Aqua
        Me.gbXT.Location = New System.Drawing.Point(282, 21)
        Me.gbXT.Name = "gbXT"
        Me.gbXT.Size = New System.Drawing.Size(207, 64)
        Me.gbXT.TabIndex = 18
        Me.gbXT.TabStop = False
        Me.gbXT.Text = "Transmission Terminator (XT)"
        '
        'cbXT
        '
        Me.cbXT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbXT.DropDownWidth = 190
        Me.cbXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbXT.FormattingEnabled = True
        Me.cbXT.Items.AddRange(New Object() {"00 | None", "03 | ETX", "04 | EOT", "09 | Tab", "10 | LF", "13 | CR", "23 | ETB", "30 | RS", "44 | Comma", "59 | Semicolon"})
        Me.cbXT.Location = New System.Drawing.Point(37, 22)
        Me.cbXT.MaxDropDownItems = 12
        Me.cbXT.Name = "cbXT"
        Me.cbXT.Size = New System.Drawing.Size(132, 33)
        Me.cbXT.TabIndex = 56
        '
        'gbTS
        '
        Me.gbTS.Controls.Add(Me.cbTS)
        Me.gbTS.ForeColor = System.Drawing.Color.Aqua
        Me.gbTS.Location = New System.Drawing.Point(19, 21)
        Me.gbTS.Name = "gbTS"
        Me.gbTS.Size = New System.Drawing.Size(200, 64)
        Me.gbTS.TabIndex = 16
        Me.gbTS.TabStop = False
        Me.gbTS.Text = "Temperature Scale (TS)"
        '
        'cbTS
        '
        Me.cbTS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTS.FormattingEnabled = True
        Me.cbTS.Items.AddRange(New Object() {"48", "68", "90"})
        Me.cbTS.Location = New System.Drawing.Point(34, 22)
        Me.cbTS.MaxDropDownItems = 12
        Me.cbTS.Name = "cbTS"
        Me.cbTS.Size = New System.Drawing.Size(132, 33)
        Me.cbTS.TabIndex = 55
        '
        'gbEXP
        '
        Me.gbEXP.Controls.Add(Me.Label10)
        Me.gbEXP.Controls.Add(Me.tbCalParams)
        Me.gbEXP.ForeColor = System.Drawing.Color.Aqua
        Me.gbEXP.Location = New System.Drawing.Point(349, 198)
        Me.gbEXP.Name = "gbEXP"
        Me.gbEXP.Size = New System.Drawing.Size(401, 144)
        Me.gbEXP.TabIndex = 2
        Me.gbEXP.TabStop = False
        Me.gbEXP.Text = "Calibration Parameters R0, AL, DE, A4, C4, RS, RZ, CS, CZ, TC"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(111, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(179, 80)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "format = sNdNNNNNNEsNN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s = sign (+ or -)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N = numera" & _
            "l (0 to 9)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d = decimal point" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E = " & _
            "literal for Exponent"
        '
        'tbCalParams
        '
        Me.tbCalParams.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalParams.Location = New System.Drawing.Point(116, 23)
        Me.tbCalParams.MaxLength = 13
        Me.tbCalParams.Name = "tbCalParams"
        Me.tbCalParams.Size = New System.Drawing.Size(168, 31)
        Me.tbCalParams.TabIndex = 62
        Me.tbCalParams.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpParameterHelp
        '
        Me.tpParameterHelp.BackColor = System.Drawing.Color.SteelBlue
        Me.tpParameterHelp.Controls.Add(Me.butCloseParameterHelp)
        Me.tpParameterHelp.Controls.Add(Me.tbParamDesc)
        Me.tpParameterHelp.Location = New System.Drawing.Point(4, 34)
        Me.tpParameterHelp.Name = "tpParameterHelp"
        Me.tpParameterHelp.Size = New System.Drawing.Size(932, 577)
        Me.tpParameterHelp.TabIndex = 5
        Me.tpParameterHelp.Text = "Parameter Help"
        '
        'tbParamDesc
        '
        Me.tbParamDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbParamDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbParamDesc.Location = New System.Drawing.Point(95, 13)
        Me.tbParamDesc.Multiline = True
        Me.tbParamDesc.Name = "tbParamDesc"
        Me.tbParamDesc.ReadOnly = True
        Me.tbParamDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbParamDesc.Size = New System.Drawing.Size(742, 499)
        Me.tbParamDesc.TabIndex = 2
        '
        'tpLogFile
        '
        Me.tpLogFile.BackColor = System.Drawing.Color.Black
        Me.tpLogFile.Controls.Add(Me.Label36)
        Me.tpLogFile.Controls.Add(Me.Label4)
        Me.tpLogFile.Controls.Add(Me.Label33)
        Me.tpLogFile.Controls.Add(Me.lbSampleRate)
        Me.tpLogFile.Controls.Add(Me.Label11)
        Me.tpLogFile.Controls.Add(Me.tbLogFile1)
        Me.tpLogFile.Controls.Add(Me.swEnableLogFileProbe1)
        Me.tpLogFile.Location = New System.Drawing.Point(4, 34)
        Me.tpLogFile.Name = "tpLogFile"
        Me.tpLogFile.Size = New System.Drawing.Size(932, 577)
        Me.tpLogFile.TabIndex = 6
        Me.tpLogFile.Text = "Log File"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
    End Sub
End Class
