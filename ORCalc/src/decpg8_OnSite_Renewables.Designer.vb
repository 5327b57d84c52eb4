<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class decpg8_OnSite_Renewables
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(decpg8_OnSite_Renewables))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_Next = New CustContLib.StateButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbHeatPump = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbHeat = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbElec = New System.Windows.Forms.TextBox()
        Me.CalPopUP = New CustContLib.CalendarPopUP()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label_365 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label_OSR_Name = New System.Windows.Forms.Label()
        Me.Label_OSR_EndDate = New System.Windows.Forms.Label()
        Me.Label_OSR_Energy = New System.Windows.Forms.Label()
        Me.Label_OSR_StartDate = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button_Create_New_OSR = New System.Windows.Forms.Button()
        Me.TextBox_OSR_Name = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox_OSR_Type = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7.SuspendLayout
        Me.GroupBox5.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.SuspendLayout
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.tbHeatPump)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.tbHeat)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.tbElec)
        Me.Panel7.Controls.Add(Me.CalPopUP)
        Me.Panel7.Controls.Add(Me.GroupBox5)
        Me.Panel7.Controls.Add(Me.GroupBox1)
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
        Me.Button_Next.TabIndex = 77
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = true
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.Location = New System.Drawing.Point(242, 449)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 13)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "365 Day (kWh)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(335, 523)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(203, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "CO2 displacement based on 'Natural Gas'"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(335, 497)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(229, 13)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "CO2 displacement based on Main Heating Fuel"
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(335, 471)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(192, 13)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "CO2 displacement based on 'Electricity'"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(14, 523)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(199, 13)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "Total heat pump heating energy [Type 4]"
        '
        'tbHeatPump
        '
        Me.tbHeatPump.BackColor = System.Drawing.SystemColors.Control
        Me.tbHeatPump.Enabled = false
        Me.tbHeatPump.Location = New System.Drawing.Point(245, 520)
        Me.tbHeatPump.Name = "tbHeatPump"
        Me.tbHeatPump.ReadOnly = true
        Me.tbHeatPump.Size = New System.Drawing.Size(75, 20)
        Me.tbHeatPump.TabIndex = 72
        Me.tbHeatPump.TabStop = false
        Me.tbHeatPump.Text = "0.0"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(14, 497)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 13)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "Total heating energy [Type 2]"
        '
        'tbHeat
        '
        Me.tbHeat.BackColor = System.Drawing.SystemColors.Control
        Me.tbHeat.Enabled = false
        Me.tbHeat.Location = New System.Drawing.Point(245, 494)
        Me.tbHeat.Name = "tbHeat"
        Me.tbHeat.ReadOnly = true
        Me.tbHeat.Size = New System.Drawing.Size(75, 20)
        Me.tbHeat.TabIndex = 70
        Me.tbHeat.TabStop = false
        Me.tbHeat.Text = "0.0"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 471)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 13)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Total electrical energy [Type 1 and Type 3]"
        '
        'tbElec
        '
        Me.tbElec.BackColor = System.Drawing.SystemColors.Control
        Me.tbElec.Enabled = false
        Me.tbElec.Location = New System.Drawing.Point(245, 468)
        Me.tbElec.Name = "tbElec"
        Me.tbElec.ReadOnly = true
        Me.tbElec.Size = New System.Drawing.Size(75, 20)
        Me.tbElec.TabIndex = 68
        Me.tbElec.TabStop = false
        Me.tbElec.Text = "0.0"
        '
        'CalPopUP
        '
        Me.CalPopUP.Location = New System.Drawing.Point(598, 98)
        Me.CalPopUP.Name = "CalPopUP"
        Me.CalPopUP.Size = New System.Drawing.Size(238, 196)
        Me.CalPopUP.TabIndex = 66
        Me.CalPopUP.TabStop = false
        Me.CalPopUP.Visible = false
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label_365)
        Me.GroupBox5.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox5.Controls.Add(Me.Label_OSR_Name)
        Me.GroupBox5.Controls.Add(Me.Label_OSR_EndDate)
        Me.GroupBox5.Controls.Add(Me.Label_OSR_Energy)
        Me.GroupBox5.Controls.Add(Me.Label_OSR_StartDate)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 98)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(575, 345)
        Me.GroupBox5.TabIndex = 65
        Me.GroupBox5.TabStop = false
        '
        'Label_365
        '
        Me.Label_365.AutoSize = true
        Me.Label_365.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_365.Location = New System.Drawing.Point(480, 12)
        Me.Label_365.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_365.Name = "Label_365"
        Me.Label_365.Size = New System.Drawing.Size(54, 26)
        Me.Label_365.TabIndex = 64
        Me.Label_365.Text = "365 Day" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kWh)"
        Me.Label_365.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_365.Visible = false
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = true
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(6, 43)
        Me.FlowLayoutPanel1.MaximumSize = New System.Drawing.Size(562, 391)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(562, 296)
        Me.FlowLayoutPanel1.TabIndex = 59
        Me.FlowLayoutPanel1.WrapContents = false
        '
        'Label_OSR_Name
        '
        Me.Label_OSR_Name.AutoSize = true
        Me.Label_OSR_Name.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_OSR_Name.Location = New System.Drawing.Point(20, 19)
        Me.Label_OSR_Name.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_OSR_Name.Name = "Label_OSR_Name"
        Me.Label_OSR_Name.Size = New System.Drawing.Size(161, 13)
        Me.Label_OSR_Name.TabIndex = 60
        Me.Label_OSR_Name.Text = "Metered OSR Name / Type"
        Me.Label_OSR_Name.Visible = false
        '
        'Label_OSR_EndDate
        '
        Me.Label_OSR_EndDate.AutoSize = true
        Me.Label_OSR_EndDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_OSR_EndDate.Location = New System.Drawing.Point(380, 19)
        Me.Label_OSR_EndDate.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_OSR_EndDate.Name = "Label_OSR_EndDate"
        Me.Label_OSR_EndDate.Size = New System.Drawing.Size(60, 13)
        Me.Label_OSR_EndDate.TabIndex = 63
        Me.Label_OSR_EndDate.Text = "End Date"
        Me.Label_OSR_EndDate.Visible = false
        '
        'Label_OSR_Energy
        '
        Me.Label_OSR_Energy.AutoSize = true
        Me.Label_OSR_Energy.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_OSR_Energy.Location = New System.Drawing.Point(207, 12)
        Me.Label_OSR_Energy.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_OSR_Energy.Name = "Label_OSR_Energy"
        Me.Label_OSR_Energy.Size = New System.Drawing.Size(73, 26)
        Me.Label_OSR_Energy.TabIndex = 61
        Me.Label_OSR_Energy.Text = "Generation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kWh)"
        Me.Label_OSR_Energy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_OSR_Energy.Visible = false
        '
        'Label_OSR_StartDate
        '
        Me.Label_OSR_StartDate.AutoSize = true
        Me.Label_OSR_StartDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label_OSR_StartDate.Location = New System.Drawing.Point(286, 19)
        Me.Label_OSR_StartDate.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_OSR_StartDate.Name = "Label_OSR_StartDate"
        Me.Label_OSR_StartDate.Size = New System.Drawing.Size(65, 13)
        Me.Label_OSR_StartDate.TabIndex = 62
        Me.Label_OSR_StartDate.Text = "Start Date"
        Me.Label_OSR_StartDate.Visible = false
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button_Create_New_OSR)
        Me.GroupBox1.Controls.Add(Me.TextBox_OSR_Name)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ComboBox_OSR_Type)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(576, 82)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "On-site Low and Zero Carbon energy sources"
        '
        'Button_Create_New_OSR
        '
        Me.Button_Create_New_OSR.Enabled = false
        Me.Button_Create_New_OSR.Location = New System.Drawing.Point(477, 43)
        Me.Button_Create_New_OSR.Name = "Button_Create_New_OSR"
        Me.Button_Create_New_OSR.Size = New System.Drawing.Size(75, 23)
        Me.Button_Create_New_OSR.TabIndex = 2
        Me.Button_Create_New_OSR.Text = "Create"
        Me.Button_Create_New_OSR.UseVisualStyleBackColor = true
        '
        'TextBox_OSR_Name
        '
        Me.TextBox_OSR_Name.Enabled = false
        Me.TextBox_OSR_Name.Location = New System.Drawing.Point(206, 45)
        Me.TextBox_OSR_Name.Name = "TextBox_OSR_Name"
        Me.TextBox_OSR_Name.Size = New System.Drawing.Size(250, 20)
        Me.TextBox_OSR_Name.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(21, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Metered OSR Name:"
        '
        'ComboBox_OSR_Type
        '
        Me.ComboBox_OSR_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_OSR_Type.Items.AddRange(New Object() {"Type 1: Electricity", "Type 2: Heating", "Type 3: Cooling", "Type 4: Heating Heat Pump"})
        Me.ComboBox_OSR_Type.Location = New System.Drawing.Point(206, 22)
        Me.ComboBox_OSR_Type.Name = "ComboBox_OSR_Type"
        Me.ComboBox_OSR_Type.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox_OSR_Type.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(19, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Metered OSR Energy Source Type:"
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
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Comments"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 13)
        Me.Label11.TabIndex = 0
        '
        'decpg8_OnSite_Renewables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = true
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(996, 716)
        Me.ControlBox = false
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "decpg8_OnSite_Renewables"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E2i8"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(false)
        Me.Panel7.PerformLayout
        Me.GroupBox5.ResumeLayout(false)
        Me.GroupBox5.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents Panel7 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ComboBox_OSR_Type As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox_OSR_Name As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Label_OSR_Name As Label
    Friend WithEvents Label_OSR_EndDate As Label
    Friend WithEvents Label_OSR_Energy As Label
    Friend WithEvents Label_OSR_StartDate As Label
    Friend WithEvents Button_Create_New_OSR As Button
    Friend WithEvents CalPopUP As CustContLib.CalendarPopUP
    Friend WithEvents Label_365 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents tbHeatPump As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tbHeat As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents tbElec As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Button_Next As CustContLib.StateButton
End Class
