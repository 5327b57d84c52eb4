' STAND-IN: the outside output library (namespace ORGen) cannot be had. This class replaces it
' with only the members ORCalc's Outputter calls.
Public Class OutputGenerator

    Public Event StepProgress(ByVal StepSize As Integer)
    Public Event ChangeStatus(ByVal StatusText As String)

    Public Sub GenerateDECOutput(IsDraft As Boolean, xmlDoc As XmlDocument, strTempFolder As String, strCountryCode As String,
                                 ByRef strCertNumber As String, ByRef iResult As Integer, ByRef OutputType As Integer, ByRef strOutputFilePath As String,
                                 InSchemeMode As Boolean, iProxyMode As Integer, BypassLocalProxy As Boolean,
                                 strHost As String, iPort As Integer, strUsername As String, strPassword As String)
    End Sub

    Public Sub GenerateAROutput(IsDraft As Boolean, xmlDoc As XmlDocument, strTempFolder As String, strCountryCode As String,
                                ByRef strCertNumber As String, ByRef iResult As Integer, ByRef OutputType As Integer, ByRef strOutputFilePath As String,
                                InSchemeMode As Boolean, iProxyMode As Integer, BypassLocalProxy As Boolean,
                                strHost As String, iPort As Integer, strUsername As String, strPassword As String)
    End Sub

    Public Sub GenerateOutputsBasedOnReportNodes(IsDraft As Boolean, xmlDoc As XmlDocument, strTempFolder As String, strCountryCode As String,
                                                 ByRef strCertNumber As String, ByRef iResult As Integer, ByRef OutputType As Integer, ByRef strOutputFilePath As String,
                                                 InSchemeMode As Boolean, iProxyMode As Integer, BypassLocalProxy As Boolean,
                                                 strHost As String, iPort As Integer, strUsername As String, strPassword As String)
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
    End Sub

    Public Function GetRRN(ByVal ReportType As Integer, ByVal InspectionDate As String, ByVal UPRN As String) As String
        Return ""
    End Function

End Class
