Imports System.IO
Imports System.Text

''' <summary>
''' The main window: every page is shown as its MDI child.
''' </summary>
Public Class frmMDI
    Implements MRU.IMRUClient

    Public LoadArgs As String()
    Public mrumanager As New MRU.MRUManager

#Region "Change tracking"

    ''' <summary>
    ''' Fingerprint of the input values on the open page; "" with no page open. Labels and
    ''' captions are left out because pages rewrite them.
    ''' </summary>
    Public ReadOnly Property ChkCtrlHash As String
        Get
            If MdiChildren.Length = 0 OrElse SV Is Nothing OrElse SV.meForm Is Nothing Then Return ""
            Dim sb As New StringBuilder
            AddControlValues(SV.meForm, sb)
            Return XML_Functions.getMd5Hash(sb.ToString)
        End Get
    End Property

    Private Sub AddControlValues(ByVal parent As Control, ByVal sb As StringBuilder)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBoxBase Then
                sb.Append(c.Name).Append("=").Append(c.Text).Append(vbLf)
            ElseIf TypeOf c Is ComboBox Then
                sb.Append(c.Name).Append("=").Append(CType(c, ComboBox).SelectedIndex).Append("|").Append(c.Text).Append(vbLf)
            ElseIf TypeOf c Is CheckBox Then
                sb.Append(c.Name).Append("=").Append(CType(c, CheckBox).Checked).Append(vbLf)
            ElseIf TypeOf c Is RadioButton Then
                sb.Append(c.Name).Append("=").Append(CType(c, RadioButton).Checked).Append(vbLf)
            ElseIf TypeOf c Is CheckedListBox Then
                sb.Append(c.Name).Append("=")
                For Each i As Integer In CType(c, CheckedListBox).CheckedIndices
                    sb.Append(i).Append(",")
                Next
                sb.Append(vbLf)
            End If
            If c.HasChildren Then AddControlValues(c, sb)
        Next
    End Sub

#End Region

#Region "Caption, menus, status strip"

    Public Sub UpdateMDIText(ByVal FileName As String)
        If FileName = "" Then
            Text = My.Application.Info.Title
        Else
            Text = FileName & " - " & My.Application.Info.Title
        End If
    End Sub

    ''' <summary>
    ''' Turns on the file menus; the page items are left to MenuUpdate so its gating stays.
    ''' </summary>
    Public Sub EnableMenus()
        SaveToolStripMenuItem.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        ImportToolStripMenuItem.Enabled = True
        ExportToolStripMenuItem.Enabled = True
        Eitem.Enabled = True
        If ActiveFile IsNot Nothing Then ORC_MDI_Pages.MenuUpdate()
    End Sub

    Public Sub DisbleMenus()
        SaveToolStripMenuItem.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        ImportToolStripMenuItem.Enabled = False
        ExportToolStripMenuItem.Enabled = False
        Eitem.Enabled = False
    End Sub

    Public Sub UpdateInfoBar(ByVal FileLoaded As Boolean)
        If ActiveFile Is Nothing OrElse DataLoaded = False Then
            ToolStripInfoLabel.Text = "No file loaded"
            Exit Sub
        End If
        Dim t As String = "AR"
        If ActiveFile.DECCheck And ActiveFile.ARCheck Then
            t = "DEC and AR"
        ElseIf ActiveFile.DECCheck Then
            t = "DEC"
        End If
        If ActiveFile.SavedFilePath <> "" Then t &= ": " & ActiveFile.SavedFilePath
        ToolStripInfoLabel.Text = t
    End Sub

    Public Sub SetStatusText(ByVal TheText As String)
        ToolStripStatusLabel.Text = TheText
        StatusStrip.Refresh()
    End Sub

    Public Sub SetupProgreessBar(ByVal MinVal As Integer, ByVal MaxVal As Integer, ByVal StepSize As Integer)
        ToolStripProgressBar.Minimum = MinVal
        ToolStripProgressBar.Maximum = MaxVal
        ToolStripProgressBar.Step = StepSize
        ToolStripProgressBar.Value = MinVal
    End Sub

    ''' <summary>
    ''' Callers may step past the maximum they set up (or step with none set up), so the value
    ''' stops there.
    ''' </summary>
    Public Sub IncreaseProgressBarValue(ByVal Increment As Integer)
        ToolStripProgressBar.Value = Math.Min(ToolStripProgressBar.Maximum, ToolStripProgressBar.Value + Increment)
        StatusStrip.Refresh()
    End Sub

    Public Sub FinishProgressBar()
        ToolStripProgressBar.Value = ToolStripProgressBar.Minimum
    End Sub

#End Region

    Public Sub OpenMRUFile(ByVal fileName As String) Implements MRU.IMRUClient.OpenMRUFile
    End Sub

    Public Sub DisplayUserInstructions()
    End Sub

End Class
