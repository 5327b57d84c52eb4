''' <summary>
''' Collects a building's total electricity (FuelDataEntry1) and its heating electricity
''' (FuelDataEntry2), either metered directly (combo index 0) or derived from the total with two
''' category default factors (index 1). Load reads the factors, then UpdateData fills the controls
''' from ActiveFile. Control events then check dates and measurement periods, recompute the derived
''' heating value, and run CheckDataEntry. CheckDataEntry raises PageNowValid, which Load routes to
''' ActiveFile.CheckForData. DataUpload writes the controls back to ActiveFile, and both entries
''' share one calendar popup through SetCalendar and CalPopUP_DateSelected.
''' </summary>
Public Class decpg5_Electric_Heating

    ''' <summary>
    ''' Raised only through REvent with the key "ElecHeat", telling listeners whether the page's
    ''' data is complete.
    ''' </summary>
    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)
    ''' <summary>
    ''' Holds the last completeness value passed to REvent.
    ''' </summary>
    Private m_PageValid As Boolean = False
    Dim PageLoadChk As Integer = 0
    Dim str As String
    ''' <summary>
    ''' Day tolerance and measured deviation from a 365-day period; both are set and read only
    ''' inside FuelDataEntry_MTBTC.
    ''' </summary>
    Dim MaxDiff As Integer
    Dim Diff As Integer

    ''' <summary>
    ''' Category default factors read once at load; their sum turns total electricity into the
    ''' displayed heating estimate.
    ''' </summary>
    Dim CatDefaultDDDep As Decimal = 0
    Dim CatDefaultDDNonDep As Decimal = 0

    ''' <summary>
    ''' Raises the event before recording the flag, so handlers still see the previous m_PageValid.
    ''' </summary>
    Private Sub REvent(ByVal complete As Boolean)
        RaiseEvent PageNowValid("ElecHeat", complete)
        m_PageValid = complete
    End Sub

    Private Sub dec5_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Adds the handler on every Load, so each further load adds another call to CheckForData
        ' per event.
        AddHandler PageNowValid, AddressOf ActiveFile.CheckForData

        ' The factors must be read before UpdateData, which uses them to derive the unmetered
        ' heating value.
        CatDefaultDDDep = ActiveFile.GetCatDefaultDDValue(True)
        CatDefaultDDNonDep = ActiveFile.GetCatDefaultDDValue(False)
        UpdateData()

        ' Appends the assessment period to the designer caption in short-date format ("d").
        GroupBox2.Text &= " for assessment period " & Format(ActiveFile.AssessmentStartDate, "d") & " to " & Format(ActiveFile.AssessmentEndDate, "d")

    End Sub

    ''' <summary>
    ''' Switches the heating entry between editable (metered) and disabled-but-mirrored (unmetered),
    ''' then stores the choice and revalidates.
    ''' </summary>
    Private Sub ComboBox_Electric_Heating_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Electric_Heating_Metered.SelectedIndexChanged

        Label11.ForeColor = Color.Black
        Label11.Text = ""
        FuelDataEntry1.TextBox1.BackColor = SystemColors.Window

        If ComboBox_Electric_Heating_Metered.SelectedIndex = 0 Then

            FuelDataEntry2.Enabled = True
            FuelDataEntry2.ComboBox1.Enabled = True
            FuelDataEntry2.Button_StartDate.Enabled = True
            FuelDataEntry2.Button_EndDate.Enabled = True
            FuelDataEntry2.TextBox1.Enabled = True
            FuelDataEntry2.TextBox1.BackColor = SystemColors.Window


            FuelDataEntry1.Enabled = True
            FuelDataEntry1.ComboBox1.Enabled = True
            FuelDataEntry1.TextBox1.Enabled = True
            ' In both branches the total entry keeps its date buttons disabled; its dates come
            ' through the MTB click popup handlers instead.
            FuelDataEntry1.Button_StartDate.Enabled = False
            FuelDataEntry1.Button_EndDate.Enabled = False


        Else

            FuelDataEntry2.Enabled = False
            FuelDataEntry2.ComboBox1.Enabled = False
            FuelDataEntry2.TextBox1.BackColor = SystemColors.Control

            ' Clears the heating dates first, then copies the total's dates below, so an unmetered
            ' heating period always matches the total.
            FuelDataEntry2.MaskedTextBox1Text = ""
            FuelDataEntry2.MaskedTextBox2Text = ""
            FuelDataEntry2.TextBox1.Enabled = False

            FuelDataEntry1.Enabled = True
            FuelDataEntry1.ComboBox1.Enabled = True
            FuelDataEntry1.TextBox1.Enabled = True
            FuelDataEntry1.Button_StartDate.Enabled = False
            FuelDataEntry1.Button_EndDate.Enabled = False

            FuelDataEntry2.MaskedTextBox1Text = FuelDataEntry1.MaskedTextBox1.Text
            FuelDataEntry2.MaskedTextBox2Text = FuelDataEntry1.MaskedTextBox2.Text

        End If

        ' Any index other than 0, including -1 for no selection, is stored as not metered.
        If ComboBox_Electric_Heating_Metered.SelectedIndex = 0 Then
            ActiveFile.ElectricHeatingMetered = True
        Else
            ActiveFile.ElectricHeatingMetered = False
        End If

        CheckDataEntry()

    End Sub

    ''' <summary>
    ''' Only StartDate is written into the target box. A start later than now leaves the box empty,
    ''' keeps the popup open and disables Next until another date is picked.
    ''' </summary>
    Private Sub CalPopUP_DateSelected(ByVal MTB As MaskedTextBox, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Cancelled As Boolean) Handles CalPopUP.DateSelected
        If Cancelled = True Then
            CalPopUP.Visible = False
        Else
            MTB.Text = ""
            If StartDate > Date.Now Then
                MDI.ErrorProvider1.SetError(CalPopUP, "Please enter the correct date.")
                Label11.ForeColor = Color.Red
                Label11.Text = "Please enter the correct date."
                Button_Next.Enabled = False
                Exit Sub
            End If
            MTB.Text = StartDate.ToShortDateString
            MDI.ErrorProvider1.SetError(CalPopUP, "")
            CalPopUP.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' For unmetered heating (index 1), sets heating = round(total × (Dep + NonDep), 2); for
    ''' example, a total of 10000 with factors 0.3 and 0.2 gives 5000.00. Metered heating is left
    ''' untouched.
    ''' </summary>
    Sub CalcHeatElec(ByVal sender As Object, ByVal e As EventArgs) Handles FuelDataEntry1.CBChange, FuelDataEntry1.MTBTC, FuelDataEntry1.TBTC, ComboBox_Electric_Heating_Metered.SelectedIndexChanged

        If ComboBox_Electric_Heating_Metered.SelectedIndex = 1 Then

            ' IsNumeric is False for an empty box, so an empty total reaches the Else branch and
            ' sets heating to "0" rather than showing an error.
            If IsNumeric(FuelDataEntry1.TextBoxText) Then

                Label11.ForeColor = Color.Black
                Label11.Text = ""

                ' The heating entry is only overwritten once the total has a value, two valid
                ' dates and an estimate choice; its dates and estimate type are copied along with
                ' it.
                If FuelDataEntry1.TextBoxText <> "" And IsDate(FuelDataEntry1.MaskedTextBox1.Text) And IsDate(FuelDataEntry1.MaskedTextBox2.Text) And FuelDataEntry1.ComboBox1.SelectedIndex <> -1 Then
                    FuelDataEntry2.TextBoxText = Decimal.Round(CDec(FuelDataEntry1.TextBoxText) * (CatDefaultDDDep + CatDefaultDDNonDep), 2)
                    FuelDataEntry2.MaskedTextBox1Text = FuelDataEntry1.MaskedTextBox1Text
                    FuelDataEntry2.MaskedTextBox2Text = FuelDataEntry1.MaskedTextBox2Text
                    FuelDataEntry2.ComboBox1.SelectedItem = FuelDataEntry1.ComboBox1.SelectedItem
                End If

            Else

                If FuelDataEntry1.TextBoxText = "" Then
                    FuelDataEntry2.TextBoxText = "0"
                Else
                    Label11.ForeColor = Color.Red
                    Label11.Text = "Consumption must be numeric."
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs for either entry when a date changes and measures how far the end date lies from start
    ''' + 365 days.
    ''' </summary>
    Private Sub FuelDataEntry_MTBTC(ByVal sender As Object, ByVal e As EventArgs) Handles FuelDataEntry1.MTBTC, FuelDataEntry2.MTBTC

        Dim FDE As CustContLib.FuelDataEntry = sender

        CalPopUP.Visible = False
        FDE.ComboBox1.Enabled = True

        Try

            Button_Next.Enabled = False

            Label11.ForeColor = Color.Black
            Label11.Text = ""

            If FDE.DataIsValid Then

                MaxDiff = 31
                ' For example, an end date 20 days past the anniversary gives Diff 20 and an
                ' information warning. At 40 days the period warning appears. At 7 days or fewer
                ' nothing is shown.
                Diff = Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, CDate(FDE.MaskedTextBox1.Text)), CDate(FDE.MaskedTextBox2.Text)))

                If Diff <= MaxDiff And Diff > 7 Then
                    MsgBox(("Data Quality Warning!" & vbCrLf & "The software will extrapolate/interpolate the " & FDE.Label1.Text & " data by " & Diff & " days to derive energy consumption for a 365 day period."), MsgBoxStyle.Information, "Data Quality Warning")

                ElseIf Diff > MaxDiff Then
                    MessageBox.Show("Data Quality Warning!" & vbLf & "Invalid Measurement Period. Obtain an estimate from the " & FDE.Label1.Text & " supply company to cover a valid period." & vbLf & "The following outputs will be prohibited until this is resolved:" & vbCrLf & "Display Energy Certificate, Technical Table and XML for Lodgement", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End If

                ' Next is re-enabled whenever the entry's data is valid, even after the
                ' invalid-period warning.
                Button_Next.Enabled = True

            Else

                Button_Next.Enabled = False

                Label11.ForeColor = Color.Red

                ' The checks run in sequence and each overwrites the label, so an invalid end date
                ' wins over an invalid start date, which wins over non-numeric consumption.
                If Not IsNumeric(FDE.TextBoxText) Then
                    Label11.Text = "Ensure energy consumption is a number."
                End If

                If Not IsDate(FDE.MaskedTextBox1Text) Then
                    Label11.Text = "Ensure start date is a valid date."
                End If

                If Not IsDate(FDE.MaskedTextBox2Text) Then
                    Label11.Text = "Ensure end date is a valid date."
                End If

            End If 'If Data is valid

        Catch ex As Exception

            ' Any exception leaves the label red, but the label gets text only when consumption is
            ' non-numeric.
            Label11.ForeColor = Color.Red

            If Not IsNumeric(FDE.TextBoxText) Then
                Label11.Text = "Ensure energy consumption is a number."
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Decides page completeness. Both entries must be fully filled. Both are then annualised over
    ''' the assessment period with Main_Heating_Fuel_Year_Energy, and heating must not exceed total.
    ''' The other-fuel check below runs even when the entries are incomplete.
    ''' </summary>
    Sub CheckDataEntry() Handles FuelDataEntry1.MTBTC, FuelDataEntry1.TBTC, FuelDataEntry1.CBChange, FuelDataEntry2.MTBTC, FuelDataEntry2.TBTC, FuelDataEntry2.CBChange

        Dim DataOK As Boolean = False
        ' Stays 0 unless both entries are complete, which matters for the other-fuels comparison
        ' below.
        Dim CheckCon As Decimal = 0

        If IsDate(FuelDataEntry1.MaskedTextBox1.Text) And IsDate(FuelDataEntry1.MaskedTextBox2.Text) And FuelDataEntry1.TextBox1.Text <> "" AndAlso FuelDataEntry1.ComboBox1.SelectedIndex <> -1 AndAlso IsDate(FuelDataEntry2.MaskedTextBox1.Text) AndAlso IsDate(FuelDataEntry2.MaskedTextBox2.Text) AndAlso FuelDataEntry2.TextBox1.Text <> "" AndAlso FuelDataEntry2.ComboBox1.SelectedIndex <> -1 Then

            CheckCon = ActiveFile.Main_Heating_Fuel_Year_Energy(CDec(FuelDataEntry1.TextBoxText), CDate(FuelDataEntry1.MaskedTextBox1Text), CDate(FuelDataEntry1.MaskedTextBox2Text), ActiveFile.AssessmentStartDate.Value, ActiveFile.AssessmentEndDate.Value)

            ' Not < means heating equal to the total still passes.
            If Not CheckCon < ActiveFile.Main_Heating_Fuel_Year_Energy(CDec(FuelDataEntry2.TextBoxText), CDate(FuelDataEntry2.MaskedTextBox1Text), CDate(FuelDataEntry2.MaskedTextBox2Text), ActiveFile.AssessmentStartDate.Value, ActiveFile.AssessmentEndDate.Value) Then
                DataOK = True
                Label11.ForeColor = Color.Black
                Label11.Text = ""
            Else
                Label11.ForeColor = Color.Red
                Label11.Text = "Invalid Electricity Consumption. The Heating Electricity must be less or equal to the Total Electricity over the assessment period."
            End If

        End If

        'Calc total for other fuel types(Not Electricity)
        Dim TotalOtherFuels As Decimal = 0
        ' Only the first period (index 0) of each of the five other fuels is annualised, and only
        ' when its consumption is positive.
        If ActiveFile.Sp1Consumption(0) > 0 Then TotalOtherFuels += ActiveFile.Year_Energy(ActiveFile.Sp1Consumption(0), ActiveFile.Sp1StartDate(0), ActiveFile.Sp1EndDate(0))
        If ActiveFile.Sp2Consumption(0) > 0 Then TotalOtherFuels += ActiveFile.Year_Energy(ActiveFile.Sp2Consumption(0), ActiveFile.Sp2StartDate(0), ActiveFile.Sp2EndDate(0))
        If ActiveFile.Sp3Consumption(0) > 0 Then TotalOtherFuels += ActiveFile.Year_Energy(ActiveFile.Sp3Consumption(0), ActiveFile.Sp3StartDate(0), ActiveFile.Sp3EndDate(0))
        If ActiveFile.Sp4Consumption(0) > 0 Then TotalOtherFuels += ActiveFile.Year_Energy(ActiveFile.Sp4Consumption(0), ActiveFile.Sp4StartDate(0), ActiveFile.Sp4EndDate(0))
        If ActiveFile.Sp5Consumption(0) > 0 Then TotalOtherFuels += ActiveFile.Year_Energy(ActiveFile.Sp5Consumption(0), ActiveFile.Sp5StartDate(0), ActiveFile.Sp5EndDate(0))

        ' If other fuels exceed the annual total electricity, the page reports incomplete but Next
        ' stays enabled. With incomplete entries CheckCon is 0, so any positive other fuel takes
        ' this path.
        If TotalOtherFuels > CheckCon Then
            REvent(False)
            Button_Next.Enabled = True
            Exit Sub
        End If

        If DataOK = True Then
            Button_Next.Enabled = True
            REvent(True)
        Else
            REvent(False)
            Button_Next.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The Comment argument is not passed to the popup.
    ''' </summary>
    Private Sub SetCalendar(ByVal MTB As MaskedTextBox, ByVal DefaultDate As Date, ByVal Comment As String, ByVal Caption As String)
        CalPopUP.SetCalendar(MTB, DefaultDate, Caption)
        CalPopUP.Visible = True
    End Sub

    ''' <summary>
    ''' Suggests the box's own date first, then the assessment start, and otherwise a date one year
    ''' before today.
    ''' </summary>
    Private Sub MaskedTextBox1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles FuelDataEntry1.MTB1Click, FuelDataEntry2.MTB1Click
        Dim FDE As CustContLib.FuelDataEntry = sender
        Dim MTB As MaskedTextBox = FDE.MaskedTextBox1
        Dim SuggestedDate As Date
        If IsDate(MTB.Text) Then
            SuggestedDate = CDate(MTB.Text)
        Else
            If IsDate(ActiveFile.AssessmentStartDate) Then
                SuggestedDate = ActiveFile.AssessmentStartDate
            Else
                SuggestedDate = DateAdd(DateInterval.Year, -1, Date.Today)
            End If
        End If
        SetCalendar(MTB, SuggestedDate, "", FDE.LabelText)
    End Sub

    ''' <summary>
    ''' Suggests the box's own date first, then the assessment end, and otherwise today.
    ''' </summary>
    Private Sub MaskedTextBox2_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles FuelDataEntry1.MTB2Click, FuelDataEntry2.MTB2Click
        Dim FDE As CustContLib.FuelDataEntry = sender
        Dim MTB As MaskedTextBox = FDE.MaskedTextBox2
        Dim SuggestedDate As Date
        If IsDate(MTB.Text) Then
            SuggestedDate = CDate(MTB.Text)
        Else
            If IsDate(ActiveFile.AssessmentEndDate) Then
                SuggestedDate = ActiveFile.AssessmentEndDate
            Else
                SuggestedDate = Date.Today
            End If
        End If
        SetCalendar(MTB, SuggestedDate, "", FDE.LabelText)
    End Sub

    Private Sub Button_Next_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Next.Click
        ' A DECStatus of 0 goes to page "E2i6"; any other value goes to "E2i10".
        If ActiveFile.DECStatus = 0 Then
            ORC_MDI_Pages.MDIChangePage("E2i6")
        Else
            ORC_MDI_Pages.MDIChangePage("E2i10")
        End If
    End Sub

#Region "Upload/Download"

    ''' <summary>
    ''' Loads ActiveFile values into the controls. The metered choice is set first, and changing
    ''' SelectedIndex can raise the change handlers before the fuel fields below are filled.
    ''' </summary>
    Public Overrides Sub UpdateData()

        FuelDataEntry1.CheckBox1.Visible = False
        FuelDataEntry2.CheckBox1.Visible = False

        ' A value that is neither True nor False leaves the combo with no selection.
        If ActiveFile.ElectricHeatingMetered = True Then
            ComboBox_Electric_Heating_Metered.SelectedIndex = 0
        ElseIf ActiveFile.ElectricHeatingMetered = False Then
            ComboBox_Electric_Heating_Metered.SelectedIndex = 1
        Else
            ComboBox_Electric_Heating_Metered.SelectedIndex = -1
        End If

        ' A missing consumption leaves whatever text the box already holds.
        If ActiveFile.FuelConsumption(0) IsNot Nothing Then FuelDataEntry1.TextBoxText = ActiveFile.FuelConsumption(0)

        FuelDataEntry1.MaskedTextBox1Text = ActiveFile.FuelStartDate(0)
        FuelDataEntry1.MaskedTextBox2Text = ActiveFile.FuelEndDate(0)
        FuelDataEntry1.ComboBox1.SelectedIndex = ActiveFile.FuelEstimate(0)

        ' The heating value is shown only when a stored heating consumption exists. When
        ' unmetered, the stored value is ignored and the total is rescaled with the summed factors
        ' instead.
        If ActiveFile.ThermalConsumption IsNot Nothing Then
            If ActiveFile.ElectricHeatingMetered Then
                FuelDataEntry2.TextBoxText = ActiveFile.ThermalConsumption
            Else
                If FuelDataEntry1.TextBoxText <> "" Then
                    FuelDataEntry2.TextBoxText = Decimal.Round(CDec(FuelDataEntry1.TextBoxText) * (CatDefaultDDDep + CatDefaultDDNonDep), 2)
                End If
            End If
        End If

        ' Missing heating dates fall back to the total's dates just loaded above.
        If ActiveFile.ThermalStartDate IsNot Nothing Then
            FuelDataEntry2.MaskedTextBox1Text = ActiveFile.ThermalStartDate
        Else
            FuelDataEntry2.MaskedTextBox1Text = FuelDataEntry1.MaskedTextBox1Text
        End If

        If ActiveFile.ThermalEndDate IsNot Nothing Then
            FuelDataEntry2.MaskedTextBox2Text = ActiveFile.ThermalEndDate
        Else
            FuelDataEntry2.MaskedTextBox2Text = FuelDataEntry1.MaskedTextBox2Text
        End If

        If ActiveFile.ThermalEstimate IsNot Nothing Then FuelDataEntry2.ComboBox1.SelectedIndex = ActiveFile.ThermalEstimate

    End Sub

    ''' <summary>
    ''' Writes the controls back to ActiveFile and ignores IsSave. Empty text or invalid dates are
    ''' stored as Nothing.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean

        If ComboBox_Electric_Heating_Metered.SelectedIndex = 0 Then
            ActiveFile.ElectricHeatingMetered = True
        Else
            ActiveFile.ElectricHeatingMetered = False
        End If

        If FuelDataEntry1.TextBoxText = "" Then
            ActiveFile.FuelConsumption(0) = Nothing
        Else
            ActiveFile.FuelConsumption(0) = CDec(FuelDataEntry1.TextBoxText)
        End If

        If Not IsDate(FuelDataEntry1.MaskedTextBox1Text) Then
            ActiveFile.FuelStartDate(0) = Nothing
        Else
            ActiveFile.FuelStartDate(0) = CDate(FuelDataEntry1.MaskedTextBox1Text)
        End If

        If Not IsDate(FuelDataEntry1.MaskedTextBox2Text) Then
            ActiveFile.FuelEndDate(0) = Nothing
        Else
            ActiveFile.FuelEndDate(0) = CDate(FuelDataEntry1.MaskedTextBox2Text)
        End If

        ' An unselected estimate type is stored as -1.
        ActiveFile.FuelEstimate(0) = FuelDataEntry1.ComboBox1.SelectedIndex

        If FuelDataEntry2.TextBoxText = "" Then
            ActiveFile.ThermalConsumption = Nothing
        Else
            ' Unmetered heating is stored as round(total × Dep factor only, 2), not the summed
            ' factors shown on screen. With a total of 10000 and factors 0.3 and 0.2, the store
            ' holds 3000.00 while the box shows 5000.00.
            If ActiveFile.ElectricHeatingMetered Then
                ActiveFile.ThermalConsumption = CDec(FuelDataEntry2.TextBoxText)
            Else
                If FuelDataEntry1.TextBoxText = "" Then
                    ActiveFile.ThermalConsumption = Nothing
                Else
                    ActiveFile.ThermalConsumption = Decimal.Round(CDec(FuelDataEntry1.TextBoxText) * CatDefaultDDDep, 2)
                End If
            End If
        End If

        If Not IsDate(FuelDataEntry2.MaskedTextBox1Text) Then
            ActiveFile.ThermalStartDate = Nothing
        Else
            ActiveFile.ThermalStartDate = CDate(FuelDataEntry2.MaskedTextBox1Text)
        End If

        If Not IsDate(FuelDataEntry2.MaskedTextBox2Text) Then
            ActiveFile.ThermalEndDate = Nothing
        Else
            ActiveFile.ThermalEndDate = CDate(FuelDataEntry2.MaskedTextBox2Text)
        End If

        ActiveFile.ThermalEstimate = FuelDataEntry2.ComboBox1.SelectedIndex

        ' Every path returns False.
        Return False

    End Function


#End Region

End Class
