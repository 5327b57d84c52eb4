' Starts the application and holds the process-wide state the rest of the program reads: the
' shared and GUI variable objects, the open file and the MDI main window. Main migrates user
' settings once per new build, creates SV and GV, sets the PDF font resolver and version string,
' then shows the MDI window modally, so the process ends when that window closes. Progress and
' status events raised by OutputClass are passed straight to MDI. The remaining routines locate
' and check the CIPS XML, and reset, load and save the active file, switching the MDI menus and
' page to match.
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Xml
Imports PdfSharp
Imports PdfSharp.Fonts

Module LoadModule

    Friend SecurityErrorMessages As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below route its progress and status events to
    ''' MDI; those handlers use MDI directly, so events must arrive between Main creating MDI and
    ''' clearing it.
    ''' </summary>
    Friend WithEvents OutputClass As New Outputter
    Public MDI As frmMDI

    ''' <summary>
    ''' Set True only after LoadORC reads a file successfully; NewDEC and a failed load set it back
    ''' to False.
    ''' </summary>
    Public DataLoaded As Boolean
    Public LoadingCheck As Boolean = False
    Public ActiveFile As ORCFile
    Public SV As SharedVar
    Public GV As GUIVar

    ''' <summary>
    ''' Cleared for the whole of CIPSetupFile and SaveORCFile, while their dialogs are open, and set
    ''' back to True at the end of each.
    ''' </summary>
    Friend allowmdidrop As Boolean = True

    ''' <summary>
    ''' Builds the tool string from the assembly name and version parts, e.g. version 3.1.7 gives
    ''' "v3.1.7"; it must run after SV is created.
    ''' </summary>
    Public Sub SetVersionInfo()

        SV.CalculationTool = "TORRAVIO, " & My.Application.Info.AssemblyName & ", v" & My.Application.Info.Version.Major & "." & Format(My.Application.Info.Version.Minor, "0") & "." & Format(My.Application.Info.Version.Build, "0")
        XML_Functions.FMPassword = "YOUR_FM_PASSWORD"

    End Sub

    Sub SetFonts()
        ' The PdfSharp resolver is a process-wide setting, so it is installed only when none is
        ' set yet and a second call leaves the first in place.
        If GlobalFontSettings.FontResolver Is Nothing Then
            GlobalFontSettings.FontResolver = New CustomFontResolver
        End If
    End Sub

    <STAThread()>
    Sub Main(args() As String)
        ' The stored marker differs from the running version only on the first start of a new
        ' build, so older settings are migrated once and the marker saved; later starts skip this
        ' block.
        If My.Settings.SettingsUpgradedToVersion <> My.Application.Info.Version.ToString Then
            My.Settings.Upgrade()
            My.Settings.SettingsUpgradedToVersion = My.Application.Info.Version.ToString
            My.Settings.Save()
        End If

        ' Both objects must exist before SetVersionInfo writes into SV and before any form reads
        ' them.
        SV = New SharedVar
        GV = New GUIVar

        SetFonts()
        SetVersionInfo()
        Outputs.PopulateWebConnectionSettings()
        ' Makes the legacy code-page encodings available to Encoding lookups, which .NET Core and
        ' later do not include by default.
        System.Text.Encoding.RegisterProvider(System.Text.CodePagesEncodingProvider.Instance)
        Application.EnableVisualStyles()
        LoadingCheck = True

        MDI = New frmMDI
        MDI.LoadArgs = args
        ' ShowDialog blocks until the main window closes, so the lines after it run only at
        ' shutdown.
        MDI.ShowDialog()

        MDI = Nothing
        My.Settings.Save()

    End Sub

    Public Sub IncreaseStatusValue(ByVal Increment As Integer) Handles OutputClass.IncreaseStatusValue
        MDI.IncreaseProgressBarValue(Increment)
    End Sub

    Public Sub FinishProgressBar() Handles OutputClass.FinishProgressBar
        MDI.FinishProgressBar()
    End Sub

    Public Sub SetupProgreessBar(ByVal MinVal As Integer, maxVal As Integer, StepSize As Integer) Handles OutputClass.SetupProgreessBar
        MDI.SetupProgreessBar(MinVal, maxVal, StepSize)
    End Sub

    Public Sub SetStatusText(ByVal TheText As String) Handles OutputClass.SetStatusText
        MDI.SetStatusText(TheText)
    End Sub

    ''' <summary>
    ''' Returns True when a stored CIPS path exists on disk, otherwise runs CIPSetup and returns its
    ''' answer; with no As clause the result is an Object holding a Boolean.
    ''' </summary>
    Public Function CheckForCIP()

        Dim match As Boolean = True

        ' Or evaluates both sides, so File.Exists is also called for an empty path, where it
        ' returns False.
        If My.Settings.storedCIPstr = "" Or Not File.Exists(My.Settings.storedCIPstr) Then
            match = CIPSetup()
        End If

        CheckForCIP = match

    End Function

    Friend Function CIPSetup() As Boolean

        Dim rslt As MsgBoxResult

        ' Yes opens the file picker; No only makes this function return False, although the
        ' message tells the user the application will exit.
        rslt = MsgBox("The CIPS is either missing or has not been set!" & vbNewLine & "Would you like to set the location of the CIPS? Pressing NO will exit application" & vbNewLine & "For more information and to download the latest data visit the central register website.", vbYesNo, "Critical Data Warning")
        If rslt = MsgBoxResult.Yes Then
            CIPSetup = CIPSetupFile()
            If CIPSetup = False Then
                MsgBox("CIPS file missing or location has not been set." & vbLf & "Exiting application.", vbCritical, "CIPS Database Error")
            End If
        Else
            CIPSetup = False
        End If

    End Function

    ''' <summary>
    ''' Lets the user pick a CIPS XML and keeps it only when all four required sections hold at
    ''' least one entry; otherwise the previous path is put back. Returns True for an accepted file,
    ''' or for Cancel when a path was already stored.
    ''' </summary>
    Friend Function CIPSetupFile() As Boolean

        allowmdidrop = False
        CIPSetupFile = False

        Dim dlg As New OpenFileDialog
        Dim rslt As DialogResult
        If My.Settings.storedCIPstr = "" Then
            dlg.InitialDirectory = My.Application.Info.DirectoryPath & "\Databases"
            dlg.FileName = "DUMMY CIPS.xml"
        Else
            ' A stored path not ending in "xml" (compared case-insensitively, so "data.XML"
            ' passes) is discarded and the dialog starts with no file name.
            If UCase(Right(My.Settings.storedCIPstr, 3)) = UCase("xml") Then
                dlg.FileName = My.Settings.storedCIPstr
            Else
                My.Settings.storedCIPstr = ""
                dlg.FileName = ""
            End If
        End If

        dlg.Filter = "XML File|*.xml"
        dlg.Title = "Locate CIPS XML"

        rslt = dlg.ShowDialog()

        If rslt = DialogResult.OK Then

            ' tmpCIP keeps the previous path so the rejection branch can restore it.
            Dim tmpCIP As String = My.Settings.storedCIPstr
            My.Settings.storedCIPstr = dlg.FileName

            SV.RemoveCIP()

            Dim doc As XmlDocument = SV.CIPXMLDoc
            Dim ns As XmlNamespaceManager = XML_Functions.SetupNameSpaces(doc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")

            Dim b As Boolean = True
            Dim errMess As String = Nothing
            ' The checks stop at the first section with no matching nodes, so errMess names only
            ' that one; a file with benchmarks but no carbon intensities reports the
            ' CarbonIntensities node.
            If doc.SelectNodes("//CIP:CarbonIntensities/CIP:CarbonIntensity", ns).Count = 0 Then
                b = False
                errMess = "An error was detected in the CarbonIntensities node."
            ElseIf doc.SelectNodes("//CIP:PostCodeWeather/CIP:PostCodeLocation", ns).Count = 0 Then
                b = False
                errMess = "An error was detected in the PostCodeWeather node."
            ElseIf doc.SelectNodes("//CIP:DegreeDayRegions/CIP:DegreeDayRegion", ns).Count = 0 Then
                b = False
                errMess = "An error was detected in the DegreeDayRegions node."
            ElseIf doc.SelectNodes("//CIP:Benchmarks/CIP:Benchmark", ns).Count = 0 Then
                b = False
                errMess = "An error was detected in the Benchmarks node."
            End If

            If b Then
                SV.ReloadCIP()
                My.Settings.storedCIPstr = dlg.FileName.ToString
                My.Settings.Save()
                Dim CF As String = ORC_MDI_Pages.CurrentForm
                ' CurrentForm is cleared before asking for page E1, the same step ReloadPageCIP
                ' takes before re-showing the page already current.
                ORC_MDI_Pages.CurrentForm = Nothing
                ORC_MDI_Pages.MDIChangePage("E1")

                MsgBox("CIPS XML located and examined successfully.", vbInformation, "CIPS XML")
                CIPSetupFile = True
            Else
                MsgBox(errMess & vbNewLine & "Please try again.", vbCritical, "CIPS XML")
                My.Settings.storedCIPstr = tmpCIP
                SV.RemoveCIP()
                ' The previous CIPS is read again only when that file still exists.
                If File.Exists(tmpCIP) Then doc = SV.CIPXMLDoc
            End If

        ElseIf rslt = DialogResult.Cancel And My.Settings.storedCIPstr <> "" Then
            CIPSetupFile = True
        End If

        allowmdidrop = True

    End Function

    ''' <summary>
    ''' Re-shows the current page when it is E1, E4, E2i1, E2i2, E2i4a, E2i4b or E2i7, clearing
    ''' CurrentForm first so the same name is not passed as a repeat of the current value; every
    ''' branch does the same three steps and other pages are left alone.
    ''' </summary>
    Private Sub ReloadPageCIP()

        If ORC_MDI_Pages.CurrentForm = "E1" Or ORC_MDI_Pages.CurrentForm = "E4" Then
            Dim CF As String = ORC_MDI_Pages.CurrentForm
            ORC_MDI_Pages.CurrentForm = Nothing
            ORC_MDI_Pages.MDIChangePage(CF)
        ElseIf ORC_MDI_Pages.CurrentForm = "E2i1" Or ORC_MDI_Pages.CurrentForm = "E2i2" Then
            Dim CF As String = ORC_MDI_Pages.CurrentForm
            ORC_MDI_Pages.CurrentForm = Nothing
            ORC_MDI_Pages.MDIChangePage(CF)
        ElseIf ORC_MDI_Pages.CurrentForm = "E2i4a" Or ORC_MDI_Pages.CurrentForm = "E2i4b" Then
            Dim CF As String = ORC_MDI_Pages.CurrentForm
            ORC_MDI_Pages.CurrentForm = Nothing
            ORC_MDI_Pages.MDIChangePage(CF)
        ElseIf ORC_MDI_Pages.CurrentForm = "E2i7" Then
            Dim CF As String = ORC_MDI_Pages.CurrentForm
            ORC_MDI_Pages.CurrentForm = Nothing
            ORC_MDI_Pages.MDIChangePage(CF)
        End If

    End Sub

    ''' <summary>
    ''' Clears the open file and its pages for a fresh start, without asking to save.
    ''' </summary>
    Public Sub NewDEC(ByVal ShowChoice As Boolean)
        ORC_MDI_Pages.CurrentForm = Nothing
        ' Child windows are closed before the shared references are cleared; with ShowChoice True,
        ' ProjectChoice then opens modally over MDI.
        For Each f As Form In MDI.MdiChildren()
            f.Close()
        Next
        SV.meForm = Nothing
        ActiveFile = Nothing
        DataLoaded = False
        GV.PrevCtrl = Nothing
        MDI.UpdateMDIText("")
        MDI.DisbleMenus()
        MDI.UpdateInfoBar(False) : MDI.SetStatusText("Ready")
        If ShowChoice Then
            Dim pc As New ProjectChoice
            pc.ShowDialog(MDI)
        End If
    End Sub

    ''' <summary>
    ''' With ResetVarsAndForms True, child windows are closed and GV.PrevCtrl cleared first; in both
    ''' cases a fresh ORCFile is then created, so the one made in the reset branch is replaced at
    ''' once. The handler is attached before ReadXML, so events raised while reading reach
    ''' MenuUpdate. Returns the result of ReadXML.
    ''' </summary>
    Friend Function LoadORC(ByVal ORCFileName As String, ByVal ResetVarsAndForms As Boolean) As Boolean

        If ResetVarsAndForms = True Then
            ActiveFile = New ORCFile(SV, GV)

            For Each f As Form In MDI.MdiChildren()
                f.Close()
            Next
            GV.PrevCtrl = Nothing

        End If

        Cursor.Current = Cursors.WaitCursor

        ActiveFile = New ORCFile(SV, GV)
        AddHandler ActiveFile.CheckMyPropertiesNow, AddressOf ORCalc.ORC_MDI_Pages.MenuUpdate

        Dim ok As Boolean = ActiveFile.ReadXML(ORCFileName)

        If ok = True Then
            DataLoaded = True
            MDI.UpdateMDIText(Path.GetFileNameWithoutExtension(ORCFileName))
            ' HasChanged is reset after reading so the newly loaded file does not start flagged as
            ' modified; the path is then added to the recent-files list.
            ActiveFile.HasChanged = False
            MDI.EnableMenus()
            ORC_MDI_Pages.MDIChangePage("E1")
            ActiveFile.SavedFilePath = ORCFileName
            MDI.mrumanager.Add(ORCFileName)
        Else
            ' On failure the new ORCFile is kept but with an empty path and menus disabled, so
            ' nothing refers to the file that failed.
            DataLoaded = False
            MDI.UpdateMDIText("")
            ActiveFile.SavedFilePath = ""
            ActiveFile.HasChanged = False
            MDI.DisbleMenus()
        End If


        Cursor.Current = Cursors.Default
        MDI.UpdateInfoBar(True)
        Return ok

    End Function

    ''' <summary>
    ''' Asks for a target with a save dialog pre-filled from the current path and writes through
    ''' ActiveFile.SaveFunction. Returns True only when the user pressed OK and SaveFunction
    ''' returned True; Cancel, a False result or an exception leave returnVal at False.
    ''' </summary>
    Public Function SaveORCFile() As Boolean
        allowmdidrop = False
        Dim returnVal As Boolean
        Dim filepath As String = ""
        Dim ok As Boolean = False

        Try
            Dim dlg As New SaveFileDialog
            dlg.Filter = "ORC File (*.orc)|*.orc"
            dlg.Title = "Save Data Input File"

            If ActiveFile.SavedFilePath <> Nothing Then
                Dim fName As String = ""
                ' A path with another extension, e.g. C:\a\b.xml, is offered as C:\a\b so the
                ' dialog's .orc filter can supply the extension.
                If Path.GetExtension(ActiveFile.SavedFilePath).ToLower <> ".orc" Then
                    fName = Path.Combine(Path.GetDirectoryName(ActiveFile.SavedFilePath), Path.GetFileNameWithoutExtension(ActiveFile.SavedFilePath))
                Else
                    fName = ActiveFile.SavedFilePath
                End If
                dlg.FileName = fName
            End If

            Dim rslt As DialogResult = dlg.ShowDialog()

            If rslt = DialogResult.OK Then
                filepath = dlg.FileName
                ok = ActiveFile.SaveFunction(filepath)
            ElseIf rslt = DialogResult.Cancel Then
                MDI.SetStatusText("Save cancelled")
            End If

        Catch ex As Exception
            ' After an exception ok is still False, so the success block below is skipped and
            ' False is returned.
            MDI.SetStatusText("Save Failed")
        End Try

        If ok = True Then
            MDI.SetStatusText("Data saved")
            MDI.UpdateMDIText(Path.GetFileNameWithoutExtension(filepath))
            MDI.mrumanager.Add(filepath)
            returnVal = True
        End If

        allowmdidrop = True
        Return returnVal
    End Function

End Module
