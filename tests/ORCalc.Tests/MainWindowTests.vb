''' <summary>
''' The main window's jobs, each driven through frmMDI's menus as LoadModule.Main sets it up.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp folder, named with a fresh GUID in compact "N" form, so
    ''' saved projects from different runs do not mix.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "orcalc-mdi-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with an empty folder created
    ''' here.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Dir)
    End Sub

    ''' <summary>
    ''' The harness is stopped before the folder and every file the test wrote are removed
    ''' recursively.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
        Directory.Delete(Dir, True)
    End Sub

    ''' <summary>
    ''' Asserts that the current page is the E1 form (Initial) before reading a control's text, so a
    ''' read made on another page fails at once.
    ''' </summary>
    Private Function E1Text(name As String) As String
        Assert.IsType(Of Initial)(SV.meForm)
        Return Harness.Find(SV.meForm, name).Text
    End Function

    ''' <summary>Starts a new project of the given ProjectChoice item, types an address on E1 and saves it with Save As.</summary>
    Private Function SavedProject(choice As Integer, address As String) As String
        ' Choice numbers as the tests use them: 1 gives a DEC and AR project, 2 a DEC-only one, 3
        ' an AR-only one.
        Harness.Start(choice:=Harness.Choose(choice))
        Harness.Find(SV.meForm, "TextBox_Address_Line1").Text = address
        ' The file name carries the choice, so choice 2 writes job2.orc, and projects saved in one
        ' test do not overwrite each other.
        Dim file = Path.Combine(Dir, "job" & choice & ".orc")
        ' The save dialog's answer is registered before Save As is clicked, because the click is
        ' what opens that dialog.
        Harness.Answer(Harness.FileDialog(file))
        MDI.SaveAsToolStripMenuItem.PerformClick()
        Harness.Pump()
        Assert.True(IO.File.Exists(file))
        ' The save clears HasChanged, so leaving the project straight afterwards raises no prompt
        ' to save the changes.
        Assert.False(ActiveFile.HasChanged)
        Return file
    End Function

    <Fact>
    Public Sub FirstStart_NotACips_EndsTheProgramWithItsMessage()
        Dim notCips = Path.Combine(Dir, "other.xml")
        IO.File.WriteAllText(notCips, "<Other/>")
        ' The CIPS path given is well-formed XML without the expected content, so startup runs
        ' into the CarbonIntensities check.
        Harness.Start(cips:=notCips)
        Assert.Contains(Harness.Messages, Function(m) m.StartsWith("An error was detected in the CarbonIntensities node."))
        Assert.Contains(Harness.Messages, Function(m) m.StartsWith("CIPS file missing or location has not been set."))
        ' After both messages the main window is disposed, which means the program has ended.
        Assert.True(MDI.IsDisposed)
    End Sub

    <Fact>
    Public Sub Start_ShowsProjectChoice_NewDecAndArOpensE1()
        ' A first start: the CIPS located then gives the first project its conversion factors.
        Harness.Start(choice:=Harness.Choose(1), cips:=Path.Combine(Harness.AppDir, "Databases", "DUMMY CIPS.xml"))
        ' ConversionFactors(0) having a value shows that the first project took its factors from
        ' the CIPS just located.
        Assert.Contains(Harness.Messages, Function(m) m.StartsWith("CIPS XML located"))
        Assert.True(ActiveFile.ConversionFactors(0).HasValue)
        Assert.True(ActiveFile.DECCheck And ActiveFile.ARCheck)
        ' Exactly one MDI child may be open, and it must be the E1 form.
        Assert.IsType(Of Initial)(Assert.Single(MDI.MdiChildren))
        Assert.True(MDI.Eitem.Enabled And MDI.SaveAsToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub SaveAs_WritesFileThatOpensFromFileMenuWithValuesOnE1()
        Dim file = SavedProject(1, "1 Open Street")
        MDI.NewToolStripMenuItem.PerformClick() ' answered by cancelling ProjectChoice
        Harness.Pump()
        ' With ProjectChoice cancelled no project is active, so the Open below starts from an
        ' empty window.
        Assert.Null(ActiveFile)
        Assert.DoesNotContain(Harness.Messages, Function(m) m.Contains("save the changes")) ' nothing changed since the save
        ' The same path is answered in the open dialog, so the file just written is the one read
        ' back.
        Harness.Answer(Harness.FileDialog(file))
        MDI.OpenToolStripMenuItem.PerformClick()
        Harness.Pump()
        Assert.Equal("1 Open Street", E1Text("TextBox_Address_Line1"))
        ' The window title names the opened file.
        Assert.Contains("job1", MDI.Text)
    End Sub

    <Fact>
    Public Sub SavedFile_ReopensFromRecentFilesAndCommandLine()
        Dim file = SavedProject(2, "2 Recent Road")
        ' Restarting with the file as the only command-line argument must open it straight onto
        ' E1.
        Harness.Stop()
        Harness.Start(args:={file})
        Assert.Equal("2 Recent Road", E1Text("TextBox_Address_Line1"))
        ' Editing the address marks the project as changed, so the next New must ask whether to
        ' save. The No reply queued next discards the edit.
        Harness.Find(SV.meForm, "TextBox_Address_Line1").Text = "changed"
        Harness.Answer(Harness.Reply(DialogResult.No)) ' discard the change when leaving
        Harness.Answer(Harness.Choose(3)) ' File > New: AR only
        MDI.NewToolStripMenuItem.PerformClick()
        Harness.Pump()
        Assert.Contains(Harness.Messages, Function(m) m.Contains("save the changes"))
        ' The File drop-down is shown while the recent-files list is read and hidden again
        ' afterwards. Its first entry must carry the full path of the file in its tooltip.
        MDI.FileToolStripMenuItem.ShowDropDown()
        Dim recent = MDI.RecentFilesToolStripMenuItem.DropDownItems(0)
        MDI.FileToolStripMenuItem.HideDropDown()
        Assert.Equal(file, recent.ToolTipText)
        recent.PerformClick()
        Harness.Pump()
        Assert.Equal("2 Recent Road", E1Text("TextBox_Address_Line1"))
        ' Nothing changed since the open; cancelling ProjectChoice leaves no file.
        Harness.Messages.Clear()
        MDI.NewToolStripMenuItem.PerformClick()
        Harness.Pump()
        Assert.DoesNotContain(Harness.Messages, Function(m) m.Contains("save the changes"))
        ' With no project open, the status bar's two labels read "Ready" and "No file loaded".
        Assert.Equal("Ready No file loaded", MDI.ToolStripStatusLabel.Text & " " & MDI.ToolStripInfoLabel.Text)
    End Sub

    <Fact>
    Public Sub ImportArIntoDecOnlyFile_ThenBothExportsWriteLoadableFiles()
        ' An AR-only project (choice 3) is saved first to serve as the import source.
        Dim arFile = SavedProject(3, "3 Advisory Avenue")
        Harness.Stop()
        ' A new DEC-only project (choice 2) is the import target, and its Import AR item must be
        ' enabled.
        Harness.Start(choice:=Harness.Choose(2))
        Assert.True(MDI.ImportARToolStripMenuItem.Enabled)
        Harness.Answer(Harness.FileDialog(arFile))
        MDI.ImportARToolStripMenuItem.PerformClick()
        Harness.Pump()
        ' The import adds the AR part, so both checks are set and the project counts as changed.
        Assert.True(ActiveFile.DECCheck And ActiveFile.ARCheck And ActiveFile.HasChanged)
        Assert.True(MDI.ExportDECToolStripMenuItem1.Enabled And MDI.ExportARToolStripMenuItem1.Enabled)
        ' Each export writes a file named after its menu item, and the file is read back with
        ' ORCFile.ReadXML. The DEC export must hold only the DEC part and the AR export only the
        ' AR part.
        For Each item In {MDI.ExportDECToolStripMenuItem1, MDI.ExportARToolStripMenuItem1}
            Dim file = Path.Combine(Dir, item.Name & ".xml")
            Harness.Answer(Harness.FileDialog(file))
            item.PerformClick()
            Harness.Pump()
            Dim loaded As New ORCFile(SV, GV)
            Assert.True(loaded.ReadXML(file))
            Assert.Equal(item Is MDI.ExportDECToolStripMenuItem1, loaded.DECCheck)
            Assert.Equal(item Is MDI.ExportARToolStripMenuItem1, loaded.ARCheck)
        Next
    End Sub

    <Fact>
    Public Sub ProxySettings_PersistAcrossRestart()
        ' A random host name keeps the test from passing on settings left behind by an earlier
        ' run.
        Dim host As String = "proxy" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Harness.Start(choice:=Harness.Choose(1))
        ' The settings dialog is set to a manual proxy at this host, port 8080, and confirmed with
        ' OK.
        Harness.Answer(Sub(f)
                           DirectCast(Harness.Find(f, "rbManual"), RadioButton).Checked = True
                           Harness.Find(f, "tbHost").Text = host
                           Harness.Find(f, "tbPort").Text = "8080"
                           DirectCast(Harness.Find(f, "OK_Button"), Button).PerformClick()
                       End Sub)
        MDI.InternetConnectionSettingsToolStripMenuItem.PerformClick()
        Harness.Pump()
        ' A restart: Main saves the settings on exit; the next start reads them back from disk
        ' and copies them into SV.WebCS.
        ORCalc.My.MySettings.Default.Save()
        ORCalc.My.MySettings.Default.Reload()
        ' SV.WebCS is cleared before PopulateWebConnectionSettings runs, so the dialog can show
        ' only what was reloaded from disk.
        SV.WebCS = Nothing
        Outputs.PopulateWebConnectionSettings()
        Dim shown As String = Nothing
        ' On the second opening the dialog's host and port are only read, and the dialog is closed
        ' without OK.
        Harness.Answer(Sub(f)
                           shown = Harness.Find(f, "tbHost").Text & ":" & Harness.Find(f, "tbPort").Text
                           f.Close()
                       End Sub)
        MDI.InternetConnectionSettingsToolStripMenuItem.PerformClick()
        Harness.Pump()
        Assert.Equal(host & ":8080", shown)
    End Sub

    <Fact>
    Public Sub AboutAndInstructions_Open()
        Harness.Start(choice:=Harness.Choose(1))
        Dim opened As String = Nothing
        ' Records the type name of whichever form About shows, then closes that form.
        Harness.Answer(Sub(f)
                           opened = f.GetType().Name
                           f.Close()
                       End Sub)
        MDI.AboutToolStripMenuItem.PerformClick()
        Harness.Pump()
        Assert.Equal("AboutBox1", opened)
        ' The instructions file must sit in the application folder and contain the word "Pages".
        Dim guide = Path.Combine(Harness.AppDir, "UserInstructions.txt")
        Assert.Contains("Pages", IO.File.ReadAllText(guide))
        ' Handed to the system viewer; with none (as under Xvfb here) a message names the file.
        MDI.InstructionsToolStripMenuItem.PerformClick()
        Harness.Pump()
        Assert.Contains(Harness.Messages, Function(m) m.Contains(guide))
    End Sub

End Class
