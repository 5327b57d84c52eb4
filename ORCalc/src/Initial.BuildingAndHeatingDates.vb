' Validates the first page of an assessment form as the user edits it. Each input's handler checks
' its value, stores pass or fail in its own slot of the shared control_count array and passes the
' array to Enable_Controls_Pg1, with problems shown through MDI.ErrorProvider1 and Label_Comment.
' The shared flag GV.LoadNow gates most change handlers: they validate only while it is 0, and the
' GotFocus handlers and SetCalendar set it back to 0. Date buttons open the shared CalPopUP
' through SetCalendar with a suggested date. Edits to the main heating start and end dates check
' the measurement period against 365 days, set ActiveFile.DECStatus, can fill in the assessment
' dates, and recheck the nominated date.
Imports System.Drawing.Text
Imports CustContLib
Partial Public Class Initial
    Inherits MyForm

    ''' <summary>
    ''' Restores the field's normal colour and clears the guidance label when focus leaves;
    ''' GV.LoadNow is 0 when the handler ends whichever branch runs, so later change events validate
    ''' again.
    ''' </summary>
    Private Sub MaskedTextBox_UPRN_LostFocus(sender As Object, e As EventArgs) Handles MaskedTextBox_UPRN.LostFocus
        If Not TextBox_Occupier.Enabled Then
            GV.LoadNow = 1
        End If
        MaskedTextBox_UPRN.ForeColor = Color.Black
        Label_Comment.Text = ""
        GV.LoadNow = 0
    End Sub

    ''' <summary>
    ''' Slot 10 of control_count records whether the reference number is acceptable; nothing is
    ''' checked while GV.LoadNow is nonzero.
    ''' </summary>
    Private Sub MaskedTextBox_UPRN_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox_UPRN.TextChanged
        If GV.LoadNow = 0 Then
            Label_Comment.Text = ""
            ' Only the character count is tested here, so a 9-character entry fails while any
            ' 10-character entry passes on to the numeric check.
            If MaskedTextBox_UPRN.Text.Length <> 10 Then
                control_count(10) = False
                Enable_Controls_Pg1(control_count, False)
                MDI.ErrorProvider1.SetError(MaskedTextBox_UPRN, "Please enter the 10-digit unique property reference number of the building to be assessed.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the 10-digit unique property reference number of the building to be assessed."
            ElseIf MaskedTextBox_UPRN.Text >= 2 ^ 31 - 1 Then
                control_count(10) = False
                Enable_Controls_Pg1(control_count, False)
                MDI.ErrorProvider1.SetError(MaskedTextBox_UPRN, "Please check the 10-digit unique property reference number of the building to be assessed.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please check the 10-digit unique property reference number of the building to be assessed."
            Else
                ' An empty message removes the error icon set by either failure branch above.
                MDI.ErrorProvider1.SetError(MaskedTextBox_UPRN, "")
                Label_Comment.Text = ""
                control_count(10) = True
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.ForeColor = Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the guidance prompt and sets GV.LoadNow to 0 so that typing in the occupier box is
    ''' validated by its TextChanged handler.
    ''' </summary>
    Private Sub TextBox9_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Occupier.GotFocus
        TextBox_Occupier.ForeColor = Color.Black
        Label_Comment.Text = "Enter the building occupier name."
        GV.LoadNow = 0
    End Sub

    Private Sub TextBox_Occupier_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Occupier.LostFocus
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = ""
    End Sub

    ''' <summary>
    ''' Slot 6 holds the occupier result. Only a completely empty box fails, so text made only of
    ''' spaces still counts as filled in.
    ''' </summary>
    Private Sub TextBox_Occupier_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Occupier.TextChanged
        If GV.LoadNow = 0 Then
            Label_Comment.Text = ""
            If TextBox_Occupier.Text = "" Then
                control_count(6) = False
                Enable_Controls_Pg1(control_count, False)
                MDI.ErrorProvider1.SetError(TextBox_Occupier, "Please enter the owner/occupier name.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the owner/occupier name."
            Else
                MDI.ErrorProvider1.SetError(TextBox_Occupier, "")
                Label_Comment.Text = ""
                control_count(6) = True
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.ForeColor = Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the prompt for the transaction type and sets GV.LoadNow to 0 so the selection handler
    ''' below validates.
    ''' </summary>
    Private Sub ComboBox_Transaction_Type_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_Transaction_Type.GotFocus
        TextBox_Occupier.ForeColor = Color.Black
        Label_Comment.Text = "Please select the Transaction Type for this assessment."
        GV.LoadNow = 0
    End Sub

    Private Sub ComboBox_Transaction_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Transaction_Type.SelectedIndexChanged
        If GV.LoadNow = 0 Then
            Label_Comment.Text = ""
            ' SelectedIndex is -1 when no item is selected. That is the only case that clears slot
            ' 11.
            If ComboBox_Transaction_Type.SelectedIndex = -1 Then
                control_count(11) = False
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please select the Transaction Type for this assessment."
            Else
                MDI.ErrorProvider1.SetError(ComboBox_Transaction_Type, "")
                Label_Comment.Text = ""
                control_count(11) = True
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub ComboBox_Internal_Environment_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_Internal_Environment.GotFocus
        TextBox_Occupier.ForeColor = Color.Black
        Label_Comment.Text = ""
        GV.LoadNow = 0
    End Sub

    ''' <summary>
    ''' The HVAC list is usable only once an internal environment is chosen. Slot 12 is set True
    ''' whether or not anything is selected.
    ''' </summary>
    Private Sub ComboBox_Internal_Environment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Internal_Environment.SelectedIndexChanged
        If GV.LoadNow = 0 Then
            If ComboBox_Internal_Environment.SelectedIndex <> -1 Then
                ComboBox_HVAC_System.Enabled = True
            Else
                ComboBox_HVAC_System.Enabled = False
            End If
            control_count(12) = True
            Enable_Controls_Pg1(control_count, False)
        End If
    End Sub

    ''' <summary>
    ''' This handler is not gated by GV.LoadNow. Choosing "Other" leaves slot 14 False until the
    ''' free-text details box holds text. Any other choice marks both slots 13 and 14 as satisfied.
    ''' </summary>
    Private Sub ComboBox_HVAC_System_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_HVAC_System.SelectedIndexChanged
        If ComboBox_HVAC_System.SelectedItem = "Other" Then    'Manually input the HVAC system
            control_count(13) = True
            control_count(14) = False
            Enable_Controls_Pg1(control_count, False)
            TextBox_Other_HVAC.Enabled = True
        Else
            ' This placeholder must match the string tested in TextBox_Other_HVAC_GotFocus
            ' exactly, or the placeholder will no longer be cleared on entry.
            TextBox_Other_HVAC.Text = "Enter details of 'Other' here."
            control_count(13) = True
            control_count(14) = True
            Enable_Controls_Pg1(control_count, False)
            TextBox_Other_HVAC.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Handles both focus and click. The box is emptied only while it still shows the placeholder,
    ''' so details the user has typed are never wiped.
    ''' </summary>
    Private Sub TextBox_Other_HVAC_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Other_HVAC.GotFocus, TextBox_Other_HVAC.Click
        If TextBox_Other_HVAC.Text = "Enter details of 'Other' here." Then
            TextBox_Other_HVAC.ForeColor = Color.Black
            TextBox_Other_HVAC.Text = ""
            GV.LoadNow = 0
        End If
    End Sub

    ''' <summary>
    ''' Setting the placeholder text also raises this event. It has no effect then, because
    ''' validation runs only while "Other" is the selected HVAC item.
    ''' </summary>
    Private Sub TextBox11_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Other_HVAC.TextChanged
        If ComboBox_HVAC_System.SelectedItem = "Other" Then    'If the HVAC system is "Other" then the details are required and are index 14 for control enabling
            ' An empty box fails. The placeholder text itself is non-empty, so it would pass if
            ' "Other" were selected while it is shown.
            If TextBox_Other_HVAC.Text = "" Then
                control_count(14) = False
                Enable_Controls_Pg1(control_count, False)
                MDI.ErrorProvider1.SetError(TextBox_Other_HVAC, "Please enter details of 'Other' here.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter details of 'Other' here."
            Else
                MDI.ErrorProvider1.SetError(TextBox_Other_HVAC, "")
                Label_Comment.Text = ""
                control_count(14) = True
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.ForeColor = Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when GV.LoadNow is 0 and ActiveFile.DECStatus is 0. An empty fuel disables the
    ''' heating, alignment and nominated-date inputs and the Next button. A chosen fuel enables only
    ''' the start-date button and leaves the other controls as they are.
    ''' </summary>
    Private Sub ComboBox_Main_Heat_Fuel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Main_Heat_Fuel.SelectedIndexChanged
        If GV.LoadNow = 0 Then
            If ActiveFile.DECStatus = 0 Then
                If ComboBox_Main_Heat_Fuel.Text = "" Then
                    MaskedTextBox_Main_Heating_Start.Enabled = False
                    Button_SetMainHeating_Start.Enabled = False
                    MaskedTextBox_Main_Heating_End.Enabled = False
                    Button_SetMainHeating_End.Enabled = False
                    ComboBox_Assessment_Period_Alignment.Enabled = False
                    MaskedTextBox_Nominated_Date.Enabled = False
                    Button_Set_Nominated_Date.Enabled = False
                    Button_Next.Enabled = False
                Else
                    Button_SetMainHeating_Start.Enabled = True
                End If
                control_count(15) = True
                Enable_Controls_Pg1(control_count, False)
                ' The selected fuel is copied to ActiveFile before REvent is raised. The second
                ' REvent argument is True only for "Electricity".
                ActiveFile.MainHeatingFuel = ComboBox_Main_Heat_Fuel.SelectedItem
                If ComboBox_Main_Heat_Fuel.SelectedItem = "Electricity" Then
                    REvent(m_PageValid, True, True)
                Else
                    REvent(m_PageValid, False, True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared helper for every date button: binds CalPopUP to the target box with a default date
    ''' and caption, shows it, and explains the date in Label_Comment. Setting GV.LoadNow to 0 lets
    ''' later changes to the target box pass the gate in its TextChanged handler.
    ''' </summary>
    Private Sub SetCalendar(MTB As MaskedTextBox, DefaultDate As Date, Comment As String, Caption As String)
        CalPopUP.SetCalendar(MTB, DefaultDate, Caption)
        CalPopUP.Visible = True
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = Comment
        GV.LoadNow = 0
    End Sub

    Private Sub Button_SetMainHeating_Start_Click(sender As Object, e As EventArgs) Handles Button_SetMainHeating_Start.Click
        ' The heating start defaults to one year before today, matching a 12-month measurement
        ' period that ends around now.
        Dim DefaultDate As Date = DateAdd(DateInterval.Year, -1, Date.Today)
        SetCalendar(MaskedTextBox_Main_Heating_Start, DefaultDate, "The date that defines the start of the main heating fuel measurement period.", "Heating Start")
    End Sub

    Private Sub Button_SetMainHeating_End_Click(sender As Object, e As EventArgs) Handles Button_SetMainHeating_End.Click
        Dim d As Date
        ' If a valid start date is already entered, the end defaults to one year after it.
        ' Otherwise it defaults to today.
        If IsDate(MaskedTextBox_Main_Heating_Start.Text) Then
            d = MaskedTextBox_Main_Heating_Start.Text
            d = DateAdd(DateInterval.Year, 1, d)
        Else
            d = Date.Today
        End If
        SetCalendar(MaskedTextBox_Main_Heating_End, d, "The date that defines the end of the main heating fuel measurement period.", "Heating End")
    End Sub

    Private Sub Button_Set_Nominated_Date_Click(sender As Object, e As EventArgs) Handles Button_Set_Nominated_Date.Click
        Dim d As Date
        ' The nominated date defaults to the stored assessment end date, the earliest value the
        ' heating-date handlers accept. Today is used when no end date is stored.
        If ActiveFile.AssessmentEndDate.HasValue Then
            d = ActiveFile.AssessmentEndDate.Value
        Else
            d = Date.Today
        End If
        SetCalendar(MaskedTextBox_Nominated_Date, d, "The date that defines the start of the 12 month certificate validity period." + Chr(13) + Chr(10) + "Must be within 3 months of the date that defines the end of the main heating fuel measurement period.", "Nominated Date")
    End Sub

    Private Sub Button_Set_Inspection_Date_Click(sender As Object, e As EventArgs) Handles Button_Set_Inspection_Date.Click
        Dim DefaultDate As Date, TextString As String
        DefaultDate = Date.Today
        ' Chr(13) + Chr(10) and vbCrLf give the same line break, so the label shows four separate
        ' lines.
        TextString = "The inspection date is the date at which the building was visited by the accredited energy assessor producing the DEC." + Chr(13) _
        + Chr(10) + "Where applicable, the inspection date may be the date at which the building energy data was reviewed by the accredited energy assessor." + Chr(13) + Chr(10) _
        + "Note: Where no inspection date is specified by the user, today's date is used as the default inspection date." + vbCrLf _
        + "Warning: The Report Reference Number (RRN) is based on the inspection date, therefore a DIFFERENT DATE MUST be used for each lodgement."
        SetCalendar(MaskedTextBox_Inspection_Date, DefaultDate, TextString, "Inspection Date")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click 'Insurance Start
        Dim DefaultDate As Date = Date.Today
        SetCalendar(MaskedTextBox1, DefaultDate, "The date that defines the start of the insurance policy period.", "Insurance Start")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click 'Insurance End
        Dim d As Date
        ' The insurance end defaults to one year after the insurance start when that parses as a
        ' date, otherwise to one year from today.
        If IsDate(MaskedTextBox1.Text) Then
            d = MaskedTextBox1.Text
            d = DateAdd(DateInterval.Year, 1, d)
        Else
            d = DateAdd(DateInterval.Year, 1, Date.Today)
        End If
        SetCalendar(MaskedTextBox2, d, "The date that defines the end of the insurance policy period.", "Insurance End")
    End Sub

    ''' <summary>
    ''' Validates the heating start date and records it in slot 16. The period checks run only once
    ''' the end date is also a valid date.
    ''' </summary>
    Public Sub MaskedTextBox_Main_Heating_Start_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox_Main_Heating_Start.TextChanged
        If GV.LoadNow = 0 Then
            If Not IsDate(MaskedTextBox_Main_Heating_Start.Text) Then
                control_count(16) = False
                Enable_Controls_Pg1(control_count, False)
            Else
                Try
                    ' The length must be 10 characters, the full masked date, before anything else
                    ' runs. Any exception inside the Try is swallowed, so slot 16 keeps its
                    ' earlier value in that case.
                    If MaskedTextBox_Main_Heating_Start.Text.Length = "10" And IsDate(CDate(MaskedTextBox_Main_Heating_Start.Text)) Then
                        MaxDiff = 31
                        If IsDate(MaskedTextBox_Main_Heating_End.Text) Then
                            If IsDate(MaskedTextBox_Main_Heating_Start.Text) And IsDate(MaskedTextBox_Main_Heating_End.Text) Then  'Check the measurement period is correctly aligned
                                ' DECStatus is set from CheckFuelDataAlignment: 0 when it returns
                                ' False and 1 otherwise. The band check below can still raise it
                                ' to 1.
                                If CheckFuelDataAlignment(MaskedTextBox_Main_Heating_Start.Text, MaskedTextBox_Main_Heating_End.Text) = False Then
                                    ActiveFile.DECStatus = 0
                                Else
                                    ActiveFile.DECStatus = 1
                                End If
                            End If
                            ' Diff is the absolute number of days between the start plus 365 days
                            ' and the entered end date. For example, an end date 20 days before
                            ' that point gives Diff = 20. The week and year arguments do not
                            ' affect a day interval.
                            Diff = Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, CDate(MaskedTextBox_Main_Heating_Start.Text)), CDate(MaskedTextBox_Main_Heating_End.Text), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                            If ComboBox_Main_Heat_Fuel.SelectedIndex = 0 Then 'Determine maximum difference allowed
                                MaxDiff = 31
                            End If
                            ' A Diff of 7 days or less passes silently. A Diff of 8 to 31 days
                            ' only gives an extrapolation notice. Above 31 days (for example 40)
                            ' it warns and sets DECStatus to 1.
                            If Diff <= MaxDiff And Diff > 7 Then
                                MessageBox.Show("Data Quality Warning!" & vbCr & vbLf & "The software will extrapolate/interpolate the " & ComboBox_Main_Heat_Fuel.SelectedItem & " data by " & Diff & " days to derive energy consumption for a 365 day period.", "Data Quality Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ElseIf Diff > MaxDiff Then
                                MessageBox.Show("Data Quality Warning!" & vbLf & "Invalid Measurement Period. Obtain an estimate from the " & ComboBox_Main_Heat_Fuel.SelectedItem & " supply company to cover a valid period." & ControlChars.Lf & "The following outputs" + " will be prohibited until this is resolved:" & vbCrLf & "Display Energy Certificate, Technical Table and XML for Lodgement", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                ActiveFile.DECStatus = 1
                            End If
                            ' With alignment index 0 the assessment period is anchored to the
                            ' heating start: adding 366 days and then subtracting one puts the end
                            ' 365 days after the start. Check_DD_Available and
                            ' RefreshAssessmentDates are called only after both dates are stored.
                            If ComboBox_Assessment_Period_Alignment.SelectedIndex = 0 Then    'Autofill assessment start/end dates
                                ActiveFile.AssessmentStartDate = CDate(MaskedTextBox_Main_Heating_Start.Text)
                                ActiveFile.AssessmentEndDate = DateAddWithNullCheck(DateInterval.Day, 366, CDate(MaskedTextBox_Main_Heating_Start.Text))
                                ActiveFile.AssessmentEndDate = DateAddWithNullCheck(DateInterval.Day, -1, ActiveFile.AssessmentEndDate.Value)
                                Check_DD_Available()
                                RefreshAssessmentDates()
                            End If
                            ' The nominated date must fall between the assessment end date and
                            ' three months after it. Outside that window the user is told why and
                            ' the box is reset to its empty mask. This runs even when the dates
                            ' were not autofilled above.
                            If IsDate(MaskedTextBox_Nominated_Date.Text) Then
                                If CDate(MaskedTextBox_Nominated_Date.Text) > DateAddWithNullCheck(DateInterval.Month, 3, ActiveFile.AssessmentEndDate) Then
                                    MsgBox("Nominated date should not be more than 3 months after the end of the assessment period.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Data Exception")
                                    MaskedTextBox_Nominated_Date.Text = "  /  /"
                                ElseIf CDate(MaskedTextBox_Nominated_Date.Text) < ActiveFile.AssessmentEndDate Then
                                    MsgBox("Nominated date should not be before the end of the assessment period.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Data Exception")
                                    MaskedTextBox_Nominated_Date.Text = "  /  /"
                                Else
                                    Label_Comment.ForeColor = Color.Black
                                    Label_Comment.Text = ""
                                End If
                            End If
                        End If
                        ' Slot 16 is set once a full-length date is reached, even when the end
                        ' date is not yet valid and the period checks were skipped.
                        control_count(16) = True
                        Enable_Controls_Pg1(control_count, False)
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the start-date handler for the end date, recorded in slot 17. It uses the same
    ''' Diff bands and DECStatus rules.
    ''' </summary>
    Public Sub MaskedTextBox_Main_Heating_End_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox_Main_Heating_End.TextChanged
        If GV.LoadNow = 0 Then
            If Not IsDate(MaskedTextBox_Main_Heating_End.Text) Then
                control_count(17) = False
                Enable_Controls_Pg1(control_count, False)
            Else
                Try
                    ' As for the start date, only a full 10-character date is processed.
                    ' Exceptions inside the Try are swallowed and leave slot 17 unchanged.
                    If MaskedTextBox_Main_Heating_End.Text.Length = "10" And IsDate(CDate(MaskedTextBox_Main_Heating_End.Text)) Then
                        MaxDiff = 31
                        If IsDate(MaskedTextBox_Main_Heating_Start.Text) Then
                            If IsDate(MaskedTextBox_Main_Heating_Start.Text) And IsDate(MaskedTextBox_Main_Heating_End.Text) Then  'Check the measurement period is correctly aligned
                                If CheckFuelDataAlignment(MaskedTextBox_Main_Heating_Start.Text, MaskedTextBox_Main_Heating_End.Text) = False Then
                                    ActiveFile.DECStatus = 0
                                Else
                                    ActiveFile.DECStatus = 1
                                End If
                            End If
                            ' Diff is measured from the start plus 365 days to this end date. For
                            ' example, an end date 40 days past that point gives Diff = 40, which
                            ' falls in the warning band.
                            Diff = Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, CDate(MaskedTextBox_Main_Heating_Start.Text)), CDate(MaskedTextBox_Main_Heating_End.Text), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
                            If ComboBox_Main_Heat_Fuel.SelectedIndex = 0 Then 'Determine maximum difference allowed
                                MaxDiff = 31
                            End If
                            If Diff <= MaxDiff And Diff > 7 Then
                                MessageBox.Show("Data Quality Warning!" & vbCr & vbLf & "The software will extrapolate/interpolate the " & ComboBox_Main_Heat_Fuel.SelectedItem & " data by " & Diff & " days to derive energy consumption for a 365 day period.", "Data Quality Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ElseIf Diff > MaxDiff Then
                                MessageBox.Show("Data Quality Warning!" & vbLf & "Invalid Measurement Period. Obtain an estimate from the " & ComboBox_Main_Heat_Fuel.SelectedItem & " supply company to cover a valid period." & ControlChars.Lf & "The following outputs" + " will be prohibited until this is resolved:" & vbCrLf & "Display Energy Certificate, Technical Table and XML for Lodgement", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                ActiveFile.DECStatus = 1
                            End If
                            ' With alignment index 1 the period is anchored to the heating end:
                            ' subtracting 366 days and adding one back puts the start 365 days
                            ' before the end.
                            If ComboBox_Assessment_Period_Alignment.SelectedIndex = 1 Then    'Autofill assessment start/end dates
                                ActiveFile.AssessmentStartDate = DateAdd(DateInterval.Day, -366, CDate(MaskedTextBox_Main_Heating_End.Text))
                                ActiveFile.AssessmentStartDate = DateAdd(DateInterval.Day, 1, ActiveFile.AssessmentStartDate.Value)
                                ActiveFile.AssessmentEndDate = CDate(MaskedTextBox_Main_Heating_End.Text)
                                Check_DD_Available()
                                RefreshAssessmentDates()
                            End If
                            ' Applies the same window as the start handler: the nominated date
                            ' must lie between the assessment end date and three months after it.
                            If IsDate(MaskedTextBox_Nominated_Date.Text) Then
                                If CDate(MaskedTextBox_Nominated_Date.Text) > DateAddWithNullCheck(DateInterval.Month, 3, ActiveFile.AssessmentEndDate) Then
                                    MsgBox("Nominated date should not be more than 3 months after the end of the assessment period.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Data Exception")
                                    MaskedTextBox_Nominated_Date.Text = "  /  /"
                                ElseIf CDate(MaskedTextBox_Nominated_Date.Text) < ActiveFile.AssessmentEndDate Then
                                    MsgBox("Nominated date should not be before the end of the assessment period.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Data Exception")
                                    MaskedTextBox_Nominated_Date.Text = "  /  /"
                                Else
                                    Label_Comment.ForeColor = Color.Black
                                    Label_Comment.Text = ""
                                End If
                            End If
                        End If
                        control_count(17) = True
                        Enable_Controls_Pg1(control_count, False)
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

End Class
