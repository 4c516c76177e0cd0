Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeDesign4ToPrintLayout()
        Me.gbNegMomReg.Controls.Add(Me.Label154)
        Me.gbNegMomReg.Controls.Add(Me.Label152)
        Me.gbNegMomReg.Location = New System.Drawing.Point(9, 222)
        Me.gbNegMomReg.Name = "gbNegMomReg"
        Me.gbNegMomReg.Size = New System.Drawing.Size(704, 345)
        Me.gbNegMomReg.TabIndex = 188
        Me.gbNegMomReg.TabStop = False
        '
        'tb4D11
        '
        Me.tb4D11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D11.Location = New System.Drawing.Point(450, 159)
        Me.tb4D11.Name = "tb4D11"
        Me.tb4D11.Size = New System.Drawing.Size(75, 22)
        Me.tb4D11.TabIndex = 10
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(81, 162)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(363, 16)
        Me.Label86.TabIndex = 240
        Me.Label86.Text = "Spacing of Top Rebar (mm):"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb4D1
        '
        Me.lb4D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb4D1.Location = New System.Drawing.Point(238, 19)
        Me.lb4D1.Name = "lb4D1"
        Me.lb4D1.Size = New System.Drawing.Size(120, 16)
        Me.lb4D1.TabIndex = 238
        '
        'Label302
        '
        Me.Label302.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label302.Location = New System.Drawing.Point(65, 19)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(179, 16)
        Me.Label302.TabIndex = 237
        Me.Label302.Text = "Effective Deck Width (cm): "
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4D10
        '
        Me.tb4D10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D10.Location = New System.Drawing.Point(450, 284)
        Me.tb4D10.Name = "tb4D10"
        Me.tb4D10.Size = New System.Drawing.Size(75, 22)
        Me.tb4D10.TabIndex = 16
        '
        'Label300
        '
        Me.Label300.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label300.Location = New System.Drawing.Point(81, 287)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(363, 16)
        Me.Label300.TabIndex = 236
        Me.Label300.Text = "Percent of Developed Longitudinal Rebar (%):"
        Me.Label300.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4D9
        '
        Me.tb4D9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D9.Location = New System.Drawing.Point(450, 75)
        Me.tb4D9.Name = "tb4D9"
        Me.tb4D9.Size = New System.Drawing.Size(75, 22)
        Me.tb4D9.TabIndex = 7
        '
        'Label299
        '
        Me.Label299.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label299.Location = New System.Drawing.Point(81, 78)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(363, 16)
        Me.Label299.TabIndex = 234
        Me.Label299.Text = "Percent of Developed Longitudinal Rebar (%):"
        Me.Label299.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label165
        '
        Me.Label165.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(81, 229)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(363, 16)
        Me.Label165.TabIndex = 232
        Me.Label165.Text = "Category of Exposure:"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ob4D4)
        Me.Panel4.Controls.Add(Me.ob4D3)
        Me.Panel4.Location = New System.Drawing.Point(450, 225)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(160, 25)
        Me.Panel4.TabIndex = 231
        '
        'ob4D4
        '
        Me.ob4D4.AutoSize = True
        Me.ob4D4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob4D4.Location = New System.Drawing.Point(91, 2)
        Me.ob4D4.Name = "ob4D4"
        Me.ob4D4.Size = New System.Drawing.Size(44, 20)
        Me.ob4D4.TabIndex = 14
        Me.ob4D4.Text = "AA"
        Me.ob4D4.UseVisualStyleBackColor = True
        '
        'ob4D3
        '
        Me.ob4D3.AutoSize = True
        Me.ob4D3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob4D3.Location = New System.Drawing.Point(3, 2)
        Me.ob4D3.Name = "ob4D3"
        Me.ob4D3.Size = New System.Drawing.Size(35, 20)
        Me.ob4D3.TabIndex = 13
        Me.ob4D3.Text = "A"
        Me.ob4D3.UseVisualStyleBackColor = True
        '
        'Label164
        '
        Me.Label164.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(81, 200)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(363, 16)
        Me.Label164.TabIndex = 230
        Me.Label164.Text = "Is Top Rebar Epoxy Coated:"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ob4D2)
        Me.Panel1.Controls.Add(Me.ob4D1)
        Me.Panel1.Location = New System.Drawing.Point(450, 196)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 25)
        Me.Panel1.TabIndex = 229
        '
        'ob4D2
        '
        Me.ob4D2.AutoSize = True
        Me.ob4D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob4D2.Location = New System.Drawing.Point(91, 2)
        Me.ob4D2.Name = "ob4D2"
        Me.ob4D2.Size = New System.Drawing.Size(42, 20)
        Me.ob4D2.TabIndex = 12
        Me.ob4D2.Text = "No"
        Me.ob4D2.UseVisualStyleBackColor = True
        '
        'ob4D1
        '
        Me.ob4D1.AutoSize = True
        Me.ob4D1.Checked = True
        Me.ob4D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob4D1.Location = New System.Drawing.Point(3, 2)
        Me.ob4D1.Name = "ob4D1"
        Me.ob4D1.Size = New System.Drawing.Size(48, 20)
        Me.ob4D1.TabIndex = 11
        Me.ob4D1.TabStop = True
        Me.ob4D1.Text = "Yes"
        Me.ob4D1.UseVisualStyleBackColor = True
        '
        'tb4D8
        '
        Me.tb4D8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D8.Location = New System.Drawing.Point(450, 131)
        Me.tb4D8.Name = "tb4D8"
        Me.tb4D8.Size = New System.Drawing.Size(75, 22)
        Me.tb4D8.TabIndex = 9
        '
        'Label142
        '
        Me.Label142.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(81, 134)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(363, 16)
        Me.Label142.TabIndex = 228
        Me.Label142.Text = "Average Diameter of Top Rebar (mm):"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4D7
        '
        Me.tb4D7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D7.Location = New System.Drawing.Point(450, 312)
        Me.tb4D7.Name = "tb4D7"
        Me.tb4D7.Size = New System.Drawing.Size(75, 22)
        Me.tb4D7.TabIndex = 17
        '
        'Label156
        '
        Me.Label156.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(81, 315)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(363, 16)
        Me.Label156.TabIndex = 227
        Me.Label156.Text = "Deck Top to Bottom Rebar Centres (cm):"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4D6
        '
        Me.tb4D6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D6.Location = New System.Drawing.Point(450, 256)
        Me.tb4D6.Name = "tb4D6"
        Me.tb4D6.Size = New System.Drawing.Size(75, 22)
        Me.tb4D6.TabIndex = 15
        '
        'Label157
        '
        Me.Label157.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(49, 259)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(395, 16)
        Me.Label157.TabIndex = 226
        Me.Label157.Text = "Area of Longitudinal Bottom Rebar in Effective Deck Width (mm²):"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4D5
        '
        Me.tb4D5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D5.Location = New System.Drawing.Point(450, 103)
        Me.tb4D5.Name = "tb4D5"
        Me.tb4D5.Size = New System.Drawing.Size(75, 22)
        Me.tb4D5.TabIndex = 8
        '
        'Label155
        '
        Me.Label155.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(81, 106)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(363, 16)
        Me.Label155.TabIndex = 225
        Me.Label155.Text = "Deck Top to Top Rebar Centres (cm):"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4D4
        '
        Me.tb4D4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D4.Location = New System.Drawing.Point(450, 47)
        Me.tb4D4.Name = "tb4D4"
        Me.tb4D4.Size = New System.Drawing.Size(75, 22)
        Me.tb4D4.TabIndex = 6
        '
        'Label154
        '
        Me.Label154.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(52, 50)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(392, 19)
        Me.Label154.TabIndex = 224
        Me.Label154.Text = "Area of Longitudinal Top Rebar in Effective Deck Width (mm²):"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(380, 19)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(184, 16)
        Me.Label152.TabIndex = 223
        Me.Label152.Text = "Negative Moment Region"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbGirderSpanEnds
        '
        Me.gbGirderSpanEnds.Controls.Add(Me.tb5D4)
        Me.gbGirderSpanEnds.Controls.Add(Me.Label172)
        Me.gbGirderSpanEnds.Controls.Add(Me.Label5)
        Me.gbGirderSpanEnds.Controls.Add(Me.tb4D3b)
        Me.gbGirderSpanEnds.Controls.Add(Me.tb4D3a)
        Me.gbGirderSpanEnds.Controls.Add(Me.Label11)
        Me.gbGirderSpanEnds.Controls.Add(Me.Label145)
        Me.gbGirderSpanEnds.Controls.Add(Me.Label21)
        Me.gbGirderSpanEnds.Controls.Add(Me.tb4D2)
        Me.gbGirderSpanEnds.Controls.Add(Me.tb4D1)
        Me.gbGirderSpanEnds.Controls.Add(Me.Label143)
        Me.gbGirderSpanEnds.Controls.Add(Me.Label144)
        Me.gbGirderSpanEnds.Location = New System.Drawing.Point(9, 3)
        Me.gbGirderSpanEnds.Name = "gbGirderSpanEnds"
        Me.gbGirderSpanEnds.Size = New System.Drawing.Size(704, 201)
        Me.gbGirderSpanEnds.TabIndex = 185
        Me.gbGirderSpanEnds.TabStop = False
        '
        'tb5D4
        '
        Me.tb5D4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5D4.Location = New System.Drawing.Point(450, 76)
        Me.tb5D4.Name = "tb5D4"
        Me.tb5D4.Size = New System.Drawing.Size(75, 22)
        Me.tb5D4.TabIndex = 2
        '
        'Label172
        '
        Me.Label172.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(81, 79)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(363, 16)
        Me.Label172.TabIndex = 227
        Me.Label172.Text = "Percent of Developed Longitudinal Rebar (%):"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(81, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(363, 16)
        Me.Label5.TabIndex = 225
        Me.Label5.Text = "Area of Concrete Girder below Rebar Centroid (cm²):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb4D3b
        '
        Me.tb4D3b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D3b.Location = New System.Drawing.Point(450, 163)
        Me.tb4D3b.Name = "tb4D3b"
        Me.tb4D3b.Size = New System.Drawing.Size(75, 22)
        Me.tb4D3b.TabIndex = 5
        '
        'tb4D3a
        '
        Me.tb4D3a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D3a.Location = New System.Drawing.Point(450, 132)
        Me.tb4D3a.Name = "tb4D3a"
        Me.tb4D3a.Size = New System.Drawing.Size(75, 22)
        Me.tb4D3a.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(81, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(363, 16)
        Me.Label11.TabIndex = 224
        Me.Label11.Text = "Diameter of Bottom Rebar (mm):"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label145
        '
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(380, 25)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(184, 16)
        Me.Label145.TabIndex = 200
        Me.Label145.Text = "Positive Moment Region"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(542, 51)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(68, 19)
        Me.Label21.TabIndex = 199
        Me.Label21.Text = "(optional)"
        '
        'tb4D2
        '
        Me.tb4D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D2.Location = New System.Drawing.Point(450, 104)
        Me.tb4D2.Name = "tb4D2"
        Me.tb4D2.Size = New System.Drawing.Size(75, 22)
        Me.tb4D2.TabIndex = 3
        '
        'tb4D1
        '
        Me.tb4D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4D1.Location = New System.Drawing.Point(450, 48)
        Me.tb4D1.Name = "tb4D1"
        Me.tb4D1.Size = New System.Drawing.Size(75, 22)
        Me.tb4D1.TabIndex = 1
        '
        'Label143
        '
        Me.Label143.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(81, 106)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(363, 16)
        Me.Label143.TabIndex = 196
        Me.Label143.Text = "Distance from Girder Bottom to Rebar Centroid (cm):"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label144
        '
        Me.Label144.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(81, 51)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(363, 16)
        Me.Label144.TabIndex = 195
        Me.Label144.Text = "Area of Longitudinal Rebar for Positive Moments (mm²):"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Design5Tab
        '
        Me.Design5Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Design5Tab.Controls.Add(Me.gbDevelopedStrands)
        Me.Design5Tab.Controls.Add(Me.gbShear)
        Me.Design5Tab.Controls.Add(Me.cmdSyncD5)
        Me.Design5Tab.Controls.Add(Me.lb3_11)
        Me.Design5Tab.Location = New System.Drawing.Point(4, 53)
        Me.Design5Tab.Name = "Design5Tab"
        Me.Design5Tab.Size = New System.Drawing.Size(722, 590)
        Me.Design5Tab.TabIndex = 12
        Me.Design5Tab.Text = "Design 5"
        '
        'gbDevelopedStrands
        '
        Me.gbDevelopedStrands.Controls.Add(Me.Label298)
        Me.gbDevelopedStrands.Controls.Add(Me.Label169)
        Me.gbDevelopedStrands.Controls.Add(Me.tb5Dd)
        Me.gbDevelopedStrands.Controls.Add(Me.tb5Db)
        Me.gbDevelopedStrands.Controls.Add(Me.tb5Da)
        Me.gbDevelopedStrands.Controls.Add(Me.tb5Dc)
        Me.gbDevelopedStrands.Controls.Add(Me.Label297)
        Me.gbDevelopedStrands.Controls.Add(Me.Label34)
        Me.gbDevelopedStrands.Location = New System.Drawing.Point(9, 3)
        Me.gbDevelopedStrands.Name = "gbDevelopedStrands"
        Me.gbDevelopedStrands.Size = New System.Drawing.Size(705, 120)
        Me.gbDevelopedStrands.TabIndex = 191
        Me.gbDevelopedStrands.TabStop = False
        Me.gbDevelopedStrands.Text = "Developed Strands"
        '
        'Label298
        '
        Me.Label298.BackColor = System.Drawing.SystemColors.Control
        Me.Label298.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label298.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label298.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label298.Location = New System.Drawing.Point(589, 22)
        Me.Label298.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label298.Name = "Label298"
        Me.Label298.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label298.Size = New System.Drawing.Size(38, 19)
        Me.Label298.TabIndex = 238
        Me.Label298.Text = "%"
        Me.Label298.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.SystemColors.Control
        Me.Label169.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label169.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label169.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label169.Location = New System.Drawing.Point(492, 22)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label169.Size = New System.Drawing.Size(63, 19)
        Me.Label169.TabIndex = 237
        Me.Label169.Text = "Number"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb5Dd
        '
        Me.tb5Dd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5Dd.Location = New System.Drawing.Point(579, 74)
        Me.tb5Dd.Name = "tb5Dd"
        Me.tb5Dd.Size = New System.Drawing.Size(75, 22)
        Me.tb5Dd.TabIndex = 234
        '
        'tb5Db
        '
        Me.tb5Db.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5Db.Location = New System.Drawing.Point(579, 46)
        Me.tb5Db.Name = "tb5Db"
        Me.tb5Db.Size = New System.Drawing.Size(75, 22)
        Me.tb5Db.TabIndex = 232
        '
        'tb5Da
        '
        Me.tb5Da.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5Da.Location = New System.Drawing.Point(488, 46)
        Me.tb5Da.Name = "tb5Da"
        Me.tb5Da.Size = New System.Drawing.Size(75, 22)
        Me.tb5Da.TabIndex = 231
        '
        'tb5Dc
        '
        Me.tb5Dc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5Dc.Location = New System.Drawing.Point(488, 74)
        Me.tb5Dc.Name = "tb5Dc"
        Me.tb5Dc.Size = New System.Drawing.Size(75, 22)
        Me.tb5Dc.TabIndex = 233
        '
        'Label297
        '
        Me.Label297.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label297.Location = New System.Drawing.Point(14, 77)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(468, 16)
        Me.Label297.TabIndex = 235
        Me.Label297.Text = "Number and % developed of Layer 1 strands projecting beyond Right girder end:"
        Me.Label297.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(17, 49)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(465, 16)
        Me.Label34.TabIndex = 236
        Me.Label34.Text = "Number and % developed of Layer 1 strands projecting beyond Left girder end:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbShear
        '
        Me.gbShear.BackColor = System.Drawing.SystemColors.Control
        Me.gbShear.Controls.Add(Me.Label301)
        Me.gbShear.Controls.Add(Me.Label173)
        Me.gbShear.Controls.Add(Me.tb5D8)
        Me.gbShear.Controls.Add(Me.Label178)
        Me.gbShear.Controls.Add(Me.cb5D3)
        Me.gbShear.Controls.Add(Me.Label179)
        Me.gbShear.Controls.Add(Me.tb5D7)
        Me.gbShear.Controls.Add(Me.Label180)
        Me.gbShear.Controls.Add(Me.Label177)
        Me.gbShear.Controls.Add(Me.tb5D6)
        Me.gbShear.Controls.Add(Me.Label176)
        Me.gbShear.Controls.Add(Me.Label175)
        Me.gbShear.Controls.Add(Me.cb5D1)
        Me.gbShear.Controls.Add(Me.tb5D5)
        Me.gbShear.Controls.Add(Me.Label174)
        Me.gbShear.Controls.Add(Me.Label171)
        Me.gbShear.Controls.Add(Me.Label170)
        Me.gbShear.Controls.Add(Me.tb5D2)
        Me.gbShear.Controls.Add(Me.tb5D1)
        Me.gbShear.Controls.Add(Me.Label20)
        Me.gbShear.Controls.Add(Me.Label168)
        Me.gbShear.Controls.Add(Me.Panel5)
        Me.gbShear.Location = New System.Drawing.Point(9, 129)
        Me.gbShear.Name = "gbShear"
        Me.gbShear.Size = New System.Drawing.Size(705, 410)
        Me.gbShear.TabIndex = 190
        Me.gbShear.TabStop = False
        Me.gbShear.Text = "Shear"
        '
        'Label301
        '
        Me.Label301.BackColor = System.Drawing.SystemColors.Control
        Me.Label301.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label301.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label301.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label301.Location = New System.Drawing.Point(570, 341)
        Me.Label301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label301.Name = "Label301"
        Me.Label301.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label301.Size = New System.Drawing.Size(68, 19)
        Me.Label301.TabIndex = 224
        Me.Label301.Text = "(optional)"
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.SystemColors.Control
        Me.Label173.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label173.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label173.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label173.Location = New System.Drawing.Point(570, 197)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label173.Size = New System.Drawing.Size(68, 19)
        Me.Label173.TabIndex = 223
        Me.Label173.Text = "(optional)"
        '
        'tb5D8
        '
        Me.tb5D8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5D8.Location = New System.Drawing.Point(488, 338)
        Me.tb5D8.Name = "tb5D8"
        Me.tb5D8.Size = New System.Drawing.Size(75, 22)
        Me.tb5D8.TabIndex = 18
        '
        'Label178
        '
        Me.Label178.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(119, 341)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(363, 16)
        Me.Label178.TabIndex = 222
        Me.Label178.Text = "Add Deck Top Rebar to Moment Design Rebar (mm²):"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cb5D3
        '
        Me.cb5D3.AutoSize = True
        Me.cb5D3.Location = New System.Drawing.Point(448, 312)
        Me.cb5D3.Name = "cb5D3"
        Me.cb5D3.Size = New System.Drawing.Size(165, 20)
        Me.cb5D3.TabIndex = 16
        Me.cb5D3.Text = "cl.8.9.3.12 is Applicable"
        Me.cb5D3.UseVisualStyleBackColor = True
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.SystemColors.Control
        Me.Label179.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label179.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label179.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label179.Location = New System.Drawing.Point(161, 312)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label179.Size = New System.Drawing.Size(280, 19)
        Me.Label179.TabIndex = 219
        Me.Label179.Text = "Longitudinal Rebar as per cl.8.9.3.12:"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb5D7
        '
        Me.tb5D7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5D7.Location = New System.Drawing.Point(488, 278)
        Me.tb5D7.Name = "tb5D7"
        Me.tb5D7.Size = New System.Drawing.Size(75, 22)
        Me.tb5D7.TabIndex = 15
        '
        'Label180
        '
        Me.Label180.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(390, 281)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(92, 16)
        Me.Label180.TabIndex = 217
        Me.Label180.Text = "Sze (mm):"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.SystemColors.Control
        Me.Label177.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label177.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label177.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label177.Location = New System.Drawing.Point(6, 281)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label177.Size = New System.Drawing.Size(164, 19)
        Me.Label177.TabIndex = 215
        Me.Label177.Text = "Negative Moment Region:"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb5D6
        '
        Me.tb5D6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5D6.Location = New System.Drawing.Point(488, 194)
        Me.tb5D6.Name = "tb5D6"
        Me.tb5D6.Size = New System.Drawing.Size(75, 22)
        Me.tb5D6.TabIndex = 14
        '
        'Label176
        '
        Me.Label176.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(68, 197)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(414, 16)
        Me.Label176.TabIndex = 214
        Me.Label176.Text = "Add Rebar to Moment Design Rebar (mm²):"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.SystemColors.Control
        Me.Label175.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label175.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label175.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label175.Location = New System.Drawing.Point(161, 168)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label175.Size = New System.Drawing.Size(280, 19)
        Me.Label175.TabIndex = 211
        Me.Label175.Text = "Longitudinal Rebar as per cl.8.9.3.12:"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cb5D1
        '
        Me.cb5D1.AutoSize = True
        Me.cb5D1.Location = New System.Drawing.Point(448, 168)
        Me.cb5D1.Name = "cb5D1"
        Me.cb5D1.Size = New System.Drawing.Size(165, 20)
        Me.cb5D1.TabIndex = 12
        Me.cb5D1.Text = "cl.8.9.3.12 is Applicable"
        Me.cb5D1.UseVisualStyleBackColor = True
        '
        'tb5D5
        '
        Me.tb5D5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5D5.Location = New System.Drawing.Point(488, 135)
        Me.tb5D5.Name = "tb5D5"
        Me.tb5D5.Size = New System.Drawing.Size(75, 22)
        Me.tb5D5.TabIndex = 11
        '
        'Label174
        '
        Me.Label174.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(321, 138)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(161, 16)
        Me.Label174.TabIndex = 209
        Me.Label174.Text = "Sze (mm):"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.SystemColors.Control
        Me.Label171.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label171.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label171.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label171.Location = New System.Drawing.Point(74, 27)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label171.Size = New System.Drawing.Size(96, 19)
        Me.Label171.TabIndex = 203
        Me.Label171.Text = "Design Using:"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.SystemColors.Control
        Me.Label170.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label170.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label170.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label170.Location = New System.Drawing.Point(17, 138)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label170.Size = New System.Drawing.Size(153, 19)
        Me.Label170.TabIndex = 202
        Me.Label170.Text = "Positive Moment Region:"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb5D2
        '
        Me.tb5D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5D2.Location = New System.Drawing.Point(488, 105)
        Me.tb5D2.Name = "tb5D2"
        Me.tb5D2.Size = New System.Drawing.Size(75, 22)
        Me.tb5D2.TabIndex = 8
        '
        'tb5D1
        '
        Me.tb5D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5D1.Location = New System.Drawing.Point(488, 77)
        Me.tb5D1.Name = "tb5D1"
        Me.tb5D1.Size = New System.Drawing.Size(75, 22)
        Me.tb5D1.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(11, 80)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(471, 16)
        Me.Label20.TabIndex = 200
        Me.Label20.Text = "Angle of Stirrups from Horizontal (degrees):"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label168
        '
        Me.Label168.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(65, 108)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(417, 16)
        Me.Label168.TabIndex = 199
        Me.Label168.Text = "Developed Area of Stirrup Legs per Stirrup '""Av"" (mm²):"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ob5D2)
        Me.Panel5.Controls.Add(Me.ob5D1)
        Me.Panel5.Location = New System.Drawing.Point(177, 10)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(211, 55)
        Me.Panel5.TabIndex = 189
        '
        'ob5D2
        '
        Me.ob5D2.AutoSize = True
        Me.ob5D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob5D2.Location = New System.Drawing.Point(3, 28)
        Me.ob5D2.Name = "ob5D2"
        Me.ob5D2.Size = New System.Drawing.Size(87, 20)
        Me.ob5D2.TabIndex = 2
        Me.ob5D2.Text = "no stirrups"
        Me.ob5D2.UseVisualStyleBackColor = True
        '
        'ob5D1
        '
        Me.ob5D1.AutoSize = True
        Me.ob5D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ob5D1.Location = New System.Drawing.Point(3, 2)
        Me.ob5D1.Name = "ob5D1"
        Me.ob5D1.Size = New System.Drawing.Size(187, 20)
        Me.ob5D1.TabIndex = 1
        Me.ob5D1.Text = "minimum amount of stirrups"
        Me.ob5D1.UseVisualStyleBackColor = True
        '
        'cmdSyncD5
        '
        Me.cmdSyncD5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncD5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncD5.Enabled = False
        Me.cmdSyncD5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncD5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncD5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncD5.Location = New System.Drawing.Point(17, 547)
        Me.cmdSyncD5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncD5.Name = "cmdSyncD5"
        Me.cmdSyncD5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncD5.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncD5.TabIndex = 19
        Me.cmdSyncD5.Text = "Synchronize"
        Me.cmdSyncD5.UseVisualStyleBackColor = False
        '
        'lb3_11
        '
        Me.lb3_11.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_11.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_11.Location = New System.Drawing.Point(137, 542)
        Me.lb3_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_11.Name = "lb3_11"
        Me.lb3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_11.Size = New System.Drawing.Size(568, 43)
        Me.lb3_11.TabIndex = 189
        Me.lb3_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Design6Tab
        '
        Me.Design6Tab.BackColor = System.Drawing.SystemColors.Control
        Me.Design6Tab.Controls.Add(Me.gbSInterface)
        Me.Design6Tab.Location = New System.Drawing.Point(4, 53)
        Me.Design6Tab.Name = "Design6Tab"
        Me.Design6Tab.Size = New System.Drawing.Size(722, 590)
        Me.Design6Tab.TabIndex = 13
        Me.Design6Tab.Text = "Design 6"
        '
        'gbSInterface
        '
        Me.gbSInterface.Controls.Add(Me.Label303)
        Me.gbSInterface.Controls.Add(Me.tb6D0)
        Me.gbSInterface.Controls.Add(Me.cb6D2)
        Me.gbSInterface.Controls.Add(Me.cmdSyncD6)
        Me.gbSInterface.Controls.Add(Me.lb3_12)
        Me.gbSInterface.Controls.Add(Me.cb6D1)
        Me.gbSInterface.Controls.Add(Me.Label187)
        Me.gbSInterface.Controls.Add(Me.tb6D4)
        Me.gbSInterface.Controls.Add(Me.Label186)
        Me.gbSInterface.Controls.Add(Me.Label185)
        Me.gbSInterface.Controls.Add(Me.Label183)
        Me.gbSInterface.Controls.Add(Me.tb6D3)
        Me.gbSInterface.Controls.Add(Me.Label182)
        Me.gbSInterface.Controls.Add(Me.tb6D2)
        Me.gbSInterface.Controls.Add(Me.Label181)
        Me.gbSInterface.Controls.Add(Me.tb6D1)
        Me.gbSInterface.Location = New System.Drawing.Point(10, 3)
        Me.gbSInterface.Name = "gbSInterface"
        Me.gbSInterface.Size = New System.Drawing.Size(704, 581)
        Me.gbSInterface.TabIndex = 192
        Me.gbSInterface.TabStop = False
        Me.gbSInterface.Text = "Shear Interface"
        '
        'Label303
        '
        Me.Label303.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label303.Location = New System.Drawing.Point(28, 62)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(547, 16)
        Me.Label303.TabIndex = 214
        Me.Label303.Text = "Percentage of Developed Shear Friction Reinforcing (%):"
        Me.Label303.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb6D0
        '
        Me.tb6D0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb6D0.Location = New System.Drawing.Point(581, 59)
        Me.tb6D0.Name = "tb6D0"
        Me.tb6D0.Size = New System.Drawing.Size(75, 22)
        Me.tb6D0.TabIndex = 2
        '
        'cb6D2
        '
        Me.cb6D2.FormattingEnabled = True
        Me.cb6D2.Items.AddRange(New Object() {"0.25", "0.50", "1.00"})
        Me.cb6D2.Location = New System.Drawing.Point(581, 172)
        Me.cb6D2.Name = "cb6D2"
        Me.cb6D2.Size = New System.Drawing.Size(75, 24)
        Me.cb6D2.TabIndex = 6
        '
        'cmdSyncD6
        '
        Me.cmdSyncD6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyncD6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyncD6.Enabled = False
        Me.cmdSyncD6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSyncD6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSyncD6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyncD6.Location = New System.Drawing.Point(7, 544)
        Me.cmdSyncD6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSyncD6.Name = "cmdSyncD6"
        Me.cmdSyncD6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyncD6.Size = New System.Drawing.Size(114, 30)
        Me.cmdSyncD6.TabIndex = 190
        Me.cmdSyncD6.Text = "Synchronize"
        Me.cmdSyncD6.UseVisualStyleBackColor = False
        '
        'lb3_12
        '
        Me.lb3_12.BackColor = System.Drawing.SystemColors.Control
        Me.lb3_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3_12.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lb3_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb3_12.Location = New System.Drawing.Point(127, 551)
        Me.lb3_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3_12.Name = "lb3_12"
        Me.lb3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3_12.Size = New System.Drawing.Size(570, 21)
        Me.lb3_12.TabIndex = 191
        '
        'cb6D1
        '
        Me.cb6D1.FormattingEnabled = True
        Me.cb6D1.Items.AddRange(New Object() {"1.00", "0.85", "0.75"})
        Me.cb6D1.Location = New System.Drawing.Point(581, 144)
        Me.cb6D1.Name = "cb6D1"
        Me.cb6D1.Size = New System.Drawing.Size(75, 24)
        Me.cb6D1.TabIndex = 5
        '
        'Label187
        '
        Me.Label187.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.Location = New System.Drawing.Point(28, 203)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(547, 16)
        Me.Label187.TabIndex = 212
        Me.Label187.Text = "Distance from Zero Moment to Maximum Moment (mm):"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb6D4
        '
        Me.tb6D4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb6D4.Location = New System.Drawing.Point(581, 200)
        Me.tb6D4.Name = "tb6D4"
        Me.tb6D4.Size = New System.Drawing.Size(75, 22)
        Me.tb6D4.TabIndex = 7
        '
        'Label186
        '
        Me.Label186.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.Location = New System.Drawing.Point(28, 175)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(547, 16)
        Me.Label186.TabIndex = 210
        Me.Label186.Text = "Cohesion for Interface Shear Transfer as per cl.8.9.5.2 (MPa):"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label185
        '
        Me.Label185.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(28, 147)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(547, 16)
        Me.Label185.TabIndex = 208
        Me.Label185.Text = "Parameter as per cl.8.9.5.3:"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label183
        '
        Me.Label183.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(28, 119)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(547, 16)
        Me.Label183.TabIndex = 206
        Me.Label183.Text = "Unfactored Permanent Load Normal to Interface from Zero Moment to Maximum Moment " &
    "(N):"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb6D3
        '
        Me.tb6D3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb6D3.Location = New System.Drawing.Point(581, 116)
        Me.tb6D3.Name = "tb6D3"
        Me.tb6D3.Size = New System.Drawing.Size(75, 22)
        Me.tb6D3.TabIndex = 4
        '
        'Label182
        '
        Me.Label182.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(28, 90)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(547, 16)
        Me.Label182.TabIndex = 204
        Me.Label182.Text = "Contact Area between Girder && Deck from Zero Moment to Maximum Moment (mm²):"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb6D2
        '
        Me.tb6D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb6D2.Location = New System.Drawing.Point(581, 87)
        Me.tb6D2.Name = "tb6D2"
        Me.tb6D2.Size = New System.Drawing.Size(75, 22)
        Me.tb6D2.TabIndex = 3
        '
        'Label181
        '
        Me.Label181.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(28, 34)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(547, 16)
        Me.Label181.TabIndex = 202
        Me.Label181.Text = "Area of Shear Friction Reinforcing from Zero Moment to Maximum Moment (mm²):"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tb6D1
        '
        Me.tb6D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb6D1.Location = New System.Drawing.Point(581, 31)
        Me.tb6D1.Name = "tb6D1"
        Me.tb6D1.Size = New System.Drawing.Size(75, 22)
        Me.tb6D1.TabIndex = 1
        '
        'PrintTab
        '
        Me.PrintTab.BackColor = System.Drawing.SystemColors.Control
        Me.PrintTab.Controls.Add(Me.gbPrint)
        Me.PrintTab.Location = New System.Drawing.Point(4, 53)
        Me.PrintTab.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PrintTab.Name = "PrintTab"
        Me.PrintTab.Size = New System.Drawing.Size(722, 590)
        Me.PrintTab.TabIndex = 3
        Me.PrintTab.Text = "Print"
        '
        'gbPrint
        '
        Me.gbPrint.BackColor = System.Drawing.SystemColors.Control
        Me.gbPrint.Controls.Add(Me.cbStr3Bonded)
        Me.gbPrint.Controls.Add(Me.cbStr3Bonded2)
        Me.gbPrint.Controls.Add(Me.cbStr2Bonded2)
        Me.gbPrint.Controls.Add(Me.cbStr2Bonded)
        Me.gbPrint.Controls.Add(Me.cbStrSupport2)
        Me.gbPrint.Controls.Add(Me.cbStrBonded2)
        Me.gbPrint.Controls.Add(Me.cbStrSect122)
        Me.gbPrint.Controls.Add(Me.cbStrSupport)
        Me.gbPrint.Controls.Add(Me.cbDISPL)
        Me.gbPrint.Controls.Add(Me.cbStrBonded)
        Me.gbPrint.Controls.Add(Me.cbDwgData)
        Me.gbPrint.Controls.Add(Me.cbAnchZone)
        Me.gbPrint.Controls.Add(Me.cbShear2)
        Me.gbPrint.Controls.Add(Me.cbShear1X)
        Me.gbPrint.Controls.Add(Me.cbStrxUlsxN)
        Me.gbPrint.Controls.Add(Me.cbUlsxP)
        Me.gbPrint.Controls.Add(Me.cbStrxP)
        Me.gbPrint.Controls.Add(Me.cbStrGr32)
        Me.gbPrint.Controls.Add(Me.cbStrGr22)
        Me.gbPrint.Controls.Add(Me.cbStrGr12)
        Me.gbPrint.Controls.Add(Me.cbStrEnds2)
        Me.gbPrint.Controls.Add(Me.cbStrGr3)
        Me.gbPrint.Controls.Add(Me.cbStrGr2)
        Me.gbPrint.Controls.Add(Me.Label184)
        Me.gbPrint.Controls.Add(Me.cbVibr)
        Me.gbPrint.Controls.Add(Me.cbStrSect12)
        Me.gbPrint.Controls.Add(Me.cbHoldDown)
        Me.gbPrint.Controls.Add(Me.cbUlsP)
        Me.gbPrint.Controls.Add(Me.cbStrGr1)
        Me.gbPrint.Controls.Add(Me.cbStrEnds)
        Me.gbPrint.Controls.Add(Me.cbStrMid)
        Me.gbPrint.Controls.Add(Me.cbSect2)
        Me.gbPrint.Controls.Add(Me.cbSect1)
        Me.gbPrint.Controls.Add(Me.cmdSelectAll)
        Me.gbPrint.Controls.Add(Me.cbPrintPreview)
        Me.gbPrint.Controls.Add(Me.cmdPrint)
        Me.gbPrint.Controls.Add(Me.cbInfo)
        Me.gbPrint.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbPrint.Location = New System.Drawing.Point(10, 18)
        Me.gbPrint.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbPrint.Name = "gbPrint"
        Me.gbPrint.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.gbPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbPrint.Size = New System.Drawing.Size(705, 564)
        Me.gbPrint.TabIndex = 17
        Me.gbPrint.TabStop = False
        Me.gbPrint.Text = "Print Results"
        '
        'cbStr3Bonded
        '
        Me.cbStr3Bonded.BackColor = System.Drawing.SystemColors.Control
        Me.cbStr3Bonded.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStr3Bonded.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStr3Bonded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStr3Bonded.Location = New System.Drawing.Point(197, 185)
        Me.cbStr3Bonded.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStr3Bonded.Name = "cbStr3Bonded"
        Me.cbStr3Bonded.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStr3Bonded.Size = New System.Drawing.Size(121, 24)
        Me.cbStr3Bonded.TabIndex = 71
        Me.cbStr3Bonded.Text = "STR BONDED3"
        Me.cbStr3Bonded.UseVisualStyleBackColor = False
        '
        'cbStr3Bonded2
        '
        Me.cbStr3Bonded2.BackColor = System.Drawing.SystemColors.Control
        Me.cbStr3Bonded2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStr3Bonded2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStr3Bonded2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStr3Bonded2.Location = New System.Drawing.Point(197, 337)
        Me.cbStr3Bonded2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStr3Bonded2.Name = "cbStr3Bonded2"
        Me.cbStr3Bonded2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStr3Bonded2.Size = New System.Drawing.Size(147, 24)
        Me.cbStr3Bonded2.TabIndex = 70
        Me.cbStr3Bonded2.Text = "STR BONDED3 (2)"
        Me.cbStr3Bonded2.UseVisualStyleBackColor = False
        '
        'cbStr2Bonded2
        '
        Me.cbStr2Bonded2.BackColor = System.Drawing.SystemColors.Control
        Me.cbStr2Bonded2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStr2Bonded2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStr2Bonded2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStr2Bonded2.Location = New System.Drawing.Point(197, 305)
        Me.cbStr2Bonded2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStr2Bonded2.Name = "cbStr2Bonded2"
        Me.cbStr2Bonded2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStr2Bonded2.Size = New System.Drawing.Size(147, 24)
        Me.cbStr2Bonded2.TabIndex = 69
        Me.cbStr2Bonded2.Text = "STR BONDED2 (2)"
        Me.cbStr2Bonded2.UseVisualStyleBackColor = False
        '
        'cbStr2Bonded
        '
        Me.cbStr2Bonded.BackColor = System.Drawing.SystemColors.Control
        Me.cbStr2Bonded.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStr2Bonded.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStr2Bonded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStr2Bonded.Location = New System.Drawing.Point(197, 153)
        Me.cbStr2Bonded.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStr2Bonded.Name = "cbStr2Bonded"
        Me.cbStr2Bonded.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStr2Bonded.Size = New System.Drawing.Size(121, 24)
        Me.cbStr2Bonded.TabIndex = 68
        Me.cbStr2Bonded.Text = "STR BONDED2"
        Me.cbStr2Bonded.UseVisualStyleBackColor = False
        '
        'cbStrSupport2
        '
        Me.cbStrSupport2.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrSupport2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrSupport2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrSupport2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrSupport2.Location = New System.Drawing.Point(197, 397)
        Me.cbStrSupport2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrSupport2.Name = "cbStrSupport2"
        Me.cbStrSupport2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrSupport2.Size = New System.Drawing.Size(147, 24)
        Me.cbStrSupport2.TabIndex = 67
        Me.cbStrSupport2.Text = "STR SUPPORT (2)"
        Me.cbStrSupport2.UseVisualStyleBackColor = False
        '
        'cbStrBonded2
        '
        Me.cbStrBonded2.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrBonded2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrBonded2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrBonded2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrBonded2.Location = New System.Drawing.Point(197, 275)
        Me.cbStrBonded2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrBonded2.Name = "cbStrBonded2"
        Me.cbStrBonded2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrBonded2.Size = New System.Drawing.Size(147, 24)
        Me.cbStrBonded2.TabIndex = 66
        Me.cbStrBonded2.Text = "STR BONDED (2)"
        Me.cbStrBonded2.UseVisualStyleBackColor = False
        '
        'cbStrSect122
        '
        Me.cbStrSect122.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrSect122.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrSect122.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrSect122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrSect122.Location = New System.Drawing.Point(197, 367)
        Me.cbStrSect122.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrSect122.Name = "cbStrSect122"
        Me.cbStrSect122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrSect122.Size = New System.Drawing.Size(147, 24)
        Me.cbStrSect122.TabIndex = 65
        Me.cbStrSect122.Text = "STR SECT 1-2 (2)"
        Me.cbStrSect122.UseVisualStyleBackColor = False
        '
        'cbStrSupport
        '
        Me.cbStrSupport.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrSupport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrSupport.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrSupport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrSupport.Location = New System.Drawing.Point(197, 245)
        Me.cbStrSupport.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrSupport.Name = "cbStrSupport"
        Me.cbStrSupport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrSupport.Size = New System.Drawing.Size(121, 24)
        Me.cbStrSupport.TabIndex = 64
        Me.cbStrSupport.Text = "STR SUPPORT"
        Me.cbStrSupport.UseVisualStyleBackColor = False
        '
        'cbDISPL
        '
        Me.cbDISPL.BackColor = System.Drawing.SystemColors.Control
        Me.cbDISPL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbDISPL.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbDISPL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbDISPL.Location = New System.Drawing.Point(21, 395)
        Me.cbDISPL.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbDISPL.Name = "cbDISPL"
        Me.cbDISPL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbDISPL.Size = New System.Drawing.Size(121, 24)
        Me.cbDISPL.TabIndex = 63
        Me.cbDISPL.Text = "DISPL"
        Me.cbDISPL.UseVisualStyleBackColor = False
        '
        'cbStrBonded
        '
        Me.cbStrBonded.BackColor = System.Drawing.SystemColors.Control
        Me.cbStrBonded.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbStrBonded.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbStrBonded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbStrBonded.Location = New System.Drawing.Point(197, 123)
        Me.cbStrBonded.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbStrBonded.Name = "cbStrBonded"
        Me.cbStrBonded.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbStrBonded.Size = New System.Drawing.Size(121, 24)
        Me.cbStrBonded.TabIndex = 62
        Me.cbStrBonded.Text = "STR BONDED"
        Me.cbStrBonded.UseVisualStyleBackColor = False
        '
        'cbDwgData
        '
        Me.cbDwgData.BackColor = System.Drawing.SystemColors.Control
        Me.cbDwgData.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbDwgData.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbDwgData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbDwgData.Location = New System.Drawing.Point(386, 213)
        Me.cbDwgData.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbDwgData.Name = "cbDwgData"
        Me.cbDwgData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbDwgData.Size = New System.Drawing.Size(121, 24)
        Me.cbDwgData.TabIndex = 61
        Me.cbDwgData.Text = "DWG DATA"
        Me.cbDwgData.UseVisualStyleBackColor = False
        '
        'cbAnchZone
        '
        Me.cbAnchZone.BackColor = System.Drawing.SystemColors.Control
        Me.cbAnchZone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAnchZone.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbAnchZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbAnchZone.Location = New System.Drawing.Point(21, 425)
        Me.cbAnchZone.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbAnchZone.Name = "cbAnchZone"
        Me.cbAnchZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbAnchZone.Size = New System.Drawing.Size(121, 24)
        Me.cbAnchZone.TabIndex = 60
        Me.cbAnchZone.Text = "ANCH ZONE"
        Me.cbAnchZone.UseVisualStyleBackColor = False
    End Sub

End Class
