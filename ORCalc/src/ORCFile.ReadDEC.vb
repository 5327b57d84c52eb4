' Loads a DEC report's XML into the shared fields of ORCFile, using XPath paths relative to node
' n, with the CEPC prefix resolved through nsp, and the XML_Functions helpers to read each value.
' Benchmark categories come either from a list of Benchmark elements or from numbered Benchmark-1
' to Benchmark-5 elements. The branch taken there also decides how the special energy uses are
' read in the twelve-fuel loop. DEC status, main heating fuel and the Year1/Year2 assessments are
' read after that loop and feed later steps: the Default DEC conversion clears one fuel slot, and
' missing previous ratings are filled from the assessments. The function can show message boxes
' and ask the user a question while loading. It returns False on two structural errors, and any
' fields already filled at that point stay filled.
Imports System.Xml

Partial Friend Class ORCFile

    ''' <summary>
    ''' logReply is passed by reference into each XML_Functions call, so those helpers can update
    ''' the caller's string. FileCalcToolName is passed by value and is only used in the error
    ''' message for too many benchmarks. The result is True unless the file has more than 5
    ''' Benchmark elements, or a Special whose Benchmark-ID matches no benchmark.
    ''' </summary>
    Public Function XPathXML_DEC(ByRef logReply As String, n As XmlNode, FileCalcToolName As String, nsp As XmlNamespaceManager) As Boolean

        ' This function reads the XML data from a DEC report file
        ' Returns True if the file could be successfully converted, False otherwise

        Dim benchmarkCount As Integer = -1
        ' Holds the Benchmark-ID of each benchmark, indexed 0 to 4 in document order, so that
        ' Special elements can later be matched to a benchmark slot. It is filled only in the
        ' list-format branch; in the numbered format every entry stays Nothing.
        Dim sBNID(4) As Integer?
        ' A non-empty result means the file uses the list format, where each benchmark is a
        ' Benchmark element under a Benchmarks container rather than a numbered Benchmark-n
        ' element.
        Dim nodelist = n.SelectNodes("./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmarks/CEPC:Benchmark", nsp)
        ' benchmarkCount acts as a format flag: -1 means the numbered format and 6 means the list
        ' format. The fuel loop tests it with >= 6 to choose how special energy uses are read.
        If nodelist IsNot Nothing AndAlso nodelist.Count > 0 Then
            ' This section added 29 October 2020
            benchmarkCount = 6
            ' This is new from v2.3
            If nodelist.Count > 5 Then
                ' Because the parameter is ByVal, replacing Nothing with a placeholder only
                ' changes the text shown in the message below.
                If FileCalcToolName Is Nothing Then
                    FileCalcToolName = "[Unknown tool]"
                End If
                ' The check runs before any benchmark field is written, so a rejected file leaves
                ' the benchmark arrays unchanged.
                MessageBox.Show($"This software is limited to the use of 5 benchmark categories.{vbCrLf}The selected file, created by ""{FileCalcToolName}"", contains more than 5 benchmark categories and cannot be opened by this software.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Returning here skips every later read, including fuels, dates and ratings.
                Return False
            End If

            ' Populate the new data
            ' First, do the benchmark categories
            Dim i As Integer = 0
            ' Nodes are stored in document order, so slot i is the i-th Benchmark element. The
            ' check above keeps i within 0 to 4.
            For Each Bnode As XmlNode In nodelist
                ' The same slot index i is used for every per-benchmark array and for sBNID, which
                ' keeps all the benchmark data for one category aligned in a single slot.
                BenchmarksNames(i) = XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Name", 0)
                If BenchmarksNames(i) IsNot Nothing Then
                    BenchmarksNames(i) = TrimBenchmarknames(BenchmarksNames(i))
                End If
                ' This recorded ID is the only link between a benchmark slot and its Special
                ' elements in the fuel section.
                sBNID(i) = XML_Functions.ChangeInt(logReply, Bnode, nsp, "CEPC:Benchmark-ID")
                AreaMetric(i) = XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Area-Metric", 0)
                BenchmarksFloorArea(i) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:Floor-Area", 0)
                SpecialsFloorArea(i) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:Special-Uses-Area", 0)
                BenchmarksTUFA(i) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:TUFA", 0)
                Benchmarks(i) = XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Benchmark", 0)
                OccupancyLevel(i) = XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Occupancy-Level", 0)
                TotalEquivalent(i) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:Total-Equivalent", 0)
                i += 1
            Next

        Else

            ' The query starts with //, so it counts CEPC:Benchmark elements anywhere in the
            ' document, including the Benchmark child inside each Benchmark-n, and then caps the
            ' count at 5. For example, three Benchmark-n blocks give a count of 3, so Benchmark-1
            ' to Benchmark-3 are read.
            Dim benchmarksCount = Math.Min(n.SelectNodes("//CEPC:Benchmark", nsp).Count, 5)
            ' The loop runs i from 1 so that it can build the Benchmark-i element names. Values
            ' are stored at i - 1, so Benchmark-1 lands in slot 0, the same slot as the first
            ' element in the list format.
            For i As Integer = 1 To benchmarksCount
                BenchmarksNames(i - 1) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmark-" & i & "/CEPC:Name", 0)
                If BenchmarksNames(i - 1) IsNot Nothing Then
                    BenchmarksNames(i - 1) = TrimBenchmarknames(BenchmarksNames(i - 1))
                End If
                AreaMetric(i - 1) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmark-" & i & "/CEPC:Area-Metric", 0)
                BenchmarksFloorArea(i - 1) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmark-" & i & "/CEPC:Floor-Area", 0)
                SpecialsFloorArea(i - 1) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmark-" & i & "/CEPC:Special-Uses-Area", 0)
                BenchmarksTUFA(i - 1) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmark-" & i & "/CEPC:TUFA", 0)
                Benchmarks(i - 1) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmark-" & i & "/CEPC:Benchmark", 0)
                OccupancyLevel(i - 1) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmark-" & i & "/CEPC:Occupancy-Level", 0)
                TotalEquivalent(i - 1) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmark-" & i & "/CEPC:Total-Equivalent", 0)
            Next

        End If
        ' Read once after either branch, because Main-Benchmark sits directly under
        ' OR-Benchmark-Data in both formats.
        MainBenchmark = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Main-Benchmark", 0)
        ' Each fuel index i is one slot shared by the Fuel arrays and by the Sp1 to Sp5 arrays.
        ' For example, i = 10 reads the DH element into FuelConsumption(10), and the DH conversion
        ' factor is stored further down in ConversionFactors(10). Other and DC map to 9 and 11 in
        ' the same way.
        For i As Integer = 0 To 11
            Dim x As String = Nothing
            Select Case i
                Case = 0 : x = "Electricity"
                Case = 1 : x = "Gas"
                Case = 2 : x = "LPG"
                Case = 3 : x = "Biogas"
                Case = 4 : x = "Oil"
                Case = 5 : x = "Coal"
                Case = 6 : x = "Anthracite"
                Case = 7 : x = "Smokeless-Fuel"
                Case = 8 : x = "Biomass"
                Case = 9 : x = "Other"
                Case = 10 : x = "DH"
                Case = 11 : x = "DC"
            End Select
            ' DECStatus is assigned from this file only after this loop, so this test sees
            ' whatever value DECStatus held before the call. When it is not 0, FuelConsumption(i)
            ' keeps its previous value.
            If DECStatus = 0 Then FuelConsumption(i) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:Consumption", 0)
            FuelStartDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:Start-Date", 0)
            FuelEndDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:End-Date", 0)
            ' If ChangeStr returns Nothing, CInt gives 0. A non-numeric string makes CInt throw an
            ' exception instead of returning False. The same conversion is used for every Estimate
            ' value below.
            FuelEstimate(i) = CInt(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:Estimate", 0))
            ' The list format ties each Special to a benchmark through Benchmark-ID. The numbered
            ' format instead has fixed SP1 to SP5 elements, read in the Else branch.
            If benchmarkCount >= 6 Then
                Dim Specials As XmlNodeList = n.SelectNodes("./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:Specials/CEPC:Special", nsp)
                For Each Bnode As XmlNode In Specials
                    ' Each Special under this fuel is handled separately. Any number of Specials
                    ' may appear, and a later Special for the same benchmark overwrites the
                    ' earlier one's values in slot i.
                    Dim bn As Integer = XML_Functions.ChangeInt(logReply, Bnode, nsp, "CEPC:Benchmark-ID")
                    ' Find ifwhich special this is (there is no longer an XML element that links the two although it might logically
                    ' be done with the BN-ID element
                    Dim sBNIndex As Integer = -1
                    ' The first matching slot wins, so duplicate Benchmark-IDs always resolve to
                    ' the lower slot. A slot whose ID is Nothing never matches, because comparing
                    ' with Nothing does not give True.
                    For j As Integer = 0 To 4
                        If bn = sBNID(j) Then
                            sBNIndex = j
                            Exit For
                        End If
                    Next
                    ' If a special benchmark has been found then record the energy usage, otherwise display a message and exit
                    If sBNIndex = -1 Then
                        ' A Special whose ID matches none of the recorded benchmarks ends the
                        ' whole load. Fuels already processed, and every benchmark field, stay as
                        ' they were set.
                        MessageBox.Show("Corrupt File:  The special energy uses can not be related to the appropriate benchmark category.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                    ' The slot number picks one of five separate array families. Slot 0 writes the
                    ' Sp1 arrays and slot 4 writes the Sp5 arrays, always at fuel index i.
                    Select Case sBNIndex
                        Case 0
                            Sp1Consumption(i) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:Consumption", 0)
                            Sp1StartDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:Start-Date", 0)
                            Sp1EndDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:End-Date", 0)
                            Sp1Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Estimate", 0))
                        Case 1
                            Sp2Consumption(i) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:Consumption", 0)
                            Sp2StartDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:Start-Date", 0)
                            Sp2EndDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:End-Date", 0)
                            Sp2Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Estimate", 0))
                        Case 2
                            Sp3Consumption(i) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:Consumption", 0)
                            Sp3StartDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:Start-Date", 0)
                            Sp3EndDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:End-Date", 0)
                            Sp3Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Estimate", 0))
                        Case 3
                            Sp4Consumption(i) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:Consumption", 0)
                            Sp4StartDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:Start-Date", 0)
                            Sp4EndDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:End-Date", 0)
                            Sp4Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Estimate", 0))
                        Case 4
                            Sp5Consumption(i) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:Consumption", 0)
                            Sp5StartDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:Start-Date", 0)
                            Sp5EndDate(i) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:End-Date", 0)
                            Sp5Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Estimate", 0))
                    End Select
                Next
            Else
                ' In the numbered format all five SP blocks are read for every fuel, whether or
                ' not that benchmark exists. What an absent element yields depends on
                ' XML_Functions.
                Sp1Consumption(i) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP1/CEPC:Consumption", 0)
                Sp1StartDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP1/CEPC:Start-Date", 0)
                Sp1EndDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP1/CEPC:End-Date", 0)
                Sp1Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP1/CEPC:Estimate", 0))
                Sp2Consumption(i) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP2/CEPC:Consumption", 0)
                Sp2StartDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP2/CEPC:Start-Date", 0)
                Sp2EndDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP2/CEPC:End-Date", 0)
                Sp2Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP2/CEPC:Estimate", 0))
                Sp3Consumption(i) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP3/CEPC:Consumption", 0)
                Sp3StartDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP3/CEPC:Start-Date", 0)
                Sp3EndDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP3/CEPC:End-Date", 0)
                Sp3Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP3/CEPC:Estimate", 0))
                Sp4Consumption(i) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP4/CEPC:Consumption", 0)
                Sp4StartDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP4/CEPC:Start-Date", 0)
                Sp4EndDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP4/CEPC:End-Date", 0)
                Sp4Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP4/CEPC:Estimate", 0))
                Sp5Consumption(i) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP5/CEPC:Consumption", 0)
                Sp5StartDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP5/CEPC:Start-Date", 0)
                Sp5EndDate(i) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP5/CEPC:End-Date", 0)
                Sp5Estimate(i) = CInt(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:" & x & "/CEPC:SP5/CEPC:Estimate", 0))
            End If
        Next i
        ' Thermal is read outside the fuel loop into single values, so it has no fuel index and no
        ' special-use breakdown.
        ThermalConsumption = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:Thermal/CEPC:Consumption", 0)
        ThermalStartDate = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:Thermal/CEPC:Start-Date", 0)
        ThermalEndDate = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:Thermal/CEPC:End-Date", 0)
        ThermalEstimate = CInt(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:Thermal/CEPC:Estimate", 0))

        ' This is the final "Type" for which data may need to be input
        OtherName = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:Other-Name", 0)
        ' TotalSpecialEnergy is taken as stored in the file, not summed from the Sp arrays read
        ' above.
        TotalSpecialEnergy = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:Total-Special-Energy", 0)
        ' Only slots 9 to 11 (Other, DH and DC) get conversion factors from the file; every other
        ' ConversionFactors slot is left unchanged.
        ConversionFactors(9) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:Other-Conversion", 0)
        ConversionFactors(10) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:DH-Conversion", 0)
        ConversionFactors(11) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Energy-Consumption/CEPC:DC-Conversion", 0)

        ' These header dates are read whatever format and status the file has.
        IssueDate = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Issue-Date", 0)
        ValidUntil = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Valid-Until", 0)
        InspectionDate = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Inspection-Date", 0)
        NominatedDate(0) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Registration-Date", 0)

        ' These summary values are read as stored; nothing here recomputes them from the
        ' consumption data.
        AnnualEnergyUseFuelThermal = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:DEC-Annual-Energy-Summary/CEPC:Annual-Energy-Use-Fuel-Thermal", 0)
        AnnualEnergyUseFuelElectrical = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:DEC-Annual-Energy-Summary/CEPC:Annual-Energy-Use-Electrical", 0)
        RenewablesFuelThermal = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:DEC-Annual-Energy-Summary/CEPC:Renewables-Fuel-Thermal", 0)
        TypicalThermalUse = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:DEC-Annual-Energy-Summary/CEPC:Typical-Thermal-Use", 0)
        TypicalElectricalUse = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:DEC-Annual-Energy-Summary/CEPC:Typical-Electrical-Use", 0)
        ' Read with ChangeInt, which takes no default argument, unlike the ChangeDec and ChangeStr
        ' calls.
        DECTransactionTypeNum = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Reason-Type")
        DECRPDNum = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:DEC-Related-Party-Disclosure")

        ' Slot 0 holds this assessment; slots 1 and 2 hold the Year1 and Year2 assessments read
        ' below. The previous-rating fallback further down uses slots 1 and 2.
        NominatedDate(0) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:This-Assessment/CEPC:Nominated-Date", 0)
        EnergyRating(0) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:This-Assessment/CEPC:Energy-Rating", 0)
        ElectricityCO2(0) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:This-Assessment/CEPC:Electricity-CO2", 0)
        HeatingCO2(0) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:This-Assessment/CEPC:Heating-CO2", 0)
        RenewablesCO2(0) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:This-Assessment/CEPC:Renewables-CO2", 0)

        ' The Year1 nominated date and rating become the source for PreviousOR(0) when
        ' Previous-Rating-1 is incomplete.
        NominatedDate(1) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year1-Assessment/CEPC:Nominated-Date", 0)
        EnergyRating(1) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year1-Assessment/CEPC:Energy-Rating", 0)
        ElectricityCO2(1) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year1-Assessment/CEPC:Electricity-CO2", 0)
        HeatingCO2(1) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year1-Assessment/CEPC:Heating-CO2", 0)
        RenewablesCO2(1) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year1-Assessment/CEPC:Renewables-CO2", 0)

        ' The Year2 values play the same role for PreviousOR(1).
        NominatedDate(2) = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year2-Assessment/CEPC:Nominated-Date", 0)
        EnergyRating(2) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year2-Assessment/CEPC:Energy-Rating", 0)
        ElectricityCO2(2) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year2-Assessment/CEPC:Electricity-CO2", 0)
        HeatingCO2(2) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year2-Assessment/CEPC:Heating-CO2", 0)
        RenewablesCO2(2) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Year2-Assessment/CEPC:Renewables-CO2", 0)

        ' The two long names are shortened to the short fuel names. FindIDfromName below receives
        ' the result, and the heat pump prompt compares MainHeatingFuel with "Electricity".
        MainHeatingFuel = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Technical-Information/CEPC:Main-Heating-Fuel", 0)
        If MainHeatingFuel = "Grid Supplied Electricity" Then
            MainHeatingFuel = "Electricity"
        ElseIf MainHeatingFuel = "Smokeless Fuel (inc Coke)" Then
            MainHeatingFuel = "Smokeless Fuel"
        End If
        ' If the file has no DEC-Status element, the status comes from Module1.InferDECStatus on
        ' the same node instead.
        DECStatus = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:DEC-Status")
        If Not DECStatus.HasValue Then DECStatus = Module1.InferDECStatus(n)
        ' A status of 1 is turned into 0, so later code treats the report as a full DEC. The
        ' consumption for the main heating fuel's slot is cleared, so that value has to be entered
        ' again.
        If DECStatus = 1 Then
            MessageBox.Show($"The loaded/imported file is for a Default DEC.  These are no longer permitted.{vbCrLf}ORCalc will treat the report as a full, but incomplete, DEC", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DECStatus = 0
            ' The index comes from matching the fuel name that was normalised above to a
            ' ConversionFactors entry. It is then used as a slot in the same 0 to 11 fuel order as
            ' the loop above.
            Dim heatingIndex = ConversionFactors.FindIDfromName(MainHeatingFuel)
            FuelConsumption(heatingIndex) = Nothing
        End If

        ' BuildingEnvironment is assigned again from OR-Building-Data further down, and the later
        ' read is the value that remains.
        BuildingEnvironment = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Technical-Information/CEPC:Building-Environment", 0)
        OtherFuelDescription = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Technical-Information/CEPC:Other-Fuel-Description", 0)
        TUFA = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Technical-Information/CEPC:Floor-Area", 0)
        ElectricHeatingMetered = XML_Functions.ChangeBln(logReply, n, nsp, "./CEPC:Display-Certificate/CEPC:Technical-Information/CEPC:Separately-Metered-Electric-Heating")

        ' The assessment period and building data come from the OR-Operational-Rating section, not
        ' the Display-Certificate section.
        AssessmentStartDate = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Assessment-Start-Date", 0)
        AssessmentEndDate = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Assessment-End-Date", 0)
        BuildingCategory = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:Building-Category", 0)
        BuildingEnvironment = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Building-Data/CEPC:Internal-Environment", 0)
        AssessmentPeriodAlignment = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Building-Data/CEPC:Assessment-Period-Alignment", 0)
        HVACSystem = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Building-Data/CEPC:HVAC-System", 0)
        OtherHVACSystem = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Building-Data/CEPC:Other-HVAC-System", 0)
        ' Only the first OR-Usable-Floor-Area node is examined.
        nodelist = n.SelectNodes("./CEPC:OR-Operational-Rating/CEPC:OR-Usable-Floor-Area", nsp)
        'Only choose the first item on the list as there should only be one
        'List must not be empty and actually contain nodes to continue
        If nodelist.Count > 0 AndAlso nodelist.Item(0).ChildNodes IsNot Nothing Then
            ' The loop runs to ChildNodes.Count - 1, which leaves out one child element,
            ' Total-UFA, read separately below. For example, children UFA-1, UFA-2 and Total-UFA
            ' give i = 1 and 2. The entries are found by name, so their order among the children
            ' does not matter.
            For i As Integer = 1 To nodelist.Item(0).ChildNodes.Count - 1
                ' UFA-i is stored at slot i - 1, so UFA-1 lands in slot 0.
                UFAName(i - 1) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Usable-Floor-Area/CEPC:UFA-" & i & "/CEPC:Name", 0)
                UFAFloorArea(i - 1) = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Usable-Floor-Area/CEPC:UFA-" & i & "/CEPC:Floor-Area", 0)
            Next
        End If
        ' Populate the totals
        TotalUFA = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Usable-Floor-Area/CEPC:Total-UFA", 0)

        'The EEC displays from newest to oldest, so syncing the date with the displayed order of previous dates (which is meaningless) ensures syncing is preserved from .eecx to .DEC.xml 
        '.DEC.xml shuffles them so they display from oldest to newest, but they are not syncd this way
        PreviousOR(0) = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Previous-Data/CEPC:Previous-Rating-1/CEPC:OR")
        ' Month and year are stored as separate integers rather than as a date.
        PreviousORMM(0) = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Previous-Data/CEPC:Previous-Rating-1/CEPC:ORMM")
        PreviousORYYYY(0) = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Previous-Data/CEPC:Previous-Rating-1/CEPC:ORYYYY")
        ' HavePrev1 is only ever set to True here, never reset. A value left True by an earlier
        ' load stays True.
        If DataNotNothing(PreviousOR(0), PreviousORMM(0), PreviousORYYYY(0)) Then
            HavePrev1 = True
        Else
            ' If all the fields are blank but the current rating date and value are also blank then don't sync any information
            ' The advised thing to do in this instance is to look prior to open the .EECx and display the previous DEC
            ' Checking the previous rating is the "last valid value is extracted" criteria
            If NominatedDate(1).HasValue _
            AndAlso NominatedDate(1).Value > Date.MinValue Then
                ' The fallback copies the Year1 rating and splits the Year1 nominated date into
                ' month and year. For example, a date in month 3 gives PreviousORMM(0) = 3. The
                ' pass is then tested again, so HavePrev1 is set only if these copied values
                ' satisfy DataNotNothing.
                PreviousOR(0) = EnergyRating(1)
                PreviousORMM(0) = NominatedDate(1).Value.Month
                PreviousORYYYY(0) = NominatedDate(1).Value.Year
                If DataNotNothing(PreviousOR(0), PreviousORMM(0), PreviousORYYYY(0)) Then HavePrev1 = True
            End If
        End If
        ' Second previous rating, handled the same way as the first, with the Year2 assessment as
        ' its fallback.
        PreviousOR(1) = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Previous-Data/CEPC:Previous-Rating-2/CEPC:OR")
        PreviousORMM(1) = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Previous-Data/CEPC:Previous-Rating-2/CEPC:ORMM")
        PreviousORYYYY(1) = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Previous-Data/CEPC:Previous-Rating-2/CEPC:ORYYYY")
        If DataNotNothing(PreviousOR(1), PreviousORMM(1), PreviousORYYYY(1)) Then
            HavePrev2 = True
        Else
            ' If all the fields are blank but the current rating date and value are also blank then don't sync any information
            ' The advised thing to do in this instance is to look prior to open the .EECx and display the previous DEC
            ' Checking the previous rating is the "last valid value is extracted" criteria
            If NominatedDate(2).HasValue _
            AndAlso NominatedDate(2).Value > Date.MinValue Then
                ' Same fallback as for the first previous rating, but taken from slot 2, the Year2
                ' assessment.
                PreviousOR(1) = EnergyRating(2)
                PreviousORMM(1) = NominatedDate(2).Value.Month
                PreviousORYYYY(1) = NominatedDate(2).Value.Year
                If DataNotNothing(PreviousOR(1), PreviousORMM(1), PreviousORYYYY(1)) Then HavePrev2 = True
            End If
        End If
        ' The previous asset rating has no fallback; it is whatever ChangeInt returns for that
        ' path.
        PreviousAssetRating = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:OR-Operational-Rating/CEPC:OR-Previous-Data/CEPC:Asset-Rating")

        ' Only the children of the first Renewable-Energy-Source node are read, and each child is
        ' one renewable source.
        nodelist = n.SelectNodes("./CEPC:OR-Operational-Rating/CEPC:Renewable-Energy-Source", nsp)
        'Only choose the first item on the list as there should only be one
        'List must not be empty and actually contain nodes to continue
        If nodelist.Count > 0 AndAlso nodelist.Item(0).ChildNodes IsNot Nothing Then
            ' index counts only the sources that are kept, so the OSR arrays stay dense. For
            ' example, children with text, empty, text are stored at slots 0 and 1.
            Dim index As Integer = 0
            ' Children whose InnerText is empty are skipped entirely. If none are kept, the OSR
            ' arrays are not resized and keep their earlier contents.
            For Each Bnode As XmlNode In nodelist.Item(0).ChildNodes
                'Checks that re is a Name attribute which is not empty
                If Bnode.InnerText <> "" Then
                    ' Each kept source grows all five OSR arrays to index + 1 entries and
                    ' preserves earlier entries, so the five arrays always have the same length.
                    ReDim Preserve OSRStartDate(index)
                    ReDim Preserve OSREndDate(index)
                    ReDim Preserve OSRName(index)
                    ReDim Preserve OSRGeneration(index)
                    ReDim Preserve OSRType(index)

                    OSRStartDate(index) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:Start-Date", 0)
                    OSREndDate(index) = XML_Functions.ChangeDate(logReply, Bnode, nsp, "CEPC:End-Date", 0)
                    OSRName(index) = XML_Functions.ChangeStr(logReply, Bnode, nsp, "CEPC:Name", 0)
                    OSRGeneration(index) = XML_Functions.ChangeDec(logReply, Bnode, nsp, "CEPC:Generation", 0)
                    ' An explicit Energy-Type in the file is used as is; the name-based guess
                    ' below runs only when it is absent.
                    OSRType(index) = XML_Functions.ChangeInt(logReply, Bnode, nsp, "CEPC:Energy-Type")
                    'Attempts to derive the Heat Pump type from previous name
                    If OSRType(index) Is Nothing Then
                        ' Only the first five characters of the name are compared, so names such
                        ' as Type2 boiler match Type2. Left returns an empty string for a Nothing
                        ' name, which matches no case and leaves the type as Nothing.
                        Select Case Left(OSRName(index), 5)
                            Case "Type1"
                                OSRType(index) = 0
                            Case "Type2"
                                OSRType(index) = 1
                                ' The question is only asked for Type2 sources when the normalised
                                ' main heating fuel is Electricity. It blocks the load until the
                                ' user answers, and Yes changes the type from 1 to 3.
                                If MainHeatingFuel = "Electricity" Then
                                    Dim response = MsgBox($"Is {OSRName(index)} heating plant a heat pump?", MsgBoxStyle.YesNo, "Energy Data Query")
                                    If response = MsgBoxResult.Yes Then OSRType(index) = 3 ' Heat Pump
                                End If
                            Case "Type3"
                                OSRType(index) = 2
                        End Select
                    End If

                    index += 1
                End If

            Next
        End If


        ' Reached only when neither structural check has failed.
        Return True

    End Function

End Class
