<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalendarPopUP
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
        LabelCaption = New Label()
        MonthCalendar1 = New MonthCalendar()
        ButtonCancel = New Button()
        SuspendLayout()
        ' 
        ' LabelCaption
        ' 
        LabelCaption.Location = New Point(3, 3)
        LabelCaption.Name = "LabelCaption"
        LabelCaption.Size = New Size(230, 16)
        LabelCaption.TabIndex = 0
        ' 
        ' MonthCalendar1
        ' 
        MonthCalendar1.Location = New Point(3, 22)
        MonthCalendar1.MaxSelectionCount = 1
        MonthCalendar1.Name = "MonthCalendar1"
        MonthCalendar1.TabIndex = 1
        ' 
        ' ButtonCancel
        ' 
        ButtonCancel.Location = New Point(158, 168)
        ButtonCancel.Name = "ButtonCancel"
        ButtonCancel.Size = New Size(75, 23)
        ButtonCancel.TabIndex = 2
        ButtonCancel.Text = "Cancel"
        ButtonCancel.UseVisualStyleBackColor = True
        ' 
        ' CalendarPopUP
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.Control
        BorderStyle = BorderStyle.FixedSingle
        Controls.Add(ButtonCancel)
        Controls.Add(MonthCalendar1)
        Controls.Add(LabelCaption)
        Name = "CalendarPopUP"
        Size = New Size(238, 196)
        ResumeLayout(False)
    End Sub
    Friend WithEvents LabelCaption As System.Windows.Forms.Label
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
