Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLoads2And3Layout()
        '
        'tb2L91
        '
        Me.tb2L91.Size = New System.Drawing.Size(58, 22)
        Me.tb2L91.TabIndex = 24
        '
        'lb2L3
        '
        Me.lb2L3.Location = New System.Drawing.Point(68, 156)
        Me.lb2L3.Name = "lb2L3"
        Me.lb2L3.Size = New System.Drawing.Size(131, 16)
        Me.lb2L3.TabIndex = 144
        Me.lb2L3.Text = "from DEAD-SIDL D11"
        Me.lb2L3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb2L2
        '
        Me.lb2L2.Location = New System.Drawing.Point(68, 130)
        Me.lb2L2.Name = "lb2L2"
        Me.lb2L2.Size = New System.Drawing.Size(132, 16)
        Me.lb2L2.TabIndex = 143
        Me.lb2L2.Text = "DEAD-SIDL D10"
        Me.lb2L2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(17, 130)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(49, 16)
        Me.Label78.TabIndex = 142
        Me.Label78.Text = "SIDL's:"
        '
        'tb2L72
        '
        Me.tb2L72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L72.Location = New System.Drawing.Point(359, 85)
        Me.tb2L72.Name = "tb2L72"
        Me.tb2L72.Size = New System.Drawing.Size(58, 22)
        Me.tb2L72.TabIndex = 21
        '
        'tb2L71
        '
        Me.tb2L71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L71.Location = New System.Drawing.Point(280, 85)
        Me.tb2L71.Name = "tb2L71"
        Me.tb2L71.Size = New System.Drawing.Size(58, 22)
        Me.tb2L71.TabIndex = 20
        '
        'tb2L62
        '
        Me.tb2L62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L62.Location = New System.Drawing.Point(359, 59)
        Me.tb2L62.Name = "tb2L62"
        Me.tb2L62.Size = New System.Drawing.Size(58, 22)
        Me.tb2L62.TabIndex = 19
        '
        'tb2L61
        '
        Me.tb2L61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L61.Location = New System.Drawing.Point(280, 59)
        Me.tb2L61.Name = "tb2L61"
        Me.tb2L61.Size = New System.Drawing.Size(58, 22)
        Me.tb2L61.TabIndex = 18
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(166, 88)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(30, 16)
        Me.Label65.TabIndex = 133
        Me.Label65.Text = "Live"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(127, 62)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(74, 16)
        Me.Label64.TabIndex = 132
        Me.Label64.Text = "Dead/Other"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(442, 14)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(37, 16)
        Me.Label53.TabIndex = 131
        Me.Label53.Text = "Axial"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(368, 14)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(42, 16)
        Me.Label52.TabIndex = 130
        Me.Label52.Text = "Shear"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(285, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(55, 16)
        Me.Label45.TabIndex = 129
        Me.Label45.Text = "Moment"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(17, 62)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(85, 16)
        Me.Label51.TabIndex = 128
        Me.Label51.Text = "Construction:"
        '
        'lbL2Status
        '
        Me.lbL2Status.BackColor = System.Drawing.Color.Transparent
        Me.lbL2Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbL2Status.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lbL2Status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbL2Status.Location = New System.Drawing.Point(137, 558)
        Me.lbL2Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbL2Status.Name = "lbL2Status"
        Me.lbL2Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbL2Status.Size = New System.Drawing.Size(550, 21)
        Me.lbL2Status.TabIndex = 122
        '
        'cmdSyncL2
        '
        Me.cmdSyncL2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncL2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncL2.Enabled = False
        Me.cmdSyncL2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncL2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdSyncL2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncL2.Location = New System.Drawing.Point(10, 552)
        Me.cmdSyncL2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncL2.Name = "cmdSyncL2"
        Me.cmdSyncL2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncL2.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncL2.TabIndex = 39
        Me.cmdSyncL2.Text = "Synchronize"
        Me.cmdSyncL2.UseVisualStyleBackColor = False
        '
        'gbLF
        '
        Me.gbLF.Controls.Add(Me.tb2Leq)
        Me.gbLF.Controls.Add(Me.Label307)
        Me.gbLF.Controls.Add(Me.cbL2b)
        Me.gbLF.Controls.Add(Me.cbL2a)
        Me.gbLF.Controls.Add(Me.cbL2)
        Me.gbLF.Controls.Add(Me.tb2L53)
        Me.gbLF.Controls.Add(Me.tb2L52)
        Me.gbLF.Controls.Add(Me.Label14)
        Me.gbLF.Controls.Add(Me.Label163)
        Me.gbLF.Controls.Add(Me.Label18)
        Me.gbLF.Controls.Add(Me.tb2L41)
        Me.gbLF.Controls.Add(Me.Label77)
        Me.gbLF.Controls.Add(Me.tb2L35)
        Me.gbLF.Controls.Add(Me.tb2L34)
        Me.gbLF.Controls.Add(Me.Label79)
        Me.gbLF.Controls.Add(Me.tb2L25)
        Me.gbLF.Controls.Add(Me.tb2L24)
        Me.gbLF.Controls.Add(Me.tb2L23)
        Me.gbLF.Controls.Add(Me.tb2L21)
        Me.gbLF.Controls.Add(Me.Label80)
        Me.gbLF.Controls.Add(Me.Label81)
        Me.gbLF.Controls.Add(Me.Label82)
        Me.gbLF.Controls.Add(Me.Label83)
        Me.gbLF.Controls.Add(Me.Label84)
        Me.gbLF.Controls.Add(Me.Label151)
        Me.gbLF.Controls.Add(Me.tb2L14)
        Me.gbLF.Controls.Add(Me.tb2L13)
        Me.gbLF.Controls.Add(Me.tb2L12)
        Me.gbLF.Controls.Add(Me.tb2L11)
        Me.gbLF.Controls.Add(Me.Label148)
        Me.gbLF.Location = New System.Drawing.Point(10, 3)
        Me.gbLF.Name = "gbLF"
        Me.gbLF.Size = New System.Drawing.Size(694, 246)
        Me.gbLF.TabIndex = 115
        Me.gbLF.TabStop = False
        Me.gbLF.Text = "Load Factors:"
        '
        'tb2Leq
        '
        Me.tb2Leq.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2Leq.Location = New System.Drawing.Point(204, 187)
        Me.tb2Leq.Name = "tb2Leq"
        Me.tb2Leq.Size = New System.Drawing.Size(58, 22)
        Me.tb2Leq.TabIndex = 14
        '
        'Label307
        '
        Me.Label307.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label307.Location = New System.Drawing.Point(77, 190)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(115, 16)
        Me.Label307.TabIndex = 137
        Me.Label307.Text = "Earthquake:"
        Me.Label307.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbL2b
        '
        Me.cbL2b.AutoSize = True
        Me.cbL2b.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbL2b.Location = New System.Drawing.Point(147, 112)
        Me.cbL2b.Name = "cbL2b"
        Me.cbL2b.Size = New System.Drawing.Size(187, 20)
        Me.cbL2b.TabIndex = 10
        Me.cbL2b.Text = "Include K (diff shr) in design"
        Me.cbL2b.UseVisualStyleBackColor = True
        '
        'cbL2a
        '
        Me.cbL2a.AutoSize = True
        Me.cbL2a.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbL2a.Location = New System.Drawing.Point(153, 86)
        Me.cbL2a.Name = "cbL2a"
        Me.cbL2a.Size = New System.Drawing.Size(181, 20)
        Me.cbL2a.TabIndex = 9
        Me.cbL2a.Text = "Include K (creep) in design"
        Me.cbL2a.UseVisualStyleBackColor = True
        '
        'cbL2
        '
        Me.cbL2.AutoSize = True
        Me.cbL2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbL2.Location = New System.Drawing.Point(57, 216)
        Me.cbL2.Name = "cbL2"
        Me.cbL2.Size = New System.Drawing.Size(277, 20)
        Me.cbL2.TabIndex = 15
        Me.cbL2.Text = "Include Soil Forces in SLS and ULS design"
        Me.cbL2.UseVisualStyleBackColor = True
        '
        'tb2L53
        '
        Me.tb2L53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L53.Location = New System.Drawing.Point(590, 214)
        Me.tb2L53.Name = "tb2L53"
        Me.tb2L53.Size = New System.Drawing.Size(58, 22)
        Me.tb2L53.TabIndex = 17
        '
        'tb2L52
        '
        Me.tb2L52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L52.Location = New System.Drawing.Point(511, 214)
        Me.tb2L52.Name = "tb2L52"
        Me.tb2L52.Size = New System.Drawing.Size(58, 22)
        Me.tb2L52.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(590, 194)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 16)
        Me.Label14.TabIndex = 135
        Me.Label14.Text = "ULS Min"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(510, 194)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(62, 16)
        Me.Label163.TabIndex = 134
        Me.Label163.Text = "ULS Max"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(382, 217)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 16)
        Me.Label18.TabIndex = 133
        Me.Label18.Text = "Soil (incl. temp.):"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2L41
        '
        Me.tb2L41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L41.Location = New System.Drawing.Point(204, 159)
        Me.tb2L41.Name = "tb2L41"
        Me.tb2L41.Size = New System.Drawing.Size(58, 22)
        Me.tb2L41.TabIndex = 13
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(77, 162)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(115, 16)
        Me.Label77.TabIndex = 131
        Me.Label77.Text = "Settlement:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2L35
        '
        Me.tb2L35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L35.Location = New System.Drawing.Point(511, 135)
        Me.tb2L35.Name = "tb2L35"
        Me.tb2L35.Size = New System.Drawing.Size(58, 22)
        Me.tb2L35.TabIndex = 12
        '
        'tb2L34
        '
        Me.tb2L34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L34.Location = New System.Drawing.Point(436, 135)
        Me.tb2L34.Name = "tb2L34"
        Me.tb2L34.Size = New System.Drawing.Size(58, 22)
        Me.tb2L34.TabIndex = 11
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(77, 138)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(115, 16)
        Me.Label79.TabIndex = 128
        Me.Label79.Text = "Wind:"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2L25
        '
        Me.tb2L25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L25.Location = New System.Drawing.Point(511, 58)
        Me.tb2L25.Name = "tb2L25"
        Me.tb2L25.Size = New System.Drawing.Size(58, 22)
        Me.tb2L25.TabIndex = 8
        '
        'tb2L24
        '
        Me.tb2L24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L24.Location = New System.Drawing.Point(436, 58)
        Me.tb2L24.Name = "tb2L24"
        Me.tb2L24.Size = New System.Drawing.Size(58, 22)
        Me.tb2L24.TabIndex = 7
        '
        'tb2L23
        '
        Me.tb2L23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L23.Location = New System.Drawing.Point(358, 58)
        Me.tb2L23.Name = "tb2L23"
        Me.tb2L23.Size = New System.Drawing.Size(58, 22)
        Me.tb2L23.TabIndex = 6
        '
        'tb2L21
        '
        Me.tb2L21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L21.Location = New System.Drawing.Point(204, 58)
        Me.tb2L21.Name = "tb2L21"
        Me.tb2L21.Size = New System.Drawing.Size(58, 22)
        Me.tb2L21.TabIndex = 5
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(7, 61)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(185, 16)
        Me.Label80.TabIndex = 123
        Me.Label80.Text = "all 'K' (excl. temp. for frames):"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(509, 9)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(55, 16)
        Me.Label81.TabIndex = 122
        Me.Label81.Text = "ULS4"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(435, 9)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(55, 16)
        Me.Label82.TabIndex = 121
        Me.Label82.Text = "ULS3"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(356, 9)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(55, 16)
        Me.Label83.TabIndex = 120
        Me.Label83.Text = "ULS2"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(277, 9)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(55, 16)
        Me.Label84.TabIndex = 119
        Me.Label84.Text = "ULS1"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(204, 9)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(55, 16)
        Me.Label151.TabIndex = 118
        Me.Label151.Text = "SLS1"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb2L14
        '
        Me.tb2L14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L14.Location = New System.Drawing.Point(436, 32)
        Me.tb2L14.Name = "tb2L14"
        Me.tb2L14.Size = New System.Drawing.Size(58, 22)
        Me.tb2L14.TabIndex = 4
        '
        'tb2L13
        '
        Me.tb2L13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L13.Location = New System.Drawing.Point(358, 32)
        Me.tb2L13.Name = "tb2L13"
        Me.tb2L13.Size = New System.Drawing.Size(58, 22)
        Me.tb2L13.TabIndex = 3
        '
        'tb2L12
        '
        Me.tb2L12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L12.Location = New System.Drawing.Point(280, 32)
        Me.tb2L12.Name = "tb2L12"
        Me.tb2L12.Size = New System.Drawing.Size(58, 22)
        Me.tb2L12.TabIndex = 2
        '
        'tb2L11
        '
        Me.tb2L11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L11.Location = New System.Drawing.Point(204, 32)
        Me.tb2L11.Name = "tb2L11"
        Me.tb2L11.Size = New System.Drawing.Size(58, 22)
        Me.tb2L11.TabIndex = 1
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(10, 35)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(182, 16)
        Me.Label148.TabIndex = 113
        Me.Label148.Text = "Live (truck / brake / ped):"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Loads3Tab
        '
        Me.Loads3Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Loads3Tab.Controls.Add(Me.GroupBox2)
        Me.Loads3Tab.Controls.Add(Me.lbL3Status)
        Me.Loads3Tab.Controls.Add(Me.cmdSyncL3)
        Me.Loads3Tab.Controls.Add(Me.Label13)
        Me.Loads3Tab.Location = New System.Drawing.Point(4, 53)
        Me.Loads3Tab.Name = "Loads3Tab"
        Me.Loads3Tab.Size = New System.Drawing.Size(722, 590)
        Me.Loads3Tab.TabIndex = 14
        Me.Loads3Tab.Text = "Loads 3"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tb3L44)
        Me.GroupBox2.Controls.Add(Me.tb3L84)
        Me.GroupBox2.Controls.Add(Me.Label243)
        Me.GroupBox2.Controls.Add(Me.Label246)
        Me.GroupBox2.Controls.Add(Me.Label252)
        Me.GroupBox2.Controls.Add(Me.Label253)
        Me.GroupBox2.Controls.Add(Me.Label255)
        Me.GroupBox2.Controls.Add(Me.Label256)
        Me.GroupBox2.Controls.Add(Me.Label257)
        Me.GroupBox2.Controls.Add(Me.Label258)
        Me.GroupBox2.Controls.Add(Me.tb3L125)
        Me.GroupBox2.Controls.Add(Me.tb3L115)
        Me.GroupBox2.Controls.Add(Me.tb3L105)
        Me.GroupBox2.Controls.Add(Me.tb3L95)
        Me.GroupBox2.Controls.Add(Me.tb3L126)
        Me.GroupBox2.Controls.Add(Me.tb3L116)
        Me.GroupBox2.Controls.Add(Me.tb3L106)
        Me.GroupBox2.Controls.Add(Me.tb3L96)
        Me.GroupBox2.Controls.Add(Me.Label239)
        Me.GroupBox2.Controls.Add(Me.Label240)
        Me.GroupBox2.Controls.Add(Me.Label241)
        Me.GroupBox2.Controls.Add(Me.Label248)
        Me.GroupBox2.Controls.Add(Me.Label249)
        Me.GroupBox2.Controls.Add(Me.Label250)
        Me.GroupBox2.Controls.Add(Me.Label251)
        Me.GroupBox2.Controls.Add(Me.Label230)
        Me.GroupBox2.Controls.Add(Me.Label231)
        Me.GroupBox2.Controls.Add(Me.Label232)
        Me.GroupBox2.Controls.Add(Me.Label233)
        Me.GroupBox2.Controls.Add(Me.Label237)
        Me.GroupBox2.Controls.Add(Me.Label242)
        Me.GroupBox2.Controls.Add(Me.Label244)
        Me.GroupBox2.Controls.Add(Me.Label245)
        Me.GroupBox2.Controls.Add(Me.Label247)
        Me.GroupBox2.Controls.Add(Me.tb3L123)
        Me.GroupBox2.Controls.Add(Me.tb3L113)
        Me.GroupBox2.Controls.Add(Me.tb3L103)
        Me.GroupBox2.Controls.Add(Me.tb3L93)
        Me.GroupBox2.Controls.Add(Me.tb3L124)
        Me.GroupBox2.Controls.Add(Me.tb3L122)
        Me.GroupBox2.Controls.Add(Me.tb3L121)
        Me.GroupBox2.Controls.Add(Me.tb3L114)
        Me.GroupBox2.Controls.Add(Me.tb3L112)
        Me.GroupBox2.Controls.Add(Me.tb3L111)
        Me.GroupBox2.Controls.Add(Me.tb3L104)
        Me.GroupBox2.Controls.Add(Me.tb3L102)
        Me.GroupBox2.Controls.Add(Me.tb3L101)
        Me.GroupBox2.Controls.Add(Me.tb3L94)
        Me.GroupBox2.Controls.Add(Me.tb3L92)
        Me.GroupBox2.Controls.Add(Me.tb3L91)
        Me.GroupBox2.Controls.Add(Me.Label215)
        Me.GroupBox2.Controls.Add(Me.Label216)
        Me.GroupBox2.Controls.Add(Me.Label217)
        Me.GroupBox2.Controls.Add(Me.Label218)
        Me.GroupBox2.Controls.Add(Me.Label226)
        Me.GroupBox2.Controls.Add(Me.Label227)
        Me.GroupBox2.Controls.Add(Me.Label228)
        Me.GroupBox2.Controls.Add(Me.Label229)
        Me.GroupBox2.Controls.Add(Me.Label234)
        Me.GroupBox2.Controls.Add(Me.Label235)
        Me.GroupBox2.Controls.Add(Me.Label236)
        Me.GroupBox2.Controls.Add(Me.tb3L83)
        Me.GroupBox2.Controls.Add(Me.tb3L73)
        Me.GroupBox2.Controls.Add(Me.tb3L63)
        Me.GroupBox2.Controls.Add(Me.tb3L53)
        Me.GroupBox2.Controls.Add(Me.tb3L82)
        Me.GroupBox2.Controls.Add(Me.tb3L81)
        Me.GroupBox2.Controls.Add(Me.tb3L72)
        Me.GroupBox2.Controls.Add(Me.tb3L71)
        Me.GroupBox2.Controls.Add(Me.tb3L64)
        Me.GroupBox2.Controls.Add(Me.tb3L62)
        Me.GroupBox2.Controls.Add(Me.tb3L61)
        Me.GroupBox2.Controls.Add(Me.tb3L54)
        Me.GroupBox2.Controls.Add(Me.tb3L52)
        Me.GroupBox2.Controls.Add(Me.tb3L51)
        Me.GroupBox2.Controls.Add(Me.Label214)
        Me.GroupBox2.Controls.Add(Me.Label192)
        Me.GroupBox2.Controls.Add(Me.Label224)
        Me.GroupBox2.Controls.Add(Me.tb3L43)
        Me.GroupBox2.Controls.Add(Me.tb3L33)
        Me.GroupBox2.Controls.Add(Me.tb3L23)
        Me.GroupBox2.Controls.Add(Me.tb3L13)
        Me.GroupBox2.Controls.Add(Me.Label225)
        Me.GroupBox2.Controls.Add(Me.Label223)
        Me.GroupBox2.Controls.Add(Me.Label189)
        Me.GroupBox2.Controls.Add(Me.Label190)
        Me.GroupBox2.Controls.Add(Me.Label191)
        Me.GroupBox2.Controls.Add(Me.tb3L42)
        Me.GroupBox2.Controls.Add(Me.tb3L41)
        Me.GroupBox2.Controls.Add(Me.tb3L32)
        Me.GroupBox2.Controls.Add(Me.tb3L31)
        Me.GroupBox2.Controls.Add(Me.Label205)
        Me.GroupBox2.Controls.Add(Me.Label211)
        Me.GroupBox2.Controls.Add(Me.tb3L24)
        Me.GroupBox2.Controls.Add(Me.tb3L22)
        Me.GroupBox2.Controls.Add(Me.tb3L21)
        Me.GroupBox2.Controls.Add(Me.tb3L14)
        Me.GroupBox2.Controls.Add(Me.tb3L12)
        Me.GroupBox2.Controls.Add(Me.tb3L11)
        Me.GroupBox2.Controls.Add(Me.Label212)
        Me.GroupBox2.Controls.Add(Me.Label213)
        Me.GroupBox2.Controls.Add(Me.Label219)
        Me.GroupBox2.Controls.Add(Me.Label220)
        Me.GroupBox2.Controls.Add(Me.Label221)
        Me.GroupBox2.Controls.Add(Me.Label222)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(699, 532)
        Me.GroupBox2.TabIndex = 124
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Total Superstructure Forces (cont'd)"
        '
        'tb3L44
        '
        Me.tb3L44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L44.Location = New System.Drawing.Point(510, 148)
        Me.tb3L44.Name = "tb3L44"
        Me.tb3L44.Size = New System.Drawing.Size(58, 22)
        Me.tb3L44.TabIndex = 15
        '
        'tb3L84
        '
        Me.tb3L84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L84.Location = New System.Drawing.Point(510, 317)
        Me.tb3L84.Name = "tb3L84"
        Me.tb3L84.Size = New System.Drawing.Size(58, 22)
        Me.tb3L84.TabIndex = 30
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(528, 360)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(91, 16)
        Me.Label243.TabIndex = 319
        Me.Label243.Text = "Corresponding"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(517, 396)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(47, 16)
        Me.Label246.TabIndex = 318
        Me.Label246.Text = "(kN.m)"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(516, 378)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(55, 16)
        Me.Label252.TabIndex = 317
        Me.Label252.Text = "Moment"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(436, 360)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(57, 16)
        Me.Label253.TabIndex = 316
        Me.Label253.Text = "Negative"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(599, 396)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(32, 16)
        Me.Label255.TabIndex = 314
        Me.Label255.Text = "(kN)"
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(443, 395)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(32, 16)
        Me.Label256.TabIndex = 313
        Me.Label256.Text = "(kN)"
        Me.Label256.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(596, 378)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(37, 16)
        Me.Label257.TabIndex = 312
        Me.Label257.Text = "Axial"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(440, 378)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(42, 16)
        Me.Label258.TabIndex = 311
        Me.Label258.Text = "Shear"
        Me.Label258.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb3L125
        '
        Me.tb3L125.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L125.Location = New System.Drawing.Point(511, 497)
        Me.tb3L125.Name = "tb3L125"
        Me.tb3L125.Size = New System.Drawing.Size(58, 22)
        Me.tb3L125.TabIndex = 53
        '
        'tb3L115
        '
        Me.tb3L115.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L115.Location = New System.Drawing.Point(511, 471)
        Me.tb3L115.Name = "tb3L115"
        Me.tb3L115.Size = New System.Drawing.Size(58, 22)
        Me.tb3L115.TabIndex = 47
        '
        'tb3L105
        '
        Me.tb3L105.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L105.Location = New System.Drawing.Point(511, 443)
        Me.tb3L105.Name = "tb3L105"
        Me.tb3L105.Size = New System.Drawing.Size(58, 22)
        Me.tb3L105.TabIndex = 41
        '
        'tb3L95
        '
        Me.tb3L95.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L95.Location = New System.Drawing.Point(511, 417)
        Me.tb3L95.Name = "tb3L95"
        Me.tb3L95.Size = New System.Drawing.Size(58, 22)
        Me.tb3L95.TabIndex = 35
        '
        'tb3L126
        '
        Me.tb3L126.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L126.Location = New System.Drawing.Point(591, 497)
        Me.tb3L126.Name = "tb3L126"
        Me.tb3L126.Size = New System.Drawing.Size(58, 22)
        Me.tb3L126.TabIndex = 54
        '
        'tb3L116
        '
        Me.tb3L116.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L116.Location = New System.Drawing.Point(591, 471)
        Me.tb3L116.Name = "tb3L116"
        Me.tb3L116.Size = New System.Drawing.Size(58, 22)
        Me.tb3L116.TabIndex = 48
        '
        'tb3L106
        '
        Me.tb3L106.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L106.Location = New System.Drawing.Point(591, 443)
        Me.tb3L106.Name = "tb3L106"
        Me.tb3L106.Size = New System.Drawing.Size(58, 22)
        Me.tb3L106.TabIndex = 42
        '
        'tb3L96
        '
        Me.tb3L96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L96.Location = New System.Drawing.Point(591, 417)
        Me.tb3L96.Name = "tb3L96"
        Me.tb3L96.Size = New System.Drawing.Size(58, 22)
        Me.tb3L96.TabIndex = 36
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(298, 360)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(91, 16)
        Me.Label239.TabIndex = 302
        Me.Label239.Text = "Corresponding"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(284, 396)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(47, 16)
        Me.Label240.TabIndex = 301
        Me.Label240.Text = "(kN.m)"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(283, 378)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(55, 16)
        Me.Label241.TabIndex = 300
        Me.Label241.Text = "Moment"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(115, 503)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(72, 16)
        Me.Label248.TabIndex = 299
        Me.Label248.Text = "pedestrian:"
        Me.Label248.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(133, 474)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(54, 16)
        Me.Label249.TabIndex = 298
        Me.Label249.Text = "braking:"
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(118, 446)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(69, 16)
        Me.Label250.TabIndex = 297
        Me.Label250.Text = "FLS truck:"
        Me.Label250.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(60, 420)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(127, 16)
        Me.Label251.TabIndex = 296
        Me.Label251.Text = "SLS/ULS truck/lane:"
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(177, 323)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(72, 16)
        Me.Label230.TabIndex = 295
        Me.Label230.Text = "pedestrian:"
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(195, 294)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(54, 16)
        Me.Label231.TabIndex = 294
        Me.Label231.Text = "braking:"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(180, 266)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(69, 16)
        Me.Label232.TabIndex = 293
        Me.Label232.Text = "FLS truck:"
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(122, 240)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(127, 16)
        Me.Label233.TabIndex = 292
        Me.Label233.Text = "SLS/ULS truck/lane:"
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(203, 360)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(53, 16)
        Me.Label237.TabIndex = 291
        Me.Label237.Text = "Positive"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(366, 396)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(32, 16)
        Me.Label242.TabIndex = 286
        Me.Label242.Text = "(kN)"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(210, 395)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(32, 16)
        Me.Label244.TabIndex = 284
        Me.Label244.Text = "(kN)"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(363, 378)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(37, 16)
        Me.Label245.TabIndex = 283
        Me.Label245.Text = "Axial"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(207, 378)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(42, 16)
        Me.Label247.TabIndex = 281
        Me.Label247.Text = "Shear"
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb3L123
        '
        Me.tb3L123.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L123.Location = New System.Drawing.Point(355, 497)
        Me.tb3L123.Name = "tb3L123"
        Me.tb3L123.Size = New System.Drawing.Size(58, 22)
        Me.tb3L123.TabIndex = 51
        '
        'tb3L113
        '
        Me.tb3L113.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L113.Location = New System.Drawing.Point(355, 471)
        Me.tb3L113.Name = "tb3L113"
        Me.tb3L113.Size = New System.Drawing.Size(58, 22)
        Me.tb3L113.TabIndex = 45
        '
        'tb3L103
        '
        Me.tb3L103.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L103.Location = New System.Drawing.Point(355, 443)
        Me.tb3L103.Name = "tb3L103"
        Me.tb3L103.Size = New System.Drawing.Size(58, 22)
        Me.tb3L103.TabIndex = 39
        '
        'tb3L93
        '
        Me.tb3L93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L93.Location = New System.Drawing.Point(355, 417)
        Me.tb3L93.Name = "tb3L93"
        Me.tb3L93.Size = New System.Drawing.Size(58, 22)
        Me.tb3L93.TabIndex = 33
        '
        'tb3L124
        '
        Me.tb3L124.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L124.Location = New System.Drawing.Point(432, 497)
        Me.tb3L124.Name = "tb3L124"
        Me.tb3L124.Size = New System.Drawing.Size(58, 22)
        Me.tb3L124.TabIndex = 52
        '
        'tb3L122
        '
        Me.tb3L122.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L122.Location = New System.Drawing.Point(277, 497)
        Me.tb3L122.Name = "tb3L122"
        Me.tb3L122.Size = New System.Drawing.Size(58, 22)
        Me.tb3L122.TabIndex = 50
        '
        'tb3L121
        '
        Me.tb3L121.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L121.Location = New System.Drawing.Point(198, 497)
        Me.tb3L121.Name = "tb3L121"
        Me.tb3L121.Size = New System.Drawing.Size(58, 22)
        Me.tb3L121.TabIndex = 49
        '
        'tb3L114
        '
        Me.tb3L114.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L114.Location = New System.Drawing.Point(432, 471)
        Me.tb3L114.Name = "tb3L114"
        Me.tb3L114.Size = New System.Drawing.Size(58, 22)
        Me.tb3L114.TabIndex = 46
        '
        'tb3L112
        '
        Me.tb3L112.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L112.Location = New System.Drawing.Point(277, 471)
        Me.tb3L112.Name = "tb3L112"
        Me.tb3L112.Size = New System.Drawing.Size(58, 22)
        Me.tb3L112.TabIndex = 44
        '
        'tb3L111
        '
        Me.tb3L111.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L111.Location = New System.Drawing.Point(198, 471)
        Me.tb3L111.Name = "tb3L111"
        Me.tb3L111.Size = New System.Drawing.Size(58, 22)
        Me.tb3L111.TabIndex = 43
        '
        'tb3L104
        '
        Me.tb3L104.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L104.Location = New System.Drawing.Point(432, 443)
        Me.tb3L104.Name = "tb3L104"
        Me.tb3L104.Size = New System.Drawing.Size(58, 22)
        Me.tb3L104.TabIndex = 40
        '
        'tb3L102
        '
        Me.tb3L102.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L102.Location = New System.Drawing.Point(277, 443)
        Me.tb3L102.Name = "tb3L102"
        Me.tb3L102.Size = New System.Drawing.Size(58, 22)
        Me.tb3L102.TabIndex = 38
        '
        'tb3L101
        '
        Me.tb3L101.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L101.Location = New System.Drawing.Point(198, 443)
        Me.tb3L101.Name = "tb3L101"
        Me.tb3L101.Size = New System.Drawing.Size(58, 22)
        Me.tb3L101.TabIndex = 37
        '
        'tb3L94
        '
        Me.tb3L94.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L94.Location = New System.Drawing.Point(432, 417)
        Me.tb3L94.Name = "tb3L94"
        Me.tb3L94.Size = New System.Drawing.Size(58, 22)
        Me.tb3L94.TabIndex = 34
        '
        'tb3L92
        '
        Me.tb3L92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L92.Location = New System.Drawing.Point(277, 417)
        Me.tb3L92.Name = "tb3L92"
        Me.tb3L92.Size = New System.Drawing.Size(58, 22)
        Me.tb3L92.TabIndex = 32
        '
        'tb3L91
        '
        Me.tb3L91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L91.Location = New System.Drawing.Point(198, 417)
        Me.tb3L91.Name = "tb3L91"
        Me.tb3L91.Size = New System.Drawing.Size(58, 22)
        Me.tb3L91.TabIndex = 31
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(281, 180)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(57, 16)
        Me.Label215.TabIndex = 260
        Me.Label215.Text = "Negative"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(513, 180)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(57, 16)
        Me.Label216.TabIndex = 259
        Me.Label216.Text = "Corresp."
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(446, 215)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(32, 16)
        Me.Label217.TabIndex = 258
        Me.Label217.Text = "(kN)"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(442, 198)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(38, 16)
        Me.Label218.TabIndex = 257
        Me.Label218.Text = "Right"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(361, 180)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(129, 16)
        Me.Label226.TabIndex = 256
        Me.Label226.Text = "Corresponding Shear"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(523, 216)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(32, 16)
        Me.Label227.TabIndex = 255
        Me.Label227.Text = "(kN)"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(368, 215)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(32, 16)
        Me.Label228.TabIndex = 254
        Me.Label228.Text = "(kN)"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(282, 215)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(47, 16)
        Me.Label229.TabIndex = 253
        Me.Label229.Text = "(kN.m)"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(520, 198)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(37, 16)
        Me.Label234.TabIndex = 252
        Me.Label234.Text = "Axial"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(370, 198)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(29, 16)
        Me.Label235.TabIndex = 251
        Me.Label235.Text = "Left"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(280, 198)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(55, 16)
        Me.Label236.TabIndex = 250
        Me.Label236.Text = "Moment"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb3L83
        '
        Me.tb3L83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L83.Location = New System.Drawing.Point(435, 317)
        Me.tb3L83.Name = "tb3L83"
        Me.tb3L83.Size = New System.Drawing.Size(58, 22)
        Me.tb3L83.TabIndex = 29
        '
        'tb3L73
        '
        Me.tb3L73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L73.Location = New System.Drawing.Point(510, 291)
        Me.tb3L73.Name = "tb3L73"
        Me.tb3L73.Size = New System.Drawing.Size(58, 22)
        Me.tb3L73.TabIndex = 26
        '
        'tb3L63
        '
        Me.tb3L63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L63.Location = New System.Drawing.Point(433, 263)
        Me.tb3L63.Name = "tb3L63"
        Me.tb3L63.Size = New System.Drawing.Size(58, 22)
        Me.tb3L63.TabIndex = 22
        '
        'tb3L53
        '
        Me.tb3L53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L53.Location = New System.Drawing.Point(433, 237)
        Me.tb3L53.Name = "tb3L53"
        Me.tb3L53.Size = New System.Drawing.Size(58, 22)
        Me.tb3L53.TabIndex = 18
        '
        'tb3L82
        '
        Me.tb3L82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L82.Location = New System.Drawing.Point(355, 317)
        Me.tb3L82.Name = "tb3L82"
        Me.tb3L82.Size = New System.Drawing.Size(58, 22)
        Me.tb3L82.TabIndex = 28
        '
        'tb3L81
        '
        Me.tb3L81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L81.Location = New System.Drawing.Point(276, 317)
        Me.tb3L81.Name = "tb3L81"
        Me.tb3L81.Size = New System.Drawing.Size(58, 22)
        Me.tb3L81.TabIndex = 27
        '
        'tb3L72
        '
        Me.tb3L72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L72.Location = New System.Drawing.Point(393, 291)
        Me.tb3L72.Name = "tb3L72"
        Me.tb3L72.Size = New System.Drawing.Size(58, 22)
        Me.tb3L72.TabIndex = 25
        '
        'tb3L71
        '
        Me.tb3L71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L71.Location = New System.Drawing.Point(276, 291)
        Me.tb3L71.Name = "tb3L71"
        Me.tb3L71.Size = New System.Drawing.Size(58, 22)
        Me.tb3L71.TabIndex = 24
        '
        'tb3L64
        '
        Me.tb3L64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L64.Location = New System.Drawing.Point(510, 263)
        Me.tb3L64.Name = "tb3L64"
        Me.tb3L64.Size = New System.Drawing.Size(58, 22)
        Me.tb3L64.TabIndex = 23
        '
        'tb3L62
        '
        Me.tb3L62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L62.Location = New System.Drawing.Point(355, 263)
        Me.tb3L62.Name = "tb3L62"
        Me.tb3L62.Size = New System.Drawing.Size(58, 22)
        Me.tb3L62.TabIndex = 21
        '
        'tb3L61
        '
        Me.tb3L61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L61.Location = New System.Drawing.Point(276, 263)
        Me.tb3L61.Name = "tb3L61"
        Me.tb3L61.Size = New System.Drawing.Size(58, 22)
        Me.tb3L61.TabIndex = 20
        '
        'tb3L54
        '
        Me.tb3L54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L54.Location = New System.Drawing.Point(510, 237)
        Me.tb3L54.Name = "tb3L54"
        Me.tb3L54.Size = New System.Drawing.Size(58, 22)
        Me.tb3L54.TabIndex = 19
        '
        'tb3L52
        '
        Me.tb3L52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L52.Location = New System.Drawing.Point(355, 237)
        Me.tb3L52.Name = "tb3L52"
        Me.tb3L52.Size = New System.Drawing.Size(58, 22)
        Me.tb3L52.TabIndex = 17
        '
        'tb3L51
        '
        Me.tb3L51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L51.Location = New System.Drawing.Point(276, 237)
        Me.tb3L51.Name = "tb3L51"
        Me.tb3L51.Size = New System.Drawing.Size(58, 22)
        Me.tb3L51.TabIndex = 16
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(282, 9)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(53, 16)
        Me.Label214.TabIndex = 220
        Me.Label214.Text = "Positive"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(514, 9)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(57, 16)
        Me.Label192.TabIndex = 219
        Me.Label192.Text = "Corresp."
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(447, 44)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(32, 16)
        Me.Label224.TabIndex = 218
        Me.Label224.Text = "(kN)"
        '
        'tb3L43
        '
        Me.tb3L43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L43.Location = New System.Drawing.Point(435, 148)
        Me.tb3L43.Name = "tb3L43"
        Me.tb3L43.Size = New System.Drawing.Size(58, 22)
        Me.tb3L43.TabIndex = 14
        '
        'tb3L33
        '
        Me.tb3L33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L33.Location = New System.Drawing.Point(510, 122)
        Me.tb3L33.Name = "tb3L33"
        Me.tb3L33.Size = New System.Drawing.Size(58, 22)
        Me.tb3L33.TabIndex = 11
        '
        'tb3L23
        '
        Me.tb3L23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L23.Location = New System.Drawing.Point(433, 94)
        Me.tb3L23.Name = "tb3L23"
        Me.tb3L23.Size = New System.Drawing.Size(58, 22)
        Me.tb3L23.TabIndex = 7
        '
        'tb3L13
        '
        Me.tb3L13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L13.Location = New System.Drawing.Point(433, 68)
        Me.tb3L13.Name = "tb3L13"
        Me.tb3L13.Size = New System.Drawing.Size(58, 22)
        Me.tb3L13.TabIndex = 3
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(443, 27)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(38, 16)
        Me.Label225.TabIndex = 209
        Me.Label225.Text = "Right"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(361, 9)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(129, 16)
        Me.Label223.TabIndex = 208
        Me.Label223.Text = "Corresponding Shear"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(524, 45)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(32, 16)
        Me.Label189.TabIndex = 207
        Me.Label189.Text = "(kN)"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(369, 44)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(32, 16)
        Me.Label190.TabIndex = 206
        Me.Label190.Text = "(kN)"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(283, 44)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(47, 16)
        Me.Label191.TabIndex = 205
        Me.Label191.Text = "(kN.m)"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb3L42
        '
        Me.tb3L42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L42.Location = New System.Drawing.Point(355, 148)
        Me.tb3L42.Name = "tb3L42"
        Me.tb3L42.Size = New System.Drawing.Size(58, 22)
        Me.tb3L42.TabIndex = 13
        '
        'tb3L41
        '
        Me.tb3L41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L41.Location = New System.Drawing.Point(276, 148)
        Me.tb3L41.Name = "tb3L41"
        Me.tb3L41.Size = New System.Drawing.Size(58, 22)
        Me.tb3L41.TabIndex = 12
        '
        'tb3L32
        '
        Me.tb3L32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L32.Location = New System.Drawing.Point(393, 122)
        Me.tb3L32.Name = "tb3L32"
        Me.tb3L32.Size = New System.Drawing.Size(58, 22)
        Me.tb3L32.TabIndex = 10
        '
        'tb3L31
        '
        Me.tb3L31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L31.Location = New System.Drawing.Point(276, 122)
        Me.tb3L31.Name = "tb3L31"
        Me.tb3L31.Size = New System.Drawing.Size(58, 22)
        Me.tb3L31.TabIndex = 9
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(177, 154)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(72, 16)
        Me.Label205.TabIndex = 192
        Me.Label205.Text = "pedestrian:"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(195, 125)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(54, 16)
        Me.Label211.TabIndex = 191
        Me.Label211.Text = "braking:"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb3L24
        '
        Me.tb3L24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L24.Location = New System.Drawing.Point(510, 94)
        Me.tb3L24.Name = "tb3L24"
        Me.tb3L24.Size = New System.Drawing.Size(58, 22)
        Me.tb3L24.TabIndex = 8
        '
        'tb3L22
        '
        Me.tb3L22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L22.Location = New System.Drawing.Point(355, 94)
        Me.tb3L22.Name = "tb3L22"
        Me.tb3L22.Size = New System.Drawing.Size(58, 22)
        Me.tb3L22.TabIndex = 6
        '
        'tb3L21
        '
        Me.tb3L21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L21.Location = New System.Drawing.Point(276, 94)
        Me.tb3L21.Name = "tb3L21"
        Me.tb3L21.Size = New System.Drawing.Size(58, 22)
        Me.tb3L21.TabIndex = 5
        '
        'tb3L14
        '
        Me.tb3L14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L14.Location = New System.Drawing.Point(510, 68)
        Me.tb3L14.Name = "tb3L14"
        Me.tb3L14.Size = New System.Drawing.Size(58, 22)
        Me.tb3L14.TabIndex = 4
        '
        'tb3L12
        '
        Me.tb3L12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L12.Location = New System.Drawing.Point(355, 68)
        Me.tb3L12.Name = "tb3L12"
        Me.tb3L12.Size = New System.Drawing.Size(58, 22)
        Me.tb3L12.TabIndex = 2
        '
        'tb3L11
        '
        Me.tb3L11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3L11.Location = New System.Drawing.Point(276, 68)
        Me.tb3L11.Name = "tb3L11"
        Me.tb3L11.Size = New System.Drawing.Size(58, 22)
        Me.tb3L11.TabIndex = 1
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(180, 97)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(69, 16)
        Me.Label212.TabIndex = 184
        Me.Label212.Text = "FLS truck:"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(122, 71)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(127, 16)
        Me.Label213.TabIndex = 183
        Me.Label213.Text = "SLS/ULS truck/lane:"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(521, 27)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(37, 16)
        Me.Label219.TabIndex = 173
        Me.Label219.Text = "Axial"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(371, 27)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(29, 16)
    End Sub
End Class
