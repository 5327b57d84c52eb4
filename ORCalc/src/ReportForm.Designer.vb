<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportForm))
        TextBox1 = New TextBox()
        butOk = New Button()
        butCancel = New Button()
        Label1 = New Label()
        SuspendLayout()
        ' 
        ' TextBox1
        ' 
        TextBox1.Location = New Point(16, 63)
        TextBox1.Margin = New Padding(4, 5, 4, 5)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.ScrollBars = ScrollBars.Vertical
        TextBox1.Size = New Size(560, 538)
        TextBox1.TabIndex = 33
        ' 
        ' butOk
        ' 
        butOk.Location = New Point(372, 612)
        butOk.Margin = New Padding(4, 5, 4, 5)
        butOk.Name = "butOk"
        butOk.Size = New Size(100, 35)
        butOk.TabIndex = 32
        butOk.Text = "OK"
        butOk.UseVisualStyleBackColor = True
        ' 
        ' butCancel
        ' 
        butCancel.Location = New Point(480, 612)
        butCancel.Margin = New Padding(4, 5, 4, 5)
        butCancel.Name = "butCancel"
        butCancel.Size = New Size(100, 35)
        butCancel.TabIndex = 31
        butCancel.Text = "Cancel"
        butCancel.UseVisualStyleBackColor = True
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(17, 20)
        Label1.Margin = New Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(36, 20)
        Label1.TabIndex = 34
        Label1.Text = "XXX"
        ' 
        ' ReportForm
        ' 
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.Window
        ClientSize = New Size(593, 663)
        ControlBox = False
        Controls.Add(Label1)
        Controls.Add(TextBox1)
        Controls.Add(butOk)
        Controls.Add(butCancel)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Margin = New Padding(4, 5, 4, 5)
        MinimumSize = New Size(0, 710)
        Name = "ReportForm"
        ShowInTaskbar = False
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        Text = "XXX"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents butOk As Button
    Friend WithEvents butCancel As Button
    Friend WithEvents Label1 As Label
End Class
