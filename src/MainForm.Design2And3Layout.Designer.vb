Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeDesign2And3Layout()
        Me.Label104.Size = New System.Drawing.Size(142, 16)
        Me.Label104.TabIndex = 144
        Me.Label104.Text = "Layer 1:"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label103.BackColor = System.Drawing.SystemColors.Control
        Me.Label103.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.Location = New System.Drawing.Point(230, 226)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label103.Size = New System.Drawing.Size(290, 19)
        Me.Label103.TabIndex = 143
        Me.Label103.Text = "Distance from Girder Bottom to Centroid of:"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D9b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D9b.Location = New System.Drawing.Point(548, 323)
        Me.tb1D9b.Name = "tb1D9b"
        Me.tb1D9b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D9b.TabIndex = 15
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(400, 326)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(142, 16)
        Me.Label95.TabIndex = 141
        Me.Label95.Text = "Group 3:"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D9a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D9a.Location = New System.Drawing.Point(247, 323)
        Me.tb1D9a.Name = "tb1D9a"
        Me.tb1D9a.Size = New System.Drawing.Size(75, 22)
        Me.tb1D9a.TabIndex = 14
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(99, 326)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(142, 16)
        Me.Label96.TabIndex = 139
        Me.Label96.Text = "Layer 3:"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D8b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D8b.Location = New System.Drawing.Point(548, 295)
        Me.tb1D8b.Name = "tb1D8b"
        Me.tb1D8b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D8b.TabIndex = 13
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(400, 298)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(142, 16)
        Me.Label97.TabIndex = 137
        Me.Label97.Text = "Group 2:"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D8a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D8a.Location = New System.Drawing.Point(247, 295)
        Me.tb1D8a.Name = "tb1D8a"
        Me.tb1D8a.Size = New System.Drawing.Size(75, 22)
        Me.tb1D8a.TabIndex = 12
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(99, 298)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(142, 16)
        Me.Label98.TabIndex = 135
        Me.Label98.Text = "Layer 2:"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D7b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D7b.Location = New System.Drawing.Point(548, 267)
        Me.tb1D7b.Name = "tb1D7b"
        Me.tb1D7b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D7b.TabIndex = 11
        Me.Label99.BackColor = System.Drawing.SystemColors.Control
        Me.Label99.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(397, 245)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label99.Size = New System.Drawing.Size(212, 19)
        Me.Label99.TabIndex = 133
        Me.Label99.Text = "First Draped Strand in Group (cm)"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(400, 270)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(142, 16)
        Me.Label100.TabIndex = 132
        Me.Label100.Text = "Group 1:"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D7a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D7a.Location = New System.Drawing.Point(247, 267)
        Me.tb1D7a.Name = "tb1D7a"
        Me.tb1D7a.Size = New System.Drawing.Size(75, 22)
        Me.tb1D7a.TabIndex = 10
        Me.Label101.BackColor = System.Drawing.SystemColors.Control
        Me.Label101.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(130, 245)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label101.Size = New System.Drawing.Size(177, 19)
        Me.Label101.TabIndex = 130
        Me.Label101.Text = "Straight Strands (cm)"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(99, 248)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(142, 16)
        Me.Label102.TabIndex = 129
        Me.Label102.Text = "Layer 1:"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D6b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D6b.Location = New System.Drawing.Point(548, 191)
        Me.tb1D6b.Name = "tb1D6b"
        Me.tb1D6b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D6b.TabIndex = 9
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(400, 194)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(142, 16)
        Me.Label93.TabIndex = 127
        Me.Label93.Text = "Group 3:"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D6a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D6a.Location = New System.Drawing.Point(247, 191)
        Me.tb1D6a.Name = "tb1D6a"
        Me.tb1D6a.Size = New System.Drawing.Size(75, 22)
        Me.tb1D6a.TabIndex = 8
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(99, 194)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(142, 16)
        Me.Label94.TabIndex = 125
        Me.Label94.Text = "Layer 3:"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D5b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D5b.Location = New System.Drawing.Point(548, 163)
        Me.tb1D5b.Name = "tb1D5b"
        Me.tb1D5b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D5b.TabIndex = 7
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(400, 166)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(142, 16)
        Me.Label89.TabIndex = 123
        Me.Label89.Text = "Group 2:"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D5a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D5a.Location = New System.Drawing.Point(247, 163)
        Me.tb1D5a.Name = "tb1D5a"
        Me.tb1D5a.Size = New System.Drawing.Size(75, 22)
        Me.tb1D5a.TabIndex = 6
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(99, 166)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(142, 16)
        Me.Label92.TabIndex = 121
        Me.Label92.Text = "Layer 2:"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(51, 24)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(297, 16)
        Me.Label87.TabIndex = 112
        Me.Label87.Text = "Strand Diameter (mm) and Area (mm²):"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D4b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D4b.Location = New System.Drawing.Point(548, 135)
        Me.tb1D4b.Name = "tb1D4b"
        Me.tb1D4b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D4b.TabIndex = 5
        Me.Label74.BackColor = System.Drawing.SystemColors.Control
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(400, 113)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label74.Size = New System.Drawing.Size(209, 19)
        Me.Label74.TabIndex = 110
        Me.Label74.Text = "Number of  Draped Strands"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(400, 138)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(142, 16)
        Me.Label85.TabIndex = 109
        Me.Label85.Text = "Group 1:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tb1D4a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D4a.Location = New System.Drawing.Point(247, 135)
        Me.tb1D4a.Name = "tb1D4a"
        Me.tb1D4a.Size = New System.Drawing.Size(75, 22)
        Me.tb1D4a.TabIndex = 4
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(99, 113)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(209, 19)
        Me.Label19.TabIndex = 107
        Me.Label19.Text = "Number of Straight Strands"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(99, 138)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(142, 16)
        Me.Label73.TabIndex = 106
        Me.Label73.Text = "Layer 1:"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Design2Tab
        '
        Me.Design2Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Design2Tab.Controls.Add(Me.cmdSyncD2)
        Me.Design2Tab.Controls.Add(Me.gbJacking)
        Me.Design2Tab.Controls.Add(Me.gbHolddown)
        Me.Design2Tab.Controls.Add(Me.gbGirderEnd)
        Me.Design2Tab.Controls.Add(Me.lb3_8)
        Me.Design2Tab.Location = New System.Drawing.Point(4, 53)
        Me.Design2Tab.Name = "Design2Tab"
        Me.Design2Tab.Size = New System.Drawing.Size(722, 590)
        Me.Design2Tab.TabIndex = 9
        Me.Design2Tab.Text = "Design 2"
        '
        'cmdSyncD2
        '
        Me.cmdSyncD2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncD2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncD2.Enabled = False
        Me.cmdSyncD2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncD2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncD2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncD2.Location = New System.Drawing.Point(9, 552)
        Me.cmdSyncD2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncD2.Name = "cmdSyncD2"
        Me.cmdSyncD2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncD2.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncD2.TabIndex = 177
        Me.cmdSyncD2.Text = "Synchronize"
        Me.cmdSyncD2.UseVisualStyleBackColor = False
        '
        'gbJacking
        '
        Me.gbJacking.Controls.Add(Me.Label311)
        Me.gbJacking.Controls.Add(Me.tb1D3b)
        Me.gbJacking.Controls.Add(Me.Label90)
        Me.gbJacking.Controls.Add(Me.tb1D3a)
        Me.gbJacking.Controls.Add(Me.Label91)
        Me.gbJacking.Location = New System.Drawing.Point(9, 473)
        Me.gbJacking.Name = "gbJacking"
        Me.gbJacking.Size = New System.Drawing.Size(704, 72)
        Me.gbJacking.TabIndex = 176
        Me.gbJacking.TabStop = False
        Me.gbJacking.Text = ChrW(160) & "Prestress Jacking Force (% of fpu)"
        '
        'Label311
        '
        Me.Label311.BackColor = System.Drawing.SystemColors.Control
        Me.Label311.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label311.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label311.ForeColor = System.Drawing.Color.Red
        Me.Label311.Location = New System.Drawing.Point(258, 15)
        Me.Label311.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label311.Name = "Label311"
        Me.Label311.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label311.Size = New System.Drawing.Size(322, 21)
        Me.Label311.TabIndex = 193
        '
        'tb1D3b
        '
        Me.tb1D3b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D3b.Location = New System.Drawing.Point(559, 43)
        Me.tb1D3b.Name = "tb1D3b"
        Me.tb1D3b.Size = New System.Drawing.Size(75, 22)
        Me.tb1D3b.TabIndex = 18
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(411, 46)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(142, 16)
        Me.Label90.TabIndex = 123
        Me.Label90.Text = "Maximum (<=75):"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb1D3a
        '
        Me.tb1D3a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1D3a.Location = New System.Drawing.Point(258, 43)
        Me.tb1D3a.Name = "tb1D3a"
        Me.tb1D3a.Size = New System.Drawing.Size(75, 22)
        Me.tb1D3a.TabIndex = 17
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.SystemColors.Control
        Me.Label91.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(153, 46)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label91.Size = New System.Drawing.Size(99, 19)
        Me.Label91.TabIndex = 122
        Me.Label91.Text = "Minimum:"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbHolddown
        '
        Me.gbHolddown.Controls.Add(Me.Label121)
        Me.gbHolddown.Controls.Add(Me.Label122)
        Me.gbHolddown.Controls.Add(Me.tb2D8)
        Me.gbHolddown.Controls.Add(Me.Label123)
        Me.gbHolddown.Controls.Add(Me.tb2D7)
        Me.gbHolddown.Controls.Add(Me.Label124)
        Me.gbHolddown.Controls.Add(Me.tb2D6)
        Me.gbHolddown.Controls.Add(Me.tb2D9)
        Me.gbHolddown.Controls.Add(Me.Label125)
        Me.gbHolddown.Location = New System.Drawing.Point(9, 310)
        Me.gbHolddown.Name = "gbHolddown"
        Me.gbHolddown.Size = New System.Drawing.Size(705, 163)
        Me.gbHolddown.TabIndex = 174
        Me.gbHolddown.TabStop = False
        Me.gbHolddown.Text = "Hold-down"
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(250, 43)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(142, 16)
        Me.Label121.TabIndex = 193
        Me.Label121.Text = "Group 1:"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.SystemColors.Control
        Me.Label122.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label122.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label122.Location = New System.Drawing.Point(141, 16)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label122.Size = New System.Drawing.Size(413, 21)
        Me.Label122.TabIndex = 192
        Me.Label122.Text = "Distance from Girder End to Hold-down Point (m) "
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D8
        '
        Me.tb2D8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D8.Location = New System.Drawing.Point(398, 96)
        Me.tb2D8.Name = "tb2D8"
        Me.tb2D8.Size = New System.Drawing.Size(75, 22)
        Me.tb2D8.TabIndex = 15
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(250, 99)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(142, 16)
        Me.Label123.TabIndex = 191
        Me.Label123.Text = "Group 3:"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D7
        '
        Me.tb2D7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D7.Location = New System.Drawing.Point(398, 68)
        Me.tb2D7.Name = "tb2D7"
        Me.tb2D7.Size = New System.Drawing.Size(75, 22)
        Me.tb2D7.TabIndex = 14
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(250, 71)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(142, 16)
        Me.Label124.TabIndex = 190
        Me.Label124.Text = "Group 2:"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D6
        '
        Me.tb2D6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D6.Location = New System.Drawing.Point(398, 40)
        Me.tb2D6.Name = "tb2D6"
        Me.tb2D6.Size = New System.Drawing.Size(75, 22)
        Me.tb2D6.TabIndex = 13
        '
        'tb2D9
        '
        Me.tb2D9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D9.Location = New System.Drawing.Point(398, 128)
        Me.tb2D9.Name = "tb2D9"
        Me.tb2D9.Size = New System.Drawing.Size(75, 22)
        Me.tb2D9.TabIndex = 16
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(31, 131)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(361, 16)
        Me.Label125.TabIndex = 184
        Me.Label125.Text = "Maximum Resisting Hold-down Force (kN):"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbGirderEnd
        '
        Me.gbGirderEnd.Controls.Add(Me.tb2DL13)
        Me.gbGirderEnd.Controls.Add(Me.Label66)
        Me.gbGirderEnd.Controls.Add(Me.tb2DL3)
        Me.gbGirderEnd.Controls.Add(Me.Label310)
        Me.gbGirderEnd.Controls.Add(Me.tb2D12)
        Me.gbGirderEnd.Controls.Add(Me.Label162)
        Me.gbGirderEnd.Controls.Add(Me.Label200)
        Me.gbGirderEnd.Controls.Add(Me.Label202)
        Me.gbGirderEnd.Controls.Add(Me.tb2D10)
        Me.gbGirderEnd.Controls.Add(Me.Label128)
        Me.gbGirderEnd.Controls.Add(Me.tb2D11)
        Me.gbGirderEnd.Controls.Add(Me.tb2D13)
        Me.gbGirderEnd.Controls.Add(Me.Label140)
        Me.gbGirderEnd.Controls.Add(Me.Label120)
        Me.gbGirderEnd.Controls.Add(Me.Label113)
        Me.gbGirderEnd.Controls.Add(Me.Label114)
        Me.gbGirderEnd.Controls.Add(Me.tb2D5b)
        Me.gbGirderEnd.Controls.Add(Me.Label115)
        Me.gbGirderEnd.Controls.Add(Me.tb2D5a)
        Me.gbGirderEnd.Controls.Add(Me.Label116)
        Me.gbGirderEnd.Controls.Add(Me.tb2D4b)
        Me.gbGirderEnd.Controls.Add(Me.Label117)
        Me.gbGirderEnd.Controls.Add(Me.tb2D4a)
        Me.gbGirderEnd.Controls.Add(Me.Label118)
        Me.gbGirderEnd.Controls.Add(Me.tb2D3b)
        Me.gbGirderEnd.Controls.Add(Me.Label119)
        Me.gbGirderEnd.Controls.Add(Me.tb2D3a)
        Me.gbGirderEnd.Controls.Add(Me.tb2D2)
        Me.gbGirderEnd.Controls.Add(Me.Label110)
        Me.gbGirderEnd.Controls.Add(Me.tb2D1)
        Me.gbGirderEnd.Controls.Add(Me.Label111)
        Me.gbGirderEnd.Controls.Add(Me.Label112)
        Me.gbGirderEnd.Location = New System.Drawing.Point(9, 3)
        Me.gbGirderEnd.Name = "gbGirderEnd"
        Me.gbGirderEnd.Size = New System.Drawing.Size(704, 306)
        Me.gbGirderEnd.TabIndex = 173
        Me.gbGirderEnd.TabStop = False
        Me.gbGirderEnd.Text = "Girder at End"
        '
        'tb2DL13
        '
        Me.tb2DL13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2DL13.Location = New System.Drawing.Point(559, 91)
        Me.tb2DL13.Name = "tb2DL13"
        Me.tb2DL13.Size = New System.Drawing.Size(75, 22)
        Me.tb2DL13.TabIndex = 211
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(411, 94)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(142, 16)
        Me.Label66.TabIndex = 213
        Me.Label66.Text = "Layer 3:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2DL3
        '
        Me.tb2DL3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2DL3.Location = New System.Drawing.Point(258, 91)
        Me.tb2DL3.Name = "tb2DL3"
        Me.tb2DL3.Size = New System.Drawing.Size(75, 22)
        Me.tb2DL3.TabIndex = 210
        '
        'Label310
        '
        Me.Label310.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label310.Location = New System.Drawing.Point(110, 94)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(142, 16)
        Me.Label310.TabIndex = 212
        Me.Label310.Text = "Layer 3:"
        Me.Label310.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D12
        '
        Me.tb2D12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D12.Location = New System.Drawing.Point(559, 63)
        Me.tb2D12.Name = "tb2D12"
        Me.tb2D12.Size = New System.Drawing.Size(75, 22)
        Me.tb2D12.TabIndex = 4
        '
        'Label162
        '
        Me.Label162.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(411, 66)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(142, 16)
        Me.Label162.TabIndex = 209
        Me.Label162.Text = "Layer 2:"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label200
        '
        Me.Label200.BackColor = System.Drawing.SystemColors.Control
        Me.Label200.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label200.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label200.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label200.Location = New System.Drawing.Point(425, 13)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label200.Size = New System.Drawing.Size(209, 19)
        Me.Label200.TabIndex = 208
        Me.Label200.Text = "Length of Debonding (m);"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label202
        '
        Me.Label202.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.Location = New System.Drawing.Point(411, 38)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(142, 16)
        Me.Label202.TabIndex = 207
        Me.Label202.Text = "Layer 1:"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D10
        '
        Me.tb2D10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D10.Location = New System.Drawing.Point(400, 242)
        Me.tb2D10.Name = "tb2D10"
        Me.tb2D10.Size = New System.Drawing.Size(75, 22)
        Me.tb2D10.TabIndex = 11
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(31, 245)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(361, 16)
        Me.Label128.TabIndex = 204
        Me.Label128.Text = "Distance from Girder End to Construction Supports (m):"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D11
        '
        Me.tb2D11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D11.Location = New System.Drawing.Point(559, 36)
        Me.tb2D11.Name = "tb2D11"
        Me.tb2D11.Size = New System.Drawing.Size(75, 22)
        Me.tb2D11.TabIndex = 3
        '
        'tb2D13
        '
        Me.tb2D13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D13.Location = New System.Drawing.Point(400, 270)
        Me.tb2D13.Name = "tb2D13"
        Me.tb2D13.Size = New System.Drawing.Size(75, 22)
        Me.tb2D13.TabIndex = 12
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(6, 273)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(388, 16)
        Me.Label140.TabIndex = 198
        Me.Label140.Text = "Developed Area of One Stirrup (all legs) in Anchorage Zone (mm²):"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.SystemColors.Control
        Me.Label120.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label120.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label120.Location = New System.Drawing.Point(460, 128)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label120.Size = New System.Drawing.Size(206, 19)
        Me.Label120.TabIndex = 196
        Me.Label120.Text = "Vertical Spacing of Strands (cm)"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(110, 153)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(142, 16)
        Me.Label113.TabIndex = 195
        Me.Label113.Text = "Group 1:"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.SystemColors.Control
        Me.Label114.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label114.Location = New System.Drawing.Point(7, 126)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label114.Size = New System.Drawing.Size(413, 21)
        Me.Label114.TabIndex = 194
        Me.Label114.Text = "Distance from Girder Bottom to Centroid of First Draped Strand (cm) "
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D5b
        '
        Me.tb2D5b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D5b.Location = New System.Drawing.Point(559, 206)
        Me.tb2D5b.Name = "tb2D5b"
        Me.tb2D5b.Size = New System.Drawing.Size(75, 22)
        Me.tb2D5b.TabIndex = 10
        '
        'Label115
        '
        Me.Label115.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(411, 209)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(142, 16)
        Me.Label115.TabIndex = 193
        Me.Label115.Text = "Group 3:"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D5a
        '
        Me.tb2D5a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D5a.Location = New System.Drawing.Point(258, 206)
        Me.tb2D5a.Name = "tb2D5a"
        Me.tb2D5a.Size = New System.Drawing.Size(75, 22)
        Me.tb2D5a.TabIndex = 7
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(110, 209)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(142, 16)
        Me.Label116.TabIndex = 192
        Me.Label116.Text = "Group 3:"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D4b
        '
        Me.tb2D4b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D4b.Location = New System.Drawing.Point(559, 178)
        Me.tb2D4b.Name = "tb2D4b"
        Me.tb2D4b.Size = New System.Drawing.Size(75, 22)
        Me.tb2D4b.TabIndex = 9
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(411, 181)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(142, 16)
        Me.Label117.TabIndex = 191
        Me.Label117.Text = "Group 2:"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D4a
        '
        Me.tb2D4a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D4a.Location = New System.Drawing.Point(258, 178)
        Me.tb2D4a.Name = "tb2D4a"
        Me.tb2D4a.Size = New System.Drawing.Size(75, 22)
        Me.tb2D4a.TabIndex = 6
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(110, 181)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(142, 16)
        Me.Label118.TabIndex = 190
        Me.Label118.Text = "Group 2:"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D3b
        '
        Me.tb2D3b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D3b.Location = New System.Drawing.Point(559, 150)
        Me.tb2D3b.Name = "tb2D3b"
        Me.tb2D3b.Size = New System.Drawing.Size(75, 22)
        Me.tb2D3b.TabIndex = 8
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(411, 153)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(142, 16)
        Me.Label119.TabIndex = 189
        Me.Label119.Text = "Group 1:"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D3a
        '
        Me.tb2D3a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D3a.Location = New System.Drawing.Point(258, 150)
        Me.tb2D3a.Name = "tb2D3a"
        Me.tb2D3a.Size = New System.Drawing.Size(75, 22)
        Me.tb2D3a.TabIndex = 5
        '
        'tb2D2
        '
        Me.tb2D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D2.Location = New System.Drawing.Point(258, 63)
        Me.tb2D2.Name = "tb2D2"
        Me.tb2D2.Size = New System.Drawing.Size(75, 22)
        Me.tb2D2.TabIndex = 2
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(110, 66)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(142, 16)
        Me.Label110.TabIndex = 188
        Me.Label110.Text = "Layer 2:"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2D1
        '
        Me.tb2D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2D1.Location = New System.Drawing.Point(258, 35)
        Me.tb2D1.Name = "tb2D1"
        Me.tb2D1.Size = New System.Drawing.Size(75, 22)
        Me.tb2D1.TabIndex = 1
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.SystemColors.Control
        Me.Label111.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label111.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label111.Location = New System.Drawing.Point(124, 13)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label111.Size = New System.Drawing.Size(209, 19)
        Me.Label111.TabIndex = 187
        Me.Label111.Text = "Number of Debonded Strands"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(110, 38)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(142, 16)
        Me.Label112.TabIndex = 186
        Me.Label112.Text = "Layer 1:"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb3_8
        '
        Me.lb3_8.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_8.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_8.Location = New System.Drawing.Point(137, 548)
        Me.lb3_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_8.Name = "lb3_8"
        Me.lb3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_8.Size = New System.Drawing.Size(578, 32)
        Me.lb3_8.TabIndex = 110
        Me.lb3_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Design3Tab
        '
        Me.Design3Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Design3Tab.Controls.Add(Me.gbVibr)
        Me.Design3Tab.Controls.Add(Me.gbULSMid)
        Me.Design3Tab.Controls.Add(Me.gbTempPre)
        Me.Design3Tab.Controls.Add(Me.cmdSyncD3)
        Me.Design3Tab.Controls.Add(Me.lb3_9)
        Me.Design3Tab.Location = New System.Drawing.Point(4, 53)
        Me.Design3Tab.Name = "Design3Tab"
        Me.Design3Tab.Size = New System.Drawing.Size(722, 590)
        Me.Design3Tab.TabIndex = 10
        Me.Design3Tab.Text = "Design 3"
        '
        'gbVibr
        '
        Me.gbVibr.Controls.Add(Me.Panel2)
        Me.gbVibr.Controls.Add(Me.Label138)
        Me.gbVibr.Controls.Add(Me.Label139)
        Me.gbVibr.Controls.Add(Me.tb3D8)
        Me.gbVibr.Controls.Add(Me.Label137)
        Me.gbVibr.Controls.Add(Me.tb3D7)
        Me.gbVibr.Location = New System.Drawing.Point(9, 323)
        Me.gbVibr.Name = "gbVibr"
        Me.gbVibr.Size = New System.Drawing.Size(703, 191)
        Me.gbVibr.TabIndex = 185
        Me.gbVibr.TabStop = False
        Me.gbVibr.Text = "Vibration"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ob3D3)
        Me.Panel2.Controls.Add(Me.ob3D2)
        Me.Panel2.Controls.Add(Me.ob3D1)
        Me.Panel2.Location = New System.Drawing.Point(396, 90)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(291, 83)
        Me.Panel2.TabIndex = 188
        '
        'ob3D3
        '
        Me.ob3D3.AutoSize = True
        Me.ob3D3.Checked = True
        Me.ob3D3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob3D3.Location = New System.Drawing.Point(3, 54)
        Me.ob3D3.Name = "ob3D3"
        Me.ob3D3.Size = New System.Drawing.Size(128, 20)
        Me.ob3D3.TabIndex = 111
        Me.ob3D3.TabStop = True
        Me.ob3D3.Text = "without sidewalks"
        Me.ob3D3.UseVisualStyleBackColor = True
        '
        'ob3D2
        '
        Me.ob3D2.AutoSize = True
        Me.ob3D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob3D2.Location = New System.Drawing.Point(3, 28)
        Me.ob3D2.Name = "ob3D2"
        Me.ob3D2.Size = New System.Drawing.Size(269, 20)
        Me.ob3D2.TabIndex = 110
        Me.ob3D2.Text = "with sidewalks, occasional pedestrian use"
        Me.ob3D2.UseVisualStyleBackColor = True
        '
        'ob3D1
        '
        Me.ob3D1.AutoSize = True
        Me.ob3D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob3D1.Location = New System.Drawing.Point(3, 2)
        Me.ob3D1.Name = "ob3D1"
        Me.ob3D1.Size = New System.Drawing.Size(253, 20)
        Me.ob3D1.TabIndex = 109
        Me.ob3D1.Text = "with sidewalks, frequent pedestrian use"
        Me.ob3D1.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(33, 24)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(357, 16)
        Me.Label138.TabIndex = 186
        Me.Label138.Text = "Live Load Deflection at FLS (mm):"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label139
        '
        Me.Label139.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(166, 120)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(224, 16)
        Me.Label139.TabIndex = 189
        Me.Label139.Text = "Usage:"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb3D8
        '
        Me.tb3D8.Enabled = False
        Me.tb3D8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3D8.Location = New System.Drawing.Point(396, 49)
        Me.tb3D8.Name = "tb3D8"
        Me.tb3D8.Size = New System.Drawing.Size(75, 22)
        Me.tb3D8.TabIndex = 185
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(33, 52)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(357, 16)
        Me.Label137.TabIndex = 187
        Me.Label137.Text = "Live Load Factor at SLS 1:"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb3D7
        '
        Me.tb3D7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3D7.Location = New System.Drawing.Point(396, 21)
        Me.tb3D7.Name = "tb3D7"
        Me.tb3D7.Size = New System.Drawing.Size(75, 22)
        Me.tb3D7.TabIndex = 184
        '
        'gbULSMid
        '
        Me.gbULSMid.Controls.Add(Me.Label141)
        Me.gbULSMid.Controls.Add(Me.cmd3Ddef)
        Me.gbULSMid.Controls.Add(Me.tb3D3)
        Me.gbULSMid.Controls.Add(Me.tb3D2)
        Me.gbULSMid.Controls.Add(Me.tb3D1)
        Me.gbULSMid.Controls.Add(Me.Label129)
        Me.gbULSMid.Controls.Add(Me.Label130)
        Me.gbULSMid.Controls.Add(Me.Label131)
        Me.gbULSMid.Location = New System.Drawing.Point(9, 5)
        Me.gbULSMid.Name = "gbULSMid"
        Me.gbULSMid.Size = New System.Drawing.Size(704, 118)
        Me.gbULSMid.TabIndex = 184
        Me.gbULSMid.TabStop = False
        Me.gbULSMid.Text = "ULS Design in Midspan"
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.SystemColors.Control
        Me.Label141.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label141.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label141.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label141.Location = New System.Drawing.Point(478, 24)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label141.Size = New System.Drawing.Size(70, 19)
        Me.Label141.TabIndex = 199
        Me.Label141.Text = "(optional)"
        '
        'cmd3Ddef
        '
        Me.cmd3Ddef.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3Ddef.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd3Ddef.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd3Ddef.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3Ddef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd3Ddef.Location = New System.Drawing.Point(507, 73)
        Me.cmd3Ddef.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmd3Ddef.Name = "cmd3Ddef"
        Me.cmd3Ddef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd3Ddef.Size = New System.Drawing.Size(114, 30)
        Me.cmd3Ddef.TabIndex = 198
        Me.cmd3Ddef.Text = "Default"
        Me.cmd3Ddef.UseVisualStyleBackColor = False
        '
        'tb3D3
        '
        Me.tb3D3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3D3.Location = New System.Drawing.Point(396, 77)
        Me.tb3D3.Name = "tb3D3"
        Me.tb3D3.Size = New System.Drawing.Size(75, 22)
        Me.tb3D3.TabIndex = 194
        '
        'tb3D2
        '
        Me.tb3D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3D2.Location = New System.Drawing.Point(396, 49)
        Me.tb3D2.Name = "tb3D2"
        Me.tb3D2.Size = New System.Drawing.Size(75, 22)
        Me.tb3D2.TabIndex = 193
        '
        'tb3D1
        '
        Me.tb3D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3D1.Location = New System.Drawing.Point(396, 21)
        Me.tb3D1.Name = "tb3D1"
        Me.tb3D1.Size = New System.Drawing.Size(75, 22)
        Me.tb3D1.TabIndex = 192
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(27, 80)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(363, 16)
        Me.Label129.TabIndex = 197
        Me.Label129.Text = "Allowable Concrete Strain:"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(27, 52)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(363, 16)
        Me.Label130.TabIndex = 196
        Me.Label130.Text = "Distance from Girder Bottom to Rebar Centroid (cm):"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(27, 24)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(363, 16)
        Me.Label131.TabIndex = 195
        Me.Label131.Text = "Area of Rebar for Positive Moments (mm²):"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbTempPre
        '
        Me.gbTempPre.Controls.Add(Me.Label199)
        Me.gbTempPre.Controls.Add(Me.tb3D6)
        Me.gbTempPre.Controls.Add(Me.Label135)
        Me.gbTempPre.Controls.Add(Me.tb3D5)
        Me.gbTempPre.Controls.Add(Me.Label136)
        Me.gbTempPre.Controls.Add(Me.tb3D4b)
        Me.gbTempPre.Controls.Add(Me.Label132)
        Me.gbTempPre.Controls.Add(Me.tb3D4a)
        Me.gbTempPre.Controls.Add(Me.Label133)
        Me.gbTempPre.Controls.Add(Me.Label134)
        Me.gbTempPre.Location = New System.Drawing.Point(9, 132)
        Me.gbTempPre.Name = "gbTempPre"
        Me.gbTempPre.Size = New System.Drawing.Size(704, 174)
        Me.gbTempPre.TabIndex = 177
        Me.gbTempPre.TabStop = False
        Me.gbTempPre.Text = "Temporary Prestressing"
        '
        'Label199
        '
        Me.Label199.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.ForeColor = System.Drawing.Color.Red
        Me.Label199.Location = New System.Drawing.Point(370, 75)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(298, 16)
        Me.Label199.TabIndex = 180
        '
        'tb3D6
        '
        Me.tb3D6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3D6.Location = New System.Drawing.Point(394, 128)
        Me.tb3D6.Name = "tb3D6"
        Me.tb3D6.Size = New System.Drawing.Size(75, 22)
        Me.tb3D6.TabIndex = 106
        '
        'Label135
        '
        Me.Label135.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(24, 131)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(364, 16)
        Me.Label135.TabIndex = 179
        Me.Label135.Text = "Distance from Girder Top to Prestressing Centroid (cm):"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb3D5
        '
        Me.tb3D5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3D5.Location = New System.Drawing.Point(394, 100)
        Me.tb3D5.Name = "tb3D5"
        Me.tb3D5.Size = New System.Drawing.Size(75, 22)
        Me.tb3D5.TabIndex = 105
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(24, 103)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(364, 16)
        Me.Label136.TabIndex = 178
        Me.Label136.Text = "Number of Straight Strands:"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb3D4b
        '
        Me.tb3D4b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3D4b.Location = New System.Drawing.Point(518, 43)
        Me.tb3D4b.Name = "tb3D4b"
        Me.tb3D4b.Size = New System.Drawing.Size(75, 22)
        Me.tb3D4b.TabIndex = 104
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(370, 46)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(142, 16)
        Me.Label132.TabIndex = 124
        Me.Label132.Text = "Maximum (<=75):"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb3D4a
        '
        Me.tb3D4a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3D4a.Location = New System.Drawing.Point(217, 43)
        Me.tb3D4a.Name = "tb3D4a"
        Me.tb3D4a.Size = New System.Drawing.Size(75, 22)
        Me.tb3D4a.TabIndex = 103
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.SystemColors.Control
        Me.Label133.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label133.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label133.Location = New System.Drawing.Point(112, 46)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label133.Size = New System.Drawing.Size(99, 19)
        Me.Label133.TabIndex = 123
        Me.Label133.Text = "Minimum:"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.SystemColors.Control
        Me.Label134.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label134.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label134.Location = New System.Drawing.Point(253, 21)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label134.Size = New System.Drawing.Size(209, 19)
        Me.Label134.TabIndex = 122
        Me.Label134.Text = "Prestress Jacking Force (% of fpu)"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdSyncD3
        '
        Me.cmdSyncD3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncD3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncD3.Enabled = False
        Me.cmdSyncD3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncD3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncD3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncD3.Location = New System.Drawing.Point(17, 547)
        Me.cmdSyncD3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncD3.Name = "cmdSyncD3"
        Me.cmdSyncD3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncD3.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncD3.TabIndex = 112
        Me.cmdSyncD3.Text = "Synchronize"
        Me.cmdSyncD3.UseVisualStyleBackColor = False
        '
        'lb3_9
        '
        Me.lb3_9.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_9.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_9.Location = New System.Drawing.Point(137, 554)
        Me.lb3_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_9.Name = "lb3_9"
        Me.lb3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_9.Size = New System.Drawing.Size(575, 21)
        Me.lb3_9.TabIndex = 116
        '
        'Design4Tab
        '
        Me.Design4Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Design4Tab.Controls.Add(Me.lb3_10)
        Me.Design4Tab.Controls.Add(Me.gbNegMomReg)
        Me.Design4Tab.Controls.Add(Me.gbGirderSpanEnds)
        Me.Design4Tab.Location = New System.Drawing.Point(4, 53)
        Me.Design4Tab.Name = "Design4Tab"
        Me.Design4Tab.Size = New System.Drawing.Size(722, 590)
        Me.Design4Tab.TabIndex = 11
        Me.Design4Tab.Text = "Design 4"
        '
        'lb3_10
        '
        Me.lb3_10.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_10.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_10.Location = New System.Drawing.Point(138, 556)
        Me.lb3_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_10.Name = "lb3_10"
        Me.lb3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_10.Size = New System.Drawing.Size(575, 21)
        Me.lb3_10.TabIndex = 189
        '
        'gbNegMomReg
        '
        Me.gbNegMomReg.Controls.Add(Me.tb4D11)
        Me.gbNegMomReg.Controls.Add(Me.Label86)
        Me.gbNegMomReg.Controls.Add(Me.lb4D1)
        Me.gbNegMomReg.Controls.Add(Me.Label302)
        Me.gbNegMomReg.Controls.Add(Me.tb4D10)
        Me.gbNegMomReg.Controls.Add(Me.Label300)
        Me.gbNegMomReg.Controls.Add(Me.tb4D9)
        Me.gbNegMomReg.Controls.Add(Me.Label299)
        Me.gbNegMomReg.Controls.Add(Me.Label165)
        Me.gbNegMomReg.Controls.Add(Me.Panel4)
        Me.gbNegMomReg.Controls.Add(Me.Label164)
        Me.gbNegMomReg.Controls.Add(Me.Panel1)
        Me.gbNegMomReg.Controls.Add(Me.tb4D8)
        Me.gbNegMomReg.Controls.Add(Me.Label142)
        Me.gbNegMomReg.Controls.Add(Me.tb4D7)
        Me.gbNegMomReg.Controls.Add(Me.Label156)
        Me.gbNegMomReg.Controls.Add(Me.tb4D6)
        Me.gbNegMomReg.Controls.Add(Me.Label157)
        Me.gbNegMomReg.Controls.Add(Me.tb4D5)
        Me.gbNegMomReg.Controls.Add(Me.Label155)
        Me.gbNegMomReg.Controls.Add(Me.tb4D4)
    End Sub

End Class
