<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Missingbenchmark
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Missingbenchmark))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMissingOption = New System.Windows.Forms.Label()
        Me.cbName = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbOption = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.butOk = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblMissingName = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(582, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "The following combination of Benchmark Category and Building Type could not be loc" & _
            "ated in the CIPS:"
        '
        'lblMissingOption
        '
        Me.lblMissingOption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMissingOption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMissingOption.Location = New System.Drawing.Point(253, 49)
        Me.lblMissingOption.Name = "lblMissingOption"
        Me.lblMissingOption.Size = New System.Drawing.Size(348, 20)
        Me.lblMissingOption.TabIndex = 1
        Me.lblMissingOption.Text = "Missing"
        Me.lblMissingOption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbName
        '
        Me.cbName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbName.FormattingEnabled = True
        Me.cbName.Location = New System.Drawing.Point(12, 130)
        Me.cbName.Name = "cbName"
        Me.cbName.Size = New System.Drawing.Size(235, 21)
        Me.cbName.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Benchmark Category:"
        '
        'cbOption
        '
        Me.cbOption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOption.FormattingEnabled = True
        Me.cbOption.Location = New System.Drawing.Point(253, 130)
        Me.cbOption.Name = "cbOption"
        Me.cbOption.Size = New System.Drawing.Size(348, 21)
        Me.cbOption.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(250, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Building Type:"
        '
        'butOk
        '
        Me.butOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.butOk.Enabled = False
        Me.butOk.Location = New System.Drawing.Point(387, 169)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(104, 24)
        Me.butOk.TabIndex = 7
        Me.butOk.Text = "OK"
        Me.butOk.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Location = New System.Drawing.Point(497, 169)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(104, 24)
        Me.butCancel.TabIndex = 8
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(402, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Please select an alternative, or press the Cancel button to remove the Building T" & _
            "ype"
        '
        'lblMissingName
        '
        Me.lblMissingName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMissingName.Location = New System.Drawing.Point(12, 49)
        Me.lblMissingName.Name = "lblMissingName"
        Me.lblMissingName.Size = New System.Drawing.Size(235, 20)
        Me.lblMissingName.TabIndex = 10
        Me.lblMissingName.Text = "Missing"
        Me.lblMissingName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(250, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Building Type:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Benchmark Category:"
        '
        'Missingbenchmark
        '
        Me.AcceptButton = Me.butOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(604, 205)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblMissingName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.cbOption)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblMissingOption)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Missingbenchmark"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Missing Benchmark"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents lblMissingOption As Label
    Friend WithEvents cbName As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cbOption As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents butOk As Button
    Friend WithEvents butCancel As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents lblMissingName As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
End Class
