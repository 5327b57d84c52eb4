' Collects the building details for an advisory report: inspection date, floor area, on-site
' renewables, separable energy uses, up to three fuels with annual quantities, a building
' description and benchmark types. UpdateData fills the controls from ActiveFile, and DataUpload
' writes them back. A DEC XML file can also be imported: the import button confirms before
' overwriting, ImpXML picks the file, and ImpXMLData fills a 13-slot string array that the click
' handler maps onto the controls. Most edits end in CheckControls, which decides which controls
' are enabled and raises PageNowValid through DisableControls; Load wires that event to
' ActiveFile.CheckForData.
Imports CustContLib
Imports System.Xml

Public Class BuildingInfo
    Inherits MyForm
    ''' <summary>
    ''' Carries the page name "BuildingInfo" and whether every gate in CheckControls passed and the
    ''' benchmark text is filled.
    ''' </summary>
    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)

    ''' <summary>
    ''' Raises PageNowValid and keeps the same completeness value in m_PageValid.
    ''' </summary>
    Private Sub REvent(complete As Boolean)
        RaiseEvent PageNowValid("BuildingInfo", complete)
        m_PageValid = complete
    End Sub
    ''' <summary>
    ''' Holds the completeness value most recently passed to REvent.
    ''' </summary>
    Private m_PageValid As New Boolean


    ''' <summary>
    ''' The handler is attached before UpdateData so that the CheckControls call at the end of
    ''' UpdateData already reports validity to ActiveFile. The date is set to now first; UpdateData
    ''' then replaces it with a stored inspection date if there is one.
    ''' </summary>
    Private Sub BuildingInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler PageNowValid, AddressOf ActiveFile.CheckForData
        MaskedTextBox_Inspection_Date.Text = Date.Now
        UpdateData()
        ' Index 12 is treated throughout the page the same as no selection, so an empty second or
        ' third fuel becomes that slot.
        If ComboBox_FuelType_2.SelectedIndex = -1 Then ComboBox_FuelType_2.SelectedIndex = 12
        If ComboBox_FuelType_3.SelectedIndex = -1 Then ComboBox_FuelType_3.SelectedIndex = 12

        Dim numericFloorArea As New NumericTextbox(TextBox_AR_TUFA)
    End Sub

#Region "Keypress Event handler"
    ''' <summary>
    ''' Only digits and control keys such as backspace get through. A digit is accepted if the text
    ''' with that digit appended is still numeric, e.g. "12" plus "3" gives "123". Minus, decimal
    ''' point and letters fall to the ElseIf and are rejected.
    ''' </summary>
    Private Sub numericTextboxKeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Fuel_Qty1.KeyPress, TextBox_Fuel_Qty2.KeyPress, TextBox_Fuel_Qty3.KeyPress, TextBox_AR_TUFA.KeyPress
        Dim txt As TextBox = DirectCast(sender, TextBox)
        Dim k As Char = e.KeyChar
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            e.Handled = Not (IsNumeric((txt.Text & e.KeyChar)))
        ElseIf Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
#End Region

