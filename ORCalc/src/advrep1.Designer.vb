Partial Class advrep1
    Inherits MyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(advrep1))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_Prev = New CustContLib.StateButton()
        Me.Button_Next = New CustContLib.StateButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageA = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.RadioButton_Lifts_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Lifts_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Lifts_3 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton_Boilers_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Boilers_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Boilers_3 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton_HVAC_Controls_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_HVAC_Controls_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_HVAC_Controls_3 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton_Ventilation_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Ventilation_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Ventilation_3 = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton_Cooling_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Cooling_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Cooling_3 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RadioButton_Lighting_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Lighting_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Lighting_3 = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RadioButton_DHWS_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_DHWS_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_DHWS_3 = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.RadioButton_Small_Power_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Small_Power_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Small_Power_3 = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton_Pools_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Pools_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Pools_3 = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.RadioButton_Catering_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Catering_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Catering_3 = New System.Windows.Forms.RadioButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.RadioButton_Steam_Boiler_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Steam_Boiler_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Steam_Boiler_3 = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.TabPageB = New System.Windows.Forms.TabPage()
        Me.PB = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPageC = New System.Windows.Forms.TabPage()
        Me.PC = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPageD = New System.Windows.Forms.TabPage()
        Me.PD = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPageE = New System.Windows.Forms.TabPage()
        Me.PE = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPageF = New System.Windows.Forms.TabPage()
        Me.PF = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPageG = New System.Windows.Forms.TabPage()
        Me.PG = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPageH = New System.Windows.Forms.TabPage()
        Me.PH = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPageJ = New System.Windows.Forms.TabPage()
        Me.PJ = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPageK = New System.Windows.Forms.TabPage()
        Me.PK = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPageL = New System.Windows.Forms.TabPage()
        Me.PL = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabPageN = New System.Windows.Forms.TabPage()
        Me.PN = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TabPageO = New System.Windows.Forms.TabPage()
        Me.PO = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TabPageP = New System.Windows.Forms.TabPage()
        Me.PP = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TabPageM = New System.Windows.Forms.TabPage()
        Me.PM = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageA.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.TabPageB.SuspendLayout()
        Me.TabPageC.SuspendLayout()
        Me.TabPageD.SuspendLayout()
        Me.TabPageE.SuspendLayout()
        Me.TabPageF.SuspendLayout()
        Me.TabPageG.SuspendLayout()
        Me.TabPageH.SuspendLayout()
        Me.TabPageJ.SuspendLayout()
        Me.TabPageK.SuspendLayout()
        Me.TabPageL.SuspendLayout()
        Me.TabPageN.SuspendLayout()
        Me.TabPageO.SuspendLayout()
        Me.TabPageP.SuspendLayout()
        Me.TabPageM.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Button_Prev)
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Controls.Add(Me.TabControl1)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(850, 630)
        Me.Panel7.TabIndex = 7
        '
        'Button_Prev
        '
        Me.Button_Prev.DefaultImgage = My.Resources.Resources.GoRtlHS
        Me.Button_Prev.DisabledImage = My.Resources.Resources.WarningHS
        Me.Button_Prev.Image = My.Resources.Resources.GoRtlHS
        Me.Button_Prev.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Prev.Location = New System.Drawing.Point(775, 41)
        Me.Button_Prev.Name = "Button_Prev"
        Me.Button_Prev.Size = New System.Drawing.Size(65, 25)
        Me.Button_Prev.TabIndex = 41
        Me.Button_Prev.Text = "Prev"
        Me.Button_Prev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Prev.UseVisualStyleBackColor = True
        Me.Button_Prev.Visible = False
        '
        'Button_Next
        '
        Me.Button_Next.DefaultImgage = My.Resources.Resources.GoLtrHS
        Me.Button_Next.DisabledImage = My.Resources.Resources.WarningHS
        Me.Button_Next.Image = My.Resources.Resources.GoLtrHS
        Me.Button_Next.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Next.Location = New System.Drawing.Point(775, 10)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(65, 25)
        Me.Button_Next.TabIndex = 40
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = True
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
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageA)
        Me.TabControl1.Controls.Add(Me.TabPageB)
        Me.TabControl1.Controls.Add(Me.TabPageC)
        Me.TabControl1.Controls.Add(Me.TabPageD)
        Me.TabControl1.Controls.Add(Me.TabPageE)
        Me.TabControl1.Controls.Add(Me.TabPageF)
        Me.TabControl1.Controls.Add(Me.TabPageG)
        Me.TabControl1.Controls.Add(Me.TabPageH)
        Me.TabControl1.Controls.Add(Me.TabPageJ)
        Me.TabControl1.Controls.Add(Me.TabPageK)
        Me.TabControl1.Controls.Add(Me.TabPageL)
        Me.TabControl1.Controls.Add(Me.TabPageN)
        Me.TabControl1.Controls.Add(Me.TabPageO)
        Me.TabControl1.Controls.Add(Me.TabPageP)
        Me.TabControl1.Controls.Add(Me.TabPageM)
        Me.TabControl1.Location = New System.Drawing.Point(10, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(729, 534)
        Me.TabControl1.TabIndex = 17
        Me.TabControl1.Tag = "A"
        '
        'TabPageA
        '
        Me.TabPageA.Controls.Add(Me.Label2)
        Me.TabPageA.Controls.Add(Me.ComboBox1)
        Me.TabPageA.Controls.Add(Me.Label3)
        Me.TabPageA.Controls.Add(Me.ComboBox2)
        Me.TabPageA.Controls.Add(Me.Label4)
        Me.TabPageA.Controls.Add(Me.ComboBox3)
        Me.TabPageA.Controls.Add(Me.Label6)
        Me.TabPageA.Controls.Add(Me.ComboBox4)
        Me.TabPageA.Controls.Add(Me.Label7)
        Me.TabPageA.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPageA.Controls.Add(Me.lbl2)
        Me.TabPageA.Location = New System.Drawing.Point(4, 22)
        Me.TabPageA.Name = "TabPageA"
        Me.TabPageA.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageA.Size = New System.Drawing.Size(721, 508)
        Me.TabPageA.TabIndex = 0
        Me.TabPageA.Tag = "A"
        Me.TabPageA.Text = "Background Information"
        Me.TabPageA.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 29)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(298, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "1. Has a walk-around survey of the building been conducted?"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"No", "Yes"})
        Me.ComboBox1.Location = New System.Drawing.Point(12, 48)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(689, 21)
        Me.ComboBox1.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "2. Is there a previous Advisory Report?"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"No", "Yes"})
        Me.ComboBox2.Location = New System.Drawing.Point(12, 94)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(689, 21)
        Me.ComboBox2.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 121)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(489, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "3. Is the building historic, listed, of special architectural or historic interest" & _
    ", or of traditional construction?"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"No", "Yes"})
        Me.ComboBox3.Location = New System.Drawing.Point(12, 140)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(689, 21)
        Me.ComboBox3.TabIndex = 18
        Me.ComboBox3.Tag = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 167)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.MaximumSize = New System.Drawing.Size(692, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(691, 26)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"No", "Yes"})
        Me.ComboBox4.Location = New System.Drawing.Point(12, 199)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(689, 21)
        Me.ComboBox4.TabIndex = 20
        Me.ComboBox4.Tag = "1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 226)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(302, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "5. Select the appropriate building features and energy systems:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.96227!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.03773!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel13, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel15, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel14, 1, 12)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 245)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 13
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(491, 261)
        Me.TableLayoutPanel1.TabIndex = 22
        '
        'Panel11
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel11, 3)
        Me.Panel11.Controls.Add(Me.RadioButton_Lifts_1)
        Me.Panel11.Controls.Add(Me.RadioButton_Lifts_2)
        Me.Panel11.Controls.Add(Me.RadioButton_Lifts_3)
        Me.Panel11.Location = New System.Drawing.Point(285, 160)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(134, 20)
        Me.Panel11.TabIndex = 38
        '
        'RadioButton_Lifts_1
        '
        Me.RadioButton_Lifts_1.AutoSize = True
        Me.RadioButton_Lifts_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Lifts_1.Checked = True
        Me.RadioButton_Lifts_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_Lifts_1.Name = "RadioButton_Lifts_1"
        Me.RadioButton_Lifts_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Lifts_1.TabIndex = 33
        Me.RadioButton_Lifts_1.TabStop = True
        Me.RadioButton_Lifts_1.UseVisualStyleBackColor = True
        '
        'RadioButton_Lifts_2
        '
        Me.RadioButton_Lifts_2.AutoSize = True
        Me.RadioButton_Lifts_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Lifts_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_Lifts_2.Name = "RadioButton_Lifts_2"
        Me.RadioButton_Lifts_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Lifts_2.TabIndex = 32
        Me.RadioButton_Lifts_2.UseVisualStyleBackColor = True
        '
        'RadioButton_Lifts_3
        '
        Me.RadioButton_Lifts_3.AutoSize = True
        Me.RadioButton_Lifts_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Lifts_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_Lifts_3.Name = "RadioButton_Lifts_3"
        Me.RadioButton_Lifts_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Lifts_3.TabIndex = 31
        Me.RadioButton_Lifts_3.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel4, 3)
        Me.Panel4.Controls.Add(Me.RadioButton_Boilers_1)
        Me.Panel4.Controls.Add(Me.RadioButton_Boilers_2)
        Me.Panel4.Controls.Add(Me.RadioButton_Boilers_3)
        Me.Panel4.Location = New System.Drawing.Point(285, 40)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(134, 20)
        Me.Panel4.TabIndex = 32
        '
        'RadioButton_Boilers_1
        '
        Me.RadioButton_Boilers_1.AutoSize = True
        Me.RadioButton_Boilers_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Boilers_1.Checked = True
        Me.RadioButton_Boilers_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_Boilers_1.Name = "RadioButton_Boilers_1"
        Me.RadioButton_Boilers_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Boilers_1.TabIndex = 33
        Me.RadioButton_Boilers_1.TabStop = True
        Me.RadioButton_Boilers_1.UseVisualStyleBackColor = True
        '
        'RadioButton_Boilers_2
        '
        Me.RadioButton_Boilers_2.AutoSize = True
        Me.RadioButton_Boilers_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Boilers_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_Boilers_2.Name = "RadioButton_Boilers_2"
        Me.RadioButton_Boilers_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Boilers_2.TabIndex = 32
        Me.RadioButton_Boilers_2.UseVisualStyleBackColor = True
        '
        'RadioButton_Boilers_3
        '
        Me.RadioButton_Boilers_3.AutoSize = True
        Me.RadioButton_Boilers_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Boilers_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_Boilers_3.Name = "RadioButton_Boilers_3"
        Me.RadioButton_Boilers_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Boilers_3.TabIndex = 31
        Me.RadioButton_Boilers_3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel3, 3)
        Me.Panel3.Controls.Add(Me.RadioButton_HVAC_Controls_1)
        Me.Panel3.Controls.Add(Me.RadioButton_HVAC_Controls_2)
        Me.Panel3.Controls.Add(Me.RadioButton_HVAC_Controls_3)
        Me.Panel3.Location = New System.Drawing.Point(285, 20)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(134, 20)
        Me.Panel3.TabIndex = 31
        '
        'RadioButton_HVAC_Controls_1
        '
        Me.RadioButton_HVAC_Controls_1.AutoSize = True
        Me.RadioButton_HVAC_Controls_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_HVAC_Controls_1.Checked = True
        Me.RadioButton_HVAC_Controls_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_HVAC_Controls_1.Name = "RadioButton_HVAC_Controls_1"
        Me.RadioButton_HVAC_Controls_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_HVAC_Controls_1.TabIndex = 33
        Me.RadioButton_HVAC_Controls_1.TabStop = True
        Me.RadioButton_HVAC_Controls_1.UseVisualStyleBackColor = True
        '
        'RadioButton_HVAC_Controls_2
        '
        Me.RadioButton_HVAC_Controls_2.AutoSize = True
        Me.RadioButton_HVAC_Controls_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_HVAC_Controls_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_HVAC_Controls_2.Name = "RadioButton_HVAC_Controls_2"
        Me.RadioButton_HVAC_Controls_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_HVAC_Controls_2.TabIndex = 32
        Me.RadioButton_HVAC_Controls_2.UseVisualStyleBackColor = True
        '
        'RadioButton_HVAC_Controls_3
        '
        Me.RadioButton_HVAC_Controls_3.AutoSize = True
        Me.RadioButton_HVAC_Controls_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_HVAC_Controls_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_HVAC_Controls_3.Name = "RadioButton_HVAC_Controls_3"
        Me.RadioButton_HVAC_Controls_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_HVAC_Controls_3.TabIndex = 31
        Me.RadioButton_HVAC_Controls_3.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 43)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(143, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Conventional Heating Boilers"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 23)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "HVAC Controls"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 63)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Ventilation"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 83)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Cooling"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(376, 3)
        Me.Label29.Margin = New System.Windows.Forms.Padding(3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 13)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "Don't Know"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(288, 3)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(25, 13)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "Yes"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(342, 3)
        Me.Label28.Margin = New System.Windows.Forms.Padding(3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 13)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "No"
        '
        'Panel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 3)
        Me.Panel1.Controls.Add(Me.RadioButton_Ventilation_1)
        Me.Panel1.Controls.Add(Me.RadioButton_Ventilation_2)
        Me.Panel1.Controls.Add(Me.RadioButton_Ventilation_3)
        Me.Panel1.Location = New System.Drawing.Point(285, 60)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(134, 20)
        Me.Panel1.TabIndex = 10
        '
        'RadioButton_Ventilation_1
        '
        Me.RadioButton_Ventilation_1.AutoSize = True
        Me.RadioButton_Ventilation_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Ventilation_1.Checked = True
        Me.RadioButton_Ventilation_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_Ventilation_1.Name = "RadioButton_Ventilation_1"
        Me.RadioButton_Ventilation_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Ventilation_1.TabIndex = 33
        Me.RadioButton_Ventilation_1.TabStop = True
        Me.RadioButton_Ventilation_1.UseVisualStyleBackColor = True
        '
        'RadioButton_Ventilation_2
        '
        Me.RadioButton_Ventilation_2.AutoSize = True
        Me.RadioButton_Ventilation_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Ventilation_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_Ventilation_2.Name = "RadioButton_Ventilation_2"
        Me.RadioButton_Ventilation_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Ventilation_2.TabIndex = 32
        Me.RadioButton_Ventilation_2.UseVisualStyleBackColor = True
        '
        'RadioButton_Ventilation_3
        '
        Me.RadioButton_Ventilation_3.AutoSize = True
        Me.RadioButton_Ventilation_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Ventilation_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_Ventilation_3.Name = "RadioButton_Ventilation_3"
        Me.RadioButton_Ventilation_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Ventilation_3.TabIndex = 31
        Me.RadioButton_Ventilation_3.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel6, 3)
        Me.Panel6.Controls.Add(Me.RadioButton_Cooling_1)
        Me.Panel6.Controls.Add(Me.RadioButton_Cooling_2)
        Me.Panel6.Controls.Add(Me.RadioButton_Cooling_3)
        Me.Panel6.Location = New System.Drawing.Point(285, 80)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(134, 20)
        Me.Panel6.TabIndex = 34
        '
        'RadioButton_Cooling_1
        '
        Me.RadioButton_Cooling_1.AutoSize = True
        Me.RadioButton_Cooling_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Cooling_1.Checked = True
        Me.RadioButton_Cooling_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_Cooling_1.Name = "RadioButton_Cooling_1"
        Me.RadioButton_Cooling_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Cooling_1.TabIndex = 33
        Me.RadioButton_Cooling_1.TabStop = True
        Me.RadioButton_Cooling_1.UseVisualStyleBackColor = True
        '
        'RadioButton_Cooling_2
        '
        Me.RadioButton_Cooling_2.AutoSize = True
        Me.RadioButton_Cooling_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Cooling_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_Cooling_2.Name = "RadioButton_Cooling_2"
        Me.RadioButton_Cooling_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Cooling_2.TabIndex = 32
        Me.RadioButton_Cooling_2.UseVisualStyleBackColor = True
        '
        'RadioButton_Cooling_3
        '
        Me.RadioButton_Cooling_3.AutoSize = True
        Me.RadioButton_Cooling_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Cooling_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_Cooling_3.Name = "RadioButton_Cooling_3"
        Me.RadioButton_Cooling_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Cooling_3.TabIndex = 31
        Me.RadioButton_Cooling_3.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel5, 3)
        Me.Panel5.Controls.Add(Me.RadioButton_Lighting_1)
        Me.Panel5.Controls.Add(Me.RadioButton_Lighting_2)
        Me.Panel5.Controls.Add(Me.RadioButton_Lighting_3)
        Me.Panel5.Location = New System.Drawing.Point(285, 100)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(134, 20)
        Me.Panel5.TabIndex = 33
        '
        'RadioButton_Lighting_1
        '
        Me.RadioButton_Lighting_1.AutoSize = True
        Me.RadioButton_Lighting_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Lighting_1.Checked = True
        Me.RadioButton_Lighting_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_Lighting_1.Name = "RadioButton_Lighting_1"
        Me.RadioButton_Lighting_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Lighting_1.TabIndex = 33
        Me.RadioButton_Lighting_1.TabStop = True
        Me.RadioButton_Lighting_1.UseVisualStyleBackColor = True
        '
        'RadioButton_Lighting_2
        '
        Me.RadioButton_Lighting_2.AutoSize = True
        Me.RadioButton_Lighting_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Lighting_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_Lighting_2.Name = "RadioButton_Lighting_2"
        Me.RadioButton_Lighting_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Lighting_2.TabIndex = 32
        Me.RadioButton_Lighting_2.UseVisualStyleBackColor = True
        '
        'RadioButton_Lighting_3
        '
        Me.RadioButton_Lighting_3.AutoSize = True
        Me.RadioButton_Lighting_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Lighting_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_Lighting_3.Name = "RadioButton_Lighting_3"
        Me.RadioButton_Lighting_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Lighting_3.TabIndex = 31
        Me.RadioButton_Lighting_3.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 103)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(147, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Lighting And Lighting Controls"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 123)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 13)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "DHWS"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 143)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Small Power"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 163)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Lifts And Escalators"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 183)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 13)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "Swimming Pool"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 203)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(234, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Commercial catering facilities (Not staff kitchens)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 223)
        Me.Label24.Margin = New System.Windows.Forms.Padding(3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(108, 13)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "Steam Boiler Systems"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 243)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 13)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "Other Services"
        '
        'Panel9
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel9, 3)
        Me.Panel9.Controls.Add(Me.RadioButton_DHWS_1)
        Me.Panel9.Controls.Add(Me.RadioButton_DHWS_2)
        Me.Panel9.Controls.Add(Me.RadioButton_DHWS_3)
        Me.Panel9.Location = New System.Drawing.Point(285, 120)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(134, 20)
        Me.Panel9.TabIndex = 36
        '
        'RadioButton_DHWS_1
        '
        Me.RadioButton_DHWS_1.AutoSize = True
        Me.RadioButton_DHWS_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_DHWS_1.Checked = True
        Me.RadioButton_DHWS_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_DHWS_1.Name = "RadioButton_DHWS_1"
        Me.RadioButton_DHWS_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_DHWS_1.TabIndex = 33
        Me.RadioButton_DHWS_1.TabStop = True
        Me.RadioButton_DHWS_1.UseVisualStyleBackColor = True
        '
        'RadioButton_DHWS_2
        '
        Me.RadioButton_DHWS_2.AutoSize = True
        Me.RadioButton_DHWS_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_DHWS_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_DHWS_2.Name = "RadioButton_DHWS_2"
        Me.RadioButton_DHWS_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_DHWS_2.TabIndex = 32
        Me.RadioButton_DHWS_2.UseVisualStyleBackColor = True
        '
        'RadioButton_DHWS_3
        '
        Me.RadioButton_DHWS_3.AutoSize = True
        Me.RadioButton_DHWS_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_DHWS_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_DHWS_3.Name = "RadioButton_DHWS_3"
        Me.RadioButton_DHWS_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_DHWS_3.TabIndex = 31
        Me.RadioButton_DHWS_3.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel10, 3)
        Me.Panel10.Controls.Add(Me.RadioButton_Small_Power_1)
        Me.Panel10.Controls.Add(Me.RadioButton_Small_Power_2)
        Me.Panel10.Controls.Add(Me.RadioButton_Small_Power_3)
        Me.Panel10.Location = New System.Drawing.Point(285, 140)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(134, 20)
        Me.Panel10.TabIndex = 37
        '
        'RadioButton_Small_Power_1
        '
        Me.RadioButton_Small_Power_1.AutoSize = True
        Me.RadioButton_Small_Power_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Small_Power_1.Checked = True
        Me.RadioButton_Small_Power_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_Small_Power_1.Name = "RadioButton_Small_Power_1"
        Me.RadioButton_Small_Power_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Small_Power_1.TabIndex = 33
        Me.RadioButton_Small_Power_1.TabStop = True
        Me.RadioButton_Small_Power_1.UseVisualStyleBackColor = True
        '
        'RadioButton_Small_Power_2
        '
        Me.RadioButton_Small_Power_2.AutoSize = True
        Me.RadioButton_Small_Power_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Small_Power_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_Small_Power_2.Name = "RadioButton_Small_Power_2"
        Me.RadioButton_Small_Power_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Small_Power_2.TabIndex = 32
        Me.RadioButton_Small_Power_2.UseVisualStyleBackColor = True
        '
        'RadioButton_Small_Power_3
        '
        Me.RadioButton_Small_Power_3.AutoSize = True
        Me.RadioButton_Small_Power_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Small_Power_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_Small_Power_3.Name = "RadioButton_Small_Power_3"
        Me.RadioButton_Small_Power_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Small_Power_3.TabIndex = 31
        Me.RadioButton_Small_Power_3.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel12, 3)
        Me.Panel12.Controls.Add(Me.RadioButton_Pools_1)
        Me.Panel12.Controls.Add(Me.RadioButton_Pools_2)
        Me.Panel12.Controls.Add(Me.RadioButton_Pools_3)
        Me.Panel12.Location = New System.Drawing.Point(285, 180)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(134, 20)
        Me.Panel12.TabIndex = 39
        '
        'RadioButton_Pools_1
        '
        Me.RadioButton_Pools_1.AutoSize = True
        Me.RadioButton_Pools_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Pools_1.Checked = True
        Me.RadioButton_Pools_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_Pools_1.Name = "RadioButton_Pools_1"
        Me.RadioButton_Pools_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Pools_1.TabIndex = 33
        Me.RadioButton_Pools_1.TabStop = True
        Me.RadioButton_Pools_1.UseVisualStyleBackColor = True
        '
        'RadioButton_Pools_2
        '
        Me.RadioButton_Pools_2.AutoSize = True
        Me.RadioButton_Pools_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Pools_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_Pools_2.Name = "RadioButton_Pools_2"
        Me.RadioButton_Pools_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Pools_2.TabIndex = 32
        Me.RadioButton_Pools_2.UseVisualStyleBackColor = True
        '
        'RadioButton_Pools_3
        '
        Me.RadioButton_Pools_3.AutoSize = True
        Me.RadioButton_Pools_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Pools_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_Pools_3.Name = "RadioButton_Pools_3"
        Me.RadioButton_Pools_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Pools_3.TabIndex = 31
        Me.RadioButton_Pools_3.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel13, 3)
        Me.Panel13.Controls.Add(Me.RadioButton_Catering_1)
        Me.Panel13.Controls.Add(Me.RadioButton_Catering_2)
        Me.Panel13.Controls.Add(Me.RadioButton_Catering_3)
        Me.Panel13.Location = New System.Drawing.Point(285, 200)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(134, 20)
        Me.Panel13.TabIndex = 40
        '
        'RadioButton_Catering_1
        '
        Me.RadioButton_Catering_1.AutoSize = True
        Me.RadioButton_Catering_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Catering_1.Checked = True
        Me.RadioButton_Catering_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_Catering_1.Name = "RadioButton_Catering_1"
        Me.RadioButton_Catering_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Catering_1.TabIndex = 33
        Me.RadioButton_Catering_1.TabStop = True
        Me.RadioButton_Catering_1.UseVisualStyleBackColor = True
        '
        'RadioButton_Catering_2
        '
        Me.RadioButton_Catering_2.AutoSize = True
        Me.RadioButton_Catering_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Catering_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_Catering_2.Name = "RadioButton_Catering_2"
        Me.RadioButton_Catering_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Catering_2.TabIndex = 32
        Me.RadioButton_Catering_2.UseVisualStyleBackColor = True
        '
        'RadioButton_Catering_3
        '
        Me.RadioButton_Catering_3.AutoSize = True
        Me.RadioButton_Catering_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Catering_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_Catering_3.Name = "RadioButton_Catering_3"
        Me.RadioButton_Catering_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Catering_3.TabIndex = 31
        Me.RadioButton_Catering_3.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel15, 3)
        Me.Panel15.Controls.Add(Me.RadioButton_Steam_Boiler_1)
        Me.Panel15.Controls.Add(Me.RadioButton_Steam_Boiler_2)
        Me.Panel15.Controls.Add(Me.RadioButton_Steam_Boiler_3)
        Me.Panel15.Location = New System.Drawing.Point(285, 220)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(134, 20)
        Me.Panel15.TabIndex = 42
        '
        'RadioButton_Steam_Boiler_1
        '
        Me.RadioButton_Steam_Boiler_1.AutoSize = True
        Me.RadioButton_Steam_Boiler_1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Steam_Boiler_1.Checked = True
        Me.RadioButton_Steam_Boiler_1.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton_Steam_Boiler_1.Name = "RadioButton_Steam_Boiler_1"
        Me.RadioButton_Steam_Boiler_1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Steam_Boiler_1.TabIndex = 33
        Me.RadioButton_Steam_Boiler_1.TabStop = True
        Me.RadioButton_Steam_Boiler_1.UseVisualStyleBackColor = True
        '
        'RadioButton_Steam_Boiler_2
        '
        Me.RadioButton_Steam_Boiler_2.AutoSize = True
        Me.RadioButton_Steam_Boiler_2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Steam_Boiler_2.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton_Steam_Boiler_2.Name = "RadioButton_Steam_Boiler_2"
        Me.RadioButton_Steam_Boiler_2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Steam_Boiler_2.TabIndex = 32
        Me.RadioButton_Steam_Boiler_2.UseVisualStyleBackColor = True
        '
        'RadioButton_Steam_Boiler_3
        '
        Me.RadioButton_Steam_Boiler_3.AutoSize = True
        Me.RadioButton_Steam_Boiler_3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Steam_Boiler_3.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton_Steam_Boiler_3.Name = "RadioButton_Steam_Boiler_3"
        Me.RadioButton_Steam_Boiler_3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_Steam_Boiler_3.TabIndex = 31
        Me.RadioButton_Steam_Boiler_3.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel14, 3)
        Me.Panel14.Controls.Add(Me.RadioButton34)
        Me.Panel14.Controls.Add(Me.RadioButton35)
        Me.Panel14.Controls.Add(Me.RadioButton36)
        Me.Panel14.Location = New System.Drawing.Point(285, 240)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(134, 20)
        Me.Panel14.TabIndex = 41
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton34.Checked = True
        Me.RadioButton34.Location = New System.Drawing.Point(59, 3)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton34.TabIndex = 33
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton35.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton35.TabIndex = 32
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton36.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton36.TabIndex = 31
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.Location = New System.Drawing.Point(6, 7)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(120, 13)
        Me.lbl2.TabIndex = 12
        Me.lbl2.Text = "Background Information"
        '
        'TabPageB
        '
        Me.TabPageB.Controls.Add(Me.PB)
        Me.TabPageB.Controls.Add(Me.Label1)
        Me.TabPageB.Location = New System.Drawing.Point(4, 22)
        Me.TabPageB.Name = "TabPageB"
        Me.TabPageB.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageB.Size = New System.Drawing.Size(721, 508)
        Me.TabPageB.TabIndex = 1
        Me.TabPageB.Tag = "B"
        Me.TabPageB.Text = "Operation And Management"
        Me.TabPageB.UseVisualStyleBackColor = True
        '
        'PB
        '
        Me.PB.AutoScroll = True
        Me.PB.AutoSize = True
        Me.PB.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PB.Location = New System.Drawing.Point(6, 23)
        Me.PB.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(709, 474)
        Me.PB.TabIndex = 21
        Me.PB.WrapContents = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(6, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Operation And Management"
        '
        'TabPageC
        '
        Me.TabPageC.Controls.Add(Me.PC)
        Me.TabPageC.Controls.Add(Me.Label5)
        Me.TabPageC.Location = New System.Drawing.Point(4, 22)
        Me.TabPageC.Name = "TabPageC"
        Me.TabPageC.Size = New System.Drawing.Size(721, 508)
        Me.TabPageC.TabIndex = 2
        Me.TabPageC.Tag = "C"
        Me.TabPageC.Text = "Fabric"
        Me.TabPageC.UseVisualStyleBackColor = True
        '
        'PC
        '
        Me.PC.AutoScroll = True
        Me.PC.AutoSize = True
        Me.PC.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PC.Location = New System.Drawing.Point(6, 23)
        Me.PC.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PC.Name = "PC"
        Me.PC.Size = New System.Drawing.Size(709, 474)
        Me.PC.TabIndex = 21
        Me.PC.WrapContents = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(6, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Building Fabric"
        '
        'TabPageD
        '
        Me.TabPageD.Controls.Add(Me.PD)
        Me.TabPageD.Controls.Add(Me.Label9)
        Me.TabPageD.Location = New System.Drawing.Point(4, 22)
        Me.TabPageD.Name = "TabPageD"
        Me.TabPageD.Size = New System.Drawing.Size(721, 508)
        Me.TabPageD.TabIndex = 3
        Me.TabPageD.Tag = "D"
        Me.TabPageD.Text = "HVAC Controls"
        Me.TabPageD.UseVisualStyleBackColor = True
        '
        'PD
        '
        Me.PD.AutoScroll = True
        Me.PD.AutoSize = True
        Me.PD.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PD.Location = New System.Drawing.Point(6, 23)
        Me.PD.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PD.Name = "PD"
        Me.PD.Size = New System.Drawing.Size(709, 474)
        Me.PD.TabIndex = 21
        Me.PD.WrapContents = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(6, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Control Of HVAC"
        '
        'TabPageE
        '
        Me.TabPageE.Controls.Add(Me.PE)
        Me.TabPageE.Controls.Add(Me.Label14)
        Me.TabPageE.Location = New System.Drawing.Point(4, 22)
        Me.TabPageE.Name = "TabPageE"
        Me.TabPageE.Size = New System.Drawing.Size(721, 508)
        Me.TabPageE.TabIndex = 4
        Me.TabPageE.Tag = "E"
        Me.TabPageE.Text = "Boilers"
        Me.TabPageE.UseVisualStyleBackColor = True
        '
        'PE
        '
        Me.PE.AutoScroll = True
        Me.PE.AutoSize = True
        Me.PE.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PE.Location = New System.Drawing.Point(6, 23)
        Me.PE.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PE.Name = "PE"
        Me.PE.Size = New System.Drawing.Size(709, 474)
        Me.PE.TabIndex = 21
        Me.PE.WrapContents = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(6, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Heating Systems"
        '
        'TabPageF
        '
        Me.TabPageF.Controls.Add(Me.PF)
        Me.TabPageF.Controls.Add(Me.Label18)
        Me.TabPageF.Location = New System.Drawing.Point(4, 22)
        Me.TabPageF.Name = "TabPageF"
        Me.TabPageF.Size = New System.Drawing.Size(721, 508)
        Me.TabPageF.TabIndex = 5
        Me.TabPageF.Tag = "F"
        Me.TabPageF.Text = "Ventilation"
        Me.TabPageF.UseVisualStyleBackColor = True
        '
        'PF
        '
        Me.PF.AutoScroll = True
        Me.PF.AutoSize = True
        Me.PF.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PF.Location = New System.Drawing.Point(6, 23)
        Me.PF.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PF.Name = "PF"
        Me.PF.Size = New System.Drawing.Size(709, 474)
        Me.PF.TabIndex = 21
        Me.PF.WrapContents = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(6, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 13)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Ventilation"
        '
        'TabPageG
        '
        Me.TabPageG.Controls.Add(Me.PG)
        Me.TabPageG.Controls.Add(Me.Label22)
        Me.TabPageG.Location = New System.Drawing.Point(4, 22)
        Me.TabPageG.Name = "TabPageG"
        Me.TabPageG.Size = New System.Drawing.Size(721, 508)
        Me.TabPageG.TabIndex = 6
        Me.TabPageG.Tag = "G"
        Me.TabPageG.Text = "Cooling"
        Me.TabPageG.UseVisualStyleBackColor = True
        '
        'PG
        '
        Me.PG.AutoScroll = True
        Me.PG.AutoSize = True
        Me.PG.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PG.Location = New System.Drawing.Point(6, 23)
        Me.PG.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PG.Name = "PG"
        Me.PG.Size = New System.Drawing.Size(709, 474)
        Me.PG.TabIndex = 21
        Me.PG.WrapContents = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(6, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(122, 13)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Air Conditioning Systems"
        '
        'TabPageH
        '
        Me.TabPageH.Controls.Add(Me.PH)
        Me.TabPageH.Controls.Add(Me.Label26)
        Me.TabPageH.Location = New System.Drawing.Point(4, 22)
        Me.TabPageH.Name = "TabPageH"
        Me.TabPageH.Size = New System.Drawing.Size(721, 508)
        Me.TabPageH.TabIndex = 7
        Me.TabPageH.Tag = "H"
        Me.TabPageH.Text = "Lighting"
        Me.TabPageH.UseVisualStyleBackColor = True
        '
        'PH
        '
        Me.PH.AutoScroll = True
        Me.PH.AutoSize = True
        Me.PH.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PH.Location = New System.Drawing.Point(6, 23)
        Me.PH.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PH.Name = "PH"
        Me.PH.Size = New System.Drawing.Size(709, 474)
        Me.PH.TabIndex = 21
        Me.PH.WrapContents = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(6, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 13)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "Lighting"
        '
        'TabPageJ
        '
        Me.TabPageJ.Controls.Add(Me.PJ)
        Me.TabPageJ.Controls.Add(Me.Label30)
        Me.TabPageJ.Location = New System.Drawing.Point(4, 22)
        Me.TabPageJ.Name = "TabPageJ"
        Me.TabPageJ.Size = New System.Drawing.Size(721, 508)
        Me.TabPageJ.TabIndex = 8
        Me.TabPageJ.Tag = "J"
        Me.TabPageJ.Text = "DHWS"
        Me.TabPageJ.UseVisualStyleBackColor = True
        '
        'PJ
        '
        Me.PJ.AutoScroll = True
        Me.PJ.AutoSize = True
        Me.PJ.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PJ.Location = New System.Drawing.Point(6, 23)
        Me.PJ.MaximumSize = New System.Drawing.Size(709, 493)
        Me.PJ.Name = "PJ"
        Me.PJ.Size = New System.Drawing.Size(709, 474)
        Me.PJ.TabIndex = 21
        Me.PJ.WrapContents = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(6, 7)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(137, 13)
        Me.Label30.TabIndex = 17
        Me.Label30.Text = "Hot Water Service Systems"
        '
        'TabPageK
        '
        Me.TabPageK.Controls.Add(Me.PK)
        Me.TabPageK.Controls.Add(Me.Label34)
        Me.TabPageK.Location = New System.Drawing.Point(4, 22)
        Me.TabPageK.Name = "TabPageK"
        Me.TabPageK.Size = New System.Drawing.Size(721, 508)
        Me.TabPageK.TabIndex = 9
        Me.TabPageK.Tag = "K"
        Me.TabPageK.Text = "Small Power"
        Me.TabPageK.UseVisualStyleBackColor = True
        '
        'PK
        '
        Me.PK.AutoScroll = True
        Me.PK.AutoSize = True
        Me.PK.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PK.Location = New System.Drawing.Point(6, 23)
        Me.PK.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PK.Name = "PK"
        Me.PK.Size = New System.Drawing.Size(709, 474)
        Me.PK.TabIndex = 21
        Me.PK.WrapContents = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(6, 7)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(201, 13)
        Me.Label34.TabIndex = 17
        Me.Label34.Text = "Occupier's Energy Consuming Equipment"
        '
        'TabPageL
        '
        Me.TabPageL.Controls.Add(Me.PL)
        Me.TabPageL.Controls.Add(Me.Label38)
        Me.TabPageL.Location = New System.Drawing.Point(4, 22)
        Me.TabPageL.Name = "TabPageL"
        Me.TabPageL.Size = New System.Drawing.Size(721, 508)
        Me.TabPageL.TabIndex = 10
        Me.TabPageL.Tag = "L"
        Me.TabPageL.Text = "Lifts"
        Me.TabPageL.UseVisualStyleBackColor = True
        '
        'PL
        '
        Me.PL.AutoScroll = True
        Me.PL.AutoSize = True
        Me.PL.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PL.Location = New System.Drawing.Point(6, 23)
        Me.PL.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PL.Name = "PL"
        Me.PL.Size = New System.Drawing.Size(709, 474)
        Me.PL.TabIndex = 21
        Me.PL.WrapContents = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(6, 7)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 13)
        Me.Label38.TabIndex = 17
        Me.Label38.Text = "Lifts And Escalators"
        '
        'TabPageN
        '
        Me.TabPageN.Controls.Add(Me.PN)
        Me.TabPageN.Controls.Add(Me.Label46)
        Me.TabPageN.Location = New System.Drawing.Point(4, 22)
        Me.TabPageN.Name = "TabPageN"
        Me.TabPageN.Size = New System.Drawing.Size(721, 508)
        Me.TabPageN.TabIndex = 12
        Me.TabPageN.Tag = "N"
        Me.TabPageN.Text = "Pools"
        Me.TabPageN.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.AutoScroll = True
        Me.PN.AutoSize = True
        Me.PN.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PN.Location = New System.Drawing.Point(6, 23)
        Me.PN.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(709, 474)
        Me.PN.TabIndex = 21
        Me.PN.WrapContents = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(6, 7)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(83, 13)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "Swimming Pools"
        '
        'TabPageO
        '
        Me.TabPageO.Controls.Add(Me.PO)
        Me.TabPageO.Controls.Add(Me.Label50)
        Me.TabPageO.Location = New System.Drawing.Point(4, 22)
        Me.TabPageO.Name = "TabPageO"
        Me.TabPageO.Size = New System.Drawing.Size(721, 508)
        Me.TabPageO.TabIndex = 13
        Me.TabPageO.Tag = "O"
        Me.TabPageO.Text = "Catering"
        Me.TabPageO.UseVisualStyleBackColor = True
        '
        'PO
        '
        Me.PO.AutoScroll = True
        Me.PO.AutoSize = True
        Me.PO.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PO.Location = New System.Drawing.Point(6, 23)
        Me.PO.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PO.Name = "PO"
        Me.PO.Size = New System.Drawing.Size(709, 474)
        Me.PO.TabIndex = 21
        Me.PO.WrapContents = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Location = New System.Drawing.Point(6, 7)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(46, 13)
        Me.Label50.TabIndex = 17
        Me.Label50.Text = "Catering"
        '
        'TabPageP
        '
        Me.TabPageP.Controls.Add(Me.PP)
        Me.TabPageP.Controls.Add(Me.Label54)
        Me.TabPageP.Location = New System.Drawing.Point(4, 22)
        Me.TabPageP.Name = "TabPageP"
        Me.TabPageP.Size = New System.Drawing.Size(721, 508)
        Me.TabPageP.TabIndex = 14
        Me.TabPageP.Tag = "P"
        Me.TabPageP.Text = "Steam Boilers"
        Me.TabPageP.UseVisualStyleBackColor = True
        '
        'PP
        '
        Me.PP.AutoScroll = True
        Me.PP.AutoSize = True
        Me.PP.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PP.Location = New System.Drawing.Point(6, 23)
        Me.PP.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PP.Name = "PP"
        Me.PP.Size = New System.Drawing.Size(709, 474)
        Me.PP.TabIndex = 21
        Me.PP.WrapContents = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Location = New System.Drawing.Point(6, 7)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(108, 13)
        Me.Label54.TabIndex = 17
        Me.Label54.Text = "Steam Boiler Systems"
        '
        'TabPageM
        '
        Me.TabPageM.Controls.Add(Me.PM)
        Me.TabPageM.Controls.Add(Me.Label42)
        Me.TabPageM.Location = New System.Drawing.Point(4, 22)
        Me.TabPageM.Name = "TabPageM"
        Me.TabPageM.Size = New System.Drawing.Size(721, 508)
        Me.TabPageM.TabIndex = 11
        Me.TabPageM.Tag = "M"
        Me.TabPageM.Text = "Alternative Energy"
        Me.TabPageM.UseVisualStyleBackColor = True
        '
        'PM
        '
        Me.PM.AutoScroll = True
        Me.PM.AutoSize = True
        Me.PM.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PM.Location = New System.Drawing.Point(6, 23)
        Me.PM.MaximumSize = New System.Drawing.Size(709, 474)
        Me.PM.Name = "PM"
        Me.PM.Size = New System.Drawing.Size(709, 474)
        Me.PM.TabIndex = 21
        Me.PM.WrapContents = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(6, 7)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(93, 13)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "Alternative Energy"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(11, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(119, 13)
        Me.Label31.TabIndex = 34
        Me.Label31.Text = "1. Internal Environment:"
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Enabled = False
        Me.ComboBox9.Items.AddRange(New Object() {"Natural Ventilation", "Mechanical Ventilation", "Mixed Mode", "Air Conditioning", "Other"})
        Me.ComboBox9.Location = New System.Drawing.Point(174, 23)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox9.TabIndex = 33
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(174, 50)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(228, 20)
        Me.TextBox2.TabIndex = 30
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(11, 53)
        Me.Label36.Margin = New System.Windows.Forms.Padding(3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(153, 13)
        Me.Label36.TabIndex = 22
        Me.Label36.Text = "2. Total Usable Floor Area (m²):"
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"No", "Yes"})
        Me.ComboBox10.Location = New System.Drawing.Point(75, 272)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(135, 21)
        Me.ComboBox10.TabIndex = 23
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"Don't know", "No", "Yes"})
        Me.ComboBox11.Location = New System.Drawing.Point(11, 137)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(666, 21)
        Me.ComboBox11.TabIndex = 27
        Me.ComboBox11.Tag = "1"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(11, 164)
        Me.Label37.Margin = New System.Windows.Forms.Padding(3)
        Me.Label37.MaximumSize = New System.Drawing.Size(666, 26)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(647, 26)
        Me.Label37.TabIndex = 28
        Me.Label37.Text = resources.GetString("Label37.Text")
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"Don't know", "No", "Yes"})
        Me.ComboBox12.Location = New System.Drawing.Point(11, 196)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(666, 21)
        Me.ComboBox12.TabIndex = 29
        Me.ComboBox12.Tag = "1"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(6, 7)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(99, 13)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = "Building Information"
        '
        'advrep1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(915, 641)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "advrep1"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E3i1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageA.ResumeLayout(False)
        Me.TabPageA.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.TabPageB.ResumeLayout(False)
        Me.TabPageB.PerformLayout()
        Me.TabPageC.ResumeLayout(False)
        Me.TabPageC.PerformLayout()
        Me.TabPageD.ResumeLayout(False)
        Me.TabPageD.PerformLayout()
        Me.TabPageE.ResumeLayout(False)
        Me.TabPageE.PerformLayout()
        Me.TabPageF.ResumeLayout(False)
        Me.TabPageF.PerformLayout()
        Me.TabPageG.ResumeLayout(False)
        Me.TabPageG.PerformLayout()
        Me.TabPageH.ResumeLayout(False)
        Me.TabPageH.PerformLayout()
        Me.TabPageJ.ResumeLayout(False)
        Me.TabPageJ.PerformLayout()
        Me.TabPageK.ResumeLayout(False)
        Me.TabPageK.PerformLayout()
        Me.TabPageL.ResumeLayout(False)
        Me.TabPageL.PerformLayout()
        Me.TabPageN.ResumeLayout(False)
        Me.TabPageN.PerformLayout()
        Me.TabPageO.ResumeLayout(False)
        Me.TabPageO.PerformLayout()
        Me.TabPageP.ResumeLayout(False)
        Me.TabPageP.PerformLayout()
        Me.TabPageM.ResumeLayout(False)
        Me.TabPageM.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
