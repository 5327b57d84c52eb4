<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class decpg3_Previous_OR
    Inherits ORCalc.MyForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(decpg3_Previous_OR))
        Me.DECToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdvisoryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Button_Next = New CustContLib.StateButton
        Me.PY2Group = New System.Windows.Forms.GroupBox
        Me.PY2Clear = New CustContLib.StateButton
        Me.PY2Import = New CustContLib.StateButton
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox_Previous_OR2_HeatCO2 = New System.Windows.Forms.TextBox
        Me.TextBox_Previous_OR2_OSR = New System.Windows.Forms.TextBox
        Me.TextBox_Previous_OR2_ElecCO2 = New System.Windows.Forms.TextBox
        Me.TextBox_Previous_OR2_Year = New System.Windows.Forms.TextBox
        Me.TextBox_Previous_OR2_Month = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.TextBox_Previous_OR2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PY1Group = New System.Windows.Forms.GroupBox
        Me.PY1Clear = New CustContLib.StateButton
        Me.PY1Import = New CustContLib.StateButton
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox_Previous_OR1_HeatCO2 = New System.Windows.Forms.TextBox
        Me.TextBox_Previous_OR1_OSR = New System.Windows.Forms.TextBox
        Me.TextBox_Previous_OR1_ElecCO2 = New System.Windows.Forms.TextBox
        Me.TextBox_Previous_OR1_Year = New System.Windows.Forms.TextBox
        Me.TextBox_Previous_OR1_Month = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox_Previous_OR1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PY2Group.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.PY1Group.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DECToolStripMenuItem
        '
        Me.DECToolStripMenuItem.Name = "DECToolStripMenuItem"
        Me.DECToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.DECToolStripMenuItem.Text = "DEC"
        '
        'AdvisoryReportToolStripMenuItem
        '
        Me.AdvisoryReportToolStripMenuItem.Name = "AdvisoryReportToolStripMenuItem"
        Me.AdvisoryReportToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.AdvisoryReportToolStripMenuItem.Text = "Advisory Report"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox34, 3, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.TextBox35, 1, 4)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 5
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(201, 86)
        Me.TextBox34.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(1, 20)
        Me.TextBox34.TabIndex = 36
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(101, 86)
        Me.TextBox35.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(1, 20)
        Me.TextBox35.TabIndex = 33
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(294, 71)
        Me.TextBox36.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(92, 20)
        Me.TextBox36.TabIndex = 35
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.PY2Group)
        Me.Panel7.Controls.Add(Me.PY1Group)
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
        Me.Button_Next.TabIndex = 107
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'PY2Group
        '
        Me.PY2Group.BackColor = System.Drawing.Color.Transparent
        Me.PY2Group.Controls.Add(Me.PY2Clear)
        Me.PY2Group.Controls.Add(Me.PY2Import)
        Me.PY2Group.Controls.Add(Me.TableLayoutPanel6)
        Me.PY2Group.Controls.Add(Me.TextBox_Previous_OR2_Year)
        Me.PY2Group.Controls.Add(Me.TextBox_Previous_OR2_Month)
        Me.PY2Group.Controls.Add(Me.Label47)
        Me.PY2Group.Controls.Add(Me.TextBox_Previous_OR2)
        Me.PY2Group.Controls.Add(Me.Label2)
        Me.PY2Group.Location = New System.Drawing.Point(12, 181)
        Me.PY2Group.Name = "PY2Group"
        Me.PY2Group.Size = New System.Drawing.Size(342, 165)
        Me.PY2Group.TabIndex = 106
        Me.PY2Group.TabStop = False
        Me.PY2Group.Text = "Previous Year 2 DEC"
        '
        'PY2Clear
        '
        Me.PY2Clear.DefaultImgage = My.Resources.Resources._077_RemoveFile_16x16_72
        Me.PY2Clear.DisabledImage = My.Resources.Resources._109_AllAnnotations_Error_16x16_72
        Me.PY2Clear.Image = My.Resources.Resources._077_RemoveFile_16x16_72
        Me.PY2Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PY2Clear.Location = New System.Drawing.Point(233, 52)
        Me.PY2Clear.Name = "PY2Clear"
        Me.PY2Clear.Size = New System.Drawing.Size(94, 25)
        Me.PY2Clear.TabIndex = 136
        Me.PY2Clear.Text = "Clear Data"
        Me.PY2Clear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PY2Clear.UseVisualStyleBackColor = True
        '
        'PY2Import
        '
        Me.PY2Import.DefaultImgage = My.Resources.Resources._077_AddFile_16x16_72
        Me.PY2Import.DisabledImage = My.Resources.Resources._109_AllAnnotations_Error_16x16_72
        Me.PY2Import.Enabled = False
        Me.PY2Import.Image = My.Resources.Resources._077_AddFile_16x16_72
        Me.PY2Import.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PY2Import.Location = New System.Drawing.Point(233, 21)
        Me.PY2Import.Name = "PY2Import"
        Me.PY2Import.Size = New System.Drawing.Size(94, 25)
        Me.PY2Import.TabIndex = 135
        Me.PY2Import.Text = "Import Data"
        Me.PY2Import.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PY2Import.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 238.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label50, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label51, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label52, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox_Previous_OR2_HeatCO2, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox_Previous_OR2_OSR, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox_Previous_OR2_ElecCO2, 1, 1)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(14, 83)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(313, 68)
        Me.TableLayoutPanel6.TabIndex = 134
        '
        'Label50
        '
        Me.Label50.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(4, 45)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(232, 22)
        Me.Label50.TabIndex = 107
        Me.Label50.Text = "Total CO2 emissions (Heating, TCO2/year):"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(4, 23)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(232, 21)
        Me.Label51.TabIndex = 105
        Me.Label51.Text = "Total CO2 emissions (Electrical, TCO2/year):"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(4, 1)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(232, 21)
        Me.Label52.TabIndex = 19
        Me.Label52.Text = "LZC/OSR Savings (TCO2/year):"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Previous_OR2_HeatCO2
        '
        Me.TextBox_Previous_OR2_HeatCO2.Enabled = False
        Me.TextBox_Previous_OR2_HeatCO2.Location = New System.Drawing.Point(241, 46)
        Me.TextBox_Previous_OR2_HeatCO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Previous_OR2_HeatCO2.Name = "TextBox_Previous_OR2_HeatCO2"
        Me.TextBox_Previous_OR2_HeatCO2.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Previous_OR2_HeatCO2.TabIndex = 108
        '
        'TextBox_Previous_OR2_OSR
        '
        Me.TextBox_Previous_OR2_OSR.Enabled = False
        Me.TextBox_Previous_OR2_OSR.Location = New System.Drawing.Point(241, 2)
        Me.TextBox_Previous_OR2_OSR.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Previous_OR2_OSR.Name = "TextBox_Previous_OR2_OSR"
        Me.TextBox_Previous_OR2_OSR.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Previous_OR2_OSR.TabIndex = 19
        '
        'TextBox_Previous_OR2_ElecCO2
        '
        Me.TextBox_Previous_OR2_ElecCO2.Enabled = False
        Me.TextBox_Previous_OR2_ElecCO2.Location = New System.Drawing.Point(241, 24)
        Me.TextBox_Previous_OR2_ElecCO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Previous_OR2_ElecCO2.Name = "TextBox_Previous_OR2_ElecCO2"
        Me.TextBox_Previous_OR2_ElecCO2.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Previous_OR2_ElecCO2.TabIndex = 106
        '
        'TextBox_Previous_OR2_Year
        '
        Me.TextBox_Previous_OR2_Year.Enabled = False
        Me.TextBox_Previous_OR2_Year.Location = New System.Drawing.Point(168, 52)
        Me.TextBox_Previous_OR2_Year.Name = "TextBox_Previous_OR2_Year"
        Me.TextBox_Previous_OR2_Year.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_Previous_OR2_Year.TabIndex = 132
        '
        'TextBox_Previous_OR2_Month
        '
        Me.TextBox_Previous_OR2_Month.Enabled = False
        Me.TextBox_Previous_OR2_Month.Location = New System.Drawing.Point(122, 52)
        Me.TextBox_Previous_OR2_Month.Name = "TextBox_Previous_OR2_Month"
        Me.TextBox_Previous_OR2_Month.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_Previous_OR2_Month.TabIndex = 131
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(18, 29)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(95, 13)
        Me.Label47.TabIndex = 126
        Me.Label47.Text = "Operational Rating"
        '
        'TextBox_Previous_OR2
        '
        Me.TextBox_Previous_OR2.Enabled = False
        Me.TextBox_Previous_OR2.Location = New System.Drawing.Point(122, 26)
        Me.TextBox_Previous_OR2.Name = "TextBox_Previous_OR2"
        Me.TextBox_Previous_OR2.Size = New System.Drawing.Size(86, 20)
        Me.TextBox_Previous_OR2.TabIndex = 123
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(18, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "Nominated Date:"
        '
        'PY1Group
        '
        Me.PY1Group.BackColor = System.Drawing.Color.Transparent
        Me.PY1Group.Controls.Add(Me.PY1Clear)
        Me.PY1Group.Controls.Add(Me.PY1Import)
        Me.PY1Group.Controls.Add(Me.TableLayoutPanel5)
        Me.PY1Group.Controls.Add(Me.TextBox_Previous_OR1_Year)
        Me.PY1Group.Controls.Add(Me.TextBox_Previous_OR1_Month)
        Me.PY1Group.Controls.Add(Me.Label6)
        Me.PY1Group.Controls.Add(Me.TextBox_Previous_OR1)
        Me.PY1Group.Controls.Add(Me.Label1)
        Me.PY1Group.Location = New System.Drawing.Point(12, 10)
        Me.PY1Group.Name = "PY1Group"
        Me.PY1Group.Size = New System.Drawing.Size(342, 165)
        Me.PY1Group.TabIndex = 105
        Me.PY1Group.TabStop = False
        Me.PY1Group.Text = "Previous Year 1 DEC"
        '
        'PY1Clear
        '
        Me.PY1Clear.DefaultImgage = My.Resources.Resources._077_RemoveFile_16x16_72
        Me.PY1Clear.DisabledImage = My.Resources.Resources._109_AllAnnotations_Error_16x16_72
        Me.PY1Clear.Image = My.Resources.Resources._077_RemoveFile_16x16_72
        Me.PY1Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PY1Clear.Location = New System.Drawing.Point(232, 52)
        Me.PY1Clear.Name = "PY1Clear"
        Me.PY1Clear.Size = New System.Drawing.Size(94, 25)
        Me.PY1Clear.TabIndex = 109
        Me.PY1Clear.Text = "Clear Data"
        Me.PY1Clear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PY1Clear.UseVisualStyleBackColor = True
        '
        'PY1Import
        '
        Me.PY1Import.DefaultImgage = My.Resources.Resources._077_AddFile_16x16_72
        Me.PY1Import.DisabledImage = My.Resources.Resources._109_AllAnnotations_Error_16x16_72
        Me.PY1Import.Image = My.Resources.Resources._077_AddFile_16x16_72
        Me.PY1Import.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PY1Import.Location = New System.Drawing.Point(232, 21)
        Me.PY1Import.Name = "PY1Import"
        Me.PY1Import.Size = New System.Drawing.Size(94, 25)
        Me.PY1Import.TabIndex = 108
        Me.PY1Import.Text = "Import Data"
        Me.PY1Import.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PY1Import.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 238.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label19, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label7, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Previous_OR1_HeatCO2, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Previous_OR1_OSR, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox_Previous_OR1_ElecCO2, 1, 1)
        Me.TableLayoutPanel5.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(17, 83)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TableLayoutPanel5.MaximumSize = New System.Drawing.Size(309, 68)
        Me.TableLayoutPanel5.MinimumSize = New System.Drawing.Size(309, 68)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(309, 68)
        Me.TableLayoutPanel5.TabIndex = 127
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 45)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(232, 22)
        Me.Label19.TabIndex = 107
        Me.Label19.Text = "Total CO2 emissions (Heating, TCO2/year):"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(232, 21)
        Me.Label7.TabIndex = 105
        Me.Label7.Text = "Total CO2 emissions (Electrical, TCO2/year):"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(232, 21)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "LZC/OSR Savings (TCO2/year):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Previous_OR1_HeatCO2
        '
        Me.TextBox_Previous_OR1_HeatCO2.Enabled = False
        Me.TextBox_Previous_OR1_HeatCO2.Location = New System.Drawing.Point(241, 46)
        Me.TextBox_Previous_OR1_HeatCO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Previous_OR1_HeatCO2.Name = "TextBox_Previous_OR1_HeatCO2"
        Me.TextBox_Previous_OR1_HeatCO2.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_Previous_OR1_HeatCO2.TabIndex = 108
        '
        'TextBox_Previous_OR1_OSR
        '
        Me.TextBox_Previous_OR1_OSR.Enabled = False
        Me.TextBox_Previous_OR1_OSR.Location = New System.Drawing.Point(241, 2)
        Me.TextBox_Previous_OR1_OSR.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Previous_OR1_OSR.Name = "TextBox_Previous_OR1_OSR"
        Me.TextBox_Previous_OR1_OSR.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_Previous_OR1_OSR.TabIndex = 19
        '
        'TextBox_Previous_OR1_ElecCO2
        '
        Me.TextBox_Previous_OR1_ElecCO2.Enabled = False
        Me.TextBox_Previous_OR1_ElecCO2.Location = New System.Drawing.Point(241, 24)
        Me.TextBox_Previous_OR1_ElecCO2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox_Previous_OR1_ElecCO2.Name = "TextBox_Previous_OR1_ElecCO2"
        Me.TextBox_Previous_OR1_ElecCO2.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_Previous_OR1_ElecCO2.TabIndex = 106
        '
        'TextBox_Previous_OR1_Year
        '
        Me.TextBox_Previous_OR1_Year.Enabled = False
        Me.TextBox_Previous_OR1_Year.Location = New System.Drawing.Point(167, 52)
        Me.TextBox_Previous_OR1_Year.Name = "TextBox_Previous_OR1_Year"
        Me.TextBox_Previous_OR1_Year.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_Previous_OR1_Year.TabIndex = 125
        '
        'TextBox_Previous_OR1_Month
        '
        Me.TextBox_Previous_OR1_Month.Enabled = False
        Me.TextBox_Previous_OR1_Month.Location = New System.Drawing.Point(121, 52)
        Me.TextBox_Previous_OR1_Month.Name = "TextBox_Previous_OR1_Month"
        Me.TextBox_Previous_OR1_Month.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_Previous_OR1_Month.TabIndex = 123
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(17, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Operational Rating:"
        '
        'TextBox_Previous_OR1
        '
        Me.TextBox_Previous_OR1.Enabled = False
        Me.TextBox_Previous_OR1.Location = New System.Drawing.Point(121, 26)
        Me.TextBox_Previous_OR1.Name = "TextBox_Previous_OR1"
        Me.TextBox_Previous_OR1.Size = New System.Drawing.Size(86, 20)
        Me.TextBox_Previous_OR1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(17, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Nominated Date:"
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
        Me.Label11.Size = New System.Drawing.Size(450, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Please note that only data from the latest assessment year will be loaded from the" & _
    " selected file."
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.background
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 100)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox6.Controls.Add(Me.TextBox33)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(17, 217)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(417, 192)
        Me.GroupBox6.TabIndex = 34
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "****"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox23, 3, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox24, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox25, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox26, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox27, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox28, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox29, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox30, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox31, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label27, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label34, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label35, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label36, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label37, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label38, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label39, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label40, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label41, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox32, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(15, 32)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(388, 116)
        Me.TableLayoutPanel3.TabIndex = 31
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(294, 94)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(92, 20)
        Me.TextBox23.TabIndex = 36
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(101, 94)
        Me.TextBox24.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(91, 20)
        Me.TextBox24.TabIndex = 33
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(294, 71)
        Me.TextBox25.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(92, 20)
        Me.TextBox25.TabIndex = 35
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(101, 71)
        Me.TextBox26.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(91, 20)
        Me.TextBox26.TabIndex = 33
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(294, 48)
        Me.TextBox27.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(92, 20)
        Me.TextBox27.TabIndex = 34
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(101, 48)
        Me.TextBox28.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(91, 20)
        Me.TextBox28.TabIndex = 33
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(294, 25)
        Me.TextBox29.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(92, 20)
        Me.TextBox29.TabIndex = 33
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(101, 25)
        Me.TextBox30.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(91, 20)
        Me.TextBox30.TabIndex = 33
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(294, 2)
        Me.TextBox31.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(92, 20)
        Me.TextBox31.TabIndex = 33
        '
        'Label27
        '
        Me.Label27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(4, 93)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(92, 22)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "Oil"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 47)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 22)
        Me.Label33.TabIndex = 19
        Me.Label33.Text = "LPG"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 1)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(92, 22)
        Me.Label34.TabIndex = 17
        Me.Label34.Text = "Electricity"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(4, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(92, 22)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "Natural Gas"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(4, 70)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(92, 22)
        Me.Label36.TabIndex = 20
        Me.Label36.Text = "Biogas"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(197, 1)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(92, 22)
        Me.Label37.TabIndex = 23
        Me.Label37.Text = "Coal"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(197, 24)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(92, 22)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "Anthracite"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(197, 47)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(92, 22)
        Me.Label39.TabIndex = 25
        Me.Label39.Text = "Smokeless Fuel"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(197, 70)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(92, 22)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "Biomass"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(197, 93)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(92, 22)
        Me.Label41.TabIndex = 21
        Me.Label41.Text = "Other"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(101, 2)
        Me.TextBox32.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(91, 20)
        Me.TextBox32.TabIndex = 32
        '
        'TextBox33
        '
        Me.TextBox33.Enabled = False
        Me.TextBox33.Location = New System.Drawing.Point(179, 162)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(224, 20)
        Me.TextBox33.TabIndex = 30
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 165)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(161, 13)
        Me.Label42.TabIndex = 19
        Me.Label42.Text = "LZC/OSR Savings (TCO2/year):"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(12, 16)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(254, 13)
        Me.Label43.TabIndex = 27
        Me.Label43.Text = "Enter CO2 emissions for each fuel type (TCO2/year):"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(514, 555)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(161, 13)
        Me.Label44.TabIndex = 24
        Me.Label44.Text = "LZC/OSR Savings (TCO2/year):"
        '
        'decpg3_Previous_OR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(851, 670)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "decpg3_Previous_OR"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E2i3"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.PY2Group.ResumeLayout(False)
        Me.PY2Group.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.PY1Group.ResumeLayout(False)
        Me.PY1Group.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DECToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvisoryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Previous_OR1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PY1Group As System.Windows.Forms.GroupBox
    Friend WithEvents PY2Group As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Previous_OR2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Previous_OR1_Year As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Previous_OR1_Month As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Previous_OR2_Year As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Previous_OR2_Month As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Previous_OR1_HeatCO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Previous_OR1_OSR As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Previous_OR1_ElecCO2 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Previous_OR2_HeatCO2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Previous_OR2_OSR As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Previous_OR2_ElecCO2 As System.Windows.Forms.TextBox
    Friend WithEvents Button_Next As CustContLib.StateButton
    Friend WithEvents PY1Import As CustContLib.StateButton
    Friend WithEvents PY1Clear As CustContLib.StateButton
    Friend WithEvents PY2Clear As CustContLib.StateButton
    Friend WithEvents PY2Import As CustContLib.StateButton
End Class
