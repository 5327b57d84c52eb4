''' <summary>
''' Page E2i7 with the two-benchmark DEC file in Data, whose second benchmark has a Special use
''' in DUMMY CIPS.xml.
''' </summary>
Public Class SeparablesTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary save path, since the GUID in "N" format adds 32
    ''' hex digits, so separate runs never share a saved file.
    ''' </summary>
    Private ReadOnly Saved As String = Path.Combine(Path.GetTempPath(), "e2i7-" & Guid.NewGuid().ToString("N") & ".orc")

    Private Function Open(file As String) As decpg7_Separables
        ' E1 takes the assessor's details from the settings, as the assessor entered them once.
        With ORCalc.My.MySettings.Default
            .AssessorNumber = "TEST123456" : .AssessorName = "A Assessor" : .TradingName = "Assess Ltd"
            .TradingAddress = "2 Low Road, Swindon" : .AccreditingBody = "Test Scheme"
        End With
        ' The file is passed as a start-up argument; the page is then switched to E2i7 and the
        ' queued UI work is pumped, so the page is the current form.
        Harness.Start(New String() {file})
        MDIChangePage("E2i7") : Pump()
        Return Assert.IsType(Of decpg7_Separables)(SV.meForm)
    End Function

    ''' <summary>Enters a separable electricity use on the Special-use tab, as a user would.</summary>
    Private Function EnterElectricity(page As decpg7_Separables, endDate As Date) As CustContLib.FuelDataEntry
        ' The two-benchmark file yields two tabs, and the second is titled with the benchmark at
        ' index 1.
        Assert.Equal(2, page.TabControl1.TabPages.Count)
        Assert.Equal(ActiveFile.Benchmarks(1), page.TabPage2.Text)
        page.ComboBox2.SelectedItem = "Yes"
        page.TextBox_B2_SeparableArea.Text = "100"
        Dim row = page.FuelDataEntry13
        Assert.Equal("Electricity", row.LabelText)
        row.CheckBox1.Checked = True
        row.TextBoxText = "10000"
        ' The period always starts on the assessment start date, so the end date the caller passes
        ' decides whether it spans a full year.
        row.MaskedTextBox1.Text = ActiveFile.AssessmentStartDate.Value.ToShortDateString
        row.MaskedTextBox2.Text = endDate.ToShortDateString
        Pump()
        Return row
    End Function

    <Fact>
    Public Sub SpecialUseTab_TakesYearOfElectricity_KeptThroughSaveAndReopen_UnlocksE2i8()
        Dim page = Open(Path.GetFullPath(Path.Combine(Harness.AppDir, "..", "..", "..", "Data", "TwoBenchmarks.orc")))
        EnterElectricity(page, ActiveFile.AssessmentEndDate.Value)
        ' If Next stays disabled, the joined harness messages become the failure text and show
        ' why.
        Assert.True(page.Button_Next.Enabled, String.Join(" | ", Harness.Messages))
        ' An area at the benchmark's floor area (500) blocks the page; corrected, it is free again.
        page.TextBox_B2_SeparableArea.Text = "500"
        Assert.False(page.Button_Next.Enabled)
        page.TextBox_B2_SeparableArea.Text = "100"
        Assert.True(page.Button_Next.Enabled)
        ' The test reads the area 500 as that benchmark's floor area.
        Assert.True(ActiveFile.p_SepConsumption)

        page.Button_Next.PerformClick() : Pump()
        Assert.IsType(Of decpg8_OnSite_Renewables)(SV.meForm)
        Assert.True(MDI.E2i8.Enabled)
        Assert.Equal(10000D, ActiveFile.Sp2Consumption(0))

        ' The dialog answer is queued before Save As is clicked, so the save dialog returns this
        ' path.
        Harness.Answer(Harness.FileDialog(Saved))
        MDI.SaveAsToolStripMenuItem.PerformClick() : Pump()
        ' Stopping and reopening makes the later checks read the values back from the saved file.
        Harness.Stop()
        page = Open(Saved)
        Assert.Equal("Yes", page.ComboBox2.SelectedItem)
        Assert.Equal("100", page.TextBox_B2_SeparableArea.Text)
        Assert.True(page.FuelDataEntry13.CheckBox1.Checked)
        Assert.Equal("10000", page.FuelDataEntry13.TextBoxText)
        Assert.True(page.Button_Next.Enabled)
    End Sub

    <Fact>
    Public Sub PeriodNotAYear_IsFlaggedAndKeepsTheUserOnThePage()
        Dim page = Open(Path.GetFullPath(Path.Combine(Harness.AppDir, "..", "..", "..", "Data", "TwoBenchmarks.orc")))
        EnterElectricity(page, ActiveFile.AssessmentStartDate.Value.AddMonths(6))
        Assert.Contains(Harness.Messages, Function(m) m.Contains("Invalid Measurement Period"))
        Assert.False(page.Button_Next.Enabled)

        ' A flagged period keeps the user on the page, so the same page instance stays the current
        ' form.
        MDIChangePage("E2i8") : Pump()
        Assert.Same(page, SV.meForm)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
        ' File.Delete does not throw when the file was never saved, so this also holds for the
        ' test that does not save.
        File.Delete(Saved)
    End Sub

End Class
