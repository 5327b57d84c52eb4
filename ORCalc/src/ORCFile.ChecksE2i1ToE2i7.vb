' Validation routines that each set one status flag on the file from its entered data: benchmarks,
' floor areas, past ratings, occupancy, electric heating, fuel consumption and separable
' consumption. Check_Benchmarks, Check_OccCorrect and Check_SepConsumption also check against the
' CIP XML document held in SV.CIPXMLDoc, queried with the namespace prefix CIP. Check_FloorAreas
' and Check_OccCorrect call Bmark_Count before looping, so that Benchmark_count covers the current
' benchmarks. Check_PastData also copies its result into m_DDCorrect. CheckCIPForBenchmarksOK can
' rewrite Benchmarks and BenchmarksNames when called with correction on, with the user choosing
' through a dialog.
Partial Friend Class ORCFile

    ''' <summary>
    ''' m_Benchmarks ends True only if DataNotNothing accepts the first benchmark and MainBenchmark,
    ''' every benchmark option is found in the CIP, and MainBenchmark equals one of the first five
    ''' entries.
    ''' </summary>
    Private Sub Check_Benchmarks()
        'check benchmark data
        m_Benchmarks = DataNotNothing(Benchmarks(0), MainBenchmark)
        'check against cip file for benchmark existence with option selected
        If m_Benchmarks Then
            ' Passing False means no dialog is shown and Benchmarks and BenchmarksNames stay as
            ' they are.
            If CheckCIPForBenchmarksOK(False) = False Then
                m_Benchmarks = False
            End If
        End If
        'ensure present main benchmark is within benchmark list 
        If m_Benchmarks Then
            Dim blnFound As Boolean = False
            ' The fixed bound 0 To 4 needs Benchmarks to hold at least five entries.
            For i = 0 To 4
                If Benchmarks(i) = MainBenchmark Then
                    blnFound = True
                End If
            Next
            m_Benchmarks = blnFound
        End If
    End Sub

    ''' <summary>
    ''' For each non-empty benchmark, splits its BenchmarksNames entry on "::" and requires a CIP
    ''' Benchmark with that Name to contain an Option whose text equals each non-empty part. The
    ''' result starts True and is only ever lowered, so it stays False once any option is missing,
    ''' even after the user corrects it.
    ''' </summary>
    Public Function CheckCIPForBenchmarksOK(bCorrectBenchmark As Boolean) As Boolean
        Dim CIP As Xml.XmlDocument = SV.CIPXMLDoc
        Dim ns As Xml.XmlNamespaceManager = XML_Functions.SetupNameSpaces(CIP, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
        Dim parNode As Xml.XmlNodeList = CIP.SelectNodes("//CIP:Benchmark", ns)

        CheckCIPForBenchmarksOK = True
        For i = 0 To Benchmarks.Length - 1
            If Not Benchmarks(i) Is Nothing Then
                If Benchmarks(i) <> "" Then
                    'Check for additional itemization
                    Dim ind As Integer = 1
                    ' One slot is enough when the entry holds a single option name, which is
                    ' stored at index 0.
                    Dim names(0) As String
                    If BenchmarksNames(i).Contains("::") Then
                        ' ind is the number of split elements, so j runs over every element. Any
                        ' empty elements the split yields are skipped below and dropped when the
                        ' string is rebuilt.
                        ind = BenchmarksNames(i).Split("::").Length
                        ReDim names(ind - 1)
                        names = BenchmarksNames(i).Split("::")
                    Else
                        names(0) = BenchmarksNames(i)
                    End If

                    Dim bdirtybenchmark = False
                    For j = 0 To ind - 1
                        If names(j) <> "" Then
                            ' The benchmark and option names go inside double-quoted XPath
                            ' literals, so matching is exact string equality on the Name element
                            ' and on the Option text.
                            Dim benchnodes As Xml.XmlNodeList = CIP.SelectNodes("//CIP:Benchmarks/CIP:Benchmark[CIP:Name=""" & Benchmarks(i) & """]/CIP:Options/CIP:Option[.=""" & names(j) & """]", ns)
                            If benchnodes.Count < 1 Then
                                CheckCIPForBenchmarksOK = False
                                If bCorrectBenchmark Then
                                    Dim MissingbenchMessage As New Missingbenchmark
                                    MissingbenchMessage.strMissingName = Benchmarks(i)
                                    MissingbenchMessage.strMissingOption = names(j)
                                    ' The dialog is shown again only when the chosen pair is
                                    ' already in use (Continue Do). A unique choice, or any result
                                    ' other than OK, leaves through Exit Do.
                                    Do
                                        If MissingbenchMessage.ShowDialog(MDI) = DialogResult.OK Then
                                            'check if corrected benchmark selection is unique
                                            Dim blonContinue As Boolean = False
                                            ' Scans every benchmark, entry i included, for one
                                            ' with the chosen name whose option list already
                                            ' contains the chosen option.
                                            For b = 0 To Benchmarks.Length - 1
                                                If Benchmarks(b) = MissingbenchMessage.strFoundName Then
                                                    If Not Benchmarks(b) Is Nothing Then
                                                        If Benchmarks(b) <> "" Then
                                                            Dim cats() As String = BenchmarksNames(b).Split("::")
                                                            For c = 0 To cats.Length - 1
                                                                If cats(c) = MissingbenchMessage.strFoundOption Then
                                                                    MessageBox.Show("You have selected a combination of Benchmark Category and Building Type that is already in use, please re-select or cancel", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                    blonContinue = True
                                                                    Exit For
                                                                End If
                                                            Next
                                                        End If
                                                    End If
                                                End If
                                                ' Carries the inner Exit For out of this loop as
                                                ' well.
                                                If blonContinue Then Exit For
                                            Next
                                            If blonContinue Then Continue Do
                                            ' The new name replaces Benchmarks(i) at once, so any
                                            ' later options of this entry are looked up under the
                                            ' corrected name.
                                            Benchmarks(i) = MissingbenchMessage.strFoundName
                                            names(j) = MissingbenchMessage.strFoundOption
                                            bdirtybenchmark = True
                                        End If
                                        Exit Do
                                    Loop
                                Else
                                    ' Without correction, checking of this benchmark's options
                                    ' stops at the first missing one; the outer loop moves on to
                                    ' the next benchmark.
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    ' The option list is rebuilt only when the user changed at least one option.
                    If bCorrectBenchmark And bdirtybenchmark Then
                        'Remove any foms : mismatch based on surrounding blanks offsetting position in names array index 
                        Dim intFirstNonBlank As Integer = 0
                        ' Finds the first non-blank name so that the rebuilt string does not start
                        ' with a separator. For example, {"", "Retail", "", "Office"} becomes
                        ' "Retail::Office". If every name is blank, the index stays 0.
                        For j = 0 To ind - 1
                            If names(j) <> "" Then
                                intFirstNonBlank = j
                                Exit For
                            End If
                        Next
                        If ind > 1 Then
                            BenchmarksNames(i) = names(intFirstNonBlank)
                            For j = intFirstNonBlank + 1 To ind - 1
                                If names(j) <> "" Then
                                    BenchmarksNames(i) &= "::" & names(j)
                                End If
                            Next
                        Else
                            BenchmarksNames(i) = names(intFirstNonBlank)
                        End If

                    End If
                End If
            End If
        Next


    End Function

    ''' <summary>
    ''' For each counted benchmark, AreaMetric(i) must be among the metrics Find_Metrics returns for
    ''' it, and the floor area, TUFA and metric must be present. When Benchmark_count is zero,
    ''' m_FloorAreas keeps its earlier value.
    ''' </summary>
    Private Sub Check_FloorAreas()
        'check present area metric matches selected benchmark
        Dim metr() As String
        Dim fnd As Boolean
        'fill data stores
        Bmark_Count()
        For i = 0 To Benchmark_count - 1
            'get valid metrics
            metr = Find_Metrics(Benchmarks(i))
            fnd = False
            For j = 0 To metr.Length - 1
                If AreaMetric(i) = metr(j) Then
                    fnd = True
                End If
            Next
            If fnd = False Then
                m_FloorAreas = False : Exit For
            End If
            'need data for relevant metric
            m_FloorAreas = DataNotNothing(BenchmarksFloorArea(i), BenchmarksTUFA(i), AreaMetric(i))
            If m_FloorAreas = False Then
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Check_PastData()
        'check past OR data
        'past energy rating check
        If HavePrev1 Then
            ' The previous-rating arrays use index 0 for the first earlier rating, while
            ' EnergyRating and the three CO2 arrays use index 1 for it.
            m_PastData = DataNotNothing(PreviousOR(0), EnergyRating(1), PreviousORMM(0), PreviousORYYYY(0), ElectricityCO2(1), HeatingCO2(1), RenewablesCO2(1))
        Else
            m_PastData = True
        End If
        ' The second earlier rating is checked only if the first passed; with no first rating,
        ' m_PastData is already True, so it is still checked.
        If HavePrev2 = True And m_PastData = True Then m_PastData = DataNotNothing(PreviousOR(1), EnergyRating(2), PreviousORMM(1), PreviousORYYYY(1), ElectricityCO2(2), HeatingCO2(2), RenewablesCO2(2))
        m_DDCorrect = m_PastData
    End Sub

    ''' <summary>
    ''' The body is empty, so m_DDCorrect is set only by Check_PastData.
    ''' </summary>
    Private Sub Check_DDCorrect()
        'check DD data for consistency in line with latest 27.0
        'DD correct data is live in all cases
    End Sub

    Private Sub Check_OccCorrect()
        'check Occ rate data for consistency in line with latest 27.0
        'occ correct data is live in all cases

        'go through all bms
        Dim strAllowedHrsPYrs() As String = Nothing, strBMHrsPyrs() As String = Nothing
        Bmark_Count()
        Dim CIP As Xml.XmlDocument = SV.CIPXMLDoc
        Dim ns As Xml.XmlNamespaceManager = XML_Functions.SetupNameSpaces(CIP, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
        Dim benchindex As Xml.XmlNode = CIP.SelectSingleNode("//CIP:Benchmarks", ns)
        ' The 1-based loop grows both arrays with ReDim Preserve so that slot i-1 lines up with
        ' benchmark i-1. strBMHrsPyrs receives MaximumAllowedHoursPerYear and strAllowedHrsPYrs
        ' receives BenchmarkHoursPerYear.
        For i = 1 To Benchmark_count.Value
            ReDim Preserve strBMHrsPyrs(i - 1)
            strBMHrsPyrs(i - 1) = XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:MaximumAllowedHoursPerYear", benchindex, ns)
            ReDim Preserve strAllowedHrsPYrs(i - 1)
            strAllowedHrsPYrs(i - 1) = XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:BenchmarkHoursPerYear", benchindex, ns)
        Next
        'For the bm, does it have an extended occ type
        For i = 0 To Benchmark_count - 1
            ' Extended occupancy passes only if TotalEquivalent lies between BenchmarkHoursPerYear
            ' and MaximumAllowedHoursPerYear, both inclusive. For example, with 2040 and 3000, a
            ' value of 2500 passes and 2000 fails.
            If OccupancyLevel(i) = "Extended Occupancy" Then
                'Special case
                If TotalEquivalent(i) < CDbl(strAllowedHrsPYrs(i)) Or TotalEquivalent(i) > CDbl(strBMHrsPyrs(i)) Then
                    m_OccCorrect = False : Exit For
                Else
                    'in gap so need data
                    m_OccCorrect = DataNotNothing(OccupancyLevel(i), TotalEquivalent(i))
                End If
            ElseIf OccupancyLevel(i) = "Standard Occupancy" Then
                ' A standard entry passes, but a later failing entry still sets the flag False.
                ' With no benchmarks, m_OccCorrect keeps its earlier value.
                m_OccCorrect = True
            ElseIf OccupancyLevel(i) <> "Standard Occupancy" Then
                ' Any other level, including an empty one, fails and ends the scan.
                m_OccCorrect = False : Exit For
            End If
        Next

    End Sub


    ''' <summary>
    ''' Both flags are reset first. A missing or empty Address(5) ends the check with m_ElecHeat
    ''' False. Further checks run only when MainHeatingFuel is "Electricity".
    ''' </summary>
    Private Sub Check_ElecHeat()
        Dim Find_Fuel As String
        m_ElecHeat = False
        m_ElecHeatValidData = True
        'only test if main heating system present
        If DataNotNothing(Address(5)) = False Or Address(5) = "" Then
            Exit Sub
        End If

        Find_Fuel = MainHeatingFuel

        If Find_Fuel = "Electricity" Then
            m_ElecHeat = DataNotNothing(FuelConsumption(0), FuelStartDate(0), FuelEndDate(0), ThermalConsumption, ThermalStartDate, ThermalEndDate)
            If m_ElecHeat = True Then
                'only interested if negative
                If Main_Heating_Fuel_Year_Energy(FuelConsumption(0), FuelStartDate(0), FuelEndDate(0), AssessmentStartDate, AssessmentEndDate) < Main_Heating_Fuel_Year_Energy(ThermalConsumption, ThermalStartDate, ThermalEndDate, AssessmentStartDate, AssessmentEndDate) Then
                    m_ElecHeat = False
                End If
            End If
            ' This date check affects only m_ElecHeatValidData and runs whether or not m_ElecHeat
            ' passed.
            If ThermalStartDate.HasValue And ThermalEndDate.HasValue Then
                Dim maxMonths As Integer = 31
                ' Despite its name, this is a count of days: how far the end date lies from
                ' exactly 365 days after the start. A 400-day period gives 35 and fails; a 340-day
                ' period gives 25 and passes.
                Dim monthsApart As Integer = Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, ThermalStartDate.Value), ThermalEndDate.Value))
                ' Takes the larger of the start-date and end-date gaps from the assessment period.
                ' Reading .Value requires both assessment dates to be set.
                Dim daysApart As Integer = Math.Max(Math.Abs(DateDiff(DateInterval.Day, ThermalStartDate.Value, ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, ThermalEndDate.Value, ActiveFile.AssessmentEndDate.Value)))
                If monthsApart > maxMonths Or daysApart > 31 Then
                    m_ElecHeatValidData = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks the 12 fuel slots by conversion-factor ID. Neither flag is reset on entry, so when no
    ''' slot is filled, both keep their earlier values.
    ''' </summary>
    Friend Sub Check_FuelConsumption()
        For i = 0 To 11
            'start with main heating fuel and then check all others
            'only interested if negative
            If ConversionFactors.FindNamefromID(i) = MainHeatingFuel Then
                ' A negative or missing consumption for the main heating fuel fails both flags and
                ' stops the whole scan.
                If FuelConsumption(i) < 0 Or FuelConsumption(i) Is Nothing Then
                    m_FuelConsumptionValidData = False
                    m_FuelConsumptionExists = False
                    Exit For
                End If
                m_FuelConsumptionExists = DataNotNothing(FuelConsumption(i), FuelStartDate(i), FuelEndDate(i))
            End If
            If DataIsNothing(FuelConsumption(i), FuelStartDate(i), FuelEndDate(i)) = False Then
                ' For any slot DataIsNothing does not reject, all three values must be present.
                ' m_FuelConsumptionExists is overwritten by each such slot, so it reflects the
                ' last one checked.
                m_FuelConsumptionValidData = DataNotNothing(FuelConsumption(i), FuelStartDate(i), FuelEndDate(i))
                m_FuelConsumptionExists = DataNotNothing(FuelConsumption(i), FuelStartDate(i), FuelEndDate(i))
                If m_FuelConsumptionValidData = False Then
                    Exit Sub
                End If
                'only interested if negative
                If FuelConsumption(i) < 0 Then
                    m_FuelConsumptionValidData = False : Exit For
                End If
                Dim maxMonths As Integer = 31
                ' Uses the same period rule as Check_ElecHeat: at most 31 days from a 365-day
                ' span, and at most 31 days from each assessment boundary. The limit is 31 for
                ' every slot, slot 0 included.
                Dim monthsApart As Integer = Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, FuelStartDate(i).Value), FuelEndDate(i).Value))
                Dim daysApart As Integer = Math.Max(Math.Abs(DateDiff(DateInterval.Day, FuelStartDate(i).Value, ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, FuelEndDate(i).Value, ActiveFile.AssessmentEndDate.Value)))
                If i = 0 Then maxMonths = 31
                If monthsApart > maxMonths Or daysApart > 31 Then
                    m_FuelConsumptionValidData = False
                    If m_FuelConsumptionValidData = False Then Exit Sub
                End If
            End If
        Next i
    End Sub


    Private Sub Check_SepConsumption()
        'this only tests negative data. any positive will do
        m_SepConsumption = DataNotNothing(Sp1Consumption, Sp2Consumption, Sp3Consumption, Sp4Consumption, Sp5Consumption)
        'only test if main heating system present
        If DataNotNothing(Address(5)) = False Or Address(5) = "" Then
            m_SepConsumption = False
            Exit Sub
        End If
        For i = 1 To 5
            ' Separables 1 to 5 are checked in turn against the CIP, stopping at the first that
            ' fails. The fuel loop below runs anyway but can only set the flag False.
            m_SepConsumption = CheckCIPForSeparables(i, True)
            If m_SepConsumption = False Then
                Exit For
            End If
        Next
        'test for non-main heating fuel first
        For i = 0 To 11
            ' For each fuel slot, the annualised separable uses of that fuel are added up and must
            ' not exceed the fuel's own annual total. For example, a 10000 total with separables
            ' of 6000 and 5000 fails.
            Dim tTotal As Decimal 'all separable consumptions
            Dim thTotal As Decimal
            If DataNotNothing(FuelConsumption(i), FuelStartDate(i), FuelEndDate(i)) = True Then
                thTotal = Year_Energy(FuelConsumption(i), FuelStartDate(i), FuelEndDate(i))
                ' The main heating fuel is annualised over the assessment dates instead of its own
                ' reading period.
                If ConversionFactors.FindNamefromID(i) = MainHeatingFuel Then
                    'Select case main heating fuel selected
                    thTotal = Main_Heating_Fuel_Year_Energy(FuelConsumption(i), FuelStartDate(i), FuelEndDate(i), AssessmentStartDate, AssessmentEndDate)
                End If
            Else
                thTotal = 0
            End If
            ' The sum is reset for each slot; a slot with no fuel data has a total of 0, so any
            ' separable use of that fuel fails.
            tTotal = 0
            If DataNotNothing(Sp1Consumption(i), Sp1StartDate(i), Sp1EndDate(i)) = True Then tTotal += Year_Energy(Sp1Consumption(i), Sp1StartDate(i), Sp1EndDate(i))
            If DataNotNothing(Sp2Consumption(i), Sp2StartDate(i), Sp2EndDate(i)) = True Then tTotal += Year_Energy(Sp2Consumption(i), Sp2StartDate(i), Sp2EndDate(i))
            If DataNotNothing(Sp3Consumption(i), Sp3StartDate(i), Sp3EndDate(i)) = True Then tTotal += Year_Energy(Sp3Consumption(i), Sp3StartDate(i), Sp3EndDate(i))
            If DataNotNothing(Sp4Consumption(i), Sp4StartDate(i), Sp4EndDate(i)) = True Then tTotal += Year_Energy(Sp4Consumption(i), Sp4StartDate(i), Sp4EndDate(i))
            If DataNotNothing(Sp5Consumption(i), Sp5StartDate(i), Sp5EndDate(i)) = True Then tTotal += Year_Energy(Sp5Consumption(i), Sp5StartDate(i), Sp5EndDate(i))
            If tTotal > thTotal Then
                m_SepConsumption = False
                Exit For
            End If
        Next i
    End Sub

End Class
