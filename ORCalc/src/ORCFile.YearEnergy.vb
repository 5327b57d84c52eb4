' Annualises metered fuel use to 365-day figures and separates out sub-metered use. Add_Energy
' resets the totals, annualises the five sub-meter sets for each of the twelve fuel slots (0 to
' 11), then calls Calc365EnergyData to fill YearConsumption and the thermal figure before
' subtracting sub-metered use per slot. The main heating fuel goes through
' Main_Heating_Fuel_Year_Energy, which scales its weather-dependent share by the ratio of regional
' degree days in the assessment period to those in the measured period, read from SV.CIPXMLDoc.
' Every other figure is scaled linearly by days through Year_Energy.
Imports System.Xml

Partial Friend Class ORCFile

    Function Main_Heating_Fuel_Year_Energy(MeasuredEnergy As String, MeasureStartDate As String, MeasureEndDate As String, AssessStartDate As String, AssessEndDate As String) As Decimal
        ' The postcode area chosen here selects the DegreeDayRegion node that every later monthly
        ' degree-day lookup is read from.
        Dim pc As Integer = PostCodeDefinition(Address(5))
        Dim interval As TimeSpan
        Dim Measure_365_Days As Integer
        Dim SDateC, EDateC As Date
        SDateC = CDate(MeasureStartDate)
        EDateC = CDate(MeasureEndDate)
        ' The day count is taken before EDateC is moved back a day below, so the 365-day scaling
        ' uses end minus start while the degree-day lookups use the last day inside the period.
        interval = EDateC - SDateC
        Measure_365_Days = interval.Days
        Dim AssessmentSDate, Assessment_End_Date_Minus1 As Date
        AssessmentSDate = CDate(AssessStartDate)
        Assessment_End_Date_Minus1 = CDate(AssessEndDate)
        ' End dates are treated as exclusive, so stepping back one day gives the last day counted;
        ' 20 Mar becomes 19 Mar.
        EDateC = CDate(MeasureEndDate).AddDays(-1)
        Assessment_End_Date_Minus1 = CDate(AssessEndDate).AddDays(-1)
        Dim i, Start_Month, End_Month, Start_Year As Integer
        Dim Common_DD_End_Total, Common_DD_Start_Total As Decimal
        ' Several of these Strings hold numbers, and the arithmetic on them relies on implicit
        ' conversion between String and numeric types.
        Dim DD_Start_Month, Common_DD_Prev_Month_Start, DateCon_SD_Month, Common_End_Prev_Month, DD_Start_Ratio As String
        Dim DGS, DGA, End_Month_Days_c, DateCon_SDA_Month, Common_DD_End_Prev_Month, DD_End_Ratio, DD_End_Month As String
        Dim DGE, Common_DD_End_Prev_Month_Start As String
        Common_DD_End_Total = 0
        Common_DD_Start_Total = 0
        Dim xmlDoc As XmlDocument = SV.CIPXMLDoc
        Dim nsmgr As XmlNamespaceManager = XML_Functions.SetupNameSpaces(xmlDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
        Dim regionNode As XmlNode
        regionNode = xmlDoc.SelectSingleNode("//CIP:DegreeDayRegion[@CIP:PostCodeArea='" & pc & "']", nsmgr)
        'Find degree days for month and year at start of measured period
        DD_Start_Month = XML_Functions.getNodeText("CIP:Heating/CIP:Year[@CIP:value='" & SDateC.Year & "']/CIP:Month[@CIP:value='" & SDateC.Month & "']", regionNode, nsmgr)
        DGS = getDaysInMonth(SDateC)
        ' The start-month fraction includes the start day itself: a start of 10 Jan gives 31 - 10
        ' + 1 = 22 days, so 22/31 of January's degree days.
        DGA = DGS - SDateC.Day + 1
        DD_Start_Ratio = DGA / DGS
        Common_DD_Prev_Month_Start = DD_Start_Month * DD_Start_Ratio
        'Find degree days for month and year of period end
        DD_End_Month = XML_Functions.getNodeText("CIP:Heating/CIP:Year[@CIP:value='" & EDateC.Year & "']/CIP:Month[@CIP:value='" & EDateC.Month & "']", regionNode, nsmgr)
        End_Month_Days_c = getDaysInMonth(EDateC)
        ' The end-month fraction runs from the 1st to the last counted day, so an end of 19 Mar
        ' gives 19/31 of March's degree days.
        DGE = EDateC.Day
        DD_End_Ratio = DGE / End_Month_Days_c
        Common_End_Prev_Month = DD_End_Month * DD_End_Ratio
        Start_Month = SDateC.Month
        Start_Year = SDateC.Year
        ' i counts the whole months strictly between the two part months: 10 Jan to 19 Mar in one
        ' year gives 3 - 1 - 1 = 1, so only February. If the end lies more than two years later, i
        ' stays at 0 and only the two part months are summed.
        If EDateC.Year = SDateC.Year Then
            i = (EDateC.Month - SDateC.Month - 1)
            ' When the period starts and ends in one month, both part months cover that same
            ' month, so one whole month of degree days is taken off.
            If EDateC.Month = SDateC.Month Then
                ' For example 5 Jan to 14 Jan gives 27/31 + 14/31 - 31/31 = 10/31 of January,
                ' which matches days 5 to 14.
                Common_End_Prev_Month = Common_End_Prev_Month - DD_End_Month
            End If
        ElseIf EDateC.Year - SDateC.Year = 1 Then
            i = (12 + EDateC.Month - SDateC.Month - 1)
        ElseIf EDateC.Year - SDateC.Year = 2 Then
            i = (24 + EDateC.Month - SDateC.Month - 1)
        End If
        ' The month is advanced before each lookup, so the start month is skipped because its part
        ' month is already counted, and December rolls over to January of the next year.
        For End_Month = 1 To i
            If (Start_Month = 12) Then
                Start_Month = 1
                Start_Year = Start_Year + 1
            Else
                Start_Month = Start_Month + 1
            End If
            Common_DD_Start_Total = Common_DD_Start_Total + XML_Functions.getNodeText("CIP:Heating/CIP:Year[@CIP:value='" & Start_Year & "']/CIP:Month[@CIP:value='" & Start_Month & "']", regionNode, nsmgr)
        Next
        ' Whole months plus both part months give the degree days of the measured period, the
        ' divisor of the weather ratio below.
        Common_DD_Start_Total = CDec(Common_DD_Start_Total + Common_DD_Prev_Month_Start + Common_End_Prev_Month)

        'Find degree days for month and year at start of assessment period
        DateCon_SD_Month = XML_Functions.getNodeText("CIP:Heating/CIP:Year[@CIP:value='" & AssessmentSDate.Year & "']/CIP:Month[@CIP:value='" & AssessmentSDate.Month & "']", regionNode, nsmgr)
        ' The assessment period is prorated the same way, with the assessment end date also
        ' treated as exclusive.
        DGS = getDaysInMonth(AssessmentSDate)
        DGA = DGS - AssessmentSDate.Day + 1
        DD_Start_Ratio = DGA / DGS
        Common_DD_End_Prev_Month_Start = DateCon_SD_Month * DD_Start_Ratio
        'Find degree days for month and year of the previous period end
        DateCon_SDA_Month = XML_Functions.getNodeText("CIP:Heating/CIP:Year[@CIP:value='" & Assessment_End_Date_Minus1.Year & "']/CIP:Month[@CIP:value='" & Assessment_End_Date_Minus1.Month & "']", regionNode, nsmgr)
        DGS = getDaysInMonth(Assessment_End_Date_Minus1)
        DGA = Assessment_End_Date_Minus1.Day
        DD_End_Ratio = DGA / DGS
        Common_DD_End_Prev_Month = DateCon_SDA_Month * DD_End_Ratio
        Start_Month = AssessmentSDate.Month
        Start_Year = AssessmentSDate.Year
        If Assessment_End_Date_Minus1.Year = AssessmentSDate.Year Then
            i = (Assessment_End_Date_Minus1.Month - AssessmentSDate.Month - 1)
            If Assessment_End_Date_Minus1.Month = AssessmentSDate.Month Then
                Common_DD_End_Prev_Month = Common_DD_End_Prev_Month - DateCon_SDA_Month
            End If
        ElseIf Assessment_End_Date_Minus1.Year > AssessmentSDate.Year Then
            i = (12 + Assessment_End_Date_Minus1.Month - AssessmentSDate.Month - 1)
        End If
        For End_Month = 1 To i
            If (Start_Month = 12) Then
                Start_Month = 1
                Start_Year = Start_Year + 1
            Else
                Start_Month = Start_Month + 1
            End If
            Common_DD_End_Total = Common_DD_End_Total + XML_Functions.getNodeText("CIP:Heating/CIP:Year[@CIP:value='" & Start_Year & "']/CIP:Month[@CIP:value='" & Start_Month & "']", regionNode, nsmgr)
        Next
        ' Degree days of the assessment period, the numerator of the weather ratio.
        Common_DD_End_Total = CDec(Common_DD_End_Total + Common_DD_End_Prev_Month_Start + Common_DD_End_Prev_Month)

        Dim BenchmarkPercentage As Single
        ' The benchmark is looked up by MainBenchmark anywhere in the document, not within the
        ' region node, and gives the share of energy treated as weather dependent.
        BenchmarkPercentage = CType(XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & MainBenchmark & "']/CIP:PercentOfFossilThermalBenchmarkProRatedToIndex", xmlDoc, nsmgr), Single)

        ' The non-weather share is scaled by days and the weather share by degree days: 12000 kWh
        ' over 365 days with a share of 0.6 and a degree-day ratio of 1.1 gives 4800 + 7920 =
        ' 12720.
        Main_Heating_Fuel_Year_Energy = Math.Round(CDec(MeasuredEnergy * (1 - BenchmarkPercentage) * 365 / Measure_365_Days) + CDec(BenchmarkPercentage * MeasuredEnergy * (Common_DD_End_Total / Common_DD_Start_Total)), 2)
        ' Formatting to two decimal places and converting back fixes the result at two decimals.
        Return CDec(Format(Main_Heating_Fuel_Year_Energy, "#################.00"))
    End Function
    ''' <summary>
    ''' Scales a total linearly to 365 days: 1000 kWh over 200 days gives 1000 * 365 / 200 =
    ''' 1825.00. Equal start and end dates give zero days, which makes the quotient non-finite, so
    ''' CDec raises an error.
    ''' </summary>
    Function Year_Energy(TotalEnergy As String, StartDate As String, EndDate As String) As Decimal
        Dim interval As TimeSpan
        Dim Measured_tot_days As Integer
        Dim SDateC, EDateC As Date
        SDateC = CDate(StartDate)
        EDateC = CDate(EndDate)
        interval = EDateC - SDateC
        Measured_tot_days = interval.Days
        Year_Energy = Math.Round(CDec(TotalEnergy * 365 / Measured_tot_days), 2)

        Return CDec(Format(Year_Energy, "#################.00"))
    End Function
    ''' <summary>
    ''' Fills YearConsumption for slots 0 to 11, with a missing reading giving 0, and sets
    ''' YearThermalConsumption.
    ''' </summary>
    Sub Calc365EnergyData()
        Dim MainFuelID As Integer = ConversionFactors.FindIDfromName(MainHeatingFuel)
        For i As Integer = 0 To 11
            ' Only the slot matching the main heating fuel uses degree-day correction; every other
            ' slot is scaled by days alone.
            If i = MainFuelID Then
                If FuelConsumption(i).HasValue Then
                    YearConsumption(i) = Main_Heating_Fuel_Year_Energy(FuelConsumption(i), FuelStartDate(i), FuelEndDate(i), AssessmentStartDate, AssessmentEndDate)
                Else
                    YearConsumption(i) = 0
                End If
            Else
                If FuelConsumption(i).HasValue Then
                    YearConsumption(i) = Year_Energy(FuelConsumption(i), FuelStartDate(i), FuelEndDate(i))
                Else
                    YearConsumption(i) = 0
                End If
            End If
        Next
        'Electric Thermal Consumption
        If ThermalConsumption.HasValue Then
            ' When electric heating is not metered, the stored thermal consumption is replaced by
            ' slot 0 consumption times the default factor, so a value entered earlier is
            ' overwritten before being annualised.
            If Not LoadModule.ActiveFile.ElectricHeatingMetered Then
                ThermalConsumption = Decimal.Round(FuelConsumption(0).Value * GetCatDefaultDDValue(True), 2)
            End If
            YearThermalConsumption = Year_Energy(ThermalConsumption, ThermalStartDate, ThermalEndDate)
        Else
            YearThermalConsumption = 0
        End If
    End Sub
    ''' <summary>
    ''' Produces the sub-metered totals, each slot's annual use net of sub-meters, and the gross
    ''' total of all slots.
    ''' </summary>
    Sub Add_Energy()
        Dim fc As Integer
        ' The totals are reset first so that repeated calls do not add onto earlier results.
        TotalSEDE = 0
        TotalSEDNE = 0
        Rel365Elec = 0
        Rel365NonElec = 0
        Total_kWh = 0
        ' Slot 0 sub-meter figures go into TotalSEDE, which is later taken off slot 0's annual
        ' use.
        If Sp1Consumption(0).HasValue Then
            TotalSEDE += Year_Energy(Sp1Consumption(0), Sp1StartDate(0), Sp1EndDate(0))
        End If
        If Sp2Consumption(0).HasValue Then
            TotalSEDE += Year_Energy(Sp2Consumption(0), Sp2StartDate(0), Sp2EndDate(0))
        End If
        If Sp3Consumption(0).HasValue Then
            TotalSEDE += Year_Energy(Sp3Consumption(0), Sp3StartDate(0), Sp3EndDate(0))
        End If
        If Sp4Consumption(0).HasValue Then
            TotalSEDE += Year_Energy(Sp4Consumption(0), Sp4StartDate(0), Sp4EndDate(0))
        End If
        If Sp5Consumption(0).HasValue Then
            TotalSEDE += Year_Energy(Sp5Consumption(0), Sp5StartDate(0), Sp5EndDate(0))
        End If
        ' Slots 1 to 11 are pooled into one total, so per-slot subtraction below has to recompute
        ' each slot's sub-meter figures.
        For fc = 1 To 11
            If Sp1Consumption(fc).HasValue Then
                TotalSEDNE += Year_Energy(Sp1Consumption(fc), Sp1StartDate(fc), Sp1EndDate(fc))
            End If
            If Sp2Consumption(fc).HasValue Then
                TotalSEDNE += Year_Energy(Sp2Consumption(fc), Sp2StartDate(fc), Sp2EndDate(fc))
            End If
            If Sp3Consumption(fc).HasValue Then
                TotalSEDNE += Year_Energy(Sp3Consumption(fc), Sp3StartDate(fc), Sp3EndDate(fc))
            End If
            If Sp4Consumption(fc).HasValue Then
                TotalSEDNE += Year_Energy(Sp4Consumption(fc), Sp4StartDate(fc), Sp4EndDate(fc))
            End If
            If Sp5Consumption(fc).HasValue Then
                TotalSEDNE += Year_Energy(Sp5Consumption(fc), Sp5StartDate(fc), Sp5EndDate(fc))
            End If
        Next

        'assorted calculations for file energy data
        Calc365EnergyData()

        ' YearConsumption is filled by the Calc365EnergyData call above, so that call must come
        ' before these steps.
        If FuelConsumption(0).HasValue Then
            Rel365Elec = YearConsumption(0)
            Rel365Elec -= TotalSEDE
            Relevant365Energy(0) = Rel365Elec
            ' Total_kWh adds gross annual use, before sub-meters are taken off.
            Total_kWh += YearConsumption(0)
        Else
            Relevant365Energy(0) = 0
        End If
        For fc = 1 To 11
            If FuelConsumption(fc).HasValue Then
                Relevant365Energy(fc) = YearConsumption(fc)
                ' Sub-meters on a slot with no fuel reading are counted in TotalSEDNE but never
                ' subtracted from any slot.
                If Sp1Consumption(fc).HasValue Then
                    Relevant365Energy(fc) -= Year_Energy(Sp1Consumption(fc), Sp1StartDate(fc), Sp1EndDate(fc))
                End If
                If Sp2Consumption(fc).HasValue Then
                    Relevant365Energy(fc) -= Year_Energy(Sp2Consumption(fc), Sp2StartDate(fc), Sp2EndDate(fc))
                End If
                If Sp3Consumption(fc).HasValue Then
                    Relevant365Energy(fc) -= Year_Energy(Sp3Consumption(fc), Sp3StartDate(fc), Sp3EndDate(fc))
                End If
                If Sp4Consumption(fc).HasValue Then
                    Relevant365Energy(fc) -= Year_Energy(Sp4Consumption(fc), Sp4StartDate(fc), Sp4EndDate(fc))
                End If
                If Sp5Consumption(fc).HasValue Then
                    Relevant365Energy(fc) -= Year_Energy(Sp5Consumption(fc), Sp5StartDate(fc), Sp5EndDate(fc))
                End If
                ' Rel365NonElec sums the net figures of slots 1 to 11 only.
                Rel365NonElec += Relevant365Energy(fc)
                Total_kWh += YearConsumption(fc)
            Else
                Relevant365Energy(fc) = 0
            End If
        Next

    End Sub

End Class
