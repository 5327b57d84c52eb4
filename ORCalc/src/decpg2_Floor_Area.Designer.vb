Partial Class decpg2_Floor_Area
    Inherits MyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(decpg2_Floor_Area))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_Next = New CustContLib.StateButton()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox_TotalUnconditioned = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox_OveralTUFA = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TextBox_Tufa1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Area1 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TextBox_Tufa2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Area2 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TextBox_Tufa3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Area3 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TextBox_Tufa4 = New System.Windows.Forms.TextBox()
        Me.TextBox_Area4 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TextBox_Tufa5 = New System.Windows.Forms.TextBox()
        Me.TextBox_Area5 = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox_UnConditionedArea_10 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType10 = New System.Windows.Forms.TextBox()
        Me.TextBox_UnConditionedArea_9 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType9 = New System.Windows.Forms.TextBox()
        Me.TextBox_UnConditionedArea_8 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType8 = New System.Windows.Forms.TextBox()
        Me.TextBox_UnConditionedArea_7 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType7 = New System.Windows.Forms.TextBox()
        Me.TextBox_UnConditionedArea_6 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType6 = New System.Windows.Forms.TextBox()
        Me.TextBox_UnConditionedArea_5 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType5 = New System.Windows.Forms.TextBox()
        Me.TextBox_UnConditionedArea_4 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType4 = New System.Windows.Forms.TextBox()
        Me.TextBox_UnConditionedArea_3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType3 = New System.Windows.Forms.TextBox()
        Me.TextBox_UnConditionedArea_2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType2 = New System.Windows.Forms.TextBox()
        Me.TextBox_UnConditionedArea_1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox_AreaType1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label_Comment = New System.Windows.Forms.Label()
        Me.Panel7.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.TextBox_TotalUnconditioned)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.TextBox_OveralTUFA)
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
        Me.Button_Next.TabIndex = 41
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(390, 493)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(148, 13)
        Me.Label32.TabIndex = 39
        Me.Label32.Text = "Total Unconditioned Area, m²:"
        '
        'TextBox_TotalUnconditioned
        '
        Me.TextBox_TotalUnconditioned.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_TotalUnconditioned.Enabled = False
        Me.TextBox_TotalUnconditioned.Location = New System.Drawing.Point(549, 490)
        Me.TextBox_TotalUnconditioned.Name = "TextBox_TotalUnconditioned"
        Me.TextBox_TotalUnconditioned.ReadOnly = True
        Me.TextBox_TotalUnconditioned.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_TotalUnconditioned.TabIndex = 40
        Me.TextBox_TotalUnconditioned.Text = "0.0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(44, 493)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(174, 13)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Overall Total Usable Floor Area, m²:"
        '
        'TextBox_OveralTUFA
        '
        Me.TextBox_OveralTUFA.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_OveralTUFA.Enabled = False
        Me.TextBox_OveralTUFA.Location = New System.Drawing.Point(230, 490)
        Me.TextBox_OveralTUFA.Name = "TextBox_OveralTUFA"
        Me.TextBox_OveralTUFA.ReadOnly = True
        Me.TextBox_OveralTUFA.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_OveralTUFA.TabIndex = 38
        Me.TextBox_OveralTUFA.Text = "0.0"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(10, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(694, 460)
        Me.TabControl1.TabIndex = 33
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(686, 434)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Benchmark 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.ComboBox1)
        Me.GroupBox6.Controls.Add(Me.Label74)
        Me.GroupBox6.Controls.Add(Me.TextBox_Tufa1)
        Me.GroupBox6.Controls.Add(Me.TextBox_Area1)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(540, 105)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Building Floor Areas"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Floor Area, m²:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(175, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Total Usable Floor Area (TUFA), m²:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(208, 22)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(323, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(12, 25)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(97, 13)
        Me.Label74.TabIndex = 27
        Me.Label74.Text = "Select Area Metric:"
        '
        'TextBox_Tufa1
        '
        Me.TextBox_Tufa1.AcceptsReturn = True
        Me.TextBox_Tufa1.AcceptsTab = True
        Me.TextBox_Tufa1.Enabled = False
        Me.TextBox_Tufa1.Location = New System.Drawing.Point(208, 75)
        Me.TextBox_Tufa1.Name = "TextBox_Tufa1"
        Me.TextBox_Tufa1.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Tufa1.TabIndex = 3
        '
        'TextBox_Area1
        '
        Me.TextBox_Area1.AcceptsReturn = True
        Me.TextBox_Area1.AcceptsTab = True
        Me.TextBox_Area1.Enabled = False
        Me.TextBox_Area1.Location = New System.Drawing.Point(208, 49)
        Me.TextBox_Area1.Name = "TextBox_Area1"
        Me.TextBox_Area1.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Area1.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(686, 434)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Benchmark 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox13.Controls.Add(Me.Label2)
        Me.GroupBox13.Controls.Add(Me.Label8)
        Me.GroupBox13.Controls.Add(Me.ComboBox2)
        Me.GroupBox13.Controls.Add(Me.Label77)
        Me.GroupBox13.Controls.Add(Me.TextBox_Tufa2)
        Me.GroupBox13.Controls.Add(Me.TextBox_Area2)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Black
        Me.GroupBox13.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(540, 105)
        Me.GroupBox13.TabIndex = 16
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Building Floor Areas"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Floor Area, m²:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(175, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Total Usable Floor Area (TUFA), m²:"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(208, 22)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(323, 21)
        Me.ComboBox2.TabIndex = 4
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(12, 25)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(97, 13)
        Me.Label77.TabIndex = 27
        Me.Label77.Text = "Select Area Metric:"
        '
        'TextBox_Tufa2
        '
        Me.TextBox_Tufa2.AcceptsReturn = True
        Me.TextBox_Tufa2.AcceptsTab = True
        Me.TextBox_Tufa2.Enabled = False
        Me.TextBox_Tufa2.Location = New System.Drawing.Point(208, 75)
        Me.TextBox_Tufa2.Name = "TextBox_Tufa2"
        Me.TextBox_Tufa2.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Tufa2.TabIndex = 6
        '
        'TextBox_Area2
        '
        Me.TextBox_Area2.AcceptsReturn = True
        Me.TextBox_Area2.AcceptsTab = True
        Me.TextBox_Area2.Enabled = False
        Me.TextBox_Area2.Location = New System.Drawing.Point(208, 49)
        Me.TextBox_Area2.Name = "TextBox_Area2"
        Me.TextBox_Area2.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Area2.TabIndex = 5
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(686, 434)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Benchmark 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox14.Controls.Add(Me.Label3)
        Me.GroupBox14.Controls.Add(Me.Label10)
        Me.GroupBox14.Controls.Add(Me.ComboBox3)
        Me.GroupBox14.Controls.Add(Me.Label79)
        Me.GroupBox14.Controls.Add(Me.TextBox_Tufa3)
        Me.GroupBox14.Controls.Add(Me.TextBox_Area3)
        Me.GroupBox14.ForeColor = System.Drawing.Color.Black
        Me.GroupBox14.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(540, 105)
        Me.GroupBox14.TabIndex = 16
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Building Floor Areas"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Floor Area, m²:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(175, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Total Usable Floor Area (TUFA), m²:"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(208, 22)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(323, 21)
        Me.ComboBox3.TabIndex = 7
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(12, 25)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(97, 13)
        Me.Label79.TabIndex = 27
        Me.Label79.Text = "Select Area Metric:"
        '
        'TextBox_Tufa3
        '
        Me.TextBox_Tufa3.AcceptsReturn = True
        Me.TextBox_Tufa3.AcceptsTab = True
        Me.TextBox_Tufa3.Enabled = False
        Me.TextBox_Tufa3.Location = New System.Drawing.Point(208, 75)
        Me.TextBox_Tufa3.Name = "TextBox_Tufa3"
        Me.TextBox_Tufa3.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Tufa3.TabIndex = 9
        '
        'TextBox_Area3
        '
        Me.TextBox_Area3.AcceptsReturn = True
        Me.TextBox_Area3.AcceptsTab = True
        Me.TextBox_Area3.Enabled = False
        Me.TextBox_Area3.Location = New System.Drawing.Point(208, 49)
        Me.TextBox_Area3.Name = "TextBox_Area3"
        Me.TextBox_Area3.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Area3.TabIndex = 8
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox15)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(686, 434)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Benchmark 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox15.Controls.Add(Me.Label4)
        Me.GroupBox15.Controls.Add(Me.Label17)
        Me.GroupBox15.Controls.Add(Me.ComboBox4)
        Me.GroupBox15.Controls.Add(Me.Label81)
        Me.GroupBox15.Controls.Add(Me.TextBox_Tufa4)
        Me.GroupBox15.Controls.Add(Me.TextBox_Area4)
        Me.GroupBox15.ForeColor = System.Drawing.Color.Black
        Me.GroupBox15.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(540, 105)
        Me.GroupBox15.TabIndex = 16
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Building Floor Areas"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Floor Area, m²:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(175, 13)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Total Usable Floor Area (TUFA), m²:"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Location = New System.Drawing.Point(208, 22)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(323, 21)
        Me.ComboBox4.TabIndex = 10
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(12, 25)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(97, 13)
        Me.Label81.TabIndex = 27
        Me.Label81.Text = "Select Area Metric:"
        '
        'TextBox_Tufa4
        '
        Me.TextBox_Tufa4.AcceptsReturn = True
        Me.TextBox_Tufa4.AcceptsTab = True
        Me.TextBox_Tufa4.Enabled = False
        Me.TextBox_Tufa4.Location = New System.Drawing.Point(208, 75)
        Me.TextBox_Tufa4.Name = "TextBox_Tufa4"
        Me.TextBox_Tufa4.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Tufa4.TabIndex = 12
        '
        'TextBox_Area4
        '
        Me.TextBox_Area4.AcceptsReturn = True
        Me.TextBox_Area4.AcceptsTab = True
        Me.TextBox_Area4.Enabled = False
        Me.TextBox_Area4.Location = New System.Drawing.Point(208, 49)
        Me.TextBox_Area4.Name = "TextBox_Area4"
        Me.TextBox_Area4.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Area4.TabIndex = 11
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox16)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(686, 434)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Benchmark 5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox16.Controls.Add(Me.Label5)
        Me.GroupBox16.Controls.Add(Me.Label20)
        Me.GroupBox16.Controls.Add(Me.ComboBox5)
        Me.GroupBox16.Controls.Add(Me.Label83)
        Me.GroupBox16.Controls.Add(Me.TextBox_Tufa5)
        Me.GroupBox16.Controls.Add(Me.TextBox_Area5)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(540, 105)
        Me.GroupBox16.TabIndex = 16
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Building Floor Areas"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Floor Area, m²:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 78)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(175, 13)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "Total Usable Floor Area (TUFA), m²:"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Location = New System.Drawing.Point(208, 22)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(323, 21)
        Me.ComboBox5.TabIndex = 13
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(12, 25)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(97, 13)
        Me.Label83.TabIndex = 27
        Me.Label83.Text = "Select Area Metric:"
        '
        'TextBox_Tufa5
        '
        Me.TextBox_Tufa5.AcceptsReturn = True
        Me.TextBox_Tufa5.AcceptsTab = True
        Me.TextBox_Tufa5.Enabled = False
        Me.TextBox_Tufa5.Location = New System.Drawing.Point(208, 75)
        Me.TextBox_Tufa5.Name = "TextBox_Tufa5"
        Me.TextBox_Tufa5.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Tufa5.TabIndex = 15
        '
        'TextBox_Area5
        '
        Me.TextBox_Area5.AcceptsReturn = True
        Me.TextBox_Area5.AcceptsTab = True
        Me.TextBox_Area5.Enabled = False
        Me.TextBox_Area5.Location = New System.Drawing.Point(208, 49)
        Me.TextBox_Area5.Name = "TextBox_Area5"
        Me.TextBox_Area5.Size = New System.Drawing.Size(123, 20)
        Me.TextBox_Area5.TabIndex = 14
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(686, 434)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Unconditioned Floor Area"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_10)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType10)
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_9)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType9)
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_8)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType8)
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_7)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType7)
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_6)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType6)
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_5)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType5)
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_4)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType4)
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_3)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType3)
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType2)
        Me.GroupBox1.Controls.Add(Me.TextBox_UnConditionedArea_1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextBox_AreaType1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(664, 410)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Unconditioned Floor Areas"
        '
        'TextBox_UnConditionedArea_10
        '
        Me.TextBox_UnConditionedArea_10.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_10.AcceptsTab = True
        Me.TextBox_UnConditionedArea_10.Location = New System.Drawing.Point(550, 380)
        Me.TextBox_UnConditionedArea_10.Name = "TextBox_UnConditionedArea_10"
        Me.TextBox_UnConditionedArea_10.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_10.TabIndex = 35
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(391, 383)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(139, 13)
        Me.Label30.TabIndex = 65
        Me.Label30.Text = "Unconditioned Area 10 (m²):"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(12, 383)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 13)
        Me.Label31.TabIndex = 64
        Me.Label31.Text = "Type Of Area 10:"
        '
        'TextBox_AreaType10
        '
        Me.TextBox_AreaType10.AcceptsReturn = True
        Me.TextBox_AreaType10.AcceptsTab = True
        Me.TextBox_AreaType10.Location = New System.Drawing.Point(111, 380)
        Me.TextBox_AreaType10.Name = "TextBox_AreaType10"
        Me.TextBox_AreaType10.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType10.TabIndex = 34
        '
        'TextBox_UnConditionedArea_9
        '
        Me.TextBox_UnConditionedArea_9.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_9.AcceptsTab = True
        Me.TextBox_UnConditionedArea_9.Location = New System.Drawing.Point(550, 340)
        Me.TextBox_UnConditionedArea_9.Name = "TextBox_UnConditionedArea_9"
        Me.TextBox_UnConditionedArea_9.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_9.TabIndex = 33
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(391, 343)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(133, 13)
        Me.Label28.TabIndex = 61
        Me.Label28.Text = "Unconditioned Area 9 (m²):"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 343)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 13)
        Me.Label29.TabIndex = 60
        Me.Label29.Text = "Type Of Area 9:"
        '
        'TextBox_AreaType9
        '
        Me.TextBox_AreaType9.AcceptsReturn = True
        Me.TextBox_AreaType9.AcceptsTab = True
        Me.TextBox_AreaType9.Location = New System.Drawing.Point(111, 340)
        Me.TextBox_AreaType9.Name = "TextBox_AreaType9"
        Me.TextBox_AreaType9.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType9.TabIndex = 32
        '
        'TextBox_UnConditionedArea_8
        '
        Me.TextBox_UnConditionedArea_8.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_8.AcceptsTab = True
        Me.TextBox_UnConditionedArea_8.Location = New System.Drawing.Point(550, 300)
        Me.TextBox_UnConditionedArea_8.Name = "TextBox_UnConditionedArea_8"
        Me.TextBox_UnConditionedArea_8.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_8.TabIndex = 31
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(391, 303)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(133, 13)
        Me.Label26.TabIndex = 57
        Me.Label26.Text = "Unconditioned Area 8 (m²):"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 303)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(82, 13)
        Me.Label27.TabIndex = 56
        Me.Label27.Text = "Type Of Area 8:"
        '
        'TextBox_AreaType8
        '
        Me.TextBox_AreaType8.AcceptsReturn = True
        Me.TextBox_AreaType8.AcceptsTab = True
        Me.TextBox_AreaType8.Location = New System.Drawing.Point(111, 300)
        Me.TextBox_AreaType8.Name = "TextBox_AreaType8"
        Me.TextBox_AreaType8.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType8.TabIndex = 30
        '
        'TextBox_UnConditionedArea_7
        '
        Me.TextBox_UnConditionedArea_7.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_7.AcceptsTab = True
        Me.TextBox_UnConditionedArea_7.Location = New System.Drawing.Point(550, 260)
        Me.TextBox_UnConditionedArea_7.Name = "TextBox_UnConditionedArea_7"
        Me.TextBox_UnConditionedArea_7.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_7.TabIndex = 29
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(391, 263)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(133, 13)
        Me.Label24.TabIndex = 53
        Me.Label24.Text = "Unconditioned Area 7 (m²):"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 263)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(82, 13)
        Me.Label25.TabIndex = 52
        Me.Label25.Text = "Type Of Area 7:"
        '
        'TextBox_AreaType7
        '
        Me.TextBox_AreaType7.AcceptsReturn = True
        Me.TextBox_AreaType7.AcceptsTab = True
        Me.TextBox_AreaType7.Location = New System.Drawing.Point(111, 260)
        Me.TextBox_AreaType7.Name = "TextBox_AreaType7"
        Me.TextBox_AreaType7.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType7.TabIndex = 28
        '
        'TextBox_UnConditionedArea_6
        '
        Me.TextBox_UnConditionedArea_6.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_6.AcceptsTab = True
        Me.TextBox_UnConditionedArea_6.Location = New System.Drawing.Point(550, 220)
        Me.TextBox_UnConditionedArea_6.Name = "TextBox_UnConditionedArea_6"
        Me.TextBox_UnConditionedArea_6.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_6.TabIndex = 27
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(391, 223)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(133, 13)
        Me.Label22.TabIndex = 49
        Me.Label22.Text = "Unconditioned Area 6 (m²):"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 223)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(82, 13)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "Type Of Area 6:"
        '
        'TextBox_AreaType6
        '
        Me.TextBox_AreaType6.AcceptsReturn = True
        Me.TextBox_AreaType6.AcceptsTab = True
        Me.TextBox_AreaType6.Location = New System.Drawing.Point(111, 220)
        Me.TextBox_AreaType6.Name = "TextBox_AreaType6"
        Me.TextBox_AreaType6.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType6.TabIndex = 26
        '
        'TextBox_UnConditionedArea_5
        '
        Me.TextBox_UnConditionedArea_5.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_5.AcceptsTab = True
        Me.TextBox_UnConditionedArea_5.Location = New System.Drawing.Point(550, 180)
        Me.TextBox_UnConditionedArea_5.Name = "TextBox_UnConditionedArea_5"
        Me.TextBox_UnConditionedArea_5.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_5.TabIndex = 25
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(391, 183)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(133, 13)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "Unconditioned Area 5 (m²):"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 183)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(82, 13)
        Me.Label21.TabIndex = 44
        Me.Label21.Text = "Type Of Area 5:"
        '
        'TextBox_AreaType5
        '
        Me.TextBox_AreaType5.AcceptsReturn = True
        Me.TextBox_AreaType5.AcceptsTab = True
        Me.TextBox_AreaType5.Location = New System.Drawing.Point(111, 180)
        Me.TextBox_AreaType5.Name = "TextBox_AreaType5"
        Me.TextBox_AreaType5.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType5.TabIndex = 24
        '
        'TextBox_UnConditionedArea_4
        '
        Me.TextBox_UnConditionedArea_4.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_4.AcceptsTab = True
        Me.TextBox_UnConditionedArea_4.Location = New System.Drawing.Point(550, 140)
        Me.TextBox_UnConditionedArea_4.Name = "TextBox_UnConditionedArea_4"
        Me.TextBox_UnConditionedArea_4.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_4.TabIndex = 23
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(391, 143)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(133, 13)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Unconditioned Area 4 (m²):"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 143)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Type Of Area 4:"
        '
        'TextBox_AreaType4
        '
        Me.TextBox_AreaType4.AcceptsReturn = True
        Me.TextBox_AreaType4.AcceptsTab = True
        Me.TextBox_AreaType4.Location = New System.Drawing.Point(111, 140)
        Me.TextBox_AreaType4.Name = "TextBox_AreaType4"
        Me.TextBox_AreaType4.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType4.TabIndex = 22
        '
        'TextBox_UnConditionedArea_3
        '
        Me.TextBox_UnConditionedArea_3.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_3.AcceptsTab = True
        Me.TextBox_UnConditionedArea_3.Location = New System.Drawing.Point(550, 100)
        Me.TextBox_UnConditionedArea_3.Name = "TextBox_UnConditionedArea_3"
        Me.TextBox_UnConditionedArea_3.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_3.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(391, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(133, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Unconditioned Area 3 (m²):"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 103)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Type Of Area 3:"
        '
        'TextBox_AreaType3
        '
        Me.TextBox_AreaType3.AcceptsReturn = True
        Me.TextBox_AreaType3.AcceptsTab = True
        Me.TextBox_AreaType3.Location = New System.Drawing.Point(111, 100)
        Me.TextBox_AreaType3.Name = "TextBox_AreaType3"
        Me.TextBox_AreaType3.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType3.TabIndex = 20
        '
        'TextBox_UnConditionedArea_2
        '
        Me.TextBox_UnConditionedArea_2.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_2.AcceptsTab = True
        Me.TextBox_UnConditionedArea_2.Location = New System.Drawing.Point(550, 60)
        Me.TextBox_UnConditionedArea_2.Name = "TextBox_UnConditionedArea_2"
        Me.TextBox_UnConditionedArea_2.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_2.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(391, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 13)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Unconditioned Area 2 (m²):"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 13)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Type Of Area 2:"
        '
        'TextBox_AreaType2
        '
        Me.TextBox_AreaType2.AcceptsReturn = True
        Me.TextBox_AreaType2.AcceptsTab = True
        Me.TextBox_AreaType2.Location = New System.Drawing.Point(111, 60)
        Me.TextBox_AreaType2.Name = "TextBox_AreaType2"
        Me.TextBox_AreaType2.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType2.TabIndex = 18
        '
        'TextBox_UnConditionedArea_1
        '
        Me.TextBox_UnConditionedArea_1.AcceptsReturn = True
        Me.TextBox_UnConditionedArea_1.AcceptsTab = True
        Me.TextBox_UnConditionedArea_1.Location = New System.Drawing.Point(550, 20)
        Me.TextBox_UnConditionedArea_1.Name = "TextBox_UnConditionedArea_1"
        Me.TextBox_UnConditionedArea_1.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_UnConditionedArea_1.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(391, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(133, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Unconditioned Area 1 (m²):"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Type Of Area 1:"
        '
        'TextBox_AreaType1
        '
        Me.TextBox_AreaType1.AcceptsReturn = True
        Me.TextBox_AreaType1.AcceptsTab = True
        Me.TextBox_AreaType1.Location = New System.Drawing.Point(111, 20)
        Me.TextBox_AreaType1.Name = "TextBox_AreaType1"
        Me.TextBox_AreaType1.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_AreaType1.TabIndex = 16
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label_Comment)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(12, 544)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(824, 74)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Comments"
        '
        'Label_Comment
        '
        Me.Label_Comment.AutoSize = True
        Me.Label_Comment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Comment.Location = New System.Drawing.Point(12, 25)
        Me.Label_Comment.Name = "Label_Comment"
        Me.Label_Comment.Size = New System.Drawing.Size(0, 13)
        Me.Label_Comment.TabIndex = 0
        '
        'decpg2_Floor_Area
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(921, 664)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "decpg2_Floor_Area"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E2i2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
