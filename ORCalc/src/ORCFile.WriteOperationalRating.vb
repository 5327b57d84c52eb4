' Serialises the operational-rating data held in this class's fields into one
' CEPC:OR-Operational-Rating XML element, using the XmlTextWriter the caller passes in.
' OperationalRatingXML writes the sections in a fixed order: assessment dates and category,
' building data, benchmarks, energy consumption, usable floor area, previous ratings, then
' renewables. For the fuel part it calls WriteEnergyData once for each fuel slot from 0 to 11.
' Both methods read the same parallel per-index arrays and DECStatus. When DECStatus is
' DECStates.Existing, several sections are left out or written with zeroed values.
Partial Friend Class ORCFile

    Private Sub OperationalRatingXML(ByVal writer As System.Xml.XmlTextWriter)

        ' Reused as the loop index for benchmark slots, then fuel slots, then renewable sources.
        Dim count As Integer
        Dim ufaIndex As Integer

        ' Opens the outer element that the last WriteEndElement of this method closes; every
        ' section below nests inside it, so the order of the code here is the order of elements in
        ' the output.
        writer.WriteStartElement("CEPC:OR-Operational-Rating")

        ' Each assessment date is written only when set, formatted as four-digit year, two-digit
        ' month and two-digit day joined by hyphens.
        If AssessmentStartDate IsNot Nothing Then
            writer.WriteElementString("CEPC:OR-Assessment-Start-Date", Format(AssessmentStartDate, "yyyy-MM-dd"))
        End If
        If AssessmentEndDate IsNot Nothing Then
            writer.WriteElementString("CEPC:OR-Assessment-End-Date", Format(AssessmentEndDate, "yyyy-MM-dd"))
        End If

        ' Building-Category has no Nothing check, so an element for it is written on every call.
        writer.WriteElementString("CEPC:Building-Category", BuildingCategory)

        'Building Data
        writer.WriteStartElement("CEPC:OR-Building-Data")

        ' Each building-data field becomes a child only when it is not Nothing; if none is set, an
        ' empty OR-Building-Data element is still written.
        If BuildingEnvironment IsNot Nothing Then
            writer.WriteElementString("CEPC:Internal-Environment", BuildingEnvironment)
        End If
        If AssessmentPeriodAlignment IsNot Nothing Then
            writer.WriteElementString("CEPC:Assessment-Period-Alignment", AssessmentPeriodAlignment)
        End If
        If HVACSystem IsNot Nothing Then
            writer.WriteElementString("CEPC:HVAC-System", HVACSystem)
        End If
        If OtherHVACSystem IsNot Nothing Then
            writer.WriteElementString("CEPC:Other-HVAC-System", OtherHVACSystem)
        End If

        ' Closes OR-Building-Data before the benchmark section opens, so the benchmark data
        ' becomes a sibling of the building data and not a child of it.
        writer.WriteEndElement()

        'Benchmark Data
        writer.WriteStartElement("CEPC:OR-Benchmark-Data")

        ' Main-Benchmark sits inside OR-Benchmark-Data, ahead of the Benchmarks list.
        If MainBenchmark IsNot Nothing Then
            writer.WriteElementString("CEPC:Main-Benchmark", MainBenchmark)
        End If

        ' The Benchmarks container is written even when no slot is filled, giving an empty element
        ' in that case.
        writer.WriteStartElement("CEPC:Benchmarks")

        ' A slot is output only when its Benchmarks entry is set. BenchmarksNames, AreaMetric,
        ' BenchmarksFloorArea, SpecialsFloorArea, BenchmarksTUFA, OccupancyLevel and
        ' TotalEquivalent are read with the same index, so each must be at least as long as
        ' Benchmarks.
        For count = 0 To Benchmarks.Length - 1
            If Not Benchmarks(count) Is Nothing Then
                writer.WriteStartElement("CEPC:Benchmark")

                writer.WriteElementString("CEPC:Name", BenchmarksNames(count))
                ' The ID is the one-based slot position, so it stays tied to the array index even
                ' when slots are skipped; for example, filled slots 0 and 2 with slot 1 empty give
                ' IDs 1 and 3.
                writer.WriteElementString("CEPC:Benchmark-ID", (count + 1).ToString())

                ' Area metric, floor area and TUFA are optional per slot and are omitted when
                ' Nothing.
                If AreaMetric(count) IsNot Nothing Then
                    writer.WriteElementString("CEPC:Area-Metric", AreaMetric(count))
                End If
                If BenchmarksFloorArea(count) IsNot Nothing Then
                    writer.WriteElementString("CEPC:Floor-Area", BenchmarksFloorArea(count))
                End If
                ' Special-Uses-Area has no Nothing check, so it is written for every emitted
                ' benchmark; its value goes through RoundWithNullCheck with 0 as the second
                ' argument and then CStr.
                writer.WriteElementString("CEPC:Special-Uses-Area", CStr(RoundWithNullCheck(SpecialsFloorArea(count), 0)))
                If BenchmarksTUFA(count) IsNot Nothing Then
                    writer.WriteElementString("CEPC:TUFA", BenchmarksTUFA(count))
                End If
                If Not Benchmarks(count) Is Nothing Then
                    writer.WriteElementString("CEPC:Benchmark", Benchmarks(count))
                End If
                If OccupancyLevel(count) IsNot Nothing Then
                    writer.WriteElementString("CEPC:Occupancy-Level", OccupancyLevel(count))
                End If
                If TotalEquivalent(count) IsNot Nothing Then
                    writer.WriteElementString("CEPC:Total-Equivalent", TotalEquivalent(count))
                End If
                writer.WriteEndElement()
            End If
        Next

        ' The first call closes Benchmarks and the second closes OR-Benchmark-Data; swapping or
        ' dropping one would put the energy section at the wrong depth.
        writer.WriteEndElement()
        writer.WriteEndElement()

        'Energy Consumption
        writer.WriteStartElement("CEPC:OR-Energy-Consumption")

        ' Fuel slots 0 to 11 are fixed indexes shared by FuelConsumption, FuelStartDate, the Sp
        ' arrays and ConversionFactors, and this loop order is the order of fuel elements in the
        ' output.
        For count = 0 To 11
            Dim FuelName As String = Nothing
            Dim MHFName As String = Nothing

            ' FuelName becomes the element name after the CEPC prefix, and MHFName is the text
            ' that WriteEnergyData compares with MainHeatingFuel; slot 1, for example, writes
            ' CEPC:Gas but matches a main heating fuel of Natural Gas, and slot 10 writes CEPC:DH
            ' and matches District Heating.
            Select Case count
                Case 0
                    FuelName = "Electricity"
                    MHFName = "Electricity"
                Case 1
                    FuelName = "Gas"
                    MHFName = "Natural Gas"
                Case 2
                    FuelName = "LPG"
                    MHFName = "LPG"
                Case 3
                    FuelName = "Biogas"
                    MHFName = "Biogas"
                Case 4
                    FuelName = "Oil"
                    MHFName = "Oil"
                Case 5
                    FuelName = "Coal"
                    MHFName = "Coal"
                Case 6
                    FuelName = "Anthracite"
                    MHFName = "Anthracite"
                Case 7
                    FuelName = "Smokeless-Fuel"
                    MHFName = "Smokeless Fuel"
                Case 8
                    FuelName = "Biomass"
                    MHFName = "Biomass"
                Case 9
                    FuelName = "Other"
                    MHFName = "Other"
                Case 10
                    FuelName = "DH"
                    MHFName = "District Heating"
                ' Slot 11 sets only FuelName, so its MHFName stays Nothing when it is passed on.
                Case 11
                    FuelName = "DC"
            End Select

            ' WriteEnergyData decides for each slot whether anything is written, so slots with no
            ' data add no element.
            WriteEnergyData(writer, count, FuelName, MHFName)

        Next

        ' The thermal block, other name, total special energy and the three conversion factors are
        ' written only when DECStatus is not Existing.
        If DECStatus <> DECStates.Existing Then
            If ThermalConsumption IsNot Nothing Then
                writer.WriteStartElement("CEPC:Thermal")

                writer.WriteElementString("CEPC:Consumption", ThermalConsumption)
                If ThermalStartDate IsNot Nothing Then
                    writer.WriteElementString("CEPC:Start-Date", Format(ThermalStartDate, "yyyy-MM-dd"))
                End If
                If ThermalEndDate IsNot Nothing Then
                    writer.WriteElementString("CEPC:End-Date", Format(ThermalEndDate, "yyyy-MM-dd"))
                End If
                ' An estimate of -1 or lower leaves out the Estimate element; 0 and above are
                ' written.
                If ThermalEstimate > -1 Then
                    writer.WriteElementString("CEPC:Estimate", ThermalEstimate)
                End If

                writer.WriteEndElement()
            End If

            ' Unlike the fuel slots, Other-Name and Total-Special-Energy are plain elements
            ' directly under OR-Energy-Consumption.
            If OtherName IsNot Nothing Then writer.WriteElementString("CEPC:Other-Name", OtherName)

            If TotalSpecialEnergy IsNot Nothing Then
                writer.WriteElementString("CEPC:Total-Special-Energy", TotalSpecialEnergy)
            End If

            ' ConversionFactors indexes 9, 10 and 11 are the same slots as the Other, DH and DC
            ' fuels in the loop above.
            If ConversionFactors(9) IsNot Nothing Then
                writer.WriteElementString("CEPC:Other-Conversion", ConversionFactors(9))
            End If
            If ConversionFactors(10) IsNot Nothing Then
                writer.WriteElementString("CEPC:DH-Conversion", ConversionFactors(10))
            End If
            If ConversionFactors(11) IsNot Nothing Then
                writer.WriteElementString("CEPC:DC-Conversion", ConversionFactors(11))
            End If
        End If

        ' Closes OR-Energy-Consumption, which was opened before the fuel loop.
        writer.WriteEndElement()

        'UFA
        If UFAFloorArea(0) <> 0 Or UFAFloorArea(1) <> 0 Or UFAFloorArea(2) <> 0 Or UFAFloorArea(3) <> 0 Or UFAFloorArea(4) <> 0 Or
                UFAFloorArea(5) <> 0 Or UFAFloorArea(6) <> 0 Or UFAFloorArea(7) <> 0 Or UFAFloorArea(8) <> 0 Or UFAFloorArea(9) <> 0 Then

            ' Reached when any of the ten floor-area slots compares unequal to 0.
            writer.WriteStartElement("CEPC:OR-Usable-Floor-Area")

            ' Inside the section, each slot is written when it is not Nothing, so a slot that
            ' holds 0 is still output when another slot is nonzero.
            For ufaIndex = 0 To 9
                If UFAFloorArea(ufaIndex) IsNot Nothing Then
                    ' The + runs before the &, so index 0 gives CEPC:UFA-1 and index 9 gives
                    ' CEPC:UFA-10.
                    writer.WriteStartElement("CEPC:UFA-" & ufaIndex + 1)
                    If Not UFAName(ufaIndex) Is Nothing Then
                        writer.WriteElementString("CEPC:Name", UFAName(ufaIndex))
                    End If
                    writer.WriteElementString("CEPC:Floor-Area", UFAFloorArea(ufaIndex))
                    writer.WriteEndElement()
                End If
            Next

            ' Total-UFA follows the ten slots and is written only when set.
            If TotalUFA IsNot Nothing Then
                writer.WriteElementString("CEPC:Total-UFA", TotalUFA)
            End If

            writer.WriteEndElement()
        Else
            ' When all ten areas equal 0, an empty OR-Usable-Floor-Area element is still written,
            ' so this element appears in every output.
            writer.WriteStartElement("CEPC:OR-Usable-Floor-Area")
            writer.WriteEndElement()

        End If

        'Previous ratings
        If PreviousOR(0) IsNot Nothing Or PreviousOR(1) IsNot Nothing Or PreviousAssetRating IsNot Nothing Then
            ' Entered when either previous operational rating or the previous asset rating is set.
            writer.WriteStartElement("CEPC:OR-Previous-Data")
            ' With DECStatus Existing, both previous operational ratings are skipped, but the
            ' asset rating below is still written.
            If DECStatus <> DECStates.Existing Then
                If PreviousOR(0) IsNot Nothing Then

                    Try
                        ' Month and year text are joined with a hyphen and converted to Date
                        ' implicitly. The conversion runs before the element is opened, so if it
                        ' throws, the Catch drops this rating and nothing of it is written.
                        Dim dtmDate As Date = CStr(PreviousORMM(0)) & "-" & CStr(PreviousORYYYY(0))
                        writer.WriteStartElement("CEPC:Previous-Rating-1")
                        If PreviousOR(0) IsNot Nothing Then
                            writer.WriteElementString("CEPC:OR", PreviousOR(0))
                        End If
                        If PreviousORMM(0) IsNot Nothing Then
                            ' Month and year are taken back from the parsed Date and not from the
                            ' raw text, so a month entered as 03 comes out as 3.
                            writer.WriteElementString("CEPC:ORMM", CStr(dtmDate.Month))
                        End If
                        If PreviousORYYYY(0) IsNot Nothing Then
                            writer.WriteElementString("CEPC:ORYYYY", CStr(dtmDate.Year))
                        End If
                        writer.WriteEndElement()

                    Catch ex As Exception

                    End Try

                End If
                ' The second previous rating follows the same rules as the first and is written as
                ' Previous-Rating-2.
                If PreviousOR(1) IsNot Nothing Then

                    Try
                        Dim dtmDate As Date = CStr(PreviousORMM(1)) & "-" & CStr(PreviousORYYYY(1))
                        writer.WriteStartElement("CEPC:Previous-Rating-2")
                        If PreviousOR(1) IsNot Nothing Then
                            writer.WriteElementString("CEPC:OR", PreviousOR(1))
                        End If
                        If PreviousORMM(1) IsNot Nothing Then
                            writer.WriteElementString("CEPC:ORMM", CStr(dtmDate.Month))
                        End If
                        If PreviousORYYYY(1) IsNot Nothing Then
                            writer.WriteElementString("CEPC:ORYYYY", CStr(dtmDate.Year))
                        End If
                        writer.WriteEndElement()

                    Catch ex As Exception

                    End Try

                End If
            End If
            ' The asset rating is a direct child of OR-Previous-Data, whatever DECStatus is.
            If PreviousAssetRating IsNot Nothing Then
                writer.WriteElementString("CEPC:Asset-Rating", PreviousAssetRating)

            End If
            writer.WriteEndElement()
        Else
            ' When nothing previous is set, an empty OR-Previous-Data element is written, so this
            ' section also always appears.
            writer.WriteStartElement("CEPC:OR-Previous-Data")
            writer.WriteEndElement()
        End If

        'Renewables
        If DECStatus <> DECStates.Existing Then
            ' Renewables are written only when DECStatus is not Existing, OSRName is an array with
            ' at least one entry, and that first entry is set; otherwise no
            ' Renewable-Energy-Source element appears at all, unlike the floor-area and
            ' previous-data sections.
            If IsNothing(OSRName) = False Then
                If OSRName.Length > 0 Then
                    If Not OSRName(0) Is Nothing Then
                        writer.WriteStartElement("CEPC:Renewable-Energy-Source")

                        ' Once the first name is set, every index up to OSRName.Length - 1 gets an
                        ' Energy-Source element, even one whose fields are all Nothing;
                        ' OSRStartDate, OSREndDate, OSRGeneration and OSRType must be at least as
                        ' long as OSRName.
                        For count = 0 To OSRName.Length - 1

                            writer.WriteStartElement("CEPC:Energy-Source")

                            If OSRStartDate(count) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Start-Date", Format(OSRStartDate(count), "yyyy-MM-dd"))
                            End If
                            If OSREndDate(count) IsNot Nothing Then
                                writer.WriteElementString("CEPC:End-Date", Format(OSREndDate(count), "yyyy-MM-dd"))
                            End If
                            If Not OSRName(count) Is Nothing Then
                                writer.WriteElementString("CEPC:Name", OSRName(count))
                            End If
                            If OSRGeneration(count) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Generation", OSRGeneration(count))
                            End If
                            If OSRType(count) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Energy-Type", OSRType(count))
                            End If

                            writer.WriteEndElement()

                        Next

                        writer.WriteEndElement()
                    End If
                End If
            End If
        End If

        ' Closes the CEPC:OR-Operational-Rating element opened at the start of the method.
        writer.WriteEndElement()

    End Sub


    ''' <summary>
    ''' Writes the element for fuel slot i: its consumption, dates and estimate, then up to five
    ''' Special children, all read from the fuel arrays at index i.
    ''' </summary>
    Private Sub WriteEnergyData(ByVal writer As System.Xml.XmlTextWriter, ByVal i As Integer, ByVal FuelName As String, ByVal MHFName As String)
        ' When DECStatus is Existing, only the slot whose MHFName equals MainHeatingFuel passes;
        ' for any other status, every slot passes this check.
        If DECStatus <> DECStates.Existing Or MHFName = MainHeatingFuel Then

            ' A slot is written when it has positive consumption, both a start and an end date, or
            ' any special consumption. The Or and And here evaluate every operand, so each array
            ' listed must have an element at index i.
            If FuelConsumption(i) > 0 Or (FuelStartDate(i) IsNot Nothing And FuelEndDate(i) IsNot Nothing) Or Sp1Consumption(i) IsNot Nothing Or Sp2Consumption(i) IsNot Nothing Or
            Sp3Consumption(i) IsNot Nothing Or Sp4Consumption(i) IsNot Nothing Or Sp5Consumption(i) IsNot Nothing Then

                writer.WriteStartElement("CEPC:" & FuelName)

                ' For the existing main heating fuel, consumption is written as 0 whether or not a
                ' value is held, the dates are kept, and the estimate, when above -1, is also
                ' written as 0.
                If DECStatus = DECStates.Existing And MHFName = MainHeatingFuel Then
                    If FuelConsumption(i) IsNot Nothing Then
                        writer.WriteElementString("CEPC:Consumption", CStr(0))
                    Else
                        writer.WriteElementString("CEPC:Consumption", CStr(0))
                    End If
                    If FuelStartDate(i) IsNot Nothing Then
                        writer.WriteElementString("CEPC:Start-Date", Format(FuelStartDate(i), "yyyy-MM-dd"))
                    End If
                    If FuelEndDate(i) IsNot Nothing Then
                        writer.WriteElementString("CEPC:End-Date", Format(FuelEndDate(i), "yyyy-MM-dd"))
                    End If
                    If FuelEstimate(i) > -1 Then
                        writer.WriteElementString("CEPC:Estimate", CStr(0))
                    End If
                ElseIf DECStatus <> DECStates.Existing Then
                    If FuelConsumption(i) IsNot Nothing Then
                        writer.WriteElementString("CEPC:Consumption", FuelConsumption(i))
                    Else
                        writer.WriteElementString("CEPC:Consumption", CStr(0))
                    End If
                    If FuelStartDate(i) IsNot Nothing Then
                        writer.WriteElementString("CEPC:Start-Date", Format(FuelStartDate(i), "yyyy-MM-dd"))
                    End If
                    If FuelEndDate(i) IsNot Nothing Then
                        writer.WriteElementString("CEPC:End-Date", Format(FuelEndDate(i), "yyyy-MM-dd"))
                    End If
                    If FuelEstimate(i) > -1 Then
                        writer.WriteElementString("CEPC:Estimate", FuelEstimate(i))
                    End If
                End If

                ' Specials are never written for Existing; for other statuses, the Specials
                ' container appears only when at least one of the five special consumptions is
                ' set.
                If (DECStatus <> DECStates.Existing) Then
                    If Sp1Consumption(i) IsNot Nothing Or Sp2Consumption(i) IsNot Nothing Or Sp3Consumption(i) IsNot Nothing Or
                                Sp4Consumption(i) IsNot Nothing Or Sp5Consumption(i) IsNot Nothing Then
                        writer.WriteStartElement("CEPC:Specials")

                        ' Each of the five blocks has the same shape, and its Benchmark-ID is
                        ' fixed by which array it reads: Sp1 gives 1, up to Sp5, which gives 5.
                        If Sp1Consumption(i) IsNot Nothing Then
                            writer.WriteStartElement("CEPC:Special")
                            writer.WriteElementString("CEPC:Benchmark-ID", "1")
                            If Sp1Consumption(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Consumption", Sp1Consumption(i))
                            End If
                            If Sp1StartDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Start-Date", Format(Sp1StartDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp1EndDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:End-Date", Format(Sp1EndDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp1Estimate(i) > -1 Then
                                writer.WriteElementString("CEPC:Estimate", Sp1Estimate(i))
                            End If
                            writer.WriteEndElement()
                        End If

                        If Sp2Consumption(i) IsNot Nothing Then
                            writer.WriteStartElement("CEPC:Special")
                            writer.WriteElementString("CEPC:Benchmark-ID", "2")
                            If Sp2Consumption(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Consumption", Sp2Consumption(i))
                            End If
                            If Sp2StartDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Start-Date", Format(Sp2StartDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp2EndDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:End-Date", Format(Sp2EndDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp2Estimate(i) > -1 Then
                                writer.WriteElementString("CEPC:Estimate", Sp2Estimate(i))
                            End If
                            writer.WriteEndElement()
                        End If

                        If Sp3Consumption(i) IsNot Nothing Then
                            writer.WriteStartElement("CEPC:Special")
                            writer.WriteElementString("CEPC:Benchmark-ID", "3")
                            If Sp3Consumption(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Consumption", Sp3Consumption(i))
                            End If
                            If Sp3StartDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Start-Date", Format(Sp3StartDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp3EndDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:End-Date", Format(Sp3EndDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp3Estimate(i) > -1 Then
                                writer.WriteElementString("CEPC:Estimate", Sp3Estimate(i))
                            End If
                            writer.WriteEndElement()
                        End If

                        If Sp4Consumption(i) IsNot Nothing Then
                            writer.WriteStartElement("CEPC:Special")
                            writer.WriteElementString("CEPC:Benchmark-ID", "4")
                            If Sp4Consumption(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Consumption", Sp4Consumption(i))
                            End If
                            If Sp4StartDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Start-Date", Format(Sp4StartDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp4EndDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:End-Date", Format(Sp4EndDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp4Estimate(i) > -1 Then
                                writer.WriteElementString("CEPC:Estimate", Sp4Estimate(i))
                            End If
                            writer.WriteEndElement()
                        End If

                        If Sp5Consumption(i) IsNot Nothing Then
                            writer.WriteStartElement("CEPC:Special")
                            writer.WriteElementString("CEPC:Benchmark-ID", "5")
                            If Sp5Consumption(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Consumption", Sp5Consumption(i))
                            End If
                            If Sp5StartDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:Start-Date", Format(Sp5StartDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp5EndDate(i) IsNot Nothing Then
                                writer.WriteElementString("CEPC:End-Date", Format(Sp5EndDate(i), "yyyy-MM-dd"))
                            End If
                            If Sp5Estimate(i) > -1 Then
                                writer.WriteElementString("CEPC:Estimate", Sp5Estimate(i))
                            End If
                            writer.WriteEndElement()
                        End If

                        ' Closes Specials, which was opened only inside this branch, so it must
                        ' stay inside the same If.
                        writer.WriteEndElement()
                    End If
                End If
                ' Closes the fuel element opened under the consumption check; it sits inside that
                ' If so that the start and end calls stay paired.
                writer.WriteEndElement()

            End If
        End If
    End Sub

End Class
