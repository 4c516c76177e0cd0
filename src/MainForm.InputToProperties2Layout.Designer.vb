Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeInputToProperties2Layout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(158, 460)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(420, 23)
        Me.ProgressBar1.TabIndex = 591
        '
        'cmdGetLicense
        '
        Me.cmdGetLicense.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetLicense.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetLicense.Enabled = False
        Me.cmdGetLicense.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGetLicense.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdGetLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetLicense.Location = New System.Drawing.Point(594, 545)
        Me.cmdGetLicense.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdGetLicense.Name = "cmdGetLicense"
        Me.cmdGetLicense.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetLicense.Size = New System.Drawing.Size(104, 30)
        Me.cmdGetLicense.TabIndex = 574
        Me.cmdGetLicense.Text = "Get License"
        Me.cmdGetLicense.UseVisualStyleBackColor = False
        '
        'cmdTutorial
        '
        Me.cmdTutorial.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTutorial.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTutorial.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdTutorial.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdTutorial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTutorial.Location = New System.Drawing.Point(594, 509)
        Me.cmdTutorial.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdTutorial.Name = "cmdTutorial"
        Me.cmdTutorial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTutorial.Size = New System.Drawing.Size(104, 30)
        Me.cmdTutorial.TabIndex = 573
        Me.cmdTutorial.Text = "Tutorial"
        Me.cmdTutorial.UseVisualStyleBackColor = False
        '
        'lbFilename
        '
        Me.lbFilename.BackColor = System.Drawing.SystemColors.Control
        Me.lbFilename.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbFilename.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lbFilename.ForeColor = System.Drawing.Color.Red
        Me.lbFilename.Location = New System.Drawing.Point(158, 111)
        Me.lbFilename.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbFilename.Name = "lbFilename"
        Me.lbFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbFilename.Size = New System.Drawing.Size(545, 17)
        Me.lbFilename.TabIndex = 567
        Me.lbFilename.Text = "Not Loaded"
        '
        'lbPath
        '
        Me.lbPath.BackColor = System.Drawing.SystemColors.Control
        Me.lbPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbPath.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lbPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbPath.Location = New System.Drawing.Point(158, 83)
        Me.lbPath.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbPath.Name = "lbPath"
        Me.lbPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPath.Size = New System.Drawing.Size(545, 17)
        Me.lbPath.TabIndex = 566
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(301, 344)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(285, 17)
        Me.Label48.TabIndex = 564
        Me.Label48.Text = "Required SyreRo Workbook:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb1_0
        '
        Me.lb1_0.BackColor = System.Drawing.SystemColors.Control
        Me.lb1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1_0.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1_0.Location = New System.Drawing.Point(56, 83)
        Me.lb1_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1_0.Name = "lb1_0"
        Me.lb1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1_0.Size = New System.Drawing.Size(94, 19)
        Me.lb1_0.TabIndex = 2
        Me.lb1_0.Text = "Path:"
        Me.lb1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb1_1
        '
        Me.lb1_1.BackColor = System.Drawing.SystemColors.Control
        Me.lb1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1_1.Location = New System.Drawing.Point(55, 111)
        Me.lb1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1_1.Name = "lb1_1"
        Me.lb1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1_1.Size = New System.Drawing.Size(94, 19)
        Me.lb1_1.TabIndex = 3
        Me.lb1_1.Text = "Filename:"
        Me.lb1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb1_8
        '
        Me.lb1_8.BackColor = System.Drawing.SystemColors.Control
        Me.lb1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1_8.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1_8.Location = New System.Drawing.Point(35, 289)
        Me.lb1_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1_8.Name = "lb1_8"
        Me.lb1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1_8.Size = New System.Drawing.Size(114, 19)
        Me.lb1_8.TabIndex = 9
        Me.lb1_8.Text = "Date:"
        Me.lb1_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb1_7
        '
        Me.lb1_7.BackColor = System.Drawing.SystemColors.Control
        Me.lb1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1_7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1_7.Location = New System.Drawing.Point(24, 260)
        Me.lb1_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1_7.Name = "lb1_7"
        Me.lb1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1_7.Size = New System.Drawing.Size(123, 19)
        Me.lb1_7.TabIndex = 8
        Me.lb1_7.Text = "Designer:"
        Me.lb1_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb1_6
        '
        Me.lb1_6.BackColor = System.Drawing.SystemColors.Control
        Me.lb1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1_6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1_6.Location = New System.Drawing.Point(24, 233)
        Me.lb1_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1_6.Name = "lb1_6"
        Me.lb1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1_6.Size = New System.Drawing.Size(123, 19)
        Me.lb1_6.TabIndex = 7
        Me.lb1_6.Text = "Design Firm:"
        Me.lb1_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb1_5
        '
        Me.lb1_5.BackColor = System.Drawing.SystemColors.Control
        Me.lb1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1_5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1_5.Location = New System.Drawing.Point(35, 204)
        Me.lb1_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1_5.Name = "lb1_5"
        Me.lb1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1_5.Size = New System.Drawing.Size(114, 19)
        Me.lb1_5.TabIndex = 6
        Me.lb1_5.Text = "Client:"
        Me.lb1_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb1_3
        '
        Me.lb1_3.BackColor = System.Drawing.SystemColors.Control
        Me.lb1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1_3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1_3.Location = New System.Drawing.Point(24, 147)
        Me.lb1_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1_3.Name = "lb1_3"
        Me.lb1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1_3.Size = New System.Drawing.Size(123, 19)
        Me.lb1_3.TabIndex = 4
        Me.lb1_3.Text = "Project Name:"
        Me.lb1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbStatus
        '
        Me.lbStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lbStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbStatus.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lbStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbStatus.Location = New System.Drawing.Point(10, 313)
        Me.lbStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbStatus.Size = New System.Drawing.Size(551, 21)
        Me.lbStatus.TabIndex = 19
        '
        'lb1_4
        '
        Me.lb1_4.BackColor = System.Drawing.SystemColors.Control
        Me.lb1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1_4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1_4.Location = New System.Drawing.Point(18, 175)
        Me.lb1_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1_4.Name = "lb1_4"
        Me.lb1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1_4.Size = New System.Drawing.Size(130, 19)
        Me.lb1_4.TabIndex = 5
        Me.lb1_4.Text = "Project Number:"
        Me.lb1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb1_166
        '
        Me.lb1_166.BackColor = System.Drawing.SystemColors.Control
        Me.lb1_166.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1_166.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb1_166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1_166.Location = New System.Drawing.Point(273, 380)
        Me.lb1_166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1_166.Name = "lb1_166"
        Me.lb1_166.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1_166.Size = New System.Drawing.Size(312, 17)
        Me.lb1_166.TabIndex = 1
        Me.lb1_166.Text = "Set Path as SyreRo Default:"
        Me.lb1_166.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label7.Location = New System.Drawing.Point(10, 493)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(558, 88)
        Me.Label7.TabIndex = 562
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbProject5
        '
        Me.tbProject5.AcceptsReturn = True
        Me.tbProject5.BackColor = System.Drawing.SystemColors.Window
        Me.tbProject5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbProject5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tbProject5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbProject5.Location = New System.Drawing.Point(158, 284)
        Me.tbProject5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbProject5.MaxLength = 0
        Me.tbProject5.Name = "tbProject5"
        Me.tbProject5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbProject5.Size = New System.Drawing.Size(226, 22)
        Me.tbProject5.TabIndex = 18
        '
        'tbProject4
        '
        Me.tbProject4.AcceptsReturn = True
        Me.tbProject4.BackColor = System.Drawing.SystemColors.Window
        Me.tbProject4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbProject4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tbProject4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbProject4.Location = New System.Drawing.Point(158, 256)
        Me.tbProject4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbProject4.MaxLength = 0
        Me.tbProject4.Name = "tbProject4"
        Me.tbProject4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbProject4.Size = New System.Drawing.Size(547, 22)
        Me.tbProject4.TabIndex = 17
        '
        'tbProject3
        '
        Me.tbProject3.AcceptsReturn = True
        Me.tbProject3.BackColor = System.Drawing.SystemColors.Window
        Me.tbProject3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbProject3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tbProject3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbProject3.Location = New System.Drawing.Point(158, 227)
        Me.tbProject3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbProject3.MaxLength = 0
        Me.tbProject3.Name = "tbProject3"
        Me.tbProject3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbProject3.Size = New System.Drawing.Size(547, 22)
        Me.tbProject3.TabIndex = 16
        '
        'tbProject2
        '
        Me.tbProject2.AcceptsReturn = True
        Me.tbProject2.BackColor = System.Drawing.SystemColors.Window
        Me.tbProject2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbProject2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tbProject2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbProject2.Location = New System.Drawing.Point(158, 201)
        Me.tbProject2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbProject2.MaxLength = 0
        Me.tbProject2.Name = "tbProject2"
        Me.tbProject2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbProject2.Size = New System.Drawing.Size(547, 22)
        Me.tbProject2.TabIndex = 15
        '
        'tbProject0
        '
        Me.tbProject0.AcceptsReturn = True
        Me.tbProject0.BackColor = System.Drawing.SystemColors.Window
        Me.tbProject0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbProject0.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tbProject0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbProject0.Location = New System.Drawing.Point(158, 144)
        Me.tbProject0.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbProject0.MaxLength = 0
        Me.tbProject0.Name = "tbProject0"
        Me.tbProject0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbProject0.Size = New System.Drawing.Size(547, 22)
        Me.tbProject0.TabIndex = 13
        '
        'cmdLoadPretension
        '
        Me.cmdLoadPretension.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoadPretension.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLoadPretension.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdLoadPretension.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdLoadPretension.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLoadPretension.Location = New System.Drawing.Point(594, 337)
        Me.cmdLoadPretension.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdLoadPretension.Name = "cmdLoadPretension"
        Me.cmdLoadPretension.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLoadPretension.Size = New System.Drawing.Size(104, 30)
        Me.cmdLoadPretension.TabIndex = 12
        Me.cmdLoadPretension.Text = "Load"
        Me.cmdLoadPretension.UseVisualStyleBackColor = False
        '
        'tbProject1
        '
        Me.tbProject1.AcceptsReturn = True
        Me.tbProject1.BackColor = System.Drawing.SystemColors.Window
        Me.tbProject1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbProject1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tbProject1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbProject1.Location = New System.Drawing.Point(158, 172)
        Me.tbProject1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tbProject1.MaxLength = 0
        Me.tbProject1.Name = "tbProject1"
        Me.tbProject1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbProject1.Size = New System.Drawing.Size(229, 22)
        Me.tbProject1.TabIndex = 14
        '
        'cmdPretensionPath
        '
        Me.cmdPretensionPath.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPretensionPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPretensionPath.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPretensionPath.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdPretensionPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPretensionPath.Location = New System.Drawing.Point(594, 373)
        Me.cmdPretensionPath.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdPretensionPath.Name = "cmdPretensionPath"
        Me.cmdPretensionPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPretensionPath.Size = New System.Drawing.Size(104, 30)
        Me.cmdPretensionPath.TabIndex = 0
        Me.cmdPretensionPath.Text = "Default"
        Me.cmdPretensionPath.UseVisualStyleBackColor = False
        '
        'InputTab
        '
        Me.InputTab.BackColor = System.Drawing.SystemColors.Control
        Me.InputTab.Controls.Add(Me.tbOtherLocation)
        Me.InputTab.Controls.Add(Me.Label88)
        Me.InputTab.Controls.Add(Me.obLocation2)
        Me.InputTab.Controls.Add(Me.obLocation1)
        Me.InputTab.Controls.Add(Me.tbDesignLocation)
        Me.InputTab.Controls.Add(Me.Label32)
        Me.InputTab.Controls.Add(Me.coSpan)
        Me.InputTab.Controls.Add(Me.Label204)
        Me.InputTab.Controls.Add(Me.comboCodeExc)
        Me.InputTab.Controls.Add(Me.Label193)
        Me.InputTab.Controls.Add(Me.cbI1)
        Me.InputTab.Controls.Add(Me.gbDesignStage)
        Me.InputTab.Controls.Add(Me.gbGeometry)
        Me.InputTab.Controls.Add(Me.cmdSyncI)
        Me.InputTab.Controls.Add(Me.lb3_1)
        Me.InputTab.Location = New System.Drawing.Point(4, 53)
        Me.InputTab.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.InputTab.Name = "InputTab"
        Me.InputTab.Size = New System.Drawing.Size(722, 590)
        Me.InputTab.TabIndex = 1
        Me.InputTab.Text = "Input"
        '
        'tbOtherLocation
        '
        Me.tbOtherLocation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbOtherLocation.Location = New System.Drawing.Point(582, 165)
        Me.tbOtherLocation.Name = "tbOtherLocation"
        Me.tbOtherLocation.Size = New System.Drawing.Size(75, 22)
        Me.tbOtherLocation.TabIndex = 610
        Me.tbOtherLocation.WordWrap = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(375, 121)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(181, 16)
        Me.Label88.TabIndex = 609
        Me.Label88.Text = "BRIDGframe Forces Location:"
        '
        'obLocation2
        '
        Me.obLocation2.AutoSize = True
        Me.obLocation2.Location = New System.Drawing.Point(343, 166)
        Me.obLocation2.Name = "obLocation2"
        Me.obLocation2.Size = New System.Drawing.Size(236, 20)
        Me.obLocation2.TabIndex = 608
        Me.obLocation2.TabStop = True
        Me.obLocation2.Text = "Other Location for girder end design:"
        Me.obLocation2.UseVisualStyleBackColor = True
        '
        'obLocation1
        '
        Me.obLocation1.AutoSize = True
        Me.obLocation1.Location = New System.Drawing.Point(343, 140)
        Me.obLocation1.Name = "obLocation1"
        Me.obLocation1.Size = New System.Drawing.Size(224, 20)
        Me.obLocation1.TabIndex = 607
        Me.obLocation1.TabStop = True
        Me.obLocation1.Text = "Use Design Location shown above"
        Me.obLocation1.UseVisualStyleBackColor = True
        '
        'tbDesignLocation
        '
        Me.tbDesignLocation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDesignLocation.Location = New System.Drawing.Point(582, 81)
        Me.tbDesignLocation.Name = "tbDesignLocation"
        Me.tbDesignLocation.Size = New System.Drawing.Size(75, 22)
        Me.tbDesignLocation.TabIndex = 7
        Me.tbDesignLocation.WordWrap = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(535, 54)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(42, 16)
        Me.Label32.TabIndex = 606
        Me.Label32.Text = "Span:"
        '
        'coSpan
        '
        Me.coSpan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coSpan.FormattingEnabled = True
        Me.coSpan.Location = New System.Drawing.Point(583, 51)
        Me.coSpan.Name = "coSpan"
        Me.coSpan.Size = New System.Drawing.Size(75, 24)
        Me.coSpan.TabIndex = 6
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.Location = New System.Drawing.Point(375, 84)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(201, 16)
        Me.Label204.TabIndex = 605
        Me.Label204.Text = "Design Location (x/L from 0 to 1):"
        '
        'comboCodeExc
        '
        Me.comboCodeExc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCodeExc.FormattingEnabled = True
        Me.comboCodeExc.Items.AddRange(New Object() {"None", "ON", "BC"})
        Me.comboCodeExc.Location = New System.Drawing.Point(517, 21)
        Me.comboCodeExc.Name = "comboCodeExc"
        Me.comboCodeExc.Size = New System.Drawing.Size(141, 24)
        Me.comboCodeExc.TabIndex = 5
        '
        'Label193
        '
        Me.Label193.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.Location = New System.Drawing.Point(387, 24)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(124, 16)
        Me.Label193.TabIndex = 597
        Me.Label193.Text = "Code Exceptions:"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbI1
        '
        Me.cbI1.AutoSize = True
        Me.cbI1.Location = New System.Drawing.Point(378, 204)
        Me.cbI1.Name = "cbI1"
        Me.cbI1.Size = New System.Drawing.Size(275, 20)
        Me.cbI1.TabIndex = 9
        Me.cbI1.Text = "Design Moment Connections at Girder End"
        Me.cbI1.UseVisualStyleBackColor = True
        '
        'gbDesignStage
        '
        Me.gbDesignStage.Controls.Add(Me.Panel3)
        Me.gbDesignStage.Location = New System.Drawing.Point(9, 20)
        Me.gbDesignStage.Name = "gbDesignStage"
        Me.gbDesignStage.Size = New System.Drawing.Size(320, 141)
        Me.gbDesignStage.TabIndex = 24
        Me.gbDesignStage.TabStop = False
        Me.gbDesignStage.Text = "Design Stage"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.obStage4)
        Me.Panel3.Controls.Add(Me.obStage3)
        Me.Panel3.Controls.Add(Me.obStage2)
        Me.Panel3.Controls.Add(Me.obStage1)
        Me.Panel3.Location = New System.Drawing.Point(16, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(298, 112)
        Me.Panel3.TabIndex = 14
        '
        'obStage4
        '
        Me.obStage4.AutoSize = True
        Me.obStage4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obStage4.Location = New System.Drawing.Point(5, 80)
        Me.obStage4.Name = "obStage4"
        Me.obStage4.Size = New System.Drawing.Size(187, 20)
        Me.obStage4.TabIndex = 0
        Me.obStage4.Text = "Stage 4 Construction Loads"
        Me.obStage4.UseVisualStyleBackColor = True
        '
        'obStage3
        '
        Me.obStage3.AutoSize = True
        Me.obStage3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obStage3.Location = New System.Drawing.Point(5, 54)
        Me.obStage3.Name = "obStage3"
        Me.obStage3.Size = New System.Drawing.Size(187, 20)
        Me.obStage3.TabIndex = 0
        Me.obStage3.Text = "Stage 3 Construction Loads"
        Me.obStage3.UseVisualStyleBackColor = True
        '
        'obStage2
        '
        Me.obStage2.AutoSize = True
        Me.obStage2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obStage2.Location = New System.Drawing.Point(5, 28)
        Me.obStage2.Name = "obStage2"
        Me.obStage2.Size = New System.Drawing.Size(174, 20)
        Me.obStage2.TabIndex = 0
        Me.obStage2.Text = "Stage 2  In-Service Loads"
        Me.obStage2.UseVisualStyleBackColor = True
        '
        'obStage1
        '
        Me.obStage1.AutoSize = True
        Me.obStage1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obStage1.Location = New System.Drawing.Point(5, 2)
        Me.obStage1.Name = "obStage1"
        Me.obStage1.Size = New System.Drawing.Size(284, 20)
        Me.obStage1.TabIndex = 0
        Me.obStage1.Text = "Stage 1 Fabrication && Max. In-Service Loads"
        Me.obStage1.UseVisualStyleBackColor = True
        '
        'gbGeometry
        '
        Me.gbGeometry.BackColor = System.Drawing.SystemColors.Control
        Me.gbGeometry.Controls.Add(Me.Label161)
        Me.gbGeometry.Controls.Add(Me.tbGeo7L)
        Me.gbGeometry.Controls.Add(Me.tbGeo6R)
        Me.gbGeometry.Controls.Add(Me.tbGeo6L)
        Me.gbGeometry.Controls.Add(Me.Label150)
        Me.gbGeometry.Controls.Add(Me.Label149)
        Me.gbGeometry.Controls.Add(Me.Label69)
        Me.gbGeometry.Controls.Add(Me.tbGeo5)
        Me.gbGeometry.Controls.Add(Me.Label29)
        Me.gbGeometry.Controls.Add(Me.tbGeo4)
        Me.gbGeometry.Controls.Add(Me.Label4)
        Me.gbGeometry.Controls.Add(Me.Label3)
        Me.gbGeometry.Controls.Add(Me.tbGeo3)
        Me.gbGeometry.Controls.Add(Me.Label33)
        Me.gbGeometry.Controls.Add(Me.Label10)
        Me.gbGeometry.Controls.Add(Me.tbGeo2)
        Me.gbGeometry.Controls.Add(Me.Label8)
        Me.gbGeometry.Controls.Add(Me.tbGeo1)
        Me.gbGeometry.Controls.Add(Me.Label9)
        Me.gbGeometry.Location = New System.Drawing.Point(10, 250)
        Me.gbGeometry.Name = "gbGeometry"
        Me.gbGeometry.Size = New System.Drawing.Size(702, 287)
        Me.gbGeometry.TabIndex = 19
        Me.gbGeometry.TabStop = False
        Me.gbGeometry.Text = "Geometry"
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(44, 248)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(405, 16)
        Me.Label161.TabIndex = 82
        Me.Label161.Text = "Distance from x/L=0 to Girder End (pos. is right, neg. is left) (m):"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbGeo7L
        '
        Me.tbGeo7L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGeo7L.Location = New System.Drawing.Point(455, 245)
        Me.tbGeo7L.Name = "tbGeo7L"
        Me.tbGeo7L.Size = New System.Drawing.Size(75, 22)
        Me.tbGeo7L.TabIndex = 17
        '
        'tbGeo6R
        '
        Me.tbGeo6R.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGeo6R.Location = New System.Drawing.Point(573, 217)
        Me.tbGeo6R.Name = "tbGeo6R"
        Me.tbGeo6R.Size = New System.Drawing.Size(75, 22)
        Me.tbGeo6R.TabIndex = 16
        Me.tbGeo6R.Visible = False
        '
        'tbGeo6L
        '
        Me.tbGeo6L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGeo6L.Location = New System.Drawing.Point(455, 217)
        Me.tbGeo6L.Name = "tbGeo6L"
        Me.tbGeo6L.Size = New System.Drawing.Size(75, 22)
        Me.tbGeo6L.TabIndex = 15
        Me.tbGeo6L.Visible = False
        '
        'Label150
        '
        Me.Label150.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(44, 220)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(405, 16)
        Me.Label150.TabIndex = 76
        Me.Label150.Text = "Distance from Girder End to inside face of Integral Support (m):"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.SystemColors.Control
        Me.Label149.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label149.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label149.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label149.Location = New System.Drawing.Point(571, 195)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label149.Size = New System.Drawing.Size(80, 19)
        Me.Label149.TabIndex = 73
        Me.Label149.Text = "Right End"
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.SystemColors.Control
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(453, 195)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(60, 19)
        Me.Label69.TabIndex = 72
        Me.Label69.Text = "Left End"
        '
        'tbGeo5
        '
        Me.tbGeo5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGeo5.Location = New System.Drawing.Point(574, 132)
        Me.tbGeo5.Name = "tbGeo5"
        Me.tbGeo5.Size = New System.Drawing.Size(75, 22)
        Me.tbGeo5.TabIndex = 14
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(123, 135)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(444, 16)
        Me.Label29.TabIndex = 70
        Me.Label29.Text = "Distance from C/L Right Bearing to left edge of Bearing or Shoe Plate (m):"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbGeo4
        '
        Me.tbGeo4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGeo4.Location = New System.Drawing.Point(574, 76)
        Me.tbGeo4.Name = "tbGeo4"
        Me.tbGeo4.Size = New System.Drawing.Size(75, 22)
        Me.tbGeo4.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(105, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(462, 16)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "Distance from Girder End to C/L  of Bearing (left end) (m):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 195)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(209, 19)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "In-Service Stage:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbGeo3
        '
        Me.tbGeo3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGeo3.Location = New System.Drawing.Point(574, 104)
        Me.tbGeo3.Name = "tbGeo3"
        Me.tbGeo3.Size = New System.Drawing.Size(75, 22)
        Me.tbGeo3.TabIndex = 13
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(88, 107)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(479, 16)
        Me.Label33.TabIndex = 65
        Me.Label33.Text = "Distance from C/L Left Bearing to right edge of Bearing or Shoe Plate (m):"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(10, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(209, 19)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Construction Stage:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbGeo2
        '
        Me.tbGeo2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGeo2.Location = New System.Drawing.Point(574, 48)
        Me.tbGeo2.Name = "tbGeo2"
        Me.tbGeo2.Size = New System.Drawing.Size(75, 22)
        Me.tbGeo2.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(318, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(250, 16)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Distance Between C/L of Bearings (m):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbGeo1
        '
        Me.tbGeo1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGeo1.Location = New System.Drawing.Point(574, 20)
        Me.tbGeo1.Name = "tbGeo1"
        Me.tbGeo1.Size = New System.Drawing.Size(75, 22)
        Me.tbGeo1.TabIndex = 10
        Me.tbGeo1.WordWrap = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(409, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(159, 16)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Total Girder Length (m):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdSyncI
        '
        Me.cmdSyncI.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncI.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncI.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncI.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdSyncI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncI.Location = New System.Drawing.Point(17, 547)
        Me.cmdSyncI.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncI.Name = "cmdSyncI"
        Me.cmdSyncI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncI.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncI.TabIndex = 18
        Me.cmdSyncI.Text = "Synchronize"
        Me.cmdSyncI.UseVisualStyleBackColor = False
        '
        'lb3_1
        '
        Me.lb3_1.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_1.Location = New System.Drawing.Point(130, 541)
        Me.lb3_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_1.Name = "lb3_1"
        Me.lb3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_1.Size = New System.Drawing.Size(581, 40)
        Me.lb3_1.TabIndex = 17
        Me.lb3_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Properties1Tab
        '
        Me.Properties1Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Properties1Tab.Controls.Add(Me.gbMaterials)
        Me.Properties1Tab.Cursor = System.Windows.Forms.Cursors.Default
        Me.Properties1Tab.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Properties1Tab.Location = New System.Drawing.Point(4, 53)
        Me.Properties1Tab.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Properties1Tab.Name = "Properties1Tab"
        Me.Properties1Tab.Size = New System.Drawing.Size(722, 590)
        Me.Properties1Tab.TabIndex = 2
        Me.Properties1Tab.Text = "Properties 1"
        '
        'gbMaterials
        '
        Me.gbMaterials.Controls.Add(Me.tbProp7)
        Me.gbMaterials.Controls.Add(Me.Label2)
        Me.gbMaterials.Controls.Add(Me.cmdSyncP1)
        Me.gbMaterials.Controls.Add(Me.lb3_2)
        Me.gbMaterials.Controls.Add(Me.comboProp4)
        Me.gbMaterials.Controls.Add(Me.tbProp10)
        Me.gbMaterials.Controls.Add(Me.Label6)
        Me.gbMaterials.Controls.Add(Me.tbProp6)
        Me.gbMaterials.Controls.Add(Me.Label31)
        Me.gbMaterials.Controls.Add(Me.tbProp12)
        Me.gbMaterials.Controls.Add(Me.Label30)
        Me.gbMaterials.Controls.Add(Me.tbProp14)
        Me.gbMaterials.Controls.Add(Me.Label28)
        Me.gbMaterials.Controls.Add(Me.tbProp13)
        Me.gbMaterials.Controls.Add(Me.Label27)
        Me.gbMaterials.Controls.Add(Me.tbProp5)
        Me.gbMaterials.Controls.Add(Me.Label26)
        Me.gbMaterials.Controls.Add(Me.Label25)
        Me.gbMaterials.Controls.Add(Me.tbProp3)
        Me.gbMaterials.Controls.Add(Me.Label24)
        Me.gbMaterials.Controls.Add(Me.tbProp2)
        Me.gbMaterials.Controls.Add(Me.Label23)
        Me.gbMaterials.Controls.Add(Me.tbProp1)
        Me.gbMaterials.Controls.Add(Me.Label1)
        Me.gbMaterials.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMaterials.Location = New System.Drawing.Point(7, 7)
        Me.gbMaterials.Name = "gbMaterials"
        Me.gbMaterials.Size = New System.Drawing.Size(701, 575)
        Me.gbMaterials.TabIndex = 4
        Me.gbMaterials.TabStop = False
        Me.gbMaterials.Text = "Materials"
        '
        'tbProp7
        '
        Me.tbProp7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp7.Location = New System.Drawing.Point(393, 189)
        Me.tbProp7.Name = "tbProp7"
        Me.tbProp7.Size = New System.Drawing.Size(75, 22)
        Me.tbProp7.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(369, 16)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Young's Modulus of Rebar ""Es""(MPa):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdSyncP1
        '
        Me.cmdSyncP1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncP1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncP1.Enabled = False
        Me.cmdSyncP1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncP1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncP1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncP1.Location = New System.Drawing.Point(10, 540)
        Me.cmdSyncP1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncP1.Name = "cmdSyncP1"
        Me.cmdSyncP1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncP1.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncP1.TabIndex = 12
        Me.cmdSyncP1.Text = "Synchronize"
        Me.cmdSyncP1.UseVisualStyleBackColor = False
        '
        'lb3_2
        '
        Me.lb3_2.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_2.Location = New System.Drawing.Point(129, 546)
        Me.lb3_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_2.Name = "lb3_2"
        Me.lb3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_2.Size = New System.Drawing.Size(560, 21)
        Me.lb3_2.TabIndex = 101
        '
        'comboProp4
        '
        Me.comboProp4.FormattingEnabled = True
        Me.comboProp4.Items.AddRange(New Object() {"1860", "1760", "1710"})
        Me.comboProp4.Location = New System.Drawing.Point(393, 105)
        Me.comboProp4.Name = "comboProp4"
        Me.comboProp4.Size = New System.Drawing.Size(83, 24)
        Me.comboProp4.TabIndex = 4
        '
        'tbProp10
        '
        Me.tbProp10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp10.Location = New System.Drawing.Point(393, 249)
        Me.tbProp10.Name = "tbProp10"
        Me.tbProp10.Size = New System.Drawing.Size(75, 22)
        Me.tbProp10.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 252)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(369, 16)
        Me.Label6.TabIndex = 94
        Me.Label6.Text = "Girder Concrete Strength (MPa):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbProp6
        '
        Me.tbProp6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp6.Location = New System.Drawing.Point(393, 161)
        Me.tbProp6.Name = "tbProp6"
        Me.tbProp6.Size = New System.Drawing.Size(75, 22)
        Me.tbProp6.TabIndex = 6
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(18, 164)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(369, 16)
        Me.Label31.TabIndex = 90
        Me.Label31.Text = "Yield Strength of Rebar ""fy"" (MPa):"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbProp12
        '
        Me.tbProp12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp12.Location = New System.Drawing.Point(393, 277)
        Me.tbProp12.Name = "tbProp12"
        Me.tbProp12.Size = New System.Drawing.Size(75, 22)
        Me.tbProp12.TabIndex = 9
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(18, 280)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(369, 16)
        Me.Label30.TabIndex = 89
        Me.Label30.Text = "Concrete Strength at Transfer (MPa):"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbProp14
        '
        Me.tbProp14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp14.Location = New System.Drawing.Point(393, 333)
        Me.tbProp14.Name = "tbProp14"
        Me.tbProp14.Size = New System.Drawing.Size(75, 22)
        Me.tbProp14.TabIndex = 11
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(18, 336)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(369, 16)
        Me.Label28.TabIndex = 87
        Me.Label28.Text = "Age of Concrete at Transfer (days):"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbProp13
        '
        Me.tbProp13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp13.Location = New System.Drawing.Point(393, 305)
        Me.tbProp13.Name = "tbProp13"
        Me.tbProp13.Size = New System.Drawing.Size(75, 22)
        Me.tbProp13.TabIndex = 10
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(-2, 308)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(389, 16)
        Me.Label27.TabIndex = 86
        Me.Label27.Text = "Concrete Stength at Cutting of Temporary Prestressing (MPa):"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbProp5
        '
        Me.tbProp5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp5.Location = New System.Drawing.Point(393, 133)
        Me.tbProp5.Name = "tbProp5"
        Me.tbProp5.Size = New System.Drawing.Size(75, 22)
        Me.tbProp5.TabIndex = 5
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(18, 136)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(369, 16)
        Me.Label26.TabIndex = 82
        Me.Label26.Text = "Young's Modulus of Prestressing ""Ep"" (MPa):"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(93, 108)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(294, 16)
        Me.Label25.TabIndex = 78
        Me.Label25.Text = "Tensile Strength of Prestressing ""fpu"" (MPa):"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbProp3
        '
        Me.tbProp3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp3.Location = New System.Drawing.Point(393, 77)
        Me.tbProp3.Name = "tbProp3"
        Me.tbProp3.Size = New System.Drawing.Size(75, 22)
        Me.tbProp3.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(18, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(369, 16)
        Me.Label24.TabIndex = 74
        Me.Label24.Text = "Rebar Resistance Factor ""øs"":"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbProp2
        '
        Me.tbProp2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp2.Location = New System.Drawing.Point(393, 49)
        Me.tbProp2.Name = "tbProp2"
        Me.tbProp2.Size = New System.Drawing.Size(75, 22)
        Me.tbProp2.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(18, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(369, 16)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "Concrete Resistance Factor ""øc"":"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbProp1
        '
        Me.tbProp1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProp1.Location = New System.Drawing.Point(393, 21)
        Me.tbProp1.Name = "tbProp1"
        Me.tbProp1.Size = New System.Drawing.Size(75, 22)
        Me.tbProp1.TabIndex = 1
        Me.tbProp1.WordWrap = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(369, 16)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "Prestressing Resistance Factor ""øp"":"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Properties2Tab
        '
        Me.Properties2Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Properties2Tab.Controls.Add(Me.gbSectMid)
        Me.Properties2Tab.Location = New System.Drawing.Point(4, 53)
        Me.Properties2Tab.Name = "Properties2Tab"
        Me.Properties2Tab.Size = New System.Drawing.Size(722, 590)
        Me.Properties2Tab.TabIndex = 4
        Me.Properties2Tab.Text = "Properties 2"
        '
        'gbSectMid
        '
        Me.gbSectMid.Controls.Add(Me.cmdCalculateB)
        Me.gbSectMid.Controls.Add(Me.cmdSyncP2)
        Me.gbSectMid.Controls.Add(Me.lb3_3)
        Me.gbSectMid.Controls.Add(Me.cbPrestressed)
        Me.gbSectMid.Controls.Add(Me.Label198)
        Me.gbSectMid.Controls.Add(Me.Label153)
        Me.gbSectMid.Controls.Add(Me.Label49)
        Me.gbSectMid.Controls.Add(Me.Label38)
        Me.gbSectMid.Controls.Add(Me.Label37)
        Me.gbSectMid.Controls.Add(Me.tbSM13)
        Me.gbSectMid.Controls.Add(Me.tbSM12)
        Me.gbSectMid.Controls.Add(Me.tbSM11)
        Me.gbSectMid.Controls.Add(Me.Label44)
        Me.gbSectMid.Controls.Add(Me.tbSM9)
        Me.gbSectMid.Controls.Add(Me.Label46)
        Me.gbSectMid.Controls.Add(Me.tbSM8)
        Me.gbSectMid.Controls.Add(Me.Label47)
        Me.gbSectMid.Controls.Add(Me.Label43)
        Me.gbSectMid.Controls.Add(Me.tbSM7)
        Me.gbSectMid.Controls.Add(Me.Label42)
        Me.gbSectMid.Controls.Add(Me.comboNG)
        Me.gbSectMid.Controls.Add(Me.tbSM6)
        Me.gbSectMid.Controls.Add(Me.Label35)
        Me.gbSectMid.Controls.Add(Me.tbSM5)
        Me.gbSectMid.Controls.Add(Me.Label36)
        Me.gbSectMid.Controls.Add(Me.tbSM4)
        Me.gbSectMid.Controls.Add(Me.tbSM3)
        Me.gbSectMid.Controls.Add(Me.tbSM2)
        Me.gbSectMid.Controls.Add(Me.Label39)
        Me.gbSectMid.Controls.Add(Me.tbSM1)
        Me.gbSectMid.Controls.Add(Me.Label40)
        Me.gbSectMid.Controls.Add(Me.Label41)
        Me.gbSectMid.Controls.Add(Me.Panel17)
        Me.gbSectMid.Location = New System.Drawing.Point(7, 20)
        Me.gbSectMid.Name = "gbSectMid"
        Me.gbSectMid.Size = New System.Drawing.Size(707, 563)
        Me.gbSectMid.TabIndex = 7
        Me.gbSectMid.TabStop = False
        Me.gbSectMid.Text = "Section - At Midspan"
        '
        'cmdCalculateB
        '
        Me.cmdCalculateB.Location = New System.Drawing.Point(530, 367)
        Me.cmdCalculateB.Name = "cmdCalculateB"
        Me.cmdCalculateB.Size = New System.Drawing.Size(121, 24)
        Me.cmdCalculateB.TabIndex = 17
        Me.cmdCalculateB.Text = "Calculate ""b"""
        Me.cmdCalculateB.UseVisualStyleBackColor = True
        '
        'cmdSyncP2
        '
        Me.cmdSyncP2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncP2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncP2.Enabled = False
        Me.cmdSyncP2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncP2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncP2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncP2.Location = New System.Drawing.Point(10, 527)
        Me.cmdSyncP2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncP2.Name = "cmdSyncP2"
        Me.cmdSyncP2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncP2.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncP2.TabIndex = 19
        Me.cmdSyncP2.Text = "Synchronize"
        Me.cmdSyncP2.UseVisualStyleBackColor = False
        '
        'lb3_3
        '
        Me.lb3_3.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_3.Location = New System.Drawing.Point(127, 534)
        Me.lb3_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_3.Name = "lb3_3"
        Me.lb3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_3.Size = New System.Drawing.Size(582, 21)
        Me.lb3_3.TabIndex = 5
        '
        'cbPrestressed
        '
        Me.cbPrestressed.AutoSize = True
        Me.cbPrestressed.Location = New System.Drawing.Point(394, 86)
        Me.cbPrestressed.Name = "cbPrestressed"
        Me.cbPrestressed.Size = New System.Drawing.Size(15, 14)
        Me.cbPrestressed.TabIndex = 5
        Me.cbPrestressed.UseVisualStyleBackColor = True
        '
        'Label198
        '
        Me.Label198.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(80, 84)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(308, 20)
        Me.Label198.TabIndex = 92
        Me.Label198.Text = "Girders are prestressed slabs with circular voids:"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label153
        '
        Me.Label153.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(19, 211)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(369, 16)
        Me.Label153.TabIndex = 90
        Me.Label153.Text = "Total Girder Depth (cm):"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(375, 118)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(98, 16)
        Me.Label49.TabIndex = 89
        Me.Label49.Text = "Girder Web(s)"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(488, 118)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(151, 16)
        Me.Label38.TabIndex = 88
        Me.Label38.Text = "Girder Bottom Flange"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(188, 118)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(151, 16)
        Me.Label37.TabIndex = 87
        Me.Label37.Text = "Girder Top Flange"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbSM13
        '
        Me.tbSM13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM13.Location = New System.Drawing.Point(539, 175)
        Me.tbSM13.Name = "tbSM13"
        Me.tbSM13.Size = New System.Drawing.Size(75, 22)
        Me.tbSM13.TabIndex = 10
        '
        'tbSM12
        '
        Me.tbSM12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM12.Location = New System.Drawing.Point(539, 147)
        Me.tbSM12.Name = "tbSM12"
        Me.tbSM12.Size = New System.Drawing.Size(75, 22)
        Me.tbSM12.TabIndex = 8
        '
        'tbSM11
        '
        Me.tbSM11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSM11.Location = New System.Drawing.Point(394, 410)
        Me.tbSM11.Name = "tbSM11"
        Me.tbSM11.Size = New System.Drawing.Size(75, 22)
        Me.tbSM11.TabIndex = 18
        '
    End Sub

End Class
