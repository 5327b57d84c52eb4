<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class decpg4a_DegreeDay
    Inherits MyForm

    'This call is required by the Windows Form Designer.
    Public Sub New()
        InitializeComponent()
    End Sub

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
        Me.Button_Next = New CustContLib.StateButton()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TextBox_DD_Region = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox_LDD = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Next
        '
        Me.Button_Next.DefaultImgage = My.Resources.Resources.GoLtrHS
        Me.Button_Next.DisabledImage = My.Resources.Resources.WarningHS
        Me.Button_Next.Image = My.Resources.Resources.GoLtrHS
        Me.Button_Next.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Next.Location = New System.Drawing.Point(777, 16)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(65, 25)
        Me.Button_Next.TabIndex = 51
        Me.Button_Next.Text = "Next"
        Me.Button_Next.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Location = New System.Drawing.Point(22, 22)
        Me.Label76.Name = "Label76"
        Me.Label76.TabIndex = 40
        Me.Label76.Text = "Degree Day Region:"
        '
        'TextBox_DD_Region
        '
        Me.TextBox_DD_Region.Location = New System.Drawing.Point(240, 19)
        Me.TextBox_DD_Region.Name = "TextBox_DD_Region"
        Me.TextBox_DD_Region.ReadOnly = True
        Me.TextBox_DD_Region.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_DD_Region.TabIndex = 41
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(22, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Degree Days for Assessment Period:"
        '
        'TextBox_LDD
        '
        Me.TextBox_LDD.Location = New System.Drawing.Point(240, 45)
        Me.TextBox_LDD.Name = "TextBox_LDD"
        Me.TextBox_LDD.ReadOnly = True
        Me.TextBox_LDD.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_LDD.TabIndex = 43
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(16, 80)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(560, 210)
        Me.TabControl1.TabIndex = 50
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(552, 184)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Benchmark 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.TextBox9)
        Me.GroupBox1.Controls.Add(Me.TextBox10)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.GroupBox1.Controls.Add(Me.TextBox13)
        Me.GroupBox1.Controls.Add(Me.TextBox14)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(526, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Benchmark Information"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(15, 24)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(160, 20)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(185, 24)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(160, 20)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(15, 50)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(160, 20)
        Me.TextBox3.TabIndex = 2
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(185, 50)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(160, 20)
        Me.TextBox4.TabIndex = 3
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(355, 50)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(160, 20)
        Me.TextBox5.TabIndex = 4
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(15, 76)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(160, 20)
        Me.TextBox6.TabIndex = 5
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(185, 76)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(160, 20)
        Me.TextBox7.TabIndex = 6
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(15, 102)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(160, 20)
        Me.TextBox8.TabIndex = 7
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(185, 102)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(160, 20)
        Me.TextBox9.TabIndex = 8
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(355, 102)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(160, 20)
        Me.TextBox10.TabIndex = 9
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(15, 128)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(160, 20)
        Me.TextBox12.TabIndex = 10
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(185, 128)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(160, 20)
        Me.TextBox13.TabIndex = 11
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(355, 128)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(160, 20)
        Me.TextBox14.TabIndex = 12
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(552, 184)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Benchmark 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TextBox15)
        Me.GroupBox4.Controls.Add(Me.TextBox16)
        Me.GroupBox4.Controls.Add(Me.TextBox17)
        Me.GroupBox4.Controls.Add(Me.TextBox18)
        Me.GroupBox4.Controls.Add(Me.TextBox19)
        Me.GroupBox4.Controls.Add(Me.TextBox20)
        Me.GroupBox4.Controls.Add(Me.TextBox21)
        Me.GroupBox4.Controls.Add(Me.TextBox22)
        Me.GroupBox4.Controls.Add(Me.TextBox23)
        Me.GroupBox4.Controls.Add(Me.TextBox24)
        Me.GroupBox4.Controls.Add(Me.TextBox25)
        Me.GroupBox4.Controls.Add(Me.TextBox26)
        Me.GroupBox4.Controls.Add(Me.TextBox27)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(526, 160)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Benchmark Information"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(15, 24)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(160, 20)
        Me.TextBox15.TabIndex = 0
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(185, 24)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(160, 20)
        Me.TextBox16.TabIndex = 1
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(15, 50)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(160, 20)
        Me.TextBox17.TabIndex = 2
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(185, 50)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(160, 20)
        Me.TextBox18.TabIndex = 3
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(355, 50)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(160, 20)
        Me.TextBox19.TabIndex = 4
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(15, 76)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(160, 20)
        Me.TextBox20.TabIndex = 5
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(185, 76)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(160, 20)
        Me.TextBox21.TabIndex = 6
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(15, 102)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(160, 20)
        Me.TextBox22.TabIndex = 7
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(185, 102)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(160, 20)
        Me.TextBox23.TabIndex = 8
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(355, 102)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(160, 20)
        Me.TextBox24.TabIndex = 9
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(15, 128)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(160, 20)
        Me.TextBox25.TabIndex = 10
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(185, 128)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Size = New System.Drawing.Size(160, 20)
        Me.TextBox26.TabIndex = 11
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(355, 128)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(160, 20)
        Me.TextBox27.TabIndex = 12
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(552, 184)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Benchmark 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.TextBox29)
        Me.GroupBox6.Controls.Add(Me.TextBox30)
        Me.GroupBox6.Controls.Add(Me.TextBox31)
        Me.GroupBox6.Controls.Add(Me.TextBox32)
        Me.GroupBox6.Controls.Add(Me.TextBox33)
        Me.GroupBox6.Controls.Add(Me.TextBox34)
        Me.GroupBox6.Controls.Add(Me.TextBox35)
        Me.GroupBox6.Controls.Add(Me.TextBox36)
        Me.GroupBox6.Controls.Add(Me.TextBox37)
        Me.GroupBox6.Controls.Add(Me.TextBox38)
        Me.GroupBox6.Controls.Add(Me.TextBox39)
        Me.GroupBox6.Controls.Add(Me.TextBox40)
        Me.GroupBox6.Controls.Add(Me.TextBox41)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(526, 160)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Benchmark Information"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(15, 24)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(160, 20)
        Me.TextBox29.TabIndex = 0
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(185, 24)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(160, 20)
        Me.TextBox30.TabIndex = 1
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(15, 50)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(160, 20)
        Me.TextBox31.TabIndex = 2
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(185, 50)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(160, 20)
        Me.TextBox32.TabIndex = 3
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(355, 50)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(160, 20)
        Me.TextBox33.TabIndex = 4
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(15, 76)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(160, 20)
        Me.TextBox34.TabIndex = 5
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(185, 76)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(160, 20)
        Me.TextBox35.TabIndex = 6
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(15, 102)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(160, 20)
        Me.TextBox36.TabIndex = 7
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(185, 102)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Size = New System.Drawing.Size(160, 20)
        Me.TextBox37.TabIndex = 8
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(355, 102)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(160, 20)
        Me.TextBox38.TabIndex = 9
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(15, 128)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(160, 20)
        Me.TextBox39.TabIndex = 10
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(185, 128)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(160, 20)
        Me.TextBox40.TabIndex = 11
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(355, 128)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(160, 20)
        Me.TextBox41.TabIndex = 12
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(552, 184)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Benchmark 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.TextBox43)
        Me.GroupBox8.Controls.Add(Me.TextBox44)
        Me.GroupBox8.Controls.Add(Me.TextBox45)
        Me.GroupBox8.Controls.Add(Me.TextBox46)
        Me.GroupBox8.Controls.Add(Me.TextBox47)
        Me.GroupBox8.Controls.Add(Me.TextBox48)
        Me.GroupBox8.Controls.Add(Me.TextBox49)
        Me.GroupBox8.Controls.Add(Me.TextBox50)
        Me.GroupBox8.Controls.Add(Me.TextBox51)
        Me.GroupBox8.Controls.Add(Me.TextBox52)
        Me.GroupBox8.Controls.Add(Me.TextBox53)
        Me.GroupBox8.Controls.Add(Me.TextBox54)
        Me.GroupBox8.Controls.Add(Me.TextBox55)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(526, 160)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Benchmark Information"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(15, 24)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(160, 20)
        Me.TextBox43.TabIndex = 0
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(185, 24)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.Size = New System.Drawing.Size(160, 20)
        Me.TextBox44.TabIndex = 1
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(15, 50)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(160, 20)
        Me.TextBox45.TabIndex = 2
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(185, 50)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.Size = New System.Drawing.Size(160, 20)
        Me.TextBox46.TabIndex = 3
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(355, 50)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(160, 20)
        Me.TextBox47.TabIndex = 4
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(15, 76)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ReadOnly = True
        Me.TextBox48.Size = New System.Drawing.Size(160, 20)
        Me.TextBox48.TabIndex = 5
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(185, 76)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(160, 20)
        Me.TextBox49.TabIndex = 6
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(15, 102)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(160, 20)
        Me.TextBox50.TabIndex = 7
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(185, 102)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        Me.TextBox51.Size = New System.Drawing.Size(160, 20)
        Me.TextBox51.TabIndex = 8
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(355, 102)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(160, 20)
        Me.TextBox52.TabIndex = 9
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(15, 128)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(160, 20)
        Me.TextBox53.TabIndex = 10
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(185, 128)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(160, 20)
        Me.TextBox54.TabIndex = 11
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(355, 128)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ReadOnly = True
        Me.TextBox55.Size = New System.Drawing.Size(160, 20)
        Me.TextBox55.TabIndex = 12
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(552, 184)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Benchmark 5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.TextBox57)
        Me.GroupBox10.Controls.Add(Me.TextBox58)
        Me.GroupBox10.Controls.Add(Me.TextBox59)
        Me.GroupBox10.Controls.Add(Me.TextBox60)
        Me.GroupBox10.Controls.Add(Me.TextBox61)
        Me.GroupBox10.Controls.Add(Me.TextBox62)
        Me.GroupBox10.Controls.Add(Me.TextBox63)
        Me.GroupBox10.Controls.Add(Me.TextBox64)
        Me.GroupBox10.Controls.Add(Me.TextBox65)
        Me.GroupBox10.Controls.Add(Me.TextBox66)
        Me.GroupBox10.Controls.Add(Me.TextBox67)
        Me.GroupBox10.Controls.Add(Me.TextBox68)
        Me.GroupBox10.Controls.Add(Me.TextBox69)
        Me.GroupBox10.Controls.Add(Me.TextBox70)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(526, 160)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Benchmark Information"
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(15, 24)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(160, 20)
        Me.TextBox57.TabIndex = 0
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(185, 24)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.ReadOnly = True
        Me.TextBox58.Size = New System.Drawing.Size(160, 20)
        Me.TextBox58.TabIndex = 1
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(15, 50)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        Me.TextBox59.Size = New System.Drawing.Size(160, 20)
        Me.TextBox59.TabIndex = 2
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(185, 50)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.ReadOnly = True
        Me.TextBox60.Size = New System.Drawing.Size(160, 20)
        Me.TextBox60.TabIndex = 3
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(355, 50)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(160, 20)
        Me.TextBox61.TabIndex = 4
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(15, 76)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.ReadOnly = True
        Me.TextBox62.Size = New System.Drawing.Size(160, 20)
        Me.TextBox62.TabIndex = 5
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(185, 76)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.ReadOnly = True
        Me.TextBox63.Size = New System.Drawing.Size(160, 20)
        Me.TextBox63.TabIndex = 6
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(15, 102)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.ReadOnly = True
        Me.TextBox64.Size = New System.Drawing.Size(160, 20)
        Me.TextBox64.TabIndex = 7
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(185, 102)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.ReadOnly = True
        Me.TextBox65.Size = New System.Drawing.Size(160, 20)
        Me.TextBox65.TabIndex = 8
        '
        'TextBox66
        '
        Me.TextBox66.Location = New System.Drawing.Point(355, 102)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.ReadOnly = True
        Me.TextBox66.Size = New System.Drawing.Size(160, 20)
        Me.TextBox66.TabIndex = 9
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(15, 128)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.ReadOnly = True
        Me.TextBox67.Size = New System.Drawing.Size(160, 20)
        Me.TextBox67.TabIndex = 10
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(185, 128)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.ReadOnly = True
        Me.TextBox68.Size = New System.Drawing.Size(160, 20)
        Me.TextBox68.TabIndex = 11
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(355, 128)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.ReadOnly = True
        Me.TextBox69.Size = New System.Drawing.Size(160, 20)
        Me.TextBox69.TabIndex = 12
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(355, 76)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.ReadOnly = True
        Me.TextBox70.Size = New System.Drawing.Size(160, 20)
        Me.TextBox70.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(592, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(250, 188)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Each benchmark tab shows, row by row:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "1. Typical electricity and fossil-thermal energy densities;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "2. Typical electricity, fossil-thermal and total CO2 densities;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "3. Percentages of the electricity and fossil-thermal benchmarks pro-rated to degree days;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "4. Primary metric, approved alternate metric and default multiplier;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "5. Degree-day adjusted electricity, fossil-thermal and total CO2 densities."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(22, 310)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 13)
        Me.Label11.TabIndex = 53
        '
        'decpg4a_DegreeDay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(868, 633)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_Next)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.TextBox_DD_Region)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox_LDD)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "decpg4a_DegreeDay"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E2i4a"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
