<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class decpg4b_Occupancy
    Inherits MyForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(decpg4b_Occupancy))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_Next = New CustContLib.StateButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_Benchmark1 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox_B1_Electricity_CO2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox_B1_NonElectricCO2 = New System.Windows.Forms.TextBox()
        Me.TextBox_B1_TotalCO2 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_Benchmark2 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_B2_Electricity_CO2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_B2_NonElectricCO2 = New System.Windows.Forms.TextBox()
        Me.TextBox_B2_TotalCO2 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox_Benchmark3 = New System.Windows.Forms.TextBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_B3_Electricity_CO2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxTextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox_B3_TotalCO2 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox_Benchmark4 = New System.Windows.Forms.TextBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox_B4_Electricity_CO2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox_B4_NonElectricCO2 = New System.Windows.Forms.TextBox()
        Me.TextBox_B4_TotalCO2 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox_Benchmark5 = New System.Windows.Forms.TextBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox_B5_Electricity_CO2 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox_B5_NonElectricCO2 = New System.Windows.Forms.TextBox()
        Me.TextBox_B5_TotalCO2 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.TabControl1)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(850, 630)
        Me.Panel7.TabIndex = 5
        '
        'Button_Next
        '
        Me.Button_Next.DefaultImgage = My.Resources.Resources.GoLtrHS
        Me.Button_Next.DisabledImage = My.Resources.Resources.WarningHS
        Me.Button_Next.Image = My.Resources.Resources.GoLtrHS
        Me.Button_Next.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Next.Location = New System.Drawing.Point(771, 10)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(65, 25)
        Me.Button_Next.TabIndex = 51
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(10, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(471, 475)
        Me.TabControl1.TabIndex = 50
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(463, 449)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Benchmark 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TextBox_Benchmark1)
        Me.GroupBox4.Controls.Add(Me.ComboBox1)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(433, 83)
        Me.GroupBox4.TabIndex = 29
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Occupancy Correction"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(151, 13)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Total Equivalent Hours / Year:"
        '
        'TextBox_Benchmark1
        '
        Me.TextBox_Benchmark1.Enabled = False
        Me.TextBox_Benchmark1.Location = New System.Drawing.Point(190, 49)
        Me.TextBox_Benchmark1.Name = "TextBox_Benchmark1"
        Me.TextBox_Benchmark1.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Benchmark1.TabIndex = 19
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"Standard Occupancy", "Extended Occupancy"})
        Me.ComboBox1.Location = New System.Drawing.Point(190, 22)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox1.TabIndex = 18
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(12, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Occupancy Level:"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(13, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(433, 114)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.22526!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.77474!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_B1_Electricity_CO2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_B1_NonElectricCO2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_B1_TotalCO2, 1, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(15, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(403, 82)
        Me.TableLayoutPanel2.TabIndex = 25
        '
        'Label17
        '
        Me.Label17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(294, 26)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "DD And Occ Corrected Non-Electricity CO2 Density"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(294, 26)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "DD And Occ Corrected Total CO2 Density"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_B1_Electricity_CO2
        '
        Me.TextBox_B1_Electricity_CO2.AcceptsReturn = True
        Me.TextBox_B1_Electricity_CO2.AcceptsTab = True
        Me.TextBox_B1_Electricity_CO2.Enabled = False
        Me.TextBox_B1_Electricity_CO2.Location = New System.Drawing.Point(305, 4)
        Me.TextBox_B1_Electricity_CO2.Name = "TextBox_B1_Electricity_CO2"
        Me.TextBox_B1_Electricity_CO2.ReadOnly = True
        Me.TextBox_B1_Electricity_CO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B1_Electricity_CO2.TabIndex = 33
        Me.TextBox_B1_Electricity_CO2.Tag = "DDOCECO2"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(294, 26)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "DD And Occ Corrected Electricity CO2 Density"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_B1_NonElectricCO2
        '
        Me.TextBox_B1_NonElectricCO2.AcceptsReturn = True
        Me.TextBox_B1_NonElectricCO2.AcceptsTab = True
        Me.TextBox_B1_NonElectricCO2.Enabled = False
        Me.TextBox_B1_NonElectricCO2.Location = New System.Drawing.Point(305, 31)
        Me.TextBox_B1_NonElectricCO2.Name = "TextBox_B1_NonElectricCO2"
        Me.TextBox_B1_NonElectricCO2.ReadOnly = True
        Me.TextBox_B1_NonElectricCO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B1_NonElectricCO2.TabIndex = 34
        Me.TextBox_B1_NonElectricCO2.Tag = "DDOCNECO2"
        '
        'TextBox_B1_TotalCO2
        '
        Me.TextBox_B1_TotalCO2.AcceptsReturn = True
        Me.TextBox_B1_TotalCO2.AcceptsTab = True
        Me.TextBox_B1_TotalCO2.Enabled = False
        Me.TextBox_B1_TotalCO2.Location = New System.Drawing.Point(305, 58)
        Me.TextBox_B1_TotalCO2.Name = "TextBox_B1_TotalCO2"
        Me.TextBox_B1_TotalCO2.ReadOnly = True
        Me.TextBox_B1_TotalCO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B1_TotalCO2.TabIndex = 35
        Me.TextBox_B1_TotalCO2.Tag = "DDOCTCO2"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(463, 449)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Benchmark 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox_Benchmark2)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(433, 83)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Occupancy Correction"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Total Equivalent Hours / Year:"
        '
        'TextBox_Benchmark2
        '
        Me.TextBox_Benchmark2.Enabled = False
        Me.TextBox_Benchmark2.Location = New System.Drawing.Point(190, 49)
        Me.TextBox_Benchmark2.Name = "TextBox_Benchmark2"
        Me.TextBox_Benchmark2.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Benchmark2.TabIndex = 19
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"Standard Occupancy", "Extended Occupancy"})
        Me.ComboBox2.Location = New System.Drawing.Point(190, 22)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox2.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Occupancy Level:"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(13, 104)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(433, 114)
        Me.GroupBox5.TabIndex = 30
        Me.GroupBox5.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.22526!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.77474!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox_B2_Electricity_CO2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox_B2_NonElectricCO2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox_B2_TotalCO2, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(15, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(403, 82)
        Me.TableLayoutPanel1.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(294, 26)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "DD And Occ Corrected Non-Electricity CO2 Density"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(294, 26)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "DD And Occ Corrected Total CO2 Density"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_B2_Electricity_CO2
        '
        Me.TextBox_B2_Electricity_CO2.AcceptsReturn = True
        Me.TextBox_B2_Electricity_CO2.AcceptsTab = True
        Me.TextBox_B2_Electricity_CO2.Enabled = False
        Me.TextBox_B2_Electricity_CO2.Location = New System.Drawing.Point(305, 4)
        Me.TextBox_B2_Electricity_CO2.Name = "TextBox_B2_Electricity_CO2"
        Me.TextBox_B2_Electricity_CO2.ReadOnly = True
        Me.TextBox_B2_Electricity_CO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B2_Electricity_CO2.TabIndex = 33
        Me.TextBox_B2_Electricity_CO2.Tag = "DDOCECO2"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(294, 26)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "DD And Occ Corrected Electricity CO2 Density"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_B2_NonElectricCO2
        '
        Me.TextBox_B2_NonElectricCO2.AcceptsReturn = True
        Me.TextBox_B2_NonElectricCO2.AcceptsTab = True
        Me.TextBox_B2_NonElectricCO2.Enabled = False
        Me.TextBox_B2_NonElectricCO2.Location = New System.Drawing.Point(305, 31)
        Me.TextBox_B2_NonElectricCO2.Name = "TextBox_B2_NonElectricCO2"
        Me.TextBox_B2_NonElectricCO2.ReadOnly = True
        Me.TextBox_B2_NonElectricCO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B2_NonElectricCO2.TabIndex = 34
        Me.TextBox_B2_NonElectricCO2.Tag = "DDOCNECO2"
        '
        'TextBox_B2_TotalCO2
        '
        Me.TextBox_B2_TotalCO2.AcceptsReturn = True
        Me.TextBox_B2_TotalCO2.AcceptsTab = True
        Me.TextBox_B2_TotalCO2.Enabled = False
        Me.TextBox_B2_TotalCO2.Location = New System.Drawing.Point(305, 58)
        Me.TextBox_B2_TotalCO2.Name = "TextBox_B2_TotalCO2"
        Me.TextBox_B2_TotalCO2.ReadOnly = True
        Me.TextBox_B2_TotalCO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B2_TotalCO2.TabIndex = 35
        Me.TextBox_B2_TotalCO2.Tag = "DDOCTCO2"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(463, 449)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Benchmark 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.TextBox_Benchmark3)
        Me.GroupBox6.Controls.Add(Me.ComboBox3)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(433, 83)
        Me.GroupBox6.TabIndex = 31
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Occupancy Correction"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(151, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Total Equivalent Hours / Year:"
        '
        'TextBox_Benchmark3
        '
        Me.TextBox_Benchmark3.Enabled = False
        Me.TextBox_Benchmark3.Location = New System.Drawing.Point(190, 49)
        Me.TextBox_Benchmark3.Name = "TextBox_Benchmark3"
        Me.TextBox_Benchmark3.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Benchmark3.TabIndex = 19
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Items.AddRange(New Object() {"Standard Occupancy", "Extended Occupancy"})
        Me.ComboBox3.Location = New System.Drawing.Point(190, 22)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox3.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Occupancy Level:"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(13, 104)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(433, 114)
        Me.GroupBox7.TabIndex = 30
        Me.GroupBox7.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.22526!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.77474!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_B3_Electricity_CO2, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBoxTextBox11, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_B3_TotalCO2, 1, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(15, 19)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(403, 82)
        Me.TableLayoutPanel3.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(294, 26)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "DD And Occ Corrected Non-Electricity CO2 Density"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(294, 26)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "DD And Occ Corrected Total CO2 Density"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_B3_Electricity_CO2
        '
        Me.TextBox_B3_Electricity_CO2.AcceptsReturn = True
        Me.TextBox_B3_Electricity_CO2.AcceptsTab = True
        Me.TextBox_B3_Electricity_CO2.Enabled = False
        Me.TextBox_B3_Electricity_CO2.Location = New System.Drawing.Point(305, 4)
        Me.TextBox_B3_Electricity_CO2.Name = "TextBox_B3_Electricity_CO2"
        Me.TextBox_B3_Electricity_CO2.ReadOnly = True
        Me.TextBox_B3_Electricity_CO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B3_Electricity_CO2.TabIndex = 33
        Me.TextBox_B3_Electricity_CO2.Tag = "DDOCECO2"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(294, 26)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "DD And Occ Corrected Electricity CO2 Density"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxTextBox11
        '
        Me.TextBoxTextBox11.AcceptsReturn = True
        Me.TextBoxTextBox11.AcceptsTab = True
        Me.TextBoxTextBox11.Enabled = False
        Me.TextBoxTextBox11.Location = New System.Drawing.Point(305, 31)
        Me.TextBoxTextBox11.Name = "TextBoxTextBox11"
        Me.TextBoxTextBox11.ReadOnly = True
        Me.TextBoxTextBox11.Size = New System.Drawing.Size(94, 20)
        Me.TextBoxTextBox11.TabIndex = 34
        Me.TextBoxTextBox11.Tag = "DDOCNECO2"
        '
        'TextBox_B3_TotalCO2
        '
        Me.TextBox_B3_TotalCO2.AcceptsReturn = True
        Me.TextBox_B3_TotalCO2.AcceptsTab = True
        Me.TextBox_B3_TotalCO2.Enabled = False
        Me.TextBox_B3_TotalCO2.Location = New System.Drawing.Point(305, 58)
        Me.TextBox_B3_TotalCO2.Name = "TextBox_B3_TotalCO2"
        Me.TextBox_B3_TotalCO2.ReadOnly = True
        Me.TextBox_B3_TotalCO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B3_TotalCO2.TabIndex = 35
        Me.TextBox_B3_TotalCO2.Tag = "DDOCTCO2"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(463, 449)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Benchmark 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.TextBox_Benchmark4)
        Me.GroupBox8.Controls.Add(Me.ComboBox4)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(433, 83)
        Me.GroupBox8.TabIndex = 31
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Occupancy Correction"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(151, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Total Equivalent Hours / Year:"
        '
        'TextBox_Benchmark4
        '
        Me.TextBox_Benchmark4.Enabled = False
        Me.TextBox_Benchmark4.Location = New System.Drawing.Point(190, 49)
        Me.TextBox_Benchmark4.Name = "TextBox_Benchmark4"
        Me.TextBox_Benchmark4.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Benchmark4.TabIndex = 19
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Items.AddRange(New Object() {"Standard Occupancy", "Extended Occupancy"})
        Me.ComboBox4.Location = New System.Drawing.Point(190, 22)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox4.TabIndex = 18
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(12, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Occupancy Level:"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(13, 104)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(433, 114)
        Me.GroupBox9.TabIndex = 30
        Me.GroupBox9.TabStop = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.22526!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.77474!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label16, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label18, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_B4_Electricity_CO2, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_B4_NonElectricCO2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox_B4_TotalCO2, 1, 2)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(15, 19)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(403, 82)
        Me.TableLayoutPanel4.TabIndex = 25
        '
        'Label16
        '
        Me.Label16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(294, 26)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "DD And Occ Corrected Non-Electricity CO2 Density"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(294, 26)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "DD And Occ Corrected Total CO2 Density"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_B4_Electricity_CO2
        '
        Me.TextBox_B4_Electricity_CO2.AcceptsReturn = True
        Me.TextBox_B4_Electricity_CO2.AcceptsTab = True
        Me.TextBox_B4_Electricity_CO2.Enabled = False
        Me.TextBox_B4_Electricity_CO2.Location = New System.Drawing.Point(305, 4)
        Me.TextBox_B4_Electricity_CO2.Name = "TextBox_B4_Electricity_CO2"
        Me.TextBox_B4_Electricity_CO2.ReadOnly = True
        Me.TextBox_B4_Electricity_CO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B4_Electricity_CO2.TabIndex = 33
        Me.TextBox_B4_Electricity_CO2.Tag = "DDOCECO2"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(294, 26)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "DD And Occ Corrected Electricity CO2 Density"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_B4_NonElectricCO2
        '
        Me.TextBox_B4_NonElectricCO2.AcceptsReturn = True
        Me.TextBox_B4_NonElectricCO2.AcceptsTab = True
        Me.TextBox_B4_NonElectricCO2.Enabled = False
        Me.TextBox_B4_NonElectricCO2.Location = New System.Drawing.Point(305, 31)
        Me.TextBox_B4_NonElectricCO2.Name = "TextBox_B4_NonElectricCO2"
        Me.TextBox_B4_NonElectricCO2.ReadOnly = True
        Me.TextBox_B4_NonElectricCO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B4_NonElectricCO2.TabIndex = 34
        Me.TextBox_B4_NonElectricCO2.Tag = "DDOCNECO2"
        '
        'TextBox_B4_TotalCO2
        '
        Me.TextBox_B4_TotalCO2.AcceptsReturn = True
        Me.TextBox_B4_TotalCO2.AcceptsTab = True
        Me.TextBox_B4_TotalCO2.Enabled = False
        Me.TextBox_B4_TotalCO2.Location = New System.Drawing.Point(305, 58)
        Me.TextBox_B4_TotalCO2.Name = "TextBox_B4_TotalCO2"
        Me.TextBox_B4_TotalCO2.ReadOnly = True
        Me.TextBox_B4_TotalCO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B4_TotalCO2.TabIndex = 35
        Me.TextBox_B4_TotalCO2.Tag = "DDOCTCO2"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(463, 449)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Benchmark 5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.TextBox_Benchmark5)
        Me.GroupBox10.Controls.Add(Me.ComboBox5)
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(433, 83)
        Me.GroupBox10.TabIndex = 31
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Occupancy Correction"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(151, 13)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Total Equivalent Hours / Year:"
        '
        'TextBox_Benchmark5
        '
        Me.TextBox_Benchmark5.Enabled = False
        Me.TextBox_Benchmark5.Location = New System.Drawing.Point(190, 49)
        Me.TextBox_Benchmark5.Name = "TextBox_Benchmark5"
        Me.TextBox_Benchmark5.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Benchmark5.TabIndex = 19
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Items.AddRange(New Object() {"Standard Occupancy", "Extended Occupancy"})
        Me.ComboBox5.Location = New System.Drawing.Point(190, 22)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox5.TabIndex = 18
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(12, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 13)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "Occupancy Level:"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Black
        Me.GroupBox11.Location = New System.Drawing.Point(13, 104)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(433, 114)
        Me.GroupBox11.TabIndex = 30
        Me.GroupBox11.TabStop = False
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.22526!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.77474!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label24, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label25, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_B5_Electricity_CO2, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label26, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_B5_NonElectricCO2, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_B5_TotalCO2, 1, 2)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(15, 19)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(403, 82)
        Me.TableLayoutPanel5.TabIndex = 25
        '
        'Label24
        '
        Me.Label24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(294, 26)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "DD And Occ Corrected Non-Electricity CO2 Density"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 55)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(294, 26)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "DD And Occ Corrected Total CO2 Density"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_B5_Electricity_CO2
        '
        Me.TextBox_B5_Electricity_CO2.AcceptsReturn = True
        Me.TextBox_B5_Electricity_CO2.AcceptsTab = True
        Me.TextBox_B5_Electricity_CO2.Enabled = False
        Me.TextBox_B5_Electricity_CO2.Location = New System.Drawing.Point(305, 4)
        Me.TextBox_B5_Electricity_CO2.Name = "TextBox_B5_Electricity_CO2"
        Me.TextBox_B5_Electricity_CO2.ReadOnly = True
        Me.TextBox_B5_Electricity_CO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B5_Electricity_CO2.TabIndex = 33
        Me.TextBox_B5_Electricity_CO2.Tag = "DDOCECO2"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(4, 1)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(294, 26)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "DD And Occ Corrected Electricity CO2 Density"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_B5_NonElectricCO2
        '
        Me.TextBox_B5_NonElectricCO2.AcceptsReturn = True
        Me.TextBox_B5_NonElectricCO2.AcceptsTab = True
        Me.TextBox_B5_NonElectricCO2.Enabled = False
        Me.TextBox_B5_NonElectricCO2.Location = New System.Drawing.Point(305, 31)
        Me.TextBox_B5_NonElectricCO2.Name = "TextBox_B5_NonElectricCO2"
        Me.TextBox_B5_NonElectricCO2.ReadOnly = True
        Me.TextBox_B5_NonElectricCO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B5_NonElectricCO2.TabIndex = 34
        Me.TextBox_B5_NonElectricCO2.Tag = "DDOCNECO2"
        '
        'TextBox_B5_TotalCO2
        '
        Me.TextBox_B5_TotalCO2.AcceptsReturn = True
        Me.TextBox_B5_TotalCO2.AcceptsTab = True
        Me.TextBox_B5_TotalCO2.Enabled = False
        Me.TextBox_B5_TotalCO2.Location = New System.Drawing.Point(305, 58)
        Me.TextBox_B5_TotalCO2.Name = "TextBox_B5_TotalCO2"
        Me.TextBox_B5_TotalCO2.ReadOnly = True
        Me.TextBox_B5_TotalCO2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox_B5_TotalCO2.TabIndex = 35
        Me.TextBox_B5_TotalCO2.Tag = "DDOCTCO2"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(12, 544)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(824, 74)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Comments"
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
        'decpg4b_Occupancy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(868, 633)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "decpg4b_Occupancy"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E2i4b"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Benchmark1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B1_Electricity_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B1_NonElectricCO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_B1_TotalCO2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Benchmark2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B2_Electricity_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B2_NonElectricCO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_B2_TotalCO2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Benchmark3 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B3_Electricity_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_B3_TotalCO2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Benchmark4 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B4_Electricity_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B4_NonElectricCO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_B4_TotalCO2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Benchmark5 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B5_Electricity_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B5_NonElectricCO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_B5_TotalCO2 As System.Windows.Forms.TextBox
    Friend WithEvents Button_Next As CustContLib.StateButton

End Class
