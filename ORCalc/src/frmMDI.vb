Imports System.IO
Imports System.Text
Imports System.Xml

''' <summary>
''' The main window: every page is shown as its MDI child.
''' </summary>
Public Class frmMDI
    Implements MRU.IMRUClient

    ''' <summary>
    ''' Only the first element is used, as a file to load; any further arguments are ignored, and
    ''' Nothing or an empty array opens the project choice dialog instead.
    ''' </summary>
    Public LoadArgs As String()
    ''' <summary>
    ''' Initialized in frmMDI_Load with the Recent Files menu item and the saved list; OpenMRUFile
    ''' removes an entry whose load fails.
    ''' </summary>
    Public mrumanager As New MRU.MRUManager

#Region "Change tracking"

    ''' <summary>
    ''' Fingerprint of the input values on the open page; "" with no page open. Labels and
    ''' captions are left out because pages rewrite them.
    ''' </summary>
    Public ReadOnly Property ChkCtrlHash As String
        Get
            ' A missing SV or SV.meForm also gives "", so two calls made with no page both return
            ' "" and compare as equal.
            If MdiChildren.Length = 0 OrElse SV Is Nothing OrElse SV.meForm Is Nothing Then Return ""
            Dim sb As New StringBuilder
            AddControlValues(SV.meForm, sb)
            ' Hashing the joined text means a change to any one name=value line changes the
            ' result; the order of lines follows the Controls collections, so the value stays
            ' comparable only while the control tree is unchanged.
            Return XML_Functions.getMd5Hash(sb.ToString)
        End Get
    End Property

    ''' <summary>
    ''' Walks the control tree depth first, adding one "Name=value" line per input control; labels
    ''' and other unmatched controls add nothing, but their children are still visited.
    ''' </summary>
    Private Sub AddControlValues(ByVal parent As Control, ByVal sb As StringBuilder)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBoxBase Then
                ' TextBoxBase matches TextBox, MaskedTextBox and RichTextBox alike, so all are
                ' hashed by their text.
                sb.Append(c.Name).Append("=").Append(c.Text).Append(vbLf)
            ElseIf TypeOf c Is ComboBox Then
                ' Index and text are both written, e.g. "ComboBox1=0|Yes", so typed text that is
                ' not in the list still changes the fingerprint.
                sb.Append(c.Name).Append("=").Append(CType(c, ComboBox).SelectedIndex).Append("|").Append(c.Text).Append(vbLf)
            ElseIf TypeOf c Is CheckBox Then
                ' CheckBox and RadioButton each add True or False, so toggling either one changes
                ' the hash.
                sb.Append(c.Name).Append("=").Append(CType(c, CheckBox).Checked).Append(vbLf)
            ElseIf TypeOf c Is RadioButton Then
                sb.Append(c.Name).Append("=").Append(CType(c, RadioButton).Checked).Append(vbLf)
            ElseIf TypeOf c Is CheckedListBox Then
                ' CheckedListBox inherits ListBox, so it must be tested first; otherwise its items
                ' would be hashed and ticking a box would go unnoticed.
                sb.Append(c.Name).Append("=")
                ' Ticks at 0 and 2 give "Name=0,2,"; with no ticks the line is just "Name=".
                For Each i As Integer In CType(c, CheckedListBox).CheckedIndices
                    sb.Append(i).Append(",")
                Next
                sb.Append(vbLf)
            ElseIf TypeOf c Is ListBox Then
                sb.Append(c.Name).Append("=")
                ' Only the item texts are hashed, so adding or removing an item counts as a change
                ' but a new selection does not.
                For Each item As Object In CType(c, ListBox).Items
                    sb.Append(CType(c, ListBox).GetItemText(item)).Append("|")
                Next
                sb.Append(vbLf)
            End If
            ' Panels, tab pages and group boxes hold the page inputs, so recursion reaches
            ' controls at any depth.
            If c.HasChildren Then AddControlValues(c, sb)
        Next
    End Sub

#End Region

#Region "Caption, menus, status strip"

    Public Sub UpdateMDIText(ByVal FileName As String)
        ' An empty name shows the title alone; otherwise the name comes first, as "name - title".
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
        ' MenuUpdate needs a file to work from, so with no ActiveFile the page items keep their
        ' current state.
        If ActiveFile IsNot Nothing Then ORC_MDI_Pages.MenuUpdate()
    End Sub

    ''' <summary>
    ''' Only the file items are turned off; the page items are left as they are.
    ''' </summary>
    Public Sub DisbleMenus()
        SaveToolStripMenuItem.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        ImportToolStripMenuItem.Enabled = False
        ExportToolStripMenuItem.Enabled = False
        Eitem.Enabled = False
    End Sub

    Public Sub UpdateInfoBar(ByVal FileLoaded As Boolean)
        ' Reads "No file loaded" unless at least one of the DEC and AR flags is set.
        If ActiveFile Is Nothing OrElse Not (ActiveFile.DECCheck Or ActiveFile.ARCheck) Then
            ToolStripInfoLabel.Text = "No file loaded"
            Exit Sub
        End If
        ' "AR" is reached only when ARCheck is set and DECCheck is not, because the guard needs
        ' one flag; with both set and a path this gives e.g. "DEC and AR: path".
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
        ' Refresh repaints at once, so the text shows during long work on the UI thread.
        StatusStrip.Refresh()
    End Sub

    Public Sub SetupProgreessBar(ByVal MinVal As Integer, ByVal MaxVal As Integer, ByVal StepSize As Integer)
        ToolStripProgressBar.Minimum = MinVal
        ToolStripProgressBar.Maximum = MaxVal
        ToolStripProgressBar.Step = StepSize
        ' The value starts at the minimum, so the bar shows empty until the first step.
        ToolStripProgressBar.Value = MinVal
    End Sub

    ''' <summary>
    ''' Callers may step past the maximum they set up (or step with none set up), so the value
    ''' stops there.
    ''' </summary>
    Public Sub IncreaseProgressBarValue(ByVal Increment As Integer)
        ' With maximum 100, value 95 and increment 10, the value becomes 100 rather than 105,
        ' which the control would refuse.
        ToolStripProgressBar.Value = Math.Min(ToolStripProgressBar.Maximum, ToolStripProgressBar.Value + Increment)
        StatusStrip.Refresh()
    End Sub

    Public Sub FinishProgressBar()
        ' Returning to the minimum empties the bar for the next task.
        ToolStripProgressBar.Value = ToolStripProgressBar.Minimum
    End Sub

