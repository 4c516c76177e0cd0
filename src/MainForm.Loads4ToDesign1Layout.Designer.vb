Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLoads4ToDesign1Layout()
        Me.Label220.TabIndex = 172
        Me.Label220.Text = "Left"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(281, 27)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(55, 16)
        Me.Label221.TabIndex = 171
        Me.Label221.Text = "Moment"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(12, 42)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(34, 16)
        Me.Label222.TabIndex = 170
        Me.Label222.Text = "Live:"
        '
        'lbL3Status
        '
        Me.lbL3Status.BackColor = System.Drawing.Color.Transparent
        Me.lbL3Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbL3Status.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lbL3Status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbL3Status.Location = New System.Drawing.Point(132, 559)
        Me.lbL3Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbL3Status.Name = "lbL3Status"
        Me.lbL3Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbL3Status.Size = New System.Drawing.Size(550, 21)
        Me.lbL3Status.TabIndex = 123
        '
        'cmdSyncL3
        '
        Me.cmdSyncL3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncL3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncL3.Enabled = False
        Me.cmdSyncL3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncL3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncL3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncL3.Location = New System.Drawing.Point(10, 552)
        Me.cmdSyncL3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncL3.Name = "cmdSyncL3"
        Me.cmdSyncL3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncL3.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncL3.TabIndex = 23
        Me.cmdSyncL3.Text = "Synchronize"
        Me.cmdSyncL3.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(126, 538)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(582, 21)
        Me.Label13.TabIndex = 22
        '
        'Loads4Tab
        '
        Me.Loads4Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Loads4Tab.Controls.Add(Me.GroupBox3)
        Me.Loads4Tab.Controls.Add(Me.cmdSyncL4)
        Me.Loads4Tab.Controls.Add(Me.lbL4Status)
        Me.Loads4Tab.Location = New System.Drawing.Point(4, 53)
        Me.Loads4Tab.Name = "Loads4Tab"
        Me.Loads4Tab.Size = New System.Drawing.Size(722, 590)
        Me.Loads4Tab.TabIndex = 7
        Me.Loads4Tab.Text = "Loads 4"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label284)
        Me.GroupBox3.Controls.Add(Me.Label285)
        Me.GroupBox3.Controls.Add(Me.Label292)
        Me.GroupBox3.Controls.Add(Me.Label293)
        Me.GroupBox3.Controls.Add(Me.Label294)
        Me.GroupBox3.Controls.Add(Me.Label295)
        Me.GroupBox3.Controls.Add(Me.Label296)
        Me.GroupBox3.Controls.Add(Me.Label283)
        Me.GroupBox3.Controls.Add(Me.tb4L136)
        Me.GroupBox3.Controls.Add(Me.tb4L135)
        Me.GroupBox3.Controls.Add(Me.tb4L134)
        Me.GroupBox3.Controls.Add(Me.tb4L126)
        Me.GroupBox3.Controls.Add(Me.tb4L125)
        Me.GroupBox3.Controls.Add(Me.tb4L124)
        Me.GroupBox3.Controls.Add(Me.Label282)
        Me.GroupBox3.Controls.Add(Me.tb4L83)
        Me.GroupBox3.Controls.Add(Me.tb4L82)
        Me.GroupBox3.Controls.Add(Me.tb4L81)
        Me.GroupBox3.Controls.Add(Me.Label267)
        Me.GroupBox3.Controls.Add(Me.tb4L73)
        Me.GroupBox3.Controls.Add(Me.tb4L72)
        Me.GroupBox3.Controls.Add(Me.tb4L71)
        Me.GroupBox3.Controls.Add(Me.tb4L63)
        Me.GroupBox3.Controls.Add(Me.tb4L62)
        Me.GroupBox3.Controls.Add(Me.tb4L61)
        Me.GroupBox3.Controls.Add(Me.Label280)
        Me.GroupBox3.Controls.Add(Me.Label281)
        Me.GroupBox3.Controls.Add(Me.Label289)
        Me.GroupBox3.Controls.Add(Me.Label290)
        Me.GroupBox3.Controls.Add(Me.Label291)
        Me.GroupBox3.Controls.Add(Me.Label288)
        Me.GroupBox3.Controls.Add(Me.Label286)
        Me.GroupBox3.Controls.Add(Me.Label287)
        Me.GroupBox3.Controls.Add(Me.tb4L165)
        Me.GroupBox3.Controls.Add(Me.tb4L164)
        Me.GroupBox3.Controls.Add(Me.tb4L163)
        Me.GroupBox3.Controls.Add(Me.tb4L162)
        Me.GroupBox3.Controls.Add(Me.tb4L161)
        Me.GroupBox3.Controls.Add(Me.tb4L133)
        Me.GroupBox3.Controls.Add(Me.tb4L132)
        Me.GroupBox3.Controls.Add(Me.tb4L131)
        Me.GroupBox3.Controls.Add(Me.tb4L123)
        Me.GroupBox3.Controls.Add(Me.tb4L122)
        Me.GroupBox3.Controls.Add(Me.tb4L121)
        Me.GroupBox3.Controls.Add(Me.Label268)
        Me.GroupBox3.Controls.Add(Me.Label275)
        Me.GroupBox3.Controls.Add(Me.Label276)
        Me.GroupBox3.Controls.Add(Me.tb4L113)
        Me.GroupBox3.Controls.Add(Me.tb4L112)
        Me.GroupBox3.Controls.Add(Me.tb4L111)
        Me.GroupBox3.Controls.Add(Me.Label269)
        Me.GroupBox3.Controls.Add(Me.tb4L103)
        Me.GroupBox3.Controls.Add(Me.tb4L102)
        Me.GroupBox3.Controls.Add(Me.tb4L101)
        Me.GroupBox3.Controls.Add(Me.tb4L93)
        Me.GroupBox3.Controls.Add(Me.tb4L92)
        Me.GroupBox3.Controls.Add(Me.tb4L91)
        Me.GroupBox3.Controls.Add(Me.Label273)
        Me.GroupBox3.Controls.Add(Me.Label274)
        Me.GroupBox3.Controls.Add(Me.Label266)
        Me.GroupBox3.Controls.Add(Me.Label238)
        Me.GroupBox3.Controls.Add(Me.Label254)
        Me.GroupBox3.Controls.Add(Me.Label259)
        Me.GroupBox3.Controls.Add(Me.tb4L53)
        Me.GroupBox3.Controls.Add(Me.tb4L52)
        Me.GroupBox3.Controls.Add(Me.tb4L51)
        Me.GroupBox3.Controls.Add(Me.Label260)
        Me.GroupBox3.Controls.Add(Me.tb4L43)
        Me.GroupBox3.Controls.Add(Me.tb4L42)
        Me.GroupBox3.Controls.Add(Me.tb4L41)
        Me.GroupBox3.Controls.Add(Me.tb4L33)
        Me.GroupBox3.Controls.Add(Me.tb4L32)
        Me.GroupBox3.Controls.Add(Me.tb4L31)
        Me.GroupBox3.Controls.Add(Me.Label261)
        Me.GroupBox3.Controls.Add(Me.Label262)
        Me.GroupBox3.Controls.Add(Me.tb4L23)
        Me.GroupBox3.Controls.Add(Me.tb4L22)
        Me.GroupBox3.Controls.Add(Me.tb4L21)
        Me.GroupBox3.Controls.Add(Me.tb4L13)
        Me.GroupBox3.Controls.Add(Me.tb4L12)
        Me.GroupBox3.Controls.Add(Me.tb4L11)
        Me.GroupBox3.Controls.Add(Me.Label263)
        Me.GroupBox3.Controls.Add(Me.Label264)
        Me.GroupBox3.Controls.Add(Me.Label265)
        Me.GroupBox3.Controls.Add(Me.Label270)
        Me.GroupBox3.Controls.Add(Me.Label271)
        Me.GroupBox3.Controls.Add(Me.Label272)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(700, 491)
        Me.GroupBox3.TabIndex = 118
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Total Superstructure Forces (cont'd)"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(571, 362)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(91, 16)
        Me.Label284.TabIndex = 290
        Me.Label284.Text = "Corresponding"
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(639, 397)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(32, 16)
        Me.Label285.TabIndex = 289
        Me.Label285.Text = "(kN)"
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(565, 397)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(47, 16)
        Me.Label292.TabIndex = 288
        Me.Label292.Text = "(kN.m)"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(494, 397)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(32, 16)
        Me.Label293.TabIndex = 287
        Me.Label293.Text = "(kN)"
        Me.Label293.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(637, 380)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(37, 16)
        Me.Label294.TabIndex = 286
        Me.Label294.Text = "Axial"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(559, 380)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(55, 16)
        Me.Label295.TabIndex = 285
        Me.Label295.Text = "Moment"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(489, 380)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(42, 16)
        Me.Label296.TabIndex = 284
        Me.Label296.Text = "Shear"
        Me.Label296.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(345, 12)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(91, 16)
        Me.Label283.TabIndex = 283
        Me.Label283.Text = "Corresponding"
        '
        'tb4L136
        '
        Me.tb4L136.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L136.Location = New System.Drawing.Point(632, 445)
        Me.tb4L136.Name = "tb4L136"
        Me.tb4L136.Size = New System.Drawing.Size(58, 22)
        Me.tb4L136.TabIndex = 50
        '
        'tb4L135
        '
        Me.tb4L135.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L135.Location = New System.Drawing.Point(557, 445)
        Me.tb4L135.Name = "tb4L135"
        Me.tb4L135.Size = New System.Drawing.Size(58, 22)
        Me.tb4L135.TabIndex = 49
        '
        'tb4L134
        '
        Me.tb4L134.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L134.Location = New System.Drawing.Point(480, 445)
        Me.tb4L134.Name = "tb4L134"
        Me.tb4L134.Size = New System.Drawing.Size(58, 22)
        Me.tb4L134.TabIndex = 48
        '
        'tb4L126
        '
        Me.tb4L126.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L126.Location = New System.Drawing.Point(632, 418)
        Me.tb4L126.Name = "tb4L126"
        Me.tb4L126.Size = New System.Drawing.Size(58, 22)
        Me.tb4L126.TabIndex = 44
        '
        'tb4L125
        '
        Me.tb4L125.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L125.Location = New System.Drawing.Point(557, 418)
        Me.tb4L125.Name = "tb4L125"
        Me.tb4L125.Size = New System.Drawing.Size(58, 22)
        Me.tb4L125.TabIndex = 43
        '
        'tb4L124
        '
        Me.tb4L124.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L124.Location = New System.Drawing.Point(480, 418)
        Me.tb4L124.Name = "tb4L124"
        Me.tb4L124.Size = New System.Drawing.Size(58, 22)
        Me.tb4L124.TabIndex = 42
        '
        'Label282
        '
        Me.Label282.Location = New System.Drawing.Point(85, 286)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(152, 19)
        Me.Label282.TabIndex = 276
        Me.Label282.Text = "Differential Shrinkage:"
        Me.Label282.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4L83
        '
        Me.tb4L83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L83.Location = New System.Drawing.Point(402, 256)
        Me.tb4L83.Name = "tb4L83"
        Me.tb4L83.Size = New System.Drawing.Size(58, 22)
        Me.tb4L83.TabIndex = 24
        '
        'tb4L82
        '
        Me.tb4L82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L82.Location = New System.Drawing.Point(327, 256)
        Me.tb4L82.Name = "tb4L82"
        Me.tb4L82.Size = New System.Drawing.Size(58, 22)
        Me.tb4L82.TabIndex = 23
        '
        'tb4L81
        '
        Me.tb4L81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L81.Location = New System.Drawing.Point(250, 256)
        Me.tb4L81.Name = "tb4L81"
        Me.tb4L81.Size = New System.Drawing.Size(58, 22)
        Me.tb4L81.TabIndex = 22
        '
        'Label267
        '
        Me.Label267.Location = New System.Drawing.Point(140, 259)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(98, 19)
        Me.Label267.TabIndex = 272
        Me.Label267.Text = "Shrinkage:"
        Me.Label267.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4L73
        '
        Me.tb4L73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L73.Location = New System.Drawing.Point(402, 229)
        Me.tb4L73.Name = "tb4L73"
        Me.tb4L73.Size = New System.Drawing.Size(58, 22)
        Me.tb4L73.TabIndex = 21
        '
        'tb4L72
        '
        Me.tb4L72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L72.Location = New System.Drawing.Point(327, 229)
        Me.tb4L72.Name = "tb4L72"
        Me.tb4L72.Size = New System.Drawing.Size(58, 22)
        Me.tb4L72.TabIndex = 20
        '
        'tb4L71
        '
        Me.tb4L71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L71.Location = New System.Drawing.Point(250, 229)
        Me.tb4L71.Name = "tb4L71"
        Me.tb4L71.Size = New System.Drawing.Size(58, 22)
        Me.tb4L71.TabIndex = 19
        '
        'tb4L63
        '
        Me.tb4L63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L63.Location = New System.Drawing.Point(402, 202)
        Me.tb4L63.Name = "tb4L63"
        Me.tb4L63.Size = New System.Drawing.Size(58, 22)
        Me.tb4L63.TabIndex = 18
        '
        'tb4L62
        '
        Me.tb4L62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L62.Location = New System.Drawing.Point(327, 202)
        Me.tb4L62.Name = "tb4L62"
        Me.tb4L62.Size = New System.Drawing.Size(58, 22)
        Me.tb4L62.TabIndex = 17
        '
        'tb4L61
        '
        Me.tb4L61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L61.Location = New System.Drawing.Point(250, 201)
        Me.tb4L61.Name = "tb4L61"
        Me.tb4L61.Size = New System.Drawing.Size(58, 22)
        Me.tb4L61.TabIndex = 16
        '
        'Label280
        '
        Me.Label280.Location = New System.Drawing.Point(61, 232)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(177, 19)
        Me.Label280.TabIndex = 265
        Me.Label280.Text = "Prestress Creep:"
        Me.Label280.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label281
        '
        Me.Label281.Location = New System.Drawing.Point(39, 205)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(199, 19)
        Me.Label281.TabIndex = 264
        Me.Label281.Text = "Dead Load Creep:"
        Me.Label281.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(567, 247)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(38, 16)
        Me.Label289.TabIndex = 263
        Me.Label289.Text = "Deck"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(571, 263)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(32, 16)
        Me.Label290.TabIndex = 262
        Me.Label290.Text = "(kN)"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(562, 229)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(51, 16)
        Me.Label291.TabIndex = 261
        Me.Label291.Text = "Axial in"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(486, 247)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(50, 16)
        Me.Label288.TabIndex = 260
        Me.Label288.Text = "Girders"
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(495, 263)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(32, 16)
        Me.Label286.TabIndex = 259
        Me.Label286.Text = "(kN)"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(486, 229)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(51, 16)
        Me.Label287.TabIndex = 258
        Me.Label287.Text = "Axial in"
        '
        'tb4L165
        '
        Me.tb4L165.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L165.Location = New System.Drawing.Point(557, 283)
        Me.tb4L165.Name = "tb4L165"
        Me.tb4L165.Size = New System.Drawing.Size(58, 22)
        Me.tb4L165.TabIndex = 29
        '
        'tb4L164
        '
        Me.tb4L164.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L164.Location = New System.Drawing.Point(480, 283)
        Me.tb4L164.Name = "tb4L164"
        Me.tb4L164.Size = New System.Drawing.Size(58, 22)
        Me.tb4L164.TabIndex = 28
        '
        'tb4L163
        '
        Me.tb4L163.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L163.Location = New System.Drawing.Point(402, 283)
        Me.tb4L163.Name = "tb4L163"
        Me.tb4L163.Size = New System.Drawing.Size(58, 22)
        Me.tb4L163.TabIndex = 27
        '
        'tb4L162
        '
        Me.tb4L162.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L162.Location = New System.Drawing.Point(327, 283)
        Me.tb4L162.Name = "tb4L162"
        Me.tb4L162.Size = New System.Drawing.Size(58, 22)
        Me.tb4L162.TabIndex = 26
        '
        'tb4L161
        '
        Me.tb4L161.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L161.Location = New System.Drawing.Point(250, 283)
        Me.tb4L161.Name = "tb4L161"
        Me.tb4L161.Size = New System.Drawing.Size(58, 22)
        Me.tb4L161.TabIndex = 25
        '
        'tb4L133
        '
        Me.tb4L133.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L133.Location = New System.Drawing.Point(402, 445)
        Me.tb4L133.Name = "tb4L133"
        Me.tb4L133.Size = New System.Drawing.Size(58, 22)
        Me.tb4L133.TabIndex = 47
        '
        'tb4L132
        '
        Me.tb4L132.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L132.Location = New System.Drawing.Point(327, 445)
        Me.tb4L132.Name = "tb4L132"
        Me.tb4L132.Size = New System.Drawing.Size(58, 22)
        Me.tb4L132.TabIndex = 46
        '
        'tb4L131
        '
        Me.tb4L131.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L131.Location = New System.Drawing.Point(250, 445)
        Me.tb4L131.Name = "tb4L131"
        Me.tb4L131.Size = New System.Drawing.Size(58, 22)
        Me.tb4L131.TabIndex = 45
        '
        'tb4L123
        '
        Me.tb4L123.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L123.Location = New System.Drawing.Point(402, 418)
        Me.tb4L123.Name = "tb4L123"
        Me.tb4L123.Size = New System.Drawing.Size(58, 22)
        Me.tb4L123.TabIndex = 41
        '
        'tb4L122
        '
        Me.tb4L122.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L122.Location = New System.Drawing.Point(327, 418)
        Me.tb4L122.Name = "tb4L122"
        Me.tb4L122.Size = New System.Drawing.Size(58, 22)
        Me.tb4L122.TabIndex = 40
        '
        'tb4L121
        '
        Me.tb4L121.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L121.Location = New System.Drawing.Point(250, 418)
        Me.tb4L121.Name = "tb4L121"
        Me.tb4L121.Size = New System.Drawing.Size(58, 22)
        Me.tb4L121.TabIndex = 39
        '
        'Label268
        '
        Me.Label268.Location = New System.Drawing.Point(88, 448)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(149, 19)
        Me.Label268.TabIndex = 224
        Me.Label268.Text = "Upward Pressure:"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label275
        '
        Me.Label275.Location = New System.Drawing.Point(106, 421)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(132, 19)
        Me.Label275.TabIndex = 223
        Me.Label275.Text = "Downward Pressure:"
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(4, 421)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(42, 16)
        Me.Label276.TabIndex = 222
        Me.Label276.Text = "Wind:"
        '
        'tb4L113
        '
        Me.tb4L113.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L113.Location = New System.Drawing.Point(402, 374)
        Me.tb4L113.Name = "tb4L113"
        Me.tb4L113.Size = New System.Drawing.Size(58, 22)
        Me.tb4L113.TabIndex = 38
        '
        'tb4L112
        '
        Me.tb4L112.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L112.Location = New System.Drawing.Point(327, 374)
        Me.tb4L112.Name = "tb4L112"
        Me.tb4L112.Size = New System.Drawing.Size(58, 22)
        Me.tb4L112.TabIndex = 37
        '
        'tb4L111
        '
        Me.tb4L111.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L111.Location = New System.Drawing.Point(250, 374)
        Me.tb4L111.Name = "tb4L111"
        Me.tb4L111.Size = New System.Drawing.Size(58, 22)
        Me.tb4L111.TabIndex = 36
        '
        'Label269
        '
        Me.Label269.Location = New System.Drawing.Point(39, 377)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(199, 19)
        Me.Label269.TabIndex = 217
        Me.Label269.Text = "without Temperature:"
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4L103
        '
        Me.tb4L103.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L103.Location = New System.Drawing.Point(402, 347)
        Me.tb4L103.Name = "tb4L103"
        Me.tb4L103.Size = New System.Drawing.Size(58, 22)
        Me.tb4L103.TabIndex = 35
        '
        'tb4L102
        '
        Me.tb4L102.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L102.Location = New System.Drawing.Point(327, 347)
        Me.tb4L102.Name = "tb4L102"
        Me.tb4L102.Size = New System.Drawing.Size(58, 22)
        Me.tb4L102.TabIndex = 34
        '
        'tb4L101
        '
        Me.tb4L101.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L101.Location = New System.Drawing.Point(250, 347)
        Me.tb4L101.Name = "tb4L101"
        Me.tb4L101.Size = New System.Drawing.Size(58, 22)
        Me.tb4L101.TabIndex = 33
        '
        'tb4L93
        '
        Me.tb4L93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L93.Location = New System.Drawing.Point(402, 320)
        Me.tb4L93.Name = "tb4L93"
        Me.tb4L93.Size = New System.Drawing.Size(58, 22)
        Me.tb4L93.TabIndex = 32
        '
        'tb4L92
        '
        Me.tb4L92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L92.Location = New System.Drawing.Point(327, 320)
        Me.tb4L92.Name = "tb4L92"
        Me.tb4L92.Size = New System.Drawing.Size(58, 22)
        Me.tb4L92.TabIndex = 31
        '
        'tb4L91
        '
        Me.tb4L91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L91.Location = New System.Drawing.Point(250, 320)
        Me.tb4L91.Name = "tb4L91"
        Me.tb4L91.Size = New System.Drawing.Size(58, 22)
        Me.tb4L91.TabIndex = 30
        '
        'Label273
        '
        Me.Label273.Location = New System.Drawing.Point(58, 350)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(179, 19)
        Me.Label273.TabIndex = 210
        Me.Label273.Text = "with Temperature Contr.:"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label274
        '
        Me.Label274.Location = New System.Drawing.Point(61, 323)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(177, 19)
        Me.Label274.TabIndex = 209
        Me.Label274.Text = "with Temperature Exp.:"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(4, 323)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(34, 16)
        Me.Label266.TabIndex = 208
        Me.Label266.Text = "Soil:"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(413, 47)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(32, 16)
        Me.Label238.TabIndex = 207
        Me.Label238.Text = "(kN)"
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(345, 47)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(32, 16)
        Me.Label254.TabIndex = 206
        Me.Label254.Text = "(kN)"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(261, 47)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(47, 16)
        Me.Label259.TabIndex = 205
        Me.Label259.Text = "(kN.m)"
        Me.Label259.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb4L53
        '
        Me.tb4L53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L53.Location = New System.Drawing.Point(402, 175)
        Me.tb4L53.Name = "tb4L53"
        Me.tb4L53.Size = New System.Drawing.Size(58, 22)
        Me.tb4L53.TabIndex = 15
        '
        'tb4L52
        '
        Me.tb4L52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L52.Location = New System.Drawing.Point(327, 175)
        Me.tb4L52.Name = "tb4L52"
        Me.tb4L52.Size = New System.Drawing.Size(58, 22)
        Me.tb4L52.TabIndex = 14
        '
        'tb4L51
        '
        Me.tb4L51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L51.Location = New System.Drawing.Point(250, 175)
        Me.tb4L51.Name = "tb4L51"
        Me.tb4L51.Size = New System.Drawing.Size(58, 22)
        Me.tb4L51.TabIndex = 13
        '
        'Label260
        '
        Me.Label260.Location = New System.Drawing.Point(42, 178)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(196, 19)
        Me.Label260.TabIndex = 199
        Me.Label260.Text = "Thermal Gradient (winter-neg.):"
        Me.Label260.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4L43
        '
        Me.tb4L43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L43.Location = New System.Drawing.Point(402, 148)
        Me.tb4L43.Name = "tb4L43"
        Me.tb4L43.Size = New System.Drawing.Size(58, 22)
        Me.tb4L43.TabIndex = 12
        '
        'tb4L42
        '
        Me.tb4L42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L42.Location = New System.Drawing.Point(327, 148)
        Me.tb4L42.Name = "tb4L42"
        Me.tb4L42.Size = New System.Drawing.Size(58, 22)
        Me.tb4L42.TabIndex = 11
        '
        'tb4L41
        '
        Me.tb4L41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L41.Location = New System.Drawing.Point(250, 148)
        Me.tb4L41.Name = "tb4L41"
        Me.tb4L41.Size = New System.Drawing.Size(58, 22)
        Me.tb4L41.TabIndex = 10
        '
        'tb4L33
        '
        Me.tb4L33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L33.Location = New System.Drawing.Point(402, 121)
        Me.tb4L33.Name = "tb4L33"
        Me.tb4L33.Size = New System.Drawing.Size(58, 22)
        Me.tb4L33.TabIndex = 9
        '
        'tb4L32
        '
        Me.tb4L32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L32.Location = New System.Drawing.Point(327, 121)
        Me.tb4L32.Name = "tb4L32"
        Me.tb4L32.Size = New System.Drawing.Size(58, 22)
        Me.tb4L32.TabIndex = 8
        '
        'tb4L31
        '
        Me.tb4L31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L31.Location = New System.Drawing.Point(250, 121)
        Me.tb4L31.Name = "tb4L31"
        Me.tb4L31.Size = New System.Drawing.Size(58, 22)
        Me.tb4L31.TabIndex = 7
        '
        'Label261
        '
        Me.Label261.Location = New System.Drawing.Point(42, 151)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(196, 19)
        Me.Label261.TabIndex = 192
        Me.Label261.Text = "Thermal Gradient (winter-pos.):"
        Me.Label261.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label262
        '
        Me.Label262.Location = New System.Drawing.Point(39, 124)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(199, 19)
        Me.Label262.TabIndex = 191
        Me.Label262.Text = "Thermal Gradient (summer):"
        Me.Label262.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4L23
        '
        Me.tb4L23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L23.Location = New System.Drawing.Point(402, 94)
        Me.tb4L23.Name = "tb4L23"
        Me.tb4L23.Size = New System.Drawing.Size(58, 22)
        Me.tb4L23.TabIndex = 6
        '
        'tb4L22
        '
        Me.tb4L22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L22.Location = New System.Drawing.Point(327, 94)
        Me.tb4L22.Name = "tb4L22"
        Me.tb4L22.Size = New System.Drawing.Size(58, 22)
        Me.tb4L22.TabIndex = 5
        '
        'tb4L21
        '
        Me.tb4L21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L21.Location = New System.Drawing.Point(250, 94)
        Me.tb4L21.Name = "tb4L21"
        Me.tb4L21.Size = New System.Drawing.Size(58, 22)
        Me.tb4L21.TabIndex = 4
        '
        'tb4L13
        '
        Me.tb4L13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L13.Location = New System.Drawing.Point(402, 67)
        Me.tb4L13.Name = "tb4L13"
        Me.tb4L13.Size = New System.Drawing.Size(58, 22)
        Me.tb4L13.TabIndex = 3
        '
        'tb4L12
        '
        Me.tb4L12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L12.Location = New System.Drawing.Point(327, 67)
        Me.tb4L12.Name = "tb4L12"
        Me.tb4L12.Size = New System.Drawing.Size(58, 22)
        Me.tb4L12.TabIndex = 2
        '
        'tb4L11
        '
        Me.tb4L11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L11.Location = New System.Drawing.Point(250, 67)
        Me.tb4L11.Name = "tb4L11"
        Me.tb4L11.Size = New System.Drawing.Size(58, 22)
        Me.tb4L11.TabIndex = 1
        '
        'Label263
        '
        Me.Label263.Location = New System.Drawing.Point(58, 97)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(179, 19)
        Me.Label263.TabIndex = 184
        Me.Label263.Text = "Thermal Contraction:"
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label264
        '
        Me.Label264.Location = New System.Drawing.Point(106, 70)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(132, 19)
        Me.Label264.TabIndex = 183
        Me.Label264.Text = "Thermal Expansion:"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(4, 70)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(21, 16)
        Me.Label265.TabIndex = 182
        Me.Label265.Text = "K:"
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(411, 30)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(37, 16)
        Me.Label270.TabIndex = 173
        Me.Label270.Text = "Axial"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(339, 30)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(42, 16)
        Me.Label271.TabIndex = 172
        Me.Label271.Text = "Shear"
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(258, 30)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(55, 16)
        Me.Label272.TabIndex = 171
        Me.Label272.Text = "Moment"
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdSyncL4
        '
        Me.cmdSyncL4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncL4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncL4.Enabled = False
        Me.cmdSyncL4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncL4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncL4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncL4.Location = New System.Drawing.Point(10, 552)
        Me.cmdSyncL4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncL4.Name = "cmdSyncL4"
        Me.cmdSyncL4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncL4.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncL4.TabIndex = 23
        Me.cmdSyncL4.Text = "Synchronize"
        Me.cmdSyncL4.UseVisualStyleBackColor = False
        '
        'lbL4Status
        '
        Me.lbL4Status.BackColor = System.Drawing.SystemColors.Control
        Me.lbL4Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbL4Status.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lbL4Status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbL4Status.Location = New System.Drawing.Point(127, 559)
        Me.lbL4Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbL4Status.Name = "lbL4Status"
        Me.lbL4Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbL4Status.Size = New System.Drawing.Size(582, 21)
        Me.lbL4Status.TabIndex = 117
        '
        'Loads5Tab
        '
        Me.Loads5Tab.Controls.Add(Me.cmdSyncL5)
        Me.Loads5Tab.Controls.Add(Me.lbL5Status)
        Me.Loads5Tab.Controls.Add(Me.GroupBox5)
        Me.Loads5Tab.Location = New System.Drawing.Point(4, 53)
        Me.Loads5Tab.Name = "Loads5Tab"
        Me.Loads5Tab.Padding = New System.Windows.Forms.Padding(3)
        Me.Loads5Tab.Size = New System.Drawing.Size(722, 590)
        Me.Loads5Tab.TabIndex = 16
        Me.Loads5Tab.Text = "Loads 5"
        Me.Loads5Tab.UseVisualStyleBackColor = True
        '
        'cmdSyncL5
        '
        Me.cmdSyncL5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncL5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncL5.Enabled = False
        Me.cmdSyncL5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncL5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncL5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncL5.Location = New System.Drawing.Point(11, 551)
        Me.cmdSyncL5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncL5.Name = "cmdSyncL5"
        Me.cmdSyncL5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncL5.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncL5.TabIndex = 118
        Me.cmdSyncL5.Text = "Synchronize"
        Me.cmdSyncL5.UseVisualStyleBackColor = False
        '
        'lbL5Status
        '
        Me.lbL5Status.BackColor = System.Drawing.SystemColors.Control
        Me.lbL5Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbL5Status.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lbL5Status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbL5Status.Location = New System.Drawing.Point(128, 558)
        Me.lbL5Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbL5Status.Name = "lbL5Status"
        Me.lbL5Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbL5Status.Size = New System.Drawing.Size(582, 21)
        Me.lbL5Status.TabIndex = 119
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.tb5L43)
        Me.GroupBox5.Controls.Add(Me.tb5L42)
        Me.GroupBox5.Controls.Add(Me.tb5L41)
        Me.GroupBox5.Controls.Add(Me.tb5L33)
        Me.GroupBox5.Controls.Add(Me.tb5L32)
        Me.GroupBox5.Controls.Add(Me.tb5L31)
        Me.GroupBox5.Controls.Add(Me.Label304)
        Me.GroupBox5.Controls.Add(Me.Label305)
        Me.GroupBox5.Controls.Add(Me.Label306)
        Me.GroupBox5.Controls.Add(Me.tb4L153)
        Me.GroupBox5.Controls.Add(Me.tb4L152)
        Me.GroupBox5.Controls.Add(Me.tb4L151)
        Me.GroupBox5.Controls.Add(Me.tb4L143)
        Me.GroupBox5.Controls.Add(Me.tb4L142)
        Me.GroupBox5.Controls.Add(Me.tb4L141)
        Me.GroupBox5.Controls.Add(Me.Label277)
        Me.GroupBox5.Controls.Add(Me.Label278)
        Me.GroupBox5.Controls.Add(Me.Label279)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(705, 388)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Total Superstructure Forces (cont'd)"
        '
        'tb5L43
        '
        Me.tb5L43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5L43.Location = New System.Drawing.Point(404, 152)
        Me.tb5L43.Name = "tb5L43"
        Me.tb5L43.Size = New System.Drawing.Size(58, 22)
        Me.tb5L43.TabIndex = 252
        '
        'tb5L42
        '
        Me.tb5L42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5L42.Location = New System.Drawing.Point(329, 152)
        Me.tb5L42.Name = "tb5L42"
        Me.tb5L42.Size = New System.Drawing.Size(58, 22)
        Me.tb5L42.TabIndex = 251
        '
        'tb5L41
        '
        Me.tb5L41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5L41.Location = New System.Drawing.Point(252, 152)
        Me.tb5L41.Name = "tb5L41"
        Me.tb5L41.Size = New System.Drawing.Size(58, 22)
        Me.tb5L41.TabIndex = 250
        '
        'tb5L33
        '
        Me.tb5L33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5L33.Location = New System.Drawing.Point(404, 125)
        Me.tb5L33.Name = "tb5L33"
        Me.tb5L33.Size = New System.Drawing.Size(58, 22)
        Me.tb5L33.TabIndex = 249
        '
        'tb5L32
        '
        Me.tb5L32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5L32.Location = New System.Drawing.Point(329, 125)
        Me.tb5L32.Name = "tb5L32"
        Me.tb5L32.Size = New System.Drawing.Size(58, 22)
        Me.tb5L32.TabIndex = 248
        '
        'tb5L31
        '
        Me.tb5L31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5L31.Location = New System.Drawing.Point(252, 125)
        Me.tb5L31.Name = "tb5L31"
        Me.tb5L31.Size = New System.Drawing.Size(58, 22)
        Me.tb5L31.TabIndex = 247
        '
        'Label304
        '
        Me.Label304.Location = New System.Drawing.Point(133, 155)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(106, 19)
        Me.Label304.TabIndex = 255
        Me.Label304.Text = "Neg. Moment:"
        Me.Label304.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label305
        '
        Me.Label305.Location = New System.Drawing.Point(145, 128)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(95, 19)
        Me.Label305.TabIndex = 254
        Me.Label305.Text = "Pos. Moment:"
        Me.Label305.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(67, 125)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(78, 16)
        Me.Label306.TabIndex = 253
        Me.Label306.Text = "Earthquake:"
        '
        'tb4L153
        '
        Me.tb4L153.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L153.Location = New System.Drawing.Point(404, 63)
        Me.tb4L153.Name = "tb4L153"
        Me.tb4L153.Size = New System.Drawing.Size(58, 22)
        Me.tb4L153.TabIndex = 243
        '
        'tb4L152
        '
        Me.tb4L152.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L152.Location = New System.Drawing.Point(329, 63)
        Me.tb4L152.Name = "tb4L152"
        Me.tb4L152.Size = New System.Drawing.Size(58, 22)
        Me.tb4L152.TabIndex = 242
        '
        'tb4L151
        '
        Me.tb4L151.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L151.Location = New System.Drawing.Point(252, 63)
        Me.tb4L151.Name = "tb4L151"
        Me.tb4L151.Size = New System.Drawing.Size(58, 22)
        Me.tb4L151.TabIndex = 241
        '
        'tb4L143
        '
        Me.tb4L143.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L143.Location = New System.Drawing.Point(404, 36)
        Me.tb4L143.Name = "tb4L143"
        Me.tb4L143.Size = New System.Drawing.Size(58, 22)
        Me.tb4L143.TabIndex = 240
        '
        'tb4L142
        '
        Me.tb4L142.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L142.Location = New System.Drawing.Point(329, 36)
        Me.tb4L142.Name = "tb4L142"
        Me.tb4L142.Size = New System.Drawing.Size(58, 22)
        Me.tb4L142.TabIndex = 239
        '
        'tb4L141
        '
        Me.tb4L141.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4L141.Location = New System.Drawing.Point(252, 36)
        Me.tb4L141.Name = "tb4L141"
        Me.tb4L141.Size = New System.Drawing.Size(58, 22)
        Me.tb4L141.TabIndex = 238
        '
        'Label277
        '
        Me.Label277.Location = New System.Drawing.Point(133, 66)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(106, 19)
        Me.Label277.TabIndex = 246
        Me.Label277.Text = "Neg. Moment:"
        Me.Label277.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label278
        '
        Me.Label278.Location = New System.Drawing.Point(145, 39)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(95, 19)
        Me.Label278.TabIndex = 245
        Me.Label278.Text = "Pos. Moment:"
        Me.Label278.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(6, 39)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(139, 16)
        Me.Label279.TabIndex = 244
        Me.Label279.Text = "Differential Settlement:"
        '
        'Design1Tab
        '
        Me.Design1Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Design1Tab.Controls.Add(Me.GroupBox4)
        Me.Design1Tab.Controls.Add(Me.cmdSyncD1)
        Me.Design1Tab.Controls.Add(Me.lb3_7)
        Me.Design1Tab.Controls.Add(Me.gbGirderMid)
        Me.Design1Tab.Location = New System.Drawing.Point(4, 53)
        Me.Design1Tab.Name = "Design1Tab"
        Me.Design1Tab.Size = New System.Drawing.Size(722, 590)
        Me.Design1Tab.TabIndex = 8
        Me.Design1Tab.Text = "Design 1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tb1D10a)
        Me.GroupBox4.Controls.Add(Me.Label109)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 13)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(699, 55)
        Me.GroupBox4.TabIndex = 121
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Loads 5 continued"
        '
        'tb1D10a
        '
        Me.tb1D10a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D10a.Location = New System.Drawing.Point(247, 21)
        Me.tb1D10a.Name = "tb1D10a"
        Me.tb1D10a.Size = New System.Drawing.Size(75, 22)
        Me.tb1D10a.TabIndex = 1
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(76, 24)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(165, 16)
        Me.Label109.TabIndex = 152
        Me.Label109.Text = "RH as per cl.8.7.4.3.2 (%):"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdSyncD1
        '
        Me.cmdSyncD1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncD1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncD1.Enabled = False
        Me.cmdSyncD1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncD1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncD1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncD1.Location = New System.Drawing.Point(13, 551)
        Me.cmdSyncD1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncD1.Name = "cmdSyncD1"
        Me.cmdSyncD1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncD1.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncD1.TabIndex = 19
        Me.cmdSyncD1.Text = "Synchronize"
        Me.cmdSyncD1.UseVisualStyleBackColor = False
        '
        'lb3_7
        '
        Me.lb3_7.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_7.Location = New System.Drawing.Point(139, 554)
        Me.lb3_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_7.Name = "lb3_7"
        Me.lb3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_7.Size = New System.Drawing.Size(575, 21)
        Me.lb3_7.TabIndex = 108
        '
        'gbGirderMid
        '
        Me.gbGirderMid.Controls.Add(Me.tb1D2)
        Me.gbGirderMid.Controls.Add(Me.Label309)
        Me.gbGirderMid.Controls.Add(Me.Label308)
        Me.gbGirderMid.Controls.Add(Me.cb1D1)
        Me.gbGirderMid.Controls.Add(Me.tb1D12b)
        Me.gbGirderMid.Controls.Add(Me.Label105)
        Me.gbGirderMid.Controls.Add(Me.tb1D11b)
        Me.gbGirderMid.Controls.Add(Me.Label106)
        Me.gbGirderMid.Controls.Add(Me.tb1D10b)
        Me.gbGirderMid.Controls.Add(Me.Label107)
        Me.gbGirderMid.Controls.Add(Me.Label108)
        Me.gbGirderMid.Controls.Add(Me.Label104)
        Me.gbGirderMid.Controls.Add(Me.Label103)
        Me.gbGirderMid.Controls.Add(Me.tb1D9b)
        Me.gbGirderMid.Controls.Add(Me.Label95)
        Me.gbGirderMid.Controls.Add(Me.tb1D9a)
        Me.gbGirderMid.Controls.Add(Me.Label96)
        Me.gbGirderMid.Controls.Add(Me.tb1D8b)
        Me.gbGirderMid.Controls.Add(Me.Label97)
        Me.gbGirderMid.Controls.Add(Me.tb1D8a)
        Me.gbGirderMid.Controls.Add(Me.Label98)
        Me.gbGirderMid.Controls.Add(Me.tb1D7b)
        Me.gbGirderMid.Controls.Add(Me.Label99)
        Me.gbGirderMid.Controls.Add(Me.Label100)
        Me.gbGirderMid.Controls.Add(Me.tb1D7a)
        Me.gbGirderMid.Controls.Add(Me.Label101)
        Me.gbGirderMid.Controls.Add(Me.Label102)
        Me.gbGirderMid.Controls.Add(Me.tb1D6b)
        Me.gbGirderMid.Controls.Add(Me.Label93)
        Me.gbGirderMid.Controls.Add(Me.tb1D6a)
        Me.gbGirderMid.Controls.Add(Me.Label94)
        Me.gbGirderMid.Controls.Add(Me.tb1D5b)
        Me.gbGirderMid.Controls.Add(Me.Label89)
        Me.gbGirderMid.Controls.Add(Me.tb1D5a)
        Me.gbGirderMid.Controls.Add(Me.Label92)
        Me.gbGirderMid.Controls.Add(Me.Label87)
        Me.gbGirderMid.Controls.Add(Me.tb1D4b)
        Me.gbGirderMid.Controls.Add(Me.Label74)
        Me.gbGirderMid.Controls.Add(Me.Label85)
        Me.gbGirderMid.Controls.Add(Me.tb1D4a)
        Me.gbGirderMid.Controls.Add(Me.Label19)
        Me.gbGirderMid.Controls.Add(Me.Label73)
        Me.gbGirderMid.Location = New System.Drawing.Point(9, 74)
        Me.gbGirderMid.Name = "gbGirderMid"
        Me.gbGirderMid.Size = New System.Drawing.Size(699, 471)
        Me.gbGirderMid.TabIndex = 106
        Me.gbGirderMid.TabStop = False
        Me.gbGirderMid.Text = "Girder at Midspan"
        '
        'tb1D2
        '
        Me.tb1D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D2.Location = New System.Drawing.Point(348, 51)
        Me.tb1D2.Name = "tb1D2"
        Me.tb1D2.Size = New System.Drawing.Size(75, 22)
        Me.tb1D2.TabIndex = 3
        '
        'Label309
        '
        Me.Label309.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label309.Location = New System.Drawing.Point(45, 54)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(297, 16)
        Me.Label309.TabIndex = 152
        Me.Label309.Text = "Effective % of Strand Area:"
        Me.Label309.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label308
        '
        Me.Label308.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label308.ForeColor = System.Drawing.Color.Red
        Me.Label308.Location = New System.Drawing.Point(51, 83)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(530, 20)
        Me.Label308.TabIndex = 151
        Me.Label308.Text = "NOTE:  All web strands whether draped or straight are to be input as Draped Stran" &
    "ds"
        '
        'cb1D1
        '
        Me.cb1D1.FormattingEnabled = True
        Me.cb1D1.Items.AddRange(New Object() {"Dia: 12.7      Area: 98.7", "Dia:  13.0     Area: 107.7", "Dia. 15.24    Area: 140"})
        Me.cb1D1.Location = New System.Drawing.Point(348, 21)
        Me.cb1D1.Name = "cb1D1"
        Me.cb1D1.Size = New System.Drawing.Size(172, 24)
        Me.cb1D1.TabIndex = 2
        '
        'tb1D12b
        '
        Me.tb1D12b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D12b.Location = New System.Drawing.Point(548, 437)
        Me.tb1D12b.Name = "tb1D12b"
        Me.tb1D12b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D12b.TabIndex = 18
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(400, 440)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(142, 16)
        Me.Label105.TabIndex = 150
        Me.Label105.Text = "Group 3:"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb1D11b
        '
        Me.tb1D11b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D11b.Location = New System.Drawing.Point(548, 409)
        Me.tb1D11b.Name = "tb1D11b"
        Me.tb1D11b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D11b.TabIndex = 17
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(400, 412)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(142, 16)
        Me.Label106.TabIndex = 148
        Me.Label106.Text = "Group 2:"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb1D10b
        '
        Me.tb1D10b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D10b.Location = New System.Drawing.Point(548, 381)
        Me.tb1D10b.Name = "tb1D10b"
        Me.tb1D10b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D10b.TabIndex = 16
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.SystemColors.Control
        Me.Label107.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(345, 359)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label107.Size = New System.Drawing.Size(264, 19)
        Me.Label107.TabIndex = 146
        Me.Label107.Text = "Vertical Spacing of Draped Strands (cm)"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(400, 384)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(142, 16)
        Me.Label108.TabIndex = 145
        Me.Label108.Text = "Group 1:"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(99, 270)
        Me.Label104.Name = "Label104"
    End Sub
End Class
