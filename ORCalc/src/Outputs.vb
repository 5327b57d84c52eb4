' Generates report outputs for an ORCFile. CreateOutputs builds an XML document from the file,
' unless the caller supplies one, and passes it with the proxy values in SV.WebCS to an
' OutputGenerator. It then reads back the result code and output type. A zero result shows a
' success message, offers save dialogs that move the temporary outputs to chosen paths, and opens
' the saved PDFs; a non-zero result is turned into text by GetSecurityErrorMessage. Generator
' progress and status events are re-raised as Outputter's own events, so a form only needs to
' subscribe to Outputter.
Imports System.IO
Imports System.Xml
Imports ORGen

Module Outputs
    'Define different output files
    Public Enum ReturnTypes
        None = 0
        AnonDraft = 1
        NamedDraft = 2
        DEC_AR = 4
        TechTableAnonDraft = 5
        TechTableDraft = 6
        TechTableFull = 7
    End Enum

    ''' <summary>
    ''' Section selector passed to TheFile.WriteXML; WriteXMLtoXMLDoc maps the Dec, AR and
    ''' BothTogether requests onto Dec, AR and Both.
    ''' </summary>
    Public Enum ORCType
        Dec = 1
        AR = 2
        Both = 3
    End Enum

    ''' <summary>
    ''' The output the caller asks for. TechTable skips XML writing and builds the technical table
    ''' from TheFile's values; the other three go through WriteXMLtoXMLDoc.
    ''' </summary>
    Public Enum OuputRequired
        Dec = 1
        AR = 2
        BothTogether = 4
        TechTable = 5
    End Enum

    ''' <summary>
    ''' Turns a result code into message text. The shared SecurityErrorMessages table is filled on
    ''' the first call, detected by its count being zero, and reused afterwards. Codes are grouped
    ''' by area, e.g. 2xx for the assessor details service, 6xx and 13xx for the output verification
    ''' service, 9xx for the technical table.
    ''' </summary>
    Friend Function GetSecurityErrorMessage(iKey As Integer) As String
        If SecurityErrorMessages.Count = 0 Then
            With SecurityErrorMessages
                .Add(100, "DEC data not found within the XML file")
                .Add(110, "Advisory Report data not found within the XML file")
                .Add(120, "The XML file contains no Assessor IDs OR more than one report with non-matching Assessor IDs")

                .Add(200, "An error occurred setting up a connection to the Assessor Details remote service\page")
                .Add(210, "Unknown error occurred whilst getting a response from the Assessor Details remote service, please retry")
                .Add(220, "The Assessor Details remote service responded with a HTTP code other that 200 (OK)")
                .Add(230, "Unknown error occurred whilst processing the response from the Assessor Details remote service")

                .Add(300, "A problem was encountered when retrieving the assessor details")
                .Add(400, "Assessors found but qualifications don't include 'DEC'")
                .Add(410, "No assessors found on register with that id")
                .Add(420, "Assessor found but status is not marked as Registered (i.e. Inactive, Suspended or Struck-off)")

                .Add(500, "Error in preparing data to be sent to the remote services - digital certificate missing")
                .Add(510, "Error in preparing data to be sent to the remote services - configuration settings missing\corrupt")
                .Add(520, "The Password returned by the remote service website was incorrect")
                .Add(550, "An error occurred when retrieving data from the remote service")
                .Add(551, "An error occurred when saving data from the remote service")

                .Add(600, "An error occurred setting up a connection to the Output Verification remote service")
                .Add(610, "Unknown error occurred whilst getting a response from the Output Verification remote service, please retry")
                .Add(620, "The Output Verification remote service responded with a HTTP code other that 200 (OK)")
                .Add(630, "Unknown error occurred whilst processing the response from the Output Verification remote service")

                .Add(750, "Unable to update XML file with Assessor details retrieved from the remote service")

                .Add(800, "File input/output error, please check that the file is not in use")
                ' 810 is also used by CreateOutputs' own exception handler, followed by the
                ' exception message.
                .Add(810, "Unknown error whilst generating outputs")
                .Add(820, "Default DECs are no longer permitted")
                .Add(830, "The XML schema address located in the test config file does not start with the same characters as the current test mode")
                .Add(831, "The Assessor details in the REA file are missing a value, please update your file (i.e. repeat the web connection setup process)")
                .Add(832, "The Assessor details contained in the REA file are for an environment that does not match the current configuration (i.e. you are try to use a live assessor in a UAT environment or vice versa)")
                .Add(833, "The Assessor details contained in the REA file do not match the assessor Id provided")
                .Add(834, "The REA file may not exist, be protected or have been edited (prohibited for security reasons)")

                .Add(900, "Unknown error whilst generating Technical Table")
                .Add(910, "Technical Table Generation Error: Benchmark and Area array lengths don't match")
                .Add(920, "Technical Table Generation Error: Benchmark array contains less items than the benchmark count")
                .Add(930, "Technical Table Generation Error: Separable energy use and Area array lengths don't match")
                .Add(940, "Technical Table Generation Error: Separable energy use array contains less items than the benchmark count")
                .Add(1050, "The Calculation Tool is not on the list of authorised tools")
                .Add(1321, "The Output Verification remote service responded with an internal server error")

                .Add(1322, "The Output Verification remote service responded with a XML Validation error")
                .Add(1324, "Assessor ID is missing")
                .Add(1325, "The Output Verification remote service responded with an unrecognised 'Bad request' error")
                .Add(1327, "Software name and version missing")
                .Add(1328, "No digital certificate supplied")
                .Add(1329, "Digital certificate invalid")
                .Add(1335, "The Output Verification remote service responded with an unrecognised 'Not Authorised' error")
                .Add(1336, "Energy Assessor is not qualified")
                .Add(1345, "UPRN is missing")
                .Add(1346, "RRN is missing")
                .Add(1348, "RRN is invalid")
                .Add(1350, "Calculation tool details are missing")
                .Add(1355, "Energy Assessor not found/practising/registered in, or deleted from, the selected Registry (Please check the Country of Registration and Assessor Number)")
                .Add(1360, "Energy Assessor is Not Registered in the selected Register")
                .Add(1400, "Unknown server error")
            End With
        End If
        ' Guarded lookup: a code outside the table, such as 415, returns the generic text instead
        ' of a listed message.
        If SecurityErrorMessages.ContainsKey(iKey) = True Then
            Return SecurityErrorMessages.Item(iKey)
        Else
            Return "Unknown error"
        End If
    End Function


    ''' <summary>
    ''' Copies the stored proxy settings into SV.WebCS. CreateOutputs reads SV.WebCS at call time,
    ''' so the generator gets whatever was last copied here.
    ''' </summary>
    Public Sub PopulateWebConnectionSettings()

        SV.WebCS.iProxyMode = My.Settings.ProxyChoice
        SV.WebCS.BypassLocalProxy = My.Settings.ProxyBypass
        SV.WebCS.host = My.Settings.ProxyAddress
        SV.WebCS.port = My.Settings.ProxyPort
        ' Stored credentials pass through DecryptString before use; mode, bypass flag, host and
        ' port are copied as they are.
        SV.WebCS.username = DecryptString(My.Settings.ProxyUsername)
        SV.WebCS.password = DecryptString(My.Settings.ProxyPassword)

    End Sub
