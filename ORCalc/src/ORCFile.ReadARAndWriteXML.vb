' Reads advisory report (AR) data from a CEPC XML node into the class's fields, and writes DEC and
' AR lodgement requests from those fields with an XmlTextWriter. XPathXML_AR reads in one pass:
' header dates, payback-banded recommendation lists, technical information, three site services,
' then question and answer pairs, passing logReply ByRef to every XML_Functions call. WriteXML
' drives output in a fixed order: WriteXMLHeader opens the root element and leaves it open,
' WriteReport writes one or two ns1:Report elements, and WriteXMLFooter is called last.
' WriteReport writes the header details itself and hands the report body to other writer methods
' of this class.
Imports System.Xml
Partial Friend Class ORCFile
    ''' <summary>
    ''' Every XPath here is relative to n and uses the CEPC prefix, so nsp must map that prefix or
    ''' nothing is found. Arrays are filled by growing them one slot at a time, so their final
    ''' lengths follow the XML.
    ''' </summary>
    Public Sub XPathXML_AR(ByRef logReply As String, ByVal n As XmlNode, ByVal nsp As XmlNamespaceManager)

        ' Single-value fields pass index 0 to the helper, the same index argument the loops below
        ' pass as i.
        Inspection = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Calculation-Details/CEPC:Inspection-Type", 0)
        Heritage = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Is-Heritage-Site", 0)
        ' Normalised to an empty string, so WriteReport's Heritage <> "" test decides whether
        ' Is-Heritage-Site is written.
        If Heritage Is Nothing Then Heritage = ""
        ' ARIssueDate and ARNominatedDate are stored, but WriteReport writes Date.Today for the AR
        ' issue and registration dates instead of these two.
        ARIssueDate = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Issue-Date", 0)
        ARValidUntil = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Valid-Until", 0)
        ARInspectionDate = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Inspection-Date", 0)
        ARNominatedDate = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Registration-Date", 0)

        ' Each pass resizes the three arrays to i + 1 with Preserve, so 3 Short-Payback nodes
        ' leave LowCode, LowRecs and LowImpact with length 3 (indices 0 to 2). The helper is given
        ' the full path plus i, not the i-th node.
        Dim NodeList As XmlNodeList = n.SelectNodes("./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Short-Payback", nsp)
        ' With no matches the block is skipped and the arrays keep whatever they held before this
        ' call.
        If NodeList.Count > 0 AndAlso NodeList.Item(0).ChildNodes IsNot Nothing Then
            For i As Integer = 0 To NodeList.Count - 1
                ReDim Preserve LowCode(i)
                ReDim Preserve LowRecs(i)
                ReDim Preserve LowImpact(i)
                LowCode(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Short-Payback/CEPC:Recommendation-Code", i)
                LowRecs(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Short-Payback/CEPC:Recommendation", i)
                LowImpact(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Short-Payback/CEPC:CO2-Impact", i)
            Next
        End If

        ' Same pattern as the short-payback block, filling the Med arrays.
        NodeList = n.SelectNodes("./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Medium-Payback", nsp)
        If NodeList.Count > 0 AndAlso NodeList.Item(0).ChildNodes IsNot Nothing Then
            For i As Integer = 0 To NodeList.Count - 1
                ReDim Preserve MedCode(i)
                ReDim Preserve MedRecs(i)
                ReDim Preserve MedImpact(i)
                MedCode(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Medium-Payback/CEPC:Recommendation-Code", i)
                MedRecs(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Medium-Payback/CEPC:Recommendation", i)
                MedImpact(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Medium-Payback/CEPC:CO2-Impact", i)
            Next
        End If

        ' Same pattern again, filling the High arrays.
        NodeList = n.SelectNodes("./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Long-Payback", nsp)
        If NodeList.Count > 0 AndAlso NodeList.Item(0).ChildNodes IsNot Nothing Then
            For i As Integer = 0 To NodeList.Count - 1
                ReDim Preserve HighCode(i)
                ReDim Preserve HighRecs(i)
                ReDim Preserve HighImpact(i)
                HighCode(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Long-Payback/CEPC:Recommendation-Code", i)
                HighRecs(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Long-Payback/CEPC:Recommendation", i)
                HighImpact(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Long-Payback/CEPC:CO2-Impact", i)
            Next
        End If

        ' Other-Payback reads no recommendation code, so only two arrays are filled.
        NodeList = n.SelectNodes("./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Other-Payback", nsp)
        If NodeList.Count > 0 AndAlso NodeList.Item(0).ChildNodes IsNot Nothing Then
            For i As Integer = 0 To NodeList.Count - 1
                ReDim Preserve ARRecs(i)
                ReDim Preserve ARImpact(i)
                ARRecs(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Other-Payback/CEPC:Recommendation", i)
                ARImpact(i) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:AR-Recommendations/CEPC:Other-Payback/CEPC:CO2-Impact", i)
            Next
        End If

        OSRUsed = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:Technical-Information/CEPC:Renewable-Sources", 0)
        ARSpecialsArea = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:Technical-Information/CEPC:Special-Energy-Uses", 0)
        ' BuildingEnvironment and TUFA are only read when still Nothing, so a value already set
        ' keeps priority over the AR file.
        If BuildingEnvironment Is Nothing Then BuildingEnvironment = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:Technical-Information/CEPC:Building-Environment", 0)
        ' CDec throws InvalidCastException if the Floor-Area text is empty or not numeric.
        If TUFA Is Nothing Then TUFA = CDec(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:Technical-Information/CEPC:Floor-Area", 0))

        ' Index i maps to element Service-(i + 1), so Service-1 to Service-3 land in slots 0 to 2.
        ' ServicesName and ServicesQty must already hold at least three elements.
        For i = 0 To 2
            ServicesName(i) = Trim(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:Site-Services/CEPC:Service-" & i + 1 & "/CEPC:Description", 0))
            ServicesQty(i) = Trim(XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Advisory-Report/CEPC:Site-Services/CEPC:Service-" & i + 1 & "/CEPC:Quantity", 0))
        Next

        ' Question and answer pairs are gathered by up to three strategies. Each fallback runs
        ' only when the earlier ones added no pair. Pairs are appended to SelectID, so SelectID
        ' must already be a non-Nothing array.
        Dim ARAnswers As Boolean = False
        NodeList = n.SelectNodes("./CEPC:AR-Questions/CEPC:AR-Question-Answer", nsp)
        If NodeList.Count > 0 AndAlso NodeList.Item(0).ChildNodes IsNot Nothing Then
            For j = 0 To NodeList.Count - 1
                ' Questions with no Answer-Code-Number are skipped; this first match only tests
                ' that one exists.
                Dim Node As XmlNode = NodeList.Item(j).SelectNodes("./CEPC:Answer/CEPC:Answer-Code/CEPC:Answer-Code-Number", nsp)(0)
                If Node IsNot Nothing Then
                    ' One SelectID row per answer number, so a question with two answers yields
                    ' two rows with the same question code.
                    For k = 0 To NodeList.Item(j).SelectNodes("./CEPC:Answer/CEPC:Answer-Code/CEPC:Answer-Code-Number", nsp).Count - 1
                        ' Grows SelectID by one slot. The new slot gets a two-element array:
                        ' element 0 is the question code and element 1 is the answer code.
                        ReDim Preserve SelectID(SelectID.Length)
                        SelectID(SelectID.Length - 1) = New String(1) {}
                        SelectID(SelectID.Length - 1)(0) = XML_Functions.ChangeStr(logReply, NodeList.Item(j), nsp, "./CEPC:Question-Code/CEPC:Question-Code-Number", 0)
                        SelectID(SelectID.Length - 1)(1) = XML_Functions.ChangeStr(logReply, NodeList.Item(j), nsp, "./CEPC:Answer/CEPC:Answer-Code/CEPC:Answer-Code-Number", k)
                        ARAnswers = True
                    Next
                End If
            Next
        End If
        If Not ARAnswers Then
            ' Fallback that takes each Answer-Code's inner text and builds the question code from
            ' it.
            NodeList = n.SelectNodes("./CEPC:AR-Questions/CEPC:AR-Question-Answer/CEPC:Answer/CEPC:Answer-Code", nsp)
            For Each Node As XmlNode In NodeList
                Dim NodeInnerText As String = Node.InnerText
                If Not String.IsNullOrEmpty(NodeInnerText) Then
                    ' Text such as "12-003" splits into "12" and "003", giving the row ("12-000",
                    ' "12-003"). Text with no hyphen leaves no element 1, and indexing it throws
                    ' IndexOutOfRangeException.
                    Dim NodeInnerTextAr() As String = NodeInnerText.Split({"-"}, StringSplitOptions.None)
                    ' Codes whose second part is "000" are skipped, so only answers with a
                    ' non-zero second part become rows.
                    If NodeInnerTextAr(1) <> "000" Then
                        ReDim Preserve SelectID(SelectID.Length)
                        SelectID(SelectID.Length - 1) = New String(1) {}
                        SelectID(SelectID.Length - 1)(0) = NodeInnerTextAr(0) & "-000"
                        SelectID(SelectID.Length - 1)(1) = NodeInnerText

                        ARAnswers = True
                    End If
                End If
            Next
        End If
        If Not ARAnswers Then
            ' Last fallback: the same split-and-rebuild on the Question-Code text, so element 0
            ' again ends in "-000" and element 1 holds the full code.
            NodeList = n.SelectNodes("./CEPC:AR-Questions/CEPC:AR-Question-Answer/CEPC:Question-Code", nsp)
            If NodeList.Count > 0 AndAlso NodeList.Item(0).ChildNodes IsNot Nothing Then
                For Each Node As XmlNode In NodeList
                    Dim NodeInnerText As String = Node.InnerText
                    If Not String.IsNullOrEmpty(NodeInnerText) Then
                        Dim NodeInnerTextAr() As String = NodeInnerText.Split({"-"}, StringSplitOptions.None)
                        If NodeInnerTextAr(1) <> "000" Then
                            ReDim Preserve SelectID(SelectID.Length)
                            SelectID(SelectID.Length - 1) = New String(1) {}
                            SelectID(SelectID.Length - 1)(0) = NodeInnerTextAr(0) & "-000"
                            SelectID(SelectID.Length - 1)(1) = NodeInnerText

                            ARAnswers = True
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes one lodgement request holding a DEC report, an AR report, or both in that order. Any
    ''' exception is passed on to the caller, and the writer may then hold a partial document.
    ''' </summary>
    Public Sub WriteXML(ByVal writer As XmlTextWriter, ByVal SaveType As Outputs.ORCType, ByVal FinalVersionXML As Boolean)
        Try
            WriteXMLHeader(writer)

            ' Both gives two ns1:Report elements, DEC first. Any other SaveType value writes no
            ' report, only header and footer.
            Select Case SaveType
                Case Outputs.ORCType.Dec
                    WriteReport(writer, Outputs.ORCType.Dec, FinalVersionXML)
                Case Outputs.ORCType.AR
                    WriteReport(writer, Outputs.ORCType.AR, FinalVersionXML)
                Case Outputs.ORCType.Both
                    WriteReport(writer, Outputs.ORCType.Dec, FinalVersionXML)
                    WriteReport(writer, Outputs.ORCType.AR, FinalVersionXML)
            End Select

            WriteXMLFooter(writer)
        Catch ex As Exception
            Throw

        End Try
    End Sub
    ''' <summary>
    ''' Leaves the ns1:LodgeReportRequest root open, so it must run before any WriteReport call.
    ''' </summary>
    Private Sub WriteXMLHeader(ByVal writer As XmlTextWriter)
        Try
            'Create the top layer of the XML Object
            writer.Formatting = Formatting.Indented
            writer.WriteStartDocument()
            ' The prefix is part of the element name string. The xmlns attributes written next are
            ' what bind ns1, CEPC, CS and xsi in the output.
            writer.WriteStartElement("ns1:LodgeReportRequest")
            writer.WriteAttributeString("xmlns", "CEPC", Nothing, "DCLG-CEPC")
            writer.WriteAttributeString("xmlns", "CS", Nothing, "DCLG-CEPC/CommonStructures")
            writer.WriteAttributeString("xmlns", "ns1", Nothing, "http://www.est.org.uk/DECAR/lodgement")
            writer.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            ' The schema location comes from application settings, not from this class.
            writer.WriteAttributeString("xsi", "noNamespaceSchemaLocation", Nothing, My.Settings.SchemaLocation)

            writer.WriteStartElement("ns1:MessageIdentifier")
            ' The "o" format gives a round-trip ISO 8601 timestamp, with the local offset because
            ' Date.Now is local time.
            writer.WriteElementString("CS:Timestamp", Date.Now.ToString("o"))
            writer.WriteEndElement()
        Catch ex As Exception
            Throw

        End Try
    End Sub
    ''' <summary>
    ''' Writes one ns1:Report. An exception part-way through is passed on to the caller and leaves
    ''' its elements unclosed.
    ''' </summary>
    Private Sub WriteReport(ByVal writer As XmlTextWriter, ByVal SaveType As Outputs.ORCType, ByVal FinalVersionXML As Boolean)
        Try
            writer.WriteStartElement("ns1:Report")

            'start of the report header xml document
            writer.WriteStartElement("CEPC:Report-Header", Nothing) 'open the report header

            'RRN
            If FinalVersionXML Then
                ' The RRN element is written empty, and only for the final version.
                writer.WriteElementString("CEPC:RRN", "")
            End If

            'Issue data
            Select Case SaveType
                Case Outputs.ORCType.Dec
                    writer.WriteElementString("CEPC:Issue-Date", Format(IssueDate, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Valid-Until", Format(ValidUntil, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Report-Type", CStr(1))
                    writer.WriteElementString("CEPC:Inspection-Date", Format(InspectionDate, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Registration-Date", Format(IssueDate, "yyyy-MM-dd"))
                Case Outputs.ORCType.AR
                    ' The AR issue and registration dates are the date of writing, not values read
                    ' from the AR file.
                    writer.WriteElementString("CEPC:Issue-Date", Format(Date.Today, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Valid-Until", Format(ARValidUntil, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Report-Type", CStr(2))
                    writer.WriteElementString("CEPC:Inspection-Date", Format(ARInspectionDate, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Registration-Date", Format(Date.Today, "yyyy-MM-dd"))
                Case Outputs.ORCType.Both
                    writer.WriteElementString("CEPC:Issue-Date", Format(IssueDate, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Valid-Until", Format(ValidUntil, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:AR-Issue-Date", Format(Date.Today, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:AR-Valid-Until", Format(ARValidUntil, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Report-Type", CStr(0))
                    writer.WriteElementString("CEPC:Inspection-Date", Format(InspectionDate, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:Registration-Date", Format(IssueDate, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:AR-Inspection-Date", Format(ARInspectionDate, "yyyy-MM-dd"))
                    writer.WriteElementString("CEPC:AR-Registration-Date", Format(Date.Today, "yyyy-MM-dd"))
            End Select

            'lodgement References
            writer.WriteElementString("CEPC:Status", Status)
            ' Related-RRN is written only when both ARCheck and DECCheck are set and this is the
            ' final version.
            If FinalVersionXML Then
                If ARCheck And DECCheck Then
                    writer.WriteElementString("CEPC:Related-RRN", "")
                End If
            End If

            writer.WriteElementString("CEPC:Language-Code", LanguageCode)

            'Energy Assessor
            writer.WriteStartElement("CEPC:Energy-Assessor", Nothing)
            writer.WriteElementString("CEPC:Certificate-Number", CertificateNumber)
            writer.WriteElementString("CEPC:Name", EAName)
            writer.WriteElementString("CEPC:Accreditation-Scheme-Name", AccreditationSchemeName)
            writer.WriteElementString("CEPC:Trading-Address", TradingAddress)
            writer.WriteElementString("CEPC:Company-Name", TradingName)
            writer.WriteElementString("CEPC:Status", EAStatus)
            writer.WriteEndElement() 'close the energy assessor

            'start of the property details
            writer.WriteStartElement("CEPC:Property-Details", Nothing)
            writer.WriteElementString("CEPC:Location-Description", LocationDescription)
            writer.WriteElementString("CEPC:UPRN", UPRN)

            'start of the property address
            writer.WriteStartElement("CEPC:Property-Address", Nothing)
            ' Address must hold at least six entries; entries 4 and 5 hold the post town and
            ' postcode.
            writer.WriteElementString("CEPC:Address-Line-1", Address(0))
            writer.WriteElementString("CEPC:Address-Line-2", Address(1))
            writer.WriteElementString("CEPC:Address-Line-3", Address(2))
            writer.WriteElementString("CEPC:Address-Line-4", Address(3))
            writer.WriteElementString("CEPC:Post-Town", Address(4))
            writer.WriteElementString("CEPC:Postcode", Address(5))
            writer.WriteEndElement()

            ' Heritage is written only for AR reports, and only when XPathXML_AR left it
            ' non-empty.
            If SaveType = Outputs.ORCType.AR Then
                If Heritage <> "" Then writer.WriteElementString("CEPC:Is-Heritage-Site", Heritage)
            End If

            If PropertyType <> "" Then writer.WriteElementString("CEPC:Property-Type", PropertyType)

            writer.WriteElementString("CEPC:Occupier", Occupier)

            writer.WriteEndElement() 'close the property details

            'start the calculation details
            writer.WriteStartElement("CEPC:Calculation-Details", Nothing)
            writer.WriteElementString("CEPC:Methodology", "ORCalc")
            writer.WriteElementString("CEPC:Calculation-Tool", SV.CalculationTool)

            ' The inspection type read by XPathXML_AR is written only for AR and Both reports.
            If SaveType = Outputs.ORCType.AR Or SaveType = Outputs.ORCType.Both Then
                writer.WriteElementString("CEPC:Inspection-Type", Inspection)
            End If

            writer.WriteEndElement() 'close the calculation details

            writer.WriteEndElement() 'report header

            ' For the final version this writes a placeholder element that contains only an XML
            ' comment.
            If FinalVersionXML Then
                writer.WriteStartElement("CEPC:Formatted-Report", Nothing)
                writer.WriteComment("The DEC is inserted into the XML Document as a CDATA section encoded in MIME's base64.")
                writer.WriteEndElement() 'close the formatted report
            End If

            writer.WriteComment("This is the variable part of the report XML message")
            ' DEC and AR body sections each call InsuranceDetailsXML, so a report written with
            ' Both would contain it twice. The two separate reports written by WriteXML each
            ' contain it once.
            If SaveType = Outputs.ORCType.Dec Or SaveType = Outputs.ORCType.Both Then
                OperationalRatingXML(writer)
                InsuranceDetailsXML(writer)
                DisplayCertificateXML(writer)
            End If

            If SaveType = Outputs.ORCType.AR Or SaveType = Outputs.ORCType.Both Then
                ARQuestionsXML(writer)
                InsuranceDetailsXML(writer)
                AdvisoryReportXML(writer)
            End If

            ' Closes only ns1:Report; the root element is still open.
            writer.WriteEndElement() 'Report
        Catch ex As Exception
            Throw

        End Try
    End Sub
End Class
