' XML section writers and calculation helpers for the certificate record. The writers read this
' object's fields and append balanced CEPC elements to a shared XmlTextWriter, so they can be
' called one after another inside an open document; WriteXMLFooter then closes the document and
' flushes it. Calc_TUFA fills TUFA, which both DisplayCertificateXML and AdvisoryReportXML write
' as Floor-Area, so it must run before them for that element to appear. Find_DD turns consumption
' into degree-day-adjusted figures by calling Find_LDD, which sums monthly heating degree days for
' the region taken from the postcode in Address(5).
Imports System.Xml

Partial Friend Class ORCFile

#Region "Reporting and Calculation Functions"
    ''' <summary>
    ''' Insurance-Details is optional: it is written only when insurer, policy number, both dates
    ''' and the limit are all set and InsuranceGiven is True; otherwise nothing is emitted.
    ''' </summary>
    Private Sub InsuranceDetailsXML(writer As XmlTextWriter)
        Dim hasInsurance As Boolean = False
        If INSInsurer <> "" And INSPolicyNo <> "" And INSEffective IsNot Nothing And INSExpiry IsNot Nothing And INSPILimit IsNot Nothing Then
            hasInsurance = True
        End If
        If hasInsurance And InsuranceGiven = True Then
            writer.WriteStartElement("CEPC:Insurance-Details")
            writer.WriteElementString("CEPC:Insurer", INSInsurer)
            writer.WriteElementString("CEPC:Policy-No", INSPolicyNo)
            ' Format gives year-month-day with zero-padded month and day, as the XML date fields
            ' use.
            writer.WriteElementString("CEPC:Effective-Date", Format(INSEffective, "yyyy-MM-dd"))
            writer.WriteElementString("CEPC:Expiry-Date", Format(INSExpiry, "yyyy-MM-dd"))
            writer.WriteElementString("CEPC:PI-Limit", INSPILimit.Value)
            writer.WriteEndElement() 'end Insurance Details
        End If
    End Sub

    ''' <summary>
    ''' Builds Display-Certificate in a fixed order: annual energy summary, status fields, this
    ''' assessment, up to two previous-year assessments, then technical information.
    ''' </summary>
    Private Sub DisplayCertificateXML(writer As XmlTextWriter)
        writer.WriteStartElement("CEPC:Display-Certificate")
        writer.WriteStartElement("CEPC:DEC-Annual-Energy-Summary")
        ' The six summary elements are always written. Each falls back to 0 when its value is
        ' missing or when DECStatus is 2. If DECStatus is Nothing, the lifted comparison gives
        ' Nothing, which If treats as False, so zeros are written in that case too.
        If (DECStatus <> 2) AndAlso (Me.AnnualEnergyUseFuelElectrical IsNot Nothing) Then
            writer.WriteElementString("CEPC:Annual-Energy-Use-Electrical", Me.AnnualEnergyUseFuelElectrical.Value)
        Else
            writer.WriteElementString("CEPC:Annual-Energy-Use-Electrical", 0)
        End If
        If (DECStatus <> 2) AndAlso (Me.AnnualEnergyUseFuelThermal IsNot Nothing) Then
            writer.WriteElementString("CEPC:Annual-Energy-Use-Fuel-Thermal", Me.AnnualEnergyUseFuelThermal.Value)
        Else
            writer.WriteElementString("CEPC:Annual-Energy-Use-Fuel-Thermal", 0)
        End If
        If (DECStatus <> 2) AndAlso (Me.RenewablesFuelThermal IsNot Nothing) Then
            writer.WriteElementString("CEPC:Renewables-Fuel-Thermal", Me.RenewablesFuelThermal.Value)
        Else
            writer.WriteElementString("CEPC:Renewables-Fuel-Thermal", 0)
        End If
        If (DECStatus <> 2) AndAlso (Me.RenewablesElectrical IsNot Nothing) Then
            writer.WriteElementString("CEPC:Renewables-Electrical", Me.RenewablesElectrical.Value)
        Else
            writer.WriteElementString("CEPC:Renewables-Electrical", 0)
        End If
        If (DECStatus <> 2) AndAlso (Me.TypicalThermalUse IsNot Nothing) Then
            writer.WriteElementString("CEPC:Typical-Thermal-Use", Me.TypicalThermalUse.Value)
        Else
            writer.WriteElementString("CEPC:Typical-Thermal-Use", 0)
        End If
        If (DECStatus <> 2) AndAlso (Me.TypicalElectricalUse IsNot Nothing) Then
            writer.WriteElementString("CEPC:Typical-Electrical-Use", Me.TypicalElectricalUse.Value)
        Else
            writer.WriteElementString("CEPC:Typical-Electrical-Use", 0)
        End If
        'end DEC Annual Energy Summary
        writer.WriteEndElement()

        ' Status, reason type and related-party disclosure come after the summary element closes
        ' and are written only when set, with no zero fallback.
        If (Me.DECStatus IsNot Nothing) Then
            writer.WriteElementString("CEPC:DEC-Status", Me.DECStatus.Value)
        End If
        If (Me.DECTransactionTypeNum IsNot Nothing) Then
            writer.WriteElementString("CEPC:Reason-Type", Me.DECTransactionTypeNum.Value)
        End If
        If (Me.DECRPDNum IsNot Nothing) Then
            writer.WriteElementString("CEPC:DEC-Related-Party-Disclosure", Me.DECRPDNum.Value)
        End If

        ' Index 0 of the per-year arrays holds this assessment, and indexes 1 and 2 hold earlier
        ' years. Here the nominated date and Renewables-CO2 are left out when missing, while
        ' rating and the two CO2 figures default to 0.
        writer.WriteStartElement("CEPC:This-Assessment")
        If (Me.NominatedDate(0) IsNot Nothing) Then
            writer.WriteElementString("CEPC:Nominated-Date", Format(Me.NominatedDate(0), "yyyy-MM-dd"))
        End If
        If (Me.EnergyRating(0) IsNot Nothing) Then
            writer.WriteElementString("CEPC:Energy-Rating", Me.EnergyRating(0).Value)
        Else
            writer.WriteElementString("CEPC:Energy-Rating", 0)
        End If
        If (Me.ElectricityCO2(0) IsNot Nothing) Then
            writer.WriteElementString("CEPC:Electricity-CO2", Me.ElectricityCO2(0).Value)
        Else
            writer.WriteElementString("CEPC:Electricity-CO2", 0)
        End If
        If (Me.HeatingCO2(0) IsNot Nothing) Then
            writer.WriteElementString("CEPC:Heating-CO2", Me.HeatingCO2(0).Value)
        Else
            writer.WriteElementString("CEPC:Heating-CO2", 0)
        End If
        If (Me.RenewablesCO2(0) IsNot Nothing) Then
            writer.WriteElementString("CEPC:Renewables-CO2", Me.RenewablesCO2(0).Value)
        End If
        'end Current assessment
        writer.WriteEndElement()

        ' Earlier years are skipped whenever DECStatus is 2 or Nothing. Each year also needs its
        ' HavePrev flag and all four core values; if any is missing, the whole YearN element is
        ' omitted rather than zero-filled.
        If (Me.DECStatus <> 2) Then
            If HavePrev1 Then
                If (Me.NominatedDate(1) IsNot Nothing) AndAlso (Me.EnergyRating(1) IsNot Nothing) AndAlso (Me.ElectricityCO2(1) IsNot Nothing) AndAlso (Me.HeatingCO2(1) IsNot Nothing) Then

                    writer.WriteStartElement("CEPC:Year1-Assessment")
                    writer.WriteElementString("CEPC:Nominated-Date", Format(Me.NominatedDate(1), "yyyy-MM-dd"))
                    ' Convert.ToInt32 makes earlier-year figures whole numbers, rounding halves to
                    ' even for fractional values (72.5 gives 72, 73.5 gives 74). This-year values
                    ' above are written as stored.
                    writer.WriteElementString("CEPC:Energy-Rating", Convert.ToInt32(Me.EnergyRating(1).Value))
                    writer.WriteElementString("CEPC:Electricity-CO2", Convert.ToInt32(Me.ElectricityCO2(1).Value))
                    writer.WriteElementString("CEPC:Heating-CO2", Convert.ToInt32(Me.HeatingCO2(1).Value))
                    If (Me.RenewablesCO2(1) IsNot Nothing) Then
                        writer.WriteElementString("CEPC:Renewables-CO2", Convert.ToInt32(Me.RenewablesCO2(1).Value))
                    End If
                    'end year1 Assessment
                    writer.WriteEndElement()

                End If
            End If
            If HavePrev2 Then
                If (Me.NominatedDate(2) IsNot Nothing) AndAlso (Me.EnergyRating(2) IsNot Nothing) AndAlso (Me.ElectricityCO2(2) IsNot Nothing) AndAlso (Me.HeatingCO2(2) IsNot Nothing) Then

                    writer.WriteStartElement("CEPC:Year2-Assessment")
                    writer.WriteElementString("CEPC:Nominated-Date", Format(Me.NominatedDate(2), "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Energy-Rating", Convert.ToInt32(Me.EnergyRating(2).Value))
                    writer.WriteElementString("CEPC:Electricity-CO2", Convert.ToInt32(Me.ElectricityCO2(2).Value))
                    writer.WriteElementString("CEPC:Heating-CO2", Convert.ToInt32(Me.HeatingCO2(2).Value))
                    If (Me.RenewablesCO2(2) IsNot Nothing) Then
                        writer.WriteElementString("CEPC:Renewables-CO2", Convert.ToInt32(Me.RenewablesCO2(2).Value))
                    End If
                    'end year2 Assessment
                    writer.WriteEndElement()

                End If
            End If
        End If

        ' Maps the short fuel names to their output wording; any other value passes through
        ' unchanged. AdvisoryReportXML repeats the same mapping, so the two must be kept in step.
        Dim fuel = Me.MainHeatingFuel
        If Me.MainHeatingFuel = "Electricity" Then
            fuel = "Grid Supplied Electricity"
        ElseIf Me.MainHeatingFuel = "Gas" Then
            fuel = "Natural Gas"
        ElseIf Me.MainHeatingFuel = "Smokeless Fuel" Then
            fuel = "Smokeless Fuel (inc Coke)"
        End If

        writer.WriteStartElement("CEPC:Technical-Information")
        ' The test is on MainHeatingFuel rather than fuel, but fuel can only be Nothing when
        ' MainHeatingFuel is Nothing.
        If (Me.MainHeatingFuel IsNot Nothing) Then
            writer.WriteElementString("CEPC:Main-Heating-Fuel", fuel)
        End If
        If (Me.OtherFuelDescription IsNot Nothing) Then
            writer.WriteElementString("CEPC:Other-Fuel-Description", Me.OtherFuelDescription)
        End If
        If (Me.BuildingEnvironment IsNot Nothing) Then
            writer.WriteElementString("CEPC:Building-Environment", Me.BuildingEnvironment)
        End If
        If (Me.TUFA IsNot Nothing) Then
            writer.WriteElementString("CEPC:Floor-Area", Me.TUFA.Value)
        End If
        ' Anything other than True writes 0, so the element is always present.
        If Me.ElectricHeatingMetered = True Then
            writer.WriteElementString("CEPC:Separately-Metered-Electric-Heating", 1)
        Else
            writer.WriteElementString("CEPC:Separately-Metered-Electric-Heating", 0)
        End If
        'end Technical information
        writer.WriteEndElement()

        ' end Display Certificate
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Each row of SelectID becomes one AR-Question-Answer. Element 0 is the question code and
    ''' elements 1 onward are answer codes, each in its own Answer with fixed text "None". A row {Q,
    ''' A1, A3} gives one question and two answers; a one-element row gives none.
    ''' </summary>
    Private Sub ARQuestionsXML(writer As XmlTextWriter)
        writer.WriteStartElement("CEPC:AR-Questions")
        For iQ = 0 To Me.SelectID.Length - 1
            writer.WriteStartElement("CEPC:AR-Question-Answer")
            writer.WriteStartElement("CEPC:Question-Code")
            writer.WriteElementString("CEPC:Question-Code-Number", Me.SelectID(iQ)(0))
            writer.WriteEndElement()
            For iA = 1 To Me.SelectID(iQ).Length - 1
                writer.WriteStartElement("CEPC:Answer")
                writer.WriteElementString("CEPC:Answer", "None")
                writer.WriteStartElement("CEPC:Answer-Code")
                writer.WriteElementString("CEPC:Answer-Code-Number", Me.SelectID(iQ)(iA))
                writer.WriteEndElement()
                'end Answer
                writer.WriteEndElement()
            Next
            'end AR Question-Answer
            writer.WriteEndElement()
        Next
        'end AR Questions
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Builds Advisory-Report: recommendations grouped by payback, technical information, then
    ''' exactly three site services.
    ''' </summary>
    Private Sub AdvisoryReportXML(writer As XmlTextWriter)
        writer.WriteStartElement("CEPC:Advisory-Report")

        'Short Recs
        Dim hasRecs = False
        ' hasRecs becomes True if any entry in any of the four lists is non-empty. Nothing
        ' compares equal to "" in VB, so Nothing entries do not count. With no entries,
        ' AR-Recommendations is omitted entirely.
        Dim iE As Integer
        For iE = 0 To Me.LowRecs.Length - 1
            If Me.LowRecs(iE) <> "" Then
                hasRecs = True
            End If
        Next
        For iE = 0 To Me.MedRecs.Length - 1
            If Me.MedRecs(iE) <> "" Then
                hasRecs = True
            End If
        Next
        For iE = 0 To Me.HighRecs.Length - 1
            If Me.HighRecs(iE) <> "" Then
                hasRecs = True
            End If
        Next
        For iE = 0 To Me.ARRecs.Length - 1
            If Me.ARRecs(iE) <> "" Then
                hasRecs = True
            End If
        Next
        If hasRecs = True Then
            writer.WriteStartElement("CEPC:AR-Recommendations")
            'Short
            Dim lmt = Me.LowRecs.Length
            ' Each group is capped (short 15, medium 10, long 5, other 10), and entries past the
            ' cap are not written. For example, 18 short entries write indexes 0 to 14.
            If lmt > 15 Then lmt = 15
            For iE = 0 To lmt - 1
                ' Short, medium and long groups skip only Nothing entries, so an empty string is
                ' still written as a recommendation.
                If Me.LowRecs.Length > 0 Then
                    If Me.LowRecs(iE) IsNot Nothing Then
                        ' The separator comment is tied to index 0, so a group whose first entry
                        ' is Nothing gets no comment.
                        If iE = 0 Then writer.WriteComment("CEPC:Short Paybacks")
                        writer.WriteStartElement("CEPC:Short-Payback")
                        ' LowCode is read by the same index outside the Try, so it must be at
                        ' least as long as the part of LowRecs that is written.
                        writer.WriteElementString("CEPC:Recommendation-Code", Me.LowCode(iE))

                        writer.WriteElementString("CEPC:Recommendation", Me.LowRecs(iE))
                        ' ToUpper runs before anything is written, so a missing or out-of-range
                        ' impact throws before output and is swallowed. The recommendation then
                        ' simply lacks CO2-Impact.
                        Try
                            writer.WriteElementString("CEPC:CO2-Impact", Me.LowImpact(iE).ToUpper)
                        Catch ex As Exception

                        End Try

                        'end Shortterm recommendation
                        writer.WriteEndElement()
                    End If
                End If
            Next
            'Medium
            lmt = Me.MedRecs.Length
            ' Medium group: same rules as the short group, with a cap of 10 and MedCode read by
            ' the same index.
            If lmt > 10 Then lmt = 10
            For iE = 0 To lmt - 1
                If Me.MedRecs.Length > 0 Then
                    If Me.MedRecs(iE) IsNot Nothing Then
                        If iE = 0 Then writer.WriteComment("CEPC:Medium Paybacks")
                        writer.WriteStartElement("CEPC:Medium-Payback")
                        writer.WriteElementString("CEPC:Recommendation-Code", Me.MedCode(iE))

                        writer.WriteElementString("CEPC:Recommendation", Me.MedRecs(iE))
                        Try
                            writer.WriteElementString("CEPC:CO2-Impact", Me.MedImpact(iE).ToUpper)
                        Catch ex As Exception

                        End Try

                        'end Mediumterm recommendation
                        writer.WriteEndElement()
                    End If
                End If
            Next
            'Long
            lmt = Me.HighRecs.Length
            ' Long group: same rules, with a cap of 5 and HighCode read by the same index.
            If lmt > 5 Then lmt = 5
            For iE = 0 To lmt - 1
                If Me.HighRecs.Length > 0 Then
                    If Me.HighRecs(iE) IsNot Nothing Then
                        If iE = 0 Then writer.WriteComment("CEPC:Long Paybacks")
                        writer.WriteStartElement("CEPC:Long-Payback")
                        writer.WriteElementString("CEPC:Recommendation-Code", Me.HighCode(iE))

                        writer.WriteElementString("CEPC:Recommendation", Me.HighRecs(iE))
                        Try
                            writer.WriteElementString("CEPC:CO2-Impact", Me.HighImpact(iE).ToUpper)
                        Catch ex As Exception

                        End Try

                        'end Longterm recommendation
                        writer.WriteEndElement()
                    End If
                End If
            Next
            'Additional Recs
            lmt = Me.ARRecs.Length
            If lmt > 10 Then lmt = 10
            For iE = 0 To lmt - 1
                ' The Other group also skips empty strings, and its code is always "None". With
                ' And, both sides are evaluated, which is harmless here because lmt is zero for an
                ' empty array.
                If Me.ARRecs.Length > 0 And Me.ARRecs(iE) <> "" Then
                    If Me.ARRecs(iE) IsNot Nothing Then
                        If iE = 0 Then writer.WriteComment("CEPC:Other Paybacks")
                        writer.WriteStartElement("CEPC:Other-Payback")
                        writer.WriteElementString("CEPC:Recommendation-Code", "None")
                        writer.WriteElementString("CEPC:Recommendation", Me.ARRecs(iE))
                        Try
                            writer.WriteElementString("CEPC:CO2-Impact", Me.ARImpact(iE).ToUpper)
                        Catch ex As Exception

                        End Try
                        'end Other recommendation
                        writer.WriteEndElement()
                    End If
                End If
            Next

            ' Closes AR-Recommendations, which is opened only inside this If.
            writer.WriteEndElement()
        End If

        ' Same fuel-name mapping as in DisplayCertificateXML.
        Dim fuel = Me.MainHeatingFuel
        If Me.MainHeatingFuel = "Electricity" Then
            fuel = "Grid Supplied Electricity"
        ElseIf Me.MainHeatingFuel = "Gas" Then
            fuel = "Natural Gas"
        ElseIf Me.MainHeatingFuel = "Smokeless Fuel" Then
            fuel = "Smokeless Fuel (inc Coke)"
        End If

        'Technical Info for AR
        writer.WriteStartElement("CEPC:Technical-Information")
        If (Me.MainHeatingFuel IsNot Nothing) Then
            writer.WriteElementString("CEPC:Main-Heating-Fuel", fuel)
        End If
        If (Me.OtherFuelDescription IsNot Nothing) Then
            writer.WriteElementString("CEPC:Other-Fuel-Description", Me.OtherFuelDescription)
        End If
        If (Me.BuildingEnvironment IsNot Nothing) Then
            writer.WriteElementString("CEPC:Building-Environment", Me.BuildingEnvironment)
        End If
        If (Me.TUFA IsNot Nothing) Then
            writer.WriteElementString("CEPC:Floor-Area", Me.TUFA.Value)
        End If
        ' Renewable sources and special energy uses appear only when non-empty. Nothing compared
        ' with "" is False in VB, so a Nothing value fails the second test as well.
        If ((Me.OSRUsed IsNot Nothing) And (Me.OSRUsed <> "")) Then
            writer.WriteElementString("CEPC:Renewable-Sources", Me.OSRUsed)
        End If
        If ((Me.ARSpecialsArea IsNot Nothing) And (Me.ARSpecialsArea <> "")) Then
            writer.WriteElementString("CEPC:Special-Energy-Uses", Me.ARSpecialsArea)
        End If
        writer.WriteEndElement()

        ' Site-Services always holds Service-1 to Service-3, so ServicesName and ServicesQty need
        ' at least three entries. A missing name becomes "Not used", and a missing or empty
        ' quantity becomes "0".
        writer.WriteStartElement("CEPC:Site-Services")
        writer.WriteStartElement("CEPC:Service-1")
        If (Me.ServicesName(0) IsNot Nothing) Then
            writer.WriteElementString("CEPC:Description", Me.ServicesName(0))
        Else
            writer.WriteElementString("CEPC:Description", "Not used")
        End If
        If (Me.ServicesQty(0) IsNot Nothing) And (Me.ServicesQty(0) <> "") Then
            ' CDec parses with the current culture and throws on non-numeric text. Decimal.Round
            ' to 0 places rounds halves to even, so "2.5" gives 2 and "3.5" gives 4.
            writer.WriteElementString("CEPC:Quantity", Decimal.Round(CDec(Me.ServicesQty(0)), 0))
        Else
            writer.WriteElementString("CEPC:Quantity", "0")
        End If
        writer.WriteEndElement()

        writer.WriteStartElement("CEPC:Service-2")
        If (Me.ServicesName(1) IsNot Nothing) Then
            writer.WriteElementString("CEPC:Description", Me.ServicesName(1))
        Else
            writer.WriteElementString("CEPC:Description", "Not used")
        End If
        If (Me.ServicesQty(1) IsNot Nothing) And (Me.ServicesQty(1) <> "") Then
            writer.WriteElementString("CEPC:Quantity", Decimal.Round(CDec(Me.ServicesQty(1)), 0))
        Else
            writer.WriteElementString("CEPC:Quantity", "0")
        End If
        writer.WriteEndElement()

        writer.WriteStartElement("CEPC:Service-3")
        If (Me.ServicesName(2) IsNot Nothing) Then
            writer.WriteElementString("CEPC:Description", Me.ServicesName(2))
        Else
            writer.WriteElementString("CEPC:Description", "Not used")
        End If
        If (Me.ServicesQty(2) IsNot Nothing) And (Me.ServicesQty(2) <> "") Then
            writer.WriteElementString("CEPC:Quantity", Decimal.Round(CDec(Me.ServicesQty(2)), 0))
        Else
            writer.WriteElementString("CEPC:Quantity", "0")
        End If
        writer.WriteEndElement()
        ' This closes Site-Services; the next WriteEndElement closes Advisory-Report.
        writer.WriteEndElement()

        'end Advisory Report
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' WriteEndDocument closes any elements still open, so the previous-tool comment lands after
    ''' the root element. Any exception here, including from Flush, is swallowed and not reported to
    ''' the caller.
    ''' </summary>
    Private Sub WriteXMLFooter(writer As XmlTextWriter)
        Try
            writer.WriteEndDocument()
            If OldToolName <> "" Then
                writer.WriteComment("PreviousCalcToolName:" & OldToolName)
            End If
            writer.Flush()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Benchmark_count ends as one plus the highest index, among the first five, that holds a
    ''' non-Nothing entry. It is not a count of such entries: {x, Nothing, y} gives 3. An empty
    ''' array gives 0.
    ''' </summary>
    Public Sub Bmark_Count()
        Me.Benchmark_count = 0
        If Me.Benchmarks.Length >= 1 Then
            If Me.Benchmarks(0) IsNot Nothing Then
                Me.Benchmark_count = 1
            End If
        End If
        If Me.Benchmarks.Length >= 2 Then
            If Me.Benchmarks(1) IsNot Nothing Then
                Me.Benchmark_count = 2
            End If
        End If
        If Me.Benchmarks.Length >= 3 Then
            If Me.Benchmarks(2) IsNot Nothing Then
                Me.Benchmark_count = 3
            End If
        End If
        If Me.Benchmarks.Length >= 4 Then
            If Me.Benchmarks(3) IsNot Nothing Then
                Me.Benchmark_count = 4
            End If
        End If
        If Me.Benchmarks.Length >= 5 Then
            If Me.Benchmarks(4) IsNot Nothing Then
                Me.Benchmark_count = 5
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds five benchmark floor areas, treating each missing one as 0. BenchmarksTUFA needs at
    ''' least five entries, and TUFA ends as a number (possibly 0), never Nothing.
    ''' </summary>
    Public Sub Calc_TUFA()
        Me.TUFA = Me.BenchmarksTUFA(0).GetValueOrDefault(0) + Me.BenchmarksTUFA(1).GetValueOrDefault(0) + Me.BenchmarksTUFA(2).GetValueOrDefault(0) + Me.BenchmarksTUFA(3).GetValueOrDefault(0) + Me.BenchmarksTUFA(4).GetValueOrDefault(0)
    End Sub

    ''' <summary>
    ''' Same summing rule for the five special floor areas into SpecialsArea; SpecialsFloorArea also
    ''' needs at least five entries.
    ''' </summary>
    Public Sub Calc_SepArea()
        Me.SpecialsArea = Me.SpecialsFloorArea(0).GetValueOrDefault(0) + Me.SpecialsFloorArea(1).GetValueOrDefault(0) + Me.SpecialsFloorArea(2).GetValueOrDefault(0) + Me.SpecialsFloorArea(3).GetValueOrDefault(0) + Me.SpecialsFloorArea(4).GetValueOrDefault(0)
    End Sub

    ''' <summary>
    ''' Scales electricity and fuel-thermal separately by where TEH sits between MINH and MAXH,
    ''' weighted by PEB or PFTB. Example: TEH 60, MINH 40, MAXH 80 and PEB 0.5 give 1 + 0.5 × 0.5 =
    ''' 1.25, so DDTECD 100 becomes 125. MAXH equal to MINH throws DivideByZeroException.
    ''' </summary>
    Public Function Occ_Calcs(TEH As Decimal, MINH As Decimal, MAXH As Decimal, PEB As Decimal, PFTB As Decimal, DDTECD As Decimal, DDTNECD As Decimal) As Decimal()
        ' Index 0 is never set and stays 0; callers read indexes 1 to 3.
        Dim Results(3) As Decimal 'elec, fueltherm, dec, total

        Results(1) = DDTECD * (1 + ((TEH - MINH) / (MAXH - MINH)) * PEB)
        Results(1) = Decimal.Round(Results(1), 2)
        Results(2) = DDTNECD * (1 + ((TEH - MINH) / (MAXH - MINH)) * PFTB)
        Results(2) = Decimal.Round(Results(2), 2)

        ' The total is summed from the already rounded parts. Decimal.Round uses half-to-even at 2
        ' places.
        Results(3) = Results(1) + Results(2)
        Results(3) = Decimal.Round(Results(3), 2)
        Return Results
    End Function

    ''' <summary>
    ''' Keeps the share (1 − PE) of TECD unchanged and scales the share PE by LDDAv / 2021, then
    ''' multiplies by the named conversion factor. Example: TECD 1000, PE 0.4, LDDAv 1800 gives 600
    ''' + 400 × 1800 / 2021 ≈ 956.26 before the factor. The non-electric part always uses the factor
    ''' named "Natural Gas".
    ''' </summary>
    Public Function Find_DD(TECD As Decimal, PE As Decimal, TNECD As Decimal, PNE As Decimal) As Decimal()
        Dim LDD As Single
        Dim LDDAv As Single
        Dim Results(3) As Decimal 'elec, gas, dec, total
        ' Both assessment dates must be set, because .Value on Nothing throws
        ' InvalidOperationException.
        LDDAv = Find_LDD(Me.AssessmentStartDate.Value, Me.AssessmentEndDate.Value)
        LDD = 2021
        ' The middle arithmetic is done in Single, so only about seven significant digits survive
        ' before CDec converts back.
        Results(1) = CDec(CSng(TECD * (1 - PE)) + CSng(PE * TECD) * LDDAv / LDD) * ConversionFactors.FindValuefromName("Electricity")
        Results(1) = Decimal.Round(Results(1), 2)
        Results(2) = CDec(CSng(TNECD * (1 - PNE)) + CSng(PNE * TNECD) * LDDAv / LDD) * ConversionFactors.FindValuefromName("Natural Gas")
        Results(2) = Decimal.Round(Results(2), 2)
        Results(3) = Results(1) + Results(2)
        Results(3) = Decimal.Round(Results(3), 2)
        Return Results
    End Function

    ''' <summary>
    ''' Sums monthly degree-day values for the region. The first and last months are prorated by the
    ''' days the period covers, and the months in between are counted whole.
    ''' </summary>
    Public Function Find_LDD(AssessStartDate As String, AssessEndDate As String) As Single
        Find_LDD = 0
        ' The area code from Address(5) is placed into the XPath attribute test to pick the
        ' region's data.
        Dim PCArea As Integer = PostCodeDefinition(Me.Address(5))
        Dim StartDate As Date = AssessStartDate
        ' Subtracting one day makes the end date inclusive, so an end on day 1 of a month counts
        ' through the last day of the month before.
        Dim EndDate As Date = CDate(AssessEndDate).AddDays(-1)

        Dim i, m, y As Integer
        Dim LDD As Single : LDD = 0
        Dim LDDAv As Single = 0
        Dim DDXMLDoc As Xml.XmlDocument = SV.CIPXMLDoc
        Dim DDNamespaceManager As Xml.XmlNamespaceManager = XML_Functions.SetupNameSpaces(DDXMLDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
        Dim DDNodeList As Xml.XmlNode = DDXMLDoc.SelectSingleNode("//CIP:DegreeDayRegion[@CIP:PostCodeArea='" & PCArea & "']", DDNamespaceManager)

        Dim Days, LDDSM, LDDLM As Single
        ' getNodeText returns text that is implicitly converted to Single, so a non-numeric node
        ' would throw here.
        LDDSM = XML_Functions.getNodeText("CIP:Heating/CIP:Year[@CIP:value='" & StartDate.Year & "']/CIP:Month[@CIP:value='" & StartDate.Month & "']", DDNodeList, DDNamespaceManager)
        Days = getDaysInMonth(StartDate)
        ' Counts days from the start day through month end. Starting on day 11 of a 30-day month
        ' gives DaysSM 20 and PercentSM 20/30.
        Dim DaysSM = Days - StartDate.Day + 1
        Dim PercentSM = DaysSM / Days
        Dim LDDPartSM = LDDSM * PercentSM
        LDDLM = XML_Functions.getNodeText("CIP:Heating/CIP:Year[@CIP:value='" & EndDate.Year & "']/CIP:Month[@CIP:value='" & EndDate.Month & "']", DDNodeList, DDNamespaceManager)
        Days = getDaysInMonth(EndDate)
        ' Because EndDate was moved back a day, its Day is exactly the number of days covered in
        ' the last month.
        Dim DaysLM As Single = EndDate.Day
        Dim PercentLM = DaysLM / Days
        Dim LDDPartLM = LDDLM * PercentLM
        m = StartDate.Month
        y = StartDate.Year
        Dim tloop As Integer
        ' tloop counts the whole months strictly between the start and end months. Start month 10
        ' and end month 3 of the next year give 12 + 3 − 10 − 1 = 4 (months 11, 12, 1, 2). The
        ' same month gives −1, so the loop does not run.
        If EndDate.Year = StartDate.Year Then
            tloop = EndDate.Month - StartDate.Month - 1
        ElseIf EndDate.Year > StartDate.Year Then
            tloop = 12 + EndDate.Month - StartDate.Month - 1
        End If
        For i = 1 To tloop
            ' The month is advanced before each lookup, wrapping to January and moving to the next
            ' year, so the first month added is the one after the start month.
            If m = 12 Then
                m = 1
                y = y + 1
            Else
                m = m + 1
            End If
            LDDAv += XML_Functions.getNodeText("CIP:Heating/CIP:Year[@CIP:value='" & y & "']/CIP:Month[@CIP:value='" & m & "']", DDNodeList, DDNamespaceManager)
        Next
        ' For a single month, the value is prorated over the day span instead. Here Days holds
        ' that month's length, so days 5 to 14 of a 30-day month with 300 degree days give 300 ×
        ' 10 / 30 = 100.
        If EndDate.Year = StartDate.Year AndAlso EndDate.Month = StartDate.Month Then
            LDD = LDDSM * (EndDate.Day - StartDate.Day + 1) / Days
        Else
            LDD = LDDAv + LDDPartSM + LDDPartLM
        End If
        Return LDD
    End Function
#End Region
End Class
