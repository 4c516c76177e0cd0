Partial Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeProperties3ToLoads2Layout()
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(19, 413)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(369, 16)
        Me.Label44.TabIndex = 84
        Me.Label44.Text = "Height of Deck Haunch (cm):"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSM9
        '
        Me.tbSM9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM9.Location = New System.Drawing.Point(394, 382)
        Me.tbSM9.Name = "tbSM9"
        Me.tbSM9.Size = New System.Drawing.Size(75, 22)
        Me.tbSM9.TabIndex = 16
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(19, 385)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(369, 16)
        Me.Label46.TabIndex = 80
        Me.Label46.Text = """b"" exterior (m):"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSM8
        '
        Me.tbSM8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM8.Location = New System.Drawing.Point(394, 354)
        Me.tbSM8.Name = "tbSM8"
        Me.tbSM8.Size = New System.Drawing.Size(75, 22)
        Me.tbSM8.TabIndex = 15
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(127, 360)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(261, 16)
        Me.Label47.TabIndex = 78
        Me.Label47.Text = "Width of Deck ""b""  interior (m):"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(19, 335)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(209, 19)
        Me.Label43.TabIndex = 76
        Me.Label43.Text = "Composite Deck:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSM7
        '
        Me.tbSM7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM7.Location = New System.Drawing.Point(394, 292)
        Me.tbSM7.Name = "tbSM7"
        Me.tbSM7.Size = New System.Drawing.Size(75, 22)
        Me.tbSM7.TabIndex = 14
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(19, 295)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(369, 16)
        Me.Label42.TabIndex = 75
        Me.Label42.Text = "N.A. to Bottom of Girder (cm):"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'comboNG
        '
        Me.comboNG.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNG.FormattingEnabled = True
        Me.comboNG.Location = New System.Drawing.Point(394, 52)
        Me.comboNG.Name = "comboNG"
        Me.comboNG.Size = New System.Drawing.Size(216, 24)
        Me.comboNG.TabIndex = 4
        '
        'tbSM6
        '
        Me.tbSM6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM6.Location = New System.Drawing.Point(394, 264)
        Me.tbSM6.Name = "tbSM6"
        Me.tbSM6.Size = New System.Drawing.Size(141, 22)
        Me.tbSM6.TabIndex = 13
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(44, 267)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(344, 16)
        Me.Label35.TabIndex = 72
        Me.Label35.Text = "Inertia of Girder (cm^4):"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSM5
        '
        Me.tbSM5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM5.Location = New System.Drawing.Point(394, 236)
        Me.tbSM5.Name = "tbSM5"
        Me.tbSM5.Size = New System.Drawing.Size(75, 22)
        Me.tbSM5.TabIndex = 12
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(19, 239)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(369, 16)
        Me.Label36.TabIndex = 70
        Me.Label36.Text = "Area of Girder (cm²):"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSM4
        '
        Me.tbSM4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM4.Location = New System.Drawing.Point(394, 208)
        Me.tbSM4.Name = "tbSM4"
        Me.tbSM4.Size = New System.Drawing.Size(75, 22)
        Me.tbSM4.TabIndex = 11
        '
        'tbSM3
        '
        Me.tbSM3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM3.Location = New System.Drawing.Point(394, 147)
        Me.tbSM3.Name = "tbSM3"
        Me.tbSM3.Size = New System.Drawing.Size(75, 22)
        Me.tbSM3.TabIndex = 7
        '
        'tbSM2
        '
        Me.tbSM2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM2.Location = New System.Drawing.Point(250, 175)
        Me.tbSM2.Name = "tbSM2"
        Me.tbSM2.Size = New System.Drawing.Size(75, 22)
        Me.tbSM2.TabIndex = 9
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(145, 178)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(99, 16)
        Me.Label39.TabIndex = 65
        Me.Label39.Text = "Depth (cm):"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSM1
        '
        Me.tbSM1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM1.Location = New System.Drawing.Point(250, 147)
        Me.tbSM1.Name = "tbSM1"
        Me.tbSM1.Size = New System.Drawing.Size(75, 22)
        Me.tbSM1.TabIndex = 6
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(145, 150)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(99, 16)
        Me.Label40.TabIndex = 62
        Me.Label40.Text = "Width (cm):"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(264, 55)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(124, 16)
        Me.Label41.TabIndex = 59
        Me.Label41.Text = "Naked Girder:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.obIntGirder)
        Me.Panel17.Controls.Add(Me.obExtGirder)
        Me.Panel17.Location = New System.Drawing.Point(233, 21)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(360, 25)
        Me.Panel17.TabIndex = 12
        '
        'obIntGirder
        '
        Me.obIntGirder.AutoSize = True
        Me.obIntGirder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obIntGirder.Location = New System.Drawing.Point(227, 2)
        Me.obIntGirder.Name = "obIntGirder"
        Me.obIntGirder.Size = New System.Drawing.Size(104, 20)
        Me.obIntGirder.TabIndex = 3
        Me.obIntGirder.Text = "Interior Girder"
        Me.obIntGirder.UseVisualStyleBackColor = True
        '
        'obExtGirder
        '
        Me.obExtGirder.AutoSize = True
        Me.obExtGirder.Checked = True
        Me.obExtGirder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obExtGirder.Location = New System.Drawing.Point(3, 2)
        Me.obExtGirder.Name = "obExtGirder"
        Me.obExtGirder.Size = New System.Drawing.Size(110, 20)
        Me.obExtGirder.TabIndex = 2
        Me.obExtGirder.TabStop = True
        Me.obExtGirder.Text = "Exterior Girder"
        Me.obExtGirder.UseVisualStyleBackColor = True
        '
        'Properties3Tab
        '
        Me.Properties3Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Properties3Tab.Controls.Add(Me.gbSectEnds)
        Me.Properties3Tab.Location = New System.Drawing.Point(4, 53)
        Me.Properties3Tab.Name = "Properties3Tab"
        Me.Properties3Tab.Size = New System.Drawing.Size(722, 590)
        Me.Properties3Tab.TabIndex = 5
        Me.Properties3Tab.Text = "Properties 3"
        '
        'gbSectEnds
        '
        Me.gbSectEnds.Controls.Add(Me.cmdSyncP3)
        Me.gbSectEnds.Controls.Add(Me.lb3_4)
        Me.gbSectEnds.Controls.Add(Me.Label50)
        Me.gbSectEnds.Controls.Add(Me.Label166)
        Me.gbSectEnds.Controls.Add(Me.tbSE9)
        Me.gbSectEnds.Controls.Add(Me.Label126)
        Me.gbSectEnds.Controls.Add(Me.tbSE3)
        Me.gbSectEnds.Controls.Add(Me.Label159)
        Me.gbSectEnds.Controls.Add(Me.tbSE4)
        Me.gbSectEnds.Controls.Add(Me.Label160)
        Me.gbSectEnds.Controls.Add(Me.tbSE1)
        Me.gbSectEnds.Controls.Add(Me.Label158)
        Me.gbSectEnds.Controls.Add(Me.Label57)
        Me.gbSectEnds.Controls.Add(Me.Label63)
        Me.gbSectEnds.Controls.Add(Me.Label62)
        Me.gbSectEnds.Controls.Add(Me.Label60)
        Me.gbSectEnds.Controls.Add(Me.cmdCopy)
        Me.gbSectEnds.Controls.Add(Me.tbSE8)
        Me.gbSectEnds.Controls.Add(Me.Label54)
        Me.gbSectEnds.Controls.Add(Me.tbSE7)
        Me.gbSectEnds.Controls.Add(Me.Label55)
        Me.gbSectEnds.Controls.Add(Me.tbSE6)
        Me.gbSectEnds.Controls.Add(Me.Label56)
        Me.gbSectEnds.Controls.Add(Me.tbSE5)
        Me.gbSectEnds.Controls.Add(Me.Label58)
        Me.gbSectEnds.Controls.Add(Me.tbSE2)
        Me.gbSectEnds.Controls.Add(Me.Label59)
        Me.gbSectEnds.Controls.Add(Me.Label61)
        Me.gbSectEnds.Location = New System.Drawing.Point(8, 7)
        Me.gbSectEnds.Name = "gbSectEnds"
        Me.gbSectEnds.Size = New System.Drawing.Size(707, 575)
        Me.gbSectEnds.TabIndex = 8
        Me.gbSectEnds.TabStop = False
        Me.gbSectEnds.Text = "Section - At Ends"
        '
        'cmdSyncP3
        '
        Me.cmdSyncP3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncP3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncP3.Enabled = False
        Me.cmdSyncP3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncP3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncP3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncP3.Location = New System.Drawing.Point(9, 540)
        Me.cmdSyncP3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncP3.Name = "cmdSyncP3"
        Me.cmdSyncP3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncP3.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncP3.TabIndex = 10
        Me.cmdSyncP3.Text = "Synchronize"
        Me.cmdSyncP3.UseVisualStyleBackColor = False
        '
        'lb3_4
        '
        Me.lb3_4.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_4.Location = New System.Drawing.Point(129, 537)
        Me.lb3_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_4.Name = "lb3_4"
        Me.lb3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_4.Size = New System.Drawing.Size(566, 38)
        Me.lb3_4.TabIndex = 211
        Me.lb3_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(191, 399)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(269, 36)
        Me.Label50.TabIndex = 210
        Me.Label50.Text = "for Girders with constant Section Properties, set Length of End = 0"
        '
        'Label166
        '
        Me.Label166.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(134, 399)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(51, 16)
        Me.Label166.TabIndex = 209
        Me.Label166.Text = "Note:"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSE9
        '
        Me.tbSE9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSE9.Location = New System.Drawing.Point(397, 374)
        Me.tbSE9.Name = "tbSE9"
        Me.tbSE9.Size = New System.Drawing.Size(75, 22)
        Me.tbSE9.TabIndex = 9
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(30, 377)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(361, 16)
        Me.Label126.TabIndex = 208
        Me.Label126.Text = "Length of End (m):"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSE3
        '
        Me.tbSE3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSE3.Location = New System.Drawing.Point(395, 118)
        Me.tbSE3.Name = "tbSE3"
        Me.tbSE3.Size = New System.Drawing.Size(75, 22)
        Me.tbSE3.TabIndex = 3
        '
        'Label159
        '
        Me.Label159.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(21, 121)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(369, 16)
        Me.Label159.TabIndex = 95
        Me.Label159.Text = "Width of Girder Bottom Flange (cm):"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSE4
        '
        Me.tbSE4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSE4.Location = New System.Drawing.Point(395, 146)
        Me.tbSE4.Name = "tbSE4"
        Me.tbSE4.Size = New System.Drawing.Size(75, 22)
        Me.tbSE4.TabIndex = 4
        '
        'Label160
        '
        Me.Label160.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(22, 149)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(369, 16)
        Me.Label160.TabIndex = 93
        Me.Label160.Text = "Depth of Girder Bottom Flange (cm):"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSE1
        '
        Me.tbSE1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSE1.Location = New System.Drawing.Point(395, 62)
        Me.tbSE1.Name = "tbSE1"
        Me.tbSE1.Size = New System.Drawing.Size(75, 22)
        Me.tbSE1.TabIndex = 1
        '
        'Label158
        '
        Me.Label158.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(22, 65)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(369, 16)
        Me.Label158.TabIndex = 91
        Me.Label158.Text = "Width of Girder Top Flange (cm):"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(191, 251)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(369, 36)
        Me.Label57.TabIndex = 89
        Me.Label57.Text = "total width of webs for voided slabs or boxes with solid ends equals width of slab" &
    " or box"
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(134, 251)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(51, 16)
        Me.Label63.TabIndex = 88
        Me.Label63.Text = "Note:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(191, 176)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(369, 36)
        Me.Label62.TabIndex = 87
        Me.Label62.Text = "depth of girder top flange and bottom flange for voided slabs or boxes with solid" &
    " ends equals total girder depth"
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(134, 176)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(51, 16)
        Me.Label60.TabIndex = 86
        Me.Label60.Text = "Note:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCopy.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopy.Location = New System.Drawing.Point(395, 23)
        Me.cmdCopy.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopy.Size = New System.Drawing.Size(75, 27)
        Me.cmdCopy.TabIndex = 85
        Me.cmdCopy.Text = "Copy"
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'tbSE8
        '
        Me.tbSE8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSE8.Location = New System.Drawing.Point(397, 346)
        Me.tbSE8.Name = "tbSE8"
        Me.tbSE8.Size = New System.Drawing.Size(75, 22)
        Me.tbSE8.TabIndex = 8
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(22, 349)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(369, 16)
        Me.Label54.TabIndex = 75
        Me.Label54.Text = "N.A. to Bottom of Girder (cm):"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSE7
        '
        Me.tbSE7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSE7.Location = New System.Drawing.Point(397, 318)
        Me.tbSE7.Name = "tbSE7"
        Me.tbSE7.Size = New System.Drawing.Size(127, 22)
        Me.tbSE7.TabIndex = 7
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(22, 321)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(369, 16)
        Me.Label55.TabIndex = 72
        Me.Label55.Text = "Inertia of Girder (cm^4):"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSE6
        '
        Me.tbSE6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSE6.Location = New System.Drawing.Point(397, 290)
        Me.tbSE6.Name = "tbSE6"
        Me.tbSE6.Size = New System.Drawing.Size(75, 22)
        Me.tbSE6.TabIndex = 6
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(22, 293)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(369, 16)
        Me.Label56.TabIndex = 70
        Me.Label56.Text = "Area of Girder (cm²):"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSE5
        '
        Me.tbSE5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSE5.Location = New System.Drawing.Point(396, 226)
        Me.tbSE5.Name = "tbSE5"
        Me.tbSE5.Size = New System.Drawing.Size(75, 22)
        Me.tbSE5.TabIndex = 5
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(21, 229)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(369, 16)
        Me.Label58.TabIndex = 67
        Me.Label58.Text = "Total Width of Webs (cm):"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSE2
        '
        Me.tbSE2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSE2.Location = New System.Drawing.Point(396, 90)
        Me.tbSE2.Name = "tbSE2"
        Me.tbSE2.Size = New System.Drawing.Size(75, 22)
        Me.tbSE2.TabIndex = 2
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(21, 93)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(369, 16)
        Me.Label59.TabIndex = 65
        Me.Label59.Text = "Depth of Girder Top Flange (cm):"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(19, 28)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(369, 16)
        Me.Label61.TabIndex = 59
        Me.Label61.Text = "Copy from Section at Midspan:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Loads1Tab
        '
        Me.Loads1Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Loads1Tab.Controls.Add(Me.gbSIDL)
        Me.Loads1Tab.Controls.Add(Me.gbDL)
        Me.Loads1Tab.Controls.Add(Me.lbL1Status)
        Me.Loads1Tab.Controls.Add(Me.cmdSyncL1)
        Me.Loads1Tab.Controls.Add(Me.Label70)
        Me.Loads1Tab.Controls.Add(Me.Label71)
        Me.Loads1Tab.Controls.Add(Me.Label194)
        Me.Loads1Tab.Controls.Add(Me.tb1L4)
        Me.Loads1Tab.Controls.Add(Me.tb1L1)
        Me.Loads1Tab.Controls.Add(Me.Label72)
        Me.Loads1Tab.Controls.Add(Me.Label76)
        Me.Loads1Tab.Controls.Add(Me.tb1L3)
        Me.Loads1Tab.Controls.Add(Me.tb1L2)
        Me.Loads1Tab.Controls.Add(Me.Label75)
        Me.Loads1Tab.Location = New System.Drawing.Point(4, 53)
        Me.Loads1Tab.Name = "Loads1Tab"
        Me.Loads1Tab.Size = New System.Drawing.Size(722, 590)
        Me.Loads1Tab.TabIndex = 6
        Me.Loads1Tab.Text = "Loads 1"
        '
        'gbSIDL
        '
        Me.gbSIDL.Controls.Add(Me.cbWingwall)
        Me.gbSIDL.Controls.Add(Me.tb1LU5b)
        Me.gbSIDL.Controls.Add(Me.tb1LU5a)
        Me.gbSIDL.Controls.Add(Me.lb1LU4)
        Me.gbSIDL.Controls.Add(Me.lb1LU3)
        Me.gbSIDL.Controls.Add(Me.lb1LU2)
        Me.gbSIDL.Controls.Add(Me.lb1LU1)
        Me.gbSIDL.Controls.Add(Me.tb1LU4b)
        Me.gbSIDL.Controls.Add(Me.tb1LU4a)
        Me.gbSIDL.Controls.Add(Me.Label195)
        Me.gbSIDL.Controls.Add(Me.Label197)
        Me.gbSIDL.Controls.Add(Me.ob1LUb)
        Me.gbSIDL.Controls.Add(Me.ob1LUa)
        Me.gbSIDL.Controls.Add(Me.tb1LU3b)
        Me.gbSIDL.Controls.Add(Me.tb1LU3a)
        Me.gbSIDL.Controls.Add(Me.tb1LU2b)
        Me.gbSIDL.Controls.Add(Me.tb1LU2a)
        Me.gbSIDL.Controls.Add(Me.Label206)
        Me.gbSIDL.Controls.Add(Me.Label207)
        Me.gbSIDL.Controls.Add(Me.tb1LU1b)
        Me.gbSIDL.Controls.Add(Me.tb1LU1a)
        Me.gbSIDL.Controls.Add(Me.Label208)
        Me.gbSIDL.Controls.Add(Me.Label209)
        Me.gbSIDL.Controls.Add(Me.Label210)
        Me.gbSIDL.Location = New System.Drawing.Point(23, 309)
        Me.gbSIDL.Name = "gbSIDL"
        Me.gbSIDL.Size = New System.Drawing.Size(676, 217)
        Me.gbSIDL.TabIndex = 98
        Me.gbSIDL.TabStop = False
        Me.gbSIDL.Text = "Uniform Superimposed Dead Loads"
        '
        'cbWingwall
        '
        Me.cbWingwall.AutoSize = True
        Me.cbWingwall.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbWingwall.Location = New System.Drawing.Point(230, 152)
        Me.cbWingwall.Name = "cbWingwall"
        Me.cbWingwall.Size = New System.Drawing.Size(168, 20)
        Me.cbWingwall.TabIndex = 22
        Me.cbWingwall.Text = "Include Wingwall Forces"
        Me.cbWingwall.UseVisualStyleBackColor = True
        '
        'tb1LU5b
        '
        Me.tb1LU5b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU5b.Location = New System.Drawing.Point(511, 150)
        Me.tb1LU5b.Name = "tb1LU5b"
        Me.tb1LU5b.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU5b.TabIndex = 24
        '
        'tb1LU5a
        '
        Me.tb1LU5a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU5a.Location = New System.Drawing.Point(432, 150)
        Me.tb1LU5a.Name = "tb1LU5a"
        Me.tb1LU5a.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU5a.TabIndex = 23
        '
        'lb1LU4
        '
        Me.lb1LU4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1LU4.Location = New System.Drawing.Point(218, 125)
        Me.lb1LU4.Name = "lb1LU4"
        Me.lb1LU4.Size = New System.Drawing.Size(157, 16)
        Me.lb1LU4.TabIndex = 89
        '
        'lb1LU3
        '
        Me.lb1LU3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1LU3.Location = New System.Drawing.Point(218, 97)
        Me.lb1LU3.Name = "lb1LU3"
        Me.lb1LU3.Size = New System.Drawing.Size(157, 16)
        Me.lb1LU3.TabIndex = 88
        '
        'lb1LU2
        '
        Me.lb1LU2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1LU2.Location = New System.Drawing.Point(218, 69)
        Me.lb1LU2.Name = "lb1LU2"
        Me.lb1LU2.Size = New System.Drawing.Size(157, 16)
        Me.lb1LU2.TabIndex = 87
        '
        'lb1LU1
        '
        Me.lb1LU1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1LU1.Location = New System.Drawing.Point(221, 41)
        Me.lb1LU1.Name = "lb1LU1"
        Me.lb1LU1.Size = New System.Drawing.Size(157, 16)
        Me.lb1LU1.TabIndex = 86
        '
        'tb1LU4b
        '
        Me.tb1LU4b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU4b.Location = New System.Drawing.Point(511, 122)
        Me.tb1LU4b.Name = "tb1LU4b"
        Me.tb1LU4b.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU4b.TabIndex = 21
        '
        'tb1LU4a
        '
        Me.tb1LU4a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU4a.Location = New System.Drawing.Point(432, 122)
        Me.tb1LU4a.Name = "tb1LU4a"
        Me.tb1LU4a.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU4a.TabIndex = 20
        '
        'Label195
        '
        Me.Label195.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(21, 125)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(194, 16)
        Me.Label195.TabIndex = 82
        Me.Label195.Text = "Case 4:"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.Location = New System.Drawing.Point(263, 187)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(154, 16)
        Me.Label197.TabIndex = 81
        Me.Label197.Text = "Design Using Max or Min"
        '
        'ob1LUb
        '
        Me.ob1LUb.AutoSize = True
        Me.ob1LUb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob1LUb.Location = New System.Drawing.Point(534, 191)
        Me.ob1LUb.Name = "ob1LUb"
        Me.ob1LUb.Size = New System.Drawing.Size(14, 13)
        Me.ob1LUb.TabIndex = 26
        Me.ob1LUb.TabStop = True
        Me.ob1LUb.UseVisualStyleBackColor = True
        '
        'ob1LUa
        '
        Me.ob1LUa.AutoSize = True
        Me.ob1LUa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob1LUa.Location = New System.Drawing.Point(458, 191)
        Me.ob1LUa.Name = "ob1LUa"
        Me.ob1LUa.Size = New System.Drawing.Size(14, 13)
        Me.ob1LUa.TabIndex = 25
        Me.ob1LUa.TabStop = True
        Me.ob1LUa.UseVisualStyleBackColor = True
        '
        'tb1LU3b
        '
        Me.tb1LU3b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU3b.Location = New System.Drawing.Point(511, 94)
        Me.tb1LU3b.Name = "tb1LU3b"
        Me.tb1LU3b.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU3b.TabIndex = 19
        '
        'tb1LU3a
        '
        Me.tb1LU3a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU3a.Location = New System.Drawing.Point(432, 94)
        Me.tb1LU3a.Name = "tb1LU3a"
        Me.tb1LU3a.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU3a.TabIndex = 18
        '
        'tb1LU2b
        '
        Me.tb1LU2b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU2b.Location = New System.Drawing.Point(511, 66)
        Me.tb1LU2b.Name = "tb1LU2b"
        Me.tb1LU2b.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU2b.TabIndex = 17
        '
        'tb1LU2a
        '
        Me.tb1LU2a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU2a.Location = New System.Drawing.Point(432, 66)
        Me.tb1LU2a.Name = "tb1LU2a"
        Me.tb1LU2a.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU2a.TabIndex = 16
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.Location = New System.Drawing.Point(522, 13)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(29, 16)
        Me.Label206.TabIndex = 72
        Me.Label206.Text = "Min"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.Location = New System.Drawing.Point(446, 13)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(33, 16)
        Me.Label207.TabIndex = 71
        Me.Label207.Text = "Max"
        '
        'tb1LU1b
        '
        Me.tb1LU1b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU1b.Location = New System.Drawing.Point(511, 38)
        Me.tb1LU1b.Name = "tb1LU1b"
        Me.tb1LU1b.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU1b.TabIndex = 15
        '
        'tb1LU1a
        '
        Me.tb1LU1a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LU1a.Location = New System.Drawing.Point(432, 38)
        Me.tb1LU1a.Name = "tb1LU1a"
        Me.tb1LU1a.Size = New System.Drawing.Size(58, 22)
        Me.tb1LU1a.TabIndex = 14
        '
        'Label208
        '
        Me.Label208.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.Location = New System.Drawing.Point(21, 97)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(194, 16)
        Me.Label208.TabIndex = 68
        Me.Label208.Text = "Case 3:"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label209
        '
        Me.Label209.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.Location = New System.Drawing.Point(21, 69)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(194, 16)
        Me.Label209.TabIndex = 67
        Me.Label209.Text = "Case 2:"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label210
        '
        Me.Label210.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.Location = New System.Drawing.Point(21, 41)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(194, 16)
        Me.Label210.TabIndex = 65
        Me.Label210.Text = "Case 1:"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbDL
        '
        Me.gbDL.Controls.Add(Me.lb1LD3)
        Me.gbDL.Controls.Add(Me.lb1LD2)
        Me.gbDL.Controls.Add(Me.lb1LD1)
        Me.gbDL.Controls.Add(Me.Label15)
        Me.gbDL.Controls.Add(Me.ob1LDb)
        Me.gbDL.Controls.Add(Me.ob1LDa)
        Me.gbDL.Controls.Add(Me.tb1LD3b)
        Me.gbDL.Controls.Add(Me.tb1LD3a)
        Me.gbDL.Controls.Add(Me.tb1LD2b)
        Me.gbDL.Controls.Add(Me.tb1LD2a)
        Me.gbDL.Controls.Add(Me.Label146)
        Me.gbDL.Controls.Add(Me.Label147)
        Me.gbDL.Controls.Add(Me.tb1LD1b)
        Me.gbDL.Controls.Add(Me.tb1LD1a)
        Me.gbDL.Controls.Add(Me.Label16)
        Me.gbDL.Controls.Add(Me.Label17)
        Me.gbDL.Controls.Add(Me.Label68)
        Me.gbDL.Location = New System.Drawing.Point(23, 148)
        Me.gbDL.Name = "gbDL"
        Me.gbDL.Size = New System.Drawing.Size(676, 155)
        Me.gbDL.TabIndex = 91
        Me.gbDL.TabStop = False
        Me.gbDL.Text = "Dead Loads"
        '
        'lb1LD3
        '
        Me.lb1LD3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1LD3.Location = New System.Drawing.Point(221, 97)
        Me.lb1LD3.Name = "lb1LD3"
        Me.lb1LD3.Size = New System.Drawing.Size(157, 16)
        Me.lb1LD3.TabIndex = 84
        '
        'lb1LD2
        '
        Me.lb1LD2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1LD2.Location = New System.Drawing.Point(221, 69)
        Me.lb1LD2.Name = "lb1LD2"
        Me.lb1LD2.Size = New System.Drawing.Size(157, 16)
        Me.lb1LD2.TabIndex = 83
        '
        'lb1LD1
        '
        Me.lb1LD1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1LD1.Location = New System.Drawing.Point(221, 41)
        Me.lb1LD1.Name = "lb1LD1"
        Me.lb1LD1.Size = New System.Drawing.Size(157, 16)
        Me.lb1LD1.TabIndex = 82
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(263, 127)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(154, 16)
        Me.Label15.TabIndex = 81
        Me.Label15.Text = "Design Using Max or Min"
        '
        'ob1LDb
        '
        Me.ob1LDb.AutoSize = True
        Me.ob1LDb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob1LDb.Location = New System.Drawing.Point(534, 131)
        Me.ob1LDb.Name = "ob1LDb"
        Me.ob1LDb.Size = New System.Drawing.Size(14, 13)
        Me.ob1LDb.TabIndex = 13
        Me.ob1LDb.TabStop = True
        Me.ob1LDb.UseVisualStyleBackColor = True
        '
        'ob1LDa
        '
        Me.ob1LDa.AutoSize = True
        Me.ob1LDa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob1LDa.Location = New System.Drawing.Point(458, 131)
        Me.ob1LDa.Name = "ob1LDa"
        Me.ob1LDa.Size = New System.Drawing.Size(14, 13)
        Me.ob1LDa.TabIndex = 12
        Me.ob1LDa.TabStop = True
        Me.ob1LDa.UseVisualStyleBackColor = True
        '
        'tb1LD3b
        '
        Me.tb1LD3b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LD3b.Location = New System.Drawing.Point(511, 94)
        Me.tb1LD3b.Name = "tb1LD3b"
        Me.tb1LD3b.Size = New System.Drawing.Size(58, 22)
        Me.tb1LD3b.TabIndex = 11
        '
        'tb1LD3a
        '
        Me.tb1LD3a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LD3a.Location = New System.Drawing.Point(432, 94)
        Me.tb1LD3a.Name = "tb1LD3a"
        Me.tb1LD3a.Size = New System.Drawing.Size(58, 22)
        Me.tb1LD3a.TabIndex = 10
        '
        'tb1LD2b
        '
        Me.tb1LD2b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LD2b.Location = New System.Drawing.Point(511, 66)
        Me.tb1LD2b.Name = "tb1LD2b"
        Me.tb1LD2b.Size = New System.Drawing.Size(58, 22)
        Me.tb1LD2b.TabIndex = 9
        '
        'tb1LD2a
        '
        Me.tb1LD2a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LD2a.Location = New System.Drawing.Point(432, 66)
        Me.tb1LD2a.Name = "tb1LD2a"
        Me.tb1LD2a.Size = New System.Drawing.Size(58, 22)
        Me.tb1LD2a.TabIndex = 8
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(522, 13)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(29, 16)
        Me.Label146.TabIndex = 72
        Me.Label146.Text = "Min"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(446, 13)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(33, 16)
        Me.Label147.TabIndex = 71
        Me.Label147.Text = "Max"
        '
        'tb1LD1b
        '
        Me.tb1LD1b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LD1b.Location = New System.Drawing.Point(511, 38)
        Me.tb1LD1b.Name = "tb1LD1b"
        Me.tb1LD1b.Size = New System.Drawing.Size(58, 22)
        Me.tb1LD1b.TabIndex = 7
        '
        'tb1LD1a
        '
        Me.tb1LD1a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1LD1a.Location = New System.Drawing.Point(433, 38)
        Me.tb1LD1a.Name = "tb1LD1a"
        Me.tb1LD1a.Size = New System.Drawing.Size(58, 22)
        Me.tb1LD1a.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(21, 97)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(194, 16)
        Me.Label16.TabIndex = 68
        Me.Label16.Text = "Case 3:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(21, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(194, 16)
        Me.Label17.TabIndex = 67
        Me.Label17.Text = "Case 2:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(21, 41)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(194, 16)
        Me.Label68.TabIndex = 65
        Me.Label68.Text = "Case 1:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbL1Status
        '
        Me.lbL1Status.BackColor = System.Drawing.Color.Transparent
        Me.lbL1Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbL1Status.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lbL1Status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbL1Status.Location = New System.Drawing.Point(132, 552)
        Me.lbL1Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbL1Status.Name = "lbL1Status"
        Me.lbL1Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbL1Status.Size = New System.Drawing.Size(550, 21)
        Me.lbL1Status.TabIndex = 90
        '
        'cmdSyncL1
        '
        Me.cmdSyncL1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncL1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncL1.Enabled = False
        Me.cmdSyncL1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncL1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdSyncL1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncL1.Location = New System.Drawing.Point(15, 547)
        Me.cmdSyncL1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncL1.Name = "cmdSyncL1"
        Me.cmdSyncL1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncL1.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncL1.TabIndex = 27
        Me.cmdSyncL1.Text = "Synchronize"
        Me.cmdSyncL1.UseVisualStyleBackColor = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(25, 126)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(297, 16)
        Me.Label70.TabIndex = 96
        Me.Label70.Text = "ULS Load Factors - Completed Structure Loading:"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(25, 11)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(251, 16)
        Me.Label71.TabIndex = 95
        Me.Label71.Text = "ULS Load Factors - Construction Loading:"
        '
        'Label194
        '
        Me.Label194.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.Location = New System.Drawing.Point(49, 35)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(194, 16)
        Me.Label194.TabIndex = 85
        Me.Label194.Text = "Dead (excl. structure):"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb1L4
        '
        Me.tb1L4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1L4.Location = New System.Drawing.Point(480, 60)
        Me.tb1L4.Name = "tb1L4"
        Me.tb1L4.Size = New System.Drawing.Size(75, 22)
        Me.tb1L4.TabIndex = 5
        '
        'tb1L1
        '
        Me.tb1L1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1L1.Location = New System.Drawing.Point(249, 32)
        Me.tb1L1.Name = "tb1L1"
        Me.tb1L1.Size = New System.Drawing.Size(75, 22)
        Me.tb1L1.TabIndex = 2
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(383, 63)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(91, 16)
        Me.Label72.TabIndex = 91
        Me.Label72.Text = "Deck:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(49, 63)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(194, 16)
        Me.Label76.TabIndex = 87
        Me.Label76.Text = "Live:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb1L3
        '
        Me.tb1L3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1L3.Location = New System.Drawing.Point(480, 32)
        Me.tb1L3.Name = "tb1L3"
        Me.tb1L3.Size = New System.Drawing.Size(75, 22)
        Me.tb1L3.TabIndex = 3
        '
        'tb1L2
        '
        Me.tb1L2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1L2.Location = New System.Drawing.Point(249, 60)
        Me.tb1L2.Name = "tb1L2"
        Me.tb1L2.Size = New System.Drawing.Size(75, 22)
        Me.tb1L2.TabIndex = 4
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(380, 35)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(94, 16)
        Me.Label75.TabIndex = 89
        Me.Label75.Text = "Girders:"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Loads2Tab
        '
        Me.Loads2Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Loads2Tab.Controls.Add(Me.GroupBox1)
        Me.Loads2Tab.Controls.Add(Me.lbL2Status)
        Me.Loads2Tab.Controls.Add(Me.cmdSyncL2)
        Me.Loads2Tab.Controls.Add(Me.gbLF)
        Me.Loads2Tab.Location = New System.Drawing.Point(4, 53)
        Me.Loads2Tab.Name = "Loads2Tab"
        Me.Loads2Tab.Size = New System.Drawing.Size(722, 590)
        Me.Loads2Tab.TabIndex = 15
        Me.Loads2Tab.Text = "Loads 2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.Label127)
        Me.GroupBox1.Controls.Add(Me.Label167)
        Me.GroupBox1.Controls.Add(Me.tb2L133)
        Me.GroupBox1.Controls.Add(Me.tb2L132)
        Me.GroupBox1.Controls.Add(Me.tb2L131)
        Me.GroupBox1.Controls.Add(Me.Label188)
        Me.GroupBox1.Controls.Add(Me.tb2L123)
        Me.GroupBox1.Controls.Add(Me.tb2L122)
        Me.GroupBox1.Controls.Add(Me.tb2L121)
        Me.GroupBox1.Controls.Add(Me.tb2L113)
        Me.GroupBox1.Controls.Add(Me.tb2L112)
        Me.GroupBox1.Controls.Add(Me.tb2L111)
        Me.GroupBox1.Controls.Add(Me.lb2L5)
        Me.GroupBox1.Controls.Add(Me.lb2L4)
        Me.GroupBox1.Controls.Add(Me.tb2L103)
        Me.GroupBox1.Controls.Add(Me.tb2L102)
        Me.GroupBox1.Controls.Add(Me.tb2L101)
        Me.GroupBox1.Controls.Add(Me.tb2L93)
        Me.GroupBox1.Controls.Add(Me.tb2L92)
        Me.GroupBox1.Controls.Add(Me.tb2L91)
        Me.GroupBox1.Controls.Add(Me.lb2L3)
        Me.GroupBox1.Controls.Add(Me.lb2L2)
        Me.GroupBox1.Controls.Add(Me.Label78)
        Me.GroupBox1.Controls.Add(Me.tb2L72)
        Me.GroupBox1.Controls.Add(Me.tb2L71)
        Me.GroupBox1.Controls.Add(Me.tb2L62)
        Me.GroupBox1.Controls.Add(Me.tb2L61)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.Label64)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 255)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(694, 277)
        Me.GroupBox1.TabIndex = 128
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Total Superstructure Forces:"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(444, 33)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(32, 16)
        Me.Label67.TabIndex = 169
        Me.Label67.Text = "(kN)"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(374, 33)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(32, 16)
        Me.Label127.TabIndex = 168
        Me.Label127.Text = "(kN)"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(288, 33)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(47, 16)
        Me.Label167.TabIndex = 167
        Me.Label167.Text = "(kN.m)"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb2L133
        '
        Me.tb2L133.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L133.Location = New System.Drawing.Point(436, 235)
        Me.tb2L133.Name = "tb2L133"
        Me.tb2L133.Size = New System.Drawing.Size(58, 22)
        Me.tb2L133.TabIndex = 38
        '
        'tb2L132
        '
        Me.tb2L132.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L132.Location = New System.Drawing.Point(359, 235)
        Me.tb2L132.Name = "tb2L132"
        Me.tb2L132.Size = New System.Drawing.Size(58, 22)
        Me.tb2L132.TabIndex = 37
        '
        'tb2L131
        '
        Me.tb2L131.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L131.Location = New System.Drawing.Point(280, 235)
        Me.tb2L131.Name = "tb2L131"
        Me.tb2L131.Size = New System.Drawing.Size(58, 22)
        Me.tb2L131.TabIndex = 36
        '
        'Label188
        '
        Me.Label188.Location = New System.Drawing.Point(78, 238)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(122, 19)
        Me.Label188.TabIndex = 160
        Me.Label188.Text = "Wingwalls"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2L123
        '
        Me.tb2L123.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L123.Location = New System.Drawing.Point(436, 207)
        Me.tb2L123.Name = "tb2L123"
        Me.tb2L123.Size = New System.Drawing.Size(58, 22)
        Me.tb2L123.TabIndex = 35
        '
        'tb2L122
        '
        Me.tb2L122.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L122.Location = New System.Drawing.Point(359, 207)
        Me.tb2L122.Name = "tb2L122"
        Me.tb2L122.Size = New System.Drawing.Size(58, 22)
        Me.tb2L122.TabIndex = 34
        '
        'tb2L121
        '
        Me.tb2L121.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L121.Location = New System.Drawing.Point(280, 207)
        Me.tb2L121.Name = "tb2L121"
        Me.tb2L121.Size = New System.Drawing.Size(58, 22)
        Me.tb2L121.TabIndex = 33
        '
        'tb2L113
        '
        Me.tb2L113.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L113.Location = New System.Drawing.Point(436, 181)
        Me.tb2L113.Name = "tb2L113"
        Me.tb2L113.Size = New System.Drawing.Size(58, 22)
        Me.tb2L113.TabIndex = 32
        '
        'tb2L112
        '
        Me.tb2L112.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L112.Location = New System.Drawing.Point(359, 181)
        Me.tb2L112.Name = "tb2L112"
        Me.tb2L112.Size = New System.Drawing.Size(58, 22)
        Me.tb2L112.TabIndex = 31
        '
        'tb2L111
        '
        Me.tb2L111.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L111.Location = New System.Drawing.Point(280, 181)
        Me.tb2L111.Name = "tb2L111"
        Me.tb2L111.Size = New System.Drawing.Size(58, 22)
        Me.tb2L111.TabIndex = 30
        '
        'lb2L5
        '
        Me.lb2L5.Location = New System.Drawing.Point(68, 210)
        Me.lb2L5.Name = "lb2L5"
        Me.lb2L5.Size = New System.Drawing.Size(132, 16)
        Me.lb2L5.TabIndex = 152
        Me.lb2L5.Text = "from DEAD-SIDL D13"
        Me.lb2L5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb2L4
        '
        Me.lb2L4.Location = New System.Drawing.Point(68, 184)
        Me.lb2L4.Name = "lb2L4"
        Me.lb2L4.Size = New System.Drawing.Size(132, 16)
        Me.lb2L4.TabIndex = 151
        Me.lb2L4.Text = "from DEAD-SIDL D12"
        Me.lb2L4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb2L103
        '
        Me.tb2L103.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L103.Location = New System.Drawing.Point(436, 153)
        Me.tb2L103.Name = "tb2L103"
        Me.tb2L103.Size = New System.Drawing.Size(58, 22)
        Me.tb2L103.TabIndex = 29
        '
        'tb2L102
        '
        Me.tb2L102.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L102.Location = New System.Drawing.Point(359, 153)
        Me.tb2L102.Name = "tb2L102"
        Me.tb2L102.Size = New System.Drawing.Size(58, 22)
        Me.tb2L102.TabIndex = 28
        '
        'tb2L101
        '
        Me.tb2L101.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L101.Location = New System.Drawing.Point(280, 153)
        Me.tb2L101.Name = "tb2L101"
        Me.tb2L101.Size = New System.Drawing.Size(58, 22)
        Me.tb2L101.TabIndex = 27
        '
        'tb2L93
        '
        Me.tb2L93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L93.Location = New System.Drawing.Point(436, 127)
        Me.tb2L93.Name = "tb2L93"
        Me.tb2L93.Size = New System.Drawing.Size(58, 22)
        Me.tb2L93.TabIndex = 26
        '
        'tb2L92
        '
        Me.tb2L92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L92.Location = New System.Drawing.Point(359, 127)
        Me.tb2L92.Name = "tb2L92"
        Me.tb2L92.Size = New System.Drawing.Size(58, 22)
        Me.tb2L92.TabIndex = 25
        '
        'tb2L91
        '
        Me.tb2L91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2L91.Location = New System.Drawing.Point(280, 127)
        Me.tb2L91.Name = "tb2L91"
    End Sub

End Class
