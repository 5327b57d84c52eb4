<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class decpg9_CO2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(decpg9_CO2))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_Next = New CustContLib.StateButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_Electric_CO2_D = New System.Windows.Forms.TextBox()
        Me.TextBox_NaturalGas_CO2_D = New System.Windows.Forms.TextBox()
        Me.TextBox_LPG_CO2_D = New System.Windows.Forms.TextBox()
        Me.TextBox_Biogas_CO2_D = New System.Windows.Forms.TextBox()
        Me.TextBox_DistrictHeating_CO2_D = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox_Other_CO2_D = New System.Windows.Forms.TextBox()
        Me.lblOther_D = New System.Windows.Forms.Label()
        Me.TextBox_Biomass_CO2_D = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox_SmokelessFuel_CO2_D = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox_Anthracite_CO2_D = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox_Coal_CO2_D = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox_Oil_CO2_D = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox_Electric_CO2 = New System.Windows.Forms.TextBox()
        Me.TextBox_NaturalGas_CO2 = New System.Windows.Forms.TextBox()
        Me.TextBox_LPG_CO2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Biogas_CO2 = New System.Windows.Forms.TextBox()
        Me.TextBox_DistrictCooling_CO2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_DistrictHeating_CO2 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox_Other_CO2 = New System.Windows.Forms.TextBox()
        Me.lblOther = New System.Windows.Forms.Label()
        Me.TextBox_Biomass_CO2 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox_SmokelessFuel_CO2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox_Anthracite_CO2 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox_Coal_CO2 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox_Oil_CO2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblOtherFactor = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_CO2factor_Other = New System.Windows.Forms.TextBox()
        Me.TextBox_CO2factor_DistrictCooling = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_CO2factor_DistrictHeating = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = Global.ORCalc.My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.GroupBox6)
        Me.Panel7.Controls.Add(Me.GroupBox2)
        Me.Panel7.Controls.Add(Me.GroupBox5)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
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
        Me.Button_Next.TabIndex = 62
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(10, 272)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(600, 122)
        Me.GroupBox6.TabIndex = 61
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "On-Site Renewables CO2 Displacement (Tonnes CO2/year)"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Electric_CO2_D, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_NaturalGas_CO2_D, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_LPG_CO2_D, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Biogas_CO2_D, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_DistrictHeating_CO2_D, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Other_CO2_D, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblOther_D, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Biomass_CO2_D, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_SmokelessFuel_CO2_D, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Anthracite_CO2_D, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Coal_CO2_D, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label24, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox_Oil_CO2_D, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label27, 2, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(15, 19)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(571, 93)
        Me.TableLayoutPanel3.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 22)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "LPG"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 22)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Electricity"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 22)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Natural Gas"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(4, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 22)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Biogas"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Electric_CO2_D
        '
        Me.TextBox_Electric_CO2_D.AcceptsReturn = True
        Me.TextBox_Electric_CO2_D.AcceptsTab = True
        Me.TextBox_Electric_CO2_D.Enabled = False
        Me.TextBox_Electric_CO2_D.Location = New System.Drawing.Point(103, 2)
        Me.TextBox_Electric_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Electric_CO2_D.Name = "TextBox_Electric_CO2_D"
        Me.TextBox_Electric_CO2_D.ReadOnly = True
        Me.TextBox_Electric_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Electric_CO2_D.TabIndex = 20
        Me.TextBox_Electric_CO2_D.TabStop = False
        Me.TextBox_Electric_CO2_D.Text = "0.000"
        '
        'TextBox_NaturalGas_CO2_D
        '
        Me.TextBox_NaturalGas_CO2_D.AcceptsReturn = True
        Me.TextBox_NaturalGas_CO2_D.AcceptsTab = True
        Me.TextBox_NaturalGas_CO2_D.Enabled = False
        Me.TextBox_NaturalGas_CO2_D.Location = New System.Drawing.Point(103, 25)
        Me.TextBox_NaturalGas_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_NaturalGas_CO2_D.Name = "TextBox_NaturalGas_CO2_D"
        Me.TextBox_NaturalGas_CO2_D.ReadOnly = True
        Me.TextBox_NaturalGas_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_NaturalGas_CO2_D.TabIndex = 29
        Me.TextBox_NaturalGas_CO2_D.TabStop = False
        Me.TextBox_NaturalGas_CO2_D.Text = "0.000"
        '
        'TextBox_LPG_CO2_D
        '
        Me.TextBox_LPG_CO2_D.AcceptsReturn = True
        Me.TextBox_LPG_CO2_D.AcceptsTab = True
        Me.TextBox_LPG_CO2_D.Enabled = False
        Me.TextBox_LPG_CO2_D.Location = New System.Drawing.Point(103, 48)
        Me.TextBox_LPG_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_LPG_CO2_D.Name = "TextBox_LPG_CO2_D"
        Me.TextBox_LPG_CO2_D.ReadOnly = True
        Me.TextBox_LPG_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_LPG_CO2_D.TabIndex = 30
        Me.TextBox_LPG_CO2_D.TabStop = False
        Me.TextBox_LPG_CO2_D.Text = "0.000"
        '
        'TextBox_Biogas_CO2_D
        '
        Me.TextBox_Biogas_CO2_D.AcceptsReturn = True
        Me.TextBox_Biogas_CO2_D.AcceptsTab = True
        Me.TextBox_Biogas_CO2_D.Enabled = False
        Me.TextBox_Biogas_CO2_D.Location = New System.Drawing.Point(103, 71)
        Me.TextBox_Biogas_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Biogas_CO2_D.Name = "TextBox_Biogas_CO2_D"
        Me.TextBox_Biogas_CO2_D.ReadOnly = True
        Me.TextBox_Biogas_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Biogas_CO2_D.TabIndex = 31
        Me.TextBox_Biogas_CO2_D.TabStop = False
        Me.TextBox_Biogas_CO2_D.Text = "0.000"
        '
        'TextBox_DistrictHeating_CO2_D
        '
        Me.TextBox_DistrictHeating_CO2_D.AcceptsReturn = True
        Me.TextBox_DistrictHeating_CO2_D.AcceptsTab = True
        Me.TextBox_DistrictHeating_CO2_D.Enabled = False
        Me.TextBox_DistrictHeating_CO2_D.Location = New System.Drawing.Point(483, 48)
        Me.TextBox_DistrictHeating_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_DistrictHeating_CO2_D.Name = "TextBox_DistrictHeating_CO2_D"
        Me.TextBox_DistrictHeating_CO2_D.ReadOnly = True
        Me.TextBox_DistrictHeating_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_DistrictHeating_CO2_D.TabIndex = 37
        Me.TextBox_DistrictHeating_CO2_D.TabStop = False
        Me.TextBox_DistrictHeating_CO2_D.Text = "0.000"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(384, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 22)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "District Heating"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Other_CO2_D
        '
        Me.TextBox_Other_CO2_D.AcceptsReturn = True
        Me.TextBox_Other_CO2_D.AcceptsTab = True
        Me.TextBox_Other_CO2_D.Enabled = False
        Me.TextBox_Other_CO2_D.Location = New System.Drawing.Point(483, 25)
        Me.TextBox_Other_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Other_CO2_D.Name = "TextBox_Other_CO2_D"
        Me.TextBox_Other_CO2_D.ReadOnly = True
        Me.TextBox_Other_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Other_CO2_D.TabIndex = 42
        Me.TextBox_Other_CO2_D.TabStop = False
        Me.TextBox_Other_CO2_D.Text = "0.000"
        '
        'lblOther_D
        '
        Me.lblOther_D.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOther_D.AutoSize = True
        Me.lblOther_D.Location = New System.Drawing.Point(384, 24)
        Me.lblOther_D.Name = "lblOther_D"
        Me.lblOther_D.Size = New System.Drawing.Size(94, 22)
        Me.lblOther_D.TabIndex = 40
        Me.lblOther_D.Text = "Other"
        Me.lblOther_D.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Biomass_CO2_D
        '
        Me.TextBox_Biomass_CO2_D.AcceptsReturn = True
        Me.TextBox_Biomass_CO2_D.AcceptsTab = True
        Me.TextBox_Biomass_CO2_D.Enabled = False
        Me.TextBox_Biomass_CO2_D.Location = New System.Drawing.Point(483, 2)
        Me.TextBox_Biomass_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Biomass_CO2_D.Name = "TextBox_Biomass_CO2_D"
        Me.TextBox_Biomass_CO2_D.ReadOnly = True
        Me.TextBox_Biomass_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Biomass_CO2_D.TabIndex = 36
        Me.TextBox_Biomass_CO2_D.TabStop = False
        Me.TextBox_Biomass_CO2_D.Text = "0.000"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(384, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 22)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Biomass"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_SmokelessFuel_CO2_D
        '
        Me.TextBox_SmokelessFuel_CO2_D.AcceptsReturn = True
        Me.TextBox_SmokelessFuel_CO2_D.AcceptsTab = True
        Me.TextBox_SmokelessFuel_CO2_D.Enabled = False
        Me.TextBox_SmokelessFuel_CO2_D.Location = New System.Drawing.Point(293, 71)
        Me.TextBox_SmokelessFuel_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_SmokelessFuel_CO2_D.Name = "TextBox_SmokelessFuel_CO2_D"
        Me.TextBox_SmokelessFuel_CO2_D.ReadOnly = True
        Me.TextBox_SmokelessFuel_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_SmokelessFuel_CO2_D.TabIndex = 35
        Me.TextBox_SmokelessFuel_CO2_D.TabStop = False
        Me.TextBox_SmokelessFuel_CO2_D.Text = "0.000"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(194, 70)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 22)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Smokeless Fuel"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Anthracite_CO2_D
        '
        Me.TextBox_Anthracite_CO2_D.AcceptsReturn = True
        Me.TextBox_Anthracite_CO2_D.AcceptsTab = True
        Me.TextBox_Anthracite_CO2_D.Enabled = False
        Me.TextBox_Anthracite_CO2_D.Location = New System.Drawing.Point(293, 48)
        Me.TextBox_Anthracite_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Anthracite_CO2_D.Name = "TextBox_Anthracite_CO2_D"
        Me.TextBox_Anthracite_CO2_D.ReadOnly = True
        Me.TextBox_Anthracite_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Anthracite_CO2_D.TabIndex = 34
        Me.TextBox_Anthracite_CO2_D.TabStop = False
        Me.TextBox_Anthracite_CO2_D.Text = "0.000"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(194, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 22)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Anthracite"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Coal_CO2_D
        '
        Me.TextBox_Coal_CO2_D.AcceptsReturn = True
        Me.TextBox_Coal_CO2_D.AcceptsTab = True
        Me.TextBox_Coal_CO2_D.Enabled = False
        Me.TextBox_Coal_CO2_D.Location = New System.Drawing.Point(293, 25)
        Me.TextBox_Coal_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Coal_CO2_D.Name = "TextBox_Coal_CO2_D"
        Me.TextBox_Coal_CO2_D.ReadOnly = True
        Me.TextBox_Coal_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Coal_CO2_D.TabIndex = 33
        Me.TextBox_Coal_CO2_D.TabStop = False
        Me.TextBox_Coal_CO2_D.Text = "0.000"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(194, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(94, 22)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "Coal"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Oil_CO2_D
        '
        Me.TextBox_Oil_CO2_D.AcceptsReturn = True
        Me.TextBox_Oil_CO2_D.AcceptsTab = True
        Me.TextBox_Oil_CO2_D.Enabled = False
        Me.TextBox_Oil_CO2_D.Location = New System.Drawing.Point(293, 2)
        Me.TextBox_Oil_CO2_D.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Oil_CO2_D.Name = "TextBox_Oil_CO2_D"
        Me.TextBox_Oil_CO2_D.ReadOnly = True
        Me.TextBox_Oil_CO2_D.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Oil_CO2_D.TabIndex = 32
        Me.TextBox_Oil_CO2_D.TabStop = False
        Me.TextBox_Oil_CO2_D.Text = "0.000"
        '
        'Label27
        '
        Me.Label27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(194, 1)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 22)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "Oil"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(10, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 122)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CO2 Emissions (Tonnes CO2/year)"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Electric_CO2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_NaturalGas_CO2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_LPG_CO2, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Biogas_CO2, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_DistrictCooling_CO2, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_DistrictHeating_CO2, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Other_CO2, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblOther, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Biomass_CO2, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_SmokelessFuel_CO2, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Anthracite_CO2, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Coal_CO2, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox_Oil_CO2, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(15, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(571, 93)
        Me.TableLayoutPanel2.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(94, 22)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "LPG"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 22)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "Electricity"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(94, 22)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Natural Gas"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(4, 70)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(94, 22)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "Biogas"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Electric_CO2
        '
        Me.TextBox_Electric_CO2.AcceptsReturn = True
        Me.TextBox_Electric_CO2.AcceptsTab = True
        Me.TextBox_Electric_CO2.Enabled = False
        Me.TextBox_Electric_CO2.Location = New System.Drawing.Point(103, 2)
        Me.TextBox_Electric_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Electric_CO2.Name = "TextBox_Electric_CO2"
        Me.TextBox_Electric_CO2.ReadOnly = True
        Me.TextBox_Electric_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Electric_CO2.TabIndex = 20
        Me.TextBox_Electric_CO2.TabStop = False
        '
        'TextBox_NaturalGas_CO2
        '
        Me.TextBox_NaturalGas_CO2.AcceptsReturn = True
        Me.TextBox_NaturalGas_CO2.AcceptsTab = True
        Me.TextBox_NaturalGas_CO2.Enabled = False
        Me.TextBox_NaturalGas_CO2.Location = New System.Drawing.Point(103, 25)
        Me.TextBox_NaturalGas_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_NaturalGas_CO2.Name = "TextBox_NaturalGas_CO2"
        Me.TextBox_NaturalGas_CO2.ReadOnly = True
        Me.TextBox_NaturalGas_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_NaturalGas_CO2.TabIndex = 29
        Me.TextBox_NaturalGas_CO2.TabStop = False
        '
        'TextBox_LPG_CO2
        '
        Me.TextBox_LPG_CO2.AcceptsReturn = True
        Me.TextBox_LPG_CO2.AcceptsTab = True
        Me.TextBox_LPG_CO2.Enabled = False
        Me.TextBox_LPG_CO2.Location = New System.Drawing.Point(103, 48)
        Me.TextBox_LPG_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_LPG_CO2.Name = "TextBox_LPG_CO2"
        Me.TextBox_LPG_CO2.ReadOnly = True
        Me.TextBox_LPG_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_LPG_CO2.TabIndex = 30
        Me.TextBox_LPG_CO2.TabStop = False
        '
        'TextBox_Biogas_CO2
        '
        Me.TextBox_Biogas_CO2.AcceptsReturn = True
        Me.TextBox_Biogas_CO2.AcceptsTab = True
        Me.TextBox_Biogas_CO2.Enabled = False
        Me.TextBox_Biogas_CO2.Location = New System.Drawing.Point(103, 71)
        Me.TextBox_Biogas_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Biogas_CO2.Name = "TextBox_Biogas_CO2"
        Me.TextBox_Biogas_CO2.ReadOnly = True
        Me.TextBox_Biogas_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Biogas_CO2.TabIndex = 31
        Me.TextBox_Biogas_CO2.TabStop = False
        '
        'TextBox_DistrictCooling_CO2
        '
        Me.TextBox_DistrictCooling_CO2.AcceptsReturn = True
        Me.TextBox_DistrictCooling_CO2.AcceptsTab = True
        Me.TextBox_DistrictCooling_CO2.Enabled = False
        Me.TextBox_DistrictCooling_CO2.Location = New System.Drawing.Point(483, 71)
        Me.TextBox_DistrictCooling_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_DistrictCooling_CO2.Name = "TextBox_DistrictCooling_CO2"
        Me.TextBox_DistrictCooling_CO2.ReadOnly = True
        Me.TextBox_DistrictCooling_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_DistrictCooling_CO2.TabIndex = 41
        Me.TextBox_DistrictCooling_CO2.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(384, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 22)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "District Cooling"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_DistrictHeating_CO2
        '
        Me.TextBox_DistrictHeating_CO2.AcceptsReturn = True
        Me.TextBox_DistrictHeating_CO2.AcceptsTab = True
        Me.TextBox_DistrictHeating_CO2.Enabled = False
        Me.TextBox_DistrictHeating_CO2.Location = New System.Drawing.Point(483, 48)
        Me.TextBox_DistrictHeating_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_DistrictHeating_CO2.Name = "TextBox_DistrictHeating_CO2"
        Me.TextBox_DistrictHeating_CO2.ReadOnly = True
        Me.TextBox_DistrictHeating_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_DistrictHeating_CO2.TabIndex = 37
        Me.TextBox_DistrictHeating_CO2.TabStop = False
        '
        'Label32
        '
        Me.Label32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(384, 47)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(94, 22)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "District Heating"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Other_CO2
        '
        Me.TextBox_Other_CO2.AcceptsReturn = True
        Me.TextBox_Other_CO2.AcceptsTab = True
        Me.TextBox_Other_CO2.Enabled = False
        Me.TextBox_Other_CO2.Location = New System.Drawing.Point(483, 25)
        Me.TextBox_Other_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Other_CO2.Name = "TextBox_Other_CO2"
        Me.TextBox_Other_CO2.ReadOnly = True
        Me.TextBox_Other_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Other_CO2.TabIndex = 42
        Me.TextBox_Other_CO2.TabStop = False
        '
        'lblOther
        '
        Me.lblOther.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOther.AutoSize = True
        Me.lblOther.Location = New System.Drawing.Point(384, 24)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(94, 22)
        Me.lblOther.TabIndex = 40
        Me.lblOther.Text = "Other"
        Me.lblOther.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Biomass_CO2
        '
        Me.TextBox_Biomass_CO2.AcceptsReturn = True
        Me.TextBox_Biomass_CO2.AcceptsTab = True
        Me.TextBox_Biomass_CO2.Enabled = False
        Me.TextBox_Biomass_CO2.Location = New System.Drawing.Point(483, 2)
        Me.TextBox_Biomass_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Biomass_CO2.Name = "TextBox_Biomass_CO2"
        Me.TextBox_Biomass_CO2.ReadOnly = True
        Me.TextBox_Biomass_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Biomass_CO2.TabIndex = 36
        Me.TextBox_Biomass_CO2.TabStop = False
        '
        'Label31
        '
        Me.Label31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(384, 1)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(94, 22)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "Biomass"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_SmokelessFuel_CO2
        '
        Me.TextBox_SmokelessFuel_CO2.AcceptsReturn = True
        Me.TextBox_SmokelessFuel_CO2.AcceptsTab = True
        Me.TextBox_SmokelessFuel_CO2.Enabled = False
        Me.TextBox_SmokelessFuel_CO2.Location = New System.Drawing.Point(293, 71)
        Me.TextBox_SmokelessFuel_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_SmokelessFuel_CO2.Name = "TextBox_SmokelessFuel_CO2"
        Me.TextBox_SmokelessFuel_CO2.ReadOnly = True
        Me.TextBox_SmokelessFuel_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_SmokelessFuel_CO2.TabIndex = 35
        Me.TextBox_SmokelessFuel_CO2.TabStop = False
        '
        'Label30
        '
        Me.Label30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(194, 70)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(94, 22)
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "Smokeless Fuel"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Anthracite_CO2
        '
        Me.TextBox_Anthracite_CO2.AcceptsReturn = True
        Me.TextBox_Anthracite_CO2.AcceptsTab = True
        Me.TextBox_Anthracite_CO2.Enabled = False
        Me.TextBox_Anthracite_CO2.Location = New System.Drawing.Point(293, 48)
        Me.TextBox_Anthracite_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Anthracite_CO2.Name = "TextBox_Anthracite_CO2"
        Me.TextBox_Anthracite_CO2.ReadOnly = True
        Me.TextBox_Anthracite_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Anthracite_CO2.TabIndex = 34
        Me.TextBox_Anthracite_CO2.TabStop = False
        '
        'Label29
        '
        Me.Label29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(194, 47)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(94, 22)
        Me.Label29.TabIndex = 24
        Me.Label29.Text = "Anthracite"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Coal_CO2
        '
        Me.TextBox_Coal_CO2.AcceptsReturn = True
        Me.TextBox_Coal_CO2.AcceptsTab = True
        Me.TextBox_Coal_CO2.Enabled = False
        Me.TextBox_Coal_CO2.Location = New System.Drawing.Point(293, 25)
        Me.TextBox_Coal_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Coal_CO2.Name = "TextBox_Coal_CO2"
        Me.TextBox_Coal_CO2.ReadOnly = True
        Me.TextBox_Coal_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Coal_CO2.TabIndex = 33
        Me.TextBox_Coal_CO2.TabStop = False
        '
        'Label28
        '
        Me.Label28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(194, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(94, 22)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "Coal"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Oil_CO2
        '
        Me.TextBox_Oil_CO2.AcceptsReturn = True
        Me.TextBox_Oil_CO2.AcceptsTab = True
        Me.TextBox_Oil_CO2.Enabled = False
        Me.TextBox_Oil_CO2.Location = New System.Drawing.Point(293, 2)
        Me.TextBox_Oil_CO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Oil_CO2.Name = "TextBox_Oil_CO2"
        Me.TextBox_Oil_CO2.ReadOnly = True
        Me.TextBox_Oil_CO2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox_Oil_CO2.TabIndex = 32
        Me.TextBox_Oil_CO2.TabStop = False
        '
        'Label21
        '
        Me.Label21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(194, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 22)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Oil"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.lblOtherFactor)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.TextBox_CO2factor_Other)
        Me.GroupBox5.Controls.Add(Me.TextBox_CO2factor_DistrictCooling)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.TextBox_CO2factor_DistrictHeating)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(222, 104)
        Me.GroupBox5.TabIndex = 30
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "CO2 Conversion Factors (kgCO2/kWh)"
        '
        'lblOtherFactor
        '
        Me.lblOtherFactor.AutoSize = True
        Me.lblOtherFactor.Location = New System.Drawing.Point(12, 25)
        Me.lblOtherFactor.Name = "lblOtherFactor"
        Me.lblOtherFactor.Size = New System.Drawing.Size(36, 13)
        Me.lblOtherFactor.TabIndex = 29
        Me.lblOtherFactor.Text = "Other:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "District Cooling:"
        '
        'TextBox_CO2factor_Other
        '
        Me.TextBox_CO2factor_Other.AcceptsReturn = True
        Me.TextBox_CO2factor_Other.AcceptsTab = True
        Me.TextBox_CO2factor_Other.Enabled = False
        Me.TextBox_CO2factor_Other.Location = New System.Drawing.Point(116, 22)
        Me.TextBox_CO2factor_Other.Name = "TextBox_CO2factor_Other"
        Me.TextBox_CO2factor_Other.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_CO2factor_Other.TabIndex = 0
        '
        'TextBox_CO2factor_DistrictCooling
        '
        Me.TextBox_CO2factor_DistrictCooling.AcceptsReturn = True
        Me.TextBox_CO2factor_DistrictCooling.AcceptsTab = True
        Me.TextBox_CO2factor_DistrictCooling.Enabled = False
        Me.TextBox_CO2factor_DistrictCooling.Location = New System.Drawing.Point(116, 74)
        Me.TextBox_CO2factor_DistrictCooling.Name = "TextBox_CO2factor_DistrictCooling"
        Me.TextBox_CO2factor_DistrictCooling.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_CO2factor_DistrictCooling.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "District Heating:"
        '
        'TextBox_CO2factor_DistrictHeating
        '
        Me.TextBox_CO2factor_DistrictHeating.AcceptsReturn = True
        Me.TextBox_CO2factor_DistrictHeating.AcceptsTab = True
        Me.TextBox_CO2factor_DistrictHeating.Enabled = False
        Me.TextBox_CO2factor_DistrictHeating.Location = New System.Drawing.Point(116, 48)
        Me.TextBox_CO2factor_DistrictHeating.Name = "TextBox_CO2factor_DistrictHeating"
        Me.TextBox_CO2factor_DistrictHeating.Size = New System.Drawing.Size(91, 20)
        Me.TextBox_CO2factor_DistrictHeating.TabIndex = 1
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
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.TextBox16)
        Me.GroupBox4.Controls.Add(Me.TextBox17)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(4, 142)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(92, 14)
        Me.GroupBox4.TabIndex = 44
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Percentage Energy From On-Site Renewables"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(12, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(191, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "PercentageThermal Energy From OSR:"
        '
        'TextBox16
        '
        Me.TextBox16.AcceptsReturn = True
        Me.TextBox16.AcceptsTab = True
        Me.TextBox16.Enabled = False
        Me.TextBox16.Location = New System.Drawing.Point(265, 48)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(138, 20)
        Me.TextBox16.TabIndex = 4
        '
        'TextBox17
        '
        Me.TextBox17.AcceptsReturn = True
        Me.TextBox17.AcceptsTab = True
        Me.TextBox17.Enabled = False
        Me.TextBox17.Location = New System.Drawing.Point(265, 22)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(138, 20)
        Me.TextBox17.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(199, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Percentage Electrical Energy From OSR:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Turquoise
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(400, 50)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 98)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "OSR Electrical"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(33, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 30)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "OSR Thermal"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'decpg9_CO2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(853, 649)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "decpg9_CO2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E2i9"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CO2factor_DistrictHeating As System.Windows.Forms.TextBox
    Friend WithEvents lblOtherFactor As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CO2factor_Other As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_CO2factor_DistrictCooling As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_DistrictCooling_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Electric_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_NaturalGas_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LPG_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Biogas_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Oil_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Coal_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Anthracite_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SmokelessFuel_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Biomass_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_DistrictHeating_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents lblOther As System.Windows.Forms.Label
    Friend WithEvents TextBox_Other_CO2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Electric_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_NaturalGas_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LPG_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Biogas_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_DistrictHeating_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Other_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents lblOther_D As System.Windows.Forms.Label
    Friend WithEvents TextBox_Biomass_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox_SmokelessFuel_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Anthracite_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Coal_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Oil_CO2_D As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button_Next As CustContLib.StateButton

End Class
