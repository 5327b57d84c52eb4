Partial Class Initial
    Inherits MyForm

    'REQUIRED BY THE FORM DESIGNER
    'IT CAN BE MODIFIED USING THE FORM DESIGNER
    'DO NOT MODIFY IT USING THE CODE EDITOR
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Initial))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_Next = New CustContLib.StateButton()
        Me.CalPopUP = New CustContLib.CalendarPopUP()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox_PI_Limit = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox_Related_Disclosure = New System.Windows.Forms.ComboBox()
        Me.TextBox_Scheme = New System.Windows.Forms.TextBox()
        Me.Button_Process = New System.Windows.Forms.Button()
        Me.ComboBox_Country = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.MaskedTextBox_EAnumber = New System.Windows.Forms.TextBox()
        Me.TextBox_EA_Trading_Address = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_EA_Name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_EA_Trading_Name = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox_Other_HVAC = New System.Windows.Forms.TextBox()
        Me.ComboBox_HVAC_System = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox_Internal_Environment = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox_Transaction_Type = New System.Windows.Forms.ComboBox()
        Me.MaskedTextBox_UPRN = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox_Address_Line4 = New System.Windows.Forms.TextBox()
        Me.TextBox_Address_PostTown = New System.Windows.Forms.TextBox()
        Me.TextBox_Address_Line3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Address_Line2 = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox_PostCode = New System.Windows.Forms.MaskedTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_Address_Line1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_Occupier = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.rbTypeAROnly = New System.Windows.Forms.RadioButton()
        Me.chkNinetyFivePercent = New System.Windows.Forms.CheckBox()
        Me.rbFullDec = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox_EPC = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblAssessmentDates = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblCIPDates = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button_Set_Inspection_Date = New System.Windows.Forms.Button()
        Me.MaskedTextBox_Inspection_Date = New System.Windows.Forms.MaskedTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button_Set_Nominated_Date = New System.Windows.Forms.Button()
        Me.MaskedTextBox_Nominated_Date = New System.Windows.Forms.MaskedTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button_SetMainHeating_Start = New System.Windows.Forms.Button()
        Me.Button_SetMainHeating_End = New System.Windows.Forms.Button()
        Me.MaskedTextBox_Main_Heating_Start = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox_Main_Heating_End = New System.Windows.Forms.MaskedTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox_Assessment_Period_Alignment = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox_Main_Heat_Fuel = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label_Comment = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = Global.ORCalc.My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.CalPopUP)
        Me.Panel7.Controls.Add(Me.TabControl1)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(850, 630)
        Me.Panel7.TabIndex = 5
        '
        'Button_Next
        '
        Me.Button_Next.DefaultImgage = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_Next.DisabledImage = Global.ORCalc.My.Resources.Resources.WarningHS
        Me.Button_Next.Image = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_Next.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Next.Location = New System.Drawing.Point(771, 10)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(65, 25)
        Me.Button_Next.TabIndex = 35
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'CalPopUP
        '
        Me.CalPopUP.AutoSize = True
        Me.CalPopUP.Location = New System.Drawing.Point(489, 70)
        Me.CalPopUP.Name = "CalPopUP"
        Me.CalPopUP.Size = New System.Drawing.Size(238, 196)
        Me.CalPopUP.TabIndex = 37
        Me.CalPopUP.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(469, 491)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(461, 465)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Assessor Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = Global.ORCalc.My.MySettings.Default.Insurance
        Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.ORCalc.My.MySettings.Default, "Insurance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox1.Location = New System.Drawing.Point(32, 240)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(277, 17)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Tick to enter Professional Indemnity Insurance details"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TextBox_PI_Limit)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.MaskedTextBox1)
        Me.GroupBox4.Controls.Add(Me.MaskedTextBox2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(17, 263)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(417, 161)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Insurance Details"
        Me.GroupBox4.Visible = False
        '
        'TextBox_PI_Limit
        '
        Me.TextBox_PI_Limit.Location = New System.Drawing.Point(175, 130)
        Me.TextBox_PI_Limit.Name = "TextBox_PI_Limit"
        Me.TextBox_PI_Limit.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_PI_Limit.TabIndex = 47
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(175, 48)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(228, 20)
        Me.TextBox2.TabIndex = 45
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(175, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(228, 20)
        Me.TextBox1.TabIndex = 44
        '
        'Button1
        '
        Me.Button1.Image = Global.ORCalc.My.Resources.Resources.Calendar_scheduleHS
        Me.Button1.Location = New System.Drawing.Point(251, 72)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(23, 23)
        Me.Button1.TabIndex = 42
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = Global.ORCalc.My.Resources.Resources.Calendar_scheduleHS
        Me.Button2.Location = New System.Drawing.Point(251, 101)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(23, 23)
        Me.Button2.TabIndex = 41
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Enabled = False
        Me.MaskedTextBox1.Location = New System.Drawing.Point(175, 74)
        Me.MaskedTextBox1.Mask = "00/00/0000"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(70, 20)
        Me.MaskedTextBox1.TabIndex = 39
        Me.MaskedTextBox1.Text = "00000000"
        Me.MaskedTextBox1.ValidatingType = GetType(Date)
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Enabled = False
        Me.MaskedTextBox2.Location = New System.Drawing.Point(175, 103)
        Me.MaskedTextBox2.Mask = "00/00/0000"
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(70, 20)
        Me.MaskedTextBox2.TabIndex = 40
        Me.MaskedTextBox2.Text = "00000000"
        Me.MaskedTextBox2.ValidatingType = GetType(Date)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "PI Limit (£):"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(12, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Policy Expiry Date:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(12, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Insurer Name:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 51)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(128, 13)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "Insurance Policy Number:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(12, 77)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(109, 13)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Policy Effective Date:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ComboBox_Related_Disclosure)
        Me.GroupBox1.Controls.Add(Me.TextBox_Scheme)
        Me.GroupBox1.Controls.Add(Me.Button_Process)
        Me.GroupBox1.Controls.Add(Me.ComboBox_Country)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.MaskedTextBox_EAnumber)
        Me.GroupBox1.Controls.Add(Me.TextBox_EA_Trading_Address)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox_EA_Name)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox_EA_Trading_Name)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(417, 215)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Assessor Details"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(151, 13)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "DEC Related Party Disclosure:"
        '
        'ComboBox_Related_Disclosure
        '
        Me.ComboBox_Related_Disclosure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Related_Disclosure.DropDownWidth = 370
        Me.ComboBox_Related_Disclosure.FormattingEnabled = True
        Me.ComboBox_Related_Disclosure.Items.AddRange(New Object() {"Not related to the owner/occupier", "Employed by the owner/occupier", "Contractor to the owner/occupier for Energy Performance of Buildings services only", "Contractor to the owner/occupier for non-Energy Performance of Buildings services", "Indirect relation to the owner/occupier", "Financial interest in the owner/occupier and/or property", "Previous relation to the owner/occupier"})
        Me.ComboBox_Related_Disclosure.Location = New System.Drawing.Point(175, 181)
        Me.ComboBox_Related_Disclosure.Name = "ComboBox_Related_Disclosure"
        Me.ComboBox_Related_Disclosure.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_Related_Disclosure.TabIndex = 7
        '
        'TextBox_Scheme
        '
        Me.TextBox_Scheme.Location = New System.Drawing.Point(175, 155)
        Me.TextBox_Scheme.Name = "TextBox_Scheme"
        Me.TextBox_Scheme.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Scheme.TabIndex = 6
        '
        'Button_Process
        '
        Me.Button_Process.Location = New System.Drawing.Point(314, 48)
        Me.Button_Process.Name = "Button_Process"
        Me.Button_Process.Size = New System.Drawing.Size(89, 23)
        Me.Button_Process.TabIndex = 44
        Me.Button_Process.Text = "Get Details..."
        Me.Button_Process.UseVisualStyleBackColor = True
        Me.Button_Process.Visible = False
        '
        'ComboBox_Country
        '
        Me.ComboBox_Country.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Country.Location = New System.Drawing.Point(175, 19)
        Me.ComboBox_Country.Name = "ComboBox_Country"
        Me.ComboBox_Country.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_Country.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 13)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Country of Registration:"
        '
        'MaskedTextBox_EAnumber
        '
        Me.MaskedTextBox_EAnumber.Location = New System.Drawing.Point(175, 48)
        Me.MaskedTextBox_EAnumber.Name = "MaskedTextBox_EAnumber"
        Me.MaskedTextBox_EAnumber.Size = New System.Drawing.Size(228, 20)
        Me.MaskedTextBox_EAnumber.TabIndex = 2
        '
        'TextBox_EA_Trading_Address
        '
        Me.TextBox_EA_Trading_Address.Location = New System.Drawing.Point(175, 129)
        Me.TextBox_EA_Trading_Address.Name = "TextBox_EA_Trading_Address"
        Me.TextBox_EA_Trading_Address.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_EA_Trading_Address.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Assessor Number:"
        '
        'TextBox_EA_Name
        '
        Me.TextBox_EA_Name.AcceptsReturn = True
        Me.TextBox_EA_Name.AcceptsTab = True
        Me.TextBox_EA_Name.Location = New System.Drawing.Point(175, 77)
        Me.TextBox_EA_Name.Name = "TextBox_EA_Name"
        Me.TextBox_EA_Name.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_EA_Name.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Assessor Name:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Approved Organisation:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Employer/Trading Name:"
        '
        'TextBox_EA_Trading_Name
        '
        Me.TextBox_EA_Trading_Name.Location = New System.Drawing.Point(175, 103)
        Me.TextBox_EA_Trading_Name.Name = "TextBox_EA_Trading_Name"
        Me.TextBox_EA_Trading_Name.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_EA_Trading_Name.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Employer/Trading Address:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(461, 465)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Building Information"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.TextBox_Other_HVAC)
        Me.GroupBox6.Controls.Add(Me.ComboBox_HVAC_System)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.ComboBox_Internal_Environment)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(17, 289)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(417, 108)
        Me.GroupBox6.TabIndex = 37
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Initial Building Data"
        '
        'TextBox_Other_HVAC
        '
        Me.TextBox_Other_HVAC.Enabled = False
        Me.TextBox_Other_HVAC.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Other_HVAC.Location = New System.Drawing.Point(15, 76)
        Me.TextBox_Other_HVAC.Name = "TextBox_Other_HVAC"
        Me.TextBox_Other_HVAC.Size = New System.Drawing.Size(388, 20)
        Me.TextBox_Other_HVAC.TabIndex = 19
        Me.TextBox_Other_HVAC.Text = "Enter details of 'Other' here"
        '
        'ComboBox_HVAC_System
        '
        Me.ComboBox_HVAC_System.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_HVAC_System.Enabled = False
        Me.ComboBox_HVAC_System.Items.AddRange(New Object() {"Radiators", "Under-Floor Heating", "Convectors", "Local System", "Partially Centralised", "Centralised", "Other"})
        Me.ComboBox_HVAC_System.Location = New System.Drawing.Point(175, 49)
        Me.ComboBox_HVAC_System.Name = "ComboBox_HVAC_System"
        Me.ComboBox_HVAC_System.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_HVAC_System.TabIndex = 18
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(12, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(76, 13)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "HVAC System:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 25)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(107, 13)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "Internal Environment:"
        '
        'ComboBox_Internal_Environment
        '
        Me.ComboBox_Internal_Environment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Internal_Environment.Items.AddRange(New Object() {"Air Conditioning", "Heating and Natural Ventilation", "Heating and Mechanical Ventilation", "Mixed-mode with Natural Ventilation", "Mixed-mode with Mechanical Ventilation", "Natural Ventilation Only", "Mechanical Ventilation Only"})
        Me.ComboBox_Internal_Environment.Location = New System.Drawing.Point(175, 22)
        Me.ComboBox_Internal_Environment.Name = "ComboBox_Internal_Environment"
        Me.ComboBox_Internal_Environment.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_Internal_Environment.TabIndex = 17
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.ComboBox_Transaction_Type)
        Me.GroupBox2.Controls.Add(Me.MaskedTextBox_UPRN)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TextBox_Address_Line4)
        Me.GroupBox2.Controls.Add(Me.TextBox_Address_PostTown)
        Me.GroupBox2.Controls.Add(Me.TextBox_Address_Line3)
        Me.GroupBox2.Controls.Add(Me.TextBox_Address_Line2)
        Me.GroupBox2.Controls.Add(Me.MaskedTextBox_PostCode)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TextBox_Address_Line1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TextBox_Occupier)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(417, 264)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Building Details"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 233)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(118, 13)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "DEC Transaction Type:"
        '
        'ComboBox_Transaction_Type
        '
        Me.ComboBox_Transaction_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Transaction_Type.DropDownWidth = 710
        Me.ComboBox_Transaction_Type.Enabled = False
        Me.ComboBox_Transaction_Type.FormattingEnabled = True
        Me.ComboBox_Transaction_Type.Items.AddRange(New Object() {"Mandatory issue (owner/occupier and building qualify under Energy Performance of Buildings regulations)", "Mandatory issue (DEC based on disaggregated site data, owner/occupier and building qualify under Energy Performance of Buildings regulations)", "Voluntary (owner/occupier qualifies under Energy Performance of Buildings regulations, building is below area threshold)", "Voluntary (owner/occupier does not qualify under Energy Performance of Buildings regulations)", "Voluntary site-wide DEC (provided by owner/occupier who qualifies under the Energy Performance of Buildings regulations, in addition to the building DECs)", "Voluntary site-wide DEC (provided by owner/occupier who does not qualify under Energy Performance of Buildings regulations)"})
        Me.ComboBox_Transaction_Type.Location = New System.Drawing.Point(175, 230)
        Me.ComboBox_Transaction_Type.Name = "ComboBox_Transaction_Type"
        Me.ComboBox_Transaction_Type.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_Transaction_Type.TabIndex = 16
        '
        'MaskedTextBox_UPRN
        '
        Me.MaskedTextBox_UPRN.Enabled = False
        Me.MaskedTextBox_UPRN.Location = New System.Drawing.Point(175, 204)
        Me.MaskedTextBox_UPRN.MaxLength = 1000
        Me.MaskedTextBox_UPRN.Name = "MaskedTextBox_UPRN"
        Me.MaskedTextBox_UPRN.Size = New System.Drawing.Size(100, 20)
        Me.MaskedTextBox_UPRN.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 129)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "Address (Line 4)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 155)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 13)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Post Town"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Address (Line 3)"
        '
        'TextBox_Address_Line4
        '
        Me.TextBox_Address_Line4.Enabled = False
        Me.TextBox_Address_Line4.Location = New System.Drawing.Point(175, 126)
        Me.TextBox_Address_Line4.Name = "TextBox_Address_Line4"
        Me.TextBox_Address_Line4.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Address_Line4.TabIndex = 12
        '
        'TextBox_Address_PostTown
        '
        Me.TextBox_Address_PostTown.Enabled = False
        Me.TextBox_Address_PostTown.Location = New System.Drawing.Point(175, 152)
        Me.TextBox_Address_PostTown.Name = "TextBox_Address_PostTown"
        Me.TextBox_Address_PostTown.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Address_PostTown.TabIndex = 13
        '
        'TextBox_Address_Line3
        '
        Me.TextBox_Address_Line3.Enabled = False
        Me.TextBox_Address_Line3.Location = New System.Drawing.Point(175, 100)
        Me.TextBox_Address_Line3.Name = "TextBox_Address_Line3"
        Me.TextBox_Address_Line3.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Address_Line3.TabIndex = 11
        '
        'TextBox_Address_Line2
        '
        Me.TextBox_Address_Line2.Enabled = False
        Me.TextBox_Address_Line2.Location = New System.Drawing.Point(175, 74)
        Me.TextBox_Address_Line2.Name = "TextBox_Address_Line2"
        Me.TextBox_Address_Line2.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Address_Line2.TabIndex = 10
        '
        'MaskedTextBox_PostCode
        '
        Me.MaskedTextBox_PostCode.Enabled = False
        Me.MaskedTextBox_PostCode.Location = New System.Drawing.Point(175, 178)
        Me.MaskedTextBox_PostCode.Name = "MaskedTextBox_PostCode"
        Me.MaskedTextBox_PostCode.Size = New System.Drawing.Size(228, 20)
        Me.MaskedTextBox_PostCode.TabIndex = 14
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 207)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Property Reference Number:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Postcode"
        '
        'TextBox_Address_Line1
        '
        Me.TextBox_Address_Line1.Enabled = False
        Me.TextBox_Address_Line1.Location = New System.Drawing.Point(175, 48)
        Me.TextBox_Address_Line1.Name = "TextBox_Address_Line1"
        Me.TextBox_Address_Line1.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Address_Line1.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Area Description (Line 1)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Owner/Occupier Name:"
        '
        'TextBox_Occupier
        '
        Me.TextBox_Occupier.Enabled = False
        Me.TextBox_Occupier.Location = New System.Drawing.Point(175, 22)
        Me.TextBox_Occupier.Name = "TextBox_Occupier"
        Me.TextBox_Occupier.Size = New System.Drawing.Size(228, 20)
        Me.TextBox_Occupier.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 77)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(83, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Address (Line 2)"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(461, 465)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Initial Energy Data"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rbTypeAROnly)
        Me.GroupBox7.Controls.Add(Me.chkNinetyFivePercent)
        Me.GroupBox7.Controls.Add(Me.rbFullDec)
        Me.GroupBox7.Location = New System.Drawing.Point(17, 270)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(417, 112)
        Me.GroupBox7.TabIndex = 106
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Certificate Type"
        '
        'rbTypeAROnly
        '
        Me.rbTypeAROnly.AutoSize = True
        Me.rbTypeAROnly.Location = New System.Drawing.Point(15, 89)
        Me.rbTypeAROnly.Name = "rbTypeAROnly"
        Me.rbTypeAROnly.Size = New System.Drawing.Size(134, 17)
        Me.rbTypeAROnly.TabIndex = 33
        Me.rbTypeAROnly.Text = "Asset Rating Only DEC"
        Me.rbTypeAROnly.UseVisualStyleBackColor = True
        '
        'chkNinetyFivePercent
        '
        Me.chkNinetyFivePercent.AutoSize = True
        Me.chkNinetyFivePercent.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkNinetyFivePercent.Location = New System.Drawing.Point(55, 42)
        Me.chkNinetyFivePercent.Name = "chkNinetyFivePercent"
        Me.chkNinetyFivePercent.Size = New System.Drawing.Size(322, 43)
        Me.chkNinetyFivePercent.TabIndex = 31
        Me.chkNinetyFivePercent.Text = "I hereby confirm that I have metered, estimated or apportioned " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "measurements of energy consumption to cover more" &
    " than 95% " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of all the energy used by the building."
        Me.chkNinetyFivePercent.UseVisualStyleBackColor = True
        '
        'rbFullDec
        '
        Me.rbFullDec.AutoSize = True
        Me.rbFullDec.Checked = True
        Me.rbFullDec.Location = New System.Drawing.Point(15, 19)
        Me.rbFullDec.Name = "rbFullDec"
        Me.rbFullDec.Size = New System.Drawing.Size(195, 17)
        Me.rbFullDec.TabIndex = 30
        Me.rbFullDec.TabStop = True
        Me.rbFullDec.Text = "Full Display Energy Certificate (DEC)"
        Me.rbFullDec.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.TextBox_EPC)
        Me.GroupBox8.Controls.Add(Me.Label45)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(17, 388)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(417, 55)
        Me.GroupBox8.TabIndex = 105
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Valid EPC Information"
        '
        'TextBox_EPC
        '
        Me.TextBox_EPC.Location = New System.Drawing.Point(175, 22)
        Me.TextBox_EPC.Name = "TextBox_EPC"
        Me.TextBox_EPC.Size = New System.Drawing.Size(86, 20)
        Me.TextBox_EPC.TabIndex = 34
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(18, 25)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(70, 13)
        Me.Label45.TabIndex = 17
        Me.Label45.Text = "Asset Rating:"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.lblAssessmentDates)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.lblCIPDates)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Button_Set_Inspection_Date)
        Me.GroupBox5.Controls.Add(Me.MaskedTextBox_Inspection_Date)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Button_Set_Nominated_Date)
        Me.GroupBox5.Controls.Add(Me.MaskedTextBox_Nominated_Date)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Button_SetMainHeating_Start)
        Me.GroupBox5.Controls.Add(Me.Button_SetMainHeating_End)
        Me.GroupBox5.Controls.Add(Me.MaskedTextBox_Main_Heating_Start)
        Me.GroupBox5.Controls.Add(Me.MaskedTextBox_Main_Heating_End)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.ComboBox_Assessment_Period_Alignment)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.ComboBox_Main_Heat_Fuel)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(417, 245)
        Me.GroupBox5.TabIndex = 25
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Initial Energy Data"
        '
        'lblAssessmentDates
        '
        Me.lblAssessmentDates.AutoSize = True
        Me.lblAssessmentDates.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssessmentDates.Location = New System.Drawing.Point(172, 161)
        Me.lblAssessmentDates.Name = "lblAssessmentDates"
        Me.lblAssessmentDates.Size = New System.Drawing.Size(60, 13)
        Me.lblAssessmentDates.TabIndex = 39
        Me.lblAssessmentDates.Text = "Unknown"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 161)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(99, 13)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "Assessment Period:"
        '
        'lblCIPDates
        '
        Me.lblCIPDates.AutoSize = True
        Me.lblCIPDates.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCIPDates.Location = New System.Drawing.Point(172, 52)
        Me.lblCIPDates.Name = "lblCIPDates"
        Me.lblCIPDates.Size = New System.Drawing.Size(60, 13)
        Me.lblCIPDates.TabIndex = 37
        Me.lblCIPDates.Text = "Unknown"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(127, 13)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "CIPS Degree Day Period:"
        '
        'Button_Set_Inspection_Date
        '
        Me.Button_Set_Inspection_Date.Enabled = False
        Me.Button_Set_Inspection_Date.Image = Global.ORCalc.My.Resources.Resources.Calendar_scheduleHS
        Me.Button_Set_Inspection_Date.Location = New System.Drawing.Point(380, 209)
        Me.Button_Set_Inspection_Date.Name = "Button_Set_Inspection_Date"
        Me.Button_Set_Inspection_Date.Size = New System.Drawing.Size(23, 23)
        Me.Button_Set_Inspection_Date.TabIndex = 29
        Me.Button_Set_Inspection_Date.UseVisualStyleBackColor = True
        '
        'MaskedTextBox_Inspection_Date
        '
        Me.MaskedTextBox_Inspection_Date.Enabled = False
        Me.MaskedTextBox_Inspection_Date.Location = New System.Drawing.Point(304, 211)
        Me.MaskedTextBox_Inspection_Date.Mask = "00/00/0000"
        Me.MaskedTextBox_Inspection_Date.Name = "MaskedTextBox_Inspection_Date"
        Me.MaskedTextBox_Inspection_Date.Size = New System.Drawing.Size(68, 20)
        Me.MaskedTextBox_Inspection_Date.TabIndex = 28
        Me.MaskedTextBox_Inspection_Date.ValidatingType = GetType(Date)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 214)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Inspection Date:"
        '
        'Button_Set_Nominated_Date
        '
        Me.Button_Set_Nominated_Date.Enabled = False
        Me.Button_Set_Nominated_Date.Image = Global.ORCalc.My.Resources.Resources.Calendar_scheduleHS
        Me.Button_Set_Nominated_Date.Location = New System.Drawing.Point(380, 180)
        Me.Button_Set_Nominated_Date.Name = "Button_Set_Nominated_Date"
        Me.Button_Set_Nominated_Date.Size = New System.Drawing.Size(23, 23)
        Me.Button_Set_Nominated_Date.TabIndex = 27
        Me.Button_Set_Nominated_Date.UseVisualStyleBackColor = True
        '
        'MaskedTextBox_Nominated_Date
        '
        Me.MaskedTextBox_Nominated_Date.Enabled = False
        Me.MaskedTextBox_Nominated_Date.Location = New System.Drawing.Point(304, 182)
        Me.MaskedTextBox_Nominated_Date.Mask = "00/00/0000"
        Me.MaskedTextBox_Nominated_Date.Name = "MaskedTextBox_Nominated_Date"
        Me.MaskedTextBox_Nominated_Date.Size = New System.Drawing.Size(68, 20)
        Me.MaskedTextBox_Nominated_Date.TabIndex = 26
        Me.MaskedTextBox_Nominated_Date.ValidatingType = GetType(Date)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 185)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(87, 13)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "Nominated Date:"
        '
        'Button_SetMainHeating_Start
        '
        Me.Button_SetMainHeating_Start.Image = Global.ORCalc.My.Resources.Resources.Calendar_scheduleHS
        Me.Button_SetMainHeating_Start.Location = New System.Drawing.Point(380, 73)
        Me.Button_SetMainHeating_Start.Name = "Button_SetMainHeating_Start"
        Me.Button_SetMainHeating_Start.Size = New System.Drawing.Size(23, 23)
        Me.Button_SetMainHeating_Start.TabIndex = 22
        Me.Button_SetMainHeating_Start.UseVisualStyleBackColor = True
        '
        'Button_SetMainHeating_End
        '
        Me.Button_SetMainHeating_End.Enabled = False
        Me.Button_SetMainHeating_End.Image = Global.ORCalc.My.Resources.Resources.Calendar_scheduleHS
        Me.Button_SetMainHeating_End.Location = New System.Drawing.Point(380, 102)
        Me.Button_SetMainHeating_End.Name = "Button_SetMainHeating_End"
        Me.Button_SetMainHeating_End.Size = New System.Drawing.Size(23, 23)
        Me.Button_SetMainHeating_End.TabIndex = 24
        Me.Button_SetMainHeating_End.UseVisualStyleBackColor = True
        '
        'MaskedTextBox_Main_Heating_Start
        '
        Me.MaskedTextBox_Main_Heating_Start.Enabled = False
        Me.MaskedTextBox_Main_Heating_Start.Location = New System.Drawing.Point(304, 75)
        Me.MaskedTextBox_Main_Heating_Start.Mask = "00/00/0000"
        Me.MaskedTextBox_Main_Heating_Start.Name = "MaskedTextBox_Main_Heating_Start"
        Me.MaskedTextBox_Main_Heating_Start.Size = New System.Drawing.Size(70, 20)
        Me.MaskedTextBox_Main_Heating_Start.TabIndex = 21
        Me.MaskedTextBox_Main_Heating_Start.ValidatingType = GetType(Date)
        '
        'MaskedTextBox_Main_Heating_End
        '
        Me.MaskedTextBox_Main_Heating_End.Enabled = False
        Me.MaskedTextBox_Main_Heating_End.Location = New System.Drawing.Point(304, 104)
        Me.MaskedTextBox_Main_Heating_End.Mask = "00/00/0000"
        Me.MaskedTextBox_Main_Heating_End.Name = "MaskedTextBox_Main_Heating_End"
        Me.MaskedTextBox_Main_Heating_End.Size = New System.Drawing.Size(70, 20)
        Me.MaskedTextBox_Main_Heating_End.TabIndex = 23
        Me.MaskedTextBox_Main_Heating_End.ValidatingType = GetType(Date)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 107)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(244, 13)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "Main Heating Fuel Measurement Period End Date:"
        '
        'ComboBox_Assessment_Period_Alignment
        '
        Me.ComboBox_Assessment_Period_Alignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Assessment_Period_Alignment.Enabled = False
        Me.ComboBox_Assessment_Period_Alignment.Items.AddRange(New Object() {"Start Of Main Heating Fuel Period", "End Of Main Heating Fuel Period"})
        Me.ComboBox_Assessment_Period_Alignment.Location = New System.Drawing.Point(175, 131)
        Me.ComboBox_Assessment_Period_Alignment.Name = "ComboBox_Assessment_Period_Alignment"
        Me.ComboBox_Assessment_Period_Alignment.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_Assessment_Period_Alignment.TabIndex = 25
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 78)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(247, 13)
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "Main Heating Fuel Measurement Period Start Date:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 25)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 13)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "Main Heating Fuel:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 134)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(148, 13)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "Assessment Period Alignment:"
        '
        'ComboBox_Main_Heat_Fuel
        '
        Me.ComboBox_Main_Heat_Fuel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Main_Heat_Fuel.Items.AddRange(New Object() {"Electricity", "Natural Gas", "LPG", "Biogas", "Oil", "Coal", "Anthracite", "Smokeless Fuel", "Biomass", "Other", "District Heating"})
        Me.ComboBox_Main_Heat_Fuel.Location = New System.Drawing.Point(175, 22)
        Me.ComboBox_Main_Heat_Fuel.Name = "ComboBox_Main_Heat_Fuel"
        Me.ComboBox_Main_Heat_Fuel.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_Main_Heat_Fuel.TabIndex = 20
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label_Comment)
        Me.GroupBox3.Controls.Add(Me.Label11)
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
        Me.Label_Comment.Location = New System.Drawing.Point(12, 18)
        Me.Label_Comment.Name = "Label_Comment"
        Me.Label_Comment.Size = New System.Drawing.Size(0, 13)
        Me.Label_Comment.TabIndex = 37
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
        'Initial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(100, 100)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(853, 621)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Initial"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
