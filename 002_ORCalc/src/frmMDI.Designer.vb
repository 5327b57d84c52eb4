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
        components = New System.ComponentModel.Container()
        MenuStrip = New MenuStrip()
        Eitem = New ToolStripMenuItem()
        E1 = New ToolStripMenuItem()
        E2 = New ToolStripMenuItem()
        E3 = New ToolStripMenuItem()
        E4 = New ToolStripMenuItem()
        ImportDECToolStripMenuItem = New ToolStripMenuItem()
        ImportARToolStripMenuItem = New ToolStripMenuItem()
        ExportDECToolStripMenuItem1 = New ToolStripMenuItem()
        ExportARToolStripMenuItem1 = New ToolStripMenuItem()
        ErrorProvider1 = New ErrorProvider(components)
        MenuStrip.Items.AddRange(New ToolStripItem() {Eitem})
        Eitem.DropDownItems.AddRange(New ToolStripItem() {E1, E2, E3, E4})
        Controls.Add(MenuStrip)
        IsMdiContainer = True
        MainMenuStrip = MenuStrip
        Name = "frmMDI"
        Text = "ORCalc"
    End Sub
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents Eitem As ToolStripMenuItem
    Friend WithEvents E1 As ToolStripMenuItem
    Friend WithEvents E2 As ToolStripMenuItem
    Friend WithEvents E3 As ToolStripMenuItem
    Friend WithEvents E4 As ToolStripMenuItem
    Friend WithEvents ImportDECToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExportDECToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ExportARToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ErrorProvider1 As ErrorProvider
End Class
