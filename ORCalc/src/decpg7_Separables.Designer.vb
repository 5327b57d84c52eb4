Partial Class decpg7_Separables
    Inherits MyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Panel7 = New Panel()
        Button_Next = New CustContLib.StateButton()
        CalPopUP = New CustContLib.CalendarPopUP()
        TabControl1 = New TabControl()
        TabPage1 = New TabPage()
        TextBox_B1_SeparableArea = New TextBox()
        Label92 = New Label()
        ComboBox1 = New ComboBox()
        Label2 = New Label()
        GroupBox1 = New GroupBox()
        FuelDataEntry1 = New CustContLib.FuelDataEntry()
        Label1 = New Label()
        Label16 = New Label()
        Label15 = New Label()
        Label14 = New Label()
        Label13 = New Label()
        FuelDataEntry2 = New CustContLib.FuelDataEntry()
        FuelDataEntry3 = New CustContLib.FuelDataEntry()
        FuelDataEntry4 = New CustContLib.FuelDataEntry()
        FuelDataEntry5 = New CustContLib.FuelDataEntry()
        FuelDataEntry6 = New CustContLib.FuelDataEntry()
        FuelDataEntry7 = New CustContLib.FuelDataEntry()
        FuelDataEntry8 = New CustContLib.FuelDataEntry()
        FuelDataEntry9 = New CustContLib.FuelDataEntry()
        FuelDataEntry10 = New CustContLib.FuelDataEntry()
        FuelDataEntry11 = New CustContLib.FuelDataEntry()
        FuelDataEntry12 = New CustContLib.FuelDataEntry()
        GroupBox2 = New GroupBox()
        TableLayoutPanel1 = New TableLayoutPanel()
        Label22 = New Label()
        Label23 = New Label()
        Label25 = New Label()
        Label26 = New Label()
        TextBox_Separable_1 = New TextBox()
        TextBox_Separable_2 = New TextBox()
        TextBox_Separable_3 = New TextBox()
        TextBox_Separable_4 = New TextBox()
        Label36 = New Label()
        TextBox_Separable_12 = New TextBox()
        TextBox_Separable_11 = New TextBox()
        Label32 = New Label()
        TextBox_Separable_10 = New TextBox()
        Label4 = New Label()
        TextBox_Separable_9 = New TextBox()
        Label31 = New Label()
        Label30 = New Label()
        TextBox_Separable_8 = New TextBox()
        TextBox_Separable_7 = New TextBox()
        Label29 = New Label()
        TextBox_Separable_6 = New TextBox()
        Label28 = New Label()
        TextBox_Separable_5 = New TextBox()
        Label21 = New Label()
        TabPage2 = New TabPage()
        TextBox_B2_SeparableArea = New TextBox()
        Label93 = New Label()
        ComboBox2 = New ComboBox()
        Label5 = New Label()
        GroupBox3 = New GroupBox()
        FuelDataEntry13 = New CustContLib.FuelDataEntry()
        Label6 = New Label()
        Label7 = New Label()
        Label8 = New Label()
        Label9 = New Label()
        Label10 = New Label()
        FuelDataEntry14 = New CustContLib.FuelDataEntry()
        FuelDataEntry15 = New CustContLib.FuelDataEntry()
        FuelDataEntry16 = New CustContLib.FuelDataEntry()
        FuelDataEntry17 = New CustContLib.FuelDataEntry()
        FuelDataEntry18 = New CustContLib.FuelDataEntry()
        FuelDataEntry19 = New CustContLib.FuelDataEntry()
        FuelDataEntry20 = New CustContLib.FuelDataEntry()
        FuelDataEntry21 = New CustContLib.FuelDataEntry()
        FuelDataEntry22 = New CustContLib.FuelDataEntry()
        FuelDataEntry23 = New CustContLib.FuelDataEntry()
        FuelDataEntry24 = New CustContLib.FuelDataEntry()
        GroupBox4 = New GroupBox()
        TableLayoutPanel2 = New TableLayoutPanel()
        Label17 = New Label()
        Label18 = New Label()
        Label19 = New Label()
        Label20 = New Label()
        TextBox_Separable_13 = New TextBox()
        TextBox_Separable_14 = New TextBox()
        TextBox_Separable_15 = New TextBox()
        TextBox_Separable_16 = New TextBox()
        TextBox_Separable_24 = New TextBox()
        Label54 = New Label()
        Label37 = New Label()
        TextBox_Separable_23 = New TextBox()
        TextBox_Separable_22 = New TextBox()
        Label27 = New Label()
        TextBox_Separable_21 = New TextBox()
        Label35 = New Label()
        Label24 = New Label()
        TextBox_Separable_20 = New TextBox()
        TextBox_Separable_19 = New TextBox()
        Label34 = New Label()
        TextBox_Separable_18 = New TextBox()
        TextBox_Separable_17 = New TextBox()
        Label33 = New Label()
        Label12 = New Label()
        TabPage3 = New TabPage()
        TextBox_B3_SeparableArea = New TextBox()
        Label94 = New Label()
        ComboBox3 = New ComboBox()
        Label38 = New Label()
        GroupBox5 = New GroupBox()
        FuelDataEntry25 = New CustContLib.FuelDataEntry()
        Label39 = New Label()
        Label40 = New Label()
        Label41 = New Label()
        Label42 = New Label()
        Label43 = New Label()
        FuelDataEntry26 = New CustContLib.FuelDataEntry()
        FuelDataEntry27 = New CustContLib.FuelDataEntry()
        FuelDataEntry28 = New CustContLib.FuelDataEntry()
        FuelDataEntry29 = New CustContLib.FuelDataEntry()
        FuelDataEntry30 = New CustContLib.FuelDataEntry()
        FuelDataEntry31 = New CustContLib.FuelDataEntry()
        FuelDataEntry32 = New CustContLib.FuelDataEntry()
        FuelDataEntry33 = New CustContLib.FuelDataEntry()
        FuelDataEntry34 = New CustContLib.FuelDataEntry()
        FuelDataEntry35 = New CustContLib.FuelDataEntry()
        FuelDataEntry36 = New CustContLib.FuelDataEntry()
        GroupBox6 = New GroupBox()
        TableLayoutPanel3 = New TableLayoutPanel()
        Label45 = New Label()
        Label46 = New Label()
        Label47 = New Label()
        Label48 = New Label()
        TextBox_Separable_25 = New TextBox()
        TextBox_Separable_26 = New TextBox()
        TextBox_Separable_27 = New TextBox()
        TextBox_Separable_28 = New TextBox()
        TextBox_Separable_36 = New TextBox()
        Label50 = New Label()
        TextBox_Separable_35 = New TextBox()
        Label55 = New Label()
        TextBox_Separable_34 = New TextBox()
        Label72 = New Label()
        TextBox_Separable_33 = New TextBox()
        Label53 = New Label()
        TextBox_Separable_32 = New TextBox()
        Label49 = New Label()
        TextBox_Separable_31 = New TextBox()
        Label52 = New Label()
        TextBox_Separable_30 = New TextBox()
        Label51 = New Label()
        TextBox_Separable_29 = New TextBox()
        Label44 = New Label()
        TabPage4 = New TabPage()
        TextBox_B4_SeparableArea = New TextBox()
        Label95 = New Label()
        ComboBox4 = New ComboBox()
        Label56 = New Label()
        GroupBox7 = New GroupBox()
        FuelDataEntry37 = New CustContLib.FuelDataEntry()
        Label57 = New Label()
        Label58 = New Label()
        Label59 = New Label()
        Label60 = New Label()
        Label61 = New Label()
        FuelDataEntry38 = New CustContLib.FuelDataEntry()
        FuelDataEntry39 = New CustContLib.FuelDataEntry()
        FuelDataEntry40 = New CustContLib.FuelDataEntry()
        FuelDataEntry41 = New CustContLib.FuelDataEntry()
        FuelDataEntry42 = New CustContLib.FuelDataEntry()
        FuelDataEntry43 = New CustContLib.FuelDataEntry()
        FuelDataEntry44 = New CustContLib.FuelDataEntry()
        FuelDataEntry45 = New CustContLib.FuelDataEntry()
        FuelDataEntry46 = New CustContLib.FuelDataEntry()
        FuelDataEntry47 = New CustContLib.FuelDataEntry()
        FuelDataEntry48 = New CustContLib.FuelDataEntry()
        GroupBox8 = New GroupBox()
        TableLayoutPanel4 = New TableLayoutPanel()
        Label63 = New Label()
        Label64 = New Label()
        Label65 = New Label()
        Label66 = New Label()
        TextBox_Separable_37 = New TextBox()
        TextBox_Separable_38 = New TextBox()
        TextBox_Separable_39 = New TextBox()
        TextBox_Separable_40 = New TextBox()
        Label68 = New Label()
        TextBox_Separable_48 = New TextBox()
        TextBox_Separable_47 = New TextBox()
        Label73 = New Label()
        Label90 = New Label()
        TextBox_Separable_46 = New TextBox()
        TextBox_Separable_45 = New TextBox()
        Label71 = New Label()
        TextBox_Separable_44 = New TextBox()
        TextBox_Separable_43 = New TextBox()
        TextBox_Separable_42 = New TextBox()
        Label67 = New Label()
        Label70 = New Label()
        Label69 = New Label()
        TextBox_Separable_41 = New TextBox()
        Label62 = New Label()
        TabPage5 = New TabPage()
        TextBox_B5_SeparableArea = New TextBox()
        Label96 = New Label()
        ComboBox5 = New ComboBox()
        Label74 = New Label()
        GroupBox9 = New GroupBox()
        FuelDataEntry49 = New CustContLib.FuelDataEntry()
        Label75 = New Label()
        Label76 = New Label()
        Label77 = New Label()
        Label78 = New Label()
        Label79 = New Label()
        FuelDataEntry50 = New CustContLib.FuelDataEntry()
        FuelDataEntry51 = New CustContLib.FuelDataEntry()
        FuelDataEntry52 = New CustContLib.FuelDataEntry()
        FuelDataEntry53 = New CustContLib.FuelDataEntry()
        FuelDataEntry54 = New CustContLib.FuelDataEntry()
        FuelDataEntry55 = New CustContLib.FuelDataEntry()
        FuelDataEntry56 = New CustContLib.FuelDataEntry()
        FuelDataEntry57 = New CustContLib.FuelDataEntry()
        FuelDataEntry58 = New CustContLib.FuelDataEntry()
        FuelDataEntry59 = New CustContLib.FuelDataEntry()
        FuelDataEntry60 = New CustContLib.FuelDataEntry()
        GroupBox10 = New GroupBox()
        TableLayoutPanel5 = New TableLayoutPanel()
        Label81 = New Label()
        Label82 = New Label()
        Label83 = New Label()
        Label84 = New Label()
        TextBox_Separable_49 = New TextBox()
        Label91 = New Label()
        TextBox_Separable_50 = New TextBox()
        TextBox_Separable_51 = New TextBox()
        TextBox_Separable_52 = New TextBox()
        TextBox_Separable_60 = New TextBox()
        Label97 = New Label()
        TextBox_Separable_59 = New TextBox()
        TextBox_Separable_58 = New TextBox()
        Label86 = New Label()
        TextBox_Separable_57 = New TextBox()
        Label89 = New Label()
        TextBox_Separable_56 = New TextBox()
        TextBox_Separable_55 = New TextBox()
        TextBox_Separable_54 = New TextBox()
        Label85 = New Label()
        Label88 = New Label()
        Label87 = New Label()
        Label80 = New Label()
        TextBox_Separable_53 = New TextBox()
        GroupBox_Comment = New GroupBox()
        Label11 = New Label()
        Panel7.SuspendLayout()
        TabControl1.SuspendLayout()
        TabPage1.SuspendLayout()
        GroupBox1.SuspendLayout()
        GroupBox2.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        TabPage2.SuspendLayout()
        GroupBox3.SuspendLayout()
        GroupBox4.SuspendLayout()
        TableLayoutPanel2.SuspendLayout()
        TabPage3.SuspendLayout()
        GroupBox5.SuspendLayout()
        GroupBox6.SuspendLayout()
        TableLayoutPanel3.SuspendLayout()
        TabPage4.SuspendLayout()
        GroupBox7.SuspendLayout()
        GroupBox8.SuspendLayout()
        TableLayoutPanel4.SuspendLayout()
        TabPage5.SuspendLayout()
        GroupBox9.SuspendLayout()
        GroupBox10.SuspendLayout()
        TableLayoutPanel5.SuspendLayout()
        GroupBox_Comment.SuspendLayout()
        SuspendLayout()
        ' 
        ' Panel7
        ' 
        Panel7.BackgroundImage = My.Resources.Resources.background
        Panel7.BackgroundImageLayout = ImageLayout.Stretch
        Panel7.Controls.Add(Button_Next)
        Panel7.Controls.Add(CalPopUP)
        Panel7.Controls.Add(TabControl1)
        Panel7.Controls.Add(GroupBox_Comment)
        Panel7.Location = New Point(6, 6)
        Panel7.Name = "Panel7"
        Panel7.Size = New Size(850, 630)
        Panel7.TabIndex = 5
        ' 
        ' Button_Next
        ' 
        Button_Next.DefaultImgage = My.Resources.Resources.GoLtrHS
        Button_Next.DisabledImage = My.Resources.Resources.WarningHS
        Button_Next.Image = My.Resources.Resources.GoLtrHS
        Button_Next.ImageAlign = ContentAlignment.MiddleRight
        Button_Next.Location = New Point(769, 10)
        Button_Next.Name = "Button_Next"
        Button_Next.Size = New Size(65, 25)
        Button_Next.TabIndex = 59
        Button_Next.Text = "Next"
        Button_Next.TextAlign = ContentAlignment.MiddleLeft
        Button_Next.UseVisualStyleBackColor = True
        ' 
        ' CalPopUP
        ' 
        CalPopUP.Location = New Point(596, 109)
        CalPopUP.Name = "CalPopUP"
        CalPopUP.Size = New Size(238, 196)
        CalPopUP.TabIndex = 58
        CalPopUP.Visible = False
        ' 
        ' TabControl1
        ' 
        TabControl1.Controls.Add(TabPage1)
        TabControl1.Controls.Add(TabPage2)
        TabControl1.Controls.Add(TabPage3)
        TabControl1.Controls.Add(TabPage4)
        TabControl1.Controls.Add(TabPage5)
        TabControl1.Location = New Point(10, 10)
        TabControl1.Name = "TabControl1"
        TabControl1.SelectedIndex = 0
        TabControl1.Size = New Size(580, 548)
        TabControl1.TabIndex = 57
        ' 
        ' TabPage1
        ' 
        TabPage1.Controls.Add(TextBox_B1_SeparableArea)
        TabPage1.Controls.Add(Label92)
        TabPage1.Controls.Add(ComboBox1)
        TabPage1.Controls.Add(Label2)
        TabPage1.Controls.Add(GroupBox1)
        TabPage1.Controls.Add(GroupBox2)
        TabPage1.Location = New Point(4, 22)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New Padding(3)
        TabPage1.Size = New Size(572, 522)
        TabPage1.TabIndex = 0
        TabPage1.Text = "Benchmark 1"
        TabPage1.UseVisualStyleBackColor = True
        ' 
        ' TextBox_B1_SeparableArea
        ' 
        TextBox_B1_SeparableArea.Location = New Point(475, 8)
        TextBox_B1_SeparableArea.Name = "TextBox_B1_SeparableArea"
        TextBox_B1_SeparableArea.Size = New Size(75, 20)
        TextBox_B1_SeparableArea.TabIndex = 40
        ' 
        ' Label92
        ' 
        Label92.AutoSize = True
        Label92.ForeColor = Color.Black
        Label92.Location = New Point(304, 11)
        Label92.Name = "Label92"
        Label92.Size = New Size(165, 13)
        Label92.TabIndex = 39
        Label92.Text = "Separable Energy Floor Area (m²):"
        ' 
        ' ComboBox1
        ' 
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox1.Items.AddRange(New Object() {"Yes", "No"})
        ComboBox1.Location = New Point(222, 8)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New Size(60, 21)
        ComboBox1.TabIndex = 38
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.ForeColor = Color.Black
        Label2.Location = New Point(6, 11)
        Label2.Name = "Label2"
        Label2.Size = New Size(194, 13)
        Label2.TabIndex = 37
        Label2.Text = "Individually Metered Separable Energy?"
        ' 
        ' GroupBox1
        ' 
        GroupBox1.BackColor = Color.Transparent
        GroupBox1.Controls.Add(FuelDataEntry1)
        GroupBox1.Controls.Add(Label1)
        GroupBox1.Controls.Add(Label16)
        GroupBox1.Controls.Add(Label15)
        GroupBox1.Controls.Add(Label14)
        GroupBox1.Controls.Add(Label13)
        GroupBox1.Controls.Add(FuelDataEntry2)
        GroupBox1.Controls.Add(FuelDataEntry3)
        GroupBox1.Controls.Add(FuelDataEntry4)
        GroupBox1.Controls.Add(FuelDataEntry5)
        GroupBox1.Controls.Add(FuelDataEntry6)
        GroupBox1.Controls.Add(FuelDataEntry7)
        GroupBox1.Controls.Add(FuelDataEntry8)
        GroupBox1.Controls.Add(FuelDataEntry9)
        GroupBox1.Controls.Add(FuelDataEntry10)
        GroupBox1.Controls.Add(FuelDataEntry11)
        GroupBox1.Controls.Add(FuelDataEntry12)
        GroupBox1.ForeColor = Color.Black
        GroupBox1.Location = New Point(10, 32)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(495, 360)
        GroupBox1.TabIndex = 35
        GroupBox1.TabStop = False
        GroupBox1.Text = "Separable Energy Consumption Data"
        ' 
        ' FuelDataEntry1
        ' 
        FuelDataEntry1.BackColor = Color.Transparent
        FuelDataEntry1.DDBox1SelectedItem = Nothing
        FuelDataEntry1.Enabled = False
        FuelDataEntry1.LabelText = "Electricity"
        FuelDataEntry1.Location = New Point(15, 45)
        FuelDataEntry1.Margin = New Padding(0)
        FuelDataEntry1.MaskedTextBox1Text = "  /  /"
        FuelDataEntry1.MaskedTextBox2Text = "  /  /"
        FuelDataEntry1.Name = "FuelDataEntry1"
        FuelDataEntry1.Size = New Size(472, 30)
        FuelDataEntry1.TabIndex = 0
        FuelDataEntry1.TextBoxText = ""
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(425, 25)
        Label1.Margin = New Padding(3)
        Label1.Name = "Label1"
        Label1.Size = New Size(62, 13)
        Label1.TabIndex = 34
        Label1.Text = "Estimate?"
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label16.Location = New Point(324, 25)
        Label16.Margin = New Padding(3)
        Label16.Name = "Label16"
        Label16.Size = New Size(64, 13)
        Label16.TabIndex = 33
        Label16.Text = "End Date:"
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label15.Location = New Point(220, 25)
        Label15.Margin = New Padding(3)
        Label15.Name = "Label15"
        Label15.Size = New Size(69, 13)
        Label15.TabIndex = 32
        Label15.Text = "Start Date:"
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label14.Location = New Point(130, 18)
        Label14.Margin = New Padding(3)
        Label14.Name = "Label14"
        Label14.Size = New Size(83, 26)
        Label14.TabIndex = 31
        Label14.Text = "Consumption " & vbCrLf & "(kWh):"
        Label14.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label13.Location = New Point(40, 25)
        Label13.Margin = New Padding(3)
        Label13.Name = "Label13"
        Label13.Size = New Size(63, 13)
        Label13.TabIndex = 30
        Label13.Text = "Fuel Type"
        ' 
        ' FuelDataEntry2
        ' 
        FuelDataEntry2.BackColor = Color.Transparent
        FuelDataEntry2.DDBox1SelectedItem = Nothing
        FuelDataEntry2.Enabled = False
        FuelDataEntry2.LabelText = "Natural Gas"
        FuelDataEntry2.Location = New Point(15, 70)
        FuelDataEntry2.Margin = New Padding(0)
        FuelDataEntry2.MaskedTextBox1Text = "  /  /"
        FuelDataEntry2.MaskedTextBox2Text = "  /  /"
        FuelDataEntry2.Name = "FuelDataEntry2"
        FuelDataEntry2.Size = New Size(472, 30)
        FuelDataEntry2.TabIndex = 1
        FuelDataEntry2.TextBoxText = ""
        ' 
        ' FuelDataEntry3
        ' 
        FuelDataEntry3.BackColor = Color.Transparent
        FuelDataEntry3.DDBox1SelectedItem = Nothing
        FuelDataEntry3.Enabled = False
        FuelDataEntry3.LabelText = "LPG"
        FuelDataEntry3.Location = New Point(15, 95)
        FuelDataEntry3.Margin = New Padding(0)
        FuelDataEntry3.MaskedTextBox1Text = "  /  /"
        FuelDataEntry3.MaskedTextBox2Text = "  /  /"
        FuelDataEntry3.Name = "FuelDataEntry3"
        FuelDataEntry3.Size = New Size(472, 30)
        FuelDataEntry3.TabIndex = 2
        FuelDataEntry3.TextBoxText = ""
        ' 
        ' FuelDataEntry4
        ' 
        FuelDataEntry4.BackColor = Color.Transparent
        FuelDataEntry4.DDBox1SelectedItem = Nothing
        FuelDataEntry4.Enabled = False
        FuelDataEntry4.LabelText = "Biogas"
        FuelDataEntry4.Location = New Point(15, 120)
        FuelDataEntry4.Margin = New Padding(0)
        FuelDataEntry4.MaskedTextBox1Text = "  /  /"
        FuelDataEntry4.MaskedTextBox2Text = "  /  /"
        FuelDataEntry4.Name = "FuelDataEntry4"
        FuelDataEntry4.Size = New Size(472, 30)
        FuelDataEntry4.TabIndex = 3
        FuelDataEntry4.TextBoxText = ""
        ' 
        ' FuelDataEntry5
        ' 
        FuelDataEntry5.BackColor = Color.Transparent
        FuelDataEntry5.DDBox1SelectedItem = Nothing
        FuelDataEntry5.Enabled = False
        FuelDataEntry5.LabelText = "Oil"
        FuelDataEntry5.Location = New Point(15, 145)
        FuelDataEntry5.Margin = New Padding(0)
        FuelDataEntry5.MaskedTextBox1Text = "  /  /"
        FuelDataEntry5.MaskedTextBox2Text = "  /  /"
        FuelDataEntry5.Name = "FuelDataEntry5"
        FuelDataEntry5.Size = New Size(472, 30)
        FuelDataEntry5.TabIndex = 4
        FuelDataEntry5.TextBoxText = ""
        ' 
        ' FuelDataEntry6
        ' 
        FuelDataEntry6.BackColor = Color.Transparent
        FuelDataEntry6.DDBox1SelectedItem = Nothing
        FuelDataEntry6.Enabled = False
        FuelDataEntry6.LabelText = "Coal"
        FuelDataEntry6.Location = New Point(15, 170)
        FuelDataEntry6.Margin = New Padding(0)
        FuelDataEntry6.MaskedTextBox1Text = "  /  /"
        FuelDataEntry6.MaskedTextBox2Text = "  /  /"
        FuelDataEntry6.Name = "FuelDataEntry6"
        FuelDataEntry6.Size = New Size(472, 30)
        FuelDataEntry6.TabIndex = 5
        FuelDataEntry6.TextBoxText = ""
        ' 
        ' FuelDataEntry7
        ' 
        FuelDataEntry7.BackColor = Color.Transparent
        FuelDataEntry7.DDBox1SelectedItem = Nothing
        FuelDataEntry7.Enabled = False
        FuelDataEntry7.LabelText = "Anthracite"
        FuelDataEntry7.Location = New Point(15, 195)
        FuelDataEntry7.Margin = New Padding(0)
        FuelDataEntry7.MaskedTextBox1Text = "  /  /"
        FuelDataEntry7.MaskedTextBox2Text = "  /  /"
        FuelDataEntry7.Name = "FuelDataEntry7"
        FuelDataEntry7.Size = New Size(472, 30)
        FuelDataEntry7.TabIndex = 6
        FuelDataEntry7.TextBoxText = ""
        ' 
        ' FuelDataEntry8
        ' 
        FuelDataEntry8.BackColor = Color.Transparent
        FuelDataEntry8.DDBox1SelectedItem = Nothing
        FuelDataEntry8.Enabled = False
        FuelDataEntry8.LabelText = "Smokeless Fuel"
        FuelDataEntry8.Location = New Point(15, 220)
        FuelDataEntry8.Margin = New Padding(0)
        FuelDataEntry8.MaskedTextBox1Text = "  /  /"
        FuelDataEntry8.MaskedTextBox2Text = "  /  /"
        FuelDataEntry8.Name = "FuelDataEntry8"
        FuelDataEntry8.Size = New Size(472, 30)
        FuelDataEntry8.TabIndex = 7
        FuelDataEntry8.TextBoxText = ""
        ' 
        ' FuelDataEntry9
        ' 
        FuelDataEntry9.BackColor = Color.Transparent
        FuelDataEntry9.DDBox1SelectedItem = Nothing
        FuelDataEntry9.Enabled = False
        FuelDataEntry9.LabelText = "Biomass"
        FuelDataEntry9.Location = New Point(15, 245)
        FuelDataEntry9.Margin = New Padding(0)
        FuelDataEntry9.MaskedTextBox1Text = "  /  /"
        FuelDataEntry9.MaskedTextBox2Text = "  /  /"
        FuelDataEntry9.Name = "FuelDataEntry9"
        FuelDataEntry9.Size = New Size(472, 30)
        FuelDataEntry9.TabIndex = 8
        FuelDataEntry9.TextBoxText = ""
        ' 
        ' FuelDataEntry10
        ' 
        FuelDataEntry10.BackColor = Color.Transparent
        FuelDataEntry10.DDBox1SelectedItem = Nothing
        FuelDataEntry10.Enabled = False
        FuelDataEntry10.LabelText = "Other"
        FuelDataEntry10.Location = New Point(15, 270)
        FuelDataEntry10.Margin = New Padding(0)
        FuelDataEntry10.MaskedTextBox1Text = "  /  /"
        FuelDataEntry10.MaskedTextBox2Text = "  /  /"
        FuelDataEntry10.Name = "FuelDataEntry10"
        FuelDataEntry10.Size = New Size(472, 30)
        FuelDataEntry10.TabIndex = 15
        FuelDataEntry10.TextBoxText = ""
        ' 
        ' FuelDataEntry11
        ' 
        FuelDataEntry11.BackColor = Color.Transparent
        FuelDataEntry11.DDBox1SelectedItem = Nothing
        FuelDataEntry11.Enabled = False
        FuelDataEntry11.LabelText = "District Heating"
        FuelDataEntry11.Location = New Point(15, 295)
        FuelDataEntry11.Margin = New Padding(0)
        FuelDataEntry11.MaskedTextBox1Text = "  /  /"
        FuelDataEntry11.MaskedTextBox2Text = "  /  /"
        FuelDataEntry11.Name = "FuelDataEntry11"
        FuelDataEntry11.Size = New Size(472, 30)
        FuelDataEntry11.TabIndex = 9
        FuelDataEntry11.TextBoxText = ""
        ' 
        ' FuelDataEntry12
        ' 
        FuelDataEntry12.BackColor = Color.Transparent
        FuelDataEntry12.DDBox1SelectedItem = Nothing
        FuelDataEntry12.Enabled = False
        FuelDataEntry12.LabelText = "District Cooling"
        FuelDataEntry12.Location = New Point(15, 320)
        FuelDataEntry12.Margin = New Padding(0)
        FuelDataEntry12.MaskedTextBox1Text = "  /  /"
        FuelDataEntry12.MaskedTextBox2Text = "  /  /"
        FuelDataEntry12.Name = "FuelDataEntry12"
        FuelDataEntry12.Size = New Size(472, 30)
        FuelDataEntry12.TabIndex = 14
        FuelDataEntry12.TextBoxText = ""
        ' 
        ' GroupBox2
        ' 
        GroupBox2.BackColor = Color.Transparent
        GroupBox2.Controls.Add(TableLayoutPanel1)
        GroupBox2.ForeColor = Color.Black
        GroupBox2.Location = New Point(10, 397)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(554, 120)
        GroupBox2.TabIndex = 36
        GroupBox2.TabStop = False
        GroupBox2.Text = "Equivalent 365 Day Separable Energy Consumption (kWh)"
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.BackColor = Color.Transparent
        TableLayoutPanel1.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single
        TableLayoutPanel1.ColumnCount = 6
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 93F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 82F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 93F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 82F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 93F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 89F))
        TableLayoutPanel1.Controls.Add(Label22, 0, 2)
        TableLayoutPanel1.Controls.Add(Label23, 0, 0)
        TableLayoutPanel1.Controls.Add(Label25, 0, 1)
        TableLayoutPanel1.Controls.Add(Label26, 0, 3)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_1, 1, 0)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_2, 1, 1)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_3, 1, 2)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_4, 1, 3)
        TableLayoutPanel1.Controls.Add(Label36, 4, 3)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_12, 5, 3)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_11, 5, 2)
        TableLayoutPanel1.Controls.Add(Label32, 4, 2)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_10, 5, 1)
        TableLayoutPanel1.Controls.Add(Label4, 4, 1)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_9, 5, 0)
        TableLayoutPanel1.Controls.Add(Label31, 4, 0)
        TableLayoutPanel1.Controls.Add(Label30, 2, 3)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_8, 3, 3)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_7, 3, 2)
        TableLayoutPanel1.Controls.Add(Label29, 2, 2)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_6, 3, 1)
        TableLayoutPanel1.Controls.Add(Label28, 2, 1)
        TableLayoutPanel1.Controls.Add(TextBox_Separable_5, 3, 0)
        TableLayoutPanel1.Controls.Add(Label21, 2, 0)
        TableLayoutPanel1.Location = New Point(10, 19)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 4
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.RowStyles.Add(New RowStyle())
        TableLayoutPanel1.Size = New Size(532, 93)
        TableLayoutPanel1.TabIndex = 21
        ' 
        ' Label22
        ' 
        Label22.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label22.AutoSize = True
        Label22.Location = New Point(4, 47)
        Label22.Name = "Label22"
        Label22.Size = New Size(87, 22)
        Label22.TabIndex = 19
        Label22.Text = "LPG"
        Label22.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label23
        ' 
        Label23.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label23.AutoSize = True
        Label23.Location = New Point(4, 1)
        Label23.Name = "Label23"
        Label23.Size = New Size(87, 22)
        Label23.TabIndex = 17
        Label23.Text = "Electricity"
        Label23.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label25
        ' 
        Label25.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label25.AutoSize = True
        Label25.Location = New Point(4, 24)
        Label25.Name = "Label25"
        Label25.Size = New Size(87, 22)
        Label25.TabIndex = 18
        Label25.Text = "Natural Gas"
        Label25.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label26
        ' 
        Label26.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label26.AutoSize = True
        Label26.Location = New Point(4, 70)
        Label26.Name = "Label26"
        Label26.Size = New Size(87, 22)
        Label26.TabIndex = 20
        Label26.Text = "Biogas"
        Label26.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TextBox_Separable_1
        ' 
        TextBox_Separable_1.AcceptsReturn = True
        TextBox_Separable_1.AcceptsTab = True
        TextBox_Separable_1.Enabled = False
        TextBox_Separable_1.Location = New Point(96, 2)
        TextBox_Separable_1.Margin = New Padding(1)
        TextBox_Separable_1.Name = "TextBox_Separable_1"
        TextBox_Separable_1.ReadOnly = True
        TextBox_Separable_1.Size = New Size(80, 20)
        TextBox_Separable_1.TabIndex = 20
        TextBox_Separable_1.Text = "0.00"
        ' 
        ' TextBox_Separable_2
        ' 
        TextBox_Separable_2.AcceptsReturn = True
        TextBox_Separable_2.AcceptsTab = True
        TextBox_Separable_2.Enabled = False
        TextBox_Separable_2.Location = New Point(96, 25)
        TextBox_Separable_2.Margin = New Padding(1)
        TextBox_Separable_2.Name = "TextBox_Separable_2"
        TextBox_Separable_2.ReadOnly = True
        TextBox_Separable_2.Size = New Size(80, 20)
        TextBox_Separable_2.TabIndex = 29
        TextBox_Separable_2.Text = "0.00"
        ' 
        ' TextBox_Separable_3
        ' 
        TextBox_Separable_3.AcceptsReturn = True
        TextBox_Separable_3.AcceptsTab = True
        TextBox_Separable_3.Enabled = False
        TextBox_Separable_3.Location = New Point(96, 48)
        TextBox_Separable_3.Margin = New Padding(1)
        TextBox_Separable_3.Name = "TextBox_Separable_3"
        TextBox_Separable_3.ReadOnly = True
        TextBox_Separable_3.Size = New Size(80, 20)
        TextBox_Separable_3.TabIndex = 30
        TextBox_Separable_3.Text = "0.00"
        ' 
        ' TextBox_Separable_4
        ' 
        TextBox_Separable_4.AcceptsReturn = True
        TextBox_Separable_4.AcceptsTab = True
        TextBox_Separable_4.Enabled = False
        TextBox_Separable_4.Location = New Point(96, 71)
        TextBox_Separable_4.Margin = New Padding(1)
        TextBox_Separable_4.Name = "TextBox_Separable_4"
        TextBox_Separable_4.ReadOnly = True
        TextBox_Separable_4.Size = New Size(80, 20)
        TextBox_Separable_4.TabIndex = 31
        TextBox_Separable_4.Text = "0.00"
        ' 
        ' Label36
        ' 
        Label36.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label36.AutoSize = True
        Label36.Location = New Point(358, 70)
        Label36.Name = "Label36"
        Label36.Size = New Size(87, 22)
        Label36.TabIndex = 44
        Label36.Text = "District Cooling"
        Label36.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TextBox_Separable_12
        ' 
        TextBox_Separable_12.AcceptsReturn = True
        TextBox_Separable_12.AcceptsTab = True
        TextBox_Separable_12.Enabled = False
        TextBox_Separable_12.Location = New Point(450, 71)
        TextBox_Separable_12.Margin = New Padding(1)
        TextBox_Separable_12.Name = "TextBox_Separable_12"
        TextBox_Separable_12.ReadOnly = True
        TextBox_Separable_12.Size = New Size(80, 20)
        TextBox_Separable_12.TabIndex = 41
        TextBox_Separable_12.Text = "0.00"
        ' 
        ' TextBox_Separable_11
        ' 
        TextBox_Separable_11.AcceptsReturn = True
        TextBox_Separable_11.AcceptsTab = True
        TextBox_Separable_11.Enabled = False
        TextBox_Separable_11.Location = New Point(450, 48)
        TextBox_Separable_11.Margin = New Padding(1)
        TextBox_Separable_11.Name = "TextBox_Separable_11"
        TextBox_Separable_11.ReadOnly = True
        TextBox_Separable_11.Size = New Size(80, 20)
        TextBox_Separable_11.TabIndex = 33
        TextBox_Separable_11.Text = "0.00"
        ' 
        ' Label32
        ' 
        Label32.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label32.AutoSize = True
        Label32.Location = New Point(358, 47)
        Label32.Name = "Label32"
        Label32.Size = New Size(87, 22)
        Label32.TabIndex = 21
        Label32.Text = "District Heating"
        Label32.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TextBox_Separable_10
        ' 
        TextBox_Separable_10.AcceptsReturn = True
        TextBox_Separable_10.AcceptsTab = True
        TextBox_Separable_10.Enabled = False
        TextBox_Separable_10.Location = New Point(450, 25)
        TextBox_Separable_10.Margin = New Padding(1)
        TextBox_Separable_10.Name = "TextBox_Separable_10"
        TextBox_Separable_10.ReadOnly = True
        TextBox_Separable_10.Size = New Size(80, 20)
        TextBox_Separable_10.TabIndex = 42
        TextBox_Separable_10.Text = "0.00"
        ' 
        ' Label4
        ' 
        Label4.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label4.AutoSize = True
        Label4.Location = New Point(358, 24)
        Label4.Name = "Label4"
        Label4.Size = New Size(87, 22)
        Label4.TabIndex = 39
        Label4.Text = "Other"
        Label4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TextBox_Separable_9
        ' 
        TextBox_Separable_9.AcceptsReturn = True
        TextBox_Separable_9.AcceptsTab = True
        TextBox_Separable_9.Enabled = False
        TextBox_Separable_9.Location = New Point(450, 2)
        TextBox_Separable_9.Margin = New Padding(1)
        TextBox_Separable_9.Name = "TextBox_Separable_9"
        TextBox_Separable_9.ReadOnly = True
        TextBox_Separable_9.Size = New Size(80, 20)
        TextBox_Separable_9.TabIndex = 37
        TextBox_Separable_9.Text = "0.00"
        ' 
        ' Label31
        ' 
        Label31.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label31.AutoSize = True
        Label31.Location = New Point(358, 1)
        Label31.Name = "Label31"
        Label31.Size = New Size(87, 22)
        Label31.TabIndex = 26
        Label31.Text = "Biomass"
        Label31.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label30
        ' 
        Label30.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label30.AutoSize = True
        Label30.Location = New Point(181, 70)
        Label30.Name = "Label30"
        Label30.Size = New Size(87, 22)
        Label30.TabIndex = 25
        Label30.Text = "Smokeless Fuel"
        Label30.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TextBox_Separable_8
        ' 
        TextBox_Separable_8.AcceptsReturn = True
        TextBox_Separable_8.AcceptsTab = True
        TextBox_Separable_8.Enabled = False
        TextBox_Separable_8.Location = New Point(273, 71)
        TextBox_Separable_8.Margin = New Padding(1)
        TextBox_Separable_8.Name = "TextBox_Separable_8"
        TextBox_Separable_8.ReadOnly = True
        TextBox_Separable_8.Size = New Size(80, 20)
        TextBox_Separable_8.TabIndex = 36
        TextBox_Separable_8.Text = "0.00"
        ' 
        ' TextBox_Separable_7
        ' 
        TextBox_Separable_7.AcceptsReturn = True
        TextBox_Separable_7.AcceptsTab = True
        TextBox_Separable_7.Enabled = False
        TextBox_Separable_7.Location = New Point(273, 48)
        TextBox_Separable_7.Margin = New Padding(1)
        TextBox_Separable_7.Name = "TextBox_Separable_7"
        TextBox_Separable_7.ReadOnly = True
        TextBox_Separable_7.Size = New Size(80, 20)
        TextBox_Separable_7.TabIndex = 35
        TextBox_Separable_7.Text = "0.00"
        ' 
        ' Label29
        ' 
        Label29.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label29.AutoSize = True
        Label29.Location = New Point(181, 47)
        Label29.Name = "Label29"
        Label29.Size = New Size(87, 22)
        Label29.TabIndex = 24
        Label29.Text = "Anthracite"
        Label29.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TextBox_Separable_6
        ' 
        TextBox_Separable_6.AcceptsReturn = True
        TextBox_Separable_6.AcceptsTab = True
        TextBox_Separable_6.Enabled = False
        TextBox_Separable_6.Location = New Point(273, 25)
        TextBox_Separable_6.Margin = New Padding(1)
        TextBox_Separable_6.Name = "TextBox_Separable_6"
        TextBox_Separable_6.ReadOnly = True
        TextBox_Separable_6.Size = New Size(80, 20)
        TextBox_Separable_6.TabIndex = 34
        TextBox_Separable_6.Text = "0.00"
        ' 
        ' Label28
        ' 
        Label28.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label28.AutoSize = True
        Label28.Location = New Point(181, 24)
        Label28.Name = "Label28"
        Label28.Size = New Size(87, 22)
        Label28.TabIndex = 23
        Label28.Text = "Coal"
        Label28.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TextBox_Separable_5
        ' 
        TextBox_Separable_5.AcceptsReturn = True
        TextBox_Separable_5.AcceptsTab = True
        TextBox_Separable_5.Enabled = False
        TextBox_Separable_5.Location = New Point(273, 2)
        TextBox_Separable_5.Margin = New Padding(1)
        TextBox_Separable_5.Name = "TextBox_Separable_5"
        TextBox_Separable_5.ReadOnly = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
    Friend WithEvents Panel7 As Panel
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents FuelDataEntry1 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry2 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry3 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry4 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry5 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry6 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry7 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry8 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry9 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry10 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry11 As CustContLib.FuelDataEntry
    Friend WithEvents FuelDataEntry12 As CustContLib.FuelDataEntry
    Friend WithEvents TextBox_Separable_1 As TextBox
    Friend WithEvents TextBox_Separable_2 As TextBox
    Friend WithEvents TextBox_Separable_3 As TextBox
    Friend WithEvents TextBox_Separable_4 As TextBox
    Friend WithEvents TextBox_Separable_5 As TextBox
    Friend WithEvents TextBox_Separable_6 As TextBox
    Friend WithEvents TextBox_Separable_7 As TextBox
    Friend WithEvents TextBox_Separable_8 As TextBox
    Friend WithEvents TextBox_Separable_9 As TextBox
    Friend WithEvents TextBox_Separable_10 As TextBox
    Friend WithEvents TextBox_Separable_11 As TextBox
    Friend WithEvents TextBox_Separable_12 As TextBox
    Friend WithEvents GroupBox_Comment As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
End Class