#Region "XML import & Determinants"
    Private Sub Button_LocateDEC_Input_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LocateDEC_Input.Click
        Dim goOn As Boolean = True
        ' The overwrite warning appears only if some field already holds data. A fuel combo counts
        ' only when its selection is neither empty nor index 12.
        If TextBox_AR_TUFA.Text <> "" Or TextBox_AR_OSR.Text <> "" Or TextBox_AR_Separables.Text <> "" Or
            TextBox_AR_General_Building_Description.Text <> "" Or TextBox_AR_Benchmarks.Text <> "" Or
            (ComboBox_FuelType_1.SelectedIndex <> -1 And ComboBox_FuelType_1.SelectedIndex <> 12) Or TextBox_Fuel_Qty1.Text <> "" Or
            (ComboBox_FuelType_2.SelectedIndex <> -1 And ComboBox_FuelType_2.SelectedIndex <> 12) Or TextBox_Fuel_Qty2.Text <> "" Or
            (ComboBox_FuelType_3.SelectedIndex <> -1 And ComboBox_FuelType_3.SelectedIndex <> 12) Or TextBox_Fuel_Qty3.Text <> "" Then
            If MessageBox.Show("Warning: Importing data will overwrite all existing entries (including the Building Description)." & vbNewLine &
                               "Do you wish to proceed?", "Warning", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then goOn = False
        End If
        If goOn = True Then
            ' Slot layout filled by ImpXMLData: 0 benchmarks, 1 floor area, 2 property type, 3
            ' location description, 4 renewable lines, 6 to 11 name and quantity for up to three
            ' fuels, 12 separable-use text. Slots 2 and 5 are not read here.
            Dim DECInfo(12) As String
            DECInfo = ImpXML(DECInfo)

            ' Nothing means the dialog was cancelled, or the load threw and the error has already
            ' been shown; nothing on the page is changed.
            If DECInfo IsNot Nothing Then
                ' A one-element array is the error marker ImpXMLData returns when the file is not
                ' a DEC report.
                If DECInfo.Length = 1 Then
                    If DECInfo(0) = "err-AR-file" Then MsgBox("Attempted to load Advisory Report file. Please specify a valid DEC file and retry.", MsgBoxStyle.Exclamation, "OR Calculation Software")
                    If DECInfo(0) = "err-no-file" Then MsgBox("The specified file does not contain DEC information. Please specify a valid DEC file and retry.", MsgBoxStyle.Exclamation, "OR Calculation Software")
                Else
                    TextBox_AR_TUFA.Text = DECInfo(1)
                    TextBox_AR_OSR.Text = DECInfo(4)
                    TextBox_AR_Separables.Text = DECInfo(12)
                    ' ConvFuel turns short XML fuel names into combo item text, e.g. "DH" into
                    ' "District Heating".
                    ComboBox_FuelType_1.SelectedItem = ConvFuel(DECInfo(6))
                    TextBox_Fuel_Qty1.Text = DECInfo(7)
                    ' Slots 8 and 10 stay Nothing when the file had too few usable consumption
                    ' entries. The matching combo is then set to index 12 and its quantity to 0.
                    If DECInfo(8) IsNot Nothing Then
                        ComboBox_FuelType_2.SelectedItem = ConvFuel(DECInfo(8))
                        TextBox_Fuel_Qty2.Text = DECInfo(9)
                    Else
                        ComboBox_FuelType_2.SelectedIndex = 12
                        TextBox_Fuel_Qty2.Text = 0
                    End If
                    If DECInfo(10) IsNot Nothing Then
                        ComboBox_FuelType_3.SelectedItem = ConvFuel(DECInfo(10))
                        TextBox_Fuel_Qty3.Text = DECInfo(11)
                    Else
                        ComboBox_FuelType_3.SelectedIndex = 12
                        TextBox_Fuel_Qty3.Text = 0
                    End If
                    TextBox_AR_General_Building_Description.Text = DECInfo(3)
                    TextBox_AR_Benchmarks.Text = DECInfo(0)
                End If
                ' Runs after both a successful import and an error message, so enabled states
                ' reflect what is now on the page.
                CheckControls()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps four short fuel names to their combo spellings and returns any other text unchanged,
    ''' e.g. "Gas" becomes "Natural Gas" while "Electricity" stays as it is.
    ''' </summary>
    Private Function ConvFuel(ByVal str As String)
        Select Case str
            Case "Gas"
                str = "Natural Gas"
            Case "Smokeless-Fuel"
                str = "Smokeless Fuel"
            Case "DH"
                str = "District Heating"
            Case "DC"
                str = "District Cooling"
        End Select
        Return str
    End Function
    ''' <summary>
    ''' Cancelling the dialog returns Nothing. Any exception from parsing shows one
    ''' error box and returns Nothing.
    ''' </summary>
    Private Function ImpXML(ByVal s() As String)
        ' The array passed in is returned as ImpXMLData leaves it. It may come back replaced by a
        ' one-element error marker.
        Dim OpenAFD As New OpenFileDialog
        OpenAFD.Filter = "ORCalc input or DEC XML (*.orc;*.xml)|*.orc; *.xml"
        OpenAFD.Title = "Open Data Input File"
        Dim dlgRes As DialogResult = OpenAFD.ShowDialog()

        Try
            If dlgRes = Windows.Forms.DialogResult.OK Then
                Cursor.Current = Cursors.WaitCursor
                s = ImpXMLData(OpenAFD.FileName, s)
                Cursor.Current = Cursors.Default
                Return s
            End If
            ' Reached only when the dialog was not confirmed with OK.
            Return Nothing
        Catch E As Exception
            MsgBox("There was an error loading the file. Please specify a valid DEC file and retry.", MsgBoxStyle.Critical, "OR Calculation Software")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Works only on a report whose header type is '1'. Type '2' gives the "err-AR-file" marker,
    ''' and anything else gives "err-no-file". Conversion or lookup exceptions are not caught here,
    ''' so they reach the catch in ImpXML.
    ''' </summary>
    Private Function ImpXMLData(ByVal filepath As String, ByVal s() As String)
        Dim doc As New XmlDocument()
        doc.Load(filepath)
        Dim xmlnsManager As New XmlNamespaceManager(doc.NameTable)
        xmlnsManager.AddNamespace("CEPC", "DCLG-CEPC")
        xmlnsManager.AddNamespace("ns1", "http://www.est.org.uk/DECAR/lodgement")

        Dim DECnode As XmlNode = Nothing 'find if the file lodged is a DEC
        ' The matching node only proves that such a report exists. Every later query starts with
        ' "//", so it searches the whole document rather than this node.
        If doc.SelectNodes("//ns1:Report[CEPC:Report-Header/CEPC:Report-Type='1']", xmlnsManager).Count > 0 Then DECnode = doc.SelectNodes("//ns1:Report[CEPC:Report-Header/CEPC:Report-Type='1']", xmlnsManager)(0)
        If DECnode IsNot Nothing Then
            Dim mainheating As String = ""
            ' Two spellings are normalised so the main heating fuel can be compared, ignoring
            ' case, with the ConvFuel-converted consumption names further down.
            If doc.SelectNodes("//CEPC:Technical-Information/CEPC:Main-Heating-Fuel", xmlnsManager).Count > 0 Then mainheating = (doc.SelectNodes("//CEPC:Technical-Information/CEPC:Main-Heating-Fuel", xmlnsManager)(0).InnerText)
            If mainheating = "Grid Supplied Electricity" Then
                mainheating = "Electricity"
            ElseIf mainheating = "Smokeless Fuel (inc Coke)" Then
                mainheating = "Smokeless Fuel"
            End If

            ' Slot 0 joins the benchmark values with "; ", e.g. three values A, B and C give "A;
            ' B; C".
            If doc.SelectNodes("//CEPC:Benchmarks/CEPC:Benchmark", xmlnsManager).Count > 0 Then
                s(0) = doc.SelectNodes("//CEPC:Benchmark/CEPC:Benchmark", xmlnsManager)(0).InnerText
                For i As Integer = 1 To doc.SelectNodes("//CEPC:Benchmarks/CEPC:Benchmark", xmlnsManager).Count - 1
                    s(0) += "; " + doc.SelectNodes("//CEPC:Benchmark/CEPC:Benchmark", xmlnsManager)(i).InnerText
                Next
            End If
            If doc.SelectNodes("//CEPC:Technical-Information/CEPC:Floor-Area", xmlnsManager).Count > 0 Then s(1) = (doc.SelectNodes("//CEPC:Technical-Information/CEPC:Floor-Area", xmlnsManager)(0).InnerText)
            If doc.SelectNodes("//CEPC:Property-Details/CEPC:Property-Type", xmlnsManager).Count > 0 Then s(2) = (doc.SelectNodes("//CEPC:Property-Details/CEPC:Property-Type", xmlnsManager)(0).InnerText)
            If doc.SelectNodes("//CEPC:Property-Details/CEPC:Location-Description", xmlnsManager).Count > 0 Then s(3) = (doc.SelectNodes("//CEPC:Property-Details/CEPC:Location-Description", xmlnsManager)(0).InnerText)

            ' Name, Generation, Start-Date and End-Date are read from four separate node lists by
            ' the same index i. Each energy source is therefore expected to carry all four
            ' elements, in order. Generation is scaled to a year over its period by
            ' ActiveFile.Year_Energy and then rounded.
            If doc.SelectNodes("//CEPC:Energy-Source/CEPC:Name", xmlnsManager).Count > 0 Then
                For i As Integer = 0 To doc.SelectNodes("//CEPC:Energy-Source/CEPC:Name", xmlnsManager).Count - 1
                    Dim ESName As String = doc.SelectNodes("//CEPC:Energy-Source/CEPC:Name", xmlnsManager)(i).InnerText
                    Dim Generation As Decimal = CDec(doc.SelectNodes("//CEPC:Energy-Source/CEPC:Generation", xmlnsManager)(i).InnerText)
                    Dim StartDate As Date = CDate(doc.SelectNodes("//CEPC:Energy-Source/CEPC:Start-Date", xmlnsManager)(i).InnerText)
                    Dim EndDate As Date = CDate(doc.SelectNodes("//CEPC:Energy-Source/CEPC:End-Date", xmlnsManager)(i).InnerText)

                    Dim ESType As Integer
                    ' An explicit Energy-Type child wins. Otherwise the first five characters of
                    ' the name decide: Type1 gives 0, Type3 gives 2, and Type2 gives 1, or 3 if
                    ' the main heating fuel is electricity and the user confirms a heat pump.
                    ' ESType is declared without an initialiser inside the loop, so a name with
                    ' another prefix keeps the value from the previous pass, which is 0 on the
                    ' first pass.
                    Dim ESTypeNode As XmlNode = doc.SelectNodes("//CEPC:Energy-Source/CEPC:Name", xmlnsManager)(i).ParentNode.SelectSingleNode("CEPC:Energy-Type", xmlnsManager)
                    If ESTypeNode IsNot Nothing Then
                        ESType = CInt(ESTypeNode.InnerText)
                    Else
                        Select Case Strings.Left(ESName, 5)
                            Case "Type1"
                                ESType = 0
                            Case "Type2"
                                ESType = 1
                                If mainheating.Trim.ToLower = "electricity" Then
                                    Dim HeatPump = MsgBox("Is " + ESName + " heating plant a heat pump?", MsgBoxStyle.YesNo, "Energy Data Query")
                                    If HeatPump = MsgBoxResult.Yes Then
                                        ESType = 3
                                    End If
                                End If
                            Case "Type3"
                                ESType = 2
                        End Select
                    End If

                    ' Each line reads as name, rounded annual kWh and the type text, e.g. "Type1
                    ' PV: 1234 kWh " followed by the text OSRTypeText returns.
                    Dim StringType As String = OSRTypeText(ESType)
                    Dim GenerationLine As String = ESName + ": " + Math.Round(ActiveFile.Year_Energy(Generation, StartDate, EndDate)).ToString() + " kWh " + StringType

                    ' The lines are joined with ";" plus a new line. The first line is stored
                    ' alone so the text does not start with a separator.
                    If s(4) = "" Then
                        s(4) = GenerationLine
                    Else
                        s(4) += ";" + vbNewLine + GenerationLine
                    End If
                Next
            End If

            ' Consumption elements under any child of OR-Energy-Consumption are collected. The
            ' parent element's name, with the "CEPC:" prefix split off, becomes the fuel name. A
            ' parent name without that prefix makes Split return one element, so the index of 1
            ' throws and ImpXML shows its error box.
            If doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Consumption", xmlnsManager).Count > 0 Then
                Dim sourcenames(doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Consumption", xmlnsManager).Count - 1) As String
                Dim fuelQUANT(doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Consumption", xmlnsManager).Count - 1) As Decimal
                Dim StartDate(doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Consumption", xmlnsManager).Count - 1) As Date
                Dim EndDate(doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Consumption", xmlnsManager).Count - 1) As Date

                ' The assessment period is taken from the first start and end dates. It is used
                ' only to annualise the main heating fuel.
                Dim ARStarts As Date = CDate(doc.SelectNodes("//CEPC:OR-Assessment-Start-Date", xmlnsManager)(0).InnerText)
                Dim AREnds As Date = CDate(doc.SelectNodes("//CEPC:OR-Assessment-End-Date", xmlnsManager)(0).InnerText)

                For i As Integer = 0 To doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Consumption", xmlnsManager).Count - 1
                    sourcenames(i) = Split(doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Consumption", xmlnsManager)(i).ParentNode.Name, "CEPC:")(1)

                    StartDate(i) = CDate(doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Start-Date", xmlnsManager)(i).InnerText)
                    EndDate(i) = CDate(doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:End-Date", xmlnsManager)(i).InnerText)
                    ' Example: a parent named "Gas" converts to "Natural Gas". If the main heating
                    ' fuel is also "Natural Gas", ActiveFile's main benchmark, its name and
                    ' benchmark slot 0 are set, and the quantity is annualised against the
                    ' assessment period. Every other fuel uses plain Year_Energy.
                    If ConvFuel(Replace(sourcenames(i), "CEPC:", "").Trim()).ToLower = mainheating.Trim.ToLower Then
                        ActiveFile.MainBenchmark = doc.SelectNodes("//CEPC:Main-Benchmark", xmlnsManager)(0).InnerText
                        ActiveFile.Benchmarks(0) = ActiveFile.MainBenchmark
                        ActiveFile.BenchmarksNames(0) = doc.SelectNodes("//CEPC:Benchmark[CEPC:Benchmark='" + ActiveFile.MainBenchmark + "']/CEPC:Name", xmlnsManager)(0).InnerText
                        ActiveFile.CheckCIPForBenchmarksOK(False)
                        fuelQUANT(i) = Math.Round(ActiveFile.Main_Heating_Fuel_Year_Energy(doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Consumption", xmlnsManager)(i).InnerText, StartDate(i), EndDate(i), ARStarts, AREnds))
                    Else
                        fuelQUANT(i) = Math.Round(ActiveFile.Year_Energy(doc.SelectNodes("//CEPC:OR-Energy-Consumption/*/CEPC:Consumption", xmlnsManager)(i).InnerText, StartDate(i), EndDate(i)))
                    End If
                Next

                ' Sorting by quantity carries the names along, and reversing both arrays gives
                ' descending order. Example: Electricity 5000, Gas 12000 and Oil 800 become Gas,
                ' Electricity, Oil, so the three largest fuels land in slots 6 to 11.
                Array.Sort(fuelQUANT, sourcenames)
                Array.Reverse(fuelQUANT)
                Array.Reverse(sourcenames)

                ' Each pick skips at most one "thermal" entry by moving the index on. With too few
                ' entries the array index throws, the exception is swallowed, and the remaining
                ' fuel slots stay Nothing. The click handler treats those slots as unused.
                Try
                    Dim index As Integer = 0
                    If sourcenames(index).Trim.ToLower = "thermal" Then index += 1
                    s(6) = sourcenames(index)
                    s(7) = fuelQUANT(index)
                    index += 1
                    If sourcenames(index).Trim.ToLower = "thermal" Then index += 1
                    s(8) = sourcenames(index)
                    s(9) = fuelQUANT(index)
                    index += 1
                    If sourcenames(index).Trim.ToLower = "thermal" Then index += 1
                    s(10) = sourcenames(index)
                    s(11) = fuelQUANT(index)
                Catch ex As Exception
                End Try
            End If

            ' Specials are grouped by Benchmark-ID 1 to 5, which is bnum + 1. Each special is
            ' annualised and labelled with the name of its grandparent element minus the prefix,
            ' e.g. "4500 kWh Electricity". Specials in one group are joined with ", ".
            If doc.SelectNodes("//CEPC:Specials/CEPC:Special", xmlnsManager).Count > 0 Then
                Dim SpecialsData(4) As String
                For bnum As Integer = 0 To 4
                    For ind As Integer = 0 To doc.SelectNodes("//CEPC:Specials/CEPC:Special[CEPC:Benchmark-ID='" & bnum + 1 & "']", xmlnsManager).Count - 1
                        Dim TUFA As Decimal = CDec(doc.SelectNodes("//CEPC:Specials/CEPC:Special[CEPC:Benchmark-ID='" & bnum + 1 & "']/CEPC:Consumption", xmlnsManager)(ind).InnerText)
                        Dim SpSTART As Date = CDate(doc.SelectNodes("//CEPC:Specials/CEPC:Special[CEPC:Benchmark-ID='" & bnum + 1 & "']/CEPC:Start-Date", xmlnsManager)(ind).InnerText)
                        Dim SpEND As Date = CDate(doc.SelectNodes("//CEPC:Specials/CEPC:Special[CEPC:Benchmark-ID='" & bnum + 1 & "']/CEPC:End-Date", xmlnsManager)(ind).InnerText)
                        Dim SpTYPE As String = doc.SelectNodes("//CEPC:Specials/CEPC:Special[CEPC:Benchmark-ID='" & bnum + 1 & "']", xmlnsManager)(ind).ParentNode.ParentNode.Name
                        ' InStr returns a position, and any non-zero position converts to True.
                        If InStr(SpTYPE, "CEPC:", CompareMethod.Text) Then SpTYPE = Split(SpTYPE, ":")(1)
                        Dim SpASSESS As String = Math.Round(ActiveFile.Year_Energy(TUFA, SpSTART, SpEND)).ToString() + " kWh " + SpTYPE
                        If SpecialsData(bnum) = "" Then
                            SpecialsData(bnum) = SpASSESS
                        Else
                            SpecialsData(bnum) += ", " + SpASSESS
                        End If
                    Next
                    ' The group is prefixed with the benchmark value that has the same ID. If no
                    ' such benchmark exists, the lookup throws, the exception is swallowed, and
                    ' the group stays without a prefix.
                    Try
                        Dim SpBench As String = doc.SelectNodes("//CEPC:Benchmark[CEPC:Benchmark-ID='" & bnum + 1 & "']/CEPC:Benchmark", xmlnsManager)(0).InnerText
                        If SpecialsData(bnum) <> "" Then SpecialsData(bnum) = SpBench + ": " + SpecialsData(bnum)
                    Catch ex As Exception
                    End Try
                Next
                ' Non-empty groups are joined into slot 12 with ";" plus a new line, in ID order.
                For bnum As Integer = 0 To 4
                    If SpecialsData(bnum) <> "" Then
                        If s(12) = "" Then
                            s(12) = SpecialsData(bnum)
                        Else
                            s(12) += ";" + vbNewLine + SpecialsData(bnum)
                        End If
                    End If
                Next
            End If
        Else
            ' ReDim without Preserve drops the earlier slots, leaving only the marker that the
            ' click handler checks for.
            If doc.SelectNodes("//ns1:Report[CEPC:Report-Header/CEPC:Report-Type='2']", xmlnsManager).Count > 0 Then
                ReDim s(0)
                s(0) = "err-AR-file"
            Else
                ReDim s(0)
                s(0) = "err-no-file"
            End If
        End If
        Return s
    End Function
#End Region

#Region "Set focus Text events"
    Private Sub TextBox_AR_General_Building_Description_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AR_General_Building_Description.GotFocus
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = "Please give a general description of the building."
    End Sub

    Private Sub TextBox_AR_Benchmarks_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AR_Benchmarks.GotFocus
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = "Please insert the Building/ Benchmark Type(s) used to generate the current valid DEC. Up to 5 Building/ Benchmark Type(s) can be specified."
    End Sub

    ''' <summary>
    ''' The hint turns red while the benchmark text is blank. That blank text also keeps SuggCheck
    ''' False, which disables Next.
    ''' </summary>
    Private Sub TextBox_AR_Benchmarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AR_Benchmarks.TextChanged
        Label_Comment.Text = "Please insert the Building/ Benchmark Type(s) used to generate the current valid DEC. Up to 5 Building/ Benchmark Type(s) can be specified."
        If Trim(TextBox_AR_Benchmarks.Text) <> "" Then
            Label_Comment.ForeColor = Color.Black
        Else
            Label_Comment.ForeColor = Color.Red
        End If
        CheckControls()
    End Sub

    ''' <summary>
    ''' Leaving any of these fields clears the hint, so a red message lasts only while its field has
    ''' focus.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AR_General_Building_Description.LostFocus, TextBox_AR_Benchmarks.LostFocus, TextBox_AR_OSR.LostFocus, TextBox_AR_TUFA.LostFocus, TextBox_AR_Separables.LostFocus, TextBox_Fuel_Qty1.LostFocus, TextBox_Fuel_Qty2.LostFocus, TextBox_Fuel_Qty3.LostFocus
        Label_Comment.Text = ""
        Label_Comment.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The hint turns red for non-numeric text or a value of zero, matching the floor-area gate in
    ''' CheckControls.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AR_TUFA.TextChanged
        Label_Comment.Text = "Enter the floor area as a number, measured in m²."
        If IsNumeric(TextBox_AR_TUFA.Text) AndAlso CDbl(TextBox_AR_TUFA.Text) <> 0 Then
            Label_Comment.ForeColor = Color.Black
        Else
            Label_Comment.ForeColor = Color.Red
        End If
        CheckControls()
    End Sub

    Private Sub TextBox_AR_TUFA_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AR_TUFA.GotFocus
        Label_Comment.Text = "Enter the floor area as a number, measured in m²."
    End Sub

    Private Sub TextBox3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AR_OSR.GotFocus
        Label_Comment.Text = "Describe the On-Site Renewable Energy Sources.  For each renewable include its name and amount/type of energy produced."
    End Sub

    Private Sub TextBox4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AR_Separables.GotFocus
        Label_Comment.Text = "Describe the Separable Energy Use areas.  For each area include its name and amount/type of each fuel used in the area."
    End Sub
#End Region

#Region "Services 1,2,3 EventHandlers"
    Private Sub cmbChange1() Handles ComboBox_FuelType_1.SelectedIndexChanged
        cmbUpdate(ComboBox_FuelType_1, TextBox_Fuel_Qty1)
    End Sub

    Private Sub cmbChange2() Handles ComboBox_FuelType_2.SelectedIndexChanged
        cmbUpdate(ComboBox_FuelType_2, TextBox_Fuel_Qty2)
    End Sub

    Private Sub cmbChange3() Handles ComboBox_FuelType_3.SelectedIndexChanged
        cmbUpdate(ComboBox_FuelType_3, TextBox_Fuel_Qty3)
    End Sub

    ''' <summary>
    ''' An unused fuel (index 12 or none) gets a disabled, emptied quantity box. Clearing the box
    ''' fires txtChange before CheckControls runs here.
    ''' </summary>
    Private Sub cmbUpdate(ByVal cmb As ComboBox, ByVal txt As TextBox)
        If cmb.SelectedIndex = 12 Or cmb.SelectedIndex = -1 Then
            txt.Enabled = False
            txt.Text = Nothing
        Else
            txt.Enabled = True
        End If
        CheckControls()
    End Sub
#End Region

#Region "Control Events"

    ''' <summary>
    ''' The gates run in order: the date must be valid and not after today, then the floor area must
    ''' be numeric and above 0, then each used fuel needs a quantity. The first failure jumps to
    ''' DisCon, and every flag not yet set stays False, so the controls further down are disabled.
    ''' Example: date today, area 250, fuel 1 Natural Gas with 9000, fuels 2 and 3 unused,
    ''' benchmarks "Offices" gives DIC, BDet, BF1, BF1_2, BF1_2_OK and SuggCheck True, which enables
    ''' Next.
    ''' </summary>
    Sub CheckControls()
        Dim DIC As Boolean
        Dim BDet, BFA, BF1, BF1a, BF2, BF3, BF1_2, BF1_2_OK, SuggCheck As Boolean
        If IsDate(MaskedTextBox_Inspection_Date.Text) AndAlso DateDiff(DateInterval.Day, CDate(MaskedTextBox_Inspection_Date.Text).Date, Date.Now.Date) >= 0 Then
            DIC = True
        Else
            DIC = False : GoTo DisCon
        End If
        If TextBox_AR_TUFA.Text <> "" Then
            If IsNumeric(TextBox_AR_TUFA.Text) AndAlso CDbl(TextBox_AR_TUFA.Text) > 0 Then
                BDet = True
                BFA = True
            Else : GoTo DisCon
            End If
        Else
            GoTo DisCon
        End If

        ' Setting an empty combo to index 12 fires SelectedIndexChanged, which calls cmbUpdate and
        ' so re-enters CheckControls.
        If ComboBox_FuelType_1.SelectedIndex = -1 Then ComboBox_FuelType_1.SelectedIndex = 12
        If ComboBox_FuelType_2.SelectedIndex = -1 Then ComboBox_FuelType_2.SelectedIndex = 12
        If ComboBox_FuelType_3.SelectedIndex = -1 Then ComboBox_FuelType_3.SelectedIndex = 12

        If ComboBox_FuelType_1.SelectedIndex < 12 And ComboBox_FuelType_1.SelectedIndex > -1 Then
            BF1 = True
            BF1a = True
        ElseIf ComboBox_FuelType_1.SelectedIndex = 12 Or ComboBox_FuelType_1.SelectedIndex = -1 Then
            ' An unused first fuel gets a quantity of "0" and clears BFA, which disables its
            ' quantity box.
            TextBox_Fuel_Qty1.Text = 0
            BFA = False
            BF1 = True
            BF1a = True
        Else
            GoTo DisCon
        End If

        If ComboBox_FuelType_2.SelectedIndex < 12 And ComboBox_FuelType_2.SelectedIndex > -1 Then
            BF1a = True
        ElseIf ComboBox_FuelType_2.SelectedIndex = 12 Or ComboBox_FuelType_2.SelectedIndex = -1 Then
            TextBox_Fuel_Qty2.Text = 0
            BF1a = False
        Else
            GoTo DisCon
        End If

        If ComboBox_FuelType_3.SelectedIndex < 12 And ComboBox_FuelType_3.SelectedIndex > -1 Then
            BF3 = True
        ElseIf ComboBox_FuelType_3.SelectedIndex = 12 Or ComboBox_FuelType_3.SelectedIndex = -1 Then
            TextBox_Fuel_Qty3.Text = 0
            BF3 = False
        Else
            GoTo DisCon
        End If

        ' BF1_2 needs fuel 1 in use with a quantity. Through BF1_2_OK, it alone decides whether
        ' the benchmark box is enabled.
        If ComboBox_FuelType_1.SelectedIndex < 12 And ComboBox_FuelType_1.SelectedIndex > -1 And TextBox_Fuel_Qty1.Text <> "" Then BF1_2 = True
        ' Any used fuel with an empty quantity stops the gates here, which leaves BF1_2_OK and
        ' SuggCheck False.
        If (ComboBox_FuelType_1.SelectedIndex < 12 And ComboBox_FuelType_1.SelectedIndex > -1 And TextBox_Fuel_Qty1.Text = "") Or (ComboBox_FuelType_2.SelectedIndex < 12 And ComboBox_FuelType_2.SelectedIndex > -1 And TextBox_Fuel_Qty2.Text = "") Or (ComboBox_FuelType_3.SelectedIndex < 12 And ComboBox_FuelType_3.SelectedIndex > -1 And TextBox_Fuel_Qty3.Text = "") Then
            BF1_2 = False
            GoTo DisCon
        End If
        If BF1_2 Then BF1_2_OK = True
        If Trim(TextBox_AR_Benchmarks.Text) <> "" Then SuggCheck = True
DisCon:
        DisableControls(DIC, BDet, BFA, BF1, BF1a, BF1_2, BF2, BF3, BF1_2_OK, SuggCheck)
    End Sub

    ''' <summary>
    ''' The arguments map by position: DIC, BDet, BFA, BF1, BF1a, BF1_2, BF2, BF3, BF1_2_OK,
    ''' SuggCheck. The later assignments to the benchmark and description boxes replace the earlier
    ''' ones, so those two follow b4a and b4b.
    ''' </summary>
    Private Sub DisableControls(ByVal b0a As Boolean, ByVal b1a As Boolean, ByVal b1b As Boolean, ByVal b2a As Boolean, ByVal b2b As Boolean, ByVal b2c As Boolean, ByVal b3a As Boolean, ByVal b3b As Boolean, ByVal b4a As Boolean, ByVal b4b As Boolean)
        TextBox_AR_TUFA.Enabled = b0a

        TextBox_AR_OSR.Enabled = b1a
        TextBox_AR_Separables.Enabled = b1a
        ComboBox_FuelType_1.Enabled = b1a
        TextBox_Fuel_Qty1.Enabled = b1b

        ComboBox_FuelType_2.Enabled = b2a
        TextBox_Fuel_Qty2.Enabled = b2b
        ComboBox_FuelType_3.Enabled = b2a
        TextBox_Fuel_Qty3.Enabled = b3b
        TextBox_AR_General_Building_Description.Enabled = b2a
        TextBox_AR_Benchmarks.Enabled = b2a

        TextBox_AR_Benchmarks.Enabled = b4a
        TextBox_AR_General_Building_Description.Enabled = b4b
        Button_Next.Enabled = b4b
        ' Page completeness equals b4b, which is the same value that enables Next.
        REvent(b4b)
    End Sub
    
#End Region

    ''' <summary>
    ''' A change to any quantity box re-normalises all three, in order 1, 2, 3.
    ''' </summary>
    Private Sub txtChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Fuel_Qty1.TextChanged, TextBox_Fuel_Qty2.TextChanged, TextBox_Fuel_Qty3.TextChanged
        txtUpdate(TextBox_Fuel_Qty1)
        txtUpdate(TextBox_Fuel_Qty2)
        txtUpdate(TextBox_Fuel_Qty3)
        CheckControls()
    End Sub

    ''' <summary>
    ''' Only enabled boxes are changed. Int truncates, e.g. "1234.7" becomes "1234", and non-numeric
    ''' text is cleared with a red hint. Because the three boxes are processed in turn, the last one
    ''' decides the label; a disabled third box clears a red hint set by the first.
    ''' </summary>
    Private Sub txtUpdate(ByVal txt As TextBox)
        If txt.Enabled Then
            If IsNumeric(txt.Text) Then
                txt.Text = Int(txt.Text)
                Label_Comment.Text = ""
                Label_Comment.ForeColor = Color.Black
            Else
                txt.Text = ""
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Enter the fuel consumption as a number, measured in kWh."
            End If
        Else
            Label_Comment.Text = ""
            Label_Comment.ForeColor = Color.Black
        End If
    End Sub

    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        ' Moves the MDI parent to the page keyed "E3i2".
        ORC_MDI_Pages.MDIChangePage("E3i2")
    End Sub

    'set date
    Public Sub MaskedTextBox_Inspection_Date_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaskedTextBox_Inspection_Date.TextChanged
        ' Checks run only while GV.LoadNow is 0, and only once the text is a full 10-character
        ' date. A future date triggers a message and resets the mask to its empty pattern.
        If GV.LoadNow = 0 Then
            If Not (IsDate(MaskedTextBox_Inspection_Date.Text)) Then
            Else
                Try
                    If MaskedTextBox_Inspection_Date.Text.Length = "10" And IsDate(CDate(MaskedTextBox_Inspection_Date.Text)) Then
                        Label_Comment.ForeColor = Color.Black
                        If CDate(MaskedTextBox_Inspection_Date.Text) > Date.Now Then
                            MsgBox("Inspection date should not be in the future.", MsgBoxStyle.Critical, "Data Exception")
                            MaskedTextBox_Inspection_Date.Text = "  /  /"
                        End If
                    End If
                Catch ex As Exception
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the calendar popup with the given default date and caption. It also sets GV.LoadNow to
    ''' 0, so typed date changes are validated from then on.
    ''' </summary>
    Private Sub SetCalendar(ByVal MTB As MaskedTextBox, ByVal DefaultDate As Date, ByVal Comment As String, ByVal Caption As String)
        CalPopUP.SetCalendar(MTB, DefaultDate, Caption)
        CalPopUP.Visible = True
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = Comment
        GV.LoadNow = 0
    End Sub

    'set inspection date
    Private Sub Button_Set_Inspection_Date_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Set_Inspection_Date.Click
        Dim DefaultDate As Date = Date.Today
        SetCalendar(MaskedTextBox_Inspection_Date, DefaultDate, "The date on which the inpsection was carried out.", "Inspection Date")
    End Sub


    ''' <summary>
    ''' A future date leaves the box empty, with an error on the popup, and the popup stays open.
    ''' Any other date is written in short date format and closes it. CheckControls runs in both
    ''' cases but not when the popup is cancelled.
    ''' </summary>
    Private Sub CalPopUP_DateSelected(ByVal MTB As System.Windows.Forms.MaskedTextBox, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Cancelled As Boolean) Handles CalPopUP.DateSelected
        If Not Cancelled Then
            MTB.Text = ""
            If (StartDate > Date.Now) Then
                MDI.ErrorProvider1.SetError(CalPopUP, "Please enter the correct date.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the correct date."
            Else
                MTB.Text = StartDate.ToShortDateString
                CalPopUP.Visible = False
                MDI.ErrorProvider1.SetError(CalPopUP, "")
                Label_Comment.Text = ""
                Label_Comment.ForeColor = Color.Black
            End If
            CheckControls()
        Else
            CalPopUP.Visible = False
        End If
    End Sub

    Public Overrides Sub UpdateData()
        ' ActiveFile.BuildingInfoImport runs first, so the values read below come from its result.
        ActiveFile.BuildingInfoImport()
        Dim DECInfo() As String = Nothing
        ' When both DEC and AR checks hold, the summary group and the import button are disabled.
        If ActiveFile.DECCheck And ActiveFile.ARCheck Then
            grpSummary.Enabled = False
            lblMode.Text = "Linked to DEC data"
            Button_LocateDEC_Input.Enabled = False
        Else
            grpSummary.Enabled = True
            lblMode.Text = "Enter relevant data below or import data"
            Button_LocateDEC_Input.Enabled = True
        End If
        ' A stored inspection date is used when it parses as a date; otherwise today's date is
        ' shown.
        If IsDate(ActiveFile.ARInspectionDate) And ActiveFile.ARInspectionDate IsNot Nothing Then
            MaskedTextBox_Inspection_Date.Text = ActiveFile.ARInspectionDate
        Else
            MaskedTextBox_Inspection_Date.Text = Date.Now
        End If
        ' A floor area of zero or Nothing leaves the text box unchanged.
        If ActiveFile.TUFA IsNot Nothing AndAlso ActiveFile.TUFA <> 0 Then TextBox_AR_TUFA.Text = ActiveFile.TUFA
        TextBox_AR_General_Building_Description.Text = ActiveFile.LocationDescription
        TextBox_AR_Benchmarks.Text = ActiveFile.PropertyType
        TextBox_AR_OSR.Text = ActiveFile.OSRUsed
        TextBox_AR_Separables.Text = ActiveFile.ARSpecialsArea
        ' Stored fuel names pass through FuelError, so differently cased or spaced names still
        ' select a combo item and unknown names become "Other". A quantity is restored only when
        ' the combo holds a fuel other than "Not used".
        If ActiveFile.ServicesName(0) IsNot Nothing AndAlso ActiveFile.ServicesName(0) <> "" Then ComboBox_FuelType_1.SelectedItem = FuelError(ActiveFile.ServicesName(0))
        If ComboBox_FuelType_1.SelectedItem IsNot Nothing And ComboBox_FuelType_1.SelectedItem <> "Not used" Then TextBox_Fuel_Qty1.Text = ActiveFile.ServicesQty(0)
        If ActiveFile.ServicesName(1) IsNot Nothing AndAlso ActiveFile.ServicesName(1) <> "" Then ComboBox_FuelType_2.SelectedItem = FuelError(ActiveFile.ServicesName(1))
        If ComboBox_FuelType_2.SelectedItem IsNot Nothing And ComboBox_FuelType_2.SelectedItem <> "Not used" Then TextBox_Fuel_Qty2.Text = ActiveFile.ServicesQty(1)
        If ActiveFile.ServicesName(2) IsNot Nothing AndAlso ActiveFile.ServicesName(2) <> "" Then ComboBox_FuelType_3.SelectedItem = FuelError(ActiveFile.ServicesName(2))
        If ComboBox_FuelType_3.SelectedItem IsNot Nothing And ComboBox_FuelType_3.SelectedItem <> "Not used" Then TextBox_Fuel_Qty3.Text = ActiveFile.ServicesQty(2)
        TextBox_AR_Benchmarks.Text = ActiveFile.PropertyType
        CheckControls()
    End Sub

    ''' <summary>
    ''' Matching ignores case and surrounding spaces against thirteen fuel names and returns the
    ''' combo spelling, e.g. " natural gas " gives "Natural Gas". Any other text, such as "Gas",
    ''' shows a message and returns "Other".
    ''' </summary>
    Private Function FuelError(ByVal fuel As String) As String 'deals with previous data load errors
        Dim ErrFree As Boolean = False
        Dim Correctdata As String
        Select Case Trim(fuel.ToUpper)
            Case "ELECTRICITY"
                ErrFree = True
                Correctdata = "Electricity"
            Case "NATURAL GAS"
                ErrFree = True
                Correctdata = "Natural Gas"
            Case "LPG"
                ErrFree = True
                Correctdata = "LPG"
            Case "BIOGAS"
                ErrFree = True
                Correctdata = "Biogas"
            Case "OIL"
                ErrFree = True
                Correctdata = "Oil"
            Case "COAL"
                ErrFree = True
                Correctdata = "Coal"
            Case "ANTHRACITE"
                ErrFree = True
                Correctdata = "Anthracite"
            Case "SMOKELESS FUEL"
                ErrFree = True
                Correctdata = "Smokeless Fuel"
            Case "BIOMASS"
                ErrFree = True
                Correctdata = "Biomass"
            Case "OTHER"
                ErrFree = True
                Correctdata = "Other"
            Case "DISTRICT HEATING"
                ErrFree = True
                Correctdata = "District Heating"
            Case "DISTRICT COOLING"
                ErrFree = True
                Correctdata = "District Cooling"
            Case "NOT USED"
                ErrFree = True
                Correctdata = "Not used"
        End Select
        FuelError = Correctdata
        If Not ErrFree Then
            MsgBox("Error loading '" & fuel & "'. The Fuel Type has been set to other.", MsgBoxStyle.Critical, "Error Loading Data")
            FuelError = "Other"
        End If
    End Function

    ''' <summary>
    ''' Writes the controls back to ActiveFile. Val turns the floor-area text into a number, e.g.
    ''' "250" gives 250, and a blank box stores Nothing. Fuel quantities and the inspection date are
    ''' stored as their text.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        If TextBox_AR_TUFA.Text <> "" Then
            ActiveFile.TUFA = Val(TextBox_AR_TUFA.Text)
        Else
            ActiveFile.TUFA = Nothing
        End If
        ActiveFile.OSRUsed = TextBox_AR_OSR.Text
        ActiveFile.ARSpecialsArea = TextBox_AR_Separables.Text
        ActiveFile.ServicesName(0) = ComboBox_FuelType_1.SelectedItem
        ActiveFile.ServicesName(1) = ComboBox_FuelType_2.SelectedItem
        ActiveFile.ServicesName(2) = ComboBox_FuelType_3.SelectedItem
        ActiveFile.ServicesQty(0) = TextBox_Fuel_Qty1.Text
        ActiveFile.ServicesQty(1) = TextBox_Fuel_Qty2.Text
        ActiveFile.ServicesQty(2) = TextBox_Fuel_Qty3.Text
        ActiveFile.LocationDescription = TextBox_AR_General_Building_Description.Text
        ActiveFile.PropertyType = TextBox_AR_Benchmarks.Text
        ActiveFile.ARInspectionDate = MaskedTextBox_Inspection_Date.Text
        Dim InspectionDate As Date = DateAdd(DateInterval.Year, 1, Date.Now)

        Return Nothing
    End Function
End Class
