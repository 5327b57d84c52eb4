Imports System.Collections.Generic
Imports System.IO
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

' STAND-IN: the outside output library (namespace ORGen) cannot be had. This class replaces it
' with only the members ORCalc's Outputter calls.
' Draft outputs are PDFs written from the values given. Final outputs need the remote register,
' which here always refuses (code 1355). Failures are returned as codes; nothing is thrown.
Public Class OutputGenerator

    Public Event StepProgress(ByVal StepSize As Integer)
    Public Event ChangeStatus(ByVal StatusText As String)

    Private Const RegisterRefusal As Integer = 1355
    Private Shared ReadOnly FuelNames As String() = {"Electricity", "Natural Gas", "LPG", "Biogas", "Oil", "Coal", "Anthracite",
                                                     "Smokeless Fuel", "Biomass", "Other", "District Heating", "District Cooling"}

    Public Sub GenerateDECOutput(IsDraft As Boolean, xmlDoc As XmlDocument, strTempFolder As String, strCountryCode As String,
                                 ByRef strCertNumber As String, ByRef iResult As Integer, ByRef OutputType As Integer, ByRef strOutputFilePath As String,
                                 InSchemeMode As Boolean, iProxyMode As Integer, BypassLocalProxy As Boolean,
                                 strHost As String, iPort As Integer, strUsername As String, strPassword As String)
        Generate(True, False, IsDraft, xmlDoc, strTempFolder, iResult, OutputType, strOutputFilePath)
    End Sub

    Public Sub GenerateAROutput(IsDraft As Boolean, xmlDoc As XmlDocument, strTempFolder As String, strCountryCode As String,
                                ByRef strCertNumber As String, ByRef iResult As Integer, ByRef OutputType As Integer, ByRef strOutputFilePath As String,
                                InSchemeMode As Boolean, iProxyMode As Integer, BypassLocalProxy As Boolean,
                                strHost As String, iPort As Integer, strUsername As String, strPassword As String)
        Generate(False, True, IsDraft, xmlDoc, strTempFolder, iResult, OutputType, strOutputFilePath)
    End Sub

    Public Sub GenerateOutputsBasedOnReportNodes(IsDraft As Boolean, xmlDoc As XmlDocument, strTempFolder As String, strCountryCode As String,
                                                 ByRef strCertNumber As String, ByRef iResult As Integer, ByRef OutputType As Integer, ByRef strOutputFilePath As String,
                                                 InSchemeMode As Boolean, iProxyMode As Integer, BypassLocalProxy As Boolean,
                                                 strHost As String, iPort As Integer, strUsername As String, strPassword As String)
        Generate(False, False, IsDraft, xmlDoc, strTempFolder, iResult, OutputType, strOutputFilePath)
    End Sub

    ''' <summary>
    ''' Checks the document and writes one draft PDF with the wanted parts. With neither part
    ''' wanted, the parts are taken from the reports the document holds.
    ''' </summary>
    Private Sub Generate(WantDEC As Boolean, WantAR As Boolean, IsDraft As Boolean, xmlDoc As XmlDocument, strTempFolder As String,
                         ByRef iResult As Integer, ByRef OutputType As Integer, ByRef strOutputFilePath As String)
        OutputType = 0
        strOutputFilePath = ""
        Try
            RaiseEvent ChangeStatus("Checking report data")
            Dim ns As XmlNamespaceManager = Nothing
            Dim decNode As XmlNode = Nothing, arNode As XmlNode = Nothing
            If xmlDoc IsNot Nothing Then
                ns = New XmlNamespaceManager(xmlDoc.NameTable)
                ns.AddNamespace("ns1", "http://www.est.org.uk/DECAR/lodgement")
                ns.AddNamespace("CEPC", "DCLG-CEPC")
                decNode = xmlDoc.SelectSingleNode("//ns1:Report[CEPC:Report-Header/CEPC:Report-Type='1' or CEPC:Report-Header/CEPC:Report-Type='0']", ns)
                arNode = xmlDoc.SelectSingleNode("//ns1:Report[(CEPC:Report-Header/CEPC:Report-Type='2' or CEPC:Report-Header/CEPC:Report-Type='0') and CEPC:Advisory-Report]", ns)
            End If
            If Not WantDEC AndAlso Not WantAR Then
                WantAR = arNode IsNot Nothing
                WantDEC = decNode IsNot Nothing OrElse Not WantAR
            End If
            If WantDEC AndAlso decNode Is Nothing Then iResult = 100 : Return
            If WantAR AndAlso arNode Is Nothing Then iResult = 110 : Return
            Dim assessors As New HashSet(Of String)
            For Each report As XmlNode In xmlDoc.SelectNodes("//ns1:Report", ns)
                assessors.Add(Value(report, "CEPC:Report-Header/CEPC:Energy-Assessor/CEPC:Certificate-Number", ns).Trim())
            Next
            If assessors.Count <> 1 OrElse assessors.Contains("") Then iResult = 120 : Return
            If WantDEC AndAlso Value(decNode, "CEPC:Display-Certificate/CEPC:DEC-Status", ns) = "1" Then iResult = 820 : Return
            RaiseEvent StepProgress(1)

            If Not IsDraft Then
                RaiseEvent ChangeStatus("Verifying output with the register")
                iResult = RegisterRefusal
                Return
            End If

            RaiseEvent ChangeStatus("Creating draft output")
            Dim s As New Sheet()
            If WantDEC Then
                WriteDEC(s, decNode, ns)
                RaiseEvent StepProgress(1)
            End If
            If WantAR Then
                WriteAR(s, arNode, ns)
                RaiseEvent StepProgress(1)
            End If
            RaiseEvent ChangeStatus("Saving draft output")
            Dim strPath As String = Path.Combine(strTempFolder, "Draft_" & Guid.NewGuid().ToString("N") & ".pdf")
            s.Save(strPath)
            RaiseEvent StepProgress(1)
            strOutputFilePath = strPath
            OutputType = 1 'AnonDraft
            iResult = 0
        Catch ex As IOException
            iResult = 800
        Catch ex As UnauthorizedAccessException
            iResult = 800
        Catch ex As Exception
            iResult = 810
        End Try
    End Sub

    Private Shared Sub WriteHeader(s As Sheet, r As XmlNode, ns As XmlNamespaceManager, title As String)
        Const h As String = "CEPC:Report-Header/CEPC:"
        s.Heading(title)
        s.Line("Address", Joined(r.SelectNodes(h & "Property-Details/CEPC:Property-Address/*", ns)))
        s.Line("UPRN", Value(r, h & "Property-Details/CEPC:UPRN", ns))
        s.Line("Occupier", Value(r, h & "Property-Details/CEPC:Occupier", ns))
        s.Line("Inspection date", Value(r, h & "Inspection-Date", ns))
        s.Line("Issue date", Value(r, h & "Issue-Date", ns))
        s.Line("Valid until", Value(r, h & "Valid-Until", ns))
        s.Fields("Energy assessor", r.SelectSingleNode(h & "Energy-Assessor", ns))
    End Sub

    Private Shared Sub WriteDEC(s As Sheet, r As XmlNode, ns As XmlNamespaceManager)
        WriteHeader(s, r, ns, "Display Energy Certificate")
        Dim dc As XmlNode = r.SelectSingleNode("CEPC:Display-Certificate", ns)
        s.Section("Operational rating")
        s.Line("Assessment period", Value(r, "CEPC:OR-Operational-Rating/CEPC:OR-Assessment-Start-Date", ns) & " to " &
                                    Value(r, "CEPC:OR-Operational-Rating/CEPC:OR-Assessment-End-Date", ns))
        s.Line("Building category", Value(r, "CEPC:OR-Operational-Rating/CEPC:Building-Category", ns))
        Dim rating As String = Value(dc, "CEPC:This-Assessment/CEPC:Energy-Rating", ns)
        Dim v As Integer
        If rating = "9999" OrElse rating = "200" Then
            rating &= " (default rating)"
        ElseIf rating = "0" Then
            rating &= " (no operational rating)"
        ElseIf Integer.TryParse(rating, v) Then
            rating &= " (band " & "ABCDEFG"(Math.Min(6, Math.Max(0, (v - 1) \ 25))) & ")"
        End If
        s.Line("Energy rating", rating)
        s.Line("Electricity CO2 (t/year)", Value(dc, "CEPC:This-Assessment/CEPC:Electricity-CO2", ns))
        s.Line("Heating CO2 (t/year)", Value(dc, "CEPC:This-Assessment/CEPC:Heating-CO2", ns))
        s.Line("Renewables CO2 (t/year)", Value(dc, "CEPC:This-Assessment/CEPC:Renewables-CO2", ns))
        s.Fields("Annual energy summary (kWh/m2)", dc?.SelectSingleNode("CEPC:DEC-Annual-Energy-Summary", ns))
        s.Fields("Previous assessment, year 1", dc?.SelectSingleNode("CEPC:Year1-Assessment", ns))
        s.Fields("Previous assessment, year 2", dc?.SelectSingleNode("CEPC:Year2-Assessment", ns))
        s.Fields("Technical information", dc?.SelectSingleNode("CEPC:Technical-Information", ns))
    End Sub

    Private Shared Sub WriteAR(s As Sheet, r As XmlNode, ns As XmlNamespaceManager)
        WriteHeader(s, r, ns, "Advisory Report")
        Dim ar As XmlNode = r.SelectSingleNode("CEPC:Advisory-Report", ns)
        For Each band As String In {"Short", "Medium", "Long", "Other"}
            Dim recs As XmlNodeList = ar.SelectNodes("CEPC:AR-Recommendations/CEPC:" & band & "-Payback", ns)
            If recs.Count > 0 Then s.Section("Recommendations: " & band.ToLower() & " payback")
            For Each rec As XmlNode In recs
                s.Line("CO2 impact " & Value(rec, "CEPC:CO2-Impact", ns), Value(rec, "CEPC:Recommendation", ns))
            Next
        Next
        s.Fields("Technical information", ar.SelectSingleNode("CEPC:Technical-Information", ns))
        s.Fields("Site services", ar.SelectSingleNode("CEPC:Site-Services", ns))
    End Sub

    Public Sub CreateTechnicalTablePDF(InSchemeMode As Boolean, IsDraft As Boolean, strOutputPath As String, strCountryCode As String, AssessorNumber As String,
                                       ByRef strCertNumber As String, ByRef iResult As Integer, ByRef OutputType As Integer,
                                       UPRN As String, InspectionDate As Date, MainHeatingFuel As String,
                                       Relevant365Energy As Decimal(), YearThermalConsumption As Decimal, ThermalEstimate As Integer, ElectricHeatingMetered As Boolean,
                                       ElectricityFactor As Decimal, SeparableEnergy_Electricity As Decimal(), SeparableEnergy_Thermal As Decimal(), SeparableEnergy_CO2 As Decimal(),
                                       TEOSR As Decimal, THOSR As Decimal, TCOSR As Decimal,
                                       Benchmark_count As Integer, Benchmarks As String(), SpecialsFloorArea As Decimal(), BenchmarksTUFA As Decimal(),
                                       TotalUFA As Decimal, Relevant365TotalCO2 As Decimal, TADA As Decimal, TUFA As Decimal,
                                       DDOCCCorrectEED As Decimal, DDOCCCorrectNEED As Decimal, EED As Decimal, EER As Integer,
                                       NEED As Decimal, NEER As Integer, CompositeBenchmark As Decimal, OpRating As Integer,
                                       RenewablesFuelThermal As Decimal, RenewablesElectrical As Decimal, Address As String(),
                                       iProxyMode As Integer, BypassLocalProxy As Boolean, strHost As String, iPort As Integer,
                                       strUsername As String, strPassword As String, CalculationTool As String, RRN As String, Occupier As String)
        OutputType = 0
        Try
            RaiseEvent ChangeStatus("Checking technical table data")
            Dim named As Integer = 0
            For Each b As String In Benchmarks
                If Not String.IsNullOrEmpty(b) Then named += 1
            Next
            If Benchmarks.Length <> BenchmarksTUFA.Length OrElse Benchmarks.Length <> SpecialsFloorArea.Length Then iResult = 910 : Return
            If named < Benchmark_count Then iResult = 920 : Return
            For Each sep As Decimal() In {SeparableEnergy_Electricity, SeparableEnergy_Thermal, SeparableEnergy_CO2}
                If sep.Length <> BenchmarksTUFA.Length Then iResult = 930 : Return
                If sep.Length < Benchmark_count Then iResult = 940 : Return
            Next
            RaiseEvent StepProgress(1)

            If Not IsDraft Then
                RaiseEvent ChangeStatus("Verifying technical table with the register")
                iResult = RegisterRefusal
                Return
            End If

            RaiseEvent ChangeStatus("Creating draft technical table")
            Dim s As New Sheet()
            s.Heading("Technical Table")
            s.Line("Address", Joined(Address))
            s.Line("UPRN", UPRN)
            s.Line("Occupier", Occupier)
            s.Line("Inspection date", InspectionDate.ToString("yyyy-MM-dd"))
            s.Line("Assessor number", AssessorNumber)
            s.Line("RRN", RRN)
            s.Line("Calculation tool", CalculationTool)
            s.Section("Benchmarks")
            For i As Integer = 0 To Benchmark_count - 1
                s.Line(Benchmarks(i), "TUFA " & BenchmarksTUFA(i) & " m2, special uses area " & SpecialsFloorArea(i) &
                       " m2, separable electricity " & SeparableEnergy_Electricity(i) & " kWh, separable thermal " &
                       SeparableEnergy_Thermal(i) & " kWh, separable CO2 " & SeparableEnergy_CO2(i) & " t")
            Next
            s.Line("Total UFA (m2)", TotalUFA.ToString())
            s.Line("TUFA (m2)", TUFA.ToString())
            s.Line("TADA (m2)", TADA.ToString())
            s.Section("Energy (kWh over 365 days)")
            s.Line("Main heating fuel", MainHeatingFuel)
            For i As Integer = 0 To Relevant365Energy.Length - 1
                If Relevant365Energy(i) <> 0 Then s.Line(If(i < FuelNames.Length, FuelNames(i), "Fuel " & (i + 1)), Relevant365Energy(i).ToString())
            Next
            s.Line("Year thermal consumption", YearThermalConsumption & If(ThermalEstimate <> 0, " (estimate)", ""))
            s.Line("Electric heating metered", If(ElectricHeatingMetered, "Yes", "No"))
            s.Line("Electricity factor", ElectricityFactor.ToString())
            s.Line("Relevant 365 total CO2", Relevant365TotalCO2.ToString())
            s.Line("On-site renewables (kWh)", "electricity " & TEOSR & ", heat " & THOSR & ", cooling " & TCOSR)
            s.Line("Renewables", "fuel thermal " & RenewablesFuelThermal & ", electrical " & RenewablesElectrical)
            s.Section("Rating")
            s.Line("EED / EER", EED & " / " & EER)
            s.Line("NEED / NEER", NEED & " / " & NEER)
            s.Line("Typical EED / NEED", DDOCCCorrectEED & " / " & DDOCCCorrectNEED)
            s.Line("Composite benchmark", CompositeBenchmark.ToString())
            s.Line("Operational rating", OpRating.ToString())
            RaiseEvent StepProgress(1)
            RaiseEvent ChangeStatus("Saving draft technical table")
            s.Save(strOutputPath)
            RaiseEvent StepProgress(1)
            OutputType = 5 'TechTableAnonDraft
            iResult = 0
        Catch ex As IOException
            iResult = 800
        Catch ex As UnauthorizedAccessException
            iResult = 800
        Catch ex As Exception
            iResult = 900
        End Try
    End Sub

    ''' <summary>
    ''' The report reference number is derived from the arguments: five groups of four digits.
    ''' </summary>
    Public Function GetRRN(ByVal ReportType As Integer, ByVal InspectionDate As String, ByVal UPRN As String) As String
        Dim hash As Byte()
        Using sha As System.Security.Cryptography.SHA1 = System.Security.Cryptography.SHA1.Create()
            hash = sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(ReportType & "|" & InspectionDate & "|" & UPRN))
        End Using
        Dim rrn As String = ""
        For i As Integer = 0 To 19
            rrn &= If(i > 0 AndAlso i Mod 4 = 0, "-", "") & (hash(i) Mod 10)
        Next
        Return rrn
    End Function

    Private Shared Function Value(node As XmlNode, xpath As String, ns As XmlNamespaceManager) As String
        Dim n As XmlNode = node?.SelectSingleNode(xpath, ns)
        Return If(n Is Nothing, "", n.InnerText)
    End Function

    Private Shared Function Joined(parts As IEnumerable) As String
        Dim list As New List(Of String)
        For Each p As Object In parts
            Dim t As String = If(TypeOf p Is XmlNode, DirectCast(p, XmlNode).InnerText, CStr(p))
            If Not String.IsNullOrWhiteSpace(t) Then list.Add(t.Trim())
        Next
        Return String.Join(", ", list)
    End Function

    ''' <summary>
    ''' Writes headings and label/value lines down A4 pages, wrapping values and adding pages.
    ''' Every page is marked DRAFT.
    ''' </summary>
    Private Class Sheet
        Private Const Margin As Double = 50, ValueX As Double = 220
        Private Shared ReadOnly Options As New XPdfFontOptions(PdfFontEncoding.WinAnsi)
        Private ReadOnly Doc As New PdfDocument()
        Private ReadOnly Body As New XFont("Arial", 10, XFontStyleEx.Regular, Options)
        Private ReadOnly Bold As New XFont("Arial", 11, XFontStyleEx.Bold, Options)
        Private ReadOnly Big As New XFont("Arial", 18, XFontStyleEx.Bold, Options)
        Private Page As PdfPage
        Private Gfx As XGraphics
        Private Y As Double

        Private Sub NewPage()
            Gfx?.Dispose()
            Page = Doc.AddPage()
            Page.Size = PdfSharp.PageSize.A4
            Gfx = XGraphics.FromPdfPage(Page)
            Gfx.DrawString("DRAFT", Big, XBrushes.Gray, Page.Width.Point - Margin, Margin, XStringFormats.TopRight)
            Y = Margin
        End Sub

        Private Sub Room(height As Double)
            If Gfx Is Nothing OrElse Y + height > Page.Height.Point - Margin Then NewPage()
        End Sub

        Public Sub Heading(text As String)
            NewPage()
            Gfx.DrawString(text, Big, XBrushes.Black, Margin, Y, XStringFormats.TopLeft)
            Y += 36
        End Sub

        Public Sub Section(text As String)
            Room(40)
            Y += 8
            Gfx.DrawString(text, Bold, XBrushes.Black, Margin, Y, XStringFormats.TopLeft)
            Y += 18
        End Sub

        Public Sub Line(label As String, text As String)
            Dim rows As New List(Of String)
            Dim row As String = ""
            Room(14)
            For Each word As String In If(text, "").Split(" "c)
                If row <> "" AndAlso Gfx.MeasureString(row & " " & word, Body).Width > Page.Width.Point - Margin - ValueX Then
                    rows.Add(row)
                    row = word
                Else
                    row = If(row = "", word, row & " " & word)
                End If
            Next
            rows.Add(row)
            Gfx.DrawString(label, Body, XBrushes.Black, Margin, Y, XStringFormats.TopLeft)
            For Each r As String In rows
                Room(14)
                Gfx.DrawString(r, Body, XBrushes.Black, ValueX, Y, XStringFormats.TopLeft)
                Y += 14
            Next
        End Sub

        ''' <summary>
        ''' Each element without children under the node becomes a line named after it.
        ''' </summary>
        Public Sub Fields(title As String, node As XmlNode)
            If node Is Nothing Then Return
            Section(title)
            For Each leaf As XmlNode In node.SelectNodes(".//*[not(*)]")
                Dim label As String = leaf.LocalName.Replace("-", " ")
                If leaf.ParentNode IsNot node Then label = leaf.ParentNode.LocalName.Replace("-", " ") & " " & label
                Line(label, leaf.InnerText)
            Next
        End Sub

        Public Sub Save(path As String)
            Gfx?.Dispose()
            Doc.Save(path)
        End Sub
    End Class

End Class
