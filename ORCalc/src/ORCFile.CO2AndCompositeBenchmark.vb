' Calculates annual CO2 tonnes and composite energy benchmarks as part of ORCFile, using results
' and arrays held on the class. Calc_A_OSR_365 handles one on-site item, scales its annual energy
' and adds it to the electricity, heating or cooling running totals. Calc_Relevant_365CO2 converts
' per-fuel energy into CO2 and splits the total into electricity and heating.
' Calc_Composite_Benchmark reads benchmark data from the CIP XML document. It then forms
' floor-area-weighted averages of each benchmark's values.
Imports System.Xml

Partial Friend Class ORCFile

    Private Sub Calc_A_OSR_365(i As Integer, TempFactors As ListFuelData)

        Dim tempTF As Decimal = New Decimal
        ' tempTF is the annual energy for entry i, from its generation figure and its start and
        ' end dates.
        tempTF = Year_Energy(OSRGeneration(i), OSRStartDate(i), OSREndDate(i))

        ' Type 3 is kept only when MainHeatingFuel is "Electricity". Otherwise OSRType(i) is
        ' overwritten with 1, so the stored type stays changed for later calls.
        Dim OSRType_electric As Boolean? = OSRType(i) = 3
        OSRType_electric = If(MainHeatingFuel <> "Electricity", OSRType_electric, False)
        If OSRType_electric Then
            OSRType(i) = 1
        End If

        If OSRType(i) = 0 Then
            ' Electricity is counted at face value, with no divisor, using the factor looked up by
            ' the name "Electricity".
            TEOSR += tempTF
            TECO2OSR += (tempTF * TempFactors.FindValuefromName("Electricity"))
        ElseIf OSRType(i) = 1 Then
            THOSR += tempTF
            Dim temp_Total As Double? = CType(TH_MHF_CO2OSR, Double?)
            ' Heating energy is divided by 0.8 before the main heating fuel's factor is applied.
            ' For example, 800 becomes 1000, which is then multiplied by that factor.
            Dim temp_MHF As Double = CDbl(tempTF) / 0.8
            Dim temp_Facts As Double? = CType(TempFactors.FindValuefromName(MainHeatingFuel), Double?)
            Dim temp_result As Double? = temp_MHF * temp_Facts
            ' Nullable arithmetic means that if the running total or the factor is Nothing, the
            ' new total is also Nothing.
            TH_MHF_CO2OSR = CType(temp_Total + temp_result, Decimal?)
        ElseIf OSRType(i) = 3 Then
            THOSR += tempTF
            Dim temp_Total As Double? = CType(TH_Gas_CO2OSR, Double?)
            Dim temp_MHF As Double = CDbl(tempTF) / 0.8
            ' This branch runs only when the main fuel is Electricity, and it prices the heat with
            ' the "Natural Gas" factor in its own total.
            Dim temp_Facts As Double? = CType(TempFactors.FindValuefromName("Natural Gas"), Double?)
            Dim temp_result As Double? = temp_MHF * temp_Facts
            TH_Gas_CO2OSR = CType(temp_Total + temp_result, Decimal?)
        ElseIf OSRType(i) = 2 Then
            TCOSR += tempTF
            Dim temp_Total As Double? = CType(TCCO2OSR, Double?)
            ' Cooling energy is divided by 2.25 and uses the electricity factor. For example, 450
            ' becomes 200 before the factor is applied.
            Dim temp_MHF As Double = CDbl(tempTF) / 2.25
            Dim temp_Facts As Double? = CType(TempFactors.FindValuefromName("Electricity"), Double?)
            Dim temp_result As Double? = temp_MHF * temp_Facts
            TCCO2OSR = CType(temp_Total + temp_result, Decimal?)
        End If

    End Sub

    '19.1.1 Calculate the relevant 365 day equivalent energy  and CO2 Tonnes
    Public Sub Calc_Relevant_365CO2(TempFactors As ListFuelData)
        Relevant365TotalCO2 = 0
        Total_CO2 = 0
        For i As Integer = 1 To 9
            If Not Relevant365Energy(i - 1) Is Nothing Then
                ' TempFactors is read here by position, so factor index k must belong to fuel k.
                ' Dividing by 1000 gives tonnes, for example 5000 × 0.5 / 1000 = 2.5.
                Relevant365CO2(i - 1) = (Relevant365Energy(i - 1).Value * TempFactors(i - 1)) / 1000
                Relevant365TotalCO2 += Relevant365CO2(i - 1)
            End If
            Total_Fuel_CO2(i - 1) = (YearConsumption(i - 1) * TempFactors(i - 1)) / 1000
            Total_CO2 += Total_Fuel_CO2(i - 1)
        Next

        ' Fuels 9 to 11 are optional, so their CO2 is set only when relevant energy exists for
        ' them.
        If Not Relevant365Energy(9) Is Nothing Then
            Relevant365CO2(9) = (Relevant365Energy(9) * TempFactors(9)) / 1000
        End If
        If Not Relevant365Energy(10) Is Nothing Then
            Relevant365CO2(10) = (Relevant365Energy(10) * TempFactors(10)) / 1000
        End If
        If Not Relevant365Energy(11) Is Nothing Then
            Relevant365CO2(11) = (Relevant365Energy(11) * TempFactors(11)) / 1000
        End If

        If Not Relevant365Energy(9) Is Nothing Then
            ' Total consumption CO2 for these fuels is also gated on relevant energy, not on
            ' YearConsumption.
            Total_Fuel_CO2(9) = (YearConsumption(9) * TempFactors(9)) / 1000
        End If
        If Not Relevant365Energy(10) Is Nothing Then
            Total_Fuel_CO2(10) = (YearConsumption(10) * TempFactors(10)) / 1000
        End If
        If Not Relevant365Energy(11) Is Nothing Then
            Total_Fuel_CO2(11) = (YearConsumption(11) * TempFactors(11)) / 1000
        End If

        If Not ThermalConsumption Is Nothing Then
            ' This value is stored on its own and is not added to Total_CO2.
            ElectricThermalCO2 = (YearThermalConsumption * TempFactors.FindValuefromName("Electricity")) / 1000
        End If
        ' If() treats a Nothing entry as 0, so missing optional fuels add nothing to the totals.
        Total_CO2 = Total_CO2 + If(Total_Fuel_CO2(9), 0) + If(Total_Fuel_CO2(10), 0) + If(Total_Fuel_CO2(11), 0)
        Relevant365TotalCO2 = Relevant365TotalCO2 + If(Relevant365CO2(9), 0) + If(Relevant365CO2(10), 0) + If(Relevant365CO2(11), 0)
        ElectricityCO2(0) = RoundWithNullCheck(Total_Fuel_CO2(0), 0)
        ' Fuel 0 is reported as electricity, and everything else in Total_CO2 counts as heating.
        HeatingCO2(0) = RoundWithNullCheck(Total_CO2 - Total_Fuel_CO2(0), 0)
    End Sub
    Public Sub Calc_Composite_Benchmark(TUFA As Decimal)
        Dim Bm_Headers(0 To 10) As String
        Dim FArea(0 To 3), Proportion(0 To 3) As Decimal
        Dim AdditionalElectricity(), AdditionalFossilThermal(), BenchmarkHours(), AdditionalHours() As String
        ReDim AdditionalElectricity(-1) : ReDim AdditionalFossilThermal(-1) : ReDim BenchmarkHours(-1) : ReDim AdditionalHours(-1)

        ' The totals are reset before summing, so a repeated call does not double-count.
        Bmark_Count()
        CompositeBenchmarkE = 0
        CompositeBenchmarkNE = 0
        CompositeBenchmark = 0

        'Get XML
        Dim BenchmarkXMLdoc As XmlDocument = SV.CIPXMLDoc
        Dim BenchmarkXMLnsMgr As XmlNamespaceManager = SetupNameSpaces(BenchmarkXMLdoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
        Dim benchmark_node As XmlNode = BenchmarkXMLdoc.SelectSingleNode("//CIP:Benchmarks", BenchmarkXMLnsMgr)

        For i As Integer = 1 To ActiveFile.Benchmark_count
            ReDim Preserve AdditionalHours(i - 1)
            ReDim Preserve BenchmarkHours(i - 1)
            ReDim Preserve AdditionalElectricity(i - 1)
            ReDim Preserve AdditionalFossilThermal(i - 1)

            ' Each value is found by matching the benchmark's Name in an XPath filter under the
            ' Benchmarks node, and stored as text at the same index as the benchmark.
            AdditionalHours(i - 1) = getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:MaximumAllowedHoursPerYear", benchmark_node, BenchmarkXMLnsMgr)
            BenchmarkHours(i - 1) = getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:BenchmarkHoursPerYear", benchmark_node, BenchmarkXMLnsMgr)
            AdditionalElectricity(i - 1) = getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:PercentageIncreaseInElectricityBenchmarkAtMaximumAllowed", benchmark_node, BenchmarkXMLnsMgr)
            AdditionalFossilThermal(i - 1) = getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:PercentageIncreaseInFossilThermalBenchmarkAtMaximumAllowed", benchmark_node, BenchmarkXMLnsMgr)
        Next

        For i As Integer? = 0 To Benchmark_count - 1 Step 1
            ' Without a TotalEquivalent value, the base figures from Find_DD are used directly.
            ' Otherwise Occ_Calcs adjusts them using the hour and percentage data read above.
            If TotalEquivalent(i).HasValue = False Then
                Bm_Headers = Find_Benchmarks(Benchmarks(i))
                FArea = Find_DD(Bm_Headers(1), Bm_Headers(9), Bm_Headers(2), Bm_Headers(10))
                ' Each benchmark is weighted by its own floor area; .Value throws if
                ' BenchmarksTUFA(i) is Nothing.
                CompositeBenchmarkE += FArea(1) * BenchmarksTUFA(i).Value
                CompositeBenchmarkNE += FArea(2) * BenchmarksTUFA(i).Value
                CompositeBenchmark += FArea(3) * BenchmarksTUFA(i).Value
            Else
                Bm_Headers = Find_Benchmarks(Benchmarks(i))
                FArea = Find_DD(Bm_Headers(1), Bm_Headers(9), Bm_Headers(2), Bm_Headers(10))
                Proportion = Occ_Calcs(TotalEquivalent(i), BenchmarkHours(i), AdditionalHours(i), AdditionalElectricity(i), AdditionalFossilThermal(i), FArea(1), FArea(2))
                CompositeBenchmarkE += Proportion(1) * BenchmarksTUFA(i).Value
                CompositeBenchmarkNE += Proportion(2) * BenchmarksTUFA(i).Value
                CompositeBenchmark += Proportion(3) * BenchmarksTUFA(i).Value
            End If
        Next

        ' Dividing by TUFA gives an area-weighted average. For example, areas of 100 and 300 with
        ' values 50 and 90 give (5000 + 27000) / 400 = 80.
        CompositeBenchmarkE = CompositeBenchmarkE / TUFA
        CompositeBenchmarkNE = CompositeBenchmarkNE / TUFA
        CompositeBenchmark = CompositeBenchmark / TUFA

    End Sub

End Class
