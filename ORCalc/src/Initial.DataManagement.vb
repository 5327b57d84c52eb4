' Copies the first data-entry page's controls into ActiveFile and derives the certificate and
' advisory report validity dates. Controls that are blank or still show placeholder text either
' leave the stored value alone or store Nothing, 0 or an empty string, depending on the field.
' DataUpload calls SetAssessmentDates and then UploadInitialPageSettings after its copies, so both
' run on this upload's values. The EPC text box and the AR-only radio button share the
' control_count(21) flag and the Label_Comment message, and pass control_count to
' Enable_Controls_Pg1 after each change. CBXdata pairs a long country string with a short code.
Imports ORGen
Imports PdfSharp.Drawing

Partial Public Class Initial
    Inherits MyForm

#Region "Data management"


    ''' <summary>
    ''' Always returns False. CountryCode is set here and set again near the end from the same combo
    ''' box.
    ''' </summary>
    Public Overrides Function DataUpload(Optional IsSave As Boolean = False) As Boolean 'DATA UPLOAD CATEGORY 1
        ActiveFile.CountryCode = ComboBox_Country.SelectedValue
        ActiveFile.EAName = TextBox_EA_Name.Text
        ActiveFile.TradingName = TextBox_EA_Trading_Name.Text
        ActiveFile.TradingAddress = TextBox_EA_Trading_Address.Text
        ActiveFile.AccreditationSchemeName = TextBox_Scheme.Text
        ' A blank certificate number is stored as Nothing rather than as the empty text.
        If MaskedTextBox_EAnumber.Text = "" Then
            ActiveFile.CertificateNumber = Nothing
        Else
            ActiveFile.CertificateNumber = MaskedTextBox_EAnumber.Text
        End If
        ' The combo index is zero-based but the stored number is one-based, so index 0 stores
        ' DECRPDNum 1. With nothing selected (-1) the previous value is kept.
        If ComboBox_Related_Disclosure.SelectedIndex > -1 Then ActiveFile.DECRPDNum = ComboBox_Related_Disclosure.SelectedIndex + 1

        ' Insurance fields are copied only when InsuranceGiven is True; otherwise whatever
        ' ActiveFile already holds is left as it is.
        If ActiveFile.InsuranceGiven = True Then
            If TextBox1.Text <> Nothing Then ActiveFile.INSInsurer = TextBox1.Text Else ActiveFile.INSInsurer = ""
            If TextBox2.Text <> Nothing Then ActiveFile.INSPolicyNo = TextBox2.Text Else ActiveFile.INSPolicyNo = ""
            ' "  /  /" is the text of an empty date mask, so an empty or all-zero date leaves the
            ' stored insurance date unchanged.
            If MaskedTextBox1.Text <> "  /  /" And MaskedTextBox1.Text <> "00/00/0000" Then ActiveFile.INSEffective = MaskedTextBox1.Text
            If MaskedTextBox2.Text <> "  /  /" And MaskedTextBox2.Text <> "00/00/0000" Then ActiveFile.INSExpiry = MaskedTextBox2.Text
            ' A blank PI limit stores 0 instead of the text.
            If TextBox_PI_Limit.Text <> "" Then ActiveFile.INSPILimit = TextBox_PI_Limit.Text Else ActiveFile.INSPILimit = 0
        End If

        ' Address slots 0 to 3 hold the street lines, slot 4 the post town and slot 5 the
        ' postcode.
        ActiveFile.Address(0) = TextBox_Address_Line1.Text
        ActiveFile.Address(1) = TextBox_Address_Line2.Text
        ActiveFile.Address(2) = TextBox_Address_Line3.Text
        ActiveFile.Address(3) = TextBox_Address_Line4.Text
        ActiveFile.Address(4) = TextBox_Address_PostTown.Text
        ActiveFile.Address(5) = MaskedTextBox_PostCode.Text

        If MaskedTextBox_UPRN.Text = "" Then
            ActiveFile.UPRN = Nothing
        Else
            ActiveFile.UPRN = MaskedTextBox_UPRN.Text
        End If
        ActiveFile.Occupier = TextBox_Occupier.Text
        If ComboBox_Transaction_Type.SelectedIndex > -1 Then ActiveFile.DECTransactionTypeNum = ComboBox_Transaction_Type.SelectedIndex + 1
        ActiveFile.BuildingEnvironment = ComboBox_Internal_Environment.SelectedItem
        ActiveFile.HVACSystem = ComboBox_HVAC_System.SelectedItem
        ' The prompt text is never stored as an Other HVAC description.
        If TextBox_Other_HVAC.Text <> "Enter details of 'Other' here." Then ActiveFile.OtherHVACSystem = TextBox_Other_HVAC.Text
        ' This comparison reads the old MainHeatingFuel, so it must stay before the assignment
        ' below. Moving away from Electricity clears the separate thermal meter data.
        If ComboBox_Main_Heat_Fuel.SelectedItem <> ActiveFile.MainHeatingFuel Then
            If ActiveFile.MainHeatingFuel = "Electricity" Then
                ActiveFile.ElectricHeatingMetered = False
                ActiveFile.ThermalConsumption = Nothing
                ActiveFile.ThermalStartDate = Nothing
                ActiveFile.ThermalEndDate = Nothing
                ActiveFile.ThermalEstimate = 0
            ElseIf ComboBox_Main_Heat_Fuel.SelectedItem = "Electricity" Then
            End If
        End If
        ActiveFile.MainHeatingFuel = ComboBox_Main_Heat_Fuel.SelectedItem
        ' Start and end dates are kept per fuel, indexed by the fuel combo's position, so
        ' switching fuels does not overwrite another fuel's dates.
        If MaskedTextBox_Main_Heating_Start.Text <> "  /  /" Then ActiveFile.FuelStartDate(ComboBox_Main_Heat_Fuel.SelectedIndex) = MaskedTextBox_Main_Heating_Start.Text
        If MaskedTextBox_Main_Heating_End.Text <> "  /  /" Then ActiveFile.FuelEndDate(ComboBox_Main_Heat_Fuel.SelectedIndex) = MaskedTextBox_Main_Heating_End.Text
        ' For unmetered electric heating, the thermal period copies the main heating period text.
        If ActiveFile.MainHeatingFuel = "Electricity" Then
            If ActiveFile.ElectricHeatingMetered = False Then
                ActiveFile.ThermalStartDate = MaskedTextBox_Main_Heating_Start.Text
                ActiveFile.ThermalEndDate = MaskedTextBox_Main_Heating_End.Text
            Else

            End If
        End If
        If MaskedTextBox_Nominated_Date.Text <> "  /  /" Then ActiveFile.NominatedDate(0) = MaskedTextBox_Nominated_Date.Text 'Store lodgement date as Start date of first assessment period
        If MaskedTextBox_Inspection_Date.Text <> "  /  /" Then ActiveFile.InspectionDate = MaskedTextBox_Inspection_Date.Text
        ' ValidUntil is the day before the first anniversary. For 10 Mar 2023 the following year
        ' 2024 is leap, so 365 days gives 9 Mar 2024. For 10 Mar 2022 neither year qualifies, so
        ' 364 days gives 9 Mar 2023.
        If MaskedTextBox_Nominated_Date.Text <> "  /  /" Then
            Dim OneYearLater As Date = DateAddWithNullCheck(DateInterval.Year, 1, ActiveFile.NominatedDate(0))
            ' .Value is only reached under the same guard that stored NominatedDate(0) above.
            If (DateTime.IsLeapYear(ActiveFile.NominatedDate(0).Value.Year) And ActiveFile.NominatedDate(0).Value.Month < 3) Or (DateTime.IsLeapYear(OneYearLater.Year) And ActiveFile.NominatedDate(0).Value.Month > 2) Then
                ActiveFile.ValidUntil = DateAddWithNullCheck(DateInterval.Day, 365, ActiveFile.NominatedDate(0)) 'Adding one year on is not the same as 365 days if you add 365 days after a leap year!
            Else
                ActiveFile.ValidUntil = DateAddWithNullCheck(DateInterval.Day, 364, ActiveFile.NominatedDate(0)) 'Adding one year on is not the same as 365 days if you add 365 days before a leap year!
            End If
        End If

        ' The advisory report dates come from the clock, not from the form.
        ActiveFile.ARNominatedDate = Date.Now
        ActiveFile.ARIssueDate = Date.Now
        ' Gives the day before the one-year anniversary, then adds 6 years.
        ' 10 Jan 2024 + 365 days gives 9 Jan 2025, then + 6 years gives 9 Jan 2031.
        If (DateTime.IsLeapYear(Date.Now.Year) And Date.Now.Month < 3) Or (DateTime.IsLeapYear(Date.Now.Year + 1) And Date.Now.Month > 2) Then
            ActiveFile.ARValidUntil = DateAddWithNullCheck(DateInterval.Day, 365, ActiveFile.ARNominatedDate) 'Adding one year on is not the same as 365 days if you add 365 days after a leap year!
            ActiveFile.ARValidUntil = DateAddWithNullCheck(DateInterval.Year, 6, ActiveFile.ARValidUntil)
        Else
            ActiveFile.ARValidUntil = DateAddWithNullCheck(DateInterval.Day, 364, ActiveFile.ARNominatedDate) 'Adding one year on is not the same as 365 days if you add 365 days before a leap year!
            ActiveFile.ARValidUntil = DateAddWithNullCheck(DateInterval.Year, 6, ActiveFile.ARValidUntil)
        End If

        ' Runs after the nominated and validity dates are stored, so it sees this upload's values.
        SetAssessmentDates()


        ActiveFile.AssessmentPeriodAlignment = ComboBox_Assessment_Period_Alignment.SelectedItem
        ActiveFile.IssueDate = Date.Now
        ActiveFile.Status = "entered"
        ActiveFile.EAStatus = "Registered"
        ' CountryAnalysis is read late-bound from the selected item and is only set when a country
        ' is selected.
        If ComboBox_Country.SelectedIndex > -1 Then ActiveFile.CountryAnalysis = ComboBox_Country.SelectedItem.countries
        ActiveFile.CountryCode = ComboBox_Country.SelectedValue
        ' AR-only forces DECStatus 2 and the 95% statement. A blank or "-" EPC leaves
        ' PreviousAssetRating unchanged here, while the other branch clears it.
        If rbTypeAROnly.Checked = True Then
            ActiveFile.DECStatus = 2
            ActiveFile.OutputEnabled_NinetyFiveStatement = True
            If TextBox_EPC.Text <> "" And TextBox_EPC.Text <> "-" Then
                ActiveFile.PreviousAssetRating = CInt(TextBox_EPC.Text)
            End If
        Else
            ' Status 2 belongs to AR-only, so leaving that mode resets it to 0 instead of
            ' restoring it.
            If prevDECStatus <> 2 Then ActiveFile.DECStatus = prevDECStatus Else ActiveFile.DECStatus = 0 'conserve DEC status when reduced inspection selected
            ActiveFile.OutputEnabled_NinetyFiveStatement = chkNinetyFivePercent.Checked
            If TextBox_EPC.Text = "-" Or TextBox_EPC.Text = "" Then
                ActiveFile.PreviousAssetRating = Nothing
            Else
                ActiveFile.PreviousAssetRating = CInt(TextBox_EPC.Text)
            End If
        End If
        ' Runs last, after every ActiveFile field above has been written.
        UploadInitialPageSettings()

        Return False 'Needed for overriding DataUpload
    End Function
