<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class decpg6_Fuel_Consumption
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
		Me.Button_Next = New CustContLib.StateButton()
		Me.CalPopUP = New CustContLib.CalendarPopUP()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.FuelDataEntry1 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry2 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry3 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry4 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry5 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry6 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry7 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry8 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry9 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry10 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry11 = New CustContLib.FuelDataEntry()
		Me.FuelDataEntry12 = New CustContLib.FuelDataEntry()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.TextBox_OtherName = New System.Windows.Forms.TextBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Panel7.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.SuspendLayout()
		'
		'Panel7
		'
		Me.Panel7.BackgroundImage = Global.ORCalc.My.Resources.Resources.background
		Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Panel7.Controls.Add(Me.Button_Next)
		Me.Panel7.Controls.Add(Me.CalPopUP)
		Me.Panel7.Controls.Add(Me.GroupBox1)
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
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry1)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry2)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry3)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry4)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry5)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry6)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry7)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry8)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry9)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry10)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry11)
		Me.GroupBox1.Controls.Add(Me.FuelDataEntry12)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.TextBox_OtherName)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.Label16)
		Me.GroupBox1.Controls.Add(Me.Label15)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.Label13)
		Me.GroupBox1.ForeColor = System.Drawing.Color.Black
		Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(508, 385)
		Me.GroupBox1.TabIndex = 51
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Fuel Consumption"
		'
		'FuelDataEntry1
		'
		Me.FuelDataEntry1.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry1.LabelText = "Electricity"
		Me.FuelDataEntry1.Location = New System.Drawing.Point(15, 45)
		Me.FuelDataEntry1.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry1.Name = "FuelDataEntry1"
		Me.FuelDataEntry1.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry1.TabIndex = 0
		'
		'FuelDataEntry2
		'
		Me.FuelDataEntry2.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry2.LabelText = "Natural Gas"
		Me.FuelDataEntry2.Location = New System.Drawing.Point(15, 70)
		Me.FuelDataEntry2.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry2.Name = "FuelDataEntry2"
		Me.FuelDataEntry2.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry2.TabIndex = 1
		'
		'FuelDataEntry3
		'
		Me.FuelDataEntry3.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry3.LabelText = "LPG"
		Me.FuelDataEntry3.Location = New System.Drawing.Point(15, 95)
		Me.FuelDataEntry3.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry3.Name = "FuelDataEntry3"
		Me.FuelDataEntry3.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry3.TabIndex = 2
		'
		'FuelDataEntry4
		'
		Me.FuelDataEntry4.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry4.LabelText = "Biogas"
		Me.FuelDataEntry4.Location = New System.Drawing.Point(15, 120)
		Me.FuelDataEntry4.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry4.Name = "FuelDataEntry4"
		Me.FuelDataEntry4.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry4.TabIndex = 3
		'
		'FuelDataEntry5
		'
		Me.FuelDataEntry5.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry5.LabelText = "Oil"
		Me.FuelDataEntry5.Location = New System.Drawing.Point(15, 145)
		Me.FuelDataEntry5.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry5.Name = "FuelDataEntry5"
		Me.FuelDataEntry5.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry5.TabIndex = 4
		'
		'FuelDataEntry6
		'
		Me.FuelDataEntry6.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry6.LabelText = "Coal"
		Me.FuelDataEntry6.Location = New System.Drawing.Point(15, 170)
		Me.FuelDataEntry6.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry6.Name = "FuelDataEntry6"
		Me.FuelDataEntry6.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry6.TabIndex = 5
		'
		'FuelDataEntry7
		'
		Me.FuelDataEntry7.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry7.LabelText = "Anthracite"
		Me.FuelDataEntry7.Location = New System.Drawing.Point(15, 195)
		Me.FuelDataEntry7.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry7.Name = "FuelDataEntry7"
		Me.FuelDataEntry7.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry7.TabIndex = 6
		'
		'FuelDataEntry8
		'
		Me.FuelDataEntry8.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry8.LabelText = "Smokeless Fuel"
		Me.FuelDataEntry8.Location = New System.Drawing.Point(15, 220)
		Me.FuelDataEntry8.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry8.Name = "FuelDataEntry8"
		Me.FuelDataEntry8.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry8.TabIndex = 7
		'
		'FuelDataEntry9
		'
		Me.FuelDataEntry9.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry9.LabelText = "Biomass"
		Me.FuelDataEntry9.Location = New System.Drawing.Point(15, 245)
		Me.FuelDataEntry9.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry9.Name = "FuelDataEntry9"
		Me.FuelDataEntry9.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry9.TabIndex = 8
		'
		'FuelDataEntry10
		'
		Me.FuelDataEntry10.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry10.LabelText = "Other"
		Me.FuelDataEntry10.Location = New System.Drawing.Point(15, 270)
		Me.FuelDataEntry10.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry10.Name = "FuelDataEntry10"
		Me.FuelDataEntry10.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry10.TabIndex = 9
		'
		'FuelDataEntry11
		'
		Me.FuelDataEntry11.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry11.LabelText = "District Heating"
		Me.FuelDataEntry11.Location = New System.Drawing.Point(15, 295)
		Me.FuelDataEntry11.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry11.Name = "FuelDataEntry11"
		Me.FuelDataEntry11.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry11.TabIndex = 10
		'
		'FuelDataEntry12
		'
		Me.FuelDataEntry12.BackColor = System.Drawing.Color.Transparent
		Me.FuelDataEntry12.LabelText = "District Cooling"
		Me.FuelDataEntry12.Location = New System.Drawing.Point(15, 320)
		Me.FuelDataEntry12.Margin = New System.Windows.Forms.Padding(0)
		Me.FuelDataEntry12.Name = "FuelDataEntry12"
		Me.FuelDataEntry12.Size = New System.Drawing.Size(472, 30)
		Me.FuelDataEntry12.TabIndex = 11
		'
		'TextBox_OtherName
		'
		Me.TextBox_OtherName.Location = New System.Drawing.Point(130, 348)
		Me.TextBox_OtherName.Name = "TextBox_OtherName"
		Me.TextBox_OtherName.Size = New System.Drawing.Size(150, 20)
		Me.TextBox_OtherName.TabIndex = 12
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(37, 351)
		Me.Label1.Margin = New System.Windows.Forms.Padding(3)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(88, 13)
		Me.Label1.TabIndex = 35
		Me.Label1.Text = "Other fuel name:"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(425, 25)
		Me.Label3.Margin = New System.Windows.Forms.Padding(3)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(62, 13)
		Me.Label3.TabIndex = 34
		Me.Label3.Text = "Estimate?"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(324, 25)
		Me.Label16.Margin = New System.Windows.Forms.Padding(3)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(64, 13)
		Me.Label16.TabIndex = 33
		Me.Label16.Text = "End Date:"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.Location = New System.Drawing.Point(220, 25)
		Me.Label15.Margin = New System.Windows.Forms.Padding(3)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(69, 13)
		Me.Label15.TabIndex = 32
		Me.Label15.Text = "Start Date:"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(130, 18)
		Me.Label5.Margin = New System.Windows.Forms.Padding(3)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(83, 26)
		Me.Label5.TabIndex = 31
		Me.Label5.Text = "Consumption " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kWh):"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(40, 25)
		Me.Label13.Margin = New System.Windows.Forms.Padding(3)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(63, 13)
		Me.Label13.TabIndex = 30
		Me.Label13.Text = "Fuel Type"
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
		'decpg6_Fuel_Consumption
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
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "decpg6_Fuel_Consumption"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Tag = "E2i6"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.Panel7.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents Panel7 As System.Windows.Forms.Panel
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents TextBox_OtherName As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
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
	Friend WithEvents CalPopUP As CustContLib.CalendarPopUP
	Friend WithEvents Button_Next As CustContLib.StateButton
End Class
