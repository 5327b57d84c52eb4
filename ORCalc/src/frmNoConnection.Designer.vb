<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoConnection
    Inherits Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmNoConnection))
        Label1 = New Label()
        llWeb = New LinkLabel()
        butCheck = New Button()
        GroupBox1 = New GroupBox()
        GroupBox3 = New GroupBox()
        Label7 = New Label()
        TableLayoutPanel1 = New TableLayoutPanel()
        OK_Button = New Button()
        Cancel_Button = New Button()
        OpenFileDialog = New OpenFileDialog()
        GroupBox1.SuspendLayout()
        GroupBox3.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.Location = New Point(12, 14)
        Label1.Name = "Label1"
        Label1.Size = New Size(554, 28)
        Label1.TabIndex = 0
        Label1.Text = "As you are unable to connect to the internet using this application you must download your Assessor details in a special file by following the steps below."
        ' 
        ' llWeb
        ' 
        llWeb.AutoSize = True
        llWeb.Location = New Point(6, 21)
        llWeb.Name = "llWeb"
        llWeb.Size = New Size(501, 13)
        llWeb.TabIndex = 1
        llWeb.TabStop = True
        llWeb.Text = "Click this link to display the Setup web page, then enter the text you see in the image to download the file"
        ' 
        ' butCheck
        ' 
        butCheck.Location = New Point(308, 19)
        butCheck.Name = "butCheck"
        butCheck.Size = New Size(240, 26)
        butCheck.TabIndex = 3
        butCheck.Text = "Select file"
        butCheck.UseVisualStyleBackColor = True
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Controls.Add(llWeb)
        GroupBox1.Location = New Point(12, 54)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(554, 49)
        GroupBox1.TabIndex = 7
        GroupBox1.TabStop = False
        GroupBox1.Text = "STEP 1: Display web page to download the file"
        ' 
        ' GroupBox3
        ' 
        GroupBox3.Controls.Add(Label7)
        GroupBox3.Controls.Add(butCheck)
        GroupBox3.Location = New Point(12, 109)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New Size(554, 61)
        GroupBox3.TabIndex = 9
        GroupBox3.TabStop = False
        GroupBox3.Text = "STEP 2: Locate the file"
        ' 
        ' Label7
        ' 
        Label7.Location = New Point(7, 16)
        Label7.Name = "Label7"
        Label7.Size = New Size(287, 42)
        Label7.TabIndex = 5
        Label7.Text = "Once the file is downloaded, extracted and placed in a suitable folder click this button to locate the file and complete the process."
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        TableLayoutPanel1.ColumnCount = 2
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.Controls.Add(OK_Button, 0, 0)
        TableLayoutPanel1.Controls.Add(Cancel_Button, 1, 0)
        TableLayoutPanel1.Location = New Point(420, 177)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 1
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.Size = New Size(146, 29)
        TableLayoutPanel1.TabIndex = 10
        ' 
        ' OK_Button
        ' 
        OK_Button.Anchor = AnchorStyles.None
        OK_Button.DialogResult = DialogResult.OK
        OK_Button.Location = New Point(3, 3)
        OK_Button.Name = "OK_Button"
        OK_Button.Size = New Size(67, 23)
        OK_Button.TabIndex = 0
        OK_Button.Text = "OK"
        ' 
        ' Cancel_Button
        ' 
        Cancel_Button.Anchor = AnchorStyles.None
        Cancel_Button.DialogResult = DialogResult.Cancel
        Cancel_Button.Location = New Point(76, 3)
        Cancel_Button.Name = "Cancel_Button"
        Cancel_Button.Size = New Size(67, 23)
        Cancel_Button.TabIndex = 1
        Cancel_Button.Text = "Cancel"
        ' 
        ' frmNoConnection
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.White
        ClientSize = New Size(577, 213)
        Controls.Add(TableLayoutPanel1)
        Controls.Add(GroupBox3)
        Controls.Add(GroupBox1)
        Controls.Add(Label1)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "frmNoConnection"
        Text = "Setup Using Browser"
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        GroupBox3.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents llWeb As LinkLabel
    Friend WithEvents butCheck As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents OpenFileDialog As OpenFileDialog
End Class
