Partial Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializePrintLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        '
        'cbShear2
        '
        Me.cbShear2.BackColor = System.Drawing.SystemColors.Control
        Me.cbShear2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbShear2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbShear2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbShear2.Location = New System.Drawing.Point(386, 183)
        Me.cbShear2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbShear2.Name = "cbShear2"
        Me.cbShear2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbShear2.Size = New System.Drawing.Size(121, 24)
        Me.cbShear2.TabIndex = 59
        Me.cbShear2.Text = "SHEAR2"
        Me.cbShear2.UseVisualStyleBackColor = False
        '
        'cbShear1X
        '
        Me.cbShear1X.BackColor = System.Drawing.SystemColors.Control
        Me.cbShear1X.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbShear1X.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbShear1X.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbShear1X.Location = New System.Drawing.Point(386, 153)
        Me.cbShear1X.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbShear1X.Name = "cbShear1X"
        Me.cbShear1X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbShear1X.Size = New System.Drawing.Size(121, 24)
        Me.cbShear1X.TabIndex = 58
        Me.cbShear1X.Text = "SHEAR1 X"
        Me.cbShear1X.UseVisualStyleBackColor = False
        '
        'cbStrxUlsxN
        '
        Me.cbStrxUlsxN.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrxUlsxN.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrxUlsxN.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrxUlsxN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrxUlsxN.Location = New System.Drawing.Point(386, 125)
        Me.cbStrxUlsxN.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrxUlsxN.Name = "cbStrxUlsxN"
        Me.cbStrxUlsxN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrxUlsxN.Size = New System.Drawing.Size(121, 24)
        Me.cbStrxUlsxN.TabIndex = 57
        Me.cbStrxUlsxN.Text = "STRX ULSX N"
        Me.cbStrxUlsxN.UseVisualStyleBackColor = False
        '
        'cbUlsxP
        '
        Me.cbUlsxP.BackColor = System.Drawing.SystemColors.Control
        Me.cbUlsxP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbUlsxP.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbUlsxP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUlsxP.Location = New System.Drawing.Point(386, 95)
        Me.cbUlsxP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbUlsxP.Name = "cbUlsxP"
        Me.cbUlsxP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbUlsxP.Size = New System.Drawing.Size(121, 24)
        Me.cbUlsxP.TabIndex = 56
        Me.cbUlsxP.Text = "ULSX P"
        Me.cbUlsxP.UseVisualStyleBackColor = False
        '
        'cbStrxP
        '
        Me.cbStrxP.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrxP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrxP.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrxP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrxP.Location = New System.Drawing.Point(386, 65)
        Me.cbStrxP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrxP.Name = "cbStrxP"
        Me.cbStrxP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrxP.Size = New System.Drawing.Size(121, 24)
        Me.cbStrxP.TabIndex = 55
        Me.cbStrxP.Text = "STRX P"
        Me.cbStrxP.UseVisualStyleBackColor = False
        '
        'cbStrGr32
        '
        Me.cbStrGr32.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrGr32.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrGr32.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrGr32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrGr32.Location = New System.Drawing.Point(21, 365)
        Me.cbStrGr32.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrGr32.Name = "cbStrGr32"
        Me.cbStrGr32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrGr32.Size = New System.Drawing.Size(121, 24)
        Me.cbStrGr32.TabIndex = 54
        Me.cbStrGr32.Text = "STR GR3 (2)"
        Me.cbStrGr32.UseVisualStyleBackColor = False
        '
        'cbStrGr22
        '
        Me.cbStrGr22.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrGr22.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrGr22.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrGr22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrGr22.Location = New System.Drawing.Point(21, 335)
        Me.cbStrGr22.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrGr22.Name = "cbStrGr22"
        Me.cbStrGr22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrGr22.Size = New System.Drawing.Size(121, 24)
        Me.cbStrGr22.TabIndex = 53
        Me.cbStrGr22.Text = "STR GR2 (2)"
        Me.cbStrGr22.UseVisualStyleBackColor = False
        '
        'cbStrGr12
        '
        Me.cbStrGr12.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrGr12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrGr12.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrGr12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrGr12.Location = New System.Drawing.Point(21, 305)
        Me.cbStrGr12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrGr12.Name = "cbStrGr12"
        Me.cbStrGr12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrGr12.Size = New System.Drawing.Size(121, 24)
        Me.cbStrGr12.TabIndex = 52
        Me.cbStrGr12.Text = "STR GR1 (2)"
        Me.cbStrGr12.UseVisualStyleBackColor = False
        '
        'cbStrEnds2
        '
        Me.cbStrEnds2.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrEnds2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrEnds2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrEnds2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrEnds2.Location = New System.Drawing.Point(21, 275)
        Me.cbStrEnds2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrEnds2.Name = "cbStrEnds2"
        Me.cbStrEnds2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrEnds2.Size = New System.Drawing.Size(121, 24)
        Me.cbStrEnds2.TabIndex = 51
        Me.cbStrEnds2.Text = "STR ENDS (2)"
        Me.cbStrEnds2.UseVisualStyleBackColor = False
        '
        'cbStrGr3
        '
        Me.cbStrGr3.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrGr3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrGr3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrGr3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrGr3.Location = New System.Drawing.Point(21, 245)
        Me.cbStrGr3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrGr3.Name = "cbStrGr3"
        Me.cbStrGr3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrGr3.Size = New System.Drawing.Size(121, 24)
        Me.cbStrGr3.TabIndex = 50
        Me.cbStrGr3.Text = "STR GR3"
        Me.cbStrGr3.UseVisualStyleBackColor = False
        '
        'cbStrGr2
        '
        Me.cbStrGr2.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrGr2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrGr2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrGr2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrGr2.Location = New System.Drawing.Point(21, 215)
        Me.cbStrGr2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrGr2.Name = "cbStrGr2"
        Me.cbStrGr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrGr2.Size = New System.Drawing.Size(121, 24)
        Me.cbStrGr2.TabIndex = 49
        Me.cbStrGr2.Text = "STR GR2"
        Me.cbStrGr2.UseVisualStyleBackColor = False
        '
        'Label184
        '
        Me.Label184.BackColor = System.Drawing.SystemColors.Control
        Me.Label184.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.Black
        Me.Label184.Location = New System.Drawing.Point(7, 537)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(680, 21)
        Me.Label184.TabIndex = 48
        '
        'cbVibr
        '
        Me.cbVibr.BackColor = System.Drawing.SystemColors.Control
        Me.cbVibr.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbVibr.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbVibr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbVibr.Location = New System.Drawing.Point(197, 427)
        Me.cbVibr.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbVibr.Name = "cbVibr"
        Me.cbVibr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbVibr.Size = New System.Drawing.Size(121, 24)
        Me.cbVibr.TabIndex = 35
        Me.cbVibr.Text = "VIBR"
        Me.cbVibr.UseVisualStyleBackColor = False
        '
        'cbStrSect12
        '
        Me.cbStrSect12.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrSect12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrSect12.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrSect12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrSect12.Location = New System.Drawing.Point(197, 215)
        Me.cbStrSect12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrSect12.Name = "cbStrSect12"
        Me.cbStrSect12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrSect12.Size = New System.Drawing.Size(121, 24)
        Me.cbStrSect12.TabIndex = 34
        Me.cbStrSect12.Text = "STR SECT 1-2"
        Me.cbStrSect12.UseVisualStyleBackColor = False
        '
        'cbHoldDown
        '
        Me.cbHoldDown.BackColor = System.Drawing.SystemColors.Control
        Me.cbHoldDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbHoldDown.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbHoldDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbHoldDown.Location = New System.Drawing.Point(197, 93)
        Me.cbHoldDown.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbHoldDown.Name = "cbHoldDown"
        Me.cbHoldDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbHoldDown.Size = New System.Drawing.Size(121, 24)
        Me.cbHoldDown.TabIndex = 33
        Me.cbHoldDown.Text = "HOLD DOWN"
        Me.cbHoldDown.UseVisualStyleBackColor = False
        '
        'cbUlsP
        '
        Me.cbUlsP.BackColor = System.Drawing.SystemColors.Control
        Me.cbUlsP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbUlsP.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbUlsP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbUlsP.Location = New System.Drawing.Point(197, 65)
        Me.cbUlsP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbUlsP.Name = "cbUlsP"
        Me.cbUlsP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbUlsP.Size = New System.Drawing.Size(121, 24)
        Me.cbUlsP.TabIndex = 32
        Me.cbUlsP.Text = "ULS P"
        Me.cbUlsP.UseVisualStyleBackColor = False
        '
        'cbStrGr1
        '
        Me.cbStrGr1.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrGr1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrGr1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrGr1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrGr1.Location = New System.Drawing.Point(21, 185)
        Me.cbStrGr1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrGr1.Name = "cbStrGr1"
        Me.cbStrGr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrGr1.Size = New System.Drawing.Size(121, 24)
        Me.cbStrGr1.TabIndex = 30
        Me.cbStrGr1.Text = "STR GR1"
        Me.cbStrGr1.UseVisualStyleBackColor = False
        '
        'cbStrEnds
        '
        Me.cbStrEnds.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrEnds.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrEnds.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrEnds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrEnds.Location = New System.Drawing.Point(21, 155)
        Me.cbStrEnds.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrEnds.Name = "cbStrEnds"
        Me.cbStrEnds.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrEnds.Size = New System.Drawing.Size(121, 24)
        Me.cbStrEnds.TabIndex = 29
        Me.cbStrEnds.Text = "STR ENDS"
        Me.cbStrEnds.UseVisualStyleBackColor = False
        '
        'cbStrMid
        '
        Me.cbStrMid.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrMid.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrMid.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrMid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrMid.Location = New System.Drawing.Point(21, 125)
        Me.cbStrMid.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrMid.Name = "cbStrMid"
        Me.cbStrMid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrMid.Size = New System.Drawing.Size(121, 24)
        Me.cbStrMid.TabIndex = 28
        Me.cbStrMid.Text = "STR MID"
        Me.cbStrMid.UseVisualStyleBackColor = False
        '
        'cbSect2
        '
        Me.cbSect2.BackColor = System.Drawing.SystemColors.Control
        Me.cbSect2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbSect2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbSect2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSect2.Location = New System.Drawing.Point(21, 93)
        Me.cbSect2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbSect2.Name = "cbSect2"
        Me.cbSect2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbSect2.Size = New System.Drawing.Size(121, 24)
        Me.cbSect2.TabIndex = 26
        Me.cbSect2.Text = "SECT2"
        Me.cbSect2.UseVisualStyleBackColor = False
        '
        'cbSect1
        '
        Me.cbSect1.BackColor = System.Drawing.SystemColors.Control
        Me.cbSect1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbSect1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbSect1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSect1.Location = New System.Drawing.Point(21, 65)
        Me.cbSect1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbSect1.Name = "cbSect1"
        Me.cbSect1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbSect1.Size = New System.Drawing.Size(121, 24)
        Me.cbSect1.TabIndex = 25
        Me.cbSect1.Text = "SECT1"
        Me.cbSect1.UseVisualStyleBackColor = False
        '
        'cmdSelectAll
        '
        Me.cmdSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSelectAll.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectAll.Location = New System.Drawing.Point(552, 36)
        Me.cmdSelectAll.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSelectAll.Name = "cmdSelectAll"
        Me.cmdSelectAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectAll.Size = New System.Drawing.Size(114, 30)
        Me.cmdSelectAll.TabIndex = 17
        Me.cmdSelectAll.Text = "Select All"
        Me.cmdSelectAll.UseVisualStyleBackColor = False
        '
        'cbPrintPreview
        '
        Me.cbPrintPreview.BackColor = System.Drawing.SystemColors.Control
        Me.cbPrintPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbPrintPreview.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbPrintPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbPrintPreview.Location = New System.Drawing.Point(552, 76)
        Me.cbPrintPreview.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbPrintPreview.Name = "cbPrintPreview"
        Me.cbPrintPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbPrintPreview.Size = New System.Drawing.Size(135, 24)
        Me.cbPrintPreview.TabIndex = 18
        Me.cbPrintPreview.Text = "Print Preview"
        Me.cbPrintPreview.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(552, 106)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(114, 30)
        Me.cmdPrint.TabIndex = 21
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cbInfo
        '
        Me.cbInfo.BackColor = System.Drawing.SystemColors.Control
        Me.cbInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbInfo.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbInfo.Location = New System.Drawing.Point(21, 18)
        Me.cbInfo.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbInfo.Name = "cbInfo"
        Me.cbInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbInfo.Size = New System.Drawing.Size(121, 24)
        Me.cbInfo.TabIndex = 0
        Me.cbInfo.Text = "INFO"
        Me.cbInfo.UseVisualStyleBackColor = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(729, 647)
        Me.Controls.Add(Me.SSTab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SyreRo V3.0.1.2"
        Me.SSTab1.ResumeLayout(False)
        Me.FileTab.ResumeLayout(False)
        Me.FileTab.PerformLayout()
        Me.InputTab.ResumeLayout(False)
        Me.InputTab.PerformLayout()
        Me.gbDesignStage.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.gbGeometry.ResumeLayout(False)
        Me.gbGeometry.PerformLayout()
        Me.Properties1Tab.ResumeLayout(False)
        Me.gbMaterials.ResumeLayout(False)
        Me.gbMaterials.PerformLayout()
        Me.Properties2Tab.ResumeLayout(False)
        Me.gbSectMid.ResumeLayout(False)
        Me.gbSectMid.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Properties3Tab.ResumeLayout(False)
        Me.gbSectEnds.ResumeLayout(False)
        Me.gbSectEnds.PerformLayout()
        Me.Loads1Tab.ResumeLayout(False)
        Me.Loads1Tab.PerformLayout()
        Me.gbSIDL.ResumeLayout(False)
        Me.gbSIDL.PerformLayout()
        Me.gbDL.ResumeLayout(False)
        Me.gbDL.PerformLayout()
        Me.Loads2Tab.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbLF.ResumeLayout(False)
        Me.gbLF.PerformLayout()
        Me.Loads3Tab.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Loads4Tab.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Loads5Tab.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Design1Tab.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.gbGirderMid.ResumeLayout(False)
        Me.gbGirderMid.PerformLayout()
        Me.Design2Tab.ResumeLayout(False)
        Me.gbJacking.ResumeLayout(False)
        Me.gbJacking.PerformLayout()
        Me.gbHolddown.ResumeLayout(False)
        Me.gbHolddown.PerformLayout()
        Me.gbGirderEnd.ResumeLayout(False)
        Me.gbGirderEnd.PerformLayout()
        Me.Design3Tab.ResumeLayout(False)
        Me.gbVibr.ResumeLayout(False)
        Me.gbVibr.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gbULSMid.ResumeLayout(False)
        Me.gbULSMid.PerformLayout()
        Me.gbTempPre.ResumeLayout(False)
        Me.gbTempPre.PerformLayout()
        Me.Design4Tab.ResumeLayout(False)
        Me.gbNegMomReg.ResumeLayout(False)
        Me.gbNegMomReg.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbGirderSpanEnds.ResumeLayout(False)
        Me.gbGirderSpanEnds.PerformLayout()
        Me.Design5Tab.ResumeLayout(False)
        Me.gbDevelopedStrands.ResumeLayout(False)
        Me.gbDevelopedStrands.PerformLayout()
        Me.gbShear.ResumeLayout(False)
        Me.gbShear.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Design6Tab.ResumeLayout(False)
        Me.gbSInterface.ResumeLayout(False)
        Me.gbSInterface.PerformLayout()
        Me.PrintTab.ResumeLayout(False)
        Me.gbPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
