' Computes the final operational ratings for an assessment and fills derived report fields.
' FinalCalcs runs a fixed chain: totals, useful floor area, composite benchmark and separable
' area. It then divides annual CO2 and fuel use by the rated area, compares each result with a
' benchmark, and advances the main window's progress bar between stages. When ARCheck is set it
' goes on to BuildingInfoImport, which reads the active file to build text summaries of on-site
' renewables, special-area use, the three largest fuels and the benchmark list. SetEPCOnly,
' SetScotDECvalues and AddInDatesOnLoad set, clear or fill fields according to DECStatus and the
' dates present.
Imports System.Windows.Forms.Design
Imports CustContLib
Imports ORGen
Imports PdfSharp

Partial Class ORCFile

    Public Sub FinalCalcs()
        Cursor.Current = Cursors.WaitCursor
        Dim overallval As Decimal = Nothing
        ' Order matters: Calc_TUFA must run before Calc_Composite_Benchmark, because TUFA.Value
        ' throws if TUFA holds no value.
        CalcTotalsForTT()

        LoadModule.MDI.IncreaseProgressBarValue(1)

        Calc_TUFA()

        LoadModule.MDI.IncreaseProgressBarValue(1)

        Calc_Composite_Benchmark(TUFA.Value)

        LoadModule.MDI.IncreaseProgressBarValue(1)

        Calc_SepArea()

        ' The rated area is the useful floor area less the special areas, rounded to 2 decimal
        ' places.
        TADA = RoundWithNullCheck(TUFA - SpecialsArea, 2)


        ' Annual CO2 is scaled by 1000 and spread over the rated area, for example 50 over 1000
        ' gives 50.
        overallval = (Relevant365TotalCO2 * 1000) / TADA


        ' The rating is the percentage of the benchmark, for example 45 against 90 gives CInt(50)
        ' = 50. CInt rounds halves to even.
        OpRating = CInt(100 * (overallval / CompositeBenchmark))

        ' A negative intensity is floored here, so the rating is never below 0.
        If OpRating < 0 Then OpRating = 0

        EnergyRating(0) = OpRating

        ' Each benchmark part is divided by the conversion factor of its fuel, looked up by name,
        ' to give the typical electrical and non-electrical use per area.
        DDOCCCorrectEED = CompositeBenchmarkE / ConversionFactors.FindValuefromName("Electricity")
        DDOCCCorrectNEED = CompositeBenchmarkNE / ConversionFactors.FindValuefromName("Natural Gas")

        EED = Rel365Elec / TADA

        ' A typical value of zero or less gives a rating of 0 instead of dividing by it.
        If DDOCCCorrectEED > 0 Then
            EER = CInt(100 * (EED / DDOCCCorrectEED))
        Else
            EER = 0
        End If

        NEED = Rel365NonElec / TADA

        If DDOCCCorrectNEED > 0 Then
            NEER = CInt(100 * (NEED / DDOCCCorrectNEED))
        Else
            NEER = 0
        End If

        TotalEnergy_Electricity = EED
        TotalEnergy_Thermal = NEED

        If ARCheck Then
            BuildingInfoImport()
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads the active file rather than this instance for most inputs, and recalculates its annual
    ''' energy first so the YearConsumption figures are current.
    ''' </summary>
    Public Sub BuildingInfoImport()
        Dim proptyp As String = Nothing
        With LoadModule.ActiveFile
            .Calc365EnergyData()

            If .DECCheck Then
                OSRUsed = Nothing

                ' The summary is skipped when there is no array, the array is empty, or the first
                ' name is blank. Each entry looks like "Name: 1234 kWh type".
                If Not IsNothing(.OSRName) Then
                    If .OSRName.Length > 0 Then
                        If .OSRName(0) <> "" Then
                            proptyp = .OSRName(0) & ": " & Math.Round(Year_Energy(.OSRGeneration(0).Value, .OSRStartDate(0).Value, .OSREndDate(0).Value), 0) & " kWh " & OSRTypeText(.OSRType(0).Value)

                            ' Generation, start date, end date and type are read at the same index
                            ' as the name, so those arrays must be at least as long as OSRName and
                            ' hold values.
                            For count = 1 To .OSRName.Length - 1
                                proptyp = proptyp & "; " & vbCrLf & .OSRName(count) & ": " & Math.Round(Year_Energy(.OSRGeneration(count).Value, .OSRStartDate(count).Value, .OSREndDate(count).Value), 0) & " kWh " & OSRTypeText(.OSRType(count).Value)
                            Next

                            OSRUsed = proptyp
                        End If
                    End If
                End If

                proptyp = Nothing

                ' One text slot for each of the five special areas, Sp1 to Sp5, at index 0 to 4.
                Dim SpecArea(4) As String
                Dim fuelname As String = Nothing

                ' Fuel index 0 to 11 gives the fuel name for the consumption arrays at the same
                ' index.
                For count = 0 To 11
                    Select Case count
                        Case 0
                            fuelname = "Electricity"
                        Case 1
                            fuelname = "Natural Gas"
                        Case 2
                            fuelname = "LPG"
                        Case 3
                            fuelname = "Biogas"
                        Case 4
                            fuelname = "Oil"
                        Case 5
                            fuelname = "Coal"
                        Case 6
                            fuelname = "Anthracite"
                        Case 7
                            fuelname = "Smokeless Fuel"
                        Case 8
                            fuelname = "Biomass"
                        Case 9
                            fuelname = "Other"
                        Case 10
                            fuelname = "District Heating"
                        Case 11
                            fuelname = "District Cooling"
                    End Select

                    Dim SpecEnergy As String = ""

                    ' Only fuels with a reading are added, giving text such as "1200 kWh
                    ' Electricity, 300 kWh Natural Gas".
                    If .Sp1Consumption(count).HasValue Then
                        SpecEnergy = Math.Round(.Year_Energy(.Sp1Consumption(count).Value, .Sp1StartDate(count).Value, .Sp1EndDate(count).Value), 0) & " kWh " & fuelname

                        If SpecArea(0) = "" Then
                            SpecArea(0) = SpecEnergy
                        Else
                            SpecArea(0) = SpecArea(0) & ", " & SpecEnergy
                        End If
                    End If

                    If .Sp2Consumption(count).HasValue Then
                        SpecEnergy = Math.Round(.Year_Energy(.Sp2Consumption(count).Value, .Sp2StartDate(count).Value, .Sp2EndDate(count).Value), 0) & " kWh " & fuelname

                        If SpecArea(1) = "" Then
                            SpecArea(1) = SpecEnergy
                        Else
                            SpecArea(1) = SpecArea(1) & ", " & SpecEnergy
                        End If
                    End If

                    If .Sp3Consumption(count).HasValue Then
                        SpecEnergy = Math.Round(.Year_Energy(.Sp3Consumption(count).Value, .Sp3StartDate(count).Value, .Sp3EndDate(count).Value), 0) & " kWh " & fuelname

                        If SpecArea(2) = "" Then
                            SpecArea(2) = SpecEnergy
                        Else
                            SpecArea(2) = SpecArea(2) & ", " & SpecEnergy
                        End If
                    End If

                    If .Sp4Consumption(count).HasValue Then
                        SpecEnergy = Math.Round(.Year_Energy(.Sp4Consumption(count).Value, .Sp4StartDate(count).Value, .Sp4EndDate(count).Value), 0) & " kWh " & fuelname

                        If SpecArea(3) = "" Then
                            SpecArea(3) = SpecEnergy
                        Else
                            SpecArea(3) = SpecArea(3) & ", " & SpecEnergy
                        End If
                    End If

                    If .Sp5Consumption(count).HasValue Then
                        SpecEnergy = Math.Round(.Year_Energy(.Sp5Consumption(count).Value, .Sp5StartDate(count).Value, .Sp5EndDate(count).Value), 0) & " kWh " & fuelname

                        If SpecArea(4) = "" Then
                            SpecArea(4) = SpecEnergy
                        Else
                            SpecArea(4) = SpecArea(4) & ", " & SpecEnergy
                        End If
                    End If

                Next

                ' Each non-empty area is prefixed with the benchmark name at the same index, and
                ' areas are joined with ";" and a line break. Areas with no consumption are left
                ' out.
                For count = 0 To 4
                    If SpecArea(count) <> "" Then
                        If proptyp = "" Then
                            proptyp = .Benchmarks(count) & ": " & SpecArea(count)
                        Else
                            proptyp = proptyp & ";" & vbCrLf & .Benchmarks(count) & ": " & SpecArea(count)
                        End If
                    End If
                Next

                ARSpecialsArea = proptyp

                ' Three passes find the indexes of the largest, second and third annual
                ' consumptions. -1 means no further fuel above zero was found.
                Dim elecpos As Integer = -1
                Dim gaspos As Integer = -1
                Dim lpgpos As Integer = -1

                Dim ElecAnnu As Integer = 0
                Dim GasAnnul As Integer = 0
                Dim LPGAnnul As Integer = 0

                For coun = 0 To 11
                    ' An empty reading compares as Nothing and so counts as false. Because the
                    ' test is strictly greater, a tie keeps the earlier index. For example,
                    ' readings 500, 800, 0, 200 give 1, 0 and 3.
                    If .YearConsumption(coun) > ElecAnnu Then
                        ElecAnnu = CInt(.YearConsumption(coun).Value)
                        elecpos = coun
                    End If
                Next

                For coun = 0 To 11
                    If .YearConsumption(coun) > GasAnnul AndAlso coun <> elecpos Then
                        GasAnnul = CInt(.YearConsumption(coun).Value)
                        gaspos = coun
                    End If
                Next

                For coun = 0 To 11
                    If .YearConsumption(coun) > LPGAnnul AndAlso coun <> elecpos AndAlso coun <> gaspos Then
                        LPGAnnul = CInt(.YearConsumption(coun).Value)
                        lpgpos = coun
                    End If
                Next

                ' The three service slots hold the three largest fuels in that order, whatever
                ' fuel each one is.
                If elecpos = -1 Then
                    .ServicesName(0) = "Not used"
                Else
                    .ServicesName(0) = ConversionFactors.FindNamefromID(elecpos)
                End If

                If gaspos = -1 Then
                    .ServicesName(1) = "Not used"
                Else
                    .ServicesName(1) = ConversionFactors.FindNamefromID(gaspos)
                End If

                If lpgpos = -1 Then
                    .ServicesName(2) = "Not used"
                Else
                    .ServicesName(2) = ConversionFactors.FindNamefromID(lpgpos)
                End If

                ' The main heating fuel is annualised with the assessment period dates as well;
                ' the other fuels use only their own measurement dates. Both results are rounded
                ' to whole kWh.
                If elecpos <> -1 Then
                    If ServicesName(0) = .MainHeatingFuel Then
                        ServicesQty(0) = Math.Round(.Main_Heating_Fuel_Year_Energy(.FuelConsumption(elecpos).Value, .FuelStartDate(elecpos).Value, .FuelEndDate(elecpos).Value, .AssessmentStartDate.Value, .AssessmentEndDate.Value), 0)
                    Else
                        ServicesQty(0) = Math.Round(Year_Energy(.FuelConsumption(elecpos).Value, .FuelStartDate(elecpos).Value, .FuelEndDate(elecpos).Value), 0)
                    End If
                End If

                If gaspos <> -1 Then
                    If ServicesName(1) = .MainHeatingFuel Then
                        ServicesQty(1) = Math.Round(.Main_Heating_Fuel_Year_Energy(.FuelConsumption(gaspos).Value, .FuelStartDate(gaspos).Value, .FuelEndDate(gaspos).Value, .AssessmentStartDate.Value, .AssessmentEndDate.Value), 0)
                    Else
                        ServicesQty(1) = Math.Round(Year_Energy(.FuelConsumption(gaspos).Value, .FuelStartDate(gaspos).Value, .FuelEndDate(gaspos).Value), 0)
                    End If
                End If

                If lpgpos <> -1 Then
                    If ServicesName(2) = .MainHeatingFuel Then
                        ServicesQty(2) = Math.Round(.Main_Heating_Fuel_Year_Energy(.FuelConsumption(lpgpos).Value, .FuelStartDate(lpgpos).Value, .FuelEndDate(lpgpos).Value, .AssessmentStartDate.Value, .AssessmentEndDate.Value), 0)
                    Else
                        ServicesQty(2) = Math.Round(Year_Energy(.FuelConsumption(lpgpos).Value, .FuelStartDate(lpgpos).Value, .FuelEndDate(lpgpos).Value), 0)
                    End If
                End If
                proptyp = Nothing

                ' Joins every benchmark name with "; ", so the text is empty when Benchmark_count
                ' is 0.
                For count As Integer = 0 To .Benchmark_count - 1
                    If count > 0 Then
                        proptyp = proptyp & "; "
                    End If

                    proptyp = proptyp & .Benchmarks(count)
                Next

                PropertyType = proptyp
            End If
        End With
    End Sub

    ''' <summary>
    ''' When the main heating fuel has no start date, both of its dates are taken from the
    ''' assessment period and the user is warned. Only the start date is checked.
    ''' </summary>
    Public Sub AddInDatesOnLoad()
        Dim fuelpos As Integer = ConversionFactors.FindIDfromName(MainHeatingFuel)

        If Not FuelStartDate(fuelpos).HasValue Then
            FuelStartDate(fuelpos) = AssessmentStartDate
            FuelEndDate(fuelpos) = AssessmentEndDate
            MsgBox("Loaded file is a default DEC and the Main Heating Fuel measurement period dates have been estimated.", MsgBoxStyle.OkOnly, "Data Warning")
        End If
    End Sub

    ''' <summary>
    ''' Recomputes area and benchmark for a certificate without operational data and clears the
    ''' operational results.
    ''' </summary>
    Public Sub SetEPCOnly()
        Calc_TUFA()


        ' Unlike FinalCalcs, special areas are not subtracted here, and the area is rounded to 1
        ' decimal place.
        TADA = RoundWithNullCheck(TUFA, 1)


        Calc_Composite_Benchmark(TUFA.Value)

        DDOCCCorrectEED = Nothing

        EED = Nothing
        DDOCCCorrectNEED = Nothing
        NEED = Nothing
        EnergyRating(0) = Nothing
        ' Status 2 makes SetScotDECvalues report a rating of 0.
        DECStatus = 2

        ElectricityCO2(0) = Nothing
        HeatingCO2(0) = Nothing
        RenewablesCO2(0) = Nothing

        Total_kWh = Nothing
        OpRating = Nothing
        Total_CO2 = Nothing
    End Sub

    ''' <summary>
    ''' Status 1 stores the value 9999 and status 2 stores 0. Any other status copies the per-area
    ''' use and typical values from the last FinalCalcs run, rounded to whole numbers, so FinalCalcs
    ''' must have run first.
    ''' </summary>
    Public Sub SetScotDECvalues()
        If DECStatus = 1 Then
            EnergyRating(0) = 9999
        ElseIf DECStatus = 2 Then
            EnergyRating(0) = 0
        Else
            AnnualEnergyUseFuelThermal = RoundWithNullCheck(NEED, 0)
            AnnualEnergyUseFuelElectrical = RoundWithNullCheck(EED, 0)
            TypicalThermalUse = RoundWithNullCheck(DDOCCCorrectNEED, 0)
            TypicalElectricalUse = RoundWithNullCheck(DDOCCCorrectEED, 0)
        End If
    End Sub


End Class
