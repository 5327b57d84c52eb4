''' <summary>
''' Page E2i6: a new DEC heated by natural gas over 2023, as entered on E1.
''' </summary>
Public Class FuelConsumptionTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own temporary path, because xUnit builds a new instance of the class for
    ''' each test.
    ''' </summary>
    Private ReadOnly OrcFile As String = Path.Combine(Path.GetTempPath(), "e2i6-" & Guid.NewGuid().ToString("N") & ".orc")

    ''' <summary>
    ''' Stop disposes the forms before the saved file is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
        If File.Exists(OrcFile) Then File.Delete(OrcFile)
    End Sub

    ''' <summary>
    ''' Item 2 starts a new DEC. The fuel and dates are set on the first page, and E2i6 builds its
    ''' fuel rows from them when it opens.
    ''' </summary>
    Private Function OpenFuelPage() As decpg6_Fuel_Consumption
        Harness.Start(choice:=Harness.Choose(2))
        DirectCast(Harness.Find(SV.meForm, "ComboBox_Main_Heat_Fuel"), ComboBox).SelectedItem = "Natural Gas"
        Harness.Find(SV.meForm, "MaskedTextBox_Main_Heating_Start").Text = "01/01/2023"
        Harness.Find(SV.meForm, "MaskedTextBox_Main_Heating_End").Text = "31/12/2023"
        MDIChangePage("E2i6") : Harness.Pump()
        Return Assert.IsType(Of decpg6_Fuel_Consumption)(SV.meForm)
    End Function

    <Fact>
    Public Sub GasAndElectricityForAYear_AreSavedShownAgainAndUnlockE2i7()
        Dim page = OpenFuelPage()
        ' The gas row is ticked with E1's dates; electricity is ticked and filled by the user.
        Assert.True(page.FuelDataEntry2.CheckBox1.Checked)
        Assert.Equal("01/01/2023", page.FuelDataEntry2.MaskedTextBox1Text)
        page.FuelDataEntry2.TextBoxText = "50000"
        page.FuelDataEntry1.CheckBox1.Checked = True
        page.FuelDataEntry1.TextBoxText = "20000"
        page.FuelDataEntry1.MaskedTextBox1Text = "01/01/2023"
        page.FuelDataEntry1.MaskedTextBox2Text = "31/12/2023"
        ' Label11 holds the page's validation messages, so it is passed as the failure message.
        Assert.True(page.Button_Next.Enabled, page.Label11.Text)

        ' Next stores the readings and opens the separables page, E2i7.
        page.Button_Next.PerformClick() : Harness.Pump()
        Assert.IsType(Of decpg7_Separables)(SV.meForm)
        Assert.True(ActiveFile.p_FuelConsumptionExists)
        Harness.Answer(Harness.FileDialog(OrcFile))
        MDI.SaveAsToolStripMenuItem.PerformClick() : Harness.Pump()
        ' Stopping makes the reload below a fresh start that depends only on the saved file.
        Harness.Stop()

        Harness.Start(args:={OrcFile})
        MDIChangePage("E2i6") : Harness.Pump()
        page = Assert.IsType(Of decpg6_Fuel_Consumption)(SV.meForm)
        Assert.Equal(50000D, CDec(page.FuelDataEntry2.TextBoxText))
        Assert.Equal(20000D, CDec(page.FuelDataEntry1.TextBoxText))
        Assert.True(page.FuelDataEntry1.CheckBox1.Checked)
        Assert.Equal("31/12/2023", page.FuelDataEntry1.MaskedTextBox2Text)
        ' A row never ticked stays unticked after the reload.
        Assert.False(page.FuelDataEntry3.CheckBox1.Checked)
        Assert.True(ActiveFile.p_FuelConsumptionExists)
    End Sub

    <Fact>
    Public Sub NonNumericConsumption_IsRefused()
        Dim page = OpenFuelPage()
        page.FuelDataEntry2.TextBoxText = "50000"
        Assert.True(page.Button_Next.Enabled, page.Label11.Text)
        ' Typed returns False when the page's KeyPress handler marks the key handled: the letter O
        ' is refused and the digit 5 is accepted.
        Assert.False(Harness.Typed(page.FuelDataEntry2.TextBox1, "O"c))
        Assert.True(Harness.Typed(page.FuelDataEntry2.TextBox1, "5"c))

        ' Setting the text directly gets past the key filter. The content check must therefore
        ' catch the letter O inside "5O000" and disable Next.
        page.FuelDataEntry2.TextBoxText = "5O000"
        Assert.False(page.Button_Next.Enabled)
        Assert.Contains("Ensure energy consumption is a number.", page.Label11.Text)
        ' The flag stays False because the page never accepted the consumption data.
        Assert.False(ActiveFile.p_FuelConsumptionExists)
    End Sub

End Class
