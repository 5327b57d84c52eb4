<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class decpg5_Electric_Heating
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(decpg5_Electric_Heating))
		Me.Panel7 = New System.Windows.Forms.Panel()
		Me.Button_Next = New CustContLib.StateButton()
		Me.CalPopUP = New CustContLib.CalendarPopUP()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.FuelDataEntry2 = New CustContLib.FuelDataEntry()
		Me.ComboBox_Electric_Heating_Metered = New System.Windows.Forms.ComboBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.FuelDataEntry1 = New CustContLib.FuelDataEntry()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Panel7.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.SuspendLayout()
		'
		'Panel7
		'
		Me.Panel7.BackgroundImage = Global.ORCalc.My.Resources.Resources.background
		Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Panel7.Controls.Add(Me.Button_Next)
		Me.Panel7.Controls.Add(Me.CalPopUP)
		Me.Panel7.Controls.Add(Me.GroupBox2)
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
		Me.Button_Next.TabIndex = 53
		Me.Button_Next.Text = "Next"
		Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Button_Next.UseVisualStyleBackColor = True
		'
		'CalPopUP
		'
		Me.CalPopUP.Location = New System.Drawing.Point(530, 10)
		Me.CalPopUP.Name = "CalPopUP"
		Me.CalPopUP.Size = New System.Drawing.Size(238, 196)
		Me.CalPopUP.TabIndex = 52
		Me.CalPopUP.Visible = False
		'
		'GroupBox2
		'
		Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox2.Controls.Add(Me.FuelDataEntry2)
		Me.GroupBox2.Controls.Add(Me.ComboBox_Electric_Heating_Metered)
		Me.GroupBox2.Controls.Add(Me.Label4)
		Me.GroupBox2.Controls.Add(Me.Label3)
		Me.GroupBox2.Controls.Add(Me.Label16)
		Me.GroupBox2.Controls.Add(Me.Label15)
		Me.GroupBox2.Controls.Add(Me.Label5)
		Me.GroupBox2.Controls.Add(Me.Label13)
		Me.GroupBox2.Controls.Add(Me.FuelDataEntry1)
		Me.GroupBox2.ForeColor = System.Drawing.Color.Black
		Me.GroupBox2.Location = New System.Drawing.Point(10, 10)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(508, 155)
		Me.GroupBox2.TabIndex = 51
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Main Heating Fuel"
		'
		'FuelDataEntry2
		'
		Me.FuelDataEntry2.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry2.DDBox1SelectedItem = Nothing
		Me.FuelDataEntry2.Enabled = False
		Me.FuelDataEntry2.LabelText = "Heating Elec."
		Me.FuelDataEntry2.Location = New System.Drawing.Point(15, 85)
		Me.FuelDataEntry2.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry2.MaskedTextBox1Text = "  /  /"
		Me.FuelDataEntry2.MaskedTextBox2Text = "  /  /"
		Me.FuelDataEntry2.Name = "FuelDataEntry2"
		Me.FuelDataEntry2.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry2.TabIndex = 1
		Me.FuelDataEntry2.TextBoxText = ""
		'
		'ComboBox_Electric_Heating_Metered
		'
		Me.ComboBox_Electric_Heating_Metered.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox_Electric_Heating_Metered.Items.AddRange(New Object() {"Separately Measured", "Not Separately Measured"})
		Me.ComboBox_Electric_Heating_Metered.Location = New System.Drawing.Point(174, 22)
		Me.ComboBox_Electric_Heating_Metered.Name = "ComboBox_Electric_Heating_Metered"
		Me.ComboBox_Electric_Heating_Metered.Size = New System.Drawing.Size(228, 21)
		Me.ComboBox_Electric_Heating_Metered.TabIndex = 31
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(12, 25)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(106, 13)
		Me.Label4.TabIndex = 30
		Me.Label4.Text = "Heating Electricity Is:"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(425, 67)
		Me.Label3.Margin = New System.Windows.Forms.Padding(3)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(62, 13)
		Me.Label3.TabIndex = 29
		Me.Label3.Text = "Estimate?"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(340, 59)
		Me.Label16.Margin = New System.Windows.Forms.Padding(3)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(38, 26)
		Me.Label16.TabIndex = 13
		Me.Label16.Text = "End " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date:"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.Location = New System.Drawing.Point(233, 59)
		Me.Label15.Margin = New System.Windows.Forms.Padding(3)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(38, 26)
		Me.Label15.TabIndex = 12
		Me.Label15.Text = "Start " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date:"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(130, 59)
		Me.Label5.Margin = New System.Windows.Forms.Padding(3)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(83, 26)
		Me.Label5.TabIndex = 11
		Me.Label5.Text = "Consumption " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kWh):"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(40, 67)
		Me.Label13.Margin = New System.Windows.Forms.Padding(3)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(63, 13)
		Me.Label13.TabIndex = 10
		Me.Label13.Text = "Fuel Type"
		'
		'FuelDataEntry1
		'
		Me.FuelDataEntry1.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry1.DDBox1SelectedItem = Nothing
		Me.FuelDataEntry1.Enabled = False
		Me.FuelDataEntry1.LabelText = "Total Electricity"
		Me.FuelDataEntry1.Location = New System.Drawing.Point(15, 115)
		Me.FuelDataEntry1.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry1.MaskedTextBox1Text = "  /  /"
		Me.FuelDataEntry1.MaskedTextBox2Text = "  /  /"
		Me.FuelDataEntry1.Name = "FuelDataEntry1"
		Me.FuelDataEntry1.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry1.TabIndex = 0
		Me.FuelDataEntry1.TextBoxText = ""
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
		'decpg5_Electric_Heating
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
		Me.Name = "decpg5_Electric_Heating"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Tag = "E2i5"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.Panel7.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents Panel7 As System.Windows.Forms.Panel
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents ComboBox_Electric_Heating_Metered As System.Windows.Forms.ComboBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents FuelDataEntry2 As CustContLib.FuelDataEntry
	Friend WithEvents FuelDataEntry1 As CustContLib.FuelDataEntry
	Friend WithEvents CalPopUP As CustContLib.CalendarPopUP
	Friend WithEvents Button_Next As CustContLib.StateButton
End Class
