<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ARCarbon
    Inherits MyForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ARCarbon))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_Next = New CustContLib.StateButton()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TLP_Low = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TLP_Med = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TLP_High = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox_ARec1 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel37 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox_ARec2 = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel38 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox_ARec3 = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel39 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox_ARec4 = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel40 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox_ARec5 = New System.Windows.Forms.ComboBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel41 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox_ARec6 = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel42 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox_ARec7 = New System.Windows.Forms.ComboBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel43 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox_ARec8 = New System.Windows.Forms.ComboBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel44 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox_ARec9 = New System.Windows.Forms.ComboBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel45 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.ComboBox_ARec10 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox_Existing_Energy_Report = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label_Comment = New System.Windows.Forms.Label()
        Me.Button_Prev = New CustContLib.StateButton()
        Me.Panel7.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel37.SuspendLayout()
        Me.TableLayoutPanel38.SuspendLayout()
        Me.TableLayoutPanel39.SuspendLayout()
        Me.TableLayoutPanel40.SuspendLayout()
        Me.TableLayoutPanel41.SuspendLayout()
        Me.TableLayoutPanel42.SuspendLayout()
        Me.TableLayoutPanel43.SuspendLayout()
        Me.TableLayoutPanel44.SuspendLayout()
        Me.TableLayoutPanel45.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = Global.ORCalc.My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Button_Prev)
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.TabControl2)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(850, 630)
        Me.Panel7.TabIndex = 15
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
        Me.Button_Next.TabIndex = 40
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Location = New System.Drawing.Point(10, 10)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(729, 534)
        Me.TabControl2.TabIndex = 24
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TLP_Low)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(721, 508)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Low Cost Recommendations"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TLP_Low
        '
        Me.TLP_Low.AutoScroll = True
        Me.TLP_Low.AutoSize = True
        Me.TLP_Low.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.TLP_Low.Location = New System.Drawing.Point(6, 29)
        Me.TLP_Low.MaximumSize = New System.Drawing.Size(709, 474)
        Me.TLP_Low.Name = "TLP_Low"
        Me.TLP_Low.Size = New System.Drawing.Size(709, 474)
        Me.TLP_Low.TabIndex = 22
        Me.TLP_Low.WrapContents = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(544, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Carbon Impact"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Recommendation"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TLP_Med)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(721, 508)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Medium Cost Recommendations"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TLP_Med
        '
        Me.TLP_Med.AutoScroll = True
        Me.TLP_Med.AutoSize = True
        Me.TLP_Med.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.TLP_Med.Location = New System.Drawing.Point(6, 29)
        Me.TLP_Med.MaximumSize = New System.Drawing.Size(709, 474)
        Me.TLP_Med.Name = "TLP_Med"
        Me.TLP_Med.Size = New System.Drawing.Size(709, 474)
        Me.TLP_Med.TabIndex = 23
        Me.TLP_Med.WrapContents = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(544, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 13)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Carbon Impact"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Recommendation"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TLP_High)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(721, 508)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "High Cost Recommendations"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TLP_High
        '
        Me.TLP_High.AutoScroll = True
        Me.TLP_High.AutoSize = True
        Me.TLP_High.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.TLP_High.Location = New System.Drawing.Point(6, 29)
        Me.TLP_High.MaximumSize = New System.Drawing.Size(709, 474)
        Me.TLP_High.Name = "TLP_High"
        Me.TLP_High.Size = New System.Drawing.Size(709, 474)
        Me.TLP_High.TabIndex = 24
        Me.TLP_High.WrapContents = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(544, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(89, 13)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "Carbon Impact"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(10, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 13)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "Recommendation"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FlowLayoutPanel3)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(721, 508)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "Additional Recommendations"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.AutoScroll = True
        Me.FlowLayoutPanel3.AutoSize = True
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel1)
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel37)
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel38)
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel39)
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel40)
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel41)
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel42)
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel43)
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel44)
        Me.FlowLayoutPanel3.Controls.Add(Me.TableLayoutPanel45)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label40)
        Me.FlowLayoutPanel3.Controls.Add(Me.TextBox_Existing_Energy_Report)
        Me.FlowLayoutPanel3.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(6, 29)
        Me.FlowLayoutPanel3.MaximumSize = New System.Drawing.Size(709, 474)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(709, 474)
        Me.FlowLayoutPanel3.TabIndex = 27
        Me.FlowLayoutPanel3.WrapContents = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ComboBox_ARec1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel1.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel1.TabIndex = 27
        '
        'ComboBox_ARec1
        '
        Me.ComboBox_ARec1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec1.FormattingEnabled = True
        Me.ComboBox_ARec1.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec1.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec1.Name = "ComboBox_ARec1"
        Me.ComboBox_ARec1.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec1.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(493, 20)
        Me.TextBox1.TabIndex = 0
        '
        'TableLayoutPanel37
        '
        Me.TableLayoutPanel37.AutoScroll = True
        Me.TableLayoutPanel37.AutoSize = True
        Me.TableLayoutPanel37.ColumnCount = 2
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel37.Controls.Add(Me.ComboBox_ARec2, 1, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.TextBox2, 0, 0)
        Me.TableLayoutPanel37.Location = New System.Drawing.Point(3, 36)
        Me.TableLayoutPanel37.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel37.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel37.Name = "TableLayoutPanel37"
        Me.TableLayoutPanel37.RowCount = 1
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel37.TabIndex = 28
        '
        'ComboBox_ARec2
        '
        Me.ComboBox_ARec2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec2.FormattingEnabled = True
        Me.ComboBox_ARec2.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec2.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec2.Name = "ComboBox_ARec2"
        Me.ComboBox_ARec2.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec2.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(493, 20)
        Me.TextBox2.TabIndex = 0
        '
        'TableLayoutPanel38
        '
        Me.TableLayoutPanel38.AutoScroll = True
        Me.TableLayoutPanel38.AutoSize = True
        Me.TableLayoutPanel38.ColumnCount = 2
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel38.Controls.Add(Me.ComboBox_ARec3, 1, 0)
        Me.TableLayoutPanel38.Controls.Add(Me.TextBox3, 0, 0)
        Me.TableLayoutPanel38.Location = New System.Drawing.Point(3, 69)
        Me.TableLayoutPanel38.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel38.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel38.Name = "TableLayoutPanel38"
        Me.TableLayoutPanel38.RowCount = 1
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel38.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel38.TabIndex = 29
        '
        'ComboBox_ARec3
        '
        Me.ComboBox_ARec3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec3.FormattingEnabled = True
        Me.ComboBox_ARec3.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec3.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec3.Name = "ComboBox_ARec3"
        Me.ComboBox_ARec3.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec3.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(3, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(493, 20)
        Me.TextBox3.TabIndex = 0
        '
        'TableLayoutPanel39
        '
        Me.TableLayoutPanel39.AutoScroll = True
        Me.TableLayoutPanel39.AutoSize = True
        Me.TableLayoutPanel39.ColumnCount = 2
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel39.Controls.Add(Me.ComboBox_ARec4, 1, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.TextBox4, 0, 0)
        Me.TableLayoutPanel39.Location = New System.Drawing.Point(3, 102)
        Me.TableLayoutPanel39.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel39.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel39.Name = "TableLayoutPanel39"
        Me.TableLayoutPanel39.RowCount = 1
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel39.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel39.TabIndex = 30
        '
        'ComboBox_ARec4
        '
        Me.ComboBox_ARec4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec4.FormattingEnabled = True
        Me.ComboBox_ARec4.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec4.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec4.Name = "ComboBox_ARec4"
        Me.ComboBox_ARec4.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec4.TabIndex = 1
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(3, 3)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(493, 20)
        Me.TextBox4.TabIndex = 0
        '
        'TableLayoutPanel40
        '
        Me.TableLayoutPanel40.AutoScroll = True
        Me.TableLayoutPanel40.AutoSize = True
        Me.TableLayoutPanel40.ColumnCount = 2
        Me.TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel40.Controls.Add(Me.ComboBox_ARec5, 1, 0)
        Me.TableLayoutPanel40.Controls.Add(Me.TextBox5, 0, 0)
        Me.TableLayoutPanel40.Location = New System.Drawing.Point(3, 135)
        Me.TableLayoutPanel40.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel40.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel40.Name = "TableLayoutPanel40"
        Me.TableLayoutPanel40.RowCount = 1
        Me.TableLayoutPanel40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel40.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel40.TabIndex = 31
        '
        'ComboBox_ARec5
        '
        Me.ComboBox_ARec5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec5.FormattingEnabled = True
        Me.ComboBox_ARec5.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec5.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec5.Name = "ComboBox_ARec5"
        Me.ComboBox_ARec5.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec5.TabIndex = 1
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(3, 3)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(493, 20)
        Me.TextBox5.TabIndex = 0
        '
        'TableLayoutPanel41
        '
        Me.TableLayoutPanel41.AutoScroll = True
        Me.TableLayoutPanel41.AutoSize = True
        Me.TableLayoutPanel41.ColumnCount = 2
        Me.TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel41.Controls.Add(Me.ComboBox_ARec6, 1, 0)
        Me.TableLayoutPanel41.Controls.Add(Me.TextBox6, 0, 0)
        Me.TableLayoutPanel41.Location = New System.Drawing.Point(3, 168)
        Me.TableLayoutPanel41.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel41.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel41.Name = "TableLayoutPanel41"
        Me.TableLayoutPanel41.RowCount = 1
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel41.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel41.TabIndex = 32
        '
        'ComboBox_ARec6
        '
        Me.ComboBox_ARec6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec6.FormattingEnabled = True
        Me.ComboBox_ARec6.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec6.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec6.Name = "ComboBox_ARec6"
        Me.ComboBox_ARec6.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec6.TabIndex = 1
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(3, 3)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(493, 20)
        Me.TextBox6.TabIndex = 0
        '
        'TableLayoutPanel42
        '
        Me.TableLayoutPanel42.AutoScroll = True
        Me.TableLayoutPanel42.AutoSize = True
        Me.TableLayoutPanel42.ColumnCount = 2
        Me.TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel42.Controls.Add(Me.ComboBox_ARec7, 1, 0)
        Me.TableLayoutPanel42.Controls.Add(Me.TextBox7, 0, 0)
        Me.TableLayoutPanel42.Location = New System.Drawing.Point(3, 201)
        Me.TableLayoutPanel42.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel42.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel42.Name = "TableLayoutPanel42"
        Me.TableLayoutPanel42.RowCount = 1
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel42.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel42.TabIndex = 33
        '
        'ComboBox_ARec7
        '
        Me.ComboBox_ARec7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec7.FormattingEnabled = True
        Me.ComboBox_ARec7.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec7.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec7.Name = "ComboBox_ARec7"
        Me.ComboBox_ARec7.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec7.TabIndex = 1
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(3, 3)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(493, 20)
        Me.TextBox7.TabIndex = 0
        '
        'TableLayoutPanel43
        '
        Me.TableLayoutPanel43.AutoScroll = True
        Me.TableLayoutPanel43.AutoSize = True
        Me.TableLayoutPanel43.ColumnCount = 2
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel43.Controls.Add(Me.ComboBox_ARec8, 1, 0)
        Me.TableLayoutPanel43.Controls.Add(Me.TextBox8, 0, 0)
        Me.TableLayoutPanel43.Location = New System.Drawing.Point(3, 234)
        Me.TableLayoutPanel43.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel43.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel43.Name = "TableLayoutPanel43"
        Me.TableLayoutPanel43.RowCount = 1
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel43.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel43.TabIndex = 34
        '
        'ComboBox_ARec8
        '
        Me.ComboBox_ARec8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec8.FormattingEnabled = True
        Me.ComboBox_ARec8.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec8.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec8.Name = "ComboBox_ARec8"
        Me.ComboBox_ARec8.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec8.TabIndex = 1
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(3, 3)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(493, 20)
        Me.TextBox8.TabIndex = 0
        '
        'TableLayoutPanel44
        '
        Me.TableLayoutPanel44.AutoScroll = True
        Me.TableLayoutPanel44.AutoSize = True
        Me.TableLayoutPanel44.ColumnCount = 2
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel44.Controls.Add(Me.ComboBox_ARec9, 1, 0)
        Me.TableLayoutPanel44.Controls.Add(Me.TextBox9, 0, 0)
        Me.TableLayoutPanel44.Location = New System.Drawing.Point(3, 267)
        Me.TableLayoutPanel44.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel44.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel44.Name = "TableLayoutPanel44"
        Me.TableLayoutPanel44.RowCount = 1
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel44.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel44.TabIndex = 35
        '
        'ComboBox_ARec9
        '
        Me.ComboBox_ARec9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec9.FormattingEnabled = True
        Me.ComboBox_ARec9.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec9.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec9.Name = "ComboBox_ARec9"
        Me.ComboBox_ARec9.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec9.TabIndex = 1
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(3, 3)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(493, 20)
        Me.TextBox9.TabIndex = 0
        '
        'TableLayoutPanel45
        '
        Me.TableLayoutPanel45.AutoScroll = True
        Me.TableLayoutPanel45.AutoSize = True
        Me.TableLayoutPanel45.ColumnCount = 2
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel45.Controls.Add(Me.TextBox10, 0, 0)
        Me.TableLayoutPanel45.Controls.Add(Me.ComboBox_ARec10, 1, 0)
        Me.TableLayoutPanel45.Location = New System.Drawing.Point(3, 300)
        Me.TableLayoutPanel45.MaximumSize = New System.Drawing.Size(666, 550)
        Me.TableLayoutPanel45.MinimumSize = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel45.Name = "TableLayoutPanel45"
        Me.TableLayoutPanel45.RowCount = 1
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel45.Size = New System.Drawing.Size(666, 27)
        Me.TableLayoutPanel45.TabIndex = 36
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(3, 3)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(493, 20)
        Me.TextBox10.TabIndex = 0
        '
        'ComboBox_ARec10
        '
        Me.ComboBox_ARec10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ARec10.FormattingEnabled = True
        Me.ComboBox_ARec10.Items.AddRange(New Object() {"HIGH", "MEDIUM", "LOW"})
        Me.ComboBox_ARec10.Location = New System.Drawing.Point(502, 3)
        Me.ComboBox_ARec10.Name = "ComboBox_ARec10"
        Me.ComboBox_ARec10.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox_ARec10.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 330)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(415, 13)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "Name Of Existing Energy Report From Which Additional Recommendations Are Taken:"
        Me.Label40.Visible = False
        '
        'TextBox_Existing_Energy_Report
        '
        Me.TextBox_Existing_Energy_Report.Enabled = False
        Me.TextBox_Existing_Energy_Report.Location = New System.Drawing.Point(3, 346)
        Me.TextBox_Existing_Energy_Report.Name = "TextBox_Existing_Energy_Report"
        Me.TextBox_Existing_Energy_Report.Size = New System.Drawing.Size(666, 20)
        Me.TextBox_Existing_Energy_Report.TabIndex = 37
        Me.TextBox_Existing_Energy_Report.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(544, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(89, 13)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "Carbon Impact"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(10, 5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(244, 13)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "Type Additional Recommendations Below:"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label_Comment)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(12, 544)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(824, 74)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Comments"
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
        'Button_Prev
        '
        Me.Button_Prev.DefaultImgage = Global.ORCalc.My.Resources.Resources.GoRtlHS
        Me.Button_Prev.DisabledImage = Global.ORCalc.My.Resources.Resources.WarningHS
        Me.Button_Prev.Image = Global.ORCalc.My.Resources.Resources.GoRtlHS
        Me.Button_Prev.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Prev.Location = New System.Drawing.Point(771, 41)
        Me.Button_Prev.Name = "Button_Prev"
        Me.Button_Prev.Size = New System.Drawing.Size(65, 25)
        Me.Button_Prev.TabIndex = 42
        Me.Button_Prev.Text = "Prev"
        Me.Button_Prev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Prev.UseVisualStyleBackColor = True
        Me.Button_Prev.Visible = False
        '
        'ARCarbon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(944, 664)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ARCarbon"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E3i3"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel37.ResumeLayout(False)
        Me.TableLayoutPanel37.PerformLayout()
        Me.TableLayoutPanel38.ResumeLayout(False)
        Me.TableLayoutPanel38.PerformLayout()
        Me.TableLayoutPanel39.ResumeLayout(False)
        Me.TableLayoutPanel39.PerformLayout()
        Me.TableLayoutPanel40.ResumeLayout(False)
        Me.TableLayoutPanel40.PerformLayout()
        Me.TableLayoutPanel41.ResumeLayout(False)
        Me.TableLayoutPanel41.PerformLayout()
        Me.TableLayoutPanel42.ResumeLayout(False)
        Me.TableLayoutPanel42.PerformLayout()
        Me.TableLayoutPanel43.ResumeLayout(False)
        Me.TableLayoutPanel43.PerformLayout()
        Me.TableLayoutPanel44.ResumeLayout(False)
        Me.TableLayoutPanel44.PerformLayout()
        Me.TableLayoutPanel45.ResumeLayout(False)
        Me.TableLayoutPanel45.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel7 As Panel
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TLP_Low As FlowLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TLP_Med As FlowLayoutPanel
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TLP_High As FlowLayoutPanel
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents FlowLayoutPanel3 As FlowLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents ComboBox_ARec1 As ComboBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TableLayoutPanel37 As TableLayoutPanel
    Friend WithEvents ComboBox_ARec2 As ComboBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TableLayoutPanel38 As TableLayoutPanel
    Friend WithEvents ComboBox_ARec3 As ComboBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TableLayoutPanel39 As TableLayoutPanel
    Friend WithEvents ComboBox_ARec4 As ComboBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TableLayoutPanel40 As TableLayoutPanel
    Friend WithEvents ComboBox_ARec5 As ComboBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TableLayoutPanel41 As TableLayoutPanel
    Friend WithEvents ComboBox_ARec6 As ComboBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TableLayoutPanel42 As TableLayoutPanel
    Friend WithEvents ComboBox_ARec7 As ComboBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TableLayoutPanel43 As TableLayoutPanel
    Friend WithEvents ComboBox_ARec8 As ComboBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TableLayoutPanel44 As TableLayoutPanel
    Friend WithEvents ComboBox_ARec9 As ComboBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TableLayoutPanel45 As TableLayoutPanel
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents ComboBox_ARec10 As ComboBox
    Friend WithEvents Label40 As Label
    Friend WithEvents TextBox_Existing_Energy_Report As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label_Comment As Label
    Friend WithEvents Button_Next As CustContLib.StateButton
    Friend WithEvents Button_Prev As CustContLib.StateButton
End Class
