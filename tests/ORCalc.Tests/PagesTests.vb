Imports System.Xml

''' <summary>
''' The existing pages, each opened as the main window opens it (MDIChangePage), filled
''' as a user would, moved on with Next, saved and reopened; each also flags one wrong entry.
''' </summary>
Public Class PagesTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own GUID-named temp folder, which Dispose deletes along with
    ''' everything written into it.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "orcalc-pages-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
        Directory.Delete(Dir, True)
    End Sub

    ''' <summary>
    ''' Looks a control up by name on whichever page SV.meForm holds at that moment, so it gives a
    ''' different control after every page change.
    ''' </summary>
    Private Shared Function C(name As String) As Control
        Return Harness.Find(SV.meForm, name)
    End Function

    Private Shared Function T(name As String) As String
        Return C(name).Text
    End Function

    ''' <summary>
    ''' The box is focused before its text is set, and pending events are then pumped, so the page's
    ''' handlers run before the test reads Label_Comment or the Next button.
    ''' </summary>
    Private Shared Sub SetText(name As String, value As String)
        C(name).Focus()
        C(name).Text = value
        Harness.Pump()
    End Sub

    ''' <summary>
    ''' Selecting an index raises the combo's change handlers, and pumping lets the page react
    ''' before the next step.
    ''' </summary>
    Private Shared Sub Pick(name As String, index As Integer)
        DirectCast(C(name), ComboBox).SelectedIndex = index
        Harness.Pump()
    End Sub

    Private Shared Function NextEnabled() As Boolean
        Return C("Button_Next").Enabled
    End Function

    ''' <summary>
    ''' The Next button must be enabled, and the click must land on the expected page key; for
    ''' example, Next on E1 leads to E2i1.
    ''' </summary>
    Private Shared Sub NextPage(expected As String)
        Assert.True(NextEnabled())
        DirectCast(C("Button_Next"), Button).PerformClick()
        Harness.Pump()
        Assert.Equal(expected, ORC_MDI_Pages.CurrentForm)
    End Sub

    ''' <summary>
    ''' Opens a page through MDIChangePage, as the main window does, and checks that CurrentForm now
    ''' holds that key.
    ''' </summary>
    Private Sub Open(key As String)
        ORC_MDI_Pages.MDIChangePage(key)
        Harness.Pump()
        Assert.Equal(key, ORC_MDI_Pages.CurrentForm)
    End Sub

    ''' <summary>Saves the project (the open page uploads itself first), opens the file again and goes to page key.</summary>
    Private Function SaveReopen(key As String) As String
        ' Every save in a test reuses job.orc in the test's folder, so each SaveReopen replaces
        ' the previous one.
        Dim file = Path.Combine(Dir, "job.orc")
        Assert.True(ActiveFile.SaveFunction(file))
        ' After the reload, the page is opened again so that the values the test reads come from
        ' the file.
        Assert.True(LoadORC(file, True))
        Open(key)
        Return file
    End Function

    ''' <summary>Starts a new DEC and AR and fills E1 (main heating fuel by its list index: 0 Electricity, 1 Natural Gas).</summary>
    Private Sub NewProjectWithE1(Optional fuel As Integer = 1)
        ' Fills every field E1 needs. The heating dates cover 2024, the nominated date is 1 Jan
        ' 2025 and the inspection date is 1 Feb 2025.
        Harness.Start(choice:=Harness.Choose(1))
        SetText("TextBox_EA_Name", "Ann Assessor")
        SetText("TextBox_EA_Trading_Name", "Assess Ltd")
        SetText("TextBox_EA_Trading_Address", "1 Trade St")
        SetText("TextBox_Scheme", "Scheme A")
        SetText("MaskedTextBox_EAnumber", "ABCD123456")
        Pick("ComboBox_Related_Disclosure", 0)
        SetText("TextBox_Occupier", "Occupier Co")
        SetText("TextBox_Address_Line1", "2 High St")
        SetText("TextBox_Address_PostTown", "London")
        SetText("MaskedTextBox_PostCode", "SW1A 1AA")
        SetText("MaskedTextBox_UPRN", "1234567890")
        Pick("ComboBox_Transaction_Type", 0)
        Pick("ComboBox_Internal_Environment", 1)
        Pick("ComboBox_HVAC_System", 0)
        ' Fuel index 0 is Electricity and 1 is Natural Gas; the default gives Natural Gas, which
        ' is checked after reopening.
        Pick("ComboBox_Main_Heat_Fuel", fuel)
        SetText("MaskedTextBox_Main_Heating_Start", "01/01/2024")
        SetText("MaskedTextBox_Main_Heating_End", "31/12/2024")
        Pick("ComboBox_Assessment_Period_Alignment", 1)
        SetText("MaskedTextBox_Nominated_Date", "01/01/2025")
        SetText("MaskedTextBox_Inspection_Date", "01/02/2025")
    End Sub

    ''' <summary>E2i1: General office (Air conditioned office, main) and Hospital - clinical (Teaching hospital), clicked in the tree.</summary>
    Private Sub ChooseBenchmarks()
        Open("E2i1")
        Dim tv = DirectCast(C("TreeView1"), TreeView)
        ' Finds a top-level tree node by its exact text. First throws if the CIPS tree lacks that
        ' name.
        Dim top = Function(name As String) tv.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = name)
        Dim page = DirectCast(SV.meForm, decpg1_Benchmarks)
        ' NodeClick is called directly with a child node: child 0 of "General office" and child 1
        ' of "Hospital - clinical".
        page.NodeClick(top("General office").Nodes(0))
        page.NodeClick(top("Hospital - clinical").Nodes(1))
        Pick("ComboBox1", 0)
    End Sub

    ''' <summary>E2i2: the office 1000 m2 net lettable (alternate metric, multiplier 0.8); the hospital 1000 m2 gross.</summary>
    Private Sub EnterFloorAreas()
        ' ComboBox1 at index 1 is net lettable area, so 1000 at the 0.8 multiplier gives 800.
        ' ComboBox2 at index 0 is gross internal area, so the hospital's 1000 counts in full, for
        ' a total of 1800.
        Open("E2i2")
        Pick("ComboBox1", 1)
        SetText("TextBox_Area1", "1000")
        Pick("ComboBox2", 0)
        SetText("TextBox_Area2", "1000")
    End Sub

    <Fact>
    Public Sub E1_InitialInformation_ChecksPostcodeAgainstCips_KeepsEntriesAndAssessorSettings()
        NewProjectWithE1()
        SetText("TextBox_EPC", "12a") ' pasted: the key filter refuses letters
        ' The page rejects the pasted text, shows the allowed asset-rating range and disables
        ' Next.
        Assert.Equal("Asset Rating must be > -999 and < 999", T("Label_Comment"))
        Assert.False(NextEnabled())
        SetText("TextBox_EPC", "")
        ' A postcode that differs from the one in the CIPS is flagged and also disables Next.
        SetText("MaskedTextBox_PostCode", "ZZ1 1AA")
        Assert.Contains("does not match CIPS", T("Label_Comment"))
        Assert.False(NextEnabled())
        SetText("MaskedTextBox_PostCode", "SW1A 1AA")
        NextPage("E2i1")
        ' Moving on from E1 stores the assessor's name and number in the user settings.
        Assert.Equal("Ann Assessor", ORCalc.My.MySettings.Default.AssessorName)
        Assert.Equal("ABCD123456", ORCalc.My.MySettings.Default.AssessorNumber)
        SaveReopen("E1")
        ' After saving and reopening, every E1 entry reads back as typed, with the fuel shown by
        ' name.
        Assert.Equal({"Ann Assessor", "ABCD123456", "2 High St", "SW1A 1AA", "1234567890", "Occupier Co", "Natural Gas", "01/01/2024", "31/12/2024", "01/01/2025"},
                     {T("TextBox_EA_Name"), T("MaskedTextBox_EAnumber"), T("TextBox_Address_Line1"), T("MaskedTextBox_PostCode"), T("MaskedTextBox_UPRN"), T("TextBox_Occupier"), T("ComboBox_Main_Heat_Fuel"), T("MaskedTextBox_Main_Heating_Start"), T("MaskedTextBox_Main_Heating_End"), T("MaskedTextBox_Nominated_Date")})
        Assert.True(NextEnabled())
    End Sub

    <Fact>
    Public Sub E2i1_Benchmarks_ChosenFromCipsTree_MissingOneIsReplacedOnOpening()
        NewProjectWithE1()
        ChooseBenchmarks()
        NextPage("E2i2")
        Dim file = SaveReopen("E2i1")
        Assert.Equal("General office", T("ComboBox1"))
        ' Both chosen benchmarks are stored in the file in the order they were clicked.
        Assert.Equal({"General office", "Hospital - clinical"}, ActiveFile.Benchmarks.Take(2))
        ' A file whose building type the CIPS no longer lists opens Missingbenchmark, which offers the nearest one.
        Dim doc As New XmlDocument
        doc.Load(file)
        ' local-name() matches the Benchmark and Name elements whatever XML namespace the saved
        ' file uses.
        Dim nm = doc.SelectNodes("//*[local-name()='Benchmark']/*[local-name()='Name']")
        ' The first benchmark's name is changed to a building type that the CIPS tree does not
        ' list.
        nm(0).InnerText = "Air conditioned offices"
        doc.Save(file)
        Dim asked As String = Nothing
        Harness.Answer(Harness.Reply(DialogResult.Yes)) ' inspection date
        Harness.Answer(Harness.Reply(DialogResult.Yes)) ' 95% declaration
        ' The third dialog raised is recorded by name, and its OK button accepts the building type
        ' it offers.
        Harness.Answer(Sub(f)
                           asked = f.Name
                           DirectCast(Harness.Find(f, "butOk"), Button).PerformClick()
                       End Sub)
        Assert.True(LoadORC(file, True))
        Open("E2i1")
        Assert.Equal("Missingbenchmark", asked)
        ' Once accepted, the first benchmark becomes the nearest listed type, "Air conditioned
        ' office", and Next is enabled.
        Assert.Equal("Air conditioned office", ActiveFile.BenchmarksNames(0))
        Assert.True(NextEnabled())
    End Sub

    <Fact>
    Public Sub E2i2_FloorArea_UsesAlternateMetricMultiplier_RefusesMissingArea()
        NewProjectWithE1()
        ChooseBenchmarks()
        EnterFloorAreas()
        ' 1000 m2 net lettable at the 0.8 multiplier shows as 800 in the first TUFA box.
        Assert.Equal("800", T("TextBox_Tufa1"))
        SetText("TextBox_AreaType1", "Plant room")
        SetText("TextBox_UnConditionedArea_1", "50")
        ' With the floor area cleared, Next is disabled even though the unconditioned-area row is
        ' filled.
        SetText("TextBox_Area1", "")
        Assert.False(NextEnabled())
        SetText("TextBox_Area1", "1000")
        NextPage("E2i3")
        ' The project's TUFA is the sum of both rows: 800 + 1000 = 1800.
        Assert.Equal(1800D, ActiveFile.TUFA)
        SaveReopen("E2i2")
        Assert.Equal({"Net lettable area", "1000", "800", "Gross internal area", "1000", "Plant room", "50"},
                     {T("ComboBox1"), T("TextBox_Area1"), T("TextBox_Tufa1"), T("ComboBox2"), T("TextBox_Area2"), T("TextBox_AreaType1"), T("TextBox_UnConditionedArea_1")})
    End Sub

    ''' <summary>Writes a one-report lodgement file: a DEC (type 1) with a rating this year, or another report type.</summary>
    Private Function EarlierReport(type As Integer) As String
        Dim file = Path.Combine(Dir, "earlier" & type & ".xml")
        ' The report's UPRN matches the one typed on E1. It carries a nominated date of
        ' 2024-01-01, a rating of 87 and CO2 figures of 40, 30 and 2, which the import test
        ' expects to see.
        IO.File.WriteAllText(file, "<ns1:LodgeReportRequest xmlns:ns1='http://www.est.org.uk/DECAR/lodgement' xmlns:CEPC='DCLG-CEPC'><ns1:Report>" &
            "<CEPC:Report-Header><CEPC:Report-Type>" & type & "</CEPC:Report-Type><CEPC:Property-Details><CEPC:UPRN>1234567890</CEPC:UPRN></CEPC:Property-Details></CEPC:Report-Header>" &
            "<CEPC:OR-Operational-Rating><CEPC:OR-Assessment-Start-Date>2023-01-01</CEPC:OR-Assessment-Start-Date><CEPC:OR-Assessment-End-Date>2023-12-31</CEPC:OR-Assessment-End-Date>" &
            "<CEPC:OR-Benchmark-Data><CEPC:Benchmarks><CEPC:Benchmark><CEPC:TUFA>1800</CEPC:TUFA></CEPC:Benchmark></CEPC:Benchmarks></CEPC:OR-Benchmark-Data></CEPC:OR-Operational-Rating>" &
            "<CEPC:Display-Certificate><CEPC:This-Assessment><CEPC:Nominated-Date>2024-01-01</CEPC:Nominated-Date><CEPC:Energy-Rating>87</CEPC:Energy-Rating>" &
            "<CEPC:Electricity-CO2>40</CEPC:Electricity-CO2><CEPC:Heating-CO2>30</CEPC:Heating-CO2><CEPC:Renewables-CO2>2</CEPC:Renewables-CO2></CEPC:This-Assessment>" &
            "<CEPC:Technical-Information><CEPC:Main-Heating-Fuel>Natural Gas</CEPC:Main-Heating-Fuel></CEPC:Technical-Information></CEPC:Display-Certificate></ns1:Report></ns1:LodgeReportRequest>")
        Return file
    End Function

    <Fact>
    Public Sub E2i3_PreviousRatings_ImportedFromEarlierDec_RefusesFileWithoutDecOrNotXml()
        NewProjectWithE1()
        ChooseBenchmarks()
        EnterFloorAreas()
        Open("E2i3")
        Dim broken = Path.Combine(Dir, "broken.xml")
        ' A truncated start tag makes the file XML that cannot be parsed.
        IO.File.WriteAllText(broken, "<ns1:LodgeReportRequest")
        Harness.Answer(Harness.FileDialog(broken))
        DirectCast(C("PY1Import"), Button).PerformClick()
        Harness.Pump()
        Assert.Contains(Harness.Messages, Function(m) m.Contains("error while importing the XML file"))
        ' A report of type 2 is refused as not being a DEC, and the first previous-rating box
        ' stays empty.
        Harness.Answer(Harness.FileDialog(EarlierReport(2)))
        DirectCast(C("PY1Import"), Button).PerformClick()
        Harness.Pump()
        Assert.Contains(Harness.Messages, Function(m) m.Contains("does not contain a DEC Report"))
        Assert.Equal("", T("TextBox_Previous_OR1"))
        Harness.Answer(Harness.FileDialog(EarlierReport(1)))
        DirectCast(C("PY1Import"), Button).PerformClick()
        Harness.Pump()
        ' The DEC's values fill the PY1 boxes: rating 87, then month 1 and year 2024 from the
        ' nominated date, then the electricity, heating and renewables CO2 figures.
        Assert.Equal({"87", "1", "2024", "40", "30", "2"}, {T("TextBox_Previous_OR1"), T("TextBox_Previous_OR1_Month"), T("TextBox_Previous_OR1_Year"), T("TextBox_Previous_OR1_ElecCO2"), T("TextBox_Previous_OR1_HeatCO2"), T("TextBox_Previous_OR1_OSR")})
        NextPage("E2i4a")
        SaveReopen("E2i3")
        Assert.Equal({"87", "1", "2024", "40", "30", "2"}, {T("TextBox_Previous_OR1"), T("TextBox_Previous_OR1_Month"), T("TextBox_Previous_OR1_Year"), T("TextBox_Previous_OR1_ElecCO2"), T("TextBox_Previous_OR1_HeatCO2"), T("TextBox_Previous_OR1_OSR")})
        ' Clear is enabled when previous-rating data has been loaded from the file.
        Assert.True(C("PY1Clear").Enabled)
    End Sub

    <Fact>
    Public Sub E2i4b_Occupancy_ExtendedHoursWithinCipsLimits_ThenFuelPage()
        NewProjectWithE1()
        ChooseBenchmarks()
        EnterFloorAreas()
        Open("E2i4b")
        Assert.False(C("ComboBox2").Enabled) ' the hospital allows no extended occupancy
        ' Index 1 chooses extended occupancy for the office row.
        Pick("ComboBox1", 1)
        ' A value of 6000 lies outside the CIPS limit and disables Next, while 3000 is accepted.
        SetText("TextBox_Benchmark1", "6000")
        Assert.False(NextEnabled())
        SetText("TextBox_Benchmark1", "3000")
        ' From E2i4b, Next leads to E2i6.
        NextPage("E2i6")
        SaveReopen("E2i4b")
        Assert.Equal({"Extended Occupancy", "3000", "Standard Occupancy"}, {T("ComboBox1"), T("TextBox_Benchmark1"), T("ComboBox2")})
        Assert.True(NextEnabled())
    End Sub

    Private Shared Function Row(name As String) As CustContLib.FuelDataEntry
        Return DirectCast(C(name), CustContLib.FuelDataEntry)
    End Function

    <Fact>
    Public Sub E2i5_ElectricHeating_SplitOfTotalElectricity_RefusesHeatingAboveTotal()
        ' Electricity as the main heating fuel is what gives E2i5 its split of electricity into
        ' heating and other uses.
        NewProjectWithE1(fuel:=0)
        ChooseBenchmarks()
        EnterFloorAreas()
        Open("E2i5")
        ' The first fuel row starts on E1's heating start date.
        Assert.Equal("01/01/2024", Row("FuelDataEntry1").MaskedTextBox1.Text)
        ' The total electricity is 60000. Heating metered separately at 70000 exceeds it, so
        ' Label11 warns and Next is disabled; 20000 is accepted.
        Row("FuelDataEntry1").TextBox1.Text = "60000"
        Pick("ComboBox_Electric_Heating_Metered", 0)
        Row("FuelDataEntry2").ComboBox1.SelectedIndex = 0
        Row("FuelDataEntry2").TextBox1.Text = "70000"
        ' Text set directly on the row controls needs a pump before the page's checks show.
        Harness.Pump()
        Assert.Contains("Heating Electricity must be less", T("Label11"))
        Assert.False(NextEnabled())
        Row("FuelDataEntry2").TextBox1.Text = "20000"
        Harness.Pump()
        NextPage("E2i6")
        SaveReopen("E2i5")
        ' The heating row's end date, never typed, comes from E1's heating end date of 31/12/2024.
        Assert.Equal({"Separately Measured", "60000", "20000", "31/12/2024"}, {T("ComboBox_Electric_Heating_Metered"), Row("FuelDataEntry1").TextBox1.Text, Row("FuelDataEntry2").TextBox1.Text, Row("FuelDataEntry2").MaskedTextBox2.Text})
    End Sub

    ''' <summary>E2i8: adds a metered on-site renewable with the Create button and fills its row.</summary>
    Private Function AddRenewable(type As Integer, name As String, generation As String) As Control
        ' Each row has its own ComboBox_OSR_Type; the page's one is outside the rows.
        SV.meForm.Controls.Find("ComboBox_OSR_Type", True).Cast(Of ComboBox).First(Function(x) Not C("FlowLayoutPanel1").Contains(x)).SelectedIndex = type
        SetText("TextBox_OSR_Name", name)
        DirectCast(C("Button_Create_New_OSR"), Button).PerformClick()
        Harness.Pump()
        ' The row just created is the last control in the panel.
        Dim row = C("FlowLayoutPanel1").Controls.Cast(Of Control).Last()
        Harness.Find(row, "mtbStartDate").Text = "01/01/2024"
        Harness.Find(row, "mtbEndDate").Text = "31/12/2024"
        Harness.Find(row, "tbGeneration").Text = generation
        Harness.Pump()
        Return row
    End Function

    <Fact>
    Public Sub E2i8_OnSiteRenewables_RowsAddedEditedDeleted_RefusesRowWithoutGeneration()
        NewProjectWithE1()
        ChooseBenchmarks()
        EnterFloorAreas()
        Open("E2i8")
        ' A PV row without a generation figure is flagged and disables Next until a figure is
        ' given.
        Dim pv = AddRenewable(0, "Roof PV", "")
        Assert.Contains("Please enter an energy generation", T("Label11"))
        Assert.False(NextEnabled())
        Harness.Find(pv, "tbGeneration").Text = "5000"
        Dim heat = AddRenewable(1, "Solar thermal", "3000")
        ' Solar thermal (type 1) counts as heat, so 3000 shows as 3,000.0 in the heat total.
        Assert.Equal("3,000.0", T("tbHeat"))
        Harness.Find(pv, "tbGeneration").Text = "6000"
        ' Deleting the thermal row sets the heat total to 0.0, while the electricity total follows
        ' the PV row's edited figure of 6000.
        DirectCast(Harness.Find(heat, "btnDelete"), Button).PerformClick()
        Harness.Pump()
        Assert.Equal({"6,000.0", "0.0"}, {T("tbElec"), T("tbHeat")})
        NextPage("E2i9")
        SaveReopen("E2i8")
        ' Only the PV row is left after reopening, with its name, its generation and its end date.
        Dim rows = C("FlowLayoutPanel1").Controls.Cast(Of CustContLib.OSRDataEntry).ToArray()
        Assert.Equal({"Roof PV", "6000", "31/12/2024"}, {Assert.Single(rows).NameText, rows(0).GenerationText, rows(0).mtbEndDate.Text})
        Assert.True(NextEnabled())
    End Sub

    ''' <summary>E2i6: gas (E1's dates), plus a year of Other (named), District Heating and District Cooling.</summary>
    Private Sub EnterFuels()
        Open("E2i6")
        ' Gas is FuelDataEntry2 and takes its dates from E1.
        Row("FuelDataEntry2").TextBoxText = "50000"
        ' Rows 10 to 12 are Other, District Heating and District Cooling. Each is ticked and given
        ' i × 100 kWh (1000, 1100 and 1200) over 2024.
        For i = 10 To 12
            Dim r = Row("FuelDataEntry" & i)
            r.CheckBox1.Checked = True
            r.TextBoxText = CStr(i * 100)
            r.MaskedTextBox1Text = "01/01/2024"
            r.MaskedTextBox2Text = "31/12/2024"
            r.ComboBox1.SelectedIndex = 0
        Next
        SetText("TextBox_OtherName", "Wood pellets")
        Harness.Pump()
    End Sub

    <Fact>
    Public Sub E2i9_ConversionFactors_OtherAndDistrictEntered_RefusesMissingOne()
        NewProjectWithE1()
        ChooseBenchmarks()
        EnterFloorAreas()
        EnterFuels()
        Open("E2i9")
        ' The name given to Other on E2i6 labels that fuel's factor box.
        Assert.Equal("Wood pellets", T("lblOther"))
        SetText("TextBox_CO2factor_Other", "0.3")
        SetText("TextBox_CO2factor_DistrictCooling", "0.4")
        SetText("TextBox_CO2factor_DistrictHeating", "0.2")
        ' Clearing the district-heating factor disables Next.
        SetText("TextBox_CO2factor_DistrictHeating", "")
        Assert.False(NextEnabled())
        SetText("TextBox_CO2factor_DistrictHeating", "0.25")
        Assert.Equal("0.480", T("TextBox_DistrictCooling_CO2")) ' 1200 kWh at 0.4 kg/kWh
        NextPage("E3i1")
        SaveReopen("E2i9")
        Assert.Equal({"0.3", "0.25", "0.4", "Wood pellets"}, {T("TextBox_CO2factor_Other"), T("TextBox_CO2factor_DistrictHeating"), T("TextBox_CO2factor_DistrictCooling"), T("lblOther")})
        Assert.True(NextEnabled())
    End Sub

    <Fact>
    Public Sub E2i10_AirConditioningSurvey_AnswersKeptWhenThePageIsOpenedAgain()
        NewProjectWithE1()
        Open("E2i10")
        ' Answering yes to both questions without giving the rated output disables Next.
        Pick("ComboBox1", 0)
        Pick("ComboBox2", 0)
        Assert.False(NextEnabled()) ' rated output not yet given
        Open("E2i10") ' choosing the page again stores it without the output
        SetText("TextBox1", "120")
        Pick("ComboBox4", 1)
        NextPage("E3i1")
        Open("E2i10")
        Assert.Equal({"Yes", "Yes", "120", "Yes - Commissioned"}, {T("ComboBox1"), T("ComboBox2"), T("TextBox1"), T("ComboBox4")})
        ' p_ACSurvey is set once the survey has been completed and the user has moved on.
        Assert.True(ActiveFile.p_ACSurvey)
    End Sub

    <Fact>
    Public Sub E3i1_BuildingInfo_LinkedToDec_RefusesFutureInspectionDate()
        NewProjectWithE1()
        ChooseBenchmarks()
        EnterFloorAreas()
        Open("E3i1")
        ' E3i1 takes the TUFA and the benchmark names from the DEC pages: 800 + 1000 = 1800, with
        ' both names joined by "; ".
        Assert.Equal({"1800", "General office; Hospital - clinical"}, {T("TextBox_AR_TUFA"), T("TextBox_AR_Benchmarks")})
        ' A date three days ahead raises a message and leaves no valid date in the box.
        SetText("MaskedTextBox_Inspection_Date", Format(Date.Today.AddDays(3), "dd/MM/yyyy"))
        Assert.Contains(Harness.Messages, Function(m) m.Contains("should not be in the future"))
        Assert.False(IsDate(T("MaskedTextBox_Inspection_Date")))
        SetText("MaskedTextBox_Inspection_Date", "03/02/2025")
        SetText("TextBox_AR_General_Building_Description", "Three-storey office with clinic")
        NextPage("E3i2")
        SaveReopen("E3i1")
        Assert.Equal({"03/02/2025", "Three-storey office with clinic", "1800"}, {T("MaskedTextBox_Inspection_Date"), T("TextBox_AR_General_Building_Description"), T("TextBox_AR_TUFA")})
        Assert.True(NextEnabled())
    End Sub

    ''' <summary>
    ''' CalendarPopUP on E1: the calendar button opens it; a future inspection date is refused and
    ''' the pop-up stays open; a past day picked lands in the box and closes it.
    ''' </summary>
    <Fact>
    Public Sub E1_CalendarPopUp_PutsAPickedDateInTheBoxAndRefusesAFutureOne()
        NewProjectWithE1()
        Dim pop = DirectCast(C("CalPopUP"), CustContLib.CalendarPopUP)
        Dim button = DirectCast(C("Button_Set_Inspection_Date"), Button)
        Dim tab = button.Parent
        ' The button sits on a tab page, and PerformClick does nothing while that page is hidden.
        ' The loop walks up the parents to the TabPage, which is then selected in its TabControl.
        While TypeOf tab IsNot TabPage
            tab = tab.Parent
        End While
        DirectCast(tab.Parent, TabControl).SelectedTab = DirectCast(tab, TabPage)
        button.PerformClick()
        Assert.True(pop.Visible)
        ' A day two days ahead is refused: the pop-up stays open and Label_Comment asks for a
        ' correct date.
        PickDay(pop, Date.Today.AddDays(2))
        Assert.True(pop.Visible)
        Assert.Equal("Please enter the correct date.", T("Label_Comment"))
        Assert.False(IsDate(T("MaskedTextBox_Inspection_Date")))
        ' A past day is accepted, written as dd/MM/yyyy, and the pop-up closes.
        PickDay(pop, New Date(2025, 3, 5))
        Assert.False(pop.Visible)
        Assert.Equal("05/03/2025", T("MaskedTextBox_Inspection_Date"))
    End Sub

    ''' <summary>A user's click on a day of the pop-up's month calendar.</summary>
    Private Shared Sub PickDay(pop As CustContLib.CalendarPopUP, d As Date)
        Dim cal = DirectCast(Harness.Find(pop, "MonthCalendar1"), MonthCalendar)
        ' SetDate alone does not raise DateSelected, the event a mouse click raises. The protected
        ' OnDateSelected is invoked by reflection with a one-day range to stand in for that click.
        cal.SetDate(d)
        GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cal, {New DateRangeEventArgs(d, d)})
        Harness.Pump()
    End Sub

    ''' <summary>E3i2: background answers 000k-001 (REC010 from 0002-001) and Refs REC001, REC002, REC005, REC006; the list of optional questions left out is accepted.</summary>
    Private Sub AnswerAdvisoryQuestions()
        Open("E3i2")
        ' The four background combos each take their first answer.
        For k = 1 To 4
            Pick("ComboBox" & k, 0)
        Next
        ' The first four characters of each answer code name its question combo, so 0005-002 goes
        ' to the combo named 0005-000. The item is then found by its Value.
        For Each a In {"0005-002", "0006-002", "0010-002", "0011-001"}
            Dim cb = DirectCast(C(a.Substring(0, 4) & "-000"), ComboBox)
            cb.SelectedItem = cb.Items.Cast(Of cValue).First(Function(v) v.Value = a)
        Next
        ' OK is queued for the dialog that Next raises about the optional questions left
        ' unanswered.
        Harness.Answer(Harness.Reply(DialogResult.OK))
        NextPage("E3i3")
    End Sub

    ''' <summary>A band list's items as the first word of the recommendation and its payback.</summary>
    Private Shared Function Items(list As String) As String()
        ' Each row becomes the recommendation's first word followed by its payback, so "Review…"
        ' with a payback of 3 gives Review3.
        Return DirectCast(C(list), ListBox).Items.Cast(Of Data.DataRowView).Select(Function(r) r("Recommendation").ToString.Split(" "c)(0) & r("GPG Payback").ToString).ToArray()
    End Function

    ''' <summary>Opens a band's tab, selects an item of its lower list and clicks its Add.</summary>
    Private Shared Sub AddRec(band As String, item As String)
        ' The band names map to tab indexes 0, 1 and 2. An item not in the list gives index -1,
        ' which clears the selection before Add is clicked.
        DirectCast(C("TabControl2"), TabControl).SelectedIndex = Array.IndexOf({"Short", "Medium", "Long"}, band)
        DirectCast(C("lb" & band & "All"), ListBox).SelectedIndex = Array.IndexOf(Items("lb" & band & "All"), item)
        DirectCast(C("but" & band & "Add"), Button).PerformClick()
        Harness.Pump()
    End Sub

    ''' <summary>E3i3: adds one recommendation per band.</summary>
    Private Sub ChooseRecommendations()
        AddRec("Short", "Review3")
        AddRec("Medium", "Fit6")
        AddRec("Long", "Replace25")
    End Sub

    <Fact>
    Public Sub E3i3_ARSelect_RecommendationsByPaybackBandFromAnswers_LongBandFullAtFive_ChoiceKept()
        NewProjectWithE1()
        AnswerAdvisoryQuestions()
        ' The answers given produce these offered lists: paybacks of 0 and 3 in short, 4 to 6 in
        ' medium, and 8 to 25 in long.
        Assert.Equal({"Adopt0", "Review3"}, Items("lbShortAll"))
        Assert.Equal({"Include4", "Insulate5", "Fit6", "Install6"}, Items("lbMediumAll"))
        Assert.Equal({"Install8", "Commission10", "Replace15", "Upgrade20", "Replace25"}, Items("lbLongAll"))
        ChooseRecommendations()
        ' Adding the other four long items brings that band to five, after which its Add button is
        ' disabled.
        For Each r In Items("lbLongAll").Take(4)
            Assert.True(C("butLongAdd").Enabled)
            AddRec("Long", r)
        Next
        Assert.False(C("butLongAdd").Enabled) ' five is the long band's limit
        NextPage("E3i4")
        SaveReopen("E3i3")
        ' The chosen items return after reopening, in the order added, and are left out of the
        ' lists of items still on offer.
        Assert.Equal({"Review3", "Fit6"}, {Items("lbShortUser").Single(), Items("lbMediumUser").Single()})
        Assert.Equal({"Replace25", "Install8", "Commission10", "Replace15", "Upgrade20"}, Items("lbLongUser"))
        Assert.Equal({"Adopt0", "Include4", "Insulate5", "Install6"}, Items("lbShortAll").Concat(Items("lbMediumAll")).Concat(Items("lbLongAll")))
        Assert.False(C("butLongAdd").Enabled)
    End Sub

    <Fact>
    Public Sub E3i4_ARCarbon_ImpactPerRecommendation_RefusesUnratedOne_ThenSummary()
        NewProjectWithE1()
        AnswerAdvisoryQuestions()
        ChooseRecommendations()
        NextPage("E3i4")
        ' Impact indexes map to 0 HIGH, 1 MEDIUM and 2 LOW. While the long-payback row has no
        ' impact, Next stays disabled.
        Pick("Combobox_LC0", 0)
        Pick("Combobox_MC0", 2)
        Assert.False(NextEnabled()) ' the long payback recommendation has no impact yet
        Pick("Combobox_HC0", 1)
        SetText("TextBox1", "Fit LED lighting")
        ' Index 2 gives LOW for the added recommendation.
        Pick("ComboBox_ARec1", 2)
        ' From E3i4, Next leads to the summary page E4.
        NextPage("E4")
        SaveReopen("E3i4")
        Assert.Equal({"HIGH", "LOW", "MEDIUM", "Fit LED lighting", "LOW"}, {T("Combobox_LC0"), T("Combobox_MC0"), T("Combobox_HC0"), T("TextBox1"), T("ComboBox_ARec1")})
        Assert.True(NextEnabled())
    End Sub
End Class
