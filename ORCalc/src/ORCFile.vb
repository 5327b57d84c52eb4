Imports System.ComponentModel

Partial Friend Class ORCFile

    Public ReadOnly SV As New SharedVar
    Private GV As New GUIVar
    ''' <summary>
    ''' Chooses which fields Check_InitialInfo requires: True for a DEC, False for an AR.
    ''' </summary>
    Public DECCheck As Boolean = False
    Public ARCheck As Boolean = False

    'Energy
    Private CompositeBenchmarkE As Decimal? 'weighted mean, incorporating demography and degree day
    Private CompositeBenchmarkNE As Decimal? 'weighted mean, incorporating demography and occupancy
    Public CompositeBenchmark As Decimal? 'weighted mean
    Private count As Integer?
    Public Benchmark_count As Integer?
    Public TUFA As Decimal? 'total usefull floor area
    Private SpecialsArea As Decimal?
    Public TADA As Decimal? 'total adjusted floor area
    Public InsuranceGiven As Boolean
    Public INSInsurer As String
    Public INSPolicyNo As String
    Public INSEffective As Date?
    Public INSExpiry As Date?
    Public INSPILimit As Decimal?
    Private Rel365Elec As Decimal? 'The electrical generation for the relevant 365d
    Private Rel365NonElec As Decimal? 'The non-electrical generation for the relevant 365d
    ''' <summary>
    ''' Twelve slots, 0 to 11, the same count as the fuel list built in the constructor.
    ''' </summary>
    Public Relevant365CO2(11) As Decimal? 'The CO2 Consumption for each fuel for the 365 days
    Public Relevant365Energy(11) As Decimal? 'The energy Consumption for each fuel for the 365 days
    Public Relevant365TotalCO2 As Decimal? 'The CO2 Consumption
    Private EstimatedEnergyData As Integer? = 0
    Public DDOCCCorrectEED As Decimal? 'accounts for changes in degree days and ocupancy
    Public DDOCCCorrectNEED As Decimal? 'accounts for changes in degree days and ocupancy
    Public EED As Decimal?
    Public EER As Integer?
    Public NEED As Decimal?
    Public NEER As Integer?
    Private TotalEnergy_Electricity As Decimal?
    Private TotalEnergy_Thermal As Decimal?
    Public OpRating As Integer?
    Private ORColor As Color
    Public SeparableEnergy_Electricity(4) As Decimal? 'DECTransactionTypeNumber
    Public SeparableEnergy_Thermal(4) As Decimal? 'DECTransactionTypeNumber
    Public SeparableEnergy_CO2(4) As Decimal? 'DECTransactionTypeNumber
    'Jobdetails
    Public RRN As String
    Public IssueDate As Date?
    Public ValidUntil As Date?
    Public InspectionDate As Date?
    Public InspectionDECResponse As Boolean = False
    Public InspectionARResponse As Boolean = False
    Public DECLoaded As Boolean = False
    Public ARLoaded As Boolean = False
    Public Status As String
    Public LanguageCode As Integer = 1
    'EA and Property
    Public CertificateNumber As String
    Public EAName As String
    Public AccreditationSchemeName As String
    Public TradingAddress As String
    Public TradingName As String
    Public EAStatus As String
    Public LocationDescription As String
    Public UPRN As String
    ''' <summary>
    ''' Index 5 is the postcode validated in Check_InitialInfo. At least one of 0 to 3 must be set,
    ''' and index 4 is required for both DEC and AR.
    ''' </summary>
    Public Address(5) As String 'linereference 1-5 & postcode
    Public PropertyType As String
    Public Occupier As String
    'Energy for last year
    Private AnnualEnergyUseFuelThermal As Decimal?
    Private AnnualEnergyUseFuelElectrical As Decimal?
    Public RenewablesFuelThermal As Decimal?
    Public RenewablesElectrical As Decimal?
    Private TypicalThermalUse As Decimal?
    Private TypicalElectricalUse As Decimal?
    Public DECTransactionTypeNum As Integer?
    Public DECRPDNum As Integer?
    ''' <summary>
    ''' Three slots; for a DEC, index 0 must be set.
    ''' </summary>
    Public NominatedDate(2) As Date?
    Public EnergyRating(2) As Decimal?
    Public ElectricityCO2(2) As Decimal? 'past CO2 use for assessment (tCO2/m2)
    Public HeatingCO2(2) As Decimal? 'past heating CO2 (tCO2/m2)
    Public RenewablesCO2(2) As Decimal? 'past renewables CO2(tCO2/m2)
    'HVAC
    Public MainHeatingFuel As String
    Private OtherFuelDescription As String
    Public BuildingEnvironment As String
    Private FloorArea As Decimal?
    'Building Info
    Public AssessmentStartDate As Date?
    Public AssessmentEndDate As Date?
    Public BuildingCategory As String
    Public AssessmentPeriodAlignment As String
    Public HVACSystem As String
    Public OtherHVACSystem As String
    'Benchmarks
    Public MainBenchmark As String
    Public BenchmarksNames(4) As String
    Public Benchmarks(4) As String
    Public AreaMetric(4) As String
    Public BenchmarksFloorArea(4) As Decimal?
    Public SpecialsFloorArea(4) As Decimal?
    Public BenchmarksTUFA(4) As Decimal?
    Public OccupancyLevel(4) As String
    Public TotalEquivalent(4) As Decimal? 'out of 20 to 0 (20 being mostly vacant)
    'Floor Areas Tab
    'Consumption
    Public FuelConsumption(11) As Decimal?
    ''' <summary>
    ''' Indexed by fuel ID. For a DEC, the main heating fuel's start and end dates must be set.
    ''' </summary>
    Public FuelStartDate(11) As Date?
    Public FuelEndDate(11) As Date?
    Public FuelEstimate(11) As Integer
    Public Sp1Consumption(11) As Decimal?
    Public Sp1StartDate(11) As Date?
    Public Sp1EndDate(11) As Date?
    Public Sp1Estimate(11) As Integer
    Public Sp2Consumption(11) As Decimal?
    Public Sp2StartDate(11) As Date?
    Public Sp2EndDate(11) As Date?
    Public Sp2Estimate(11) As Integer
    Public Sp3Consumption(11) As Decimal?
    Public Sp3StartDate(11) As Date?
    Public Sp3EndDate(11) As Date?
    Public Sp3Estimate(11) As Integer
    Public Sp4Consumption(11) As Decimal?
    Public Sp4StartDate(11) As Date?
    Public Sp4EndDate(11) As Date?
    Public Sp4Estimate(11) As Integer
    Public Sp5Consumption(11) As Decimal?
    Public Sp5StartDate(11) As Date?
    Public Sp5EndDate(11) As Date?
    Public Sp5Estimate(11) As Integer
    Public YearConsumption(11) As Decimal?
    Public YearThermalConsumption As Decimal?
    Public ThermalConsumption As Decimal?
    Public ThermalStartDate As Date?
    Public ThermalEndDate As Date?
    Public ThermalEstimate As Integer? 'flag for non consumption thermal generation Description: 0: None; 1: P235; 2: P236; 3: Nothing
    Public ElectricHeatingMetered As Boolean
    'Conversion Factors-previous CO2
    Public OtherName As String = "Other" 'added to overcome GUI extra values from being blank
    Private TotalSpecialEnergy As Decimal?
    Public ConversionFactors As New ListFuelData
    'UFA's
    Public UFAName(9) As String
    Public UFAFloorArea(9) As Decimal?
    Public TotalUFA As Decimal?
    'Previous ratings
    Private PreviousCO2(1) As Decimal?
    Private PreviousLZC(1) As Decimal?
    Public PreviousOR(1) As Integer?
    Public PreviousORMM(1) As Integer?
    Public PreviousORYYYY(1) As Integer?
    Public PreviousORGrade(1) As Integer?
    Public PreviousAssetRating As Integer?
    'off site renewables
    Public OSRGeneration() As Decimal?
    Public OSRStartDate() As Date?
    Public OSREndDate() As Date?
    Public OSRName() As String
    Public OSRType() As Integer?
    'Advisory Questions
    Public ARPageNo As Integer? = 1
    Private SelectedQ() As String
    Private SelectedA() As String
    Private tRecRef As String = Nothing
    Public ARRefReport As String
    ''' <summary>
    ''' These start as empty arrays rather than Nothing, so Length reads 0 before any recommendation
    ''' is added.
    ''' </summary>
    Public LowCode() As String = {}
    Public MedCode() As String = {}
    Public HighCode() As String = {}
    Public LowRecs() As String = {}
    Public MedRecs() As String = {}
    Public HighRecs() As String = {} 'High Carbon benefit recommendations (does not have commercial or complexity ratings)
    Public ARRecs() As String = {} 'user recommendations
    Public LowImpact() As String = {}
    Public MedImpact() As String = {}
    Public HighImpact() As String = {}
    Public ARImpact() As String = {}
    'Previous DEC Recommendations
    Public Inspection As String
    'building details
    Public Heritage As String
    'AR Details - renewable: Bioliquids, Biogas, Biomass, Geothermal, Gas CHP, Microgeneration, Solar electricity(PV), Solar thermal, Wind.
    Public ARIssueDate As Date?
    Public ARNominatedDate As Date?
    Public ARInspectionDate As Date?
    Public ARValidUntil As Date?
    Public ARSpecialsArea As String
    Public OSRUsed As String
    Public ServicesName(2) As String
    Public ServicesQty(2) As String
    Private SurveyDate As String 'only for Early SFP Assessments(Jan - April 2008)
    'ARhide
    ''' <summary>
    ''' Jagged array of answer IDs in the form "000n-00m". Check_ARQuestion reads the first two
    ''' entries of each row.
    ''' </summary>
    Public SelectID()() As String = {}  'this arrays contains the Number and Image ID for each transaction type
    Private Temp_Image_Path As String 'keeps the image path for DEC or AR  
    Private ElectricThermalCO2 As Decimal? = Decimal.Zero
    Private Composite_DD_Dependency As Decimal? = Decimal.Zero
    ''' <summary>
    ''' Six rows by four columns.
    ''' </summary>
    Private BenchmarkCO2(5, 3) As Decimal? 'Total CO2 produced by each benchmark(Main,Daily Tickets,Rent Stands,Other)
    Public Benchmark_Separable(5) As Integer?
    Public TEOSR As Decimal? = Decimal.Zero 'Total energy of OSR(offsite renewables)
    Public THOSR As Decimal? = Decimal.Zero 'Total heating of OSR
    Public TCOSR As Decimal? = Decimal.Zero 'Total CO2 of OSR
    'DEC carbon
    Public Total_Fuel_CO2(11) As Decimal? 'the product of fuel consumption and CO2 emission factor for each month
    Public Total_kWh As Decimal? 'covnered in total_energy_electricity
    Private Total_Electricity_CO2 As Decimal? 'the sum of total electricity use
    Private Total_Heating_CO2 As Decimal? 'total space heating usage
    Public Total_CO2 As Decimal?
    'DEC Calc
    Public ActivationCode As String = Nothing
    Public ActivationCodeEnabled As Boolean = False
    'Standard Emission Disclosure(SED)-renewables - 16 weighing factors + sum of weighing factors
    Public CountryAnalysis As String = Nothing
    Public CountryCode As String = Nothing
    ''' <summary>
    ''' 61 slots, 0 to 60.
    ''' </summary>
    Private SEDE(60) As Decimal? 'Standard Emission disclosure for electricty
    Private SEDNE(60) As Decimal? 'standard emission disclosure for non electricty
    Private SEDT(60) As Decimal? 'standard emission disclosure For Total
    Private TotalSEDE As Decimal?
    Private TotalSEDNE As Decimal?
    'OSR Carbon Dioxide
    Public TECO2OSR As Decimal?
    Public TH_MHF_CO2OSR As Decimal?
    Public TH_Gas_CO2OSR As Decimal?
    Public TCCO2OSR As Decimal?
    'Previous
    Public HavePrev1 As Boolean = False
    Public HavePrev2 As Boolean = False
    'ACSurvey
    Public ACSurvey(3) As String
    Public OutputEnabled_NinetyFiveStatement As Boolean = False
    Public ReadOnly Property OutputEnabled As Boolean
        Get
            ' DECStatus is nullable; with no value the comparison is Nothing, which If treats as
            ' False, so the Else path applies. When it is 2, only the ninety-five statement flag
            ' decides.
            If DECStatus = 2 Then
                'DEC's without output have no restrictions in their output tabs
                Return OutputEnabled_NinetyFiveStatement
            Else
                If MainHeatingFuel = "Electricity" Then
                    ' And, not AndAlso, so every property is read even when an earlier one is
                    ' False.
                    Return OutputEnabled_NinetyFiveStatement And p_ElecHeatValidData And p_FuelConsumptionValidData
                Else
                    Return OutputEnabled_NinetyFiveStatement And p_FuelConsumptionValidData
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' Defaults to 0. A value of 2 changes OutputEnabled and makes PreviousAssetRating required for
    ''' a DEC.
    ''' </summary>
    Public DECStatus As Integer? = 0
    Public HasChanged As Boolean = False
    Public SavedFilePath As String = Nothing
    Private OldToolName As String

    Public Sub New(ByVal impSV As SharedVar, ByVal impGV As GUIVar)
        ' SV is ReadOnly but can still be assigned in the constructor; this replaces the instance
        ' made by its initializer, as the GV assignment does.
        SV = impSV
        GV = impGV
        ' Twelve names for slots 0 to 11. The slot number is the fuel ID that FindIDfromName
        ' returns and that indexes FuelStartDate and FuelEndDate.
        Dim fuelNames() As String = {"Electricity", "Natural Gas", "LPG", "Biogas", "Oil", "Coal", "Anthracite", "Smokeless Fuel", "Biomass", "Other", "District Heating", "District Cooling"}
        For i = 0 To 11
            ConversionFactors.Add(New SingleFuelData(i, fuelNames(i), Nothing))
            ' Only slots 0 to 8 take the shared factors. Other, District Heating and District
            ' Cooling keep the entry built on the line above with Nothing as its third argument.
            If i < 9 Then ConversionFactors(i) = SV.SV_ConversionFactors(i)
        Next
    End Sub

