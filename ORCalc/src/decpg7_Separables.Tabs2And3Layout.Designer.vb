Partial Class decpg7_Separables
    Inherits ORCalc.MyForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'TextBox_Separable_5
        '
        Me.TextBox_Separable_5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_5.TabIndex = 32
        Me.TextBox_Separable_5.Text = "0.00"
        '
        'Label21
        '
        Me.Label21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(181, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 22)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Oil"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextBox_B2_SeparableArea)
        Me.TabPage2.Controls.Add(Me.Label93)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(572, 522)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Benchmark 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TextBox_B2_SeparableArea
        '
        Me.TextBox_B2_SeparableArea.Location = New System.Drawing.Point(475, 8)
        Me.TextBox_B2_SeparableArea.Name = "TextBox_B2_SeparableArea"
        Me.TextBox_B2_SeparableArea.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_B2_SeparableArea.TabIndex = 44
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(304, 11)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(165, 13)
        Me.Label93.TabIndex = 43
        Me.Label93.Text = "Separable Energy Floor Area (m²):"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox2.Location = New System.Drawing.Point(222, 8)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox2.TabIndex = 42
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(194, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Individually Metered Separable Energy?"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry13)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry14)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry15)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry16)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry17)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry18)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry19)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry20)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry21)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry22)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry23)
        Me.GroupBox3.Controls.Add(Me.FuelDataEntry24)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(10, 32)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(495, 360)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Separable Energy Consumption Data"
        '
        'FuelDataEntry13
        '
        Me.FuelDataEntry13.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry13.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry13.Enabled = False
        Me.FuelDataEntry13.LabelText = "Electricity"
        Me.FuelDataEntry13.Location = New System.Drawing.Point(15, 45)
        Me.FuelDataEntry13.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry13.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry13.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry13.Name = "FuelDataEntry13"
        Me.FuelDataEntry13.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry13.TabIndex = 0
        Me.FuelDataEntry13.TextBoxText = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(425, 25)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Estimate?"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(324, 25)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "End Date:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(220, 25)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Start Date:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(130, 18)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 26)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Consumption " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kWh):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(40, 25)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Fuel Type"
        '
        'FuelDataEntry14
        '
        Me.FuelDataEntry14.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry14.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry14.Enabled = False
        Me.FuelDataEntry14.LabelText = "Natural Gas"
        Me.FuelDataEntry14.Location = New System.Drawing.Point(15, 70)
        Me.FuelDataEntry14.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry14.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry14.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry14.Name = "FuelDataEntry14"
        Me.FuelDataEntry14.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry14.TabIndex = 1
        Me.FuelDataEntry14.TextBoxText = ""
        '
        'FuelDataEntry15
        '
        Me.FuelDataEntry15.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry15.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry15.Enabled = False
        Me.FuelDataEntry15.LabelText = "LPG"
        Me.FuelDataEntry15.Location = New System.Drawing.Point(15, 95)
        Me.FuelDataEntry15.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry15.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry15.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry15.Name = "FuelDataEntry15"
        Me.FuelDataEntry15.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry15.TabIndex = 2
        Me.FuelDataEntry15.TextBoxText = ""
        '
        'FuelDataEntry16
        '
        Me.FuelDataEntry16.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry16.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry16.Enabled = False
        Me.FuelDataEntry16.LabelText = "Biogas"
        Me.FuelDataEntry16.Location = New System.Drawing.Point(15, 120)
        Me.FuelDataEntry16.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry16.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry16.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry16.Name = "FuelDataEntry16"
        Me.FuelDataEntry16.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry16.TabIndex = 3
        Me.FuelDataEntry16.TextBoxText = ""
        '
        'FuelDataEntry17
        '
        Me.FuelDataEntry17.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry17.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry17.Enabled = False
        Me.FuelDataEntry17.LabelText = "Oil"
        Me.FuelDataEntry17.Location = New System.Drawing.Point(15, 145)
        Me.FuelDataEntry17.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry17.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry17.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry17.Name = "FuelDataEntry17"
        Me.FuelDataEntry17.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry17.TabIndex = 4
        Me.FuelDataEntry17.TextBoxText = ""
        '
        'FuelDataEntry18
        '
        Me.FuelDataEntry18.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry18.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry18.Enabled = False
        Me.FuelDataEntry18.LabelText = "Coal"
        Me.FuelDataEntry18.Location = New System.Drawing.Point(15, 170)
        Me.FuelDataEntry18.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry18.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry18.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry18.Name = "FuelDataEntry18"
        Me.FuelDataEntry18.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry18.TabIndex = 5
        Me.FuelDataEntry18.TextBoxText = ""
        '
        'FuelDataEntry19
        '
        Me.FuelDataEntry19.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry19.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry19.Enabled = False
        Me.FuelDataEntry19.LabelText = "Anthracite"
        Me.FuelDataEntry19.Location = New System.Drawing.Point(15, 195)
        Me.FuelDataEntry19.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry19.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry19.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry19.Name = "FuelDataEntry19"
        Me.FuelDataEntry19.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry19.TabIndex = 6
        Me.FuelDataEntry19.TextBoxText = ""
        '
        'FuelDataEntry20
        '
        Me.FuelDataEntry20.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry20.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry20.Enabled = False
        Me.FuelDataEntry20.LabelText = "Smokeless Fuel"
        Me.FuelDataEntry20.Location = New System.Drawing.Point(15, 220)
        Me.FuelDataEntry20.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry20.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry20.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry20.Name = "FuelDataEntry20"
        Me.FuelDataEntry20.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry20.TabIndex = 7
        Me.FuelDataEntry20.TextBoxText = ""
        '
        'FuelDataEntry21
        '
        Me.FuelDataEntry21.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry21.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry21.Enabled = False
        Me.FuelDataEntry21.LabelText = "Biomass"
        Me.FuelDataEntry21.Location = New System.Drawing.Point(15, 245)
        Me.FuelDataEntry21.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry21.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry21.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry21.Name = "FuelDataEntry21"
        Me.FuelDataEntry21.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry21.TabIndex = 8
        Me.FuelDataEntry21.TextBoxText = ""
        '
        'FuelDataEntry22
        '
        Me.FuelDataEntry22.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry22.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry22.Enabled = False
        Me.FuelDataEntry22.LabelText = "Other"
        Me.FuelDataEntry22.Location = New System.Drawing.Point(15, 270)
        Me.FuelDataEntry22.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry22.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry22.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry22.Name = "FuelDataEntry22"
        Me.FuelDataEntry22.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry22.TabIndex = 15
        Me.FuelDataEntry22.TextBoxText = ""
        '
        'FuelDataEntry23
        '
        Me.FuelDataEntry23.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry23.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry23.Enabled = False
        Me.FuelDataEntry23.LabelText = "District Heating"
        Me.FuelDataEntry23.Location = New System.Drawing.Point(15, 295)
        Me.FuelDataEntry23.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry23.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry23.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry23.Name = "FuelDataEntry23"
        Me.FuelDataEntry23.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry23.TabIndex = 9
        Me.FuelDataEntry23.TextBoxText = ""
        '
        'FuelDataEntry24
        '
        Me.FuelDataEntry24.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry24.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry24.Enabled = False
        Me.FuelDataEntry24.LabelText = "District Cooling"
        Me.FuelDataEntry24.Location = New System.Drawing.Point(15, 320)
        Me.FuelDataEntry24.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry24.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry24.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry24.Name = "FuelDataEntry24"
        Me.FuelDataEntry24.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry24.TabIndex = 14
        Me.FuelDataEntry24.TextBoxText = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(10, 397)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(554, 120)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Equivalent 365 Day Separable Energy Consumption (kWh)"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_13, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_14, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_15, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_16, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_24, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label54, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_23, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_22, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label27, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_21, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label24, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_20, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_19, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_18, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Separable_17, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label33, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(10, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(532, 93)
        Me.TableLayoutPanel2.TabIndex = 21
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 22)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "LPG"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 22)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Electricity"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 22)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Natural Gas"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 70)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 22)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Biogas"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_13
        '
        Me.TextBox_Separable_13.AcceptsReturn = True
        Me.TextBox_Separable_13.AcceptsTab = True
        Me.TextBox_Separable_13.Enabled = False
        Me.TextBox_Separable_13.Location = New System.Drawing.Point(96, 2)
        Me.TextBox_Separable_13.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_13.Name = "TextBox_Separable_13"
        Me.TextBox_Separable_13.ReadOnly = True
        Me.TextBox_Separable_13.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_13.TabIndex = 20
        Me.TextBox_Separable_13.Text = "0.00"
        '
        'TextBox_Separable_14
        '
        Me.TextBox_Separable_14.AcceptsReturn = True
        Me.TextBox_Separable_14.AcceptsTab = True
        Me.TextBox_Separable_14.Enabled = False
        Me.TextBox_Separable_14.Location = New System.Drawing.Point(96, 25)
        Me.TextBox_Separable_14.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_14.Name = "TextBox_Separable_14"
        Me.TextBox_Separable_14.ReadOnly = True
        Me.TextBox_Separable_14.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_14.TabIndex = 42
        Me.TextBox_Separable_14.Text = "0.00"
        '
        'TextBox_Separable_15
        '
        Me.TextBox_Separable_15.AcceptsReturn = True
        Me.TextBox_Separable_15.AcceptsTab = True
        Me.TextBox_Separable_15.Enabled = False
        Me.TextBox_Separable_15.Location = New System.Drawing.Point(96, 48)
        Me.TextBox_Separable_15.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_15.Name = "TextBox_Separable_15"
        Me.TextBox_Separable_15.ReadOnly = True
        Me.TextBox_Separable_15.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_15.TabIndex = 41
        Me.TextBox_Separable_15.Text = "0.00"
        '
        'TextBox_Separable_16
        '
        Me.TextBox_Separable_16.AcceptsReturn = True
        Me.TextBox_Separable_16.AcceptsTab = True
        Me.TextBox_Separable_16.Enabled = False
        Me.TextBox_Separable_16.Location = New System.Drawing.Point(96, 71)
        Me.TextBox_Separable_16.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_16.Name = "TextBox_Separable_16"
        Me.TextBox_Separable_16.ReadOnly = True
        Me.TextBox_Separable_16.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_16.TabIndex = 37
        Me.TextBox_Separable_16.Text = "0.00"
        '
        'TextBox_Separable_24
        '
        Me.TextBox_Separable_24.AcceptsReturn = True
        Me.TextBox_Separable_24.AcceptsTab = True
        Me.TextBox_Separable_24.Enabled = False
        Me.TextBox_Separable_24.Location = New System.Drawing.Point(450, 71)
        Me.TextBox_Separable_24.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_24.Name = "TextBox_Separable_24"
        Me.TextBox_Separable_24.ReadOnly = True
        Me.TextBox_Separable_24.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_24.TabIndex = 30
        Me.TextBox_Separable_24.Text = "0.00"
        '
        'Label54
        '
        Me.Label54.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(358, 70)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(87, 22)
        Me.Label54.TabIndex = 43
        Me.Label54.Text = "District Cooling"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(358, 47)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(87, 22)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "District Heating"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_23
        '
        Me.TextBox_Separable_23.AcceptsReturn = True
        Me.TextBox_Separable_23.AcceptsTab = True
        Me.TextBox_Separable_23.Enabled = False
        Me.TextBox_Separable_23.Location = New System.Drawing.Point(450, 48)
        Me.TextBox_Separable_23.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_23.Name = "TextBox_Separable_23"
        Me.TextBox_Separable_23.ReadOnly = True
        Me.TextBox_Separable_23.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_23.TabIndex = 31
        Me.TextBox_Separable_23.Text = "0.00"
        '
        'TextBox_Separable_22
        '
        Me.TextBox_Separable_22.AcceptsReturn = True
        Me.TextBox_Separable_22.AcceptsTab = True
        Me.TextBox_Separable_22.Enabled = False
        Me.TextBox_Separable_22.Location = New System.Drawing.Point(450, 25)
        Me.TextBox_Separable_22.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_22.Name = "TextBox_Separable_22"
        Me.TextBox_Separable_22.ReadOnly = True
        Me.TextBox_Separable_22.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_22.TabIndex = 29
        Me.TextBox_Separable_22.Text = "0.00"
        '
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(358, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(87, 22)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "Other"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_21
        '
        Me.TextBox_Separable_21.AcceptsReturn = True
        Me.TextBox_Separable_21.AcceptsTab = True
        Me.TextBox_Separable_21.Enabled = False
        Me.TextBox_Separable_21.Location = New System.Drawing.Point(450, 2)
        Me.TextBox_Separable_21.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_21.Name = "TextBox_Separable_21"
        Me.TextBox_Separable_21.ReadOnly = True
        Me.TextBox_Separable_21.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_21.TabIndex = 32
        Me.TextBox_Separable_21.Text = "0.00"
        '
        'Label35
        '
        Me.Label35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(358, 1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(87, 22)
        Me.Label35.TabIndex = 26
        Me.Label35.Text = "Biomass"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(181, 70)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 22)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "Smokeless Fuel"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_20
        '
        Me.TextBox_Separable_20.AcceptsReturn = True
        Me.TextBox_Separable_20.AcceptsTab = True
        Me.TextBox_Separable_20.Enabled = False
        Me.TextBox_Separable_20.Location = New System.Drawing.Point(273, 71)
        Me.TextBox_Separable_20.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_20.Name = "TextBox_Separable_20"
        Me.TextBox_Separable_20.ReadOnly = True
        Me.TextBox_Separable_20.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_20.TabIndex = 33
        Me.TextBox_Separable_20.Text = "0.00"
        '
        'TextBox_Separable_19
        '
        Me.TextBox_Separable_19.AcceptsReturn = True
        Me.TextBox_Separable_19.AcceptsTab = True
        Me.TextBox_Separable_19.Enabled = False
        Me.TextBox_Separable_19.Location = New System.Drawing.Point(273, 48)
        Me.TextBox_Separable_19.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_19.Name = "TextBox_Separable_19"
        Me.TextBox_Separable_19.ReadOnly = True
        Me.TextBox_Separable_19.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_19.TabIndex = 34
        Me.TextBox_Separable_19.Text = "0.00"
        '
        'Label34
        '
        Me.Label34.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(181, 47)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(87, 22)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "Anthracite"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_18
        '
        Me.TextBox_Separable_18.AcceptsReturn = True
        Me.TextBox_Separable_18.AcceptsTab = True
        Me.TextBox_Separable_18.Enabled = False
        Me.TextBox_Separable_18.Location = New System.Drawing.Point(273, 25)
        Me.TextBox_Separable_18.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_18.Name = "TextBox_Separable_18"
        Me.TextBox_Separable_18.ReadOnly = True
        Me.TextBox_Separable_18.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_18.TabIndex = 35
        Me.TextBox_Separable_18.Text = "0.00"
        '
        'TextBox_Separable_17
        '
        Me.TextBox_Separable_17.AcceptsReturn = True
        Me.TextBox_Separable_17.AcceptsTab = True
        Me.TextBox_Separable_17.Enabled = False
        Me.TextBox_Separable_17.Location = New System.Drawing.Point(273, 2)
        Me.TextBox_Separable_17.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_17.Name = "TextBox_Separable_17"
        Me.TextBox_Separable_17.ReadOnly = True
        Me.TextBox_Separable_17.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_17.TabIndex = 36
        Me.TextBox_Separable_17.Text = "0.00"
        '
        'Label33
        '
        Me.Label33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(181, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(87, 22)
        Me.Label33.TabIndex = 23
        Me.Label33.Text = "Coal"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(181, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 22)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Oil"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TextBox_B3_SeparableArea)
        Me.TabPage3.Controls.Add(Me.Label94)
        Me.TabPage3.Controls.Add(Me.ComboBox3)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(572, 522)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Benchmark 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TextBox_B3_SeparableArea
        '
        Me.TextBox_B3_SeparableArea.Location = New System.Drawing.Point(475, 8)
        Me.TextBox_B3_SeparableArea.Name = "TextBox_B3_SeparableArea"
        Me.TextBox_B3_SeparableArea.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_B3_SeparableArea.TabIndex = 44
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(304, 11)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(165, 13)
        Me.Label94.TabIndex = 43
        Me.Label94.Text = "Separable Energy Floor Area (m²):"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox3.Location = New System.Drawing.Point(222, 8)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox3.TabIndex = 42
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(6, 11)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(194, 13)
        Me.Label38.TabIndex = 41
        Me.Label38.Text = "Individually Metered Separable Energy?"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry25)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry26)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry27)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry28)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry29)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry30)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry31)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry32)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry33)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry34)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry35)
        Me.GroupBox5.Controls.Add(Me.FuelDataEntry36)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(10, 32)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(495, 360)
        Me.GroupBox5.TabIndex = 39
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Separable Energy Consumption Data"
        '
        'FuelDataEntry25
        '
        Me.FuelDataEntry25.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry25.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry25.Enabled = False
        Me.FuelDataEntry25.LabelText = "Electricity"
        Me.FuelDataEntry25.Location = New System.Drawing.Point(15, 45)
        Me.FuelDataEntry25.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry25.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry25.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry25.Name = "FuelDataEntry25"
        Me.FuelDataEntry25.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry25.TabIndex = 0
        Me.FuelDataEntry25.TextBoxText = ""
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(425, 25)
        Me.Label39.Margin = New System.Windows.Forms.Padding(3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(62, 13)
        Me.Label39.TabIndex = 34
        Me.Label39.Text = "Estimate?"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(324, 25)
        Me.Label40.Margin = New System.Windows.Forms.Padding(3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 13)
        Me.Label40.TabIndex = 33
        Me.Label40.Text = "End Date:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(220, 25)
        Me.Label41.Margin = New System.Windows.Forms.Padding(3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(69, 13)
        Me.Label41.TabIndex = 32
        Me.Label41.Text = "Start Date:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(130, 18)
        Me.Label42.Margin = New System.Windows.Forms.Padding(3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(83, 26)
        Me.Label42.TabIndex = 31
        Me.Label42.Text = "Consumption " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kWh):"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(40, 25)
        Me.Label43.Margin = New System.Windows.Forms.Padding(3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(63, 13)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "Fuel Type"
        '
        'FuelDataEntry26
        '
        Me.FuelDataEntry26.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry26.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry26.Enabled = False
        Me.FuelDataEntry26.LabelText = "Natural Gas"
        Me.FuelDataEntry26.Location = New System.Drawing.Point(15, 70)
        Me.FuelDataEntry26.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry26.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry26.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry26.Name = "FuelDataEntry26"
        Me.FuelDataEntry26.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry26.TabIndex = 1
        Me.FuelDataEntry26.TextBoxText = ""
        '
        'FuelDataEntry27
        '
        Me.FuelDataEntry27.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry27.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry27.Enabled = False
        Me.FuelDataEntry27.LabelText = "LPG"
        Me.FuelDataEntry27.Location = New System.Drawing.Point(15, 95)
        Me.FuelDataEntry27.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry27.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry27.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry27.Name = "FuelDataEntry27"
        Me.FuelDataEntry27.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry27.TabIndex = 2
        Me.FuelDataEntry27.TextBoxText = ""
        '
        'FuelDataEntry28
        '
        Me.FuelDataEntry28.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry28.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry28.Enabled = False
        Me.FuelDataEntry28.LabelText = "Biogas"
        Me.FuelDataEntry28.Location = New System.Drawing.Point(15, 120)
        Me.FuelDataEntry28.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry28.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry28.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry28.Name = "FuelDataEntry28"
        Me.FuelDataEntry28.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry28.TabIndex = 3
        Me.FuelDataEntry28.TextBoxText = ""
        '
        'FuelDataEntry29
        '
        Me.FuelDataEntry29.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry29.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry29.Enabled = False
        Me.FuelDataEntry29.LabelText = "Oil"
        Me.FuelDataEntry29.Location = New System.Drawing.Point(15, 145)
        Me.FuelDataEntry29.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry29.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry29.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry29.Name = "FuelDataEntry29"
        Me.FuelDataEntry29.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry29.TabIndex = 4
        Me.FuelDataEntry29.TextBoxText = ""
        '
        'FuelDataEntry30
        '
        Me.FuelDataEntry30.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry30.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry30.Enabled = False
        Me.FuelDataEntry30.LabelText = "Coal"
        Me.FuelDataEntry30.Location = New System.Drawing.Point(15, 170)
        Me.FuelDataEntry30.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry30.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry30.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry30.Name = "FuelDataEntry30"
        Me.FuelDataEntry30.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry30.TabIndex = 5
        Me.FuelDataEntry30.TextBoxText = ""
        '
        'FuelDataEntry31
        '
        Me.FuelDataEntry31.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry31.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry31.Enabled = False
        Me.FuelDataEntry31.LabelText = "Anthracite"
        Me.FuelDataEntry31.Location = New System.Drawing.Point(15, 195)
        Me.FuelDataEntry31.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry31.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry31.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry31.Name = "FuelDataEntry31"
        Me.FuelDataEntry31.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry31.TabIndex = 6
        Me.FuelDataEntry31.TextBoxText = ""
        '
        'FuelDataEntry32
        '
        Me.FuelDataEntry32.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry32.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry32.Enabled = False
        Me.FuelDataEntry32.LabelText = "Smokeless Fuel"
        Me.FuelDataEntry32.Location = New System.Drawing.Point(15, 220)
        Me.FuelDataEntry32.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry32.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry32.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry32.Name = "FuelDataEntry32"
        Me.FuelDataEntry32.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry32.TabIndex = 7
        Me.FuelDataEntry32.TextBoxText = ""
        '
        'FuelDataEntry33
        '
        Me.FuelDataEntry33.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry33.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry33.Enabled = False
        Me.FuelDataEntry33.LabelText = "Biomass"
        Me.FuelDataEntry33.Location = New System.Drawing.Point(15, 245)
        Me.FuelDataEntry33.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry33.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry33.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry33.Name = "FuelDataEntry33"
        Me.FuelDataEntry33.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry33.TabIndex = 8
        Me.FuelDataEntry33.TextBoxText = ""
        '
        'FuelDataEntry34
        '
        Me.FuelDataEntry34.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry34.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry34.Enabled = False
        Me.FuelDataEntry34.LabelText = "Other"
        Me.FuelDataEntry34.Location = New System.Drawing.Point(15, 270)
        Me.FuelDataEntry34.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry34.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry34.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry34.Name = "FuelDataEntry34"
        Me.FuelDataEntry34.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry34.TabIndex = 15
        Me.FuelDataEntry34.TextBoxText = ""
        '
        'FuelDataEntry35
        '
        Me.FuelDataEntry35.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry35.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry35.Enabled = False
        Me.FuelDataEntry35.LabelText = "District Heating"
        Me.FuelDataEntry35.Location = New System.Drawing.Point(15, 295)
        Me.FuelDataEntry35.Margin = New System.Windows.Forms.Padding(0)
    End Sub

End Class
