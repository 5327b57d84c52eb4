<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMDI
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
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecentFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportDECToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDECToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportARToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Eitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.E1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i4a = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i4b = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E2i10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E3i1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E3i2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E3i3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E3i4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.E4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocateCIPSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetConnectionSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstructionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripInfoLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.Eitem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip.TabIndex = 1
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.RecentFilesToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator2, Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Text = "&Open..."
        '
        'RecentFilesToolStripMenuItem
        '
        Me.RecentFilesToolStripMenuItem.Name = "RecentFilesToolStripMenuItem"
        Me.RecentFilesToolStripMenuItem.Text = "&Recent Files"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Text = "Save &As..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportDECToolStripMenuItem, Me.ImportARToolStripMenuItem})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Text = "&Import"
        '
        'ImportDECToolStripMenuItem
        '
        Me.ImportDECToolStripMenuItem.Name = "ImportDECToolStripMenuItem"
        Me.ImportDECToolStripMenuItem.Text = "DEC..."
        '
        'ImportARToolStripMenuItem
        '
        Me.ImportARToolStripMenuItem.Name = "ImportARToolStripMenuItem"
        Me.ImportARToolStripMenuItem.Text = "AR..."
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportDECToolStripMenuItem1, Me.ExportARToolStripMenuItem1})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Text = "&Export"
        '
        'ExportDECToolStripMenuItem1
        '
        Me.ExportDECToolStripMenuItem1.Name = "ExportDECToolStripMenuItem1"
        Me.ExportDECToolStripMenuItem1.Text = "DEC..."
        '
        'ExportARToolStripMenuItem1
        '
        Me.ExportARToolStripMenuItem1.Name = "ExportARToolStripMenuItem1"
        Me.ExportARToolStripMenuItem1.Text = "AR..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'Eitem
        '
        Me.Eitem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.E1, Me.E2, Me.E3, Me.E4})
        Me.Eitem.Name = "Eitem"
        Me.Eitem.Text = "&Pages"
        '
        'E1
        '
        Me.E1.Name = "E1"
        Me.E1.Text = "Initial Information"
        '
        'E2
        '
        Me.E2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.E2i1, Me.E2i2, Me.E2i3, Me.E2i4a, Me.E2i4b, Me.E2i5, Me.E2i6, Me.E2i7, Me.E2i8, Me.E2i9, Me.E2i10})
        Me.E2.Name = "E2"
        Me.E2.Text = "DEC"
        '
        'E2i1
        '
        Me.E2i1.Name = "E2i1"
        Me.E2i1.Text = "Benchmarks"
        '
        'E2i2
        '
        Me.E2i2.Name = "E2i2"
        Me.E2i2.Text = "Floor Areas"
        '
        'E2i3
        '
        Me.E2i3.Name = "E2i3"
        Me.E2i3.Text = "Previous Operational Ratings"
        '
        'E2i4a
        '
        Me.E2i4a.Name = "E2i4a"
        Me.E2i4a.Text = "Degree Days"
        '
        'E2i4b
        '
        Me.E2i4b.Name = "E2i4b"
        Me.E2i4b.Text = "Occupancy"
        '
        'E2i5
        '
        Me.E2i5.Name = "E2i5"
        Me.E2i5.Text = "Electric Heating"
        '
        'E2i6
        '
        Me.E2i6.Name = "E2i6"
        Me.E2i6.Text = "Fuel Consumption"
        '
        'E2i7
        '
        Me.E2i7.Name = "E2i7"
        Me.E2i7.Text = "Separables"
        '
        'E2i8
        '
        Me.E2i8.Name = "E2i8"
        Me.E2i8.Text = "On-Site Renewables"
        '
        'E2i9
        '
        Me.E2i9.Name = "E2i9"
        Me.E2i9.Text = "CO2 Emissions"
        '
        'E2i10
        '
        Me.E2i10.Name = "E2i10"
        Me.E2i10.Text = "Air Conditioning Survey"
        '
        'E3
        '
        Me.E3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.E3i1, Me.E3i2, Me.E3i3, Me.E3i4})
        Me.E3.Name = "E3"
        Me.E3.Text = "Advisory Report"
        '
        'E3i1
        '
        Me.E3i1.Name = "E3i1"
        Me.E3i1.Text = "Building Information"
        '
        'E3i2
        '
        Me.E3i2.Name = "E3i2"
        Me.E3i2.Text = "Questions"
        '
        'E3i3
        '
        Me.E3i3.Name = "E3i3"
        Me.E3i3.Text = "Recommendations"
        '
        'E3i4
        '
        Me.E3i4.Name = "E3i4"
        Me.E3i4.Text = "Carbon Impact"
        '
        'E4
        '
        Me.E4.Name = "E4"
        Me.E4.Text = "Summary and Outputs"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LocateCIPSToolStripMenuItem, Me.InternetConnectionSettingsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'LocateCIPSToolStripMenuItem
        '
        Me.LocateCIPSToolStripMenuItem.Name = "LocateCIPSToolStripMenuItem"
        Me.LocateCIPSToolStripMenuItem.Text = "Locate CIPS..."
        '
        'InternetConnectionSettingsToolStripMenuItem
        '
        Me.InternetConnectionSettingsToolStripMenuItem.Name = "InternetConnectionSettingsToolStripMenuItem"
        Me.InternetConnectionSettingsToolStripMenuItem.Text = "Internet Connection Settings..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstructionsToolStripMenuItem, Me.ToolStripSeparator4, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'InstructionsToolStripMenuItem
        '
        Me.InstructionsToolStripMenuItem.Name = "InstructionsToolStripMenuItem"
        Me.InstructionsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.InstructionsToolStripMenuItem.Text = "&Instructions"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripProgressBar, Me.ToolStripInfoLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 707)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip.TabIndex = 3
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Ready"
        '
        'ToolStripProgressBar
        '
        Me.ToolStripProgressBar.Name = "ToolStripProgressBar"
        Me.ToolStripProgressBar.Size = New System.Drawing.Size(150, 16)
        '
        'ToolStripInfoLabel
        '
        Me.ToolStripInfoLabel.Name = "ToolStripInfoLabel"
        Me.ToolStripInfoLabel.Size = New System.Drawing.Size(804, 17)
        Me.ToolStripInfoLabel.Spring = True
        Me.ToolStripInfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmMDI
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmMDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ORCalc"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecentFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportDECToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportARToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDECToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportARToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Eitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i4a As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i4b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E2i10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E3i1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E3i2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E3i3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E3i4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocateCIPSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetConnectionSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstructionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripInfoLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