#Region "DATA VALIDITY"
    Public Delegate Sub CheckMyPropertiesNowEventHandler()
    Public Event CheckMyPropertiesNow As CheckMyPropertiesNowEventHandler

    'ARhide SECTION AREA FOR CHECKING DATAVALIDITY OF WHOLE FILE
    '--------------------------------------------------
    Private m_DataComplete, m_InitialInfo, m_Benchmarks, m_FloorAreas, m_PastData, m_DDCorrect, m_OccCorrect, m_ElecHeatValidData, m_ElecHeat, m_FuelConsumptionValidData, m_FuelConsumptionExists, m_SepConsumption,
        m_OSRGeneration, m_CO2Factors, m_ACSurvey, m_BuildingInfo, m_ARQuestion, m_ARSelect, m_ARCarbon As Boolean

    Public Sub CheckForData(ByVal prop As String, ByVal complete As Boolean)
        ' A full pass reruns every Check_ sub, including Check_DDCorrect, which the partial
        ' cascade below never calls.
        If complete Then 'dont check which property just redo everything
            'i could set it up so that once something is completed it will not continue to check it again but i think overtime on the forms that are not looked at this could lead to errors so no
            Check_InitialInfo()
            Check_Benchmarks()
            Check_FloorAreas()
            Check_PastData()
            Check_DDCorrect()
            Check_OccCorrect()
            Check_ElecHeat()
            Check_FuelConsumption()
            Check_SepConsumption()
            Check_OSRGeneration()
            Check_CO2Factors()
            Check_ACSurvey()
            Check_BuildingInfo()
            Check_ARQuestion()
            Check_ARCarbon()
        Else 'everything needs to be rechecked
            m_InitialInfo = False
            m_Benchmarks = False
            m_FloorAreas = False
            m_PastData = False
            m_DDCorrect = False
            m_OccCorrect = False
            m_ElecHeat = False
            m_FuelConsumptionValidData = False
            m_FuelConsumptionExists = False
            m_SepConsumption = False
            m_OSRGeneration = False
            m_CO2Factors = False
            m_ACSurvey = False
            m_BuildingInfo = False
            m_ARQuestion = False
            m_ARSelect = False
            m_ARCarbon = False
            ' All flags were cleared above. This cascade rechecks pages in order and stops before
            ' the page named by prop, so that page and every later one stay False until a call
            ' with complete = True. For prop = "OccCorrect", InitialInfo, Benchmarks, FloorAreas
            ' and PastData are rechecked and the rest remain False. A name not listed runs the
            ' whole chain.
            Select Case prop
                Case "InitialInfo"
                Case Else
                    Check_InitialInfo()
                    Select Case prop
                        Case "Benchmarks"
                            'everything else is still fine, from a checking stand point ONLY
                        Case Else
                            Check_Benchmarks()
                            Select Case prop
                                Case "FloorAreas"
                                    'everything else is still fine, from a checking stand point ONLY
                                Case Else
                                    Check_FloorAreas()
                                    Select Case prop
                                        Case "PastData"
                                        Case Else
                                            Check_PastData()
                                            Select Case prop
                                                Case "OccCorrect"
                                                    'everything else is still fine, from a checking stand point ONLY
                                                Case Else
                                                    Check_OccCorrect()
                                                    Select Case prop
                                                        Case "ElecHeat"
                                                        Case Else
                                                            Check_ElecHeat()
                                                            Select Case prop
                                                                Case "FuelConsumption"
                                                                    'everything else is still fine, from a checking stand point ONLY
                                                                Case Else
                                                                    Check_FuelConsumption()
                                                                    Select Case prop
                                                                        Case "SepConsumption"
                                                                        Case Else
                                                                            'everything after this isnt affected by what is changed in consumption determination, they would have had to been visited. once visited it would cause a chain of having to visit everithing that follows
                                                                            Check_SepConsumption()
                                                                            Select Case prop
                                                                                Case "OSRGeneration"
                                                                                Case Else
                                                                                    Check_OSRGeneration()
                                                                                    Select Case prop
                                                                                        Case "CO2Factors"
                                                                                        Case Else
                                                                                            Check_CO2Factors()
                                                                                            Select Case prop
                                                                                                Case "ACSurvey"
                                                                                                Case Else
                                                                                                    Check_ACSurvey()
                                                                                                    Select Case prop
                                                                                                        Case "BuildingInfo"
                                                                                                        Case Else
                                                                                                            Check_BuildingInfo()
                                                                                                            Select Case prop
                                                                                                                Case "ARQuestion"
                                                                                                                Case Else
                                                                                                                    Check_ARQuestion()
                                                                                                                    Select Case prop
                                                                                                                        Case "ARCarbon"
                                                                                                                        Case Else
                                                                                                                            Check_ARCarbon()
                                                                                                                    End Select
                                                                                                            End Select
                                                                                                    End Select
                                                                                            End Select
                                                                                    End Select
                                                                            End Select
                                                                    End Select
                                                            End Select
                                                    End Select
                                            End Select
                                    End Select
                            End Select
                    End Select
            End Select

        End If
        ' Raised on both paths after the flags have been set, so handlers read the updated state.
        RaiseEvent CheckMyPropertiesNow()
    End Sub

    ''' <summary>
    ''' True only when no argument is Nothing; an empty argument list returns True. A Decimal? or
    ''' Date? without a value is boxed as Nothing, so it counts as missing.
    ''' </summary>
    Private Function DataNotNothing(ByVal ParamArray var() As Object) As Boolean 'checks for each membeer in the array if the data is present
        Dim allValid As Boolean = True
        For i = 0 To var.Length - 1 'basically runs from zero to the enumerated number i.e. if itwas originally 1 then it would report 0 and run through var(0) in the below loop
            If var(i) Is Nothing Then allValid = False
        Next
        Return allValid
    End Function

    ''' <summary>
    ''' True only when every argument is Nothing, also for an empty list, so Not DataIsNothing means
    ''' at least one value is present.
    ''' </summary>
    Private Function DataIsNothing(ByVal ParamArray var() As Object) As Boolean 'checks for each membeer in the array if the data is present
        Dim allEmpty As Boolean = True
        For i = 0 To var.Length - 1 'basically runs from zero to the enumerated number i.e. if itwas originally 1 then it would report 0 and run through var(0) in the below loop
            If var(i) IsNot Nothing Then allEmpty = False
        Next
        Return allEmpty
    End Function

    ''' <summary>
    ''' Meant for text arguments: Nothing or "" makes the result False, whitespace-only text passes,
    ''' and an empty list returns True.
    ''' </summary>
    Private Function DataNotNothingOrEmptyString(ByVal ParamArray var() As Object) As Boolean 'checks for each membeer in the array if the data is present
        Dim allValid As Boolean = True
        For i = 0 To var.Length - 1 'basically runs from zero to the enumerated number i.e. if itwas originally 1 then it would report 0 and run through var(0) in the below loop
            If var(i) Is Nothing Or var(i) = "" Then allValid = False
        Next
        Return allValid
    End Function
    'ARhide END SECTION

    Friend Function CheckAssessorNumberFormat(ByVal EAnumber As String) As Boolean
        If EAnumber Is Nothing Then Return False
        ' Ten characters: four from letters, '-', '/', '\' or '_', then six digits. "ABCD123456"
        ' passes; "AB1D123456" fails on its third character.
        If EAnumber.Length <> 10 Then Return False 'checks the number of characters, tis should also catch the condition where there is no number
        Dim charArray() As Char = EAnumber.ToCharArray
        Dim validcharacter As Boolean = True
        ' No early exit; one bad character anywhere makes the result False.
        For i = 0 To 3
            Select Case Asc(charArray(i))
                ' ASCII codes for '-', '/', A to Z, '\', '_' and a to z.
                Case 45, 47, 65 To 90, 92, 95, 97 To 122
                Case Else
                    validcharacter = False
            End Select
        Next
        For i = 4 To 9
            Select Case Asc(charArray(i))
                ' ASCII codes for the digits 0 to 9.
                Case 48 To 57
                Case Else
                    validcharacter = False
            End Select
        Next
        Return validcharacter
    End Function

    Private Sub Check_InitialInfo()
        'INSURANCE
        If InsuranceGiven = True Then
            m_InitialInfo = DataNotNothing(INSInsurer, INSPolicyNo, INSEffective, INSExpiry, INSPILimit) '  Insurance
            ' DataNotNothing lets empty strings through, so a blank insurer or policy number is
            ' rejected here.
            If INSInsurer = "" Or INSPolicyNo = "" Then m_InitialInfo = False
            If m_InitialInfo = True Then m_InitialInfo = Not DataIsNothing(Address(0), Address(1), Address(2), Address(3))
        Else 'no insurance was provided, check if address data is filled
            m_InitialInfo = Not DataIsNothing(Address(0), Address(1), Address(2), Address(3))
        End If

        ' Both DEC and AR require the certificate number to pass the ten-character assessor
        ' format.
        If m_InitialInfo = True Then m_InitialInfo = CheckAssessorNumberFormat(CertificateNumber)

        If m_InitialInfo = True Then
            If Not Address(5) Is Nothing Then
                Dim str As String = Address(5).ToUpper
                If str.Contains(" ") Then str = Replace(str, " ", "")
                ' The pattern is not anchored, so it only has to occur somewhere in the text.
                ' Example: "ab1 2cd" becomes "AB12CD" and matches as AB, 1, (no optional
                ' character), 2, CD.
                If System.Text.RegularExpressions.Regex.IsMatch(str, "[A-Z]{1,2}[0-9R][0-9A-Z]?[0-9][A-Z]{2}") Then
                    Try
                        ' The lookup gets the original text with spaces removed but not
                        ' upper-cased. A result of 0 fails the page, and any exception is caught
                        ' below and fails it too.
                        Dim i As Integer = PostCodeDefinition(Replace(Address(5), " ", ""))
                        If i = 0 Then m_InitialInfo = False
                    Catch ex As Exception
                        m_InitialInfo = False 'this page will require information with in the address,its easier to input incorrect data here than that of benchmarks and transaction question. dont need postcodedefinition to be a fail safe here.
                    End Try
                Else
                    m_InitialInfo = False
                End If
            Else
                m_InitialInfo = False
            End If
        End If

        If DECCheck Then 'if DEC then need more stuff
            ' All five must be non-empty text for a DEC.
            If m_InitialInfo = True Then m_InitialInfo = DataNotNothingOrEmptyString(EAName, TradingName, TradingAddress, AccreditationSchemeName, CertificateNumber)
            If m_InitialInfo = True Then m_InitialInfo = DataNotNothing(DECRPDNum, Address(4), UPRN, DECTransactionTypeNum, BuildingEnvironment, HVACSystem) ' The main four are static but in Early SFP, DECTransactionTypeNum will be "2" for DEC-AR.
            ' The Nothing check on the line above has already passed here, so both numbers have
            ' values; zero or a negative value fails.
            If m_InitialInfo = True Then If DECRPDNum <= 0 Or DECTransactionTypeNum <= 0 Then m_InitialInfo = False 'if either of these = 0 then it is a negative condition

            ' When HVACSystem is "Other", the result becomes whether OtherHVACSystem is set; an
            ' empty string passes.
            If m_InitialInfo = True Then If HVACSystem = "Other" Then m_InitialInfo = DataNotNothing(OtherHVACSystem)
            ' This lookup runs before MainHeatingFuel is checked for Nothing on the next line. The
            ' start and end dates then checked are those in the main heating fuel's slot.
            Dim i As Integer = ConversionFactors.FindIDfromName(MainHeatingFuel)
            If m_InitialInfo = True Then m_InitialInfo = DataNotNothing(MainHeatingFuel, FuelStartDate(i), FuelEndDate(i), NominatedDate(0), AssessmentStartDate, AssessmentEndDate, InspectionDate)
            If m_InitialInfo = True Then If DECStatus = 2 Then m_InitialInfo = DataNotNothing(PreviousAssetRating) ' annual statement dec does still require a grade in the PSG page, if it was in a summary statement then this should not be checked as it is sourced from the lodgement files.

        Else 'if an AR
            If m_InitialInfo = True Then m_InitialInfo = DataNotNothingOrEmptyString(EAName, TradingName, TradingAddress, AccreditationSchemeName, CertificateNumber)
            ' Repeats three fields from the line above with the looser Nothing-only test.
            ' Address(4), UPRN and BuildingEnvironment are the added requirements for an AR.
            If m_InitialInfo = True Then m_InitialInfo = DataNotNothing(TradingName, TradingAddress, AccreditationSchemeName, Address(4), UPRN, BuildingEnvironment)
            ' DECRPDNum is not checked for Nothing on this path. A missing value gives a Nothing
            ' comparison, which If treats as False, so only a value of zero or less fails the
            ' page.
            If m_InitialInfo = True Then If DECRPDNum <= 0 Then m_InitialInfo = False ' this data is embeded in the file name at creation, however when in this condition the calc will be for a DEC-AR. and not an AR
        End If

    End Sub

#End Region


End Class
