' Reads a saved lodgement XML file into ORCFile's fields. ReadXML loads the document, walks every
' Report element and, by each report's Report-Type, fills the DEC and AR data through XPathXML_DEC
' and XPathXML_AR. XPathXML_Header runs before each of those reads on the same report node, so
' header fields and the calculation tool name end up holding the values of the last report read.
' After the reports, the hash check result and any legacy comment text are combined into
' OldToolName. TrimBenchmarknames tidies a '::'-separated list of benchmark names.
Imports System.Xml
Imports System.Xml.XPath

Partial Friend Class ORCFile

#Region "Header Variables"
    ' Insurance Details
    '
#End Region

    ''' <summary>
    ''' Returns False when the file has no Report elements, when the last DEC read returned False,
    ''' or when an exception escapes, such as a missing file, malformed XML or a report without
    ''' Report-Type (Item(0) of an empty node list is Nothing). Errors are shown in a message box
    ''' rather than thrown.
    ''' </summary>
    Public Function ReadXML(filepath As String) As Boolean
        Dim RV As Boolean = True
        ' Load the xml document.
        Try
            Dim xmlDoc As New XmlDocument
            xmlDoc.Load(filepath)

            ' Create a namespace manager.
            Dim nsp As New XmlNamespaceManager(xmlDoc.NameTable)
            nsp.AddNamespace("CEPC", "DCLG-CEPC")
            nsp.AddNamespace("ns1", "http://www.est.org.uk/DECAR/lodgement")

            ' Check the Hash code.
            Dim hashStatus As XML_Functions.HashStatus
            Dim FileCalcToolName As String = ""
            Dim logReply As String = ""
            Dim n As XmlNode
            ' The hash is checked once for the whole document before any report is read. Its
            ' result only affects OldToolName at the end.
            hashStatus = XML_Functions.CheckHashOk(xmlDoc, "/ns1:LodgeReportRequest", nsp)

            ' Get a list of all Legacy comments.
            logReply = XML_Functions.GetCommentText(xmlDoc, "PreviousCalcToolName:", nsp)

            ' Iterate through the reports in the Xml.
            Dim nList As XmlNodeList = xmlDoc.SelectNodes("//ns1:Report", nsp)  'For All reports.
            ' ORSource is passed as the ByRef logReply argument of the reader methods, so they may
            ' change it. It is separate from the local logReply that holds the comment text.
            Dim ORSource As String = Nothing
            ' Starts True so that type "2" reports are read even when no DEC read came first. Only
            ' XPathXML_DEC reassigns it, so a failed DEC read blocks AR reads in the same and
            ' later reports until another DEC read succeeds.
            Dim outcome As Boolean = True
            If nList.Count < 1 Then
                MessageBox.Show("The file doesn't appear to be in the correct format, please contact your schemes help desk.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                RV = False
            Else
                'And load each node individually so we can choose to do stuff to each node.
                For nodeIndex = 0 To nList.Count - 1
                    ' Combined case: if the file holds exactly one report and it is type "0", or
                    ' type "1" with a single AR-Questions element that has children, both DEC and
                    ' AR are read from that one node. The //CEPC:AR-Questions path searches the
                    ' whole document, not just n. A lone type "1" report with an empty
                    ' AR-Questions falls to the Else branch and loads only the DEC.
                    n = nList.Item(nodeIndex)
                    ' Check type is either 0 or 1.
                    If nList.Count = 1 AndAlso (n.SelectNodes("./CEPC:Report-Header/CEPC:Report-Type", nsp).Item(0).InnerText = "0" Or
                        (n.SelectNodes("./CEPC:Report-Header/CEPC:Report-Type", nsp).Item(0).InnerText = "1" AndAlso n.SelectNodes("//CEPC:AR-Questions", nsp).Count = 1 AndAlso n.SelectNodes("//CEPC:AR-Questions", nsp)(0).HasChildNodes)) Then ' Handle curious 'no change to appraisal as well as report form' case.
                        DECCheck = True
                        DECLoaded = True
                        XPathXML_Header(ORSource, n, nsp, FileCalcToolName)
                        outcome = XPathXML_DEC(ORSource, n, FileCalcToolName, nsp)
                        If outcome = True Then
                            If DECStatus = 1 Then
                                AddInDatesOnLoad()
                            End If
                            ARCheck = True
                            ARLoaded = True
                            XPathXML_Header(ORSource, n, nsp, FileCalcToolName)
                            XPathXML_AR(ORSource, n, nsp)
                        End If
                    Else
                        ' This If and the one below test different types, so a type "1" node here
                        ' never reaches the AR read.
                        If n.SelectNodes("./CEPC:Report-Header/CEPC:Report-Type", nsp).Item(0).InnerText = "1" Then
                            DECCheck = True
                            DECLoaded = True
                            XPathXML_Header(ORSource, n, nsp, FileCalcToolName)
                            outcome = XPathXML_DEC(ORSource, n, FileCalcToolName, nsp)
                            If outcome = True Then
                                If DECStatus = 1 Then
                                    AddInDatesOnLoad()
                                End If

                            End If
                        End If
                        ' Type "2" reports load only the AR part, and only while outcome is still
                        ' True.
                        If outcome = True Then
                            If n.SelectNodes("./CEPC:Report-Header/CEPC:Report-Type", nsp).Item(0).InnerText = "2" Then
                                ARCheck = True
                                ARLoaded = True
                                XPathXML_Header(ORSource, n, nsp, FileCalcToolName)
                                XPathXML_AR(ORSource, n, nsp)
                            End If
                        End If
                    End If
                Next nodeIndex

                ' Because outcome reflects only the last DEC read, an earlier failure followed by
                ' a later success is not reported.
                If Not outcome Then
                    MessageBox.Show("The specified file was not loaded due to read errors.", "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    RV = False
                End If
            End If

            Try
                ' Ok leaves OldToolName unchanged. Missing uses the tool name from the last header
                ' read, or a placeholder. Bad marks the file as edited, e.g. tool "X" gives "X
                ' with Manual Edit".
                Select Case hashStatus
                    Case XML_Functions.HashStatus.Ok
                    Case XML_Functions.HashStatus.Missing
                        If Trim(FileCalcToolName) = "" Then
                            OldToolName = "Hash Missing – Tool Name Missing"
                        Else
                            OldToolName = FileCalcToolName
                        End If
                    Case XML_Functions.HashStatus.Bad
                        If Trim(FileCalcToolName) = "" Then
                            OldToolName = "Bad Hash – Tool Name Missing"
                        Else
                            OldToolName = FileCalcToolName & " with Manual Edit"
                        End If
                End Select
                ' Legacy comment text is put in front: comment "A", a Bad hash and tool "X" give
                ' "A + X with Manual Edit". With an Ok hash and an empty OldToolName the result is
                ' just "A".
                If logReply <> "" Then
                    If OldToolName = "" Then
                        OldToolName = logReply
                    Else
                        OldToolName = logReply & " + " & OldToolName
                    End If
                End If
            Catch earg As Exception
                ' Any failure in this mapping falls back to the comment text alone and does not
                ' change RV.
                OldToolName = logReply
            End Try

        Catch ex As Exception
            ' This catch covers loading, parsing and reading the reports. The tool-name step above
            ' is then skipped, so OldToolName keeps its earlier value.
            RV = False
            MessageBox.Show("An error occurred loading the file: " & ex.Message, "Error", MessageBoxButtons.OK)
        End Try
        Return RV
    End Function

    ''' <summary>
    ''' Every path is relative to the given report node. Each value goes through an XML_Functions
    ''' helper that also receives logReply ByRef. FileCalcToolName is passed back ByRef for
    ''' ReadXML's OldToolName logic.
    ''' </summary>
    Public Sub XPathXML_Header(ByRef logReply As String, ByVal n As XmlNode, nsp As XmlNamespaceManager, ByRef FileCalcToolName As String) 'gets the top level entries for the Header tab, any that are single values, no grid view controls at this level
        Status = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Status", 0)
        LanguageCode = XML_Functions.ChangeInt(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Language-Code").Value
        CertificateNumber = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Energy-Assessor/CEPC:Certificate-Number", 0)
        EAName = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Energy-Assessor/CEPC:Name", 0)
        AccreditationSchemeName = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Energy-Assessor/CEPC:Accreditation-Scheme-Name", 0)
        TradingAddress = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Energy-Assessor/CEPC:Trading-Address", 0)
        TradingName = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Energy-Assessor/CEPC:Company-Name", 0)
        EAStatus = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Energy-Assessor/CEPC:Status", 0)
        LocationDescription = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Location-Description", 0)
        UPRN = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:UPRN", 0)
        ' Address slots 0 to 5 hold the four address lines, then the post town and the postcode.
        Address(0) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Property-Address/CEPC:Address-Line-1", 0)
        Address(1) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Property-Address/CEPC:Address-Line-2", 0)
        Address(2) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Property-Address/CEPC:Address-Line-3", 0)
        Address(3) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Property-Address/CEPC:Address-Line-4", 0)
        Address(4) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Property-Address/CEPC:Post-Town", 0)
        Address(5) = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Property-Address/CEPC:Postcode", 0)
        PropertyType = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Property-Type", 0)
        Occupier = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:Occupier", 0)
        FileCalcToolName = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Calculation-Details/CEPC:Calculation-Tool", 0)
        Inspection = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Report-Header/CEPC:Calculation-Details/CEPC:Inspection-Type", 0)
        ' Insurance Details
        INSInsurer = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Insurance-Details/CEPC:Insurer", 0)
        ' Insurance paths sit directly under the report node rather than inside Report-Header. The
        ' dates and PI limit use the date and decimal helpers.
        INSPolicyNo = XML_Functions.ChangeStr(logReply, n, nsp, "./CEPC:Insurance-Details/CEPC:Policy-No", 0)
        INSEffective = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Insurance-Details/CEPC:Effective-Date", 0)
        INSExpiry = XML_Functions.ChangeDate(logReply, n, nsp, "./CEPC:Insurance-Details/CEPC:Expiry-Date", 0)
        INSPILimit = XML_Functions.ChangeDec(logReply, n, nsp, "./CEPC:Insurance-Details/CEPC:PI-Limit", 0)
    End Sub

    ''' <summary>
    ''' Rebuilds a '::'-separated name list with each name trimmed and blank names dropped, e.g. "A
    ''' :: B :: " returns "A::B". A string without "::" is only trimmed, and an all-blank list such
    ''' as " :: " returns "".
    ''' </summary>
    Private Function TrimBenchmarknames(strNames As String) As String
        ' when names are entered on the website they are trimmed whe they are saved
        ' but have used the old form and the names are separated by ' :: ' so those names need to be trimmed next
        Dim nameList As Integer = 1
        Dim BMNames() As String

        Dim BlankFound As Integer
        Dim i As Integer
        Dim RV As String = ""

        ReDim BMNames(0)
        ' split the string into an array
        If strNames.Contains("::") Then
            ' nameList comes from the same split as BMNames, so the loops below cover every piece.
            nameList = strNames.Split("::").Length
            ReDim BMNames(nameList - 1)
            BMNames = strNames.Split("::")
        Else
            BMNames(0) = strNames
        End If

        For i = 0 To nameList - 1
            BMNames(i) = Trim(BMNames(i))
        Next

        BlankFound = 0
        ' BlankFound ends as the index of the first non-empty name, or 0 when every name is empty,
        ' which then yields "".
        For i = 0 To nameList - 1
            If BMNames(i) <> "" Then
                BlankFound = i
                Exit For
            End If
        Next i

        'join the first non-empty string and two colons plus the remainder of the array
        If nameList > 1 Then
            ' Joining starts at the first non-empty name, so the result never begins with "::",
            ' and later empty pieces are skipped.
            RV = BMNames(BlankFound)
            For i = BlankFound + 1 To nameList - 1
                If BMNames(i) <> "" Then
                    RV = RV & "::" & BMNames(i)
                End If
            Next
        Else
            RV = BMNames(BlankFound)
        End If
        Return RV

    End Function

End Class
