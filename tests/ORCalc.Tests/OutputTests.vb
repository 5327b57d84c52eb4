Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

''' <summary>
''' Each output kind from page E4 of the small DEC and AR file in Data, through its buttons and
''' LoadModule.OutputClass: draft PDFs are saved through the save dialog and their text is read
''' back for the file's own values; a final output is refused.
''' </summary>
Public Class OutputTests
    Implements IDisposable

    ''' <summary>
    ''' The sample project sits three folders above the application folder, under Data. GetFullPath
    ''' resolves the ".." parts.
    ''' </summary>
    Private ReadOnly OrcPath As String = Path.GetFullPath(Path.Combine(Harness.AppDir, "..", "..", "..", "Data", "SummaryDecAr.orc"))
    ''' <summary>
    ''' One PDF path is used per test instance. Draft overwrites it and Dispose deletes it.
    ''' </summary>
    Private ReadOnly Pdf As String = Path.Combine(Path.GetTempPath(), "output-" & Guid.NewGuid().ToString("N") & ".pdf")
    Private ReadOnly Page As SumOut

    Public Sub New()
        ' The assessor number is placed in the user settings before the program starts.
        ORCalc.My.MySettings.Default.AssessorNumber = "TEST123456"
        Harness.Start(New String() {OrcPath})
        ' If the command-line start left no project open, the file is loaded directly, so every
        ' test begins with this project active.
        If ActiveFile Is Nothing Then Assert.True(LoadORC(OrcPath, False))
        MDIChangePage("E4") : Pump()
        ' The current page must be SumOut. It is kept for its buttons, its rating box and Label11.
        Page = Assert.IsType(Of SumOut)(SV.meForm)
        ' Startup messages are cleared so that each test checks only the messages its own clicks
        ' produce.
        Harness.Messages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
        File.Delete(Pdf)
    End Sub

    ''' <summary>Clicks a draft button, saves the offered PDF and returns its text.</summary>
    Private Function Draft(button As Button) As String
        ' Two answers are queued in order: OK for the first dialog the click raises, then the PDF
        ' path for the save dialog.
        Harness.Answer(Harness.Reply(DialogResult.OK))
        Harness.Answer(Harness.FileDialog(Pdf))
        button.PerformClick() : Pump()
        ' If no PDF was written, the failure text lists every captured message and the page's
        ' Label11 text.
        Assert.True(File.Exists(Pdf), String.Join(" | ", Harness.Messages) & " " & Page.Label11.Text)
        Dim text As New System.Text.StringBuilder
        ' Each page's content streams are merged and decoded as Windows-1252, so text drawn on the
        ' page can be searched as plain strings.
        Using doc = PdfReader.Open(Pdf, PdfDocumentOpenMode.Import)
            For Each p As PdfPage In doc.Pages
                text.Append(System.Text.Encoding.GetEncoding(1252).GetString(p.Contents.CreateSingleContent().Stream.UnfilteredValue))
            Next
        End Using
        ' PDF string literals escape parentheses with a backslash. Undoing that lets a bracketed
        ' value such as the rating "(… (band " match.
        Return text.Replace("\(", "(").Replace("\)", ")").ToString()
    End Function

    <Fact>
    Public Sub DraftDECShowsTheFilesValues()
        Dim text = Draft(Page.Button_DraftDEC)
        Assert.Contains("Draft output created.", Harness.Messages)
        With ActiveFile
            ' The nominated date is formatted as yyyy-MM-dd, and the rating is looked for as it is
            ' printed, in brackets before its band.
            For Each v In {"DRAFT", "Display Energy Certificate", .Address(0), .UPRN, .EAName, .CertificateNumber,
                           Format(.NominatedDate(0), "yyyy-MM-dd"), "(" & Page.TextBox_OpRating.Text & " (band "}
                Assert.Contains(v, text)
            Next
        End With
        ' A DEC-only draft must not contain the report part.
        Assert.DoesNotContain("Advisory Report", text)
    End Sub

    <Fact>
    Public Sub DraftARShowsTheRecommendations()
        Dim text = Draft(Page.Button_DraftAR)
        With ActiveFile
            ' The first low-payback recommendation must appear, followed by its CO2 impact in
            ' upper case.
            For Each v In {"DRAFT", "Advisory Report", .Address(0), .UPRN, .EAName, "payback", .LowRecs(0), "CO2 impact " & .LowImpact(0).ToUpper()}
                Assert.Contains(v, text)
            Next
        End With
        Assert.DoesNotContain("Display Energy Certificate", text)
    End Sub

    <Fact>
    Public Sub DraftBothHoldsCertificateAndReport()
        Dim text = Draft(Page.Button_DraftBoth)
        ' A combined draft must hold the certificate's rating and the report's first
        ' recommendation together.
        For Each v In {"Display Energy Certificate", "(" & Page.TextBox_OpRating.Text & " (band ", "Advisory Report", ActiveFile.LowRecs(0)}
            Assert.Contains(v, text)
        Next
    End Sub

    <Fact>
    Public Sub DraftTechnicalTableShowsTheFiguresGiven()
        Dim text = Draft(Page.Button_TechTable)
        Assert.Contains("Draft Technical Table created.", Harness.Messages)
        With ActiveFile
            ' The technical table shows energy figures in pairs, such as EED / EER, and the rating
            ' in brackets.
            For Each v In {"Technical Table", .UPRN, .RRN, .Benchmarks(0), "TUFA " & .BenchmarksTUFA(0) & " m2",
                           .EED & " / " & .EER, .NEED & " / " & .NEER, "(" & .OpRating & ")"}
                Assert.Contains(v, text)
            Next
        End With
    End Sub

    <Fact>
    Public Sub FinalOutputIsRefusedByTheRegister()
        Page.Button_Final.PerformClick() : Pump()
        ' The only message shown is the security error text for code 1355.
        Assert.Equal({GetSecurityErrorMessage(1355)}, Harness.Messages)
    End Sub

End Class
