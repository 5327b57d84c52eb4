' Collects this object's fields into a numbered array of text for a DEC preview and supplies the
' lookups that array uses. GetDECvalues fills slots 1 to 50 in a fixed order. When LanguageCode is
' 2 it translates values through LanguageMHF, LanguageBE and FindRPDString. It calls
' CheckEstimated to set EstimatedEnergyData before choosing the slot 25 wording. DECStatus decides
' which energy slots are filled, voided or zeroed, and as a side effect it also overwrites six
' annual and typical use fields. FindNumberFromMHF maps a fuel name to an integer code and is not
' used by the other members here.
Partial Friend Class ORCFile

    Public Function GetDECvalues() As Object
        ' Bounds 0 to 50 give 51 slots; slot 0 is never set and stays Nothing, so callers must
        ' index from 1.
        Dim Items(50) As String

        Items(1) = UPRN
        Items(2) = Occupier
        ' A missing address line becomes an empty string rather than Nothing; Address needs at
        ' least six elements or these lines throw.
        If Not Address(0) Is Nothing Then Items(3) = Address(0) Else Items(3) = ""
        If Not Address(1) Is Nothing Then Items(4) = Address(1) Else Items(4) = ""
        If Not Address(2) Is Nothing Then Items(5) = Address(2) Else Items(5) = ""
        If Not Address(3) Is Nothing Then Items(6) = Address(3) Else Items(6) = ""
        If Not Address(4) Is Nothing Then Items(7) = Address(4) Else Items(7) = ""
        If Not Address(5) Is Nothing Then Items(8) = Address(5) Else Items(8) = ""
        If Not PreviousAssetRating.HasValue Then
            ' Here any LanguageCode other than 1 picks the second text, while the later branches
            ' switch only on a value of 2.
            If LanguageCode = 1 Then Items(9) = "Not available." Else Items(9) = "Dim ar gael"
        Else
            Items(9) = PreviousAssetRating.Value
        End If
        Items(10) = EAName
        Items(11) = CertificateNumber
        Items(12) = TradingName
        Items(13) = TradingAddress
        Items(14) = AccreditationSchemeName
        'CHECK RPD
        Items(15) = FindRPDString(DECRPDNum, True)
        Items(16) = LanguageMHF()
        Items(17) = LanguageBE()
        Items(18) = TUFA.Value

        Items(19) = Format(NominatedDate(0), "dd-MM-yyyy")
        Items(20) = Format(ValidUntil, "dd-MM-yyyy")
        Items(21) = Format(IssueDate, "dd-MM-yyyy")
        Items(22) = "0000-0000-0000-0000-0000"
        Items(23) = "0000-0000-0000-0000-0000"
        Items(24) = SV.CalculationTool

        ' Status 0 picks wording by whether the data was estimated, status 1 gets one fixed
        ' sentence, and every other value gets the asset-rating sentence.
        If DECStatus = 0 Then
            ' CheckEstimated only ever sets the flag to 1 and never clears it, so a 1 left from an
            ' earlier call keeps the "estimates" wording.
            CheckEstimated()
            If LanguageCode = 2 Then
                If EstimatedEnergyData = 0 Then Items(25) = "mesurydd gwirioneddol." Else Items(25) = "amcangyfrifwyd."
            Else
                If EstimatedEnergyData = 0 Then Items(25) = "actual meter readings." Else Items(25) = "estimates."
            End If
        ElseIf DECStatus = 1 Then
            If LanguageCode = 2 Then Items(25) = "yw hon." Else Items(25) = "This is a default DEC."
        Else
            If LanguageCode = 2 Then Items(25) = "Dosbarthiad Ased yn unig yw hon." Else Items(25) = "This is an Asset Rating only DEC."
        End If

        ' With status 0, a missing rating gives 0; any other status gives 9999.
        If DECStatus = 0 Then Items(26) = EnergyRating(0).GetValueOrDefault Else Items(26) = 9999

        'NOMINATED DATE(s)
        If EnergyRating(1) Is Nothing AndAlso EnergyRating(2) Is Nothing AndAlso DECStatus = 1 Then
            Items(27) = Nothing
        Else
            Dim IsNull As Boolean?
            Dim IsNullNext As Boolean?
            ' Comparing a Nothing rating with 0 gives Nothing, which If treats as False. So slot
            ' 27 is Nothing only when the status is 1 and both ratings are Nothing or both are 0.
            ' For example, rating 1 Nothing with rating 2 at 0 still gives the month and year.
            If EnergyRating(1) = 0 Then IsNull = True Else IsNull = False
            If EnergyRating(2) = 0 Then IsNullNext = True Else IsNullNext = False
            If IsNull AndAlso IsNullNext Then
                If DECStatus = 1 Then
                    Items(27) = Nothing
                Else
                    Items(27) = Format(NominatedDate(0), "MM-yyyy")
                End If
            Else
                Items(27) = Format(NominatedDate(0), "MM-yyyy")
            End If
        End If

        ' Slot 28 always gets the month and year of the first nominated date, whatever the status.
        Items(28) = Format(NominatedDate(0), "MM-yyyy")

        ' For a non-zero status these six fields are cleared, so code that reads them after this
        ' call sees Nothing.
        If DECStatus <> 0 Then
            Items(29) = "Void"
            Items(30) = "Void"
            Items(31) = "Void"
            Items(32) = "Void"
            Items(33) = "Void"
            Items(34) = "Void"
            AnnualEnergyUseFuelThermal = Nothing
            AnnualEnergyUseFuelElectrical = Nothing
            RenewablesFuelThermal = Nothing
            RenewablesElectrical = Nothing
            TypicalThermalUse = Nothing
            TypicalElectricalUse = Nothing
        Else
            ' With status 0 each rounded value is written back to its field, so the fields match
            ' what the preview shows.
            Items(29) = RoundWithNullCheck(NEED, 0)
            AnnualEnergyUseFuelThermal = Items(29)
            Items(30) = RoundWithNullCheck(EED, 0)
            AnnualEnergyUseFuelElectrical = Items(30)
            ' The percentage is joined as text, so a value with nothing in it gives just "%".
            Items(31) = RenewablesFuelThermal & "%"
            Items(32) = RenewablesElectrical & "%"
            Items(33) = RoundWithNullCheck(DDOCCCorrectNEED, 0)
            TypicalThermalUse = Items(33)
            Items(34) = RoundWithNullCheck(DDOCCCorrectEED, 0)
            TypicalElectricalUse = Items(34)
        End If

        ' A missing or negative earlier rating shows as empty, and zero shows as 0.
        If EnergyRating(1) IsNot Nothing AndAlso EnergyRating(1) >= 0 Then Items(35) = EnergyRating(1).Value Else Items(35) = ""
        If EnergyRating(2) IsNot Nothing AndAlso EnergyRating(2) >= 0 Then Items(36) = EnergyRating(2).Value Else Items(36) = ""
        ' The date needs a rating above zero, so a rating of 0 shows in slot 35 but leaves slots
        ' 37 and 39 empty. Both slots get the same text.
        If IsDate(NominatedDate(1)) AndAlso NominatedDate(1) IsNot Nothing AndAlso EnergyRating(1) IsNot Nothing AndAlso EnergyRating(1) > 0 Then
            Items(37) = Format(NominatedDate(1), "MM-yyyy")
            Items(39) = Format(NominatedDate(1), "MM-yyyy")
        Else
            Items(37) = ""
            Items(39) = ""
        End If
        If IsDate(NominatedDate(2)) AndAlso NominatedDate(2) IsNot Nothing AndAlso EnergyRating(2) IsNot Nothing AndAlso EnergyRating(2) > 0 Then
            Items(38) = Format(NominatedDate(2), "MM-yyyy")
            Items(40) = Format(NominatedDate(2), "MM-yyyy")
        Else
            Items(38) = ""
            Items(40) = ""
        End If

        ' Missing carbon figures for the two earlier periods become 0.
        Items(41) = ElectricityCO2(1).GetValueOrDefault(0)
        Items(42) = HeatingCO2(1).GetValueOrDefault(0)
        Items(43) = RenewablesCO2(1).GetValueOrDefault(0)
        Items(44) = ElectricityCO2(2).GetValueOrDefault(0)
        Items(45) = HeatingCO2(2).GetValueOrDefault(0)
        Items(46) = RenewablesCO2(2).GetValueOrDefault(0)

        ' Status 1 zeroes the current-period carbon figures; any other status takes index 0 of
        ' each array.
        If DECStatus = 1 Then
            Items(47) = 0
            Items(48) = 0
            Items(49) = 0
        Else
            Items(47) = ElectricityCO2(0).GetValueOrDefault(0)
            Items(48) = HeatingCO2(0).GetValueOrDefault(0)
            Items(49) = RenewablesCO2(0).GetValueOrDefault(0)
        End If

        ' Slot 50 reads DECStatus.Value, so the status must hold a value by this point.
        Items(50) = DECStatus.Value
        Return Items
    End Function

    ''' <summary>
    ''' Sets EstimatedEnergyData to 1 if ThermalEstimate is 1, or if any of the six per-entry
    ''' estimate arrays holds 1 at indices 0 to 11. Each array therefore needs at least 12 elements.
    ''' </summary>
    Public Sub CheckEstimated()
        For I As Integer = 0 To 11
            If ThermalEstimate = 1 Or FuelEstimate(I) = 1 Or Sp1Estimate(I) = 1 Or Sp2Estimate(I) = 1 Or Sp3Estimate(I) = 1 _
                                      Or Sp4Estimate(I) = 1 Or Sp5Estimate(I) = 1 Then
                EstimatedEnergyData = 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns BuildingEnvironment unchanged unless LanguageCode is 2 and the text exactly matches
    ''' a listed case. "Unconditioned" and "Other" both map to the same translation.
    ''' </summary>
    Public Function LanguageBE() As Object
        Dim BEString As String
        BEString = BuildingEnvironment
        If LanguageCode = 2 Then
            Select Case BuildingEnvironment
                Case "Heating and Natural Ventilation"
                    BEString = "Gwresogi ac Awyru Naturiol"
                Case "Heating and Mechanical Ventilation"
                    BEString = "Gwresogi ac Awyru Mecanyddol"
                Case "Mixed-mode with Natural Ventilation"
                    BEString = "Dull cymysg gydag Awyru Naturiol"
                Case "Mixed-mode with Mechanical Ventilation"
                    BEString = "Dull cymysg gydag Awyru Mecanyddol"
                Case "Air Conditioning"
                    BEString = "System Dymheru"
                Case "Unconditioned", "Other"
                    BEString = "Arall"
                Case "Natural Ventilation Only"
                    BEString = "Awyriad Naturiol Yn Unig"
                Case "Mechanical Ventilation Only"
                    BEString = "Awyriad Mecanyddol Yn Unig"
            End Select
        End If
        Return BEString
    End Function

    ''' <summary>
    ''' Returns MainHeatingFuel unchanged unless LanguageCode is 2 and the name exactly matches a
    ''' listed case.
    ''' </summary>
    Public Function LanguageMHF() As Object
        Dim MHFString As String
        MHFString = MainHeatingFuel
        If LanguageCode = 2 Then
            Select Case MainHeatingFuel 'Main heating fuel from class defined
                Case "Electricity"
                    MHFString = "Trydan"
                Case "Natural Gas"
                    MHFString = "Nwy Naturiol"
                Case "Biogas"
                    MHFString = "Bionwy"
                Case "Oil"
                    MHFString = "Olew"
                Case "Coal"
                    MHFString = "Glo"
                Case "Biomass"
                    MHFString = "Biomas"
                Case "Anthracite"
                    MHFString = "Glo carreg"
                Case "Smokeless fuel (inc coke)"
                    MHFString = "Tanwydd difwg (gan gynnwys golosg)"
                Case "Other"
                    MHFString = "Arall"
                Case "District Heating"
                    MHFString = "Gwresogi Ardal"
                Case "LPG"
                    MHFString = "Nwy Petrolewm Hylifedig"
            End Select
        End If

        Return MHFString
    End Function

    ''' <summary>
    ''' A name with no matching case reaches the end without a Return, so it gets the default 0, the
    ''' same code as "Electricity". This list expects "Smokeless Fuel" rather than the longer
    ''' smokeless spelling that LanguageMHF matches.
    ''' </summary>
    Public Function FindNumberFromMHF(str As String) As Integer
        Select Case str
            Case "Electricity"
                Return 0
            Case "Natural Gas"
                Return 1
            Case "LPG"
                Return 2
            Case "Biogas"
                Return 3
            Case "Oil"
                Return 4
            Case "Coal"
                Return 5
            Case "Anthracite"
                Return 6
            Case "Smokeless Fuel"
                Return 7
            Case "Biomass"
                Return 8
            Case "Other"
                Return 9
            Case "District Heating"
                Return 10
            Case "District Cooling"
                Return 11
        End Select
    End Function

    'Used when writing to spreadsheet
    Private Function FindRPDString(RPDCode As Integer?, ForDECPreview As Boolean) As String
        ' The result stays Nothing for a missing code or any code outside 1 to 7. A Nothing code
        ' compared with a number gives Nothing, so every branch is skipped. Second-language text
        ' needs both LanguageCode 2 and ForDECPreview.
        FindRPDString = Nothing
        If LanguageCode = 2 And ForDECPreview Then
            If RPDCode = 1 Then
                FindRPDString = "Dim yn perthyn i’r meddiannwr"
            ElseIf RPDCode = 2 Then
                FindRPDString = "Yn cyflogedig gan y meddiannwr"
            ElseIf RPDCode = 3 Then
                FindRPDString = "Cytundebwr i’r meddiannwr am gwasanaethau PYA yn unig"
            ElseIf RPDCode = 4 Then
                FindRPDString = "Cytundebwr i’r meddiannwr am gwasanaethau nid-PYA"
            ElseIf RPDCode = 5 Then
                FindRPDString = "Perthynas anuniongyrchol i’r meddiannwr"
            ElseIf RPDCode = 6 Then
                FindRPDString = "Diddordeb ariannol mewn y meddiannwr a’r/neu’r eiddo"
            ElseIf RPDCode = 7 Then
                FindRPDString = "Cynt perthynas i’r meddiannwr"
            End If
        Else
            If RPDCode = 1 Then
                FindRPDString = "Not related to the occupier"
            ElseIf RPDCode = 2 Then
                FindRPDString = "Employed by the occupier"
            ElseIf RPDCode = 3 Then
                FindRPDString = "Contractor to the occupier for EPB services only"
            ElseIf RPDCode = 4 Then
                FindRPDString = "Contractor to the occupier for non-EPB services"
            ElseIf RPDCode = 5 Then
                FindRPDString = "Indirect relation to the occupier"
            ElseIf RPDCode = 6 Then
                FindRPDString = "Financial interest in the occupier and/or property"
            ElseIf RPDCode = 7 Then
                FindRPDString = "Previous relation to the occupier"
            End If
        End If
    End Function

End Class
