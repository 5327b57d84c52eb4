Imports System.ComponentModel
Imports CustContLib

Partial Class decpg7_Separables
    Inherits MyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'FuelDataEntry35
        '
        Me.FuelDataEntry35.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry35.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry35.Name = "FuelDataEntry35"
        Me.FuelDataEntry35.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry35.TabIndex = 9
        Me.FuelDataEntry35.TextBoxText = ""
        '
        'FuelDataEntry36
        '
        Me.FuelDataEntry36.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry36.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry36.Enabled = False
        Me.FuelDataEntry36.LabelText = "District Cooling"
        Me.FuelDataEntry36.Location = New System.Drawing.Point(15, 320)
        Me.FuelDataEntry36.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry36.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry36.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry36.Name = "FuelDataEntry36"
        Me.FuelDataEntry36.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry36.TabIndex = 14
        Me.FuelDataEntry36.TextBoxText = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(10, 397)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(554, 120)
        Me.GroupBox6.TabIndex = 40
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Equivalent 365 Day Separable Energy Consumption (kWh)"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 88.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label45, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label46, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label47, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label48, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_25, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_26, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_27, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_28, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_36, 5, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label50, 4, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_35, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label55, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_34, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label72, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_33, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label53, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_32, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label49, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_31, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label52, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_30, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label51, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Separable_29, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label44, 2, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(10, 19)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(532, 93)
        Me.TableLayoutPanel3.TabIndex = 21
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(4, 47)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(87, 22)
        Me.Label45.TabIndex = 19
        Me.Label45.Text = "LPG"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(4, 1)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(87, 22)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "Electricity"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(4, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(87, 22)
        Me.Label47.TabIndex = 18
        Me.Label47.Text = "Natural Gas"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(4, 70)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(87, 22)
        Me.Label48.TabIndex = 20
        Me.Label48.Text = "Biogas"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_25
        '
        Me.TextBox_Separable_25.AcceptsReturn = True
        Me.TextBox_Separable_25.AcceptsTab = True
        Me.TextBox_Separable_25.Enabled = False
        Me.TextBox_Separable_25.Location = New System.Drawing.Point(96, 2)
        Me.TextBox_Separable_25.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_25.Name = "TextBox_Separable_25"
        Me.TextBox_Separable_25.ReadOnly = True
        Me.TextBox_Separable_25.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_25.TabIndex = 20
        Me.TextBox_Separable_25.Text = "0.00"
        '
        'TextBox_Separable_26
        '
        Me.TextBox_Separable_26.AcceptsReturn = True
        Me.TextBox_Separable_26.AcceptsTab = True
        Me.TextBox_Separable_26.Enabled = False
        Me.TextBox_Separable_26.Location = New System.Drawing.Point(96, 25)
        Me.TextBox_Separable_26.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_26.Name = "TextBox_Separable_26"
        Me.TextBox_Separable_26.ReadOnly = True
        Me.TextBox_Separable_26.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_26.TabIndex = 42
        Me.TextBox_Separable_26.Text = "0.00"
        '
        'TextBox_Separable_27
        '
        Me.TextBox_Separable_27.AcceptsReturn = True
        Me.TextBox_Separable_27.AcceptsTab = True
        Me.TextBox_Separable_27.Enabled = False
        Me.TextBox_Separable_27.Location = New System.Drawing.Point(96, 48)
        Me.TextBox_Separable_27.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_27.Name = "TextBox_Separable_27"
        Me.TextBox_Separable_27.ReadOnly = True
        Me.TextBox_Separable_27.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_27.TabIndex = 41
        Me.TextBox_Separable_27.Text = "0.00"
        '
        'TextBox_Separable_28
        '
        Me.TextBox_Separable_28.AcceptsReturn = True
        Me.TextBox_Separable_28.AcceptsTab = True
        Me.TextBox_Separable_28.Enabled = False
        Me.TextBox_Separable_28.Location = New System.Drawing.Point(96, 71)
        Me.TextBox_Separable_28.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_28.Name = "TextBox_Separable_28"
        Me.TextBox_Separable_28.ReadOnly = True
        Me.TextBox_Separable_28.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_28.TabIndex = 37
        Me.TextBox_Separable_28.Text = "0.00"
        '
        'TextBox_Separable_36
        '
        Me.TextBox_Separable_36.AcceptsReturn = True
        Me.TextBox_Separable_36.AcceptsTab = True
        Me.TextBox_Separable_36.Enabled = False
        Me.TextBox_Separable_36.Location = New System.Drawing.Point(450, 71)
        Me.TextBox_Separable_36.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_36.Name = "TextBox_Separable_36"
        Me.TextBox_Separable_36.ReadOnly = True
        Me.TextBox_Separable_36.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_36.TabIndex = 29
        Me.TextBox_Separable_36.Text = "0.00"
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(358, 70)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(87, 22)
        Me.Label50.TabIndex = 39
        Me.Label50.Text = "District Cooling"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_35
        '
        Me.TextBox_Separable_35.AcceptsReturn = True
        Me.TextBox_Separable_35.AcceptsTab = True
        Me.TextBox_Separable_35.Enabled = False
        Me.TextBox_Separable_35.Location = New System.Drawing.Point(450, 48)
        Me.TextBox_Separable_35.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_35.Name = "TextBox_Separable_35"
        Me.TextBox_Separable_35.ReadOnly = True
        Me.TextBox_Separable_35.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_35.TabIndex = 31
        Me.TextBox_Separable_35.Text = "0.00"
        '
        'Label55
        '
        Me.Label55.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(358, 47)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(87, 22)
        Me.Label55.TabIndex = 21
        Me.Label55.Text = "District Heating"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_34
        '
        Me.TextBox_Separable_34.AcceptsReturn = True
        Me.TextBox_Separable_34.AcceptsTab = True
        Me.TextBox_Separable_34.Enabled = False
        Me.TextBox_Separable_34.Location = New System.Drawing.Point(450, 25)
        Me.TextBox_Separable_34.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_34.Name = "TextBox_Separable_34"
        Me.TextBox_Separable_34.ReadOnly = True
        Me.TextBox_Separable_34.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_34.TabIndex = 30
        Me.TextBox_Separable_34.Text = "0.00"
        '
        'Label72
        '
        Me.Label72.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(358, 24)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(87, 22)
        Me.Label72.TabIndex = 43
        Me.Label72.Text = "Other"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_33
        '
        Me.TextBox_Separable_33.AcceptsReturn = True
        Me.TextBox_Separable_33.AcceptsTab = True
        Me.TextBox_Separable_33.Enabled = False
        Me.TextBox_Separable_33.Location = New System.Drawing.Point(450, 2)
        Me.TextBox_Separable_33.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_33.Name = "TextBox_Separable_33"
        Me.TextBox_Separable_33.ReadOnly = True
        Me.TextBox_Separable_33.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_33.TabIndex = 32
        Me.TextBox_Separable_33.Text = "0.00"
        '
        'Label53
        '
        Me.Label53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(358, 1)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(87, 22)
        Me.Label53.TabIndex = 26
        Me.Label53.Text = "Biomass"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_32
        '
        Me.TextBox_Separable_32.AcceptsReturn = True
        Me.TextBox_Separable_32.AcceptsTab = True
        Me.TextBox_Separable_32.Enabled = False
        Me.TextBox_Separable_32.Location = New System.Drawing.Point(273, 71)
        Me.TextBox_Separable_32.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_32.Name = "TextBox_Separable_32"
        Me.TextBox_Separable_32.ReadOnly = True
        Me.TextBox_Separable_32.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_32.TabIndex = 33
        Me.TextBox_Separable_32.Text = "0.00"
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(181, 70)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(87, 22)
        Me.Label49.TabIndex = 25
        Me.Label49.Text = "Smokeless Fuel"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_31
        '
        Me.TextBox_Separable_31.AcceptsReturn = True
        Me.TextBox_Separable_31.AcceptsTab = True
        Me.TextBox_Separable_31.Enabled = False
        Me.TextBox_Separable_31.Location = New System.Drawing.Point(273, 48)
        Me.TextBox_Separable_31.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_31.Name = "TextBox_Separable_31"
        Me.TextBox_Separable_31.ReadOnly = True
        Me.TextBox_Separable_31.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_31.TabIndex = 34
        Me.TextBox_Separable_31.Text = "0.00"
        '
        'Label52
        '
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(181, 47)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(87, 22)
        Me.Label52.TabIndex = 24
        Me.Label52.Text = "Anthracite"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_30
        '
        Me.TextBox_Separable_30.AcceptsReturn = True
        Me.TextBox_Separable_30.AcceptsTab = True
        Me.TextBox_Separable_30.Enabled = False
        Me.TextBox_Separable_30.Location = New System.Drawing.Point(273, 25)
        Me.TextBox_Separable_30.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_30.Name = "TextBox_Separable_30"
        Me.TextBox_Separable_30.ReadOnly = True
        Me.TextBox_Separable_30.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_30.TabIndex = 35
        Me.TextBox_Separable_30.Text = "0.00"
        '
        'Label51
        '
        Me.Label51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(181, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(87, 22)
        Me.Label51.TabIndex = 23
        Me.Label51.Text = "Coal"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_29
        '
        Me.TextBox_Separable_29.AcceptsReturn = True
        Me.TextBox_Separable_29.AcceptsTab = True
        Me.TextBox_Separable_29.Enabled = False
        Me.TextBox_Separable_29.Location = New System.Drawing.Point(273, 2)
        Me.TextBox_Separable_29.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_29.Name = "TextBox_Separable_29"
        Me.TextBox_Separable_29.ReadOnly = True
        Me.TextBox_Separable_29.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_29.TabIndex = 36
        Me.TextBox_Separable_29.Text = "0.00"
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(181, 1)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(87, 22)
        Me.Label44.TabIndex = 27
        Me.Label44.Text = "Oil"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TextBox_B4_SeparableArea)
        Me.TabPage4.Controls.Add(Me.Label95)
        Me.TabPage4.Controls.Add(Me.ComboBox4)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(572, 522)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Benchmark 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TextBox_B4_SeparableArea
        '
        Me.TextBox_B4_SeparableArea.Location = New System.Drawing.Point(475, 8)
        Me.TextBox_B4_SeparableArea.Name = "TextBox_B4_SeparableArea"
        Me.TextBox_B4_SeparableArea.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_B4_SeparableArea.TabIndex = 44
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(304, 11)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(165, 13)
        Me.Label95.TabIndex = 43
        Me.Label95.Text = "Separable Energy Floor Area (m²):"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Items.AddRange(New Object() {"Yes", "No"})
        Me.ComboBox4.Location = New System.Drawing.Point(222, 8)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox4.TabIndex = 42
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(6, 11)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(194, 13)
        Me.Label56.TabIndex = 41
        Me.Label56.Text = "Individually Metered Separable Energy?"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry37)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.Label58)
        Me.GroupBox7.Controls.Add(Me.Label59)
        Me.GroupBox7.Controls.Add(Me.Label60)
        Me.GroupBox7.Controls.Add(Me.Label61)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry38)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry39)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry40)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry41)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry42)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry43)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry44)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry45)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry46)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry47)
        Me.GroupBox7.Controls.Add(Me.FuelDataEntry48)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(10, 32)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(495, 360)
        Me.GroupBox7.TabIndex = 39
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Separable Energy Consumption Data"
        '
        'FuelDataEntry37
        '
        Me.FuelDataEntry37.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry37.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry37.Enabled = False
        Me.FuelDataEntry37.LabelText = "Electricity"
        Me.FuelDataEntry37.Location = New System.Drawing.Point(15, 45)
        Me.FuelDataEntry37.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry37.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry37.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry37.Name = "FuelDataEntry37"
        Me.FuelDataEntry37.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry37.TabIndex = 0
        Me.FuelDataEntry37.TextBoxText = ""
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(425, 25)
        Me.Label57.Margin = New System.Windows.Forms.Padding(3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(62, 13)
        Me.Label57.TabIndex = 34
        Me.Label57.Text = "Estimate?"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(324, 25)
        Me.Label58.Margin = New System.Windows.Forms.Padding(3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(64, 13)
        Me.Label58.TabIndex = 33
        Me.Label58.Text = "End Date:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(220, 25)
        Me.Label59.Margin = New System.Windows.Forms.Padding(3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(69, 13)
        Me.Label59.TabIndex = 32
        Me.Label59.Text = "Start Date:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(130, 18)
        Me.Label60.Margin = New System.Windows.Forms.Padding(3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(83, 26)
        Me.Label60.TabIndex = 31
        Me.Label60.Text = "Consumption " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kWh):"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(40, 25)
        Me.Label61.Margin = New System.Windows.Forms.Padding(3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(63, 13)
        Me.Label61.TabIndex = 30
        Me.Label61.Text = "Fuel Type"
        '
        'FuelDataEntry38
        '
        Me.FuelDataEntry38.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry38.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry38.Enabled = False
        Me.FuelDataEntry38.LabelText = "Natural Gas"
        Me.FuelDataEntry38.Location = New System.Drawing.Point(15, 70)
        Me.FuelDataEntry38.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry38.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry38.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry38.Name = "FuelDataEntry38"
        Me.FuelDataEntry38.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry38.TabIndex = 1
        Me.FuelDataEntry38.TextBoxText = ""
        '
        'FuelDataEntry39
        '
        Me.FuelDataEntry39.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry39.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry39.Enabled = False
        Me.FuelDataEntry39.LabelText = "LPG"
        Me.FuelDataEntry39.Location = New System.Drawing.Point(15, 95)
        Me.FuelDataEntry39.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry39.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry39.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry39.Name = "FuelDataEntry39"
        Me.FuelDataEntry39.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry39.TabIndex = 2
        Me.FuelDataEntry39.TextBoxText = ""
        '
        'FuelDataEntry40
        '
        Me.FuelDataEntry40.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry40.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry40.Enabled = False
        Me.FuelDataEntry40.LabelText = "Biogas"
        Me.FuelDataEntry40.Location = New System.Drawing.Point(15, 120)
        Me.FuelDataEntry40.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry40.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry40.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry40.Name = "FuelDataEntry40"
        Me.FuelDataEntry40.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry40.TabIndex = 3
        Me.FuelDataEntry40.TextBoxText = ""
        '
        'FuelDataEntry41
        '
        Me.FuelDataEntry41.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry41.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry41.Enabled = False
        Me.FuelDataEntry41.LabelText = "Oil"
        Me.FuelDataEntry41.Location = New System.Drawing.Point(15, 145)
        Me.FuelDataEntry41.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry41.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry41.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry41.Name = "FuelDataEntry41"
        Me.FuelDataEntry41.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry41.TabIndex = 4
        Me.FuelDataEntry41.TextBoxText = ""
        '
        'FuelDataEntry42
        '
        Me.FuelDataEntry42.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry42.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry42.Enabled = False
        Me.FuelDataEntry42.LabelText = "Coal"
        Me.FuelDataEntry42.Location = New System.Drawing.Point(15, 170)
        Me.FuelDataEntry42.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry42.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry42.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry42.Name = "FuelDataEntry42"
        Me.FuelDataEntry42.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry42.TabIndex = 5
        Me.FuelDataEntry42.TextBoxText = ""
        '
        'FuelDataEntry43
        '
        Me.FuelDataEntry43.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry43.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry43.Enabled = False
        Me.FuelDataEntry43.LabelText = "Anthracite"
        Me.FuelDataEntry43.Location = New System.Drawing.Point(15, 195)
        Me.FuelDataEntry43.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry43.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry43.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry43.Name = "FuelDataEntry43"
        Me.FuelDataEntry43.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry43.TabIndex = 6
        Me.FuelDataEntry43.TextBoxText = ""
        '
        'FuelDataEntry44
        '
        Me.FuelDataEntry44.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry44.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry44.Enabled = False
        Me.FuelDataEntry44.LabelText = "Smokeless Fuel"
        Me.FuelDataEntry44.Location = New System.Drawing.Point(15, 220)
        Me.FuelDataEntry44.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry44.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry44.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry44.Name = "FuelDataEntry44"
        Me.FuelDataEntry44.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry44.TabIndex = 7
        Me.FuelDataEntry44.TextBoxText = ""
        '
        'FuelDataEntry45
        '
        Me.FuelDataEntry45.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry45.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry45.Enabled = False
        Me.FuelDataEntry45.LabelText = "Biomass"
        Me.FuelDataEntry45.Location = New System.Drawing.Point(15, 245)
        Me.FuelDataEntry45.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry45.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry45.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry45.Name = "FuelDataEntry45"
        Me.FuelDataEntry45.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry45.TabIndex = 8
        Me.FuelDataEntry45.TextBoxText = ""
        '
        'FuelDataEntry46
        '
        Me.FuelDataEntry46.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry46.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry46.Enabled = False
        Me.FuelDataEntry46.LabelText = "Other"
        Me.FuelDataEntry46.Location = New System.Drawing.Point(15, 270)
        Me.FuelDataEntry46.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry46.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry46.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry46.Name = "FuelDataEntry46"
        Me.FuelDataEntry46.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry46.TabIndex = 15
        Me.FuelDataEntry46.TextBoxText = ""
        '
        'FuelDataEntry47
        '
        Me.FuelDataEntry47.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry47.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry47.Enabled = False
        Me.FuelDataEntry47.LabelText = "District Heating"
        Me.FuelDataEntry47.Location = New System.Drawing.Point(15, 295)
        Me.FuelDataEntry47.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry47.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry47.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry47.Name = "FuelDataEntry47"
        Me.FuelDataEntry47.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry47.TabIndex = 9
        Me.FuelDataEntry47.TextBoxText = ""
        '
        'FuelDataEntry48
        '
        Me.FuelDataEntry48.BackColor = System.Drawing.Color.Transparent
        Me.FuelDataEntry48.DDBox1SelectedItem = Nothing
        Me.FuelDataEntry48.Enabled = False
        Me.FuelDataEntry48.LabelText = "District Cooling"
        Me.FuelDataEntry48.Location = New System.Drawing.Point(15, 320)
        Me.FuelDataEntry48.Margin = New System.Windows.Forms.Padding(0)
        Me.FuelDataEntry48.MaskedTextBox1Text = "  /  /"
        Me.FuelDataEntry48.MaskedTextBox2Text = "  /  /"
        Me.FuelDataEntry48.Name = "FuelDataEntry48"
        Me.FuelDataEntry48.Size = New System.Drawing.Size(472, 30)
        Me.FuelDataEntry48.TabIndex = 14
        Me.FuelDataEntry48.TextBoxText = ""
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(10, 397)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(554, 120)
        Me.GroupBox8.TabIndex = 40
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Equivalent 365 Day Separable Energy Consumption (kWh)"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 6
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 88.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label63, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label64, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label65, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label66, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_37, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_38, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_39, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_40, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label68, 4, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_48, 5, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_47, 5, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label73, 4, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label90, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_46, 5, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_45, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label71, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_44, 3, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_43, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_42, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label67, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label70, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label69, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_Separable_41, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label62, 2, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(10, 19)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(532, 93)
        Me.TableLayoutPanel4.TabIndex = 21
        '
        'Label63
        '
        Me.Label63.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(4, 47)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(87, 22)
        Me.Label63.TabIndex = 19
        Me.Label63.Text = "LPG"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(4, 1)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(87, 22)
        Me.Label64.TabIndex = 17
        Me.Label64.Text = "Electricity"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(4, 24)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(87, 22)
        Me.Label65.TabIndex = 18
        Me.Label65.Text = "Natural Gas"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(4, 70)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(87, 22)
        Me.Label66.TabIndex = 20
        Me.Label66.Text = "Biogas"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_37
        '
        Me.TextBox_Separable_37.AcceptsReturn = True
        Me.TextBox_Separable_37.AcceptsTab = True
        Me.TextBox_Separable_37.Enabled = False
        Me.TextBox_Separable_37.Location = New System.Drawing.Point(96, 2)
        Me.TextBox_Separable_37.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_37.Name = "TextBox_Separable_37"
        Me.TextBox_Separable_37.ReadOnly = True
        Me.TextBox_Separable_37.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_37.TabIndex = 20
        Me.TextBox_Separable_37.Text = "0.00"
        '
        'TextBox_Separable_38
        '
        Me.TextBox_Separable_38.AcceptsReturn = True
        Me.TextBox_Separable_38.AcceptsTab = True
        Me.TextBox_Separable_38.Enabled = False
        Me.TextBox_Separable_38.Location = New System.Drawing.Point(96, 25)
        Me.TextBox_Separable_38.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_38.Name = "TextBox_Separable_38"
        Me.TextBox_Separable_38.ReadOnly = True
        Me.TextBox_Separable_38.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_38.TabIndex = 42
        Me.TextBox_Separable_38.Text = "0.00"
        '
        'TextBox_Separable_39
        '
        Me.TextBox_Separable_39.AcceptsReturn = True
        Me.TextBox_Separable_39.AcceptsTab = True
        Me.TextBox_Separable_39.Enabled = False
        Me.TextBox_Separable_39.Location = New System.Drawing.Point(96, 48)
        Me.TextBox_Separable_39.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_39.Name = "TextBox_Separable_39"
        Me.TextBox_Separable_39.ReadOnly = True
        Me.TextBox_Separable_39.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_39.TabIndex = 41
        Me.TextBox_Separable_39.Text = "0.00"
        '
        'TextBox_Separable_40
        '
        Me.TextBox_Separable_40.AcceptsReturn = True
        Me.TextBox_Separable_40.AcceptsTab = True
        Me.TextBox_Separable_40.Enabled = False
        Me.TextBox_Separable_40.Location = New System.Drawing.Point(96, 71)
        Me.TextBox_Separable_40.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_40.Name = "TextBox_Separable_40"
        Me.TextBox_Separable_40.ReadOnly = True
        Me.TextBox_Separable_40.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_40.TabIndex = 37
        Me.TextBox_Separable_40.Text = "0.00"
        '
        'Label68
        '
        Me.Label68.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(358, 70)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(87, 22)
        Me.Label68.TabIndex = 39
        Me.Label68.Text = "District Cooling"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_48
        '
        Me.TextBox_Separable_48.AcceptsReturn = True
        Me.TextBox_Separable_48.AcceptsTab = True
        Me.TextBox_Separable_48.Enabled = False
        Me.TextBox_Separable_48.Location = New System.Drawing.Point(450, 71)
        Me.TextBox_Separable_48.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_48.Name = "TextBox_Separable_48"
        Me.TextBox_Separable_48.ReadOnly = True
        Me.TextBox_Separable_48.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_48.TabIndex = 29
        Me.TextBox_Separable_48.Text = "0.00"
        '
        'TextBox_Separable_47
        '
        Me.TextBox_Separable_47.AcceptsReturn = True
        Me.TextBox_Separable_47.AcceptsTab = True
        Me.TextBox_Separable_47.Enabled = False
        Me.TextBox_Separable_47.Location = New System.Drawing.Point(450, 48)
        Me.TextBox_Separable_47.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_47.Name = "TextBox_Separable_47"
        Me.TextBox_Separable_47.ReadOnly = True
        Me.TextBox_Separable_47.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_47.TabIndex = 31
        Me.TextBox_Separable_47.Text = "0.00"
        '
        'Label73
        '
        Me.Label73.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(358, 47)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(87, 22)
        Me.Label73.TabIndex = 21
        Me.Label73.Text = "District Heating"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(358, 24)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(87, 22)
        Me.Label90.TabIndex = 43
        Me.Label90.Text = "Other"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_46
        '
        Me.TextBox_Separable_46.AcceptsReturn = True
        Me.TextBox_Separable_46.AcceptsTab = True
        Me.TextBox_Separable_46.Enabled = False
        Me.TextBox_Separable_46.Location = New System.Drawing.Point(450, 25)
        Me.TextBox_Separable_46.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_46.Name = "TextBox_Separable_46"
        Me.TextBox_Separable_46.ReadOnly = True
        Me.TextBox_Separable_46.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_46.TabIndex = 30
        Me.TextBox_Separable_46.Text = "0.00"
        '
        'TextBox_Separable_45
        '
        Me.TextBox_Separable_45.AcceptsReturn = True
        Me.TextBox_Separable_45.AcceptsTab = True
        Me.TextBox_Separable_45.Enabled = False
        Me.TextBox_Separable_45.Location = New System.Drawing.Point(450, 2)
        Me.TextBox_Separable_45.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_45.Name = "TextBox_Separable_45"
        Me.TextBox_Separable_45.ReadOnly = True
        Me.TextBox_Separable_45.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_45.TabIndex = 32
        Me.TextBox_Separable_45.Text = "0.00"
        '
        'Label71
        '
        Me.Label71.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(358, 1)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(87, 22)
        Me.Label71.TabIndex = 26
        Me.Label71.Text = "Biomass"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Separable_44
        '
        Me.TextBox_Separable_44.AcceptsReturn = True
        Me.TextBox_Separable_44.AcceptsTab = True
        Me.TextBox_Separable_44.Enabled = False
        Me.TextBox_Separable_44.Location = New System.Drawing.Point(273, 71)
        Me.TextBox_Separable_44.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_44.Name = "TextBox_Separable_44"
        Me.TextBox_Separable_44.ReadOnly = True
        Me.TextBox_Separable_44.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_44.TabIndex = 33
        Me.TextBox_Separable_44.Text = "0.00"
        '
        'TextBox_Separable_43
        '
        Me.TextBox_Separable_43.AcceptsReturn = True
        Me.TextBox_Separable_43.AcceptsTab = True
        Me.TextBox_Separable_43.Enabled = False
        Me.TextBox_Separable_43.Location = New System.Drawing.Point(273, 48)
        Me.TextBox_Separable_43.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Separable_43.Name = "TextBox_Separable_43"
        Me.TextBox_Separable_43.ReadOnly = True
        Me.TextBox_Separable_43.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Separable_43.TabIndex = 34
        Me.TextBox_Separable_43.Text = "0.00"
        '
        'TextBox_Separable_42
        '
        Me.TextBox_Separable_42.AcceptsReturn = True
        Me.TextBox_Separable_42.AcceptsTab = True
    End Sub

End Class
