' Computes renewable (OSR) shares and CO2, plus per-group separable energy totals, for the
' ORCFile. Calc_OSR_365 zeroes the OSR totals and runs Calc_A_OSR_365 once per OSRGeneration
' entry. It then turns those totals into percentages against Rel365Elec and Rel365NonElec.
' CalcTotalsForTT fills five slots of the SeparableEnergy arrays, one per Sp1 to Sp5 group, with
' consumption index 0 counted as electricity and indices 1 to 11 summed as thermal. Each value is
' weighted by Year_Energy over its start and end dates, and CO2 is value times factor divided by
' 1000.
Partial Friend Class ORCFile
#Region "Sure365 OSR Fields"

#End Region

#Region "Arrays, fields and counters needed for table 3,5,6"

#End Region

#Region "Renewables OSR fields"

#End Region

#Region "365 Fields by Screen Number"

#Region "Screen 5 Fields, each arry dimensioned to 11"
#End Region
#End Region
#Region "OSR Above the 365 variables"

#Region "Calculated Fields"

#End Region
#End Region

#Region "Calculations"
    Public Sub Calc_OSR_365(ByVal TempFactors As ListFuelData)
        ' The outputs are reset before the null check, so with no OSRGeneration they stay zero and
        ' the OSR totals keep their previous values.
        RenewablesElectrical = 0
        RenewablesFuelThermal = 0
        RenewablesCO2(0) = 0
        If IsNothing(OSRGeneration) Then
            Exit Sub
        Else
            ' Zeroed before the per-entry loop so each run starts from zero.
            TEOSR = 0
            THOSR = 0
            TCOSR = 0
            TECO2OSR = 0
            TH_MHF_CO2OSR = 0
            TH_Gas_CO2OSR = 0
            TCCO2OSR = 0
            For OSRCount As Integer = 0 To OSRGeneration.Length - 1
                Calc_A_OSR_365(OSRCount, TempFactors)
            Next
        End If
        ' The guard avoids dividing by zero when both are zero. Example: Rel365Elec 300 and TEOSR
        ' 100 give 100 * 100 / 400 = 25.00.
        If Rel365Elec + TEOSR > 0 Then RenewablesElectrical += RoundWithNullCheck((100 * (TEOSR / (Rel365Elec + TEOSR))), 2)
        ' Heat and cooling OSR count together. Example: Rel365NonElec 150, THOSR 30 and TCOSR 20
        ' give 100 * 50 / 200 = 25.0.
        If Rel365NonElec + THOSR + TCOSR > 0 Then RenewablesFuelThermal += RoundWithNullCheck(100 * ((THOSR + TCOSR) / ((Rel365NonElec + THOSR) + TCOSR)), 1)
        ' The four CO2 totals are summed and divided by 1000, so 1500 + 500 + 0 + 250 gives 2.25.
        RenewablesCO2(0) += ((TECO2OSR + TH_MHF_CO2OSR) + TH_Gas_CO2OSR + TCCO2OSR) / 1000
        ' The electrical share is rounded twice, first to 2 places and then to 1, so 100/3 becomes
        ' 33.33 and then 33.3.
        RenewablesElectrical = RoundWithNullCheck(RenewablesElectrical, 1)
        RenewablesFuelThermal = RoundWithNullCheck(RenewablesFuelThermal, 1)
        ' Int drops the fraction toward negative infinity, so 2.25 becomes 2.
        RenewablesCO2(0) = Int(RenewablesCO2(0))
    End Sub

    Public Sub CalcTotalsForTT()
        ' All five slots are cleared first because the thermal and CO2 sums below add with +=.
        For ArrayCounter As Integer = 0 To 4
            SeparableEnergy_Electricity(ArrayCounter) = 0
            SeparableEnergy_Thermal(ArrayCounter) = 0
            SeparableEnergy_CO2(ArrayCounter) = 0
        Next

        Dim weightedValue As Decimal
        ' Index 0 is electricity and always uses ConversionFactors(0); a Nothing entry leaves slot
        ' 0 at zero.
        If Sp1Consumption(0) IsNot Nothing Then
            weightedValue = Year_Energy(Sp1Consumption(0), Sp1StartDate(0), Sp1EndDate(0))
            SeparableEnergy_Electricity(0) = weightedValue
            SeparableEnergy_CO2(0) = (weightedValue * ConversionFactors(0)) / 1000
        End If

        ' Indices 1 to 11 each use their own factor. A weighted 2000 with factor 0.2 adds 2000 to
        ' thermal and 0.4 to CO2.
        For Sp1Index As Integer = 1 To 11
            If Sp1Consumption(Sp1Index) Is Nothing = False Then
                weightedValue = Year_Energy(Sp1Consumption(Sp1Index), Sp1StartDate(Sp1Index), Sp1EndDate(Sp1Index))
                SeparableEnergy_Thermal(0) += weightedValue
                SeparableEnergy_CO2(0) += (weightedValue * ConversionFactors(Sp1Index)) / 1000
            End If
        Next

        ' Same pattern for group 2 into slot 1, and so on through group 5.
        If Sp2Consumption(0) IsNot Nothing Then
            weightedValue = Year_Energy(Sp2Consumption(0), Sp2StartDate(0), Sp2EndDate(0))
            SeparableEnergy_Electricity(1) = weightedValue
            SeparableEnergy_CO2(1) = (weightedValue * ConversionFactors(0)) / 1000
        End If

        For Sp2Index As Integer = 1 To 11
            If Sp2Consumption(Sp2Index) Is Nothing = False Then
                weightedValue = Year_Energy(Sp2Consumption(Sp2Index), Sp2StartDate(Sp2Index), Sp2EndDate(Sp2Index))
                SeparableEnergy_Thermal(1) += weightedValue
                SeparableEnergy_CO2(1) += (weightedValue * ConversionFactors(Sp2Index)) / 1000
            End If
        Next

        If Sp3Consumption(0) IsNot Nothing Then
            weightedValue = Year_Energy(Sp3Consumption(0), Sp3StartDate(0), Sp3EndDate(0))
            SeparableEnergy_Electricity(2) = weightedValue
            SeparableEnergy_CO2(2) = (weightedValue * ConversionFactors(0)) / 1000
        End If

        For Sp3Index As Integer = 1 To 11
            If Sp3Consumption(Sp3Index) Is Nothing = False Then
                weightedValue = Year_Energy(Sp3Consumption(Sp3Index), Sp3StartDate(Sp3Index), Sp3EndDate(Sp3Index))
                SeparableEnergy_Thermal(2) += weightedValue
                SeparableEnergy_CO2(2) += (weightedValue * ConversionFactors(Sp3Index)) / 1000
            End If
        Next

        If Sp4Consumption(0) IsNot Nothing Then
            weightedValue = Year_Energy(Sp4Consumption(0), Sp4StartDate(0), Sp4EndDate(0))
            SeparableEnergy_Electricity(3) = weightedValue
            SeparableEnergy_CO2(3) = (weightedValue * ConversionFactors(0)) / 1000
        End If

        For Sp4Index As Integer = 1 To 11
            If Sp4Consumption(Sp4Index) Is Nothing = False Then
                weightedValue = Year_Energy(Sp4Consumption(Sp4Index), Sp4StartDate(Sp4Index), Sp4EndDate(Sp4Index))
                SeparableEnergy_Thermal(3) += weightedValue
                SeparableEnergy_CO2(3) += (weightedValue * ConversionFactors(Sp4Index)) / 1000
            End If
        Next

        ' The consumption, date and ConversionFactors arrays must hold indices 0 to 11 for these
        ' loops.
        If Sp5Consumption(0) IsNot Nothing Then
            weightedValue = Year_Energy(Sp5Consumption(0), Sp5StartDate(0), Sp5EndDate(0))
            SeparableEnergy_Electricity(4) = weightedValue
            SeparableEnergy_CO2(4) = (weightedValue * ConversionFactors(0)) / 1000
        End If

        For Sp5Index As Integer = 1 To 11
            If Sp5Consumption(Sp5Index) Is Nothing = False Then
                weightedValue = Year_Energy(Sp5Consumption(Sp5Index), Sp5StartDate(Sp5Index), Sp5EndDate(Sp5Index))
                SeparableEnergy_Thermal(4) += weightedValue
                SeparableEnergy_CO2(4) += (weightedValue * ConversionFactors(Sp5Index)) / 1000
            End If
        Next
    End Sub

#End Region
End Class
