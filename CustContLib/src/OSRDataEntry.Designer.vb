<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OSRDataEntry
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        tbGeneration = New TextBox()
        mtbStartDate = New MaskedTextBox()
        mtbEndDate = New MaskedTextBox()
        btnDelete = New Button()
        GroupBox1 = New GroupBox()
        ComboBox_OSR_Type = New ComboBox()
        tb365DayEnergy = New TextBox()
        tbName = New TextBox()
        btnEndDate = New Button()
        btnStartDate = New Button()
        GroupBox1.SuspendLayout()
        SuspendLayout()
        ' 
        ' tbGeneration
        ' 
        tbGeneration.BackColor = SystemColors.Window
        tbGeneration.Location = New Point(193, 35)
        tbGeneration.Margin = New Padding(3, 0, 3, 0)
        tbGeneration.Name = "tbGeneration"
        tbGeneration.Size = New Size(65, 20)
        tbGeneration.TabIndex = 2
        ' 
        ' mtbStartDate
        ' 
        mtbStartDate.Enabled = False
        mtbStartDate.Location = New Point(264, 35)
        mtbStartDate.Margin = New Padding(3, 0, 3, 0)
        mtbStartDate.Mask = "00/00/0000"
        mtbStartDate.Name = "mtbStartDate"
        mtbStartDate.Size = New Size(64, 20)
        mtbStartDate.TabIndex = 3
        ' 
        ' mtbEndDate
        ' 
        mtbEndDate.Enabled = False
        mtbEndDate.Location = New Point(362, 36)
        mtbEndDate.Margin = New Padding(3, 0, 3, 0)
        mtbEndDate.Mask = "00/00/0000"
        mtbEndDate.Name = "mtbEndDate"
        mtbEndDate.Size = New Size(64, 20)
        mtbEndDate.TabIndex = 5
        ' 
        ' btnDelete
        ' 
        btnDelete.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnDelete.Location = New Point(193, 10)
        btnDelete.Name = "btnDelete"
        btnDelete.Size = New Size(65, 20)
        btnDelete.TabIndex = 8
        btnDelete.Text = "Delete"
        btnDelete.UseVisualStyleBackColor = True
        ' 
        ' GroupBox1
        ' 
        GroupBox1.BackColor = Color.Transparent
        GroupBox1.Controls.Add(ComboBox_OSR_Type)
        GroupBox1.Controls.Add(tb365DayEnergy)
        GroupBox1.Controls.Add(tbName)
        GroupBox1.Controls.Add(btnEndDate)
        GroupBox1.Controls.Add(btnStartDate)
        GroupBox1.Controls.Add(btnDelete)
        GroupBox1.Controls.Add(mtbEndDate)
        GroupBox1.Controls.Add(mtbStartDate)
        GroupBox1.Controls.Add(tbGeneration)
        GroupBox1.Dock = DockStyle.Fill
        GroupBox1.Location = New Point(0, 0)
        GroupBox1.Margin = New Padding(0)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(531, 66)
        GroupBox1.TabIndex = 5
        GroupBox1.TabStop = False
        ' 
        ' ComboBox_OSR_Type
        ' 
        ComboBox_OSR_Type.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox_OSR_Type.Items.AddRange(New Object() {"Type 1: Electricity", "Type 2: Heating", "Type 3: Cooling", "Type 4: Heating Heat Pump"})
        ComboBox_OSR_Type.Location = New Point(6, 36)
        ComboBox_OSR_Type.Name = "ComboBox_OSR_Type"
        ComboBox_OSR_Type.Size = New Size(181, 21)
        ComboBox_OSR_Type.TabIndex = 0
        ' 
        ' tb365DayEnergy
        ' 
        tb365DayEnergy.BackColor = SystemColors.Control
        tb365DayEnergy.Enabled = False
        tb365DayEnergy.Location = New Point(460, 36)
        tb365DayEnergy.Margin = New Padding(3, 0, 3, 0)
        tb365DayEnergy.Name = "tb365DayEnergy"
        tb365DayEnergy.Size = New Size(65, 20)
        tb365DayEnergy.TabIndex = 7
        ' 
        ' tbName
        ' 
        tbName.BackColor = Color.White
        tbName.BorderStyle = BorderStyle.FixedSingle
        tbName.Location = New Point(8, 10)
        tbName.Multiline = True
        tbName.Name = "tbName"
        tbName.Size = New Size(179, 20)
        tbName.TabIndex = 1
        ' 
        ' btnEndDate
        ' 
        btnEndDate.Image = My.Resources.Resources.Calendar_scheduleHS
        btnEndDate.Location = New Point(432, 34)
        btnEndDate.Name = "btnEndDate"
        btnEndDate.Size = New Size(22, 22)
        btnEndDate.TabIndex = 6
        btnEndDate.UseVisualStyleBackColor = True
        ' 
        ' btnStartDate
        ' 
        btnStartDate.Image = My.Resources.Resources.Calendar_scheduleHS
        btnStartDate.Location = New Point(334, 33)
        btnStartDate.Name = "btnStartDate"
        btnStartDate.Size = New Size(22, 22)
        btnStartDate.TabIndex = 4
        btnStartDate.UseVisualStyleBackColor = True
        ' 
        ' OSRDataEntry
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.Transparent
        Controls.Add(GroupBox1)
        Name = "OSRDataEntry"
        Size = New Size(531, 66)
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        ResumeLayout(False)
    End Sub
    Public WithEvents tbGeneration As System.Windows.Forms.TextBox
    Public WithEvents mtbStartDate As System.Windows.Forms.MaskedTextBox
    Public WithEvents mtbEndDate As System.Windows.Forms.MaskedTextBox
    Public WithEvents btnDelete As System.Windows.Forms.Button
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents btnStartDate As System.Windows.Forms.Button
    Public WithEvents btnEndDate As System.Windows.Forms.Button
    Friend WithEvents tbName As TextBox
    Public WithEvents tb365DayEnergy As TextBox
    Friend WithEvents ComboBox_OSR_Type As ComboBox
End Class
