' Helper functions over the loaded CIPS XML and over lodged report XML, plus small value
' utilities. The Find_ functions and PostCodeDefinition read ActiveFile.SV.CIPXMLDoc, so a file
' and a CIPS document must be loaded first, and each builds its own namespace manager for the CIP
' prefix before its XPath query. EncryptString and DecryptString wrap Windows DPAPI for the
' current user with a fixed entropy array and undo each other. InferDECStatus classifies a report
' using CheckForDefaultDEC.
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.XPath
Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports CustContLib

Module Module1

    ''' <summary>
    ''' Extra entropy passed to every Protect and Unprotect call; both must use the same bytes, so
    ''' changing it makes earlier stored values undecryptable and DecryptString then returns an
    ''' empty string.
    ''' </summary>
    Private entropy() As Byte = System.Text.Encoding.Unicode.GetBytes("This stops others apps running as the same user accessing the data protected here")


    ''' <summary>
    ''' Returns an array of 11 slots where index 0 stays empty and indices 1 to 10 hold the named
    ''' benchmark's fields in a fixed order that callers index by position; the name is placed
    ''' inside single quotes in each XPath predicate.
    ''' </summary>
    Public Function Find_Benchmarks(ByVal BenchmarkName As String) As String()

        Dim D(10) As String
        Dim XMLDoc As XmlDocument = ActiveFile.SV.CIPXMLDoc
        Dim ns As XmlNamespaceManager

        ns = XML_Functions.SetupNameSpaces(XMLDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")

        D(1) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:TypicalElectricityEnergyDensity", XMLDoc, ns)
        D(2) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:TypicalFossilThermalEnergyDensity", XMLDoc, ns)
        D(3) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:TypicalElectricityCO2Density", XMLDoc, ns)
        D(4) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:TypicalFossilThermalCO2Density", XMLDoc, ns)
        D(5) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:TypicalTotalCO2Density", XMLDoc, ns)
        D(6) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:PrimaryMetric", XMLDoc, ns)
        D(7) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:ApprovedAlternateMetric", XMLDoc, ns)
        D(8) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:DefaultMultiplier", XMLDoc, ns)
        D(9) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:PercentOfElectricityBenchmarkProRatedToIndex", XMLDoc, ns)
        D(10) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:PercentOfFossilThermalBenchmarkProRatedToIndex", XMLDoc, ns)

        Return D

    End Function

    ''' <summary>
    ''' Reads the same DefaultMultiplier field that Find_Benchmarks puts at index 8.
    ''' </summary>
    Public Function Find_RepMult(ByVal BenchmarkName As String) As String

        Dim xmlDoc As XmlDocument = ActiveFile.SV.CIPXMLDoc
        Dim ns As XmlNamespaceManager

        ns = XML_Functions.SetupNameSpaces(xmlDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")

        Find_RepMult = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:DefaultMultiplier", xmlDoc, ns)

    End Function

    ''' <summary>
    ''' Index 0 holds the primary metric and index 1 the alternate; when the alternate text is
    ''' exactly "(none)" the array is shrunk to one element, so callers must check its Length.
    ''' </summary>
    Public Function Find_Metrics(ByVal BenchmarkName As String) As String()

        Dim D(1) As String
        Dim XMLDoc As XmlDocument = ActiveFile.SV.CIPXMLDoc
        Dim ns As XmlNamespaceManager

        ns = XML_Functions.SetupNameSpaces(XMLDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")

        D(0) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:PrimaryMetric", XMLDoc, ns)
        D(1) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & BenchmarkName & "']/CIP:ApprovedAlternateMetric", XMLDoc, ns)

        If D(1) = "(none)" Then
            ReDim Preserve D(0)
        End If

        Return D

    End Function

    ''' <summary>
    ''' Returns an Object holding an Integer, since there is no As clause; February gets 29 when
    ''' SDate.Year Mod 4 is 0 and 28 otherwise.
    ''' </summary>
    Public Function getDaysInMonth(ByVal SDate As Date)

        Dim Days As Integer
        Dim Y As Integer

        Select Case SDate.Month
            Case 1, 3, 5, 7, 8, 10, 12
                Days = 31
            Case 4, 6, 9, 11
                Days = 30
            Case 2
                Y = SDate.Year
                If Y Mod 4 = 0 Then
                    Days = 29
                Else
                    Days = 28
                End If
        End Select

        getDaysInMonth = Days

    End Function

    ''' <summary>
    ''' Takes the first two characters of a postcode longer than two characters and keeps only the
    ''' first when that pair contains a digit, e.g. "B1 1AA" gives "B" and "sw1a 1aa" gives "SW"
    ''' after UCase. The prefix is matched against WeatherLocation and the PostCodeArea text is
    ''' converted to Integer on assignment; inputs of two or fewer characters return 0.
    ''' </summary>
    Function PostCodeDefinition(ByVal PostCode As String) As Integer

        Dim Area As Integer = 0
        Dim par1 As String

        If PostCode.Length > 2 Then
            par1 = PostCode.Substring(0, 2)

            If Regex.IsMatch(par1, "\d+") Then
                par1 = par1.Substring(0, 1)
            End If

            Dim xmlDoc As XmlDocument = ActiveFile.SV.CIPXMLDoc
            Dim ns As XmlNamespaceManager
            ns = XML_Functions.SetupNameSpaces(xmlDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")

            Area = XML_Functions.getNodeText("//CIP:PostCodeWeather/CIP:PostCodeLocation[CIP:WeatherLocation='" & UCase(par1) & "']/CIP:PostCodeArea", xmlDoc, ns)

        End If

        PostCodeDefinition = Area

    End Function

    Friend Function EncryptString(ByVal input As String) As String
        ' The string's UTF-16 bytes are protected under the current user's scope and then
        ' Base64-encoded so the result can be stored as text.
        Dim encryptedData() As Byte = System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.Unicode.GetBytes(input), entropy, System.Security.Cryptography.DataProtectionScope.CurrentUser)
        Return Convert.ToBase64String(encryptedData)
    End Function

    ''' <summary>
    ''' Empty input and any failure, such as bad Base64, another user's data or different entropy,
    ''' give an empty string, so callers cannot tell a failed decrypt from an empty value.
    ''' </summary>
    Friend Function DecryptString(ByVal encryptedData As String) As String

        If encryptedData = "" Then Return ""

        Try
            Dim decryptedData() As Byte = System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(encryptedData), entropy, System.Security.Cryptography.DataProtectionScope.CurrentUser)
            Return System.Text.Encoding.Unicode.GetString(decryptedData)
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns an Object: Nothing in gives Nothing back, otherwise Math.Round to dp places, which
    ''' rounds midpoints to even, e.g. 2.345 at 2 places gives 2.34.
    ''' </summary>
    Function RoundWithNullCheck(d As Decimal?, dp As Integer)
        If d.HasValue Then
            RoundWithNullCheck = Math.Round(d.Value, dp)
        End If
    End Function

    ''' <summary>
    ''' Returns a Decimal array of the same length with each Nothing entry turned into 0, e.g. {1.5,
    ''' Nothing} gives {1.5, 0}.
    ''' </summary>
    Function ConvertFromNullDecimal(fromDec As Decimal?())
        Dim toDec(fromDec.Length - 1) As Decimal
        For i As Integer = 0 To fromDec.Length - 1
            toDec(i) = fromDec(i).GetValueOrDefault(0)
        Next
        ConvertFromNullDecimal = toDec
    End Function

    ''' <summary>
    ''' Returns Nothing for a Nothing date, otherwise DateAdd applied to the value.
    ''' </summary>
    Function DateAddWithNullCheck([int] As DateInterval, num As Integer, d As Date?)
        If d.HasValue Then
            DateAddWithNullCheck = DateAdd([int], num, d.Value)
        End If
    End Function

    ''' <summary>
    ''' Returns 5 when the document has an Output-Engine node under the report header's calculation
    ''' details and -1 otherwise; nsp must define the CEPC prefix, and a query that throws also
    ''' yields -1.
    ''' </summary>
    Public Function SchemaVersion(ByVal doc As XmlDocument, ByVal nsp As XmlNamespaceManager) As Integer
        Dim ver As New Integer
        Dim reportList As XmlNodeList

        ver = -1

        Try
            'check which version this is, if schema 5 or higher is probably being used for DEC
            reportList = doc.SelectNodes("/LodgeReportRequest/Report/CEPC:Report-Header/CEPC:Calculation-Details/CEPC:Output-Engine", nsp)
            If reportList IsNot Nothing AndAlso reportList.Count > 0 Then ver = 5
        Catch ex As Exception
            ver = -1
        End Try
        Return ver
    End Function

    ''' <summary>
    ''' Returns 0 by default, 1 when the energy rating is 200 and electrical and thermal annual use
    ''' are each within 1 of twice their typical value, and 2 when the rating is 0, both annual uses
    ''' are 0 and the asset rating is not negative. A missing node or text that will not convert
    ''' throws inside the Try and leaves 0. The paths start with //, so they search the whole
    ''' document n belongs to, not only n's subtree.
    ''' </summary>
    Public Function InferDECStatus(ByVal n As XmlNode) As Integer
        InferDECStatus = 0
        Try
            Dim ts As XmlNode = n.SelectNodes("//This-Assessment/Energy-Rating")(0)
            If Not ts Is Nothing Then
                Dim nRat As Integer = ts.InnerText
                If nRat = 200 Then
                    Dim tt As New Decimal?(n.SelectSingleNode("//Typical-Electrical-Use").InnerText)
                    Dim tf As New Decimal?(n.SelectSingleNode("//Typical-Thermal-Use").InnerText)
                    Dim at As New Decimal?(n.SelectSingleNode("//Annual-Energy-Use-Electrical").InnerText)
                    Dim af As New Decimal?(n.SelectSingleNode("//Annual-Energy-Use-Fuel-Thermal").InnerText)
                    If tt.HasValue And tf.HasValue And at.HasValue And af.HasValue Then
                        If CheckForDefaultDEC(tt.Value, at.Value) AndAlso CheckForDefaultDEC(tf.Value, af.Value) Then InferDECStatus = 1
                    End If
                ElseIf nRat = 0 Then
                    Dim at As New Decimal?(n.SelectSingleNode("//Annual-Energy-Use-Electrical").InnerText)
                    Dim af As New Decimal?(n.SelectSingleNode("//Annual-Energy-Use-Fuel-Thermal").InnerText)
                    Dim ar As New Decimal?(n.SelectSingleNode("//Asset-Rating").InnerText)
                    If at Is Nothing Then at = 0
                    If af Is Nothing Then af = 0
                    If at = 0 And af = 0 Then
                        If ar >= 0 Then InferDECStatus = 2
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' True when ann lies within 1 of twice typ, bounds included; typ 50 gives 100, so ann 99 to
    ''' 101 passes and 101.5 fails, while an overflow in the doubling is caught and gives False.
    ''' </summary>
    Public Function CheckForDefaultDEC(ByVal typ As Decimal, ByVal ann As Decimal) As Boolean
        CheckForDefaultDEC = False
        Try
            Dim d As Decimal = typ * 2
            If d >= ann - 1 And d <= ann + 1 Then CheckForDefaultDEC = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Maps codes 0 to 3 to their labels; any other number gives "Unknown type".
    ''' </summary>
    Public Function OSRTypeText(ByVal TypeNum As Integer) As String
        Select Case TypeNum
            Case 0
                OSRTypeText = "Electricity"
            Case 1
                OSRTypeText = "Heating"
            Case 2
                OSRTypeText = "Cooling"
            Case 3
                OSRTypeText = "Heating Heat Pump"
            Case Else
                OSRTypeText = "Unknown type"
        End Select
        Return OSRTypeText
    End Function

End Module
