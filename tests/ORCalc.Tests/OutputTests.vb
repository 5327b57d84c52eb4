Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

''' <summary>
''' Each output kind through LoadModule.OutputClass as the program joins it, on a new DEC and AR
''' file filled with its own values; draft PDFs are saved through the save dialog and read back.
''' </summary>
Public Class OutputTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Harness.Start()
        ActiveFile = New ORCFile(SV, GV)
        With ActiveFile
            .DECCheck = True
            .ARCheck = True
            .Address = {"7 Quarry Lane", "", "", "", "Dunmore", "DN4 7QL"}
            .UPRN = "100023336956"
            .Occupier = "Dunmore Library"
            .CertificateNumber = "ASSR123456"
            .EAName = "Jane Assessor"
            .NominatedDate(0) = #2024-03-31#
            .InspectionDate = #2024-03-15#
            .ARInspectionDate = #2024-03-16#
            .EnergyRating(0) = 87
            .ElectricityCO2(0) = 41
            .HeatingCO2(0) = 23
            .LowCode = {"R-101"} : .LowRecs = {"Fit draught stripping to external doors"} : .LowImpact = {"High"}
            .MedCode = {"R-202"} : .MedRecs = {"Replace boiler controls"} : .MedImpact = {"Medium"}
            .Benchmark_count = 1
            .Benchmarks(0) = "Public buildings with light usage"
            .BenchmarksTUFA(0) = 812
            .TUFA = 812 : .TADA = 812 : .TotalUFA = 812
            .EED = 55.5D : .EER = 61 : .NEED = 143.25D : .NEER = 109
            .DDOCCCorrectEED = 70 : .DDOCCCorrectNEED = 120 : .CompositeBenchmark = 97.5D : .OpRating = 87
            .ConversionFactors(0) = 0.519D
            .Relevant365TotalCO2 = 64000 : .RenewablesFuelThermal = 0 : .RenewablesElectrical = 0
        End With
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Asks for a draft output, saves the offered PDF and returns its text.</summary>
    Private Function Draft(kind As OuputRequired) As String
        Dim pdf = Path.Combine(Folder, kind.ToString() & ".pdf")
        Harness.Answer(Harness.Reply(DialogResult.OK))
        Harness.Answer(Harness.FileDialog(pdf))
        LoadModule.OutputClass.CreateOutputs(ActiveFile, False, True, kind)
        Dim text As New System.Text.StringBuilder
        Using doc = PdfReader.Open(pdf, PdfDocumentOpenMode.Import)
            For Each page As PdfPage In doc.Pages
                text.Append(System.Text.Encoding.GetEncoding(1252).GetString(page.Contents.CreateSingleContent().Stream.UnfilteredValue))
            Next
        End Using
        Return text.Replace("\(", "(").Replace("\)", ")").ToString()
    End Function

    <Fact>
    Public Sub DraftDECShowsTheFilesValues()
        Dim text = Draft(OuputRequired.Dec)
        Assert.Contains("Draft output created.", Harness.Messages)
        For Each v In {"DRAFT", "Display Energy Certificate", "7 Quarry Lane, Dunmore, DN4 7QL", "100023336956", "Jane Assessor", "ASSR123456", "2024-03-15", "87 (band D)", "(41)", "(23)"}
            Assert.Contains(v, text)
        Next
        Assert.DoesNotContain("Advisory Report", text)
    End Sub

    <Fact>
    Public Sub DraftARShowsTheRecommendations()
        Dim text = Draft(OuputRequired.AR)
        For Each v In {"DRAFT", "Advisory Report", "7 Quarry Lane, Dunmore, DN4 7QL", "2024-03-16", "short payback", "CO2 impact HIGH", "Fit draught stripping to external doors", "medium payback", "Replace boiler controls"}
            Assert.Contains(v, text)
        Next
        Assert.DoesNotContain("Display Energy Certificate", text)
    End Sub

    <Fact>
    Public Sub DraftBothHoldsCertificateAndReport()
        Dim text = Draft(OuputRequired.BothTogether)
        For Each v In {"Display Energy Certificate", "87 (band D)", "Advisory Report", "Replace boiler controls"}
            Assert.Contains(v, text)
        Next
    End Sub

    <Fact>
    Public Sub DraftTechnicalTableShowsTheFiguresGiven()
        Dim text = Draft(OuputRequired.TechTable)
        Assert.Contains("Draft Technical Table created.", Harness.Messages)
        For Each v In {"Technical Table", "100023336956", "Public buildings with light usage", "TUFA 812 m2", "55.5 / 61", "143.25 / 109", "97.5", "0.519"}
            Assert.Contains(v, text)
        Next
    End Sub

    <Fact>
    Public Sub FinalOutputIsRefusedByTheRegister()
        Harness.Answer(Harness.Reply(DialogResult.OK))
        LoadModule.OutputClass.CreateOutputs(ActiveFile, False, False, OuputRequired.Dec)
        Assert.Equal({GetSecurityErrorMessage(1355)}, Harness.Messages)
    End Sub

End Class
