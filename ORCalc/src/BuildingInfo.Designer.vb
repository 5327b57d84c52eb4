<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuildingInfo
    Inherits MyForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BuildingInfo))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.grpSpecific = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox_AR_General_Building_Description = New System.Windows.Forms.TextBox()
        Me.Button_Prev = New CustContLib.StateButton()
        Me.Button_Next = New CustContLib.StateButton()
        Me.CalPopUP = New CustContLib.CalendarPopUP()
        Me.grpDates = New System.Windows.Forms.GroupBox()
        Me.Button_Set_Inspection_Date = New System.Windows.Forms.Button()
        Me.MaskedTextBox_Inspection_Date = New System.Windows.Forms.MaskedTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.grpSummary = New System.Windows.Forms.GroupBox()
        Me.TextBox_AR_Benchmarks = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox_Fuel_Qty3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Fuel_Qty2 = New System.Windows.Forms.TextBox()
        Me.ComboBox_FuelType_2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FuelType_3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_FuelType_1 = New System.Windows.Forms.ComboBox()
        Me.TextBox_Fuel_Qty1 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox_AR_Separables = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox_AR_OSR = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox_AR_TUFA = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.grpSource = New System.Windows.Forms.GroupBox()
        Me.Button_LocateDEC_Input = New CustContLib.StateButton()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.GroupBox_Comment = New System.Windows.Forms.GroupBox()
        Me.Label_Comment = New System.Windows.Forms.Label()
        Me.Panel7.SuspendLayout()
        Me.grpSpecific.SuspendLayout()
        Me.grpDates.SuspendLayout()
        Me.grpSummary.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.grpSource.SuspendLayout()
        Me.GroupBox_Comment.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.grpSpecific)
        Me.Panel7.Controls.Add(Me.Button_Prev)
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.CalPopUP)
        Me.Panel7.Controls.Add(Me.grpDates)
        Me.Panel7.Controls.Add(Me.grpSummary)
        Me.Panel7.Controls.Add(Me.grpSource)
        Me.Panel7.Controls.Add(Me.GroupBox_Comment)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(850, 630)
        Me.Panel7.TabIndex = 7
        '
        'grpSpecific
        '
        Me.grpSpecific.Controls.Add(Me.Label45)
        Me.grpSpecific.Controls.Add(Me.TextBox_AR_General_Building_Description)
        Me.grpSpecific.ForeColor = System.Drawing.Color.Black
        Me.grpSpecific.Location = New System.Drawing.Point(13, 459)
        Me.grpSpecific.Name = "grpSpecific"
        Me.grpSpecific.Size = New System.Drawing.Size(718, 83)
        Me.grpSpecific.TabIndex = 109
        Me.grpSpecific.TabStop = False
        Me.grpSpecific.Text = "Specific Information"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(12, 18)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(103, 13)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "Building Description:"
        '
        'TextBox_AR_General_Building_Description
        '
        Me.TextBox_AR_General_Building_Description.Location = New System.Drawing.Point(218, 15)
        Me.TextBox_AR_General_Building_Description.Multiline = True
        Me.TextBox_AR_General_Building_Description.Name = "TextBox_AR_General_Building_Description"
        Me.TextBox_AR_General_Building_Description.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_AR_General_Building_Description.Size = New System.Drawing.Size(489, 60)
        Me.TextBox_AR_General_Building_Description.TabIndex = 11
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
        Me.Button_Prev.TabIndex = 108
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
        Me.Button_Next.TabIndex = 107
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'CalPopUP
        '
        Me.CalPopUP.Location = New System.Drawing.Point(371, 10)
        Me.CalPopUP.Name = "CalPopUP"
        Me.CalPopUP.Size = New System.Drawing.Size(238, 196)
        Me.CalPopUP.TabIndex = 106
        Me.CalPopUP.Visible = False
        '
        'grpDates
        '
        Me.grpDates.BackColor = System.Drawing.Color.Transparent
        Me.grpDates.Controls.Add(Me.Button_Set_Inspection_Date)
        Me.grpDates.Controls.Add(Me.MaskedTextBox_Inspection_Date)
        Me.grpDates.Controls.Add(Me.Label21)
        Me.grpDates.ForeColor = System.Drawing.Color.Black
        Me.grpDates.Location = New System.Drawing.Point(13, 86)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(330, 54)
        Me.grpDates.TabIndex = 1
        Me.grpDates.TabStop = False
        Me.grpDates.Text = "Advisory Report Dates"
        '
        'Button_Set_Inspection_Date
        '
        Me.Button_Set_Inspection_Date.Image = My.Resources.Resources.Calendar_scheduleHS
        Me.Button_Set_Inspection_Date.Location = New System.Drawing.Point(294, 19)
        Me.Button_Set_Inspection_Date.Name = "Button_Set_Inspection_Date"
        Me.Button_Set_Inspection_Date.Size = New System.Drawing.Size(23, 23)
        Me.Button_Set_Inspection_Date.TabIndex = 2
        Me.Button_Set_Inspection_Date.UseVisualStyleBackColor = True
        '
        'MaskedTextBox_Inspection_Date
        '
        Me.MaskedTextBox_Inspection_Date.Enabled = False
        Me.MaskedTextBox_Inspection_Date.Location = New System.Drawing.Point(218, 21)
        Me.MaskedTextBox_Inspection_Date.Mask = "00/00/0000"
        Me.MaskedTextBox_Inspection_Date.Name = "MaskedTextBox_Inspection_Date"
        Me.MaskedTextBox_Inspection_Date.Size = New System.Drawing.Size(68, 20)
        Me.MaskedTextBox_Inspection_Date.TabIndex = 1
        Me.MaskedTextBox_Inspection_Date.ValidatingType = GetType(Date)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Inspection Date:"
        '
        'grpSummary
        '
        Me.grpSummary.BackColor = System.Drawing.Color.Transparent
        Me.grpSummary.Controls.Add(Me.TextBox_AR_Benchmarks)
        Me.grpSummary.Controls.Add(Me.Label32)
        Me.grpSummary.Controls.Add(Me.Label44)
        Me.grpSummary.Controls.Add(Me.Label43)
        Me.grpSummary.Controls.Add(Me.TableLayoutPanel2)
        Me.grpSummary.Controls.Add(Me.Label33)
        Me.grpSummary.Controls.Add(Me.TextBox_AR_Separables)
        Me.grpSummary.Controls.Add(Me.Label41)
        Me.grpSummary.Controls.Add(Me.TextBox_AR_OSR)
        Me.grpSummary.Controls.Add(Me.Label40)
        Me.grpSummary.Controls.Add(Me.TextBox_AR_TUFA)
        Me.grpSummary.Controls.Add(Me.Label16)
        Me.grpSummary.Enabled = False
        Me.grpSummary.ForeColor = System.Drawing.Color.Black
        Me.grpSummary.Location = New System.Drawing.Point(13, 146)
        Me.grpSummary.Name = "grpSummary"
        Me.grpSummary.Size = New System.Drawing.Size(718, 307)
        Me.grpSummary.TabIndex = 2
        Me.grpSummary.TabStop = False
        Me.grpSummary.Text = "Building Information Summary"
        '
        'TextBox_AR_Benchmarks
        '
        Me.TextBox_AR_Benchmarks.Location = New System.Drawing.Point(218, 278)
        Me.TextBox_AR_Benchmarks.Name = "TextBox_AR_Benchmarks"
        Me.TextBox_AR_Benchmarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_AR_Benchmarks.Size = New System.Drawing.Size(489, 20)
        Me.TextBox_AR_Benchmarks.TabIndex = 13
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 281)
        Me.Label32.Margin = New System.Windows.Forms.Padding(3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(85, 13)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Building Type(s):"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(368, 178)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(129, 13)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "Quantity Used (kWh):"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(215, 178)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(67, 13)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "Fuel Type:"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.43299!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.56701!))
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Fuel_Qty3, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Fuel_Qty2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox_FuelType_2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox_FuelType_3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox_FuelType_1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Fuel_Qty1, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(218, 196)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(388, 79)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'TextBox_Fuel_Qty3
        '
        Me.TextBox_Fuel_Qty3.Enabled = False
        Me.TextBox_Fuel_Qty3.Location = New System.Drawing.Point(153, 52)
        Me.TextBox_Fuel_Qty3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_Fuel_Qty3.Name = "TextBox_Fuel_Qty3"
        Me.TextBox_Fuel_Qty3.Size = New System.Drawing.Size(125, 20)
        Me.TextBox_Fuel_Qty3.TabIndex = 5
        '
        'TextBox_Fuel_Qty2
        '
        Me.TextBox_Fuel_Qty2.Enabled = False
        Me.TextBox_Fuel_Qty2.Location = New System.Drawing.Point(153, 26)
        Me.TextBox_Fuel_Qty2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_Fuel_Qty2.Name = "TextBox_Fuel_Qty2"
        Me.TextBox_Fuel_Qty2.Size = New System.Drawing.Size(125, 20)
        Me.TextBox_Fuel_Qty2.TabIndex = 3
        '
        'ComboBox_FuelType_2
        '
        Me.ComboBox_FuelType_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FuelType_2.Items.AddRange(New Object() {"Electricity", "Natural Gas", "LPG", "Biogas", "Oil", "Coal", "Anthracite", "Smokeless Fuel", "Biomass", "Other", "District Heating", "District Cooling", "Not used"})
        Me.ComboBox_FuelType_2.Location = New System.Drawing.Point(0, 26)
        Me.ComboBox_FuelType_2.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_FuelType_2.Name = "ComboBox_FuelType_2"
        Me.ComboBox_FuelType_2.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox_FuelType_2.TabIndex = 2
        '
        'ComboBox_FuelType_3
        '
        Me.ComboBox_FuelType_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FuelType_3.Items.AddRange(New Object() {"Electricity", "Natural Gas", "LPG", "Biogas", "Oil", "Coal", "Anthracite", "Smokeless Fuel", "Biomass", "Other", "District Heating", "District Cooling", "Not used"})
        Me.ComboBox_FuelType_3.Location = New System.Drawing.Point(0, 52)
        Me.ComboBox_FuelType_3.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_FuelType_3.Name = "ComboBox_FuelType_3"
        Me.ComboBox_FuelType_3.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox_FuelType_3.TabIndex = 4
        '
        'ComboBox_FuelType_1
        '
        Me.ComboBox_FuelType_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FuelType_1.Items.AddRange(New Object() {"Electricity", "Natural Gas", "LPG", "Biogas", "Oil", "Coal", "Anthracite", "Smokeless Fuel", "Biomass", "Other", "District Heating", "District Cooling", "Not used"})
        Me.ComboBox_FuelType_1.Location = New System.Drawing.Point(0, 0)
        Me.ComboBox_FuelType_1.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox_FuelType_1.Name = "ComboBox_FuelType_1"
        Me.ComboBox_FuelType_1.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox_FuelType_1.TabIndex = 0
        '
        'TextBox_Fuel_Qty1
        '
        Me.TextBox_Fuel_Qty1.Enabled = False
        Me.TextBox_Fuel_Qty1.Location = New System.Drawing.Point(153, 0)
        Me.TextBox_Fuel_Qty1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_Fuel_Qty1.Name = "TextBox_Fuel_Qty1"
        Me.TextBox_Fuel_Qty1.Size = New System.Drawing.Size(125, 20)
        Me.TextBox_Fuel_Qty1.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(12, 178)
        Me.Label33.Margin = New System.Windows.Forms.Padding(3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(62, 13)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "Fuel Types:"
        '
        'TextBox_AR_Separables
        '
        Me.TextBox_AR_Separables.Location = New System.Drawing.Point(218, 109)
        Me.TextBox_AR_Separables.Multiline = True
        Me.TextBox_AR_Separables.Name = "TextBox_AR_Separables"
        Me.TextBox_AR_Separables.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_AR_Separables.Size = New System.Drawing.Size(489, 60)
        Me.TextBox_AR_Separables.TabIndex = 5
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 112)
        Me.Label41.Margin = New System.Windows.Forms.Padding(3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(178, 13)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Separable Energy Uses Discounted:"
        '
        'TextBox_AR_OSR
        '
        Me.TextBox_AR_OSR.Location = New System.Drawing.Point(218, 43)
        Me.TextBox_AR_OSR.Multiline = True
        Me.TextBox_AR_OSR.Name = "TextBox_AR_OSR"
        Me.TextBox_AR_OSR.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_AR_OSR.Size = New System.Drawing.Size(489, 60)
        Me.TextBox_AR_OSR.TabIndex = 3
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(12, 46)
        Me.Label40.Margin = New System.Windows.Forms.Padding(3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(180, 13)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "On-Site Renewable Energy Sources:"
        '
        'TextBox_AR_TUFA
        '
        Me.TextBox_AR_TUFA.Location = New System.Drawing.Point(218, 17)
        Me.TextBox_AR_TUFA.Name = "TextBox_AR_TUFA"
        Me.TextBox_AR_TUFA.Size = New System.Drawing.Size(140, 20)
        Me.TextBox_AR_TUFA.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 20)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(141, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Total Usable Floor Area (m²):"
        '
        'grpSource
        '
        Me.grpSource.BackColor = System.Drawing.Color.Transparent
        Me.grpSource.Controls.Add(Me.Button_LocateDEC_Input)
        Me.grpSource.Controls.Add(Me.lblMode)
        Me.grpSource.ForeColor = System.Drawing.Color.Black
        Me.grpSource.Location = New System.Drawing.Point(13, 10)
        Me.grpSource.Name = "grpSource"
        Me.grpSource.Size = New System.Drawing.Size(330, 70)
        Me.grpSource.TabIndex = 0
        Me.grpSource.TabStop = False
        Me.grpSource.Text = "Building Information Data"
        '
        'Button_LocateDEC_Input
        '
        Me.Button_LocateDEC_Input.DefaultImgage = My.Resources.Resources._077_AddFile_16x16_72
        Me.Button_LocateDEC_Input.DisabledImage = My.Resources.Resources.WarningHS
        Me.Button_LocateDEC_Input.Image = My.Resources.Resources._077_AddFile_16x16_72
        Me.Button_LocateDEC_Input.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_LocateDEC_Input.Location = New System.Drawing.Point(218, 25)
        Me.Button_LocateDEC_Input.Name = "Button_LocateDEC_Input"
        Me.Button_LocateDEC_Input.Size = New System.Drawing.Size(99, 25)
        Me.Button_LocateDEC_Input.TabIndex = 111
        Me.Button_LocateDEC_Input.Text = "Import Data"
        Me.Button_LocateDEC_Input.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_LocateDEC_Input.UseVisualStyleBackColor = True
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Location = New System.Drawing.Point(12, 31)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(192, 13)
        Me.lblMode.TabIndex = 110
        Me.lblMode.Text = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
        '
        'GroupBox_Comment
        '
        Me.GroupBox_Comment.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Comment.Controls.Add(Me.Label_Comment)
        Me.GroupBox_Comment.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_Comment.Location = New System.Drawing.Point(12, 544)
        Me.GroupBox_Comment.Name = "GroupBox_Comment"
        Me.GroupBox_Comment.Size = New System.Drawing.Size(824, 74)
        Me.GroupBox_Comment.TabIndex = 3
        Me.GroupBox_Comment.TabStop = False
        Me.GroupBox_Comment.Text = "Comments"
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
        'BuildingInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(909, 693)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BuildingInfo"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E3i0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.grpSpecific.ResumeLayout(False)
        Me.grpSpecific.PerformLayout()
        Me.grpDates.ResumeLayout(False)
        Me.grpDates.PerformLayout()
        Me.grpSummary.ResumeLayout(False)
        Me.grpSummary.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.grpSource.ResumeLayout(False)
        Me.grpSource.PerformLayout()
        Me.GroupBox_Comment.ResumeLayout(False)
        Me.GroupBox_Comment.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Comment As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Comment As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents grpSource As System.Windows.Forms.GroupBox
    Friend WithEvents grpSummary As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_AR_Benchmarks As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents TextBox_AR_General_Building_Description As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TextBox_Fuel_Qty3 As TextBox
    Friend WithEvents TextBox_Fuel_Qty2 As TextBox
    Friend WithEvents ComboBox_FuelType_1 As ComboBox
    Friend WithEvents ComboBox_FuelType_2 As ComboBox
    Friend WithEvents ComboBox_FuelType_3 As ComboBox
    Friend WithEvents TextBox_Fuel_Qty1 As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents TextBox_AR_Separables As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents TextBox_AR_OSR As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents TextBox_AR_TUFA As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents grpDates As GroupBox
    Friend WithEvents Button_Set_Inspection_Date As Button
    Friend WithEvents MaskedTextBox_Inspection_Date As MaskedTextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents CalPopUP As CustContLib.CalendarPopUP
    Friend WithEvents Button_Next As CustContLib.StateButton
    Friend WithEvents Button_Prev As CustContLib.StateButton
    Friend WithEvents grpSpecific As GroupBox
    Friend WithEvents lblMode As Label
    Friend WithEvents Button_LocateDEC_Input As CustContLib.StateButton
End Class
