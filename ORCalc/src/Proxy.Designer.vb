<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Proxy
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Proxy))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblSetup = New System.Windows.Forms.Label()
        Me.butSetup = New System.Windows.Forms.Button()
        Me.rbNoConnection = New System.Windows.Forms.RadioButton()
        Me.rbManual = New System.Windows.Forms.RadioButton()
        Me.rbAuto = New System.Windows.Forms.RadioButton()
        Me.cbByPassLocal = New System.Windows.Forms.CheckBox()
        Me.tbPassword = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbUserName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbPort = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbHost = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gbManualSettings = New System.Windows.Forms.GroupBox()
        Me.aToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.gbManualSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(123, 245)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblSetup)
        Me.GroupBox7.Controls.Add(Me.butSetup)
        Me.GroupBox7.Controls.Add(Me.rbNoConnection)
        Me.GroupBox7.Controls.Add(Me.rbManual)
        Me.GroupBox7.Controls.Add(Me.rbAuto)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(257, 67)
        Me.GroupBox7.TabIndex = 15
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Internet Connection Mode"
        '
        'lblSetup
        '
        Me.lblSetup.Location = New System.Drawing.Point(86, 84)
        Me.lblSetup.Name = "lblSetup"
        Me.lblSetup.Size = New System.Drawing.Size(84, 33)
        Me.lblSetup.TabIndex = 20
        Me.lblSetup.Text = "Setup required"
        Me.lblSetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSetup.Visible = False
        '
        'butSetup
        '
        Me.butSetup.Enabled = False
        Me.butSetup.Location = New System.Drawing.Point(15, 88)
        Me.butSetup.Name = "butSetup"
        Me.butSetup.Size = New System.Drawing.Size(65, 24)
        Me.butSetup.TabIndex = 19
        Me.butSetup.Text = "Setup"
        Me.butSetup.UseVisualStyleBackColor = True
        Me.butSetup.Visible = False
        '
        'rbNoConnection
        '
        Me.rbNoConnection.AutoSize = True
        Me.rbNoConnection.Enabled = False
        Me.rbNoConnection.Location = New System.Drawing.Point(15, 65)
        Me.rbNoConnection.Name = "rbNoConnection"
        Me.rbNoConnection.Size = New System.Drawing.Size(146, 17)
        Me.rbNoConnection.TabIndex = 18
        Me.rbNoConnection.Tag = "2"
        Me.rbNoConnection.Text = "None - Use Web Browser"
        Me.aToolTip.SetToolTip(Me.rbNoConnection, "Advanced Users")
        Me.rbNoConnection.UseVisualStyleBackColor = True
        Me.rbNoConnection.Visible = False
        '
        'rbManual
        '
        Me.rbManual.AutoSize = True
        Me.rbManual.Location = New System.Drawing.Point(15, 42)
        Me.rbManual.Name = "rbManual"
        Me.rbManual.Size = New System.Drawing.Size(60, 17)
        Me.rbManual.TabIndex = 17
        Me.rbManual.Tag = "2"
        Me.rbManual.Text = "Manual"
        Me.aToolTip.SetToolTip(Me.rbManual, "Advanced Users")
        Me.rbManual.UseVisualStyleBackColor = True
        '
        'rbAuto
        '
        Me.rbAuto.AutoSize = True
        Me.rbAuto.Checked = True
        Me.rbAuto.Location = New System.Drawing.Point(15, 19)
        Me.rbAuto.Name = "rbAuto"
        Me.rbAuto.Size = New System.Drawing.Size(72, 17)
        Me.rbAuto.TabIndex = 15
        Me.rbAuto.TabStop = True
        Me.rbAuto.Tag = "0"
        Me.rbAuto.Text = "Automatic"
        Me.aToolTip.SetToolTip(Me.rbAuto, "Reconmended")
        Me.rbAuto.UseVisualStyleBackColor = True
        '
        'cbByPassLocal
        '
        Me.cbByPassLocal.AutoSize = True
        Me.cbByPassLocal.Location = New System.Drawing.Point(15, 22)
        Me.cbByPassLocal.Name = "cbByPassLocal"
        Me.cbByPassLocal.Size = New System.Drawing.Size(211, 17)
        Me.cbByPassLocal.TabIndex = 33
        Me.cbByPassLocal.Text = "Bypass proxy server for local addresses"
        Me.cbByPassLocal.UseVisualStyleBackColor = True
        '
        'tbPassword
        '
        Me.tbPassword.Location = New System.Drawing.Point(73, 113)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(169, 20)
        Me.tbPassword.TabIndex = 31
        Me.aToolTip.SetToolTip(Me.tbPassword, "[OPTIONAL] Enter your proxy password, this may be the same as your system passwor" &
        "d.")
        Me.tbPassword.UseSystemPasswordChar = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Password"
        '
        'tbUserName
        '
        Me.tbUserName.Location = New System.Drawing.Point(73, 84)
        Me.tbUserName.Name = "tbUserName"
        Me.tbUserName.Size = New System.Drawing.Size(169, 20)
        Me.tbUserName.TabIndex = 29
        Me.aToolTip.SetToolTip(Me.tbUserName, "[OPTIONAL] Enter your proxy user name, this may be he same as your system passwor" &
        "d.  You may need to include your domain e.g. XX\SmithF")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Username"
        '
        'tbPort
        '
        Me.tbPort.Location = New System.Drawing.Point(201, 53)
        Me.tbPort.Name = "tbPort"
        Me.tbPort.Size = New System.Drawing.Size(41, 20)
        Me.tbPort.TabIndex = 27
        Me.aToolTip.SetToolTip(Me.tbPort, "Enter the port e.g. 8080")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(166, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Port:"
        '
        'tbHost
        '
        Me.tbHost.Location = New System.Drawing.Point(73, 53)
        Me.tbHost.Name = "tbHost"
        Me.tbHost.Size = New System.Drawing.Size(78, 20)
        Me.tbHost.TabIndex = 25
        Me.aToolTip.SetToolTip(Me.tbHost, "Enter the proxy address, e.g. 209.85.227.104 ")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Address:"
        '
        'gbManualSettings
        '
        Me.gbManualSettings.Controls.Add(Me.cbByPassLocal)
        Me.gbManualSettings.Controls.Add(Me.tbPassword)
        Me.gbManualSettings.Controls.Add(Me.Label2)
        Me.gbManualSettings.Controls.Add(Me.Label7)
        Me.gbManualSettings.Controls.Add(Me.tbHost)
        Me.gbManualSettings.Controls.Add(Me.tbUserName)
        Me.gbManualSettings.Controls.Add(Me.Label5)
        Me.gbManualSettings.Controls.Add(Me.Label6)
        Me.gbManualSettings.Controls.Add(Me.tbPort)
        Me.gbManualSettings.Location = New System.Drawing.Point(12, 85)
        Me.gbManualSettings.Name = "gbManualSettings"
        Me.gbManualSettings.Size = New System.Drawing.Size(257, 148)
        Me.gbManualSettings.TabIndex = 26
        Me.gbManualSettings.TabStop = False
        Me.gbManualSettings.Text = "Manual Connection Proxy Settings"
        '
        'Proxy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(281, 286)
        Me.Controls.Add(Me.gbManualSettings)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Proxy"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Internet Connection Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.gbManualSettings.ResumeLayout(False)
        Me.gbManualSettings.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents cbByPassLocal As CheckBox
    Friend WithEvents tbPassword As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents tbUserName As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents tbPort As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents tbHost As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents rbManual As RadioButton
    Friend WithEvents rbAuto As RadioButton
    Friend WithEvents gbManualSettings As GroupBox
    Friend WithEvents aToolTip As ToolTip
    Friend WithEvents rbNoConnection As RadioButton
    Friend WithEvents lblSetup As Label
    Friend WithEvents butSetup As Button
End Class
