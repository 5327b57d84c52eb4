' Drives the assessment-period part of the first page: it takes dates from the calendar popup and
' the masked date boxes, checks them, and derives the 365-day assessment period from the main
' heating fuel period. Each completed step sets its flag in control_count, and Enable_Controls_Pg1
' turns those flags into a progressive enable/disable of the page's controls, saving data once
' every required step is done. When the alignment changes, the order is SetAssessmentDates, then
' Check_DD_Available against the degree-day range, then a check of the nominated date against the
' new end date. Handlers return early while GV.LoadNow is non-zero, so values filled in during
' loading skip this validation.
Partial Public Class Initial
    Inherits MyForm



    ''' <summary>
    ''' Only StartDate is used; EndDate is ignored. On cancel the popup just hides and the target
    ''' box keeps its text.
    ''' </summary>
    Private Sub CalPopUP_DateSelected(ByVal MTB As MaskedTextBox, StartDate As Date, EndDate As Date, Cancelled As Boolean) Handles CalPopUP.DateSelected
        If Cancelled Then
            CalPopUP.Visible = False
            Exit Sub
        End If

        ' The target box is emptied first, so on any rejection below it stays blank. On
        ' acceptance, writing its text raises that box's TextChanged handler, which for the
        ' nominated and inspection dates runs its own checks.
        MTB.Text = ""

        'First validate against very limited input test ... Need to validate the Assessment Period against available Degree Day Data 

        If (StartDate > Date.Now() And (MTB.Name.ToString() <> MaskedTextBox_Nominated_Date.Name.ToString()) And (MTB.Name.ToString() <> "MaskedTextBox1") And (MTB.Name.ToString() <> "MaskedTextBox2")) Then
            MDI.ErrorProvider1.SetError(CalPopUP, "Please enter the correct date.")
            Label_Comment.ForeColor = Color.Red
            Label_Comment.Text = "Please enter the correct date."
        ElseIf (MTB.Name.ToString() = MaskedTextBox_Nominated_Date.Name.ToString()) Then
            'nominated date no need to check against dd data.
            MTB.Text = StartDate.ToShortDateString
            CalPopUP.Visible = False
            MDI.ErrorProvider1.SetError(CalPopUP, "")
            Label_Comment.Text = ""
            Label_Comment.ForeColor = Color.Black
            ' Picking a nominated date also fills an empty inspection date with today. That
            ' assignment raises the inspection TextChanged handler, which can mark step 20 as
            ' done.
            If Not IsDate(MaskedTextBox_Inspection_Date.Text) Then
                MaskedTextBox_Inspection_Date.Text = Date.Today.ToShortDateString
                Label_Comment.Text = "Where no inspection date is specified by the user, the today's date is used as the default inspection date."
                Label_Comment.ForeColor = Color.Black
            End If
        ElseIf MTB.Name.ToString() = "MaskedTextBox2" And IsDate(MaskedTextBox1.Text) Then
            ' The date in MaskedTextBox2 may equal the date in MaskedTextBox1 but not come before
            ' it. When MaskedTextBox1 holds no date, the pick falls through to the general branch
            ' with no ordering check.
            If StartDate < CDate(MaskedTextBox1.Text) Then
                MDI.ErrorProvider1.SetError(CalPopUP, "Please enter the correct date.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Expiry date must be later than the Effective Date."
            Else
                MTB.Text = StartDate.ToShortDateString
                CalPopUP.Visible = False
                MDI.ErrorProvider1.SetError(CalPopUP, "")
                Label_Comment.Text = ""
                Label_Comment.ForeColor = Color.Black
            End If
        Else
            MTB.Text = StartDate.ToShortDateString
            CalPopUP.Visible = False
            MDI.ErrorProvider1.SetError(CalPopUP, "")
            Label_Comment.Text = ""
            Label_Comment.ForeColor = Color.Black
            ' Step-by-step unlocking: picking the heating start enables the end button, and
            ' picking the heating end enables the alignment combo. Both need the start box to
            ' already hold a date.
            If IsDate(MaskedTextBox_Main_Heating_Start.Text) Then
                If MTB.Name = MaskedTextBox_Main_Heating_Start.Name Then
                    Button_SetMainHeating_End.Enabled = True
                ElseIf MTB.Name = MaskedTextBox_Main_Heating_End.Name Then
                    ComboBox_Assessment_Period_Alignment.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub ComboBox_Assessment_Period_Alignment_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_Assessment_Period_Alignment.GotFocus
        Label_Comment.ForeColor = Color.Black
        ' Guidance is shown only while the combo has focus, and LostFocus clears it.
        Label_Comment.Text = "The 365-day DEC assessment period needs to be aligned on the start or end" + " date of the main heating fuel measurement period." + vbCrLf + "When aligning the DEC assessment" + " period, energy assessors should be mindful that measurement periods for other fuels used" + vbCrLf + "in the building will need to be within set tolerances of the DEC assessment period."
    End Sub

    Private Sub ComboBox_Assessment_Period_Alignment_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_Assessment_Period_Alignment.LostFocus
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = ""
    End Sub

    ''' <summary>
    ''' Works only when both heating boxes hold dates. Index 0 anchors the period on the heating
    ''' start: start 01/01/2019 gives end 01/01/2020, since 2019 has 365 days. Any other index
    ''' anchors on the heating end: end 01/01/2020 gives start 01/01/2019. The heating end date is
    ''' ignored in the first case, and the heating start in the second, apart from the IsDate
    ''' guards.
    ''' </summary>
    Private Sub SetAssessmentDates()

        If IsDate(MaskedTextBox_Main_Heating_Start.Text) And IsDate(MaskedTextBox_Main_Heating_End.Text) Then
            If ComboBox_Assessment_Period_Alignment.SelectedIndex = 0 Then 'Assessment starts with 'Main Heating Start'
                If IsDate(MaskedTextBox_Main_Heating_Start.Text) Then
                    ActiveFile.AssessmentStartDate = CDate(MaskedTextBox_Main_Heating_Start.Text)
                End If
                If IsDate(MaskedTextBox_Main_Heating_End.Text) Then
                    ActiveFile.AssessmentEndDate = DateAdd(DateInterval.Day, 365, CDate(MaskedTextBox_Main_Heating_Start.Text))
                End If
            Else
                'Assessment ends with 'Main Heating End'
                If IsDate(MaskedTextBox_Main_Heating_Start.Text) Then
                    ActiveFile.AssessmentStartDate = DateAdd(DateInterval.Day, -365, CDate(MaskedTextBox_Main_Heating_End.Text))
                End If
                If IsDate(MaskedTextBox_Main_Heating_End.Text) Then
                    ActiveFile.AssessmentEndDate = CDate(MaskedTextBox_Main_Heating_End.Text)
                End If
            End If
        End If
    End Sub

    Private Sub ComboBox_Assessment_Period_Alignment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Assessment_Period_Alignment.SelectedIndexChanged

        ' Skipped while a file is being loaded, so restoring the saved alignment does not re-run
        ' validation or prompts.
        If GV.LoadNow <> 0 Then Exit Sub

        Button_Set_Nominated_Date.Enabled = True

        ' Must run before Check_DD_Available, which reads AssessmentStartDate.Value and
        ' AssessmentEndDate.Value.
        SetAssessmentDates()

        ' When degree-day data does not cover the period, step 18 is marked incomplete, and
        ' Check_DD_Available has already blanked the heating dates, the alignment and the
        ' nominated date.
        Check_DD_Available()
        If DD_Available = False Then
            control_count(18) = False
            Enable_Controls_Pg1(control_count, False)
        End If

        ' An already entered nominated date must lie from the new assessment end up to three
        ' months after it. With end 01/01/2020, 01/04/2020 is kept and 02/04/2020 is cleared.
        ' Clearing it raises the nominated TextChanged handler, which then marks step 19
        ' incomplete.
        If IsDate(MaskedTextBox_Nominated_Date.Text) Then
            If CDate(MaskedTextBox_Nominated_Date.Text) > DateAddWithNullCheck(DateInterval.Month, 3, ActiveFile.AssessmentEndDate) Then
                MsgBox("Nominated date should not be more than 3 months after the end of the assessment period.", MsgBoxStyle.Critical, "Data Exception")
                MaskedTextBox_Nominated_Date.Text = "  /  /"
            ElseIf CDate(MaskedTextBox_Nominated_Date.Text) < ActiveFile.AssessmentEndDate Then
                MsgBox("Nominated date should not be before the end of the assessment period.", MsgBoxStyle.Critical, "Data Exception")
                MaskedTextBox_Nominated_Date.Text = "  /  /"
            Else
                Label_Comment.ForeColor = Color.Black
                Label_Comment.Text = ""
            End If
        End If
        RefreshAssessmentDates()

        control_count(18) = True

        Enable_Controls_Pg1(control_count, False)

        GV.LoadNow = 0

    End Sub


    ''' <summary>
    ''' Step 19 counts as complete only for a full 10-character date that converts.
    ''' </summary>
    Public Sub MaskedTextBox_Nominated_Date_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox_Nominated_Date.TextChanged
        If GV.LoadNow <> 0 Then Exit Sub
        If IsDate(MaskedTextBox_Nominated_Date.Text) = False Then
            control_count(19) = False
            Enable_Controls_Pg1(control_count, False)
        Else
            Try
                ' Only a fully typed mask (10 characters) is checked. A text that IsDate accepts
                ' but CDate cannot convert ends in the Catch, which clears step 19 and reports it.
                If MaskedTextBox_Nominated_Date.Text.Length = "10" And IsDate(CDate(MaskedTextBox_Nominated_Date.Text)) Then
                    Label_Comment.ForeColor = Color.Black
                    control_count(19) = True
                    Enable_Controls_Pg1(control_count, False)
                    ' Same window as in the alignment handler: end date up to end plus three
                    ' months. A date inside it then triggers the fuel-period check against the
                    ' main heating dates.
                    If CDate(MaskedTextBox_Nominated_Date.Text) > DateAddWithNullCheck(DateInterval.Month, 3, ActiveFile.AssessmentEndDate) Then
                        MsgBox("Nominated date should not be more than 3 months after the end of the assessment period.", MsgBoxStyle.Critical, "Data Exception")
                        MaskedTextBox_Nominated_Date.Text = "  /  /"
                    ElseIf CDate(MaskedTextBox_Nominated_Date.Text) < ActiveFile.AssessmentEndDate Then
                        MsgBox("Nominated date should not be before the end of the assessment period.", MsgBoxStyle.Critical, "Data Exception")
                        MaskedTextBox_Nominated_Date.Text = "  /  /"
                    Else
                        Label_Comment.ForeColor = Color.Black
                        Label_Comment.Text = ""
                        ' This can ask the user to clear all entered energy data, or restore the
                        ' earlier heating dates and alignment.
                        CheckFuelDataAlignment(MaskedTextBox_Main_Heating_Start.Text, MaskedTextBox_Main_Heating_End.Text)
                    End If
                End If

            Catch ex As Exception
                control_count(19) = False
                Enable_Controls_Pg1(control_count, False)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Data Exception")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Marks step 20 complete for a full 10-character date. A date later than now is reported and
    ''' blanked, and blanking re-raises this handler, which clears step 20 again. Conversion errors
    ''' are swallowed without changing the step flag.
    ''' </summary>
    Public Sub MaskedTextBox_Inspection_Date_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox_Inspection_Date.TextChanged
        If GV.LoadNow <> 0 Then Exit Sub
        If IsDate(MaskedTextBox_Inspection_Date.Text) = False Then
            control_count(20) = False
            Enable_Controls_Pg1(control_count, False)
        Else
            Try
                If MaskedTextBox_Inspection_Date.Text.Length = "10" And IsDate(CDate(MaskedTextBox_Inspection_Date.Text)) Then
                    Label_Comment.ForeColor = Color.Black
                    control_count(20) = True
                    Enable_Controls_Pg1(control_count, False)
                    If CDate(MaskedTextBox_Inspection_Date.Text) > Date.Now Then
                        MsgBox("Inspection date should not be in the future.", MsgBoxStyle.Critical, "Data Exception")
                        MaskedTextBox_Inspection_Date.Text = "  /  /"
                    End If
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The parameters are date strings, and CDate throws if either is not a date. The result is
    ''' True only when a mismatch was found and the user chose OK to delete the energy data. It is
    ''' False when there was no mismatch or when the user cancelled.
    ''' </summary>
    Public Function CheckFuelDataAlignment(ByVal tempAssStart As String, ByVal tempAssEnd As String)
        Dim IdealFuelDiff, Daysdiff As Integer
        Dim WarnUser As Boolean
        Dim ForType As Integer = 0
        Dim MaxDaysDiff As Integer
        WarnUser = False

        'For Loop added to loop through all 12-slots incase end of FuelX is taken into account.
        For ForType = 0 To 11
            ' Only slots that have a start, an end and a consumption are compared. Partly filled
            ' slots never cause a warning.
            If ActiveFile.FuelStartDate(ForType) IsNot Nothing And ActiveFile.FuelEndDate(ForType) IsNot Nothing And ActiveFile.FuelConsumption(ForType) IsNot Nothing Then
                IdealFuelDiff = 31
                ' The gap for a slot is the larger of its start-date offset and its end-date
                ' offset, in whole days. Example: fuel 01/01/2019–31/12/2019 against a period
                ' starting 15/02/2019 gives a start gap of 45. That is over 31, so the warning is
                ' raised.
                MaxDaysDiff = CInt(Math.Max(Math.Abs(DateDiff(DateInterval.Day, ActiveFile.FuelStartDate(ForType).Value, CDate(tempAssStart))), Math.Abs(DateDiff(DateInterval.Day, ActiveFile.FuelEndDate(ForType).Value, CDate(tempAssEnd)))))
                If MaxDaysDiff > 31 And Daysdiff <= IdealFuelDiff Then
                    WarnUser = True
                End If
            End If
        Next
        'Warn user and clean all data if even one fuel year data mismatches with new assessment period start and end.

        If WarnUser Then
            Dim answer As MsgBoxResult = MsgBox("Data Quality Warning!" + vbLf + "Changing the Assessment Period dates causes an invalid measurement period for some or all of the previously entered energy data." + vbLf + "Clicking 'OK' will delete all previously entered energy data.", MsgBoxStyle.OkCancel, "Critical Data Warning")
            If answer = MsgBoxResult.Ok Then
                'clear arrays using Array.Clear(name_of_array, 0, no_of_elements_in_array)
                Array.Clear(ActiveFile.FuelConsumption, 0, 12)
                Array.Clear(ActiveFile.FuelStartDate, 0, 12)
                Array.Clear(ActiveFile.FuelEndDate, 0, 12)
                Array.Clear(ActiveFile.FuelEstimate, 0, 12)

                Array.Clear(ActiveFile.Sp1Consumption, 0, 12)
                Array.Clear(ActiveFile.Sp1StartDate, 0, 12)
                Array.Clear(ActiveFile.Sp1EndDate, 0, 12)
                Array.Clear(ActiveFile.Sp1Estimate, 0, 12)

                Array.Clear(ActiveFile.Sp2Consumption, 0, 12)
                Array.Clear(ActiveFile.Sp2StartDate, 0, 12)
                Array.Clear(ActiveFile.Sp2EndDate, 0, 12)
                Array.Clear(ActiveFile.Sp2Estimate, 0, 12)

                Array.Clear(ActiveFile.Sp3Consumption, 0, 12)
                Array.Clear(ActiveFile.Sp3StartDate, 0, 12)
                Array.Clear(ActiveFile.Sp3EndDate, 0, 12)
                Array.Clear(ActiveFile.Sp3Estimate, 0, 12)

                Array.Clear(ActiveFile.Sp4Consumption, 0, 12)
                Array.Clear(ActiveFile.Sp4StartDate, 0, 12)
                Array.Clear(ActiveFile.Sp4EndDate, 0, 12)
                Array.Clear(ActiveFile.Sp4Estimate, 0, 12)

                Array.Clear(ActiveFile.Sp5Consumption, 0, 12)
                Array.Clear(ActiveFile.Sp5StartDate, 0, 12)
                Array.Clear(ActiveFile.Sp5EndDate, 0, 12)
                Array.Clear(ActiveFile.Sp5Estimate, 0, 12)

                'Specials
                ActiveFile.SpecialsFloorArea(0) = Decimal.Zero
                ActiveFile.SpecialsFloorArea(1) = Decimal.Zero
                ActiveFile.SpecialsFloorArea(2) = Decimal.Zero
                ActiveFile.SpecialsFloorArea(3) = Decimal.Zero
                ActiveFile.SpecialsFloorArea(4) = Decimal.Zero
                ActiveFile.ThermalConsumption = Nothing
                ActiveFile.ThermalStartDate = Nothing
                ActiveFile.ThermalEndDate = Nothing
                ActiveFile.ThermalEstimate = 0
                ActiveFile.ElectricHeatingMetered = False


                ActiveFile.OtherName = "Other"
                ActiveFile.OSRName = Nothing
                ActiveFile.OSRGeneration = Nothing
                ActiveFile.OSRStartDate = Nothing
                ActiveFile.OSREndDate = Nothing

            Else
                'Return appropriate value after user cancels clearning of fuel start, end and consumptions.
                RemoveHandler MaskedTextBox_Main_Heating_Start.TextChanged, AddressOf MaskedTextBox_Main_Heating_Start_TextChanged
                RemoveHandler MaskedTextBox_Main_Heating_End.TextChanged, AddressOf MaskedTextBox_Main_Heating_End_TextChanged
                RemoveHandler MaskedTextBox_Nominated_Date.TextChanged, AddressOf MaskedTextBox_Nominated_Date_TextChanged
                ' The heating dates are restored from the slot of the selected main heating fuel.
                MaskedTextBox_Main_Heating_Start.Text = ActiveFile.FuelStartDate(ComboBox_Main_Heat_Fuel.SelectedIndex)
                MaskedTextBox_Main_Heating_End.Text = ActiveFile.FuelEndDate(ComboBox_Main_Heat_Fuel.SelectedIndex)
                ComboBox_Assessment_Period_Alignment.SelectedItem = ActiveFile.AssessmentPeriodAlignment
                MaskedTextBox_Nominated_Date.Text = ActiveFile.NominatedDate(0)
                Dim tempFuelDiff As Integer = 0
                ' This measures how far the restored heating end is from exactly 365 days after
                ' its start. Example: start 01/01/2019 and end 15/02/2020 give |01/01/2020 −
                ' 15/02/2020| = 45 days.
                tempFuelDiff = CInt(Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, CDate(MaskedTextBox_Main_Heating_Start.Text)), CDate(MaskedTextBox_Main_Heating_End.Text))))
                If ComboBox_Main_Heat_Fuel.SelectedIndex = 0 Then
                    IdealFuelDiff = 31
                Else
                    IdealFuelDiff = 31
                End If
                ' DECStatus becomes 1 only when that difference exceeds 31 days. Differences from
                ' 0 to 31 leave it at 0.
                ActiveFile.DECStatus = 0
                If tempFuelDiff <= IdealFuelDiff And tempFuelDiff > 7 Then '1 week LEQ diff LEQ 31 days
                ElseIf tempFuelDiff > IdealFuelDiff Then
                    ActiveFile.DECStatus = 1
                Else
                    'Do nothing
                End If

                AddHandler MaskedTextBox_Main_Heating_Start.TextChanged, AddressOf MaskedTextBox_Main_Heating_Start_TextChanged
                AddHandler MaskedTextBox_Main_Heating_End.TextChanged, AddressOf MaskedTextBox_Main_Heating_End_TextChanged
                AddHandler MaskedTextBox_Nominated_Date.TextChanged, AddressOf MaskedTextBox_Nominated_Date_TextChanged
                ' WarnUser was True here, so flipping it makes the function return False after a
                ' cancel.
                WarnUser = Not WarnUser
            End If
        End If

        Return WarnUser
    End Function

    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        ' The next page depends on whether the file is a DEC assessment.
        If ActiveFile.DECCheck Then
            ORC_MDI_Pages.MDIChangePage("E2i1")
        Else
            ORC_MDI_Pages.MDIChangePage("E3i1")
        End If
    End Sub

    ''' <summary>
    ''' control_count is an array, so the forced True values written here change the caller's array
    ''' as well. Each index is one page step, in order. The loop enables every step up to and
    ''' including the first incomplete one and disables all later steps. Example: flags T,T,F,T give
    ''' states T,T,T,F.
    ''' </summary>
    Public Sub Enable_Controls_Pg1(control_count() As Boolean, Optional forceMenu As Boolean = False)
        Dim controlstate(control_count.Length - 1) As Boolean
        Dim can_update As Boolean
        ' Step 5 also counts as done for AR-only files, and step 11 does too, so they never block
        ' the steps after them.
        If ActiveFile.InsuranceGiven = False Then control_count(5) = True    'disable the customer if no insurance details given and if its a Ar ONLY
        If ActiveFile.DECCheck = False And ActiveFile.ARCheck = True Then   'if AR only, disable trans and controlled and insurance and the landlord enew ctrl.
            control_count(5) = True
            control_count(11) = True
        End If

        For n As Integer = 0 To control_count.Length - 1
            If control_count(n) = True Then
                controlstate(n) = control_count(n)
            Else
                controlstate(n) = True
                For m As Integer = n + 1 To control_count.Length - 1
                    controlstate(m) = False
                Next
                Exit For
            End If
        Next
        'Disable DEC EPCs as they are individually attached to a single DEC assessment. AR EPCs are not actively attached.
        If (ActiveFile.DECCheck = True) Then ComboBox_Related_Disclosure.Enabled = controlstate(4)
        'control_count(4) in TabPage1
        CheckBox1.Enabled = controlstate(5)
        If controlstate(5) = True Then
            ' GroupBox4 follows CheckBox1, but only while step 5 is enabled. Otherwise it keeps
            ' its previous state.
            If CheckBox1.Checked = True Then GroupBox4.Enabled = True Else GroupBox4.Enabled = False
        End If
        TabPage2.Enabled = controlstate(6)
        TextBox_Occupier.Enabled = controlstate(6)
        TextBox_Address_Line1.Enabled = controlstate(7)
        TextBox_Address_Line2.Enabled = controlstate(7)
        TextBox_Address_Line3.Enabled = controlstate(7)
        TextBox_Address_Line4.Enabled = controlstate(7)
        TextBox_Address_PostTown.Enabled = controlstate(8)
        MaskedTextBox_PostCode.Enabled = controlstate(9)
        MaskedTextBox_UPRN.Enabled = controlstate(10)
        'control_count(11) in TabPage1
        If (ActiveFile.DECCheck = True) Then ComboBox_Transaction_Type.Enabled = controlstate(11)
        ComboBox_Internal_Environment.Enabled = controlstate(12)
        ' For AR-only files the page ends at step 13. Next is enabled and every later state is
        ' forced off, so the fuel, heating-date, alignment and date controls stay disabled.
        If controlstate(13) Then
            'If ArOnly then..
            If ActiveFile.DECCheck = False And ActiveFile.ARCheck = True Then   'if AR only, jump to next page after Internal Environment selection.
                'enable the next button and disable the other page 1 controls
                Button_Next.Enabled = True
                ComboBox_HVAC_System.Enabled = False
                For ctr = 14 To control_count.Length - 1
                    controlstate(ctr) = False
                Next
            Else
                'control_count(13) in TabPage1
                ComboBox_HVAC_System.Enabled = controlstate(13)
            End If
        Else
            ComboBox_HVAC_System.Enabled = controlstate(13)
        End If
        ComboBox_Main_Heat_Fuel.Enabled = controlstate(15)
        Button_SetMainHeating_Start.Enabled = controlstate(16)
        Button_SetMainHeating_End.Enabled = controlstate(17)

        ComboBox_Assessment_Period_Alignment.Enabled = controlstate(18)
        Button_Set_Nominated_Date.Enabled = controlstate(19)
        Button_Set_Inspection_Date.Enabled = controlstate(20)

        can_update = True

        ' Saving requires steps 0–12 for AR-only files and every step otherwise. When the steps
        ' are complete, DataUpload runs even during loading, but REvent is raised only when not
        ' loading. forceMenu only changes its third argument.
        If ActiveFile.DECCheck = False And ActiveFile.ARCheck = True Then   'if AR only, only the controls up to Internal Environment are required.
            For n = 0 To 12
                If control_count(n) = False Then can_update = False
            Next
        Else
            For n = 0 To control_count.Length - 1
                If control_count(n) = False Then can_update = False
            Next
        End If
        If can_update = True Then
            DataUpload(False)
            If GV.LoadNow = 0 Then
                If Not forceMenu Then
                    REvent(True, False, False)
                Else
                    REvent(True, False, True)
                End If
            End If
            Button_Next.Enabled = True
        Else
            If GV.LoadNow = 0 Then
                REvent(False, False, False)
            End If
            Button_Next.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Coverage is compared by month, not by day. A start in the same year and month as DDStartDate
    ''' passes, and so does an end in the same year and month as DDEndDate. When both are missing,
    ''' only the message about the end month is shown.
    ''' </summary>
    Private Sub Check_DD_Available()
        Dim SDateMatch, EDateMatch As Boolean

        SDateMatch = False
        EDateMatch = False

        ' Without two heating dates the assessment dates may not be set, so the period counts as
        ' uncovered.
        If IsDate(MaskedTextBox_Main_Heating_Start.Text) = False Or IsDate(MaskedTextBox_Main_Heating_End.Text) = False Then
            DD_Available = False   'start date and end date should be a date format for the DD check against Assessment period to be triggered.
        Else
            If (ActiveFile.AssessmentStartDate.Value.Year > DDStartDate.Year) Then
                SDateMatch = True
            ElseIf (ActiveFile.AssessmentStartDate.Value.Year = DDStartDate.Year And ActiveFile.AssessmentStartDate.Value.Month >= DDStartDate.Month) Then
                SDateMatch = True
            End If

            If (ActiveFile.AssessmentEndDate.Value.Year < DDEndDate.Year) Then
                EDateMatch = True
            ElseIf (ActiveFile.AssessmentEndDate.Value.Year = DDEndDate.Year And ActiveFile.AssessmentEndDate.Value.Month <= DDEndDate.Month) Then
                EDateMatch = True
            End If


            If (EDateMatch = False) Then
                MsgBox("No Degree Day Data available on the CIPS for the Assessment end month." + vbLf + "Please update your CIPS or wait until the next CIPS release.", MsgBoxStyle.Critical, "Data Exception")
            ElseIf (SDateMatch = False) Then
                MsgBox("No Degree Day Data available on the CIPS for the Assessment start month." + vbLf + "Please select an assessment period within the CIPS period.", MsgBoxStyle.Critical, "Data Exception")
            End If
            DD_Available = SDateMatch And EDateMatch
        End If

        ' An uncovered period blanks the heating dates, the alignment and the nominated date, so
        ' the user must re-enter the period. The heating boxes are cleared before the combo, so
        ' any handler raised by the index change finds no dates.
        If (DD_Available = False) Then
            MaskedTextBox_Main_Heating_Start.Text = "  /  /"
            MaskedTextBox_Main_Heating_End.Text = "  /  /"
            ComboBox_Assessment_Period_Alignment.SelectedIndex = -1
            MaskedTextBox_Nominated_Date.Text = "  /  /"
        End If
    End Sub

End Class
