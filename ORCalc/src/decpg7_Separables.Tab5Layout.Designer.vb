Partial Class decpg7_Separables
    Inherits MyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(decpg7_Separables))
        Me.TextBox_Separable_42.Enabled = False
        Me.TextBox_Separable_42.Location = New System.Drawing.Point(273, 25)
        Me.TextBox_Separable_42.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_42.Name = "TextBox_Separable_42"
        Me.TextBox_Separable_42.ReadOnly = True
        Me.TextBox_Separable_42.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_42.TabIndex = 35
        Me.TextBox_Separable_42.Text = "0.00"
        '
        'Label67
        '
        Me.Label67.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(181, 70)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(87, 22)
        Me.Label67.TabIndex = 25
        Me.Label67.Text = "Smokeless Fuel"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(181, 47)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(87, 22)
        Me.Label70.TabIndex = 24
        Me.Label70.Text = "Anthracite"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(181, 24)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(87, 22)
        Me.Label69.TabIndex = 23
        Me.Label69.Text = "Coal"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_41
        '
        Me.TextBox_Separable_41.AcceptsReturn = True
        Me.TextBox_Separable_41.AcceptsTab = True
        Me.TextBox_Separable_41.Enabled = False
        Me.TextBox_Separable_41.Location = New System.Drawing.Point(273, 2)
        Me.TextBox_Separable_41.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_41.Name = "TextBox_Separable_41"
        Me.TextBox_Separable_41.ReadOnly = True
        Me.TextBox_Separable_41.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_41.TabIndex = 36
        Me.TextBox_Separable_41.Text = "0.00"
        '
        'Label62
        '
        Me.Label62.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(181, 1)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(87, 22)
        Me.Label62.TabIndex = 27
        Me.Label62.Text = "Oil"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TextBox_B5_SeparableArea)
        Me.TabPage5.Controls.Add(Me.Label96)
        Me.TabPage5.Controls.Add(Me.ComboBox5)
        Me.TabPage5.Controls.Add(Me.Label74)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(572, 522)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Benchmark 5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TextBox_B5_SeparableArea
        '
        Me.TextBox_B5_SeparableArea.Location = New System.Drawing.Point(475, 8)
        Me.TextBox_B5_SeparableArea.Name = "TextBox_B5_SeparableArea"
        Me.TextBox_B5_SeparableArea.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_B5_SeparableArea.TabIndex = 44
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(304, 11)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(165, 13)
        Me.Label96.TabIndex = 43
        Me.Label96.Text = "Separable Energy Floor Area (m²):"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox5.Location = New System.Drawing.Point(222, 8)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox5.TabIndex = 42
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(6, 11)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(194, 13)
        Me.Label74.TabIndex = 41
        Me.Label74.Text = "Individually Metered Separable Energy?"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry49)
        Me.GroupBox9.Controls.Add(Me.Label75)
        Me.GroupBox9.Controls.Add(Me.Label76)
        Me.GroupBox9.Controls.Add(Me.Label77)
        Me.GroupBox9.Controls.Add(Me.Label78)
        Me.GroupBox9.Controls.Add(Me.Label79)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry50)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry51)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry52)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry53)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry54)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry55)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry56)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry57)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry58)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry59)
        Me.GroupBox9.Controls.Add(Me.FuelDataEntry60)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(10, 32)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(495, 360)
        Me.GroupBox9.TabIndex = 39
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Separable Energy Consumption Data"
        '
        'FuelDataEntry49
        '
        Me.FuelDataEntry49.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry49.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry49.Enabled = False
        Me.FuelDataEntry49.LabelText = "Electricity"
        Me.FuelDataEntry49.Location = New System.Drawing.Point(15, 45)
        Me.FuelDataEntry49.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry49.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry49.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry49.Name = "FuelDataEntry49"
        Me.FuelDataEntry49.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry49.TabIndex = 0
        Me.FuelDataEntry49.TextBoxText = ""
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(425, 25)
        Me.Label75.Margin = New System.Windows.Forms.Padding(3)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(62, 13)
        Me.Label75.TabIndex = 34
        Me.Label75.Text = "Estimate?"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(324, 25)
        Me.Label76.Margin = New System.Windows.Forms.Padding(3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 13)
        Me.Label76.TabIndex = 33
        Me.Label76.Text = "End Date:"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(220, 25)
        Me.Label77.Margin = New System.Windows.Forms.Padding(3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(69, 13)
        Me.Label77.TabIndex = 32
        Me.Label77.Text = "Start Date:"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(130, 18)
        Me.Label78.Margin = New System.Windows.Forms.Padding(3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(83, 26)
        Me.Label78.TabIndex = 31
        Me.Label78.Text = "Consumption " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kWh):"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(40, 25)
        Me.Label79.Margin = New System.Windows.Forms.Padding(3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(63, 13)
        Me.Label79.TabIndex = 30
        Me.Label79.Text = "Fuel Type"
        '
        'FuelDataEntry50
        '
        Me.FuelDataEntry50.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry50.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry50.Enabled = False
        Me.FuelDataEntry50.LabelText = "Natural Gas"
        Me.FuelDataEntry50.Location = New System.Drawing.Point(15, 70)
        Me.FuelDataEntry50.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry50.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry50.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry50.Name = "FuelDataEntry50"
        Me.FuelDataEntry50.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry50.TabIndex = 1
        Me.FuelDataEntry50.TextBoxText = ""
        '
        'FuelDataEntry51
        '
        Me.FuelDataEntry51.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry51.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry51.Enabled = False
        Me.FuelDataEntry51.LabelText = "LPG"
        Me.FuelDataEntry51.Location = New System.Drawing.Point(15, 95)
        Me.FuelDataEntry51.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry51.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry51.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry51.Name = "FuelDataEntry51"
        Me.FuelDataEntry51.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry51.TabIndex = 2
        Me.FuelDataEntry51.TextBoxText = ""
        '
        'FuelDataEntry52
        '
        Me.FuelDataEntry52.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry52.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry52.Enabled = False
        Me.FuelDataEntry52.LabelText = "Biogas"
        Me.FuelDataEntry52.Location = New System.Drawing.Point(15, 120)
        Me.FuelDataEntry52.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry52.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry52.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry52.Name = "FuelDataEntry52"
        Me.FuelDataEntry52.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry52.TabIndex = 3
        Me.FuelDataEntry52.TextBoxText = ""
        '
        'FuelDataEntry53
        '
        Me.FuelDataEntry53.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry53.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry53.Enabled = False
        Me.FuelDataEntry53.LabelText = "Oil"
        Me.FuelDataEntry53.Location = New System.Drawing.Point(15, 145)
        Me.FuelDataEntry53.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry53.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry53.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry53.Name = "FuelDataEntry53"
        Me.FuelDataEntry53.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry53.TabIndex = 4
        Me.FuelDataEntry53.TextBoxText = ""
        '
        'FuelDataEntry54
        '
        Me.FuelDataEntry54.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry54.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry54.Enabled = False
        Me.FuelDataEntry54.LabelText = "Coal"
        Me.FuelDataEntry54.Location = New System.Drawing.Point(15, 170)
        Me.FuelDataEntry54.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry54.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry54.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry54.Name = "FuelDataEntry54"
        Me.FuelDataEntry54.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry54.TabIndex = 5
        Me.FuelDataEntry54.TextBoxText = ""
        '
        'FuelDataEntry55
        '
        Me.FuelDataEntry55.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry55.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry55.Enabled = False
        Me.FuelDataEntry55.LabelText = "Anthracite"
        Me.FuelDataEntry55.Location = New System.Drawing.Point(15, 195)
        Me.FuelDataEntry55.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry55.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry55.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry55.Name = "FuelDataEntry55"
        Me.FuelDataEntry55.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry55.TabIndex = 6
        Me.FuelDataEntry55.TextBoxText = ""
        '
        'FuelDataEntry56
        '
        Me.FuelDataEntry56.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry56.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry56.Enabled = False
        Me.FuelDataEntry56.LabelText = "Smokeless Fuel"
        Me.FuelDataEntry56.Location = New System.Drawing.Point(15, 220)
        Me.FuelDataEntry56.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry56.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry56.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry56.Name = "FuelDataEntry56"
        Me.FuelDataEntry56.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry56.TabIndex = 7
        Me.FuelDataEntry56.TextBoxText = ""
        '
        'FuelDataEntry57
        '
        Me.FuelDataEntry57.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry57.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry57.Enabled = False
        Me.FuelDataEntry57.LabelText = "Biomass"
        Me.FuelDataEntry57.Location = New System.Drawing.Point(15, 245)
        Me.FuelDataEntry57.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry57.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry57.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry57.Name = "FuelDataEntry57"
        Me.FuelDataEntry57.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry57.TabIndex = 8
        Me.FuelDataEntry57.TextBoxText = ""
        '
        'FuelDataEntry58
        '
        Me.FuelDataEntry58.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry58.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry58.Enabled = False
        Me.FuelDataEntry58.LabelText = "Other"
        Me.FuelDataEntry58.Location = New System.Drawing.Point(15, 270)
        Me.FuelDataEntry58.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry58.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry58.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry58.Name = "FuelDataEntry58"
        Me.FuelDataEntry58.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry58.TabIndex = 15
        Me.FuelDataEntry58.TextBoxText = ""
        '
        'FuelDataEntry59
        '
        Me.FuelDataEntry59.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry59.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry59.Enabled = False
        Me.FuelDataEntry59.LabelText = "District Heating"
        Me.FuelDataEntry59.Location = New System.Drawing.Point(15, 295)
        Me.FuelDataEntry59.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry59.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry59.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry59.Name = "FuelDataEntry59"
        Me.FuelDataEntry59.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry59.TabIndex = 9
        Me.FuelDataEntry59.TextBoxText = ""
        '
        'FuelDataEntry60
        '
        Me.FuelDataEntry60.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry60.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry60.Enabled = False
        Me.FuelDataEntry60.LabelText = "District Cooling"
        Me.FuelDataEntry60.Location = New System.Drawing.Point(15, 320)
        Me.FuelDataEntry60.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry60.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry60.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry60.Name = "FuelDataEntry60"
        Me.FuelDataEntry60.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry60.TabIndex = 14
        Me.FuelDataEntry60.TextBoxText = ""
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(10, 397)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(554, 120)
        Me.GroupBox10.TabIndex = 40
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Equivalent 365 Day Separable Energy Consumption (kWh)"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5.ColumnCount = 6
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label81, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label82, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label83, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label84, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_49, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label91, 4, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_50, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_51, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_52, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_60, 5, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Label97, 4, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_59, 5, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_58, 5, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label86, 4, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_57, 5, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label89, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_56, 3, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_55, 3, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_54, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label85, 2, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Label88, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label87, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label80, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Separable_53, 3, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(10, 19)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(532, 93)
        Me.TableLayoutPanel5.TabIndex = 21
        '
        'Label81
        '
        Me.Label81.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(4, 47)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(87, 22)
        Me.Label81.TabIndex = 19
        Me.Label81.Text = "LPG"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(4, 1)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(87, 22)
        Me.Label82.TabIndex = 17
        Me.Label82.Text = "Electricity"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(4, 24)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(87, 22)
        Me.Label83.TabIndex = 18
        Me.Label83.Text = "Natural Gas"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(4, 70)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(87, 22)
        Me.Label84.TabIndex = 20
        Me.Label84.Text = "Biogas"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_49
        '
        Me.TextBox_Separable_49.AcceptsReturn = True
        Me.TextBox_Separable_49.AcceptsTab = True
        Me.TextBox_Separable_49.Enabled = False
        Me.TextBox_Separable_49.Location = New System.Drawing.Point(96, 2)
        Me.TextBox_Separable_49.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_49.Name = "TextBox_Separable_49"
        Me.TextBox_Separable_49.ReadOnly = True
        Me.TextBox_Separable_49.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_49.TabIndex = 20
        Me.TextBox_Separable_49.Text = "0.00"
        '
        'Label91
        '
        Me.Label91.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(358, 47)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(87, 22)
        Me.Label91.TabIndex = 21
        Me.Label91.Text = "District Heating"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_50
        '
        Me.TextBox_Separable_50.AcceptsReturn = True
        Me.TextBox_Separable_50.AcceptsTab = True
        Me.TextBox_Separable_50.Enabled = False
        Me.TextBox_Separable_50.Location = New System.Drawing.Point(96, 25)
        Me.TextBox_Separable_50.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_50.Name = "TextBox_Separable_50"
        Me.TextBox_Separable_50.ReadOnly = True
        Me.TextBox_Separable_50.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_50.TabIndex = 42
        Me.TextBox_Separable_50.Text = "0.00"
        '
        'TextBox_Separable_51
        '
        Me.TextBox_Separable_51.AcceptsReturn = True
        Me.TextBox_Separable_51.AcceptsTab = True
        Me.TextBox_Separable_51.Enabled = False
        Me.TextBox_Separable_51.Location = New System.Drawing.Point(96, 48)
        Me.TextBox_Separable_51.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_51.Name = "TextBox_Separable_51"
        Me.TextBox_Separable_51.ReadOnly = True
        Me.TextBox_Separable_51.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_51.TabIndex = 41
        Me.TextBox_Separable_51.Text = "0.00"
        '
        'TextBox_Separable_52
        '
        Me.TextBox_Separable_52.AcceptsReturn = True
        Me.TextBox_Separable_52.AcceptsTab = True
        Me.TextBox_Separable_52.Enabled = False
        Me.TextBox_Separable_52.Location = New System.Drawing.Point(96, 71)
        Me.TextBox_Separable_52.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_52.Name = "TextBox_Separable_52"
        Me.TextBox_Separable_52.ReadOnly = True
        Me.TextBox_Separable_52.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_52.TabIndex = 37
        Me.TextBox_Separable_52.Text = "0.00"
        '
        'TextBox_Separable_60
        '
        Me.TextBox_Separable_60.AcceptsReturn = True
        Me.TextBox_Separable_60.AcceptsTab = True
        Me.TextBox_Separable_60.Enabled = False
        Me.TextBox_Separable_60.Location = New System.Drawing.Point(450, 71)
        Me.TextBox_Separable_60.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_60.Name = "TextBox_Separable_60"
        Me.TextBox_Separable_60.ReadOnly = True
        Me.TextBox_Separable_60.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_60.TabIndex = 30
        Me.TextBox_Separable_60.Text = "0.00"
        '
        'Label97
        '
        Me.Label97.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(358, 70)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(87, 22)
        Me.Label97.TabIndex = 43
        Me.Label97.Text = "District Cooling"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_59
        '
        Me.TextBox_Separable_59.AcceptsReturn = True
        Me.TextBox_Separable_59.AcceptsTab = True
        Me.TextBox_Separable_59.Enabled = False
        Me.TextBox_Separable_59.Location = New System.Drawing.Point(450, 48)
        Me.TextBox_Separable_59.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_59.Name = "TextBox_Separable_59"
        Me.TextBox_Separable_59.ReadOnly = True
        Me.TextBox_Separable_59.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_59.TabIndex = 31
        Me.TextBox_Separable_59.Text = "0.00"
        '
        'TextBox_Separable_58
        '
        Me.TextBox_Separable_58.AcceptsReturn = True
        Me.TextBox_Separable_58.AcceptsTab = True
        Me.TextBox_Separable_58.Enabled = False
        Me.TextBox_Separable_58.Location = New System.Drawing.Point(450, 25)
        Me.TextBox_Separable_58.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_58.Name = "TextBox_Separable_58"
        Me.TextBox_Separable_58.ReadOnly = True
        Me.TextBox_Separable_58.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_58.TabIndex = 29
        Me.TextBox_Separable_58.Text = "0.00"
        '
        'Label86
        '
        Me.Label86.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(358, 24)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(87, 22)
        Me.Label86.TabIndex = 39
        Me.Label86.Text = "Other"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_57
        '
        Me.TextBox_Separable_57.AcceptsReturn = True
        Me.TextBox_Separable_57.AcceptsTab = True
        Me.TextBox_Separable_57.Enabled = False
        Me.TextBox_Separable_57.Location = New System.Drawing.Point(450, 2)
        Me.TextBox_Separable_57.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_57.Name = "TextBox_Separable_57"
        Me.TextBox_Separable_57.ReadOnly = True
        Me.TextBox_Separable_57.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_57.TabIndex = 32
        Me.TextBox_Separable_57.Text = "0.00"
        '
        'Label89
        '
        Me.Label89.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(358, 1)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(87, 22)
        Me.Label89.TabIndex = 26
        Me.Label89.Text = "Biomass"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_56
        '
        Me.TextBox_Separable_56.AcceptsReturn = True
        Me.TextBox_Separable_56.AcceptsTab = True
        Me.TextBox_Separable_56.Enabled = False
        Me.TextBox_Separable_56.Location = New System.Drawing.Point(273, 71)
        Me.TextBox_Separable_56.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_56.Name = "TextBox_Separable_56"
        Me.TextBox_Separable_56.ReadOnly = True
        Me.TextBox_Separable_56.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_56.TabIndex = 33
        Me.TextBox_Separable_56.Text = "0.00"
        '
        'TextBox_Separable_55
        '
        Me.TextBox_Separable_55.AcceptsReturn = True
        Me.TextBox_Separable_55.AcceptsTab = True
        Me.TextBox_Separable_55.Enabled = False
        Me.TextBox_Separable_55.Location = New System.Drawing.Point(273, 48)
        Me.TextBox_Separable_55.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_55.Name = "TextBox_Separable_55"
        Me.TextBox_Separable_55.ReadOnly = True
        Me.TextBox_Separable_55.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_55.TabIndex = 34
        Me.TextBox_Separable_55.Text = "0.00"
        '
        'TextBox_Separable_54
        '
        Me.TextBox_Separable_54.AcceptsReturn = True
        Me.TextBox_Separable_54.AcceptsTab = True
        Me.TextBox_Separable_54.Enabled = False
        Me.TextBox_Separable_54.Location = New System.Drawing.Point(273, 25)
        Me.TextBox_Separable_54.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_54.Name = "TextBox_Separable_54"
        Me.TextBox_Separable_54.ReadOnly = True
        Me.TextBox_Separable_54.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_54.TabIndex = 35
        Me.TextBox_Separable_54.Text = "0.00"
        '
        'Label85
        '
        Me.Label85.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(181, 70)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(87, 22)
        Me.Label85.TabIndex = 25
        Me.Label85.Text = "Smokeless Fuel"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(181, 47)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(87, 22)
        Me.Label88.TabIndex = 24
        Me.Label88.Text = "Anthracite"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(181, 24)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(87, 22)
        Me.Label87.TabIndex = 23
        Me.Label87.Text = "Coal"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(181, 1)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(87, 22)
        Me.Label80.TabIndex = 27
        Me.Label80.Text = "Oil"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_53
        '
        Me.TextBox_Separable_53.AcceptsReturn = True
        Me.TextBox_Separable_53.AcceptsTab = True
        Me.TextBox_Separable_53.Enabled = False
        Me.TextBox_Separable_53.Location = New System.Drawing.Point(273, 2)
        Me.TextBox_Separable_53.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_53.Name = "TextBox_Separable_53"
        Me.TextBox_Separable_53.ReadOnly = True
        Me.TextBox_Separable_53.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_53.TabIndex = 36
        Me.TextBox_Separable_53.Text = "0.00"
        '
        'GroupBox_Comment
        '
        Me.GroupBox_Comment.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Comment.Controls.Add(Me.Label11)
        Me.GroupBox_Comment.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_Comment.Location = New System.Drawing.Point(12, 564)
        Me.GroupBox_Comment.Name = "GroupBox_Comment"
        Me.GroupBox_Comment.Size = New System.Drawing.Size(824, 54)
        Me.GroupBox_Comment.TabIndex = 11
        Me.GroupBox_Comment.TabStop = False
        Me.GroupBox_Comment.Text = "Comments"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 13)
        Me.Label11.TabIndex = 0
        '
        'decpg7_Separables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(867, 656)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "decpg7_Separables"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E2i7"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox_Comment.ResumeLayout(False)
        Me.GroupBox_Comment.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
