<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ARSelect1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ARSelect1))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_Next = New CustContLib.StateButton()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.butShortRemove = New System.Windows.Forms.Button()
        Me.butShortAdd = New System.Windows.Forms.Button()
        Me.lbShortAll = New System.Windows.Forms.ListBox()
        Me.lbShortUser = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.butMediumRemove = New System.Windows.Forms.Button()
        Me.butMediumAdd = New System.Windows.Forms.Button()
        Me.lbMediumAll = New System.Windows.Forms.ListBox()
        Me.lbMediumUser = New System.Windows.Forms.ListBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.butLongRemove = New System.Windows.Forms.Button()
        Me.butLongAdd = New System.Windows.Forms.Button()
        Me.lbLongAll = New System.Windows.Forms.ListBox()
        Me.lbLongUser = New System.Windows.Forms.ListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button_Prev = New CustContLib.StateButton()
        Me.Panel7.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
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
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.background
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Button_Prev)
        Me.Panel7.Controls.Add(Me.Button_Next)
        Me.Panel7.Controls.Add(Me.TabControl2)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(850, 630)
        Me.Panel7.TabIndex = 14
        '
        'Button_Next
        '
        Me.Button_Next.DefaultImgage = My.Resources.Resources.GoLtrHS
        Me.Button_Next.DisabledImage = My.Resources.Resources.WarningHS
        Me.Button_Next.Image = My.Resources.Resources.GoLtrHS
        Me.Button_Next.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Next.Location = New System.Drawing.Point(775, 10)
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
        Me.TabControl2.Location = New System.Drawing.Point(10, 10)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(729, 530)
        Me.TabControl2.TabIndex = 24
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.lbShortUser)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(721, 504)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Short-Term Payback (0 To 3 Years Payback)"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.butShortRemove)
        Me.GroupBox1.Controls.Add(Me.butShortAdd)
        Me.GroupBox1.Controls.Add(Me.lbShortAll)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(9, 240)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(703, 258)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add/Remove No And Low Cost Recommendations To The Advisory Report"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(442, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "[drag items in the top list to re-order them]"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(442, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "[items can be dragged and dropped between lists]"
        '
        'butShortRemove
        '
        Me.butShortRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.butShortRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butShortRemove.Image = My.Resources.Resources.DataContainer_MovePreviousHS
        Me.butShortRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butShortRemove.Location = New System.Drawing.Point(99, 19)
        Me.butShortRemove.Name = "butShortRemove"
        Me.butShortRemove.Size = New System.Drawing.Size(75, 24)
        Me.butShortRemove.TabIndex = 24
        Me.butShortRemove.Text = "Remove"
        Me.butShortRemove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butShortRemove.UseVisualStyleBackColor = True
        '
        'butShortAdd
        '
        Me.butShortAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.butShortAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butShortAdd.Image = My.Resources.Resources.DataContainer_MoveNextHS
        Me.butShortAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butShortAdd.Location = New System.Drawing.Point(6, 19)
        Me.butShortAdd.Name = "butShortAdd"
        Me.butShortAdd.Size = New System.Drawing.Size(75, 24)
        Me.butShortAdd.TabIndex = 23
        Me.butShortAdd.Text = "Add"
        Me.butShortAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butShortAdd.UseVisualStyleBackColor = True
        '
        'lbShortAll
        '
        Me.lbShortAll.AllowDrop = True
        Me.lbShortAll.FormattingEnabled = True
        Me.lbShortAll.HorizontalScrollbar = True
        Me.lbShortAll.Location = New System.Drawing.Point(6, 49)
        Me.lbShortAll.Name = "lbShortAll"
        Me.lbShortAll.Size = New System.Drawing.Size(691, 199)
        Me.lbShortAll.TabIndex = 21
        '
        'lbShortUser
        '
        Me.lbShortUser.AllowDrop = True
        Me.lbShortUser.FormattingEnabled = True
        Me.lbShortUser.HorizontalScrollbar = True
        Me.lbShortUser.Location = New System.Drawing.Point(9, 6)
        Me.lbShortUser.Name = "lbShortUser"
        Me.lbShortUser.Size = New System.Drawing.Size(703, 225)
        Me.lbShortUser.TabIndex = 20
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.lbMediumUser)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(721, 504)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Medium Payback (3 To 7 Years Payback)"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.butMediumRemove)
        Me.GroupBox2.Controls.Add(Me.butMediumAdd)
        Me.GroupBox2.Controls.Add(Me.lbMediumAll)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(9, 240)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(703, 257)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Add/Remove Medium Payback Recommendations To The Advisory Report"
        '
        'butMediumRemove
        '
        Me.butMediumRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.butMediumRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMediumRemove.Image = My.Resources.Resources.DataContainer_MovePreviousHS
        Me.butMediumRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butMediumRemove.Location = New System.Drawing.Point(99, 19)
        Me.butMediumRemove.Name = "butMediumRemove"
        Me.butMediumRemove.Size = New System.Drawing.Size(75, 24)
        Me.butMediumRemove.TabIndex = 26
        Me.butMediumRemove.Text = "Remove"
        Me.butMediumRemove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butMediumRemove.UseVisualStyleBackColor = True
        '
        'butMediumAdd
        '
        Me.butMediumAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.butMediumAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMediumAdd.Image = My.Resources.Resources.DataContainer_MoveNextHS
        Me.butMediumAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butMediumAdd.Location = New System.Drawing.Point(6, 19)
        Me.butMediumAdd.Name = "butMediumAdd"
        Me.butMediumAdd.Size = New System.Drawing.Size(75, 24)
        Me.butMediumAdd.TabIndex = 25
        Me.butMediumAdd.Text = "Add"
        Me.butMediumAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butMediumAdd.UseVisualStyleBackColor = True
        '
        'lbMediumAll
        '
        Me.lbMediumAll.AllowDrop = True
        Me.lbMediumAll.FormattingEnabled = True
        Me.lbMediumAll.HorizontalScrollbar = True
        Me.lbMediumAll.Location = New System.Drawing.Point(6, 49)
        Me.lbMediumAll.Name = "lbMediumAll"
        Me.lbMediumAll.Size = New System.Drawing.Size(691, 199)
        Me.lbMediumAll.TabIndex = 21
        '
        'lbMediumUser
        '
        Me.lbMediumUser.AllowDrop = True
        Me.lbMediumUser.FormattingEnabled = True
        Me.lbMediumUser.HorizontalScrollbar = True
        Me.lbMediumUser.Location = New System.Drawing.Point(9, 6)
        Me.lbMediumUser.Name = "lbMediumUser"
        Me.lbMediumUser.Size = New System.Drawing.Size(703, 225)
        Me.lbMediumUser.TabIndex = 24
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Controls.Add(Me.lbLongUser)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(721, 504)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Long Payback (7+ Years Payback)"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.butLongRemove)
        Me.GroupBox4.Controls.Add(Me.butLongAdd)
        Me.GroupBox4.Controls.Add(Me.lbLongAll)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(9, 240)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(703, 258)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Add/Remove Long Payback Recommendations To The Advisory Report"
        '
        'butLongRemove
        '
        Me.butLongRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.butLongRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLongRemove.Image = My.Resources.Resources.DataContainer_MovePreviousHS
        Me.butLongRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butLongRemove.Location = New System.Drawing.Point(99, 19)
        Me.butLongRemove.Name = "butLongRemove"
        Me.butLongRemove.Size = New System.Drawing.Size(75, 24)
        Me.butLongRemove.TabIndex = 28
        Me.butLongRemove.Text = "Remove"
        Me.butLongRemove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butLongRemove.UseVisualStyleBackColor = True
        '
        'butLongAdd
        '
        Me.butLongAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.butLongAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLongAdd.Image = My.Resources.Resources.DataContainer_MoveNextHS
        Me.butLongAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butLongAdd.Location = New System.Drawing.Point(6, 19)
        Me.butLongAdd.Name = "butLongAdd"
        Me.butLongAdd.Size = New System.Drawing.Size(75, 24)
        Me.butLongAdd.TabIndex = 27
        Me.butLongAdd.Text = "Add"
        Me.butLongAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butLongAdd.UseVisualStyleBackColor = True
        '
        'lbLongAll
        '
        Me.lbLongAll.AllowDrop = True
        Me.lbLongAll.FormattingEnabled = True
        Me.lbLongAll.HorizontalScrollbar = True
        Me.lbLongAll.Location = New System.Drawing.Point(6, 49)
        Me.lbLongAll.Name = "lbLongAll"
        Me.lbLongAll.Size = New System.Drawing.Size(691, 199)
        Me.lbLongAll.TabIndex = 21
        '
        'lbLongUser
        '
        Me.lbLongUser.AllowDrop = True
        Me.lbLongUser.FormattingEnabled = True
        Me.lbLongUser.HorizontalScrollbar = True
        Me.lbLongUser.Location = New System.Drawing.Point(9, 6)
        Me.lbLongUser.Name = "lbLongUser"
        Me.lbLongUser.Size = New System.Drawing.Size(703, 225)
        Me.lbLongUser.TabIndex = 24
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
        'Button_Prev
        '
        Me.Button_Prev.DefaultImgage = My.Resources.Resources.GoRtlHS
        Me.Button_Prev.DisabledImage = My.Resources.Resources.WarningHS
        Me.Button_Prev.Image = My.Resources.Resources.GoRtlHS
        Me.Button_Prev.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Prev.Location = New System.Drawing.Point(775, 41)
        Me.Button_Prev.Name = "Button_Prev"
        Me.Button_Prev.Size = New System.Drawing.Size(65, 25)
        Me.Button_Prev.TabIndex = 42
        Me.Button_Prev.Text = "Prev"
        Me.Button_Prev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Prev.UseVisualStyleBackColor = True
        Me.Button_Prev.Visible = False
        '
        'ARSelect1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(955, 655)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ARSelect1"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "E3i2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel7.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel7 As Panel
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents lbShortUser As System.Windows.Forms.ListBox
    Friend WithEvents lbShortAll As System.Windows.Forms.ListBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents lbMediumUser As System.Windows.Forms.ListBox
    Friend WithEvents lbLongUser As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbMediumAll As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbLongAll As System.Windows.Forms.ListBox
    Friend WithEvents butShortRemove As System.Windows.Forms.Button
    Friend WithEvents butShortAdd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents butMediumRemove As System.Windows.Forms.Button
    Friend WithEvents butMediumAdd As System.Windows.Forms.Button
    Friend WithEvents butLongRemove As System.Windows.Forms.Button
    Friend WithEvents butLongAdd As System.Windows.Forms.Button
    Friend WithEvents Button_Next As CustContLib.StateButton
    Friend WithEvents Button_Prev As CustContLib.StateButton
End Class
