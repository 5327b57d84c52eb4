Option Explicit On

Imports System.IO
Imports System.Xml

Partial Friend Class ORCFile

    'parameters that determine what sort of ORC is being created

    ' Initial Information

    'Past Data

    'renewables

    'extra DEC info required

    'DEC Status


    'A copy of the full check for data completeness from ORC
    Public Function CheckCIPForSeparables(b As Integer, Optional checkEnergy As Boolean = True) As Boolean


        Dim result As Boolean = True
        Dim cipXMLDoc As XmlDocument = SV.CIPXMLDoc 'This ensures we look at the correct model
        'need to set up dc namesapce
        Dim ns As XmlNamespaceManager = XML_Functions.SetupNameSpaces(cipXMLDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
        Dim BenchmarkNode As XmlNode = cipXMLDoc.SelectSingleNode("//CIP:Benchmarks", ns)

        ' The flag is reset to 0 before the Special1-3 tests, so a benchmark that no longer has
        ' special fields does not keep an old 1.
        ActiveFile.Benchmark_Separable(b - 1) = 0
        'For some profiles several special fields are used which makes it impossible to determine a specific separable to use. Therefore, if any of the special fields are filled, then we assume it is one of these composite profiles, which are not separable.
        If XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(b - 1) & "']/CIP:Special1", BenchmarkNode, ns) <> "" Then ActiveFile.Benchmark_Separable(b - 1) = 1
        If XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(b - 1) & "']/CIP:Special2", BenchmarkNode, ns) <> "" Then ActiveFile.Benchmark_Separable(b - 1) = 1
        If XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(b - 1) & "']/CIP:Special3", BenchmarkNode, ns) <> "" Then ActiveFile.Benchmark_Separable(b - 1) = 1


        ' Tolerance in days for separable meter periods. Generation periods in Check_OSRGeneration
        ' allow 15.
        Dim MinDays As Integer = 7
        ' b is 1-based and picks the Sp1 to Sp5 arrays. Any other value matches no case and
        ' returns True. Each case reads indexes 0 to 11, so these arrays need at least 12
        ' elements.
        Select Case b
            Case 1
                For i As Integer = 0 To 11
                    If Not DataIsNothing(Sp1Consumption(i), Sp1StartDate(i), Sp1EndDate(i)) Then
                        result = DataNotNothing(Sp1Consumption(i), Sp1StartDate(i), Sp1EndDate(i))
                        ' A filled row passes only while this benchmark's flag is 1. A row left
                        ' fully empty by DataIsNothing is skipped, so a benchmark with no rows
                        ' returns True.
                        If result AndAlso Benchmark_Separable(0) = 0 Then result = False
                        If Not result Then Exit For
                        If checkEnergy Then 'checks the energy period can be separated
                            ' The period must span about a year: the gap between start plus 365
                            ' days and the end date may be at most MinDays. A 360-day period gives
                            ' 5 and passes; a 373-day period gives 8 and fails.
                            ' AssessmentStartDate and AssessmentEndDate must hold values here,
                            ' since .Value is read.
                            Dim DityDays As Integer = CInt(Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, Sp1StartDate(i).Value), Sp1EndDate(i).Value)))
                            ' The larger of the two end gaps is taken, so a period starting 40
                            ' days before the assessment start fails even if its end date matches
                            ' exactly.
                            Dim EndMethodGap As Integer = CInt(Math.Max(Math.Abs(DateDiff(DateInterval.Day, Sp1StartDate(i).Value, ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, Sp1EndDate(i).Value, ActiveFile.AssessmentEndDate.Value))))
                            If DityDays > MinDays Or EndMethodGap > 31 Then 'or more than 31 days from the start and end of period to either end of period
                                result = False
                                If Not result Then Exit For
                            End If
                        End If
                    End If
                Next
            Case 2
                For i As Integer = 0 To 11
                    If Not DataIsNothing(Sp2Consumption(i), Sp2StartDate(i), Sp2EndDate(i)) Then
                        result = DataNotNothing(Sp2Consumption(i), Sp2StartDate(i), Sp2EndDate(i))
                        If result AndAlso Benchmark_Separable(1) = 0 Then result = False
                        If Not result Then Exit For
                        If checkEnergy Then 'checks the energy period can be separated
                            Dim DityDays As Integer = CInt(Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, Sp2StartDate(i).Value), Sp2EndDate(i).Value)))
                            Dim EndMethodGap As Integer = CInt(Math.Max(Math.Abs(DateDiff(DateInterval.Day, Sp2StartDate(i).Value, ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, Sp2EndDate(i).Value, ActiveFile.AssessmentEndDate.Value))))
                            If DityDays > MinDays Or EndMethodGap > 31 Then 'or more than 31 days from the start and end of period to either end of period
                                result = False
                                If Not result Then Exit For
                            End If
                        End If
                    End If
                Next
            Case 3
                For i As Integer = 0 To 11
                    If Not DataIsNothing(Sp3Consumption(i), Sp3StartDate(i), Sp3EndDate(i)) Then
                        result = DataNotNothing(Sp3Consumption(i), Sp3StartDate(i), Sp3EndDate(i))
                        If result AndAlso Benchmark_Separable(2) = 0 Then result = False
                        If Not result Then Exit For
                        If checkEnergy Then 'checks the energy period can be separated
                            Dim DityDays As Integer = CInt(Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, Sp3StartDate(i).Value), Sp3EndDate(i).Value)))
                            Dim EndMethodGap As Integer = CInt(Math.Max(Math.Abs(DateDiff(DateInterval.Day, Sp3StartDate(i).Value, ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, Sp3EndDate(i).Value, ActiveFile.AssessmentEndDate.Value))))
                            If DityDays > MinDays Or EndMethodGap > 31 Then 'or more than 31 days from the start and end of period to either end of period
                                result = False
                                If Not result Then Exit For
                            End If
                        End If
                    End If
                Next
            Case 4
                For i As Integer = 0 To 11
                    If Not DataIsNothing(Sp4Consumption(i), Sp4StartDate(i), Sp4EndDate(i)) Then
                        result = DataNotNothing(Sp4Consumption(i), Sp4StartDate(i), Sp4EndDate(i))
                        If result AndAlso Benchmark_Separable(3) = 0 Then result = False
                        If Not result Then Exit For
                        If checkEnergy Then 'checks the energy period can be separated
                            Dim DityDays As Integer = CInt(Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, Sp4StartDate(i).Value), Sp4EndDate(i).Value)))
                            Dim EndMethodGap As Integer = CInt(Math.Max(Math.Abs(DateDiff(DateInterval.Day, Sp4StartDate(i).Value, ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, Sp4EndDate(i).Value, ActiveFile.AssessmentEndDate.Value))))
                            If DityDays > MinDays Or EndMethodGap > 31 Then 'or more than 31 days from the start and end of period to either end of period
                                result = False
                                If Not result Then Exit For
                            End If
                        End If
                    End If
                Next
            Case 5
                For i As Integer = 0 To 11
                    If Not DataIsNothing(Sp5Consumption(i), Sp5StartDate(i), Sp5EndDate(i)) Then
                        result = DataNotNothing(Sp5Consumption(i), Sp5StartDate(i), Sp5EndDate(i))
                        If result AndAlso Benchmark_Separable(4) = 0 Then result = False
                        If Not result Then Exit For
                        If checkEnergy Then 'checks the energy period can be separated
                            Dim DityDays As Integer = CInt(Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, Sp5StartDate(i).Value), Sp5EndDate(i).Value)))
                            Dim EndMethodGap As Integer = CInt(Math.Max(Math.Abs(DateDiff(DateInterval.Day, Sp5StartDate(i).Value, ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, Sp5EndDate(i).Value, ActiveFile.AssessmentEndDate.Value))))
                            If DityDays > MinDays Or EndMethodGap > 31 Then 'or more than 31 days from the start and end of period to either end of period
                                result = False
                                If Not result Then Exit For
                            End If
                        End If
                    End If
                Next
        End Select
        Return result
    End Function
    ''' <summary>
    ''' Sets m_OSRGeneration. All generation arrays empty counts as complete. Otherwise every entry
    ''' must be filled, span about a year and sit within 31 days of the assessment dates.
    ''' </summary>
    Private Sub Check_OSRGeneration()
        'Checks that if a generation method is selected then all info has been filled in. 
        If DataIsNothing(OSRName, OSRStartDate, OSREndDate, OSRGeneration) Then
            m_OSRGeneration = True
        Else
            'check to see that the the array have been filled (the array is the number of renewable generation methods available)
            Dim arraySize As Integer = OSRName.Length
            ' OSRType must match the other lengths too, although it is not part of the emptiness
            ' test above.
            If arraySize <> OSRStartDate.Length Or arraySize <> OSREndDate.Length Or arraySize <> OSRGeneration.Length Or arraySize <> OSRType.Length Then
                m_OSRGeneration = False
            Else
                m_OSRGeneration = True
            End If
            'if arrays passed the filled test then check that each value is okay
            If m_OSRGeneration Then
                For i As Integer = 0 To arraySize - 1
                    m_OSRGeneration = DataNotNothing(OSRName(i), OSRStartDate(i), OSREndDate(i), OSRGeneration(i))
                    If Not m_OSRGeneration Then Exit For
                    'check now that the dates supplied are acceptable
                    Dim MinDays As Integer = 15
                    ' With MinDays 15, a 380-day period gives 15 and passes; 381 days gives 16 and
                    ' fails.
                    Dim DityDays As Integer = CInt(Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, OSRStartDate(i).Value), OSREndDate(i).Value)))
                    Dim EndMethodGap As Integer = CInt(Math.Max(Math.Abs(DateDiff(DateInterval.Day, OSRStartDate(i).Value, ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, OSREndDate(i).Value, ActiveFile.AssessmentEndDate.Value))))
                    If i = 0 Then
                        MinDays = 15
                    End If
                    If DityDays > MinDays Or EndMethodGap > 31 Then 'or more than 31 days from the start and end of period to either end of period
                        m_OSRGeneration = False
                        If Not m_OSRGeneration Then Exit For
                    End If
                    'generation method replaces fuel use so only one generation method can be selected where this occurs
                    If OSRType(i) = 3 AndAlso MainHeatingFuel <> "Electricity" Then
                        m_OSRGeneration = False
                        If Not m_OSRGeneration Then Exit For
                    End If
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Only fuels 9, 10 and 11 that have a consumption value need a conversion factor. Once one is
    ''' missing the later fuels are not checked and the result stays False.
    ''' </summary>
    Private Sub Check_CO2Factors()
        'Checks that there are some conversion factors (VES lookup values) available so a calculation can be made.
        m_CO2Factors = True
        'Calorific factors and emission factors are required for metered fuels
        'Primary fuel
        If FuelConsumption(9).HasValue Then m_CO2Factors = DataNotNothing(ConversionFactors(9)) 'if not nothing then check data
        'Fuel 2
        If FuelConsumption(10).HasValue And m_CO2Factors Then m_CO2Factors = DataNotNothing(ConversionFactors(10))
        'Fuel 3
        If FuelConsumption(11).HasValue And m_CO2Factors Then m_CO2Factors = DataNotNothing(ConversionFactors(11))
    End Sub
    ''' <summary>
    ''' "Yes" also requires answer 3; "No" needs only the first answer. Nothing, blank or any other
    ''' text fails. The comparison is an exact string match.
    ''' </summary>
    Private Sub Check_ACSurvey()
        'checks the aircon conditional section of the form has been completed if the answers require it.
        If ACSurvey(0) IsNot Nothing AndAlso ACSurvey(0) = "Yes" Then
            m_ACSurvey = DataNotNothing(ACSurvey(0), ACSurvey(3))
        ElseIf ACSurvey(0) IsNot Nothing AndAlso ACSurvey(0) = "No" Then
            m_ACSurvey = DataNotNothing(ACSurvey(0))
        Else
            m_ACSurvey = False
        End If

    End Sub
    ''' <summary>
    ''' TUFA that is Nothing or 0 fails at once. Only the first three services are examined, and a
    ''' service named Nothing or "Not used" needs no quantity.
    ''' </summary>
    Private Sub Check_BuildingInfo()
        'checks that the building features section has been filled. This is only applicable on DECs but does not cause problems for ARs
        m_BuildingInfo = True 'set to true as default. 
        If TUFA IsNot Nothing AndAlso TUFA > 0 Then m_BuildingInfo = True Else m_BuildingInfo = False 'test total useful floor area
        If m_BuildingInfo Then
            For i As Integer = 0 To 2
                If ServicesName(i) IsNot Nothing AndAlso ServicesName(i) <> "Not used" Then
                    If ServicesQty(i) IsNot Nothing Then
                        m_BuildingInfo = True
                    Else
                        m_BuildingInfo = False
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Eight flags, two per question: the "-000" option and the "-001"/"-002" options. Each must
    ''' appear somewhere across all rows for the checks to pass.
    ''' </summary>
    Private Sub Check_ARQuestion()
        'checks that AR Question is consistent with the boolean values, in case AR Question has been altered since the carbon values were calculated. 
        'Checks that the AR Question contains all the required question answers, though it requires choices for all 4 but ignores answers for 'this year' for questions 3 and 4
        Dim statusOR(7) As Boolean
        For i As Integer = 0 To SelectID.Length - 1
            ' Only the first two entries of each SelectID row are read, so every row needs at
            ' least two elements.
            For j As Integer = 0 To 1 ' Transffered Energy counted order 0
                'need to be careful here as options with lowest carbon value may not come first in this list so need to check both possibilities
                Select Case SelectID(i)(j)
                    Case "0001-000"
                        statusOR(0) = True
                    Case "0001-001", "0001-002" 'Change of Use as form only allows changed with no possibility to specify the type of change
                        statusOR(1) = True
                    Case "0002-000"
                        statusOR(2) = True
                    Case "0002-001", "0002-002"
                        statusOR(3) = True
                    Case "0003-000"
                        statusOR(4) = True
                    Case "0003-001", "0003-002" 'we reverse strings for question 3 
                        statusOR(5) = True
                    Case "0004-000"
                        statusOR(6) = True
                    Case "0004-001", "0004-002" 'we reverse strings for question 4 
                        statusOR(7) = True
                End Select
            Next
        Next
        If statusOR(0) AndAlso statusOR(1) AndAlso statusOR(2) AndAlso statusOR(3) AndAlso statusOR(4) AndAlso statusOR(5) AndAlso statusOR(6) AndAlso statusOR(7) Then 'all question have had an option selected
            m_ARQuestion = True
            m_ARSelect = True
            ' m_ARCarbon is also set by Check_ARCarbon, so whichever of the two runs last decides
            ' it.
            m_ARCarbon = True
        End If
    End Sub
    ''' <summary>
    ''' Any empty entry fails the check. In VB a Nothing string also compares equal to "", so unset
    ''' entries fail too. Empty arrays pass.
    ''' </summary>
    Private Sub Check_ARCarbon()
        'Checks that the seperate carbon values associated with chosing the answers in ARQuestion have been filled. They should all be nonzero.
        'In fact there is very little exception to this requirement.
        m_ARCarbon = True
        For i As Integer = 0 To LowImpact.Length - 1
            If LowImpact(i) = "" Then m_ARCarbon = False
        Next
        For j As Integer = 0 To MedImpact.Length - 1
            If MedImpact(j) = "" Then m_ARCarbon = False
        Next
        For k As Integer = 0 To HighImpact.Length - 1
            If HighImpact(k) = "" Then m_ARCarbon = False
        Next
    End Sub
    ''' <summary>
    ''' When neither DECCheck nor ARCheck is set, no branch returns and the property gives 0.
    ''' SaveFunction treats that same case as Both.
    ''' </summary>
    Public ReadOnly Property p_Type() As Integer 'To determine the type of ORC submitted based on os and oo
        Get
            If DECCheck AndAlso Not ARCheck Then
                Return 1 ' DEC only
            ElseIf Not DECCheck AndAlso ARCheck Then
                Return 2 ' AR only
            ElseIf DECCheck AndAlso ARCheck Then
                Return 3 'combined
            End If
        End Get
    End Property
    Public ReadOnly Property p_DECStatus() As Integer
        Get
            ' DECStatus must hold a value before this is read.
            Return DECStatus.Value
        End Get
    End Property
    Public ReadOnly Property p_DataComplete() As Integer
        Get
            ' CInt(True) is -1 in VB, so callers see -1 for complete and 0 otherwise, not 1.
            Return CInt(m_DataComplete)
        End Get
    End Property

    Public ReadOnly Property p_InitialInfo As Boolean
        Get
            Return m_InitialInfo
        End Get
    End Property

    Public ReadOnly Property p_Benchmarks As Boolean
        Get
            Return m_Benchmarks
        End Get
    End Property

    Public ReadOnly Property p_FloorAreas As Boolean
        Get
            Return m_FloorAreas
        End Get
    End Property

    Public ReadOnly Property p_PastData As Boolean
        Get
            Return m_PastData
        End Get
    End Property

    Public ReadOnly Property p_DDCorrect As Boolean
        Get
            Return m_DDCorrect
        End Get
    End Property

    Public ReadOnly Property p_OccCorrect As Boolean
        Get
            Return m_OccCorrect
        End Get
    End Property

    Public ReadOnly Property p_ElecHeatValidData As Boolean
        Get
            Return m_ElecHeatValidData
        End Get
    End Property

    Public ReadOnly Property p_ElecHeat As Boolean
        Get
            Return m_ElecHeat
        End Get
    End Property

    Public ReadOnly Property p_FuelConsumptionValidData As Boolean
        Get
            Return m_FuelConsumptionValidData
        End Get
    End Property

    Public ReadOnly Property p_FuelConsumptionExists As Boolean
        Get
            Return m_FuelConsumptionExists
        End Get
    End Property

    Public ReadOnly Property p_SepConsumption As Boolean
        Get
            Return m_SepConsumption
        End Get
    End Property

    Public ReadOnly Property p_OSRGeneration As Boolean
        Get
            Return m_OSRGeneration
        End Get
    End Property

    Public ReadOnly Property p_CO2Factors As Boolean
        Get
            Return m_CO2Factors
        End Get
    End Property

    Public ReadOnly Property p_ACSurvey As Boolean
        Get
            Return m_ACSurvey
        End Get
    End Property

    Public ReadOnly Property p_BuildingInfo As Boolean
        Get
            Return m_BuildingInfo
        End Get
    End Property

    Public ReadOnly Property p_ARQuestion As Boolean
        Get
            Return m_ARQuestion
        End Get
    End Property

    Public ReadOnly Property p_ARSelect As Boolean
        Get
            Return m_ARSelect
        End Get
    End Property

    Public ReadOnly Property p_ARCarbon As Boolean
        Get
            Return m_ARCarbon
        End Get
    End Property

    'XML Functions
    Public Function SaveFunction(strFile As String) As Boolean
        Try 'the public function to save and submit the file which can be reused for resubmit. 
            'Temporary fix to deal with form changes being saved to a different place before the repeater save. may be due to end update being set to true in the form way below this
            ORC_MDI_Pages.MDIChangePage(Nothing)

            'Get the XML data into a XMLDocument object
            Dim reportType As Outputs.ORCType
            ' Any combination other than DEC only or AR only, including neither flag, is saved as
            ' Both.
            If DECCheck And Not ARCheck Then
                reportType = Outputs.ORCType.Dec
            ElseIf Not DECCheck And ARCheck Then
                reportType = Outputs.ORCType.AR
            Else
                reportType = Outputs.ORCType.Both
            End If
            'create the new  XDocument
            Dim ms = New IO.MemoryStream
            Dim xmlWriter = New XmlTextWriter(ms, System.Text.Encoding.UTF8)
            ActiveFile.WriteXML(xmlWriter, reportType, False)

            Dim xd As New XmlDocument
            ' The writer leaves the stream at its end. It must be rewound to 0 or Load reads
            ' nothing.
            ms.Position = 0
            xd.Load(ms)

            'fix for a problem resulting from xmlns to different values or xmlns:CEPC defined more than once on different nodes with different values
            'This solution is to ensure any attributes with something beginning CEPC is equal to DCLG-CEPC, just assume this is always correct.
            'All other attributes assumed correct.
            Dim nsmgr As New XmlNamespaceManager(xd.NameTable)
            ' These prefixes are the ones the path passed to AddHashNode relies on. The CEPC
            ' mapping is fixed to DCLG-CEPC whatever the document declares.
            nsmgr.AddNamespace("CEPC", "DCLG-CEPC")
            nsmgr.AddNamespace("ns1", "http://www.est.org.uk/DECAR/lodgement")
            ' The integrity hash is added to the finished document, so any change to xd should
            ' come before this call.
            XML_Functions.AddHashNode(xd, "/ns1:LodgeReportRequest", nsmgr)

            'save the new documents
            xd.Save(strFile)

            xmlWriter.Close()
            ' Set only after Save succeeds, so a failed save leaves the previous path in place.
            ActiveFile.SavedFilePath = strFile
            Return True
        Catch ex As Exception
            ' Only the read-only case shows a message. Every other failure, including a path that
            ' GetFileInfo rejects, returns False silently.
            Try
                Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFile)
                If fi.IsReadOnly Then
                    MsgBox("Failed to save to read-only file. Please select a different file and try again.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "OR Calculation Software")
                End If
            Catch
            End Try
            Return False
        End Try
    End Function

End Class
