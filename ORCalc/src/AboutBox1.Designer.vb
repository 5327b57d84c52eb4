<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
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
        LabelProductName = New Label()
        LabelVersion = New Label()
        OKButton = New Button()
        LabelCopyright = New Label()
        SuspendLayout()
        ' 
        ' LabelProductName
        ' 
        LabelProductName.Location = New Point(15, 9)
        LabelProductName.Margin = New Padding(6, 0, 3, 0)
        LabelProductName.MaximumSize = New Size(300, 17)
        LabelProductName.MinimumSize = New Size(300, 10)
        LabelProductName.Name = "LabelProductName"
        LabelProductName.Size = New Size(300, 17)
        LabelProductName.TabIndex = 4
        LabelProductName.Text = "PRODUCT"
        LabelProductName.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' LabelVersion
        ' 
        LabelVersion.Location = New Point(15, 26)
        LabelVersion.Margin = New Padding(6, 0, 3, 0)
        LabelVersion.MaximumSize = New Size(300, 17)
        LabelVersion.MinimumSize = New Size(300, 10)
        LabelVersion.Name = "LabelVersion"
        LabelVersion.Size = New Size(300, 17)
        LabelVersion.TabIndex = 5
        LabelVersion.Text = "VERSION"
        LabelVersion.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' OKButton
        ' 
        OKButton.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        OKButton.BackColor = SystemColors.Window
        OKButton.DialogResult = DialogResult.Cancel
        OKButton.Location = New Point(161, 111)
        OKButton.Name = "OKButton"
        OKButton.Size = New Size(75, 23)
        OKButton.TabIndex = 2
        OKButton.Text = "&OK"
        OKButton.UseVisualStyleBackColor = False
        ' 
        ' LabelCopyright
        ' 
        LabelCopyright.Location = New Point(15, 43)
        LabelCopyright.Margin = New Padding(6, 0, 3, 0)
        LabelCopyright.MaximumSize = New Size(300, 17)
        LabelCopyright.MinimumSize = New Size(300, 10)
        LabelCopyright.Name = "LabelCopyright"
        LabelCopyright.Size = New Size(300, 16)
        LabelCopyright.TabIndex = 3
        LabelCopyright.Text = "COPYRIGHT"
        LabelCopyright.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' AboutBox1
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.Control
        ClientSize = New Size(248, 146)
        Controls.Add(LabelProductName)
        Controls.Add(LabelVersion)
        Controls.Add(LabelCopyright)
        Controls.Add(OKButton)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "AboutBox1"
        Padding = New Padding(9)
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "About"
        ResumeLayout(False)
    End Sub
    Friend WithEvents LabelProductName As Label
    Friend WithEvents LabelVersion As Label
    Friend WithEvents OKButton As Button
    Friend WithEvents LabelCopyright As Label

End Class