End Module

''' <summary>
''' Holds one lazily created OutputGenerator for both CreateOutputs and GetRRN, and re-raises its
''' progress and status events under this class's event names.
''' </summary>
Friend Class Outputter
    ''' <summary>
    ''' WithEvents makes the Handles clauses below attach whenever this field is assigned, so the
    ''' instance created in CreateOutputs or GetRRN reports progress without AddHandler.
    ''' </summary>
    Private WithEvents ORGen As OutputGenerator

    ''' <summary>
    ''' Passes each generator progress step unchanged to IncreaseStatusValue listeners.
    ''' </summary>
    Sub ChangeProgressHandler(StepSize As Integer) Handles ORGen.StepProgress
        RaiseEvent IncreaseStatusValue(StepSize)
    End Sub

    Sub ChangeStatusHandler(StatusText As String) Handles ORGen.ChangeStatus
        RaiseEvent SetStatusText(StatusText)
    End Sub


    Public Event IncreaseStatusValue(Increment As Integer)
    Public Event FinishProgressBar()
    ''' <summary>
    ''' Raised once at the start of CreateOutputs with range 0 to 16 and step 1; increments then
    ''' come from both this class and the generator.
    ''' </summary>
    Public Event SetupProgreessBar(MinVal As Integer, maxVal As Integer, StepSize As Integer)
    Public Event SetStatusText(TheText As String)

    ''' <summary>
    ''' Runs one output request end to end. Passing xmlDoc supplies an already built document; when
    ''' it is Nothing, one is built from TheFile for the Dec, AR and BothTogether cases. Failures
    ''' end in a message box rather than propagating: a non-zero iResult shows the mapped code text,
    ''' and an exception shows code 810 plus the exception text.
    ''' </summary>
    Public Sub CreateOutputs(TheFile As ORCFile,
                                   InSchemeMode As Boolean,
                                   IsDraft As Boolean,
                                   OutType As OuputRequired,
                                   Optional xmlDoc As Xml.XmlDocument = Nothing)

        Try
            RaiseEvent SetupProgreessBar(0, 16, 1)
            RaiseEvent SetStatusText("Output process started")

            ' Created once and kept, so GetRRN and later calls reuse the same generator and its
            ' event wiring.
            If ORGen Is Nothing Then ORGen = New OutputGenerator()

            Dim strCertNumber As String = Nothing
            Dim strCountryCode As String = TheFile.CountryCode

            'Get web connection settings
            Dim iProxyMode As Integer = SV.WebCS.iProxyMode
            Dim blnBypassLocalProxy As Boolean = SV.WebCS.BypassLocalProxy
            Dim strHost As String = SV.WebCS.host
            Dim iport As Integer = SV.WebCS.port
            Dim strUsername As String = SV.WebCS.username
            Dim strPassword As String = SV.WebCS.password

            ' Generator outputs go under the system temp folder and reach their final place only
            ' through the save dialogs below.
            Dim strTempFolder As String = Path.GetTempPath()

            ' iResult, OutputType and strOutputFilePath are handed to the generator and read back
            ' afterwards as its results; left at these starting values, iResult 0 with OutputType
            ' None produces the 'No output created' warning.
            Dim iResult As Integer = 0
            Dim strOutputFilePath As String = ""
            Dim strOutputFilePath2 As String = ""
            ' Set only in the TechTable case; it stays empty otherwise, which turns the later
            ' technical table save step into a no-op.
            Dim strTechnicalTablePath As String = ""

            Dim OutputType As ReturnTypes = ReturnTypes.None

            Dim DateTimeString As String = ""

            ' Each report case writes XML only when no document was supplied, adding one progress
            ' step for it. The dates differ: Dec passes NominatedDate(0) twice, AR passes
            ' ARInspectionDate twice, and BothTogether pairs NominatedDate(0) with InspectionDate.
            Select Case OutType
                Case OuputRequired.Dec
                    If xmlDoc Is Nothing Then
                        xmlDoc = WriteXMLtoXMLDoc(TheFile, TheFile.NominatedDate(0).Value, TheFile.NominatedDate(0).Value, OuputRequired.Dec)
                        RaiseEvent IncreaseStatusValue(1)
                    End If
                    ORGen.GenerateDECOutput(IsDraft, xmlDoc, strTempFolder, strCountryCode, strCertNumber, iResult, OutputType, strOutputFilePath, InSchemeMode, iProxyMode, blnBypassLocalProxy, strHost, iport, strUsername, strPassword)
                Case OuputRequired.AR
                    If xmlDoc Is Nothing Then
                        xmlDoc = WriteXMLtoXMLDoc(TheFile, TheFile.ARInspectionDate.Value, TheFile.ARInspectionDate.Value, OuputRequired.AR)
                        RaiseEvent IncreaseStatusValue(1)
                    End If
                    ORGen.GenerateAROutput(IsDraft, xmlDoc, strTempFolder, strCountryCode, strCertNumber, iResult, OutputType, strOutputFilePath, InSchemeMode, iProxyMode, blnBypassLocalProxy, strHost, iport, strUsername, strPassword)
                Case OuputRequired.BothTogether
                    If xmlDoc Is Nothing Then
                        xmlDoc = WriteXMLtoXMLDoc(TheFile, TheFile.NominatedDate(0).Value, TheFile.InspectionDate.Value, OuputRequired.BothTogether)
                        RaiseEvent IncreaseStatusValue(1)
                    End If
                    ORGen.GenerateOutputsBasedOnReportNodes(IsDraft, xmlDoc, strTempFolder, strCountryCode, strCertNumber, iResult, OutputType, strOutputFilePath, InSchemeMode, iProxyMode, blnBypassLocalProxy, strHost, iport, strUsername, strPassword)
                Case OuputRequired.TechTable 'Technical Table only
                    Dim RRN As String = TheFile.CertificateNumber
                    ' Random name in the temp folder with a .pdf extension, e.g. a random name
                    ' 'k3x9q2ab.r1t' becomes 'k3x9q2ab.pdf'.
                    strTechnicalTablePath = IO.Path.Combine(IO.Path.GetTempPath(), Path.ChangeExtension(IO.Path.GetRandomFileName(), ".pdf"))
                    ' Values read through GetValueOrDefault go in as 0 when absent. The last three
                    ' arguments come from ActiveFile, not TheFile. An exception while reading any
                    ' value reaches the outer Catch and shows code 810.
                    ORGen.CreateTechnicalTablePDF(InSchemeMode, IsDraft, strTechnicalTablePath, strCountryCode, RRN, strCertNumber, iResult, OutputType,
                                               TheFile.UPRN, TheFile.InspectionDate.Value,
                                               TheFile.MainHeatingFuel,
                                               ConvertFromNullDecimal(TheFile.Relevant365Energy),
                                               TheFile.YearThermalConsumption.GetValueOrDefault(0),
                                               TheFile.ThermalEstimate.GetValueOrDefault(0),
                                               TheFile.ElectricHeatingMetered,
                                               TheFile.ConversionFactors.FindValueFromName("Electricity").Value,
                                               ConvertFromNullDecimal(TheFile.SeparableEnergy_Electricity),
                                               ConvertFromNullDecimal(TheFile.SeparableEnergy_Thermal),
                                               ConvertFromNullDecimal(TheFile.SeparableEnergy_CO2),
                                               TheFile.TEOSR.Value,
                                               TheFile.THOSR.Value,
                                               TheFile.TCOSR.Value,
                                               TheFile.Benchmark_count.Value,
                                               TheFile.Benchmarks,
                                               ConvertFromNullDecimal(TheFile.SpecialsFloorArea),
                                               ConvertFromNullDecimal(TheFile.BenchmarksTUFA),
                                               TheFile.TotalUFA.GetValueOrDefault(0),
                                               TheFile.Relevant365TotalCO2.Value,
                                               TheFile.TADA.Value,
                                               TheFile.TUFA.Value,
                                               TheFile.DDOCCCorrectEED.Value,
                                               TheFile.DDOCCCorrectNEED.Value,
                                               TheFile.EED.Value,
                                               TheFile.EER.Value,
                                               TheFile.NEED.Value,
                                               TheFile.NEER.Value,
                                               TheFile.CompositeBenchmark.Value,
                                               TheFile.OpRating.Value,
                                               TheFile.RenewablesFuelThermal.Value,
                                               TheFile.RenewablesElectrical.Value,
                                               TheFile.Address,
                                               iProxyMode,
                                               blnBypassLocalProxy,
                                               strHost,
                                               iport,
                                               strUsername,
                                               strPassword,
                                               ActiveFile.SV.CalculationTool,
                                               ActiveFile.RRN,
                                               ActiveFile.Occupier)
            End Select

            ' Counts the generation step whether or not it succeeded.
            RaiseEvent IncreaseStatusValue(1)

            'Release the XML document so that file can be saved
            xmlDoc = Nothing

            ' Success is decided by iResult alone; OutputType then picks the message and drives
            ' which files are offered for saving.
            If iResult = 0 Then

                Select Case OutputType
                    Case ReturnTypes.None
                        MessageBox.Show("No output created.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case ReturnTypes.AnonDraft
                        MessageBox.Show("Draft output created.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case ReturnTypes.NamedDraft
                        MessageBox.Show("Draft output created using your details.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case ReturnTypes.DEC_AR
                        MessageBox.Show("Verified output created.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case ReturnTypes.TechTableAnonDraft
                        MessageBox.Show("Draft Technical Table created.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case ReturnTypes.TechTableDraft
                        MessageBox.Show("Draft Technical Table created using your details.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case ReturnTypes.TechTableFull
                        MessageBox.Show("Verified Technical Table created.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select

                RaiseEvent IncreaseStatusValue(1)

                'Move all files to their final locations and show the files to the user
                'with the option of renaming them as required
                Dim colFilesToProcess As New Collection()
                ' Only a verified DEC_AR result offers strOutputFilePath as an XML file; its .xml
                ' extension keeps it off the viewing list.
                If OutputType = ReturnTypes.DEC_AR Then RenameFileAndViewPDF(strOutputFilePath, "Save XML Output", "Certificate.xml", "XML File|*.xml", OutputType, colFilesToProcess)
                ' Drafts offer the same path as a PDF, titled as an Advisory Report only when
                ' OutType is AR. For TechTable requests strOutputFilePath is still empty, so this
                ' step does nothing.
                If IsDraft Then
                    If OutType = OuputRequired.AR Then
                        RenameFileAndViewPDF(strOutputFilePath, "Save Draft Advisory Report", "Draft Advisory Report.pdf", "PDF File|*.pdf", OutputType, colFilesToProcess)
                    Else
                        RenameFileAndViewPDF(strOutputFilePath, "Save Draft Certificate(s)", "Draft Certificate.pdf", "PDF File|*.pdf", OutputType, colFilesToProcess)
                    End If
                End If
                ' Called for every output type; it acts only when the TechTable case set
                ' strTechnicalTablePath, and draft technical table types add a 'Draft' prefix to
                ' its title and name.
                RenameFileAndViewPDF(strTechnicalTablePath, "Save Technical Table", "Technical Table.pdf", "PDF File|*.pdf", OutputType, colFilesToProcess)

                'Show the user the PDF files
                For Each strFilePath As String In colFilesToProcess
                    ' Each file opens through the shell's default handler; a failure is reported
                    ' and the loop moves on to the next file.
                    Try
                        Dim oView As New Process()
                        oView.StartInfo = New ProcessStartInfo(strFilePath) With {.UseShellExecute = True}
                        oView.Start()
                    Catch ex As Exception
                        MessageBox.Show("An error trying to view the file: " & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Next
                colFilesToProcess = Nothing

            Else
                ' Non-zero result: nothing is saved or opened, and the generator's code is shown
                ' as text. The progress bar is still finished below.
                Dim strMessage As String = GetSecurityErrorMessage(iResult)
                MessageBox.Show(strMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Reached on both the success path and the result-code error path.
            RaiseEvent FinishProgressBar()
            RaiseEvent SetStatusText("Outputs Complete")

        Catch ex As Exception
            ' Unexpected exceptions show code 810 and finish the progress bar, but the status text
            ' is not set to complete.
            MessageBox.Show(GetSecurityErrorMessage(810) & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            RaiseEvent FinishProgressBar()
        End Try

    End Sub

    ''' <summary>
    ''' TheFile is serialised to memory and parsed back into a document. Any failure is
    ''' passed on to the caller.
    ''' </summary>
    Private Function WriteXMLtoXMLDoc(TheFile As ORCFile,
                                          TheRegDate As Date,
                                          TheInspDate As Date,
                                          TheReportType As OuputRequired) As Xml.XmlDocument

        'Declare a memory stream to save the XML output
        Try
            ' The document is written as UTF-8 into memory and never touches disk before parsing.
            Dim msr = New IO.MemoryStream()
            Dim writer As New XmlTextWriter(msr, System.Text.Encoding.UTF8)

            ' Only Dec, AR and BothTogether write anything; CreateOutputs calls this only with
            ' those three values, since an empty stream would make Load fail.
            Select Case TheReportType
                Case OuputRequired.Dec
                    TheFile.WriteXML(writer, ORCType.Dec, True)
                Case OuputRequired.AR
                    TheFile.WriteXML(writer, ORCType.AR, True)
                Case OuputRequired.BothTogether
                    TheFile.WriteXML(writer, ORCType.Both, True)
            End Select


            ' Writing leaves the stream at its end; rewinding to 0 lets Load read the document
            ' from the first byte.
            msr.Position = 0

            Dim doc As New Xml.XmlDocument()
            doc.Load(msr)
            ' The writer is closed only after Load, since closing an XmlTextWriter also closes the
            ' stream beneath it.
            writer.Close()
            Return doc

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Offers one temporary output for saving. OK moves it to the chosen path, replacing any file
    ''' already there, and queues it for viewing if it is a PDF; Cancel deletes the temporary file.
    ''' An empty ExistingFileName means nothing was produced, and the whole step, including its
    ''' progress increment, is skipped.
    ''' </summary>
    Private Sub RenameFileAndViewPDF(ExistingFileName As String,
                              strSaveTitle As String,
                              strSaveName As String,
                              SaveFilter As String,
                              iOutputType As ReturnTypes, colFilesToProcess As Collection)
        If ExistingFileName <> "" Then

            ' Draft technical tables get 'Draft' in both title and name, e.g. 'Save Technical
            ' Table' becomes 'Save Draft Technical Table' and 'Technical Table.pdf' becomes 'Draft
            ' Technical Table.pdf'.
            If iOutputType = ReturnTypes.TechTableAnonDraft Or iOutputType = ReturnTypes.TechTableDraft Then
                strSaveTitle = strSaveTitle.Replace("Save", "Save Draft")
                strSaveName = "Draft " & strSaveName
            End If

            Dim strFriendlyName As String
            ' Verified outputs keep the generator's own file name as the default; other types use
            ' the fixed friendly name.
            If iOutputType = ReturnTypes.DEC_AR Then
                strFriendlyName = Path.GetFileName(ExistingFileName)
            Else
                strFriendlyName = strSaveName
            End If

            Dim svDialog As SaveFileDialog = New SaveFileDialog()
            svDialog.Filter = SaveFilter 'File type to filter for
            svDialog.Title = strSaveTitle 'Dialogue Title
            svDialog.FileName = strFriendlyName 'Default file name

' Retry target: after an IOException on the move, answering Yes jumps back here and shows the
' dialog again so another path can be picked. Answering No leaves the file at its temporary path.
ShowSaveDialog:
            If svDialog.ShowDialog = DialogResult.OK Then
                Dim strExistingFileName As String = svDialog.FileName
                Try
                    'Move the file and delete any existing file with this name 
                    If File.Exists(strExistingFileName) Then File.Delete(strExistingFileName)
                    File.Move(ExistingFileName, strExistingFileName)
                    ' The extension test ignores case, so 'X.PDF' is queued too; XML saves never
                    ' are.
                    If Path.GetExtension(strExistingFileName).ToLower = ".pdf" Then colFilesToProcess.Add(strExistingFileName)
                Catch ex As IOException
                    If MessageBox.Show("An error occured saving the file, it may be in use." & vbCrLf & "Would you like to retry?", "Save Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then
                        GoTo ShowSaveDialog
                    End If
                Catch ex As Exception
                    MessageBox.Show("An unknown error occured saving the file.")
                End Try
            Else
                'simply delete the file
                File.Delete(ExistingFileName)
            End If

            ' One step per offered file, whether it was saved, deleted or failed.
            RaiseEvent IncreaseStatusValue(1)

        End If

    End Sub
    ''' <summary>
    ''' Passes the RRN lookup to the shared generator, creating it first if CreateOutputs has not
    ''' run yet, and returns the generator's result unchanged.
    ''' </summary>
    Public Function GetRRN(ReportType As Integer, TempInspectionDate As String, strUPRN As String) As String

        If ORGen Is Nothing Then ORGen = New OutputGenerator()

        Dim RRN = ORGen.GetRRN(ReportType, TempInspectionDate, strUPRN)
        Return RRN

    End Function

End Class
