Partial Public Class Initial
    Inherits MyForm

    ''' <summary>
    ''' Routine to calculate the start and end of the underlying DD data from the XML file
    ''' </summary>
    ''' <param name="StartDate">Start of DD data</param>
    ''' <param name="EndDate">End of DD data</param>
    ''' <returns>True if the dates are sucessfully returned</returns>
    Public Function Get_DD_Dates(ByRef StartDate As Date, ByRef EndDate As Date) As Boolean

        Dim bReturnValue As Boolean = True
        Dim PostCodeArea As Integer

        Get_DD_Dates = False
        ' With an empty postcode box, area 1 is used as the default region.
        PostCodeArea = 1
        'Get postcode area
        If MaskedTextBox_PostCode.Text <> "" Then
            PostCodeArea = PostCodeDefinition(MaskedTextBox_PostCode.Text)
        End If

        ' An area of 0 skips the lookup, so the function returns False and both ByRef dates stay
        ' as passed in.
        If PostCodeArea <> 0 Then
            'Identify the correct post code block from the array.
            Dim CIPDoc As Xml.XmlDocument = SV.CIPXMLDoc
            'Register namespaces
            Dim CIPNamespacemanager As Xml.XmlNamespaceManager = SetupNameSpaces(CIPDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
            'Find latest year
            Dim EndYear As String = CStr(getNodeText("//CIP:DegreeDayRegion[@CIP:PostCodeArea='" & PostCodeArea & "']/CIP:Heating/CIP:Year/@CIP:value[not(. <= ../following-sibling::CIP:Year/@CIP:value)]", CIPDoc, CIPNamespacemanager))
            'Find earliest year
            Dim StartYear As String = CStr(getNodeText("//CIP:DegreeDayRegion[@CIP:PostCodeArea='" & PostCodeArea & "']/CIP:Heating/CIP:Year/@CIP:value[not(. >= ../following-sibling::CIP:Year/@CIP:value)]", CIPDoc, CIPNamespacemanager))
            'Find latest month
            Dim EndMonth As String = CStr(getNodeText("//CIP:DegreeDayRegion[@CIP:PostCodeArea='" & PostCodeArea & "']/CIP:Heating/CIP:Year[@CIP:value='" & EndYear & "']/CIP:Month/@CIP:value[not(. <= ../following-sibling::CIP:Month/@CIP:value)]", CIPDoc, CIPNamespacemanager))
            'Find earliest month
            Dim StartMonth As String = CStr(getNodeText("//CIP:DegreeDayRegion[@CIP:PostCodeArea='" & PostCodeArea & "']/CIP:Heating/CIP:Year[@CIP:value='" & StartYear & "']/CIP:Month/@CIP:value[not(. >= ../following-sibling::CIP:Month/@CIP:value)]", CIPDoc, CIPNamespacemanager))

            Try
                'Convert to date, if possible
                Dim newDate As Object

                Try
                    ' The text is month/year, for example "3" and "2023" give "3/2023". IsDate
                    ' decides whether it parses in the current culture; if it does not, EndDate
                    ' keeps its incoming value.
                    newDate = EndMonth & "/" & EndYear
                    If Not IsNothing(newDate) Then
                        If IsDate(newDate) Then 'Write data if allowed

                            'Return the End Date
                            EndDate = newDate
                            Get_DD_Dates = True
                        End If
                    End If
                Catch ex As Exception
                End Try

                Try
                    newDate = StartMonth & "/" & StartYear
                    If Not IsNothing(newDate) Then
                        If IsDate(newDate) Then 'Write data if allowed

                            'Return the StartDate Date
                            StartDate = newDate
                            'Combine with previous write to check that both can write
                            Get_DD_Dates = Get_DD_Dates And bReturnValue
                        Else
                            Get_DD_Dates = False
                        End If
                    End If
                Catch ex As Exception
                End Try

            Catch ex As Exception
                MessageBox.Show("File not found, load not complete, exiting", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Function


    ''' <summary>
    ''' Handler for insurance check box, getting / setting the insurance details 
    ''' </summary>
    Public Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' A non-zero LoadNow means values are being loaded, so the check change does not rewrite
        ' the file or the controls.
        If GV.LoadNow = 0 Then
            If CheckBox1.Checked Then
                ActiveFile.InsuranceGiven = True             'Copy box status into insurance detail
                GroupBox4.Enabled = True                    'Enable the insurance detail groupbox

                'Set insurance details if they exist
                TextBox1.Text = ActiveFile.INSInsurer
                TextBox2.Text = ActiveFile.INSPolicyNo
                ' Date.MinValue stands for an unset date and is not shown.
                If ActiveFile.INSEffective.HasValue AndAlso ActiveFile.INSEffective.Value > Date.MinValue Then
                    MaskedTextBox1.Text = ActiveFile.INSEffective.Value
                End If
                If ActiveFile.INSExpiry.HasValue AndAlso ActiveFile.INSExpiry.Value > Date.MinValue Then
                    MaskedTextBox2.Text = ActiveFile.INSExpiry.Value
                End If
                ' The PI limit is copied only when both insurance dates are set.
                If ActiveFile.INSEffective.HasValue AndAlso ActiveFile.INSExpiry.HasValue AndAlso ActiveFile.INSEffective.Value > Date.MinValue AndAlso ActiveFile.INSExpiry.Value > Date.MinValue Then
                    TextBox_PI_Limit.Text = ActiveFile.INSPILimit.Value
                End If

                'Set other data if needed
                If CheckINSDetails() = False Then
                    Label_Comment.ForeColor = Color.Black
                    Label_Comment.Text = "If the Assessor had professional indemnity insurance the following information must be specified."
                    control_count(5) = False
                Else
                    ' With complete insurance details, slot 5 still needs a related disclosure to
                    ' be selected.
                    If ComboBox_Related_Disclosure.SelectedIndex = -1 Then
                        control_count(5) = False
                    Else
                        control_count(5) = True
                    End If
                    Label_Comment.Text = ""
                End If

                'Set controls
                Enable_Controls_Pg1(control_count, False)
            Else

                ActiveFile.InsuranceGiven = False    'Clear global
                GroupBox4.Enabled = False           'Disable group box
                'Set nominal dates
                TextBox1.Text = ""
                TextBox2.Text = ""
                ' An all-zero mask never passes IsDate, so CheckINSDetails stays False until real
                ' dates are entered.
                MaskedTextBox1.Text = "00000000"
                MaskedTextBox2.Text = "00000000"
                TextBox_PI_Limit.Text = ""

                'Set other data if needed
                If ComboBox_Related_Disclosure.SelectedIndex = -1 Then
                    control_count(5) = False
                Else
                    control_count(5) = True
                End If
                'Set controls
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.Text = ""
            End If

        End If
    End Sub
    Private Function CheckINSDetails()
        Dim bReturn As Boolean = False
        ' All five fields must be non-empty and both dates must parse. And evaluates every
        ' operand.
        If TextBox1.Text <> "" And TextBox2.Text <> "" And IsDate(MaskedTextBox1.Text) And IsDate(MaskedTextBox2.Text) And TextBox_PI_Limit.Text <> "" Then
            bReturn = True
        Else
            bReturn = False
        End If
        Return bReturn

    End Function
    Private Sub TextBox1_GotFocus1(sender As Object, e As EventArgs) Handles TextBox1.GotFocus
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = "Enter the name of the assessor's insurance provider."
        ' Focusing a field clears the load flag, so from the first user edit the change handlers
        ' act again.
        GV.LoadNow = 0
    End Sub

    Private Sub TextBox2_GotFocus1(sender As Object, e As EventArgs) Handles TextBox2.GotFocus
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = "Enter the assessor's insurance policy number."
        GV.LoadNow = 0
    End Sub

    Private Sub MaskedTextBox3_GotFocus(sender As Object, e As EventArgs) Handles TextBox_PI_Limit.GotFocus
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = "Enter the upper limit of the professional indemnity cover in GBP."
        GV.LoadNow = 0
    End Sub

    Private Sub CheckForINSDetails(sender As Object, e As EventArgs) Handles TextBox2.TextChanged, TextBox1.TextChanged, MaskedTextBox1.TextChanged, MaskedTextBox2.TextChanged, TextBox_PI_Limit.TextChanged
        ' This handler fires on every keystroke in the five insurance fields. It is ignored while
        ' LoadNow is non-zero, so programmatic fills during a load do not change slot 5.
        If GV.LoadNow = 0 Then
            If CheckINSDetails() = True Then
                'All data correctly completed
                control_count(5) = True
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.Text = ""
            Else
                'Data not completed
                Label_Comment.ForeColor = Color.Black
                Label_Comment.Text = "If the Assessor had professional indemnity insurance the following information must be specified."
                control_count(5) = False
                Enable_Controls_Pg1(control_count, False)

            End If
        End If
    End Sub
    Public Sub GetInitialPageSettings()
        'load global varables from settings object
        ActiveFile.EAName = My.Settings.AssessorName
        ActiveFile.TradingName = My.Settings.TradingName
        ActiveFile.TradingAddress = My.Settings.TradingAddress
        ActiveFile.AccreditationSchemeName = My.Settings.AccreditingBody
        ActiveFile.CertificateNumber = My.Settings.AssessorNumber

        'Get insurance settings
        ActiveFile.InsuranceGiven = My.Settings.Insurance
        ActiveFile.INSInsurer = My.Settings.InsurerName
        ActiveFile.INSPolicyNo = My.Settings.InsurerNo
        Try
            ' Saved dates at Date.MinValue are treated as unset, and the file keeps its existing
            ' value.
            If My.Settings.InsuranceStart > Date.MinValue Then
                ActiveFile.INSEffective = My.Settings.InsuranceStart
            End If
        Catch ex As Exception
            ActiveFile.INSEffective = CDate("00/00/0000")
        End Try
        Try
            If My.Settings.InsuranceEnd > Date.MinValue Then
                ActiveFile.INSExpiry = My.Settings.InsuranceEnd
            End If
        Catch ex As Exception
            ActiveFile.INSExpiry = CDate("00/00/0000")
        End Try
        ActiveFile.INSPILimit = My.Settings.InsurancePI
        ActiveFile.ActivationCodeEnabled = My.Settings.ActivationCodeEnabled

        'Get default country details
        ActiveFile.CountryAnalysis = My.Settings.SelectedRegistryCode
        If My.Settings.SelectedCountry = "" Then
            ' With no saved country, the code takes whatever value the country list currently has
            ' selected.
            ActiveFile.CountryCode = ComboBox_Country.SelectedValue 'Assume default is English
        Else
            ActiveFile.CountryCode = My.Settings.SelectedCountry
        End If
    End Sub

    Public Sub UploadInitialPageSettings()
        'save global varables to settings object
        My.Settings.AssessorName = ActiveFile.EAName
        My.Settings.TradingName = ActiveFile.TradingName
        My.Settings.TradingAddress = ActiveFile.TradingAddress
        My.Settings.AccreditingBody = ActiveFile.AccreditationSchemeName
        My.Settings.AssessorNumber = ActiveFile.CertificateNumber

        'Save insurance settings
        My.Settings.Insurance = ActiveFile.InsuranceGiven
        My.Settings.InsurerName = ActiveFile.INSInsurer
        My.Settings.InsurerNo = ActiveFile.INSPolicyNo
        My.Settings.InsuranceStart = ActiveFile.INSEffective.GetValueOrDefault(Date.MinValue)
        My.Settings.InsuranceEnd = ActiveFile.INSExpiry.GetValueOrDefault(Date.MinValue)
        My.Settings.InsurancePI = ActiveFile.INSPILimit.GetValueOrDefault(0)

        'Save default country details
        My.Settings.SelectedRegistryCode = ActiveFile.CountryAnalysis
        My.Settings.SelectedCountry = ActiveFile.CountryCode
    End Sub

    Public Overrides Sub UpdateData()
        'Set initial information details on screen
        'Do not persist control_count

        GetInitialPageSettings()

        'change program defaults to ActiveFile values - should only occur if loading a file
        'In the correct file you need to make sure if the values are known (not blank) to set the selected value based on the global variables
        control_count(0) = True
        control_count(1) = True
        control_count(2) = True
        control_count(3) = True
        For j = 4 To control_count.Length - 1
            control_count(j) = False
        Next

        If ActiveFile.CountryAnalysis <> "" Then
            ' SelectedValue below is applied after SelectedItem, so a stored country code takes
            ' precedence.
            ComboBox_Country.SelectedItem = ActiveFile.CountryAnalysis
        End If
        If ActiveFile.CountryCode <> "" Then
            ComboBox_Country.SelectedValue = ActiveFile.CountryCode
        End If
        If ActiveFile.EAName <> "" Then
            TextBox_EA_Name.Text = ActiveFile.EAName
        End If
        If ActiveFile.TradingName <> "" Then
            TextBox_EA_Trading_Name.Text = ActiveFile.TradingName
        End If
        If ActiveFile.TradingAddress <> "" Then
            TextBox_EA_Trading_Address.Text = ActiveFile.TradingAddress
        End If
        If ActiveFile.AccreditationSchemeName <> "" Then
            TextBox_Scheme.Text = ActiveFile.AccreditationSchemeName
        End If
        If ActiveFile.CertificateNumber <> "" Then
            MaskedTextBox_EAnumber.Text = ActiveFile.CertificateNumber
        End If

        'Any updates that depend on an ARCheck or DECStatus
        ' We are currently in an update DEC but there is no data
        If ActiveFile.DECRPDNum > -1 AndAlso ActiveFile.DECRPDNum < 8 Then
            ' DECRPDNum 1 to 7 selects index 0 to 6. A value of 0 sets index -1, which clears the
            ' selection.
            ComboBox_Related_Disclosure.SelectedIndex = ActiveFile.DECRPDNum - 1
        End If

        ' The assessor slot needs either an AR check or a related disclosure, plus every assessor
        ' field filled and a certificate number in a valid format.
        If (ActiveFile.ARCheck = True Or ComboBox_Related_Disclosure.SelectedIndex > -1) AndAlso TextBox_EA_Name.Text <> "" AndAlso TextBox_EA_Trading_Name.Text <> "" AndAlso TextBox_EA_Trading_Address.Text <> "" AndAlso TextBox_Scheme.Text <> "" AndAlso ActiveFile.CheckAssessorNumberFormat(ActiveFile.CertificateNumber) Then
            control_count(4) = True
        Else
            control_count(4) = False
        End If

        'Insurance was given or not given
        If ActiveFile.InsuranceGiven Then

            ' When LoadNow is 0 and the box was unchecked, this raises CheckedChanged, which fills
            ' the boxes. The lines below then overwrite them with the stored values, including
            ' MinValue dates that the handler skips.
            CheckBox1.Checked = True 'Set the checkbox first to trigger everything

            'Set the correct insurance data back into the boxes
            'Insurance data for each setting is set to the stored value if known
            TextBox1.Text = ActiveFile.INSInsurer
            TextBox2.Text = ActiveFile.INSPolicyNo
            If ActiveFile.INSEffective.HasValue Then
                MaskedTextBox1.Text = ActiveFile.INSEffective.Value
            End If
            If ActiveFile.INSExpiry.HasValue Then
                MaskedTextBox2.Text = ActiveFile.INSExpiry.Value
            End If
            If ActiveFile.INSPILimit.HasValue Then
                TextBox_PI_Limit.Text = ActiveFile.INSPILimit.Value
            End If

            If ActiveFile.INSInsurer <> "" Or ActiveFile.INSPolicyNo <> "" Or ActiveFile.INSEffective.HasValue Or ActiveFile.INSExpiry.HasValue Or ActiveFile.INSPILimit.HasValue Then
                'Do not run any checks on the dates here, just return them as they were entered.

                CheckBox1.Checked = True 'whether set already or not
                CheckBox1.Enabled = True
                ' This can only clear slot 5. A True value must come from the CheckedChanged
                ' handler.
                If CheckINSDetails() = False Then
                    control_count(5) = False 'Cannot continue
                End If
            Else
                CheckBox1.Checked = False
                ' The box stays usable only when a related disclosure of 1 to 7 is stored.
                If ActiveFile.DECRPDNum > 0 AndAlso ActiveFile.DECRPDNum < 8 Then
                    CheckBox1.Enabled = True
                Else
                    CheckBox1.Enabled = False
                End If

            End If
        Else
            CheckBox1.Checked = False   'Clear insurance details if not set for this file
        End If


        If ActiveFile.Occupier <> "" Then
            TextBox_Occupier.Text = ActiveFile.Occupier
            control_count(6) = True
        End If
        If ActiveFile.Address(0) <> "" Then
            control_count(7) = True
        End If
        TextBox_Address_Line1.Text = ActiveFile.Address(0)
        TextBox_Address_Line2.Text = ActiveFile.Address(1)
        TextBox_Address_Line3.Text = ActiveFile.Address(2)
        TextBox_Address_Line4.Text = ActiveFile.Address(3)

        If ActiveFile.Address(0) <> "" Or ActiveFile.Address(1) <> "" Or ActiveFile.Address(2) <> "" Or ActiveFile.Address(3) <> "" Then
            control_count(7) = True 'Address stored so skip page
        End If

        'Add values if they exists
        If ActiveFile.Address(4) <> "" Then
            TextBox_Address_PostTown.Text = ActiveFile.Address(4)
            control_count(8) = True
        End If
        If ActiveFile.Address(5) <> "" Then
            MaskedTextBox_PostCode.Text = ActiveFile.Address(5)
            ' The validating handler is called with Nothing for both arguments, so it must not use
            ' sender or e.
            MaskedTextBox_PostCode_Validating(Nothing, Nothing)
            ' A True result from CheckPostCode leaves slot 9 False, which keeps the next step
            ' disabled.
            If CheckPostCode() = True Then
                control_count(9) = False 'Post code not verified, disable NEXT button
            Else
                control_count(9) = True
            End If

        End If

        If ActiveFile.UPRN <> "" Then
            MaskedTextBox_UPRN.Text = ActiveFile.UPRN
            control_count(10) = True
        End If

        'Any updates that depend on an ARCheck or DECStatus
        ' We are currently in an update DEC but there is no data
        If ActiveFile.DECTransactionTypeNum > 0 AndAlso ActiveFile.DECTransactionTypeNum < 7 Then
            ComboBox_Transaction_Type.SelectedIndex = ActiveFile.DECTransactionTypeNum - 1
            If ComboBox_Transaction_Type.SelectedIndex > -1 Then
                control_count(10) = True
                control_count(11) = True
            End If
        End If

        If ActiveFile.BuildingEnvironment <> "" Then
            ComboBox_Internal_Environment.SelectedItem = ActiveFile.BuildingEnvironment
            control_count(12) = True
        End If

        If ActiveFile.HVACSystem <> "" Then
            ComboBox_HVAC_System.SelectedItem = ActiveFile.HVACSystem
            control_count(13) = True
            ' "Other" counts as complete only when the description text is stored as well.
            If ActiveFile.HVACSystem = "Other" And ActiveFile.OtherHVACSystem <> "" Then
                control_count(14) = True
                TextBox_Other_HVAC.Text = ActiveFile.OtherHVACSystem
            End If
        End If

        If ActiveFile.DECCheck = True Then

            ' has data been declared previously, if not this entry will fail, if it has been declared set the start date to blank or previous data
            If ActiveFile.MainHeatingFuel IsNot Nothing Then
                ComboBox_Main_Heat_Fuel.SelectedItem = ActiveFile.MainHeatingFuel
                control_count(15) = True
            End If

            ' In Visual Basic, Nothing compares equal to "", so a missing fuel skips both date
            ' lookups.
            If ActiveFile.MainHeatingFuel <> "" Then
                ' The fuel date arrays are indexed by the combo position, so their order must
                ' match the order of the combo items.
                If ComboBox_Main_Heat_Fuel.SelectedIndex <> -1 AndAlso ActiveFile.FuelStartDate(ComboBox_Main_Heat_Fuel.SelectedIndex).HasValue Then
                    MaskedTextBox_Main_Heating_Start.Text = ActiveFile.FuelStartDate(ComboBox_Main_Heat_Fuel.SelectedIndex).Value
                    Button_SetMainHeating_End.Enabled = True
                    control_count(16) = True
                End If
            End If
            If ActiveFile.MainHeatingFuel <> "" Then
                If ComboBox_Main_Heat_Fuel.SelectedIndex <> -1 AndAlso ActiveFile.FuelEndDate(ComboBox_Main_Heat_Fuel.SelectedIndex).HasValue Then
                    MaskedTextBox_Main_Heating_End.Text = ActiveFile.FuelEndDate(ComboBox_Main_Heat_Fuel.SelectedIndex).Value
                    ComboBox_Assessment_Period_Alignment.Enabled = True
                    control_count(17) = True
                End If
            End If
            If ActiveFile.AssessmentPeriodAlignment <> "" Then
                ComboBox_Assessment_Period_Alignment.SelectedItem = ActiveFile.AssessmentPeriodAlignment
                control_count(18) = True
            End If

            ' The assessment dates are worked out before they are refreshed on screen.
            SetAssessmentDates()
            'Display data
            RefreshAssessmentDates()

            If ActiveFile.NominatedDate(0).HasValue Then
                MaskedTextBox_Nominated_Date.Text = ActiveFile.NominatedDate(0).Value
                control_count(19) = True 'All known values exist so move on
            Else
                control_count(19) = False 'not true
            End If
            If ActiveFile.InspectionDate.HasValue Then
                MaskedTextBox_Inspection_Date.Text = ActiveFile.InspectionDate.Value
                control_count(20) = True 'All known values exist so move on
            Else
                control_count(20) = False
            End If

            prevDECStatus = ActiveFile.DECStatus.Value
            ' Status 2 selects the AR-only option. For any other status, the 95 percent checkbox
            ' is restored instead.
            If ActiveFile.DECStatus = 2 Then
                rbTypeAROnly.Checked = True
            Else
                chkNinetyFivePercent.Checked = ActiveFile.OutputEnabled_NinetyFiveStatement
            End If
            If ActiveFile.PreviousAssetRating.HasValue Then
                TextBox_EPC.Text = ActiveFile.PreviousAssetRating.Value
            End If
            control_count(21) = True 'EPC entry is optional so no effect
            ' The EPC slot is False only in AR-only mode with no previous rating entered.
            If rbTypeAROnly.Checked And TextBox_EPC.Text = "" Then
                control_count(21) = False
            End If

        End If
        If ActiveFile.ARCheck = True And ActiveFile.DECCheck = False Then
            ' This removes whatever page is at index 2, and any later pages shift down one index.
            TabControl1.Controls.Remove(TabControl1.TabPages(2)) ' not allowed to enter DECs if not a DEC file
        End If

        Select Case GV.LoadNow
            ' LoadNow is cleared only around this call and then restored to 1, so the page's
            ' change handlers still see a load in progress afterwards.
            Case 1
                GV.LoadNow = 0
                Enable_Controls_Pg1(control_count, False) 'Enable all controls
                GV.LoadNow = 1
        End Select

    End Sub



End Class
