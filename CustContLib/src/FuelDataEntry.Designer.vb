<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FuelDataEntry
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
        CheckBox1 = New CheckBox()
        Label1 = New Label()
        TextBox1 = New TextBox()
        MaskedTextBox1 = New MaskedTextBox()
        Button_StartDate = New Button()
        MaskedTextBox2 = New MaskedTextBox()
        Button_EndDate = New Button()
        ComboBox1 = New ComboBox()
        SuspendLayout()
        ' 
        ' CheckBox1
        ' 
        CheckBox1.Location = New Point(3, 7)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New Size(16, 16)
        CheckBox1.TabIndex = 0
        CheckBox1.UseVisualStyleBackColor = True
        ' 
        ' Label1
        ' 
        Label1.Location = New Point(22, 8)
        Label1.Name = "Label1"
        Label1.Size = New Size(88, 16)
        Label1.TabIndex = 1
        ' 
        ' TextBox1
        ' 
        TextBox1.BackColor = SystemColors.Control
        TextBox1.Enabled = False
        TextBox1.Location = New Point(115, 5)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(80, 20)
        TextBox1.TabIndex = 2
        ' 
        ' MaskedTextBox1
        ' 
        MaskedTextBox1.Enabled = False
        MaskedTextBox1.Location = New Point(205, 5)
        MaskedTextBox1.Mask = "00/00/0000"
        MaskedTextBox1.Name = "MaskedTextBox1"
        MaskedTextBox1.Size = New Size(70, 20)
        MaskedTextBox1.TabIndex = 3
        MaskedTextBox1.ValidatingType = GetType(Date)
        ' 
        ' Button_StartDate
        ' 
        Button_StartDate.Enabled = False
        Button_StartDate.Image = My.Resources.Resources.Calendar_scheduleHS
        Button_StartDate.Location = New Point(278, 4)
        Button_StartDate.Name = "Button_StartDate"
        Button_StartDate.Size = New Size(22, 22)
        Button_StartDate.TabIndex = 4
        Button_StartDate.UseVisualStyleBackColor = True
        ' 
        ' MaskedTextBox2
        ' 
        MaskedTextBox2.Enabled = False
        MaskedTextBox2.Location = New Point(309, 5)
        MaskedTextBox2.Mask = "00/00/0000"
        MaskedTextBox2.Name = "MaskedTextBox2"
        MaskedTextBox2.Size = New Size(70, 20)
        MaskedTextBox2.TabIndex = 5
        MaskedTextBox2.ValidatingType = GetType(Date)
        ' 
        ' Button_EndDate
        ' 
        Button_EndDate.Enabled = False
        Button_EndDate.Image = My.Resources.Resources.Calendar_scheduleHS
        Button_EndDate.Location = New Point(382, 4)
        Button_EndDate.Name = "Button_EndDate"
        Button_EndDate.Size = New Size(22, 22)
        Button_EndDate.TabIndex = 6
        Button_EndDate.UseVisualStyleBackColor = True
        ' 
        ' ComboBox1
        ' 
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox1.Enabled = False
        ComboBox1.Items.AddRange(New Object() {"No", "Yes"})
        ComboBox1.Location = New Point(410, 5)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New Size(55, 21)
        ComboBox1.TabIndex = 7
        ' 
        ' FuelDataEntry
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.Transparent
        Controls.Add(ComboBox1)
        Controls.Add(Button_EndDate)
        Controls.Add(MaskedTextBox2)
        Controls.Add(Button_StartDate)
        Controls.Add(MaskedTextBox1)
        Controls.Add(TextBox1)
        Controls.Add(Label1)
        Controls.Add(CheckBox1)
        Margin = New Padding(0)
        Name = "FuelDataEntry"
        Size = New Size(472, 30)
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Public WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Public WithEvents Button_StartDate As System.Windows.Forms.Button
    Public WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Public WithEvents Button_EndDate As System.Windows.Forms.Button
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
End Class