#End Region

    ''' <summary>
    ''' Flips Button_Next between enabled and disabled on each call.
    ''' </summary>
    Private Sub StateButton2_Click(sender As Object, e As EventArgs)
        Button_Next.Enabled = Not Button_Next.Enabled
    End Sub

    ''' <summary>
    ''' The 95% option can only be ticked for a full DEC.
    ''' </summary>
    Private Sub rbFullDec_CheckedChanged(sender As Object, e As EventArgs) Handles rbFullDec.CheckedChanged
        chkNinetyFivePercent.Enabled = rbFullDec.Checked
    End Sub

    Private Sub rbTypeAROnly_CheckedChanged(sender As Object, e As EventArgs) Handles rbTypeAROnly.CheckedChanged
        ' Reruns the EPC check so control_count(21) matches the newly chosen mode before the page
        ' controls are refreshed.
        TextBox_EPC_TextChanged(Nothing, Nothing)
        Enable_Controls_Pg1(control_count, True)
        ' AR-only sets the 95% statement itself in DataUpload, so the checkbox is cleared.
        If rbTypeAROnly.Checked Then chkNinetyFivePercent.Checked = False
        If rbTypeAROnly.Checked And TextBox_EPC.Text = "" Then
            Label_Comment.Text = "Please enter a valid EPC rating."
            Label_Comment.ForeColor = Color.Red
        Else
            Label_Comment.Text = ""
            Label_Comment.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' A blank EPC is valid only outside AR-only, "-" is always invalid, and numbers from -999 to
    ''' 999 inclusive pass, so "1000" or "abc" set control_count(21) to False.
    ''' </summary>
    Private Sub TextBox_EPC_TextChanged(sender As Object, e As EventArgs) Handles TextBox_EPC.TextChanged
        If (rbTypeAROnly.Checked And TextBox_EPC.Text = "") Or TextBox_EPC.Text = "-" Then
            Label_Comment.Text = "Please enter a valid EPC rating."
            Label_Comment.ForeColor = Color.Red
        Else
            Label_Comment.Text = ""
            Label_Comment.ForeColor = Color.Black
        End If
        If TextBox_EPC.Text = "" Then
            If rbTypeAROnly.Checked Then control_count(21) = False Else control_count(21) = True
        ElseIf TextBox_EPC.Text = "-" Then
            control_count(21) = False
        Else
            If Not IsNumeric(TextBox_EPC.Text) OrElse CDbl(TextBox_EPC.Text) > 999 OrElse CDbl(TextBox_EPC.Text) < -999 Then
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Asset Rating must be > -999 and < 999"
                control_count(21) = False
            Else
                control_count(21) = True
            End If
        End If
        Enable_Controls_Pg1(control_count, False)
    End Sub

    Public Delegate Sub PageNowValidEventHandler(ByVal prop As String, ByVal complete As Boolean)

    ''' <summary>
    ''' The constructor takes the long name first; it is exposed as Countries, and the short name as
    ''' regCode.
    ''' </summary>
    Private Class CBXdata
        Private myregCode As String
        Private myCountries As String

        Public Sub New(strLongName As String, strShortName As String)
            Me.myregCode = strShortName
            Me.myCountries = strLongName
        End Sub

        Public ReadOnly Property regCode As String
            Get
                Return myregCode
            End Get
        End Property

        Public ReadOnly Property Countries As String
            Get
                Return myCountries
            End Get
        End Property


    End Class

End Class