#End Region

#Region "Start and close"

    Private Sub frmMDI_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        mrumanager.Initialize(Me, RecentFilesToolStripMenuItem, My.Settings.RecentFiles)
        ' Files dropped on the page area arrive at the MDI client, not at the form.
        For Each c As Control In Controls
            ' The MdiClient is one of the form's own controls, so a single pass over Controls
            ' finds it.
            If TypeOf c Is MdiClient Then
                c.AllowDrop = True
                AddHandler c.DragEnter, AddressOf frmMDI_DragEnter
                AddHandler c.DragDrop, AddressOf frmMDI_DragDrop
            End If
        Next
        ' Starts in the no-file state: plain title, file menus off, and "No file loaded" in the
        ' info bar.
        UpdateMDIText("")
        DisbleMenus()
        UpdateInfoBar(False)
    End Sub

    ''' <summary>
    ''' LoadArgs is set after New, so the command line is read once the window is shown. Posted,
    ''' so that it runs in the window's message loop: Shown comes before ShowDialog's loop, and an
    ''' exit then would dispose the window under it. The CIPS is checked before the first project
    ''' is made, so that it takes the CIPS's conversion factors.
    ''' </summary>
    Private Sub frmMDI_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        BeginInvoke(New MethodInvoker(Sub()
                                          If CheckForCIP() = False Then
                                              Application.Exit()
                                          ElseIf LoadArgs IsNot Nothing AndAlso LoadArgs.Length > 0 Then
                                              LoadORC(LoadArgs(0), True)
                                          Else
                                              Dim pc As New ProjectChoice
                                              pc.ShowDialog(Me)
                                          End If
                                      End Sub))
    End Sub

    Private Sub frmMDI_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the event keeps the window and the unsaved data open.
        If SaveChangesFirst() = False Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Uploads the open page, then asks about unsaved changes. False means the action is
    ''' cancelled (Cancel, or Yes and the save failed).
    ''' </summary>
    Private Function SaveChangesFirst() As Boolean
        ' While the CIPS is being checked, or with no file open, there is nothing to ask about, so
        ' the action goes ahead.
        If ORC_MDI_Pages.CheckingCIP OrElse ActiveFile Is Nothing Then Return True
        ' This must run before HasChanged is read, so that edits on the open page are counted.
        If MdiChildren.Length > 0 Then ORC_MDI_Pages.MDIChangePage(Nothing)
        If ActiveFile.HasChanged = False Then Return True
        ' Cancel, or closing the box, falls to Case Else and cancels the action; Yes succeeds only
        ' if the save does.
        Select Case MessageBox.Show("Do you want to save the changes to the current file?", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes : Return SaveFile()
            Case DialogResult.No : Return True
            Case Else : Return False
        End Select
    End Function

    ''' <summary>
    ''' Saves to the file's own .orc path, else asks for one.
    ''' </summary>
    Private Function SaveFile() As Boolean
        Dim ok As Boolean
        ' LCase lets ".ORC" match too; an .xml or empty path goes to SaveORCFile, which asks for a
        ' new one.
        If LCase(Path.GetExtension(ActiveFile.SavedFilePath)) = ".orc" Then
            ok = ActiveFile.SaveFunction(ActiveFile.SavedFilePath)
            If ok Then SetStatusText("Data saved")
        Else
            ok = SaveORCFile()
        End If
        ' HasChanged is cleared only on success, but the info bar is redrawn either way so it
        ' shows the current path.
        If ok Then ActiveFile.HasChanged = False
        UpdateInfoBar(True)
        Return ok
    End Function

#End Region

#Region "File menu"

    Private Sub NewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewToolStripMenuItem.Click
        If SaveChangesFirst() Then NewDEC(True)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click
        If SaveChangesFirst() = False Then Exit Sub
        Dim dlg As New OpenFileDialog
        dlg.Filter = "ORC File (*.orc)|*.orc|XML File (*.xml)|*.xml"
        dlg.Title = "Open Data Input File"
        ' Cancelling the dialog opens nothing, though SaveChangesFirst may already have saved the
        ' old file.
        If dlg.ShowDialog(Me) = DialogResult.OK Then LoadORC(dlg.FileName, True)
    End Sub

    Public Sub OpenMRUFile(ByVal fileName As String) Implements MRU.IMRUClient.OpenMRUFile
        If SaveChangesFirst() = False Then Exit Sub
        ' A file that no longer loads is dropped from the recent list, so it is not offered again.
        If LoadORC(fileName, True) = False Then mrumanager.Remove(fileName)
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveToolStripMenuItem.Click
        ' The open page's values must reach ActiveFile before they are written.
        If MdiChildren.Length > 0 Then ORC_MDI_Pages.MDIChangePage(Nothing)
        SaveFile()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        If MdiChildren.Length > 0 Then ORC_MDI_Pages.MDIChangePage(Nothing)
        ' A cancelled or failed Save As leaves HasChanged set, so the next close still asks.
        If SaveORCFile() Then ActiveFile.HasChanged = False
        UpdateInfoBar(True)
    End Sub

    Private Sub ImportDECToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportDECToolStripMenuItem.Click
        ImportReport("Import DEC")
    End Sub

    Private Sub ImportARToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportARToolStripMenuItem.Click
        ImportReport("Import AR")
    End Sub

    ''' <summary>
    ''' Reads the other report into the open file: ReadXML merges into the existing ActiveFile and
    ''' sets DECCheck/ARCheck for the reports it finds.
    ''' </summary>
    Private Sub ImportReport(ByVal title As String)
        Dim dlg As New OpenFileDialog
        dlg.Filter = "ORC File (*.orc)|*.orc|XML File (*.xml)|*.xml"
        dlg.Title = title
        If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        If MdiChildren.Length > 0 Then ORC_MDI_Pages.MDIChangePage(Nothing)
        ' With no page open MDIChangePage resets CurrentForm, so E1 is rebuilt from the merged
        ' data.
        For Each f As Form In MdiChildren
            f.Close()
        Next
        ' If the read fails the flags and HasChanged stay as they were, but E1 is still reopened
        ' below.
        If ActiveFile.ReadXML(dlg.FileName) Then
            ActiveFile.CheckForData(Nothing, True)
            ActiveFile.HasChanged = True
        End If
        ORC_MDI_Pages.MDIChangePage("E1")
    End Sub

    Private Sub ExportDECToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportDECToolStripMenuItem1.Click
        ExportReport(Outputs.ORCType.Dec, "Export DEC")
    End Sub

    Private Sub ExportARToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportARToolStripMenuItem1.Click
        ExportReport(Outputs.ORCType.AR, "Export AR")
    End Sub

    ''' <summary>
    ''' SaveFunction's steps with a fixed report type, leaving SavedFilePath as it is.
    ''' </summary>
    Private Sub ExportReport(ByVal reportType As Outputs.ORCType, ByVal title As String)
        Dim dlg As New SaveFileDialog
        dlg.Filter = "XML File (*.xml)|*.xml"
        dlg.Title = title
        If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        If MdiChildren.Length > 0 Then ORC_MDI_Pages.MDIChangePage(Nothing)
        Try
            ' The XML is built in memory so the hash node can be added before anything is written;
            ' an exception before Save leaves the chosen file unwritten.
            Dim ms As New MemoryStream
            Dim writer As New XmlTextWriter(ms, Encoding.UTF8)
            ActiveFile.WriteXML(writer, reportType, False)
            Dim xd As New XmlDocument
            ' Rewinding is needed, because after writing the stream sits at its end and Load would
            ' find nothing to read.
            ms.Position = 0
            xd.Load(ms)
            Dim nsmgr As New XmlNamespaceManager(xd.NameTable)
            nsmgr.AddNamespace("CEPC", "DCLG-CEPC")
            nsmgr.AddNamespace("ns1", "http://www.est.org.uk/DECAR/lodgement")
            ' The hash node goes under the LodgeReportRequest root, found through the ns1 prefix
            ' registered above.
            XML_Functions.AddHashNode(xd, "/ns1:LodgeReportRequest", nsmgr)
            xd.Save(dlg.FileName)
            writer.Close()
            SetStatusText("Data exported")
        Catch ex As Exception
            ' Any failure, from writing, loading or saving, shows only this status text; the
            ' exception itself is not shown.
            SetStatusText("Export failed")
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub frmMDI_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles Me.DragEnter
        ' A copy cursor shows only when drops are allowed and the data holds files; otherwise the
        ' no-drop cursor shows.
        If allowmdidrop AndAlso e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub frmMDI_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles Me.DragDrop
        If allowmdidrop = False Then Exit Sub
        Dim files As String() = e.Data.GetData(DataFormats.FileDrop)
        ' Only a drop of exactly one file is taken; dropping several does nothing.
        If files Is Nothing OrElse files.Length <> 1 Then Exit Sub
        Dim ext As String = LCase(Path.GetExtension(files(0)))
        ' LCase makes the test case-insensitive, so "A.XML" passes.
        If ext <> ".orc" And ext <> ".xml" Then Exit Sub
        If SaveChangesFirst() Then LoadORC(files(0), True)
    End Sub

#End Region

#Region "Pages, Tools and Help menus"

    ''' <summary>
    ''' Page items only: Eitem, E2 and E3 are no page keys.
    ''' </summary>
    Private Sub PageItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles E1.Click, E2i1.Click, E2i2.Click, E2i3.Click, E2i4a.Click, E2i4b.Click, E2i5.Click, E2i6.Click, E2i7.Click, E2i8.Click, E2i9.Click, E2i10.Click, E3i1.Click, E3i2.Click, E3i3.Click, E3i4.Click, E4.Click
        ' The clicked item's Name is used as the page key, e.g. "E2i3".
        ORC_MDI_Pages.MDIChangePage(CType(sender, ToolStripItem).Name)
    End Sub

    Private Sub LocateCIPSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LocateCIPSToolStripMenuItem.Click
        CIPSetupFile()
    End Sub

    Private Sub InternetConnectionSettingsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InternetConnectionSettingsToolStripMenuItem.Click
        Dim frm As New Proxy
        frm.ShowDialog(Me)
    End Sub

    Private Sub InstructionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InstructionsToolStripMenuItem.Click
        DisplayUserInstructions()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frm As New AboutBox1
        frm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Opens the plain-text user guide shipped beside the program with the system's viewer.
    ''' </summary>
    Public Sub DisplayUserInstructions()
        Dim guide As String = Path.Combine(My.Application.Info.DirectoryPath, "UserInstructions.txt")
        Try
            ' UseShellExecute is needed for the shell to open a document with its associated
            ' program rather than run it as an executable.
            Process.Start(New ProcessStartInfo(guide) With {.UseShellExecute = True})
        Catch ex As Exception
            ' The full path is shown so the user can open the guide by hand.
            MessageBox.Show("The user instructions could not be opened. They are in:" & vbNewLine & guide, "User Instructions", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
