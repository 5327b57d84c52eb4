<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SumOut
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
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label_OpRating = New System.Windows.Forms.Label()
        Me.TextBox_OpRating = New System.Windows.Forms.TextBox()
        Me.Label_TUFA = New System.Windows.Forms.Label()
        Me.TextBox_TUFA = New System.Windows.Forms.TextBox()
        Me.Label_TADA = New System.Windows.Forms.Label()
        Me.TextBox_TADA = New System.Windows.Forms.TextBox()
        Me.Label_CompositeBenchmark = New System.Windows.Forms.Label()
        Me.TextBox_CompositeBenchmark = New System.Windows.Forms.TextBox()
        Me.Label_EED = New System.Windows.Forms.Label()
        Me.TextBox_EED = New System.Windows.Forms.TextBox()
        Me.Label_DDOCCCorrectEED = New System.Windows.Forms.Label()
        Me.TextBox_DDOCCCorrectEED = New System.Windows.Forms.TextBox()
        Me.Label_EER = New System.Windows.Forms.Label()
        Me.TextBox_EER = New System.Windows.Forms.TextBox()
        Me.Label_NEED = New System.Windows.Forms.Label()
        Me.TextBox_NEED = New System.Windows.Forms.TextBox()
        Me.Label_DDOCCCorrectNEED = New System.Windows.Forms.Label()
        Me.TextBox_DDOCCCorrectNEED = New System.Windows.Forms.TextBox()
        Me.Label_NEER = New System.Windows.Forms.Label()
        Me.TextBox_NEER = New System.Windows.Forms.TextBox()
        Me.Label_TotalCO2 = New System.Windows.Forms.Label()
        Me.TextBox_TotalCO2 = New System.Windows.Forms.TextBox()
        Me.Label_ElectricityCO2 = New System.Windows.Forms.Label()
        Me.TextBox_ElectricityCO2 = New System.Windows.Forms.TextBox()
        Me.Label_HeatingCO2 = New System.Windows.Forms.Label()
        Me.TextBox_HeatingCO2 = New System.Windows.Forms.TextBox()
        Me.Label_RenewablesCO2 = New System.Windows.Forms.Label()
        Me.TextBox_RenewablesCO2 = New System.Windows.Forms.TextBox()
        Me.Label_RenewablesElectrical = New System.Windows.Forms.Label()
        Me.TextBox_RenewablesElectrical = New System.Windows.Forms.TextBox()
        Me.Label_RenewablesThermal = New System.Windows.Forms.Label()
        Me.TextBox_RenewablesThermal = New System.Windows.Forms.TextBox()
        Me.Label_Rating1 = New System.Windows.Forms.Label()
        Me.TextBox_Rating1 = New System.Windows.Forms.TextBox()
        Me.Label_Rating2 = New System.Windows.Forms.Label()
        Me.TextBox_Rating2 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox_AR = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_InSchemeMode = New System.Windows.Forms.CheckBox()
        Me.Button_DraftDEC = New CustContLib.StateButton()
        Me.Button_DraftAR = New CustContLib.StateButton()
        Me.Button_DraftBoth = New CustContLib.StateButton()
        Me.Button_TechTable = New CustContLib.StateButton()
        Me.Button_Final = New CustContLib.StateButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = Global.ORCalc.My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.GroupBox1)
        Me.Panel7.Controls.Add(Me.GroupBox2)
        Me.Panel7.Controls.Add(Me.GroupBox4)
        Me.Panel7.Controls.Add(Me.GroupBox5)
        Me.Panel7.Controls.Add(Me.GroupBox6)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(850, 630)
        Me.Panel7.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label_OpRating)
        Me.GroupBox1.Controls.Add(Me.TextBox_OpRating)
        Me.GroupBox1.Controls.Add(Me.Label_TUFA)
        Me.GroupBox1.Controls.Add(Me.TextBox_TUFA)
        Me.GroupBox1.Controls.Add(Me.Label_TADA)
        Me.GroupBox1.Controls.Add(Me.TextBox_TADA)
        Me.GroupBox1.Controls.Add(Me.Label_CompositeBenchmark)
        Me.GroupBox1.Controls.Add(Me.TextBox_CompositeBenchmark)
        Me.GroupBox1.Controls.Add(Me.Label_EED)
        Me.GroupBox1.Controls.Add(Me.TextBox_EED)
        Me.GroupBox1.Controls.Add(Me.Label_DDOCCCorrectEED)
        Me.GroupBox1.Controls.Add(Me.TextBox_DDOCCCorrectEED)
        Me.GroupBox1.Controls.Add(Me.Label_EER)
        Me.GroupBox1.Controls.Add(Me.TextBox_EER)
        Me.GroupBox1.Controls.Add(Me.Label_NEED)
        Me.GroupBox1.Controls.Add(Me.TextBox_NEED)
        Me.GroupBox1.Controls.Add(Me.Label_DDOCCCorrectNEED)
        Me.GroupBox1.Controls.Add(Me.TextBox_DDOCCCorrectNEED)
        Me.GroupBox1.Controls.Add(Me.Label_NEER)
        Me.GroupBox1.Controls.Add(Me.TextBox_NEER)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(410, 292)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Operational Rating"
        '
        'Label_OpRating
        '
        Me.Label_OpRating.AutoSize = True
        Me.Label_OpRating.Location = New System.Drawing.Point(12, 25)
        Me.Label_OpRating.Name = "Label_OpRating"
        Me.Label_OpRating.Size = New System.Drawing.Size(150, 13)
        Me.Label_OpRating.TabIndex = 0
        Me.Label_OpRating.Text = "Operational Rating:"
        '
        'TextBox_OpRating
        '
        Me.TextBox_OpRating.Location = New System.Drawing.Point(278, 22)
        Me.TextBox_OpRating.Name = "TextBox_OpRating"
        Me.TextBox_OpRating.ReadOnly = True
        Me.TextBox_OpRating.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_OpRating.TabIndex = 1
        Me.TextBox_OpRating.TabStop = False
        Me.TextBox_OpRating.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_TUFA
        '
        Me.Label_TUFA.AutoSize = True
        Me.Label_TUFA.Location = New System.Drawing.Point(12, 51)
        Me.Label_TUFA.Name = "Label_TUFA"
        Me.Label_TUFA.Size = New System.Drawing.Size(150, 13)
        Me.Label_TUFA.TabIndex = 2
        Me.Label_TUFA.Text = "Total Useful Floor Area (m²):"
        '
        'TextBox_TUFA
        '
        Me.TextBox_TUFA.Location = New System.Drawing.Point(278, 48)
        Me.TextBox_TUFA.Name = "TextBox_TUFA"
        Me.TextBox_TUFA.ReadOnly = True
        Me.TextBox_TUFA.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_TUFA.TabIndex = 3
        Me.TextBox_TUFA.TabStop = False
        Me.TextBox_TUFA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_TADA
        '
        Me.Label_TADA.AutoSize = True
        Me.Label_TADA.Location = New System.Drawing.Point(12, 77)
        Me.Label_TADA.Name = "Label_TADA"
        Me.Label_TADA.Size = New System.Drawing.Size(150, 13)
        Me.Label_TADA.TabIndex = 4
        Me.Label_TADA.Text = "Total Adjusted Floor Area (m²):"
        '
        'TextBox_TADA
        '
        Me.TextBox_TADA.Location = New System.Drawing.Point(278, 74)
        Me.TextBox_TADA.Name = "TextBox_TADA"
        Me.TextBox_TADA.ReadOnly = True
        Me.TextBox_TADA.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_TADA.TabIndex = 5
        Me.TextBox_TADA.TabStop = False
        Me.TextBox_TADA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_CompositeBenchmark
        '
        Me.Label_CompositeBenchmark.AutoSize = True
        Me.Label_CompositeBenchmark.Location = New System.Drawing.Point(12, 103)
        Me.Label_CompositeBenchmark.Name = "Label_CompositeBenchmark"
        Me.Label_CompositeBenchmark.Size = New System.Drawing.Size(150, 13)
        Me.Label_CompositeBenchmark.TabIndex = 6
        Me.Label_CompositeBenchmark.Text = "Composite Benchmark (kgCO2/m²):"
        '
        'TextBox_CompositeBenchmark
        '
        Me.TextBox_CompositeBenchmark.Location = New System.Drawing.Point(278, 100)
        Me.TextBox_CompositeBenchmark.Name = "TextBox_CompositeBenchmark"
        Me.TextBox_CompositeBenchmark.ReadOnly = True
        Me.TextBox_CompositeBenchmark.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_CompositeBenchmark.TabIndex = 7
        Me.TextBox_CompositeBenchmark.TabStop = False
        Me.TextBox_CompositeBenchmark.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EED
        '
        Me.Label_EED.AutoSize = True
        Me.Label_EED.Location = New System.Drawing.Point(12, 129)
        Me.Label_EED.Name = "Label_EED"
        Me.Label_EED.Size = New System.Drawing.Size(150, 13)
        Me.Label_EED.TabIndex = 8
        Me.Label_EED.Text = "Electrical Energy Use (kWh/m²):"
        '
        'TextBox_EED
        '
        Me.TextBox_EED.Location = New System.Drawing.Point(278, 126)
        Me.TextBox_EED.Name = "TextBox_EED"
        Me.TextBox_EED.ReadOnly = True
        Me.TextBox_EED.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_EED.TabIndex = 9
        Me.TextBox_EED.TabStop = False
        Me.TextBox_EED.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_DDOCCCorrectEED
        '
        Me.Label_DDOCCCorrectEED.AutoSize = True
        Me.Label_DDOCCCorrectEED.Location = New System.Drawing.Point(12, 155)
        Me.Label_DDOCCCorrectEED.Name = "Label_DDOCCCorrectEED"
        Me.Label_DDOCCCorrectEED.Size = New System.Drawing.Size(150, 13)
        Me.Label_DDOCCCorrectEED.TabIndex = 10
        Me.Label_DDOCCCorrectEED.Text = "Typical Electrical Use (kWh/m²):"
        '
        'TextBox_DDOCCCorrectEED
        '
        Me.TextBox_DDOCCCorrectEED.Location = New System.Drawing.Point(278, 152)
        Me.TextBox_DDOCCCorrectEED.Name = "TextBox_DDOCCCorrectEED"
        Me.TextBox_DDOCCCorrectEED.ReadOnly = True
        Me.TextBox_DDOCCCorrectEED.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_DDOCCCorrectEED.TabIndex = 11
        Me.TextBox_DDOCCCorrectEED.TabStop = False
        Me.TextBox_DDOCCCorrectEED.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_EER
        '
        Me.Label_EER.AutoSize = True
        Me.Label_EER.Location = New System.Drawing.Point(12, 181)
        Me.Label_EER.Name = "Label_EER"
        Me.Label_EER.Size = New System.Drawing.Size(150, 13)
        Me.Label_EER.TabIndex = 12
        Me.Label_EER.Text = "Electrical Energy Rating:"
        '
        'TextBox_EER
        '
        Me.TextBox_EER.Location = New System.Drawing.Point(278, 178)
        Me.TextBox_EER.Name = "TextBox_EER"
        Me.TextBox_EER.ReadOnly = True
        Me.TextBox_EER.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_EER.TabIndex = 13
        Me.TextBox_EER.TabStop = False
        Me.TextBox_EER.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_NEED
        '
        Me.Label_NEED.AutoSize = True
        Me.Label_NEED.Location = New System.Drawing.Point(12, 207)
        Me.Label_NEED.Name = "Label_NEED"
        Me.Label_NEED.Size = New System.Drawing.Size(150, 13)
        Me.Label_NEED.TabIndex = 14
        Me.Label_NEED.Text = "Heating Energy Use (kWh/m²):"
        '
        'TextBox_NEED
        '
        Me.TextBox_NEED.Location = New System.Drawing.Point(278, 204)
        Me.TextBox_NEED.Name = "TextBox_NEED"
        Me.TextBox_NEED.ReadOnly = True
        Me.TextBox_NEED.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_NEED.TabIndex = 15
        Me.TextBox_NEED.TabStop = False
        Me.TextBox_NEED.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_DDOCCCorrectNEED
        '
        Me.Label_DDOCCCorrectNEED.AutoSize = True
        Me.Label_DDOCCCorrectNEED.Location = New System.Drawing.Point(12, 233)
        Me.Label_DDOCCCorrectNEED.Name = "Label_DDOCCCorrectNEED"
        Me.Label_DDOCCCorrectNEED.Size = New System.Drawing.Size(150, 13)
        Me.Label_DDOCCCorrectNEED.TabIndex = 16
        Me.Label_DDOCCCorrectNEED.Text = "Typical Heating Use (kWh/m²):"
        '
        'TextBox_DDOCCCorrectNEED
        '
        Me.TextBox_DDOCCCorrectNEED.Location = New System.Drawing.Point(278, 230)
        Me.TextBox_DDOCCCorrectNEED.Name = "TextBox_DDOCCCorrectNEED"
        Me.TextBox_DDOCCCorrectNEED.ReadOnly = True
        Me.TextBox_DDOCCCorrectNEED.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_DDOCCCorrectNEED.TabIndex = 17
        Me.TextBox_DDOCCCorrectNEED.TabStop = False
        Me.TextBox_DDOCCCorrectNEED.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_NEER
        '
        Me.Label_NEER.AutoSize = True
        Me.Label_NEER.Location = New System.Drawing.Point(12, 259)
        Me.Label_NEER.Name = "Label_NEER"
        Me.Label_NEER.Size = New System.Drawing.Size(150, 13)
        Me.Label_NEER.TabIndex = 18
        Me.Label_NEER.Text = "Heating Energy Rating:"
        '
        'TextBox_NEER
        '
        Me.TextBox_NEER.Location = New System.Drawing.Point(278, 256)
        Me.TextBox_NEER.Name = "TextBox_NEER"
        Me.TextBox_NEER.ReadOnly = True
        Me.TextBox_NEER.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_NEER.TabIndex = 19
        Me.TextBox_NEER.TabStop = False
        Me.TextBox_NEER.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label_TotalCO2)
        Me.GroupBox2.Controls.Add(Me.TextBox_TotalCO2)
        Me.GroupBox2.Controls.Add(Me.Label_ElectricityCO2)
        Me.GroupBox2.Controls.Add(Me.TextBox_ElectricityCO2)
        Me.GroupBox2.Controls.Add(Me.Label_HeatingCO2)
        Me.GroupBox2.Controls.Add(Me.TextBox_HeatingCO2)
        Me.GroupBox2.Controls.Add(Me.Label_RenewablesCO2)
        Me.GroupBox2.Controls.Add(Me.TextBox_RenewablesCO2)
        Me.GroupBox2.Controls.Add(Me.Label_RenewablesElectrical)
        Me.GroupBox2.Controls.Add(Me.TextBox_RenewablesElectrical)
        Me.GroupBox2.Controls.Add(Me.Label_RenewablesThermal)
        Me.GroupBox2.Controls.Add(Me.TextBox_RenewablesThermal)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(430, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(406, 188)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CO2 Emissions and Renewables"
        '
        'Label_TotalCO2
        '
        Me.Label_TotalCO2.AutoSize = True
        Me.Label_TotalCO2.Location = New System.Drawing.Point(12, 25)
        Me.Label_TotalCO2.Name = "Label_TotalCO2"
        Me.Label_TotalCO2.Size = New System.Drawing.Size(150, 13)
        Me.Label_TotalCO2.TabIndex = 0
        Me.Label_TotalCO2.Text = "Relevant CO2 (tonnes/year):"
        '
        'TextBox_TotalCO2
        '
        Me.TextBox_TotalCO2.Location = New System.Drawing.Point(274, 22)
        Me.TextBox_TotalCO2.Name = "TextBox_TotalCO2"
        Me.TextBox_TotalCO2.ReadOnly = True
        Me.TextBox_TotalCO2.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_TotalCO2.TabIndex = 1
        Me.TextBox_TotalCO2.TabStop = False
        Me.TextBox_TotalCO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_ElectricityCO2
        '
        Me.Label_ElectricityCO2.AutoSize = True
        Me.Label_ElectricityCO2.Location = New System.Drawing.Point(12, 51)
        Me.Label_ElectricityCO2.Name = "Label_ElectricityCO2"
        Me.Label_ElectricityCO2.Size = New System.Drawing.Size(150, 13)
        Me.Label_ElectricityCO2.TabIndex = 2
        Me.Label_ElectricityCO2.Text = "Electricity CO2 (tonnes/year):"
        '
        'TextBox_ElectricityCO2
        '
        Me.TextBox_ElectricityCO2.Location = New System.Drawing.Point(274, 48)
        Me.TextBox_ElectricityCO2.Name = "TextBox_ElectricityCO2"
        Me.TextBox_ElectricityCO2.ReadOnly = True
        Me.TextBox_ElectricityCO2.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_ElectricityCO2.TabIndex = 3
        Me.TextBox_ElectricityCO2.TabStop = False
        Me.TextBox_ElectricityCO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_HeatingCO2
        '
        Me.Label_HeatingCO2.AutoSize = True
        Me.Label_HeatingCO2.Location = New System.Drawing.Point(12, 77)
        Me.Label_HeatingCO2.Name = "Label_HeatingCO2"
        Me.Label_HeatingCO2.Size = New System.Drawing.Size(150, 13)
        Me.Label_HeatingCO2.TabIndex = 4
        Me.Label_HeatingCO2.Text = "Heating CO2 (tonnes/year):"
        '
        'TextBox_HeatingCO2
        '
        Me.TextBox_HeatingCO2.Location = New System.Drawing.Point(274, 74)
        Me.TextBox_HeatingCO2.Name = "TextBox_HeatingCO2"
        Me.TextBox_HeatingCO2.ReadOnly = True
        Me.TextBox_HeatingCO2.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_HeatingCO2.TabIndex = 5
        Me.TextBox_HeatingCO2.TabStop = False
        Me.TextBox_HeatingCO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_RenewablesCO2
        '
        Me.Label_RenewablesCO2.AutoSize = True
        Me.Label_RenewablesCO2.Location = New System.Drawing.Point(12, 103)
        Me.Label_RenewablesCO2.Name = "Label_RenewablesCO2"
        Me.Label_RenewablesCO2.Size = New System.Drawing.Size(150, 13)
        Me.Label_RenewablesCO2.TabIndex = 6
        Me.Label_RenewablesCO2.Text = "Renewables CO2 (tonnes/year):"
        '
        'TextBox_RenewablesCO2
        '
        Me.TextBox_RenewablesCO2.Location = New System.Drawing.Point(274, 100)
        Me.TextBox_RenewablesCO2.Name = "TextBox_RenewablesCO2"
        Me.TextBox_RenewablesCO2.ReadOnly = True
        Me.TextBox_RenewablesCO2.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_RenewablesCO2.TabIndex = 7
        Me.TextBox_RenewablesCO2.TabStop = False
        Me.TextBox_RenewablesCO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_RenewablesElectrical
        '
        Me.Label_RenewablesElectrical.AutoSize = True
        Me.Label_RenewablesElectrical.Location = New System.Drawing.Point(12, 129)
        Me.Label_RenewablesElectrical.Name = "Label_RenewablesElectrical"
        Me.Label_RenewablesElectrical.Size = New System.Drawing.Size(150, 13)
        Me.Label_RenewablesElectrical.TabIndex = 8
        Me.Label_RenewablesElectrical.Text = "Renewables Electrical (%):"
        '
        'TextBox_RenewablesElectrical
        '
        Me.TextBox_RenewablesElectrical.Location = New System.Drawing.Point(274, 126)
        Me.TextBox_RenewablesElectrical.Name = "TextBox_RenewablesElectrical"
        Me.TextBox_RenewablesElectrical.ReadOnly = True
        Me.TextBox_RenewablesElectrical.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_RenewablesElectrical.TabIndex = 9
        Me.TextBox_RenewablesElectrical.TabStop = False
        Me.TextBox_RenewablesElectrical.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_RenewablesThermal
        '
        Me.Label_RenewablesThermal.AutoSize = True
        Me.Label_RenewablesThermal.Location = New System.Drawing.Point(12, 155)
        Me.Label_RenewablesThermal.Name = "Label_RenewablesThermal"
        Me.Label_RenewablesThermal.Size = New System.Drawing.Size(150, 13)
        Me.Label_RenewablesThermal.TabIndex = 10
        Me.Label_RenewablesThermal.Text = "Renewables Thermal (%):"
        '
        'TextBox_RenewablesThermal
        '
        Me.TextBox_RenewablesThermal.Location = New System.Drawing.Point(274, 152)
        Me.TextBox_RenewablesThermal.Name = "TextBox_RenewablesThermal"
        Me.TextBox_RenewablesThermal.ReadOnly = True
        Me.TextBox_RenewablesThermal.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_RenewablesThermal.TabIndex = 11
        Me.TextBox_RenewablesThermal.TabStop = False
        Me.TextBox_RenewablesThermal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label_Rating1)
        Me.GroupBox4.Controls.Add(Me.TextBox_Rating1)
        Me.GroupBox4.Controls.Add(Me.Label_Rating2)
        Me.GroupBox4.Controls.Add(Me.TextBox_Rating2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(430, 204)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(406, 98)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Previous Operational Ratings"
        '
        'Label_Rating1
        '
        Me.Label_Rating1.AutoSize = True
        Me.Label_Rating1.Location = New System.Drawing.Point(12, 25)
        Me.Label_Rating1.Name = "Label_Rating1"
        Me.Label_Rating1.Size = New System.Drawing.Size(150, 13)
        Me.Label_Rating1.TabIndex = 0
        Me.Label_Rating1.Text = "Year 1 Rating:"
        '
        'TextBox_Rating1
        '
        Me.TextBox_Rating1.Location = New System.Drawing.Point(274, 22)
        Me.TextBox_Rating1.Name = "TextBox_Rating1"
        Me.TextBox_Rating1.ReadOnly = True
        Me.TextBox_Rating1.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_Rating1.TabIndex = 1
        Me.TextBox_Rating1.TabStop = False
        Me.TextBox_Rating1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Rating2
        '
        Me.Label_Rating2.AutoSize = True
        Me.Label_Rating2.Location = New System.Drawing.Point(12, 51)
        Me.Label_Rating2.Name = "Label_Rating2"
        Me.Label_Rating2.Size = New System.Drawing.Size(150, 13)
        Me.Label_Rating2.TabIndex = 2
        Me.Label_Rating2.Text = "Year 2 Rating:"
        '
        'TextBox_Rating2
        '
        Me.TextBox_Rating2.Location = New System.Drawing.Point(274, 48)
        Me.TextBox_Rating2.Name = "TextBox_Rating2"
        Me.TextBox_Rating2.ReadOnly = True
        Me.TextBox_Rating2.Size = New System.Drawing.Size(115, 20)
        Me.TextBox_Rating2.TabIndex = 3
        Me.TextBox_Rating2.TabStop = False
        Me.TextBox_Rating2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.TextBox_AR)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(10, 308)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(520, 230)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Advisory Report Recommendations"
        '
        'TextBox_AR
        '
        Me.TextBox_AR.Location = New System.Drawing.Point(12, 20)
        Me.TextBox_AR.Multiline = True
        Me.TextBox_AR.Name = "TextBox_AR"
        Me.TextBox_AR.ReadOnly = True
        Me.TextBox_AR.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_AR.Size = New System.Drawing.Size(496, 198)
        Me.TextBox_AR.TabIndex = 0
        Me.TextBox_AR.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.CheckBox_InSchemeMode)
        Me.GroupBox6.Controls.Add(Me.Button_DraftDEC)
        Me.GroupBox6.Controls.Add(Me.Button_DraftAR)
        Me.GroupBox6.Controls.Add(Me.Button_DraftBoth)
        Me.GroupBox6.Controls.Add(Me.Button_TechTable)
        Me.GroupBox6.Controls.Add(Me.Button_Final)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(540, 308)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(296, 230)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Outputs"
        '
        'CheckBox_InSchemeMode
        '
        Me.CheckBox_InSchemeMode.AutoSize = True
        Me.CheckBox_InSchemeMode.Location = New System.Drawing.Point(15, 22)
        Me.CheckBox_InSchemeMode.Name = "CheckBox_InSchemeMode"
        Me.CheckBox_InSchemeMode.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox_InSchemeMode.TabIndex = 0
        Me.CheckBox_InSchemeMode.Text = "In Scheme Mode"
        Me.CheckBox_InSchemeMode.UseVisualStyleBackColor = True
        '
        'Button_DraftDEC
        '
        Me.Button_DraftDEC.DefaultImgage = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_DraftDEC.DisabledImage = Global.ORCalc.My.Resources.Resources.WarningHS
        Me.Button_DraftDEC.Image = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_DraftDEC.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_DraftDEC.Location = New System.Drawing.Point(15, 50)
        Me.Button_DraftDEC.Name = "Button_DraftDEC"
        Me.Button_DraftDEC.Size = New System.Drawing.Size(266, 25)
        Me.Button_DraftDEC.TabIndex = 1
        Me.Button_DraftDEC.Text = "Draft DEC"
        Me.Button_DraftDEC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DraftDEC.UseVisualStyleBackColor = True
        '
        'Button_DraftAR
        '
        Me.Button_DraftAR.DefaultImgage = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_DraftAR.DisabledImage = Global.ORCalc.My.Resources.Resources.WarningHS
        Me.Button_DraftAR.Image = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_DraftAR.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_DraftAR.Location = New System.Drawing.Point(15, 82)
        Me.Button_DraftAR.Name = "Button_DraftAR"
        Me.Button_DraftAR.Size = New System.Drawing.Size(266, 25)
        Me.Button_DraftAR.TabIndex = 2
        Me.Button_DraftAR.Text = "Draft Advisory Report"
        Me.Button_DraftAR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DraftAR.UseVisualStyleBackColor = True
        '
        'Button_DraftBoth
        '
        Me.Button_DraftBoth.DefaultImgage = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_DraftBoth.DisabledImage = Global.ORCalc.My.Resources.Resources.WarningHS
        Me.Button_DraftBoth.Image = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_DraftBoth.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_DraftBoth.Location = New System.Drawing.Point(15, 114)
        Me.Button_DraftBoth.Name = "Button_DraftBoth"
        Me.Button_DraftBoth.Size = New System.Drawing.Size(266, 25)
        Me.Button_DraftBoth.TabIndex = 3
        Me.Button_DraftBoth.Text = "Draft DEC and Advisory Report"
        Me.Button_DraftBoth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DraftBoth.UseVisualStyleBackColor = True
        '
        'Button_TechTable
        '
        Me.Button_TechTable.DefaultImgage = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_TechTable.DisabledImage = Global.ORCalc.My.Resources.Resources.WarningHS
        Me.Button_TechTable.Image = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_TechTable.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_TechTable.Location = New System.Drawing.Point(15, 146)
        Me.Button_TechTable.Name = "Button_TechTable"
        Me.Button_TechTable.Size = New System.Drawing.Size(266, 25)
        Me.Button_TechTable.TabIndex = 4
        Me.Button_TechTable.Text = "Technical Table"
        Me.Button_TechTable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_TechTable.UseVisualStyleBackColor = True
        '
        'Button_Final
        '
        Me.Button_Final.DefaultImgage = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_Final.DisabledImage = Global.ORCalc.My.Resources.Resources.WarningHS
        Me.Button_Final.Image = Global.ORCalc.My.Resources.Resources.GoLtrHS
        Me.Button_Final.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Final.Location = New System.Drawing.Point(15, 188)
        Me.Button_Final.Name = "Button_Final"
        Me.Button_Final.Size = New System.Drawing.Size(266, 25)
        Me.Button_Final.TabIndex = 5
        Me.Button_Final.Text = "XML for Lodgement"
        Me.Button_Final.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Final.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(12, 544)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(824, 74)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Comments"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 25)
        Me.Label11.MaximumSize = New System.Drawing.Size(800, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 13)
        Me.Label11.TabIndex = 0
        '
        'SumOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(868, 642)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SumOut"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E4"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_OpRating As System.Windows.Forms.Label
    Friend WithEvents TextBox_OpRating As System.Windows.Forms.TextBox
    Friend WithEvents Label_TUFA As System.Windows.Forms.Label
    Friend WithEvents TextBox_TUFA As System.Windows.Forms.TextBox
    Friend WithEvents Label_TADA As System.Windows.Forms.Label
    Friend WithEvents TextBox_TADA As System.Windows.Forms.TextBox
    Friend WithEvents Label_CompositeBenchmark As System.Windows.Forms.Label
    Friend WithEvents TextBox_CompositeBenchmark As System.Windows.Forms.TextBox
    Friend WithEvents Label_EED As System.Windows.Forms.Label
    Friend WithEvents TextBox_EED As System.Windows.Forms.TextBox
    Friend WithEvents Label_DDOCCCorrectEED As System.Windows.Forms.Label
    Friend WithEvents TextBox_DDOCCCorrectEED As System.Windows.Forms.TextBox
    Friend WithEvents Label_EER As System.Windows.Forms.Label
    Friend WithEvents TextBox_EER As System.Windows.Forms.TextBox
    Friend WithEvents Label_NEED As System.Windows.Forms.Label
    Friend WithEvents TextBox_NEED As System.Windows.Forms.TextBox
    Friend WithEvents Label_DDOCCCorrectNEED As System.Windows.Forms.Label
    Friend WithEvents TextBox_DDOCCCorrectNEED As System.Windows.Forms.TextBox
    Friend WithEvents Label_NEER As System.Windows.Forms.Label
    Friend WithEvents TextBox_NEER As System.Windows.Forms.TextBox
    Friend WithEvents Label_TotalCO2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_TotalCO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_ElectricityCO2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_ElectricityCO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_HeatingCO2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_HeatingCO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_RenewablesCO2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_RenewablesCO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_RenewablesElectrical As System.Windows.Forms.Label
    Friend WithEvents TextBox_RenewablesElectrical As System.Windows.Forms.TextBox
    Friend WithEvents Label_RenewablesThermal As System.Windows.Forms.Label
    Friend WithEvents TextBox_RenewablesThermal As System.Windows.Forms.TextBox
    Friend WithEvents Label_Rating1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Rating1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Rating2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Rating2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_AR As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_InSchemeMode As System.Windows.Forms.CheckBox
    Friend WithEvents Button_DraftDEC As CustContLib.StateButton
    Friend WithEvents Button_DraftAR As CustContLib.StateButton
    Friend WithEvents Button_DraftBoth As CustContLib.StateButton
    Friend WithEvents Button_TechTable As CustContLib.StateButton
    Friend WithEvents Button_Final As CustContLib.StateButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
