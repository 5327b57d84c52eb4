' Lets the user record on-site renewable sources for the assessment period, each as an
' OSRDataEntry row in FlowLayoutPanel1, and keeps the page's validity in step with those rows. At
' load, UpdateData builds rows from the ActiveFile OSR arrays. Button_Create_New_OSR_Click adds
' new rows. Every row event funnels into CheckControlsAll, which runs CheckAControl on each row,
' sums annual energy into three totals and raises PageNowValid. The date buttons open CalPopUP
' against a row's masked text box, and its DateSelected handler writes the chosen date back.
' DataUpload copies the rows back into the parallel ActiveFile arrays.
Imports CustContLib
Imports ORCalc.LoadModule

Public Class decpg8_OnSite_Renewables
	Inherits MyForm
    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)
    ''' <summary>
    ''' Mirrors the last completeness value raised through REvent.
    ''' </summary>
    Private m_PageValid As Boolean = False
    Private ChkBox As CheckBox
    ''' <summary>
    ''' Holds a reference to each row created with the create button, indexed 0 to FDECount-1. It
    ''' grows by one slot per row through ReDim Preserve.
    ''' </summary>
    Public NewFDataE As OSRDataEntry()
    Private FDECount As Integer = 0
    Private MaxDiff As Integer 'Data Quality Limit +/-
    Private DQDiff As Integer 'Actual Calculated Difference (Data Quality)
    Private DSDiff As Integer 'Actual Calculated Difference (Data Synchronisation)
    ''' <summary>
    ''' Counter behind the unique "Control_n" names. CheckAControl compares these names with the
    ''' sender name, so duplicates would make messages appear for the wrong row.
    ''' </summary>
    Private response As MsgBoxResult = 0
    Private controlName As Integer

    ''' <summary>
    ''' Raises PageNowValid under the property name "OSRGeneration" and records the same flag in
    ''' m_PageValid, so both always agree.
    ''' </summary>
    Private Sub REvent(complete As Boolean)
        RaiseEvent PageNowValid("OSRGeneration", complete)
        m_PageValid = complete
    End Sub

    Private Sub decpg8_OnSite_Renewables_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Subscribes ActiveFile.CheckForData so every REvent call reaches it.
        AddHandler PageNowValid, AddressOf ActiveFile.CheckForData
        If ActiveFile.MainHeatingFuel <> "Electricity" Then
            ' Removes the fourth item in the type list, index 3. This is the slot that
            ' CheckControlsAll and CheckAControl treat as "Heat Pump - Heating".
            ComboBox_OSR_Type.Items.RemoveAt(3)
        End If
        ' UpdateData must run before the loop below. Rows it creates from the file have no
        ' handlers of their own, and the loop wires them here. Rows added later are wired in
        ' Button_Create_New_OSR_Click instead.
        UpdateData()
        Dim cc As Integer = 0

        For Each ctrl In FlowLayoutPanel1.Controls
            If TypeOf ctrl Is OSRDataEntry Then
                Dim FD As OSRDataEntry = CType(ctrl, OSRDataEntry)
                AddHandler FD.StartDateButtonClickedEvent, AddressOf OSRDE_StartDateButtonClicked
                AddHandler FD.EndDateButtonClickedEvent, AddressOf OSRDE_EndDateButtonClicked
                AddHandler FD.DateTextChangedEvent, AddressOf OSRDE_DateTextChanged
                AddHandler FD.GenerationTextChangedEvent, AddressOf OSRDE_GenerationTextChanged
                AddHandler FD.DeletedEvent, AddressOf OSRDE_DeleteButtonClicked
                AddHandler FD.EnergyTypeChangedEvent, AddressOf OSRDE_EnergyTypeSelected
                AddHandler FD.NameTextChangedEvent, AddressOf OSRDE_NameTextChanged
                cc += 1
            End If
        Next
        ' Appends the assessment period, in short date format, to the group title, so the user can
        ' match measurement dates against it.
        GroupBox1.Text += " for assessment period " + Format(ActiveFile.AssessmentStartDate, "d") + " to " + Format(ActiveFile.AssessmentEndDate, "d")
    End Sub

    Private Sub OSR_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_OSR_Type.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is chosen, which is also the value the create button
        ' resets it to after adding a row.
        If (ComboBox_OSR_Type.SelectedIndex > -1) Then
            TextBox_OSR_Name.Enabled = True

            Label11.ForeColor = Color.Black
            Label11.Text = "Please enter the OSR name."
        End If
    End Sub

    Private Sub TextBox_OSR_Name_TextChanged(sender As Object, e As EventArgs) Handles TextBox_OSR_Name.TextChanged
        ' The name box only drives the create button once a type is chosen. An empty name keeps
        ' the button disabled and shows the prompt in red.
        If (ComboBox_OSR_Type.SelectedIndex > -1) Then
            If TextBox_OSR_Name.Text = "" Then
                'no data
                Button_Create_New_OSR.Enabled = False
                Label11.ForeColor = Color.Red
                Label11.Text = "Please enter the OSR name."
            Else
                'has data
                Button_Create_New_OSR.Enabled = True
                Label11.ForeColor = Color.Black
                Label11.Text = ""
            End If
        End If
    End Sub

    Private Sub Button_Create_New_OSR_Click(sender As Object, e As EventArgs) Handles Button_Create_New_OSR.Click
        ' Guards against a click while no type is selected, since the type index is passed
        ' straight into the new row.
        If (ComboBox_OSR_Type.SelectedIndex > -1) Then
            Label11.ForeColor = Color.Black
            Label11.Text = ""

            ' Grows the array to FDECount+1 slots, keeping existing rows. For example, with two
            ' rows already made, FDECount is 2 and slot 2 receives the new one.
            ReDim Preserve NewFDataE(FDECount)
            NewFDataE(FDECount) = New OSRDataEntry(ActiveFile.MainHeatingFuel, ComboBox_OSR_Type.SelectedIndex)
            ' Shares the counter with UpdateData, so names stay unique across loaded and newly
            ' created rows.
            controlName += 1
            NewFDataE(FDECount).Name = "Control_" & controlName
            NewFDataE(FDECount).NameText = TextBox_OSR_Name.Text
            ' Clears the type and name inputs for the next entry. Clearing the name fires
            ' TextBox_OSR_Name_TextChanged, but with no type selected it changes nothing.
            ComboBox_OSR_Type.SelectedIndex = -1
            TextBox_OSR_Name.Text = ""

            AddHandler NewFDataE(FDECount).StartDateButtonClickedEvent, AddressOf OSRDE_StartDateButtonClicked
            AddHandler NewFDataE(FDECount).EndDateButtonClickedEvent, AddressOf OSRDE_EndDateButtonClicked
            AddHandler NewFDataE(FDECount).DateTextChangedEvent, AddressOf OSRDE_DateTextChanged
            AddHandler NewFDataE(FDECount).GenerationTextChangedEvent, AddressOf OSRDE_GenerationTextChanged
            AddHandler NewFDataE(FDECount).DeletedEvent, AddressOf OSRDE_DeleteButtonClicked
            AddHandler NewFDataE(FDECount).EnergyTypeChangedEvent, AddressOf OSRDE_EnergyTypeSelected
            AddHandler NewFDataE(FDECount).NameTextChangedEvent, AddressOf OSRDE_NameTextChanged
            FlowLayoutPanel1.Controls.Add(NewFDataE(FDECount))


            Label_OSR_Name.Visible = True
            Label_OSR_Energy.Visible = True
            Label_OSR_StartDate.Visible = True
            Label_OSR_EndDate.Visible = True
            Label_365.Visible = True

            FDECount += 1

            'Leave so that a new Year_Energy can be entered
            Button_Next.Enabled = False

            REvent(False)

            Button_Create_New_OSR.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Revalidates every row and recomputes the totals. sendername picks which row may show message
    ''' boxes, and display allows the informational ones. If sendername is Nothing, each row is
    ''' checked as its own sender. The critical messages in CheckAControl that ignore display can
    ''' then pop up for every failing row.
    ''' </summary>
    Public Sub CheckControlsAll(sendername As String, display As Boolean)

        Dim TotalElec As Decimal = 0
        Dim TotalHeat As Decimal = 0
        Dim TotalHeatPump As Decimal = 0

        ' With no rows the page is valid with zero totals. Note that no PageNowValid event is
        ' raised on this path.
        If (FlowLayoutPanel1.Controls.Count = 0) Then
            'Activate if none exist
            Button_Next.Enabled = True
            Label_OSR_Name.Visible = False
            Label_OSR_Energy.Visible = False
            Label_OSR_StartDate.Visible = False
            Label_OSR_EndDate.Visible = False
            Label_365.Visible = False
            Label11.Text = ""
        Else

            Dim allok As Boolean = True
            Label11.ForeColor = Color.Black
            Label11.Text = ""

            For Each ctrl As Control In FlowLayoutPanel1.Controls
                ' Every control in the panel is cast to OSRDataEntry, so the panel is expected to
                ' hold only rows.
                Dim control As OSRDataEntry = CType(ctrl, OSRDataEntry)
                Dim n As String = Nothing
                If sendername Is Nothing Then
                    n = control.Name
                Else
                    n = sendername
                End If
                ' A row that fails validation is left out of the totals and makes the whole page
                ' invalid.
                If CheckAControl(control, n, display) = True Then 'Check every OSRDataEntry Control
                    Try
                        ' Exceptions from the energy calculation are swallowed, so that row just
                        ' adds nothing to the totals while still counting as valid.
                        control.AnnualDayEnergy = ActiveFile.Year_Energy(control.GenerationText, control.MaskedTextBox1Text, control.MaskedTextBox2Text)
                        Select Case control.EnergyType
                            Case 0 '"Electricity"
                                TotalElec += control.AnnualDayEnergy
                            Case 1 '"Heating",
                                TotalHeat += control.AnnualDayEnergy
                            ' Cooling is summed into the electricity total, not a total of its
                            ' own. Unlisted EnergyType values add to no total.
                            Case 2 '"Cooling"
                                TotalElec += control.AnnualDayEnergy
                            Case 3 '"Heat Pump - Heating"
                                TotalHeatPump += control.AnnualDayEnergy
                        End Select
                    Catch ex As Exception
                    End Try
                Else
                    allok = False
                End If
            Next

            ' The page is valid only when every row passed CheckAControl.
            If allok Then
                'Activate if all entries are valid
                Button_Next.Enabled = True
                REvent(True)
            Else
                'Disable activate button to ensure all data is entered in the previous
                Button_Next.Enabled = False
                REvent(False)
            End If
        End If
        ' Totals show one decimal with thousands separators. For example, 12345.67 is shown as
        ' "12,345.7".
        tbElec.Text = Format(TotalElec, "#,##0.0")
        tbHeat.Text = Format(TotalHeat, "#,##0.0")
        tbHeatPump.Text = Format(TotalHeatPump, "#,##0.0")
    End Sub

    ''' <summary>
    ''' Returns True only when the row has a name, a numeric generation above zero, valid start and
    ''' end dates, acceptable period checks and an allowed energy type. Messages are shown only when
    ''' the row's Name equals senderName. Any exception, such as CDate on missing date text, lands
    ''' in the catch and yields False.
    ''' </summary>
    Private Function CheckAControl(OSRControl As OSRDataEntry, senderName As String, display As Boolean) As Boolean
        Dim retval As Boolean = True
        Try
            'Ensure the CalPopup isn't showing
            CalPopUP.Visible = False
            'Ensure there is a name present in the OSR
            If OSRControl.NameText.Trim.Length() < 1 Then
                Label11.Text = "Please ensure each OSR has a name"
                retval = False
                ' Exit Function returns the implicit function value, which is False, matching
                ' retval.
                Exit Function
            End If

            'Ensure the generation, start date and end date have data entries
            If Not (IsNumeric(OSRControl.GenerationText)) Or (Val(OSRControl.GenerationText) <= 0) Or
                    Not (IsDate(OSRControl.MaskedTextBox1Text)) Or Not (IsDate(OSRControl.MaskedTextBox2Text)) Then
                retval = False
                Label11.ForeColor = Color.Red
                If Not (IsNumeric(OSRControl.GenerationText)) Then
                    Label11.Text = "Please enter an energy generation for Name: '" + OSRControl.NameText + "'."
                ElseIf Not (IsDate(OSRControl.MaskedTextBox1Text)) Then
                    Label11.Text = "Please enter a start date for Name: '" + OSRControl.NameText + "'."
                ElseIf Not (IsDate(OSRControl.MaskedTextBox2Text)) Then
                    Label11.Text = "Please enter an end date for Name: '" + OSRControl.NameText + "'."
                End If
                MaxDiff = 15
                ' DQDiff is how far the end date lies from exactly 365 days after the start. For
                ' example, an end 375 days after the start gives 10: above 7 and not above 15, so
                ' only an information message appears.
                DQDiff = Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, CDate(OSRControl.mtbStartDate.Text)), CDate(OSRControl.mtbEndDate.Text)))
                ' DSDiff is the larger of the start offset and the end offset from the assessment
                ' period. For example, a start 20 days late and an end 5 days early give 20, which
                ' falls in the 8 to 31 band for a warning.
                DSDiff = Math.Max(Math.Abs(DateDiff(DateInterval.Day, CDate(OSRControl.MaskedTextBox1Text), ActiveFile.AssessmentStartDate.Value)),
                         Math.Abs(DateDiff(DateInterval.Day, CDate(OSRControl.MaskedTextBox2Text), ActiveFile.AssessmentEndDate.Value)))
                ' In this branch the row is already invalid. The quality bands are tested before
                ' the sync bands, so a sync problem is only reported when DQDiff is 7 or less.
                If DQDiff > MaxDiff Then
                    If (OSRControl.Name = senderName) And display Then
                        MsgBox("Data Quality Warning!" & vbNewLine & "The Measurement Period for " & OSRControl.NameText & " is outside the acceptable 365 +/- 15 day limits. This OSR cannot be displayed on the DEC." & vbNewLine & "Please delete to continue.", MsgBoxStyle.Critical, "Critical Data Quality Warning")
                    End If
                    retval = False
                ElseIf DQDiff > 7 Then
                    If (OSRControl.Name = senderName) And display Then
                        MsgBox("Data Quality Warning!" & vbNewLine & "The Measurement Period for " & OSRControl.NameText & " is within the 365 +/- 15 day limits." & vbNewLine & "This is acceptable and the OSR will be displayed on the DEC.", MsgBoxStyle.Information, "Data Quality Warning")
                    End If
                ElseIf DSDiff > 31 Then
                    If (OSRControl.Name = senderName) And display Then
                        MsgBox("Data Synchronisation Warning!" & vbNewLine & "The Measurement Period for " & OSRControl.NameText & " is out of synchronisation with the Assessment Period. This OSR cannot be displayed on the DEC." & vbNewLine & "Please delete to continue.", MsgBoxStyle.Critical, "Critical Data Synchronisation Warning")
                    End If
                    retval = False
                ElseIf DSDiff > 7 Then
                    If (OSRControl.Name = senderName) And display Then
                        MsgBox("Data Synchronisation Warning!" & vbNewLine & "The Measurement Period for " & OSRControl.NameText & " is out of synchronisation with the Assessment Period by between 7 and 31 days." & vbNewLine & "This is acceptable and the OSR will be displayed on the DEC.", MsgBoxStyle.Information, "Data Synchronisation Warning")
                    End If
                Else
                    'Do nothing - within all tolerance limits
                End If
            Else
                MaxDiff = 15
                DQDiff = Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, CDate(OSRControl.mtbStartDate.Text)), CDate(OSRControl.mtbEndDate.Text)))
                DSDiff = Math.Max(Math.Abs(DateDiff(DateInterval.Day, CDate(OSRControl.MaskedTextBox1Text), ActiveFile.AssessmentStartDate.Value)),
                         Math.Abs(DateDiff(DateInterval.Day, CDate(OSRControl.MaskedTextBox2Text), ActiveFile.AssessmentEndDate.Value)))
                ' For complete rows the two critical limits are tested first, so a quality warning
                ' cannot hide a sync failure. These critical messages ignore display, while the
                ' two informational ones need it.
                If DQDiff > MaxDiff Then
                    If (OSRControl.Name = senderName) Then
                        MsgBox("Data Quality Warning!" & vbNewLine & "The Measurement Period for " & OSRControl.NameText & " is outside the acceptable 365 +/- 15 day limits. This OSR cannot be displayed on the DEC." & vbNewLine & "Please delete to continue.", MsgBoxStyle.Critical, "Critical Data Quality Warning")
                    End If
                    retval = False
                ElseIf DSDiff > 31 Then
                    If (OSRControl.Name = senderName) Then
                        MsgBox("Data Synchronisation Warning!" & vbNewLine & "The Measurement Period for " & OSRControl.NameText & " is out of synchronisation with the Assessment Period. This OSR cannot be displayed on the DEC." & vbNewLine & "Please delete to continue.", MsgBoxStyle.Critical, "Critical Data Synchronisation Warning")
                    End If
                    retval = False
                ElseIf DQDiff > 7 Then
                    If (OSRControl.Name = senderName) And display Then
                        MsgBox("Data Quality Warning!" & vbNewLine & "The Measurement Period for " & OSRControl.NameText & " is within the 365 +/- 15 day limits." & vbNewLine & "This is acceptable and the OSR will be displayed on the DEC.", MsgBoxStyle.Information, "Data Quality Warning")
                    End If
                ElseIf DSDiff > 7 Then
                    If (OSRControl.Name = senderName) And display Then
                        MsgBox("Data Synchronisation Warning!" & vbNewLine & "The Measurement Period for " & OSRControl.NameText & " is out of synchronisation with the Assessment Period by between 7 and 31 days." & vbNewLine & "This is acceptable and the OSR will be displayed on the DEC.", MsgBoxStyle.Information, "Data Synchronisation Warning")
                    End If
                Else
                    'Do nothing - within all tolerance limits
                End If
            End If

            If retval Then
                'Main Heating Fuel <> Electricity and Energy Type is Heat_Pump trigger an error
                If ActiveFile.MainHeatingFuel <> "Electricity" And OSRControl.EnergyType = 3 Then
                    If OSRControl.Name = senderName Then
                        Dim message As String = "Data Warning!" & vbNewLine & "The energy type specified for " & OSRControl.NameText & " is Heating Heat Pump, this is not permitted unless the Main Heating Fuel is Electricity." & vbNewLine & "Please change the energy type or delete to continue."
                        If display Then
                            MsgBox(message, MsgBoxStyle.Critical, "Critical Data Quality Warning")
                        Else
                            Label11.Text = message
                        End If
                    End If
                    retval = False
                End If
            End If
        Catch ex As Exception
            retval = False
        End Try
        Return retval
    End Function

    Private Sub OSRDE_DeleteButtonClicked(sender As Object, e As EventArgs)
        Dim fndc As OSRDataEntry = CType(sender, OSRDataEntry)
        ' Disposing a WinForms control removes it from the panel's Controls. The recheck that
        ' follows then sees the remaining rows only.
        fndc.Dispose()
        CheckControlsAll(Nothing, False)
    End Sub

    Private Sub OSRDE_EnergyTypeSelected(sender As Object, e As EventArgs)
        Dim fndc As OSRDataEntry = CType(sender, OSRDataEntry)
        ' Energy type, name and generation changes revalidate with display False, so only critical
        ' messages can appear. Date changes pass True and can also show the informational
        ' warnings.
        CheckControlsAll(fndc.Name, False)
    End Sub


    Private Sub SetCalendar(ByVal MTB As MaskedTextBox, ByVal DefaultDate As Date, ByVal Comment As String, ByVal Caption As String)
        ' The Comment argument is not passed on; only the target box, default date and caption
        ' reach the popup.
        CalPopUP.SetCalendar(MTB, DefaultDate, Caption)
        CalPopUP.Visible = True
    End Sub

    Private Sub OSRDE_StartDateButtonClicked(sender As Object, e As EventArgs)
        Dim mtb As MaskedTextBox = Nothing
        Dim ncaption As String = ""
        ' Serves both FuelDataEntry and OSRDataEntry senders. Any other sender returns without
        ' opening the calendar.
        If (TypeOf (sender) Is FuelDataEntry) Then
            Dim fndc As FuelDataEntry = CType(sender, FuelDataEntry)
            mtb = fndc.MaskedTextBox1
            ncaption = fndc.LabelText
        ElseIf (TypeOf (sender) Is OSRDataEntry) Then
            Dim fndc As OSRDataEntry = CType(sender, OSRDataEntry)
            mtb = fndc.mtbStartDate
            ncaption = fndc.NameText
        Else
            Return
        End If
        Dim aDate As Date
        ' The calendar opens on the row's existing date. Otherwise it uses the assessment start,
        ' or one year before today when no start is set.
        If IsDate(mtb.Text) Then
            aDate = mtb.Text
        Else
            If IsDate(ActiveFile.AssessmentStartDate) Then
                aDate = ActiveFile.AssessmentStartDate.Value
            Else
                aDate = DateAdd(DateInterval.Year, -1, Date.Today)
            End If
        End If

        SetCalendar(mtb, aDate, "", ncaption)
    End Sub

    Public Sub OSRDE_EndDateButtonClicked(sender As Object, e As EventArgs)
        Dim mtb As MaskedTextBox = Nothing
        Dim ncaption As String = ""
        If (TypeOf (sender) Is FuelDataEntry) Then
            Dim fndc As FuelDataEntry = CType(sender, FuelDataEntry)
            mtb = fndc.MaskedTextBox2
            ncaption = fndc.LabelText
        ElseIf (TypeOf (sender) Is OSRDataEntry) Then
            Dim fndc As OSRDataEntry = CType(sender, OSRDataEntry)
            mtb = fndc.mtbEndDate
            ncaption = fndc.NameText
        Else
            Return
        End If
        Dim aDate As Date
        ' The end calendar falls back in the same way, to the assessment end or else today.
        If IsDate(mtb.Text) Then
            aDate = mtb.Text
        Else
            If IsDate(ActiveFile.AssessmentEndDate) Then
                aDate = ActiveFile.AssessmentEndDate.Value
            Else
                aDate = System.DateTime.Today
            End If
        End If

        SetCalendar(mtb, aDate, "", ncaption)
    End Sub

    Private Sub OSRDE_DateTextChanged(sender As Object, e As EventArgs)
        Dim fndc As OSRDataEntry = CType(sender, OSRDataEntry)
        CheckControlsAll(fndc.Name, True)
    End Sub

    Private Sub OSRDE_NameTextChanged(sender As Object, e As EventArgs)
        Dim fndc As OSRDataEntry = CType(sender, OSRDataEntry)
        CheckControlsAll(fndc.Name, False)
    End Sub

    Private Sub OSRDE_GenerationTextChanged(sender As Object, e As EventArgs)
        Dim fndc As OSRDataEntry = CType(sender, OSRDataEntry)
        CheckControlsAll(fndc.Name, False)
    End Sub

    Private Sub CalPopUP_DateSelected(MTB As MaskedTextBox, StartDate As Date, EndDate As Date, Cancelled As Boolean) Handles CalPopUP.DateSelected
        ' A cancel only hides the popup and leaves the box text untouched.
        If Cancelled Then
            CalPopUP.Visible = False
        Else
            'Ensure the date textbox started empty
            MTB.Text = ""
            ' Only StartDate is used. A future date keeps the popup open, flags an error and
            ' disables Next until a valid date is picked.
            If CDate(StartDate) > Date.Now Then
                MDI.ErrorProvider1.SetError(CalPopUP, "Please enter the correct date.")
                Label11.ForeColor() = Color.Red
                Label11.Text = "Please enter the correct date."
                Button_Next.Enabled = False
            Else
                MTB.Text = StartDate.ToShortDateString()
                MDI.ErrorProvider1.SetError(CalPopUP, "")
                CalPopUP.Visible = False
            End If
        End If
    End Sub

    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        CalPopUP.Visible = False
        ' Hides the calendar first so it is not left showing when the page changes.
        MDIChangePage("E2i9")
    End Sub

    Public Overrides Sub UpdateData()
        ' Rows are rebuilt only when OSRName exists and is non-empty. The other OSR arrays are
        ' read at the same index, so they must be at least as long as OSRName.
        If Not IsNothing(ActiveFile.OSRName) Then
            If ActiveFile.OSRName.Length() > 0 Then
                'A Metered OSR > 0 exists within the Imported ACT File
                Label_OSR_Name.Visible = True
                Label_OSR_Energy.Visible = True
                Label_OSR_StartDate.Visible = True
                Label_OSR_EndDate.Visible = True
                Label_365.Visible = True
                For i As Integer = 0 To ActiveFile.OSRName.Length() - 1
                    Dim FDE As New OSRDataEntry(ActiveFile.MainHeatingFuel, ActiveFile.OSRType(i))
                    FDE.Location = New Point(0, 0 + (i * 24))
                    FDE.TabIndex = i
                    ' Nullable values are copied only when present, so missing parts leave the
                    ' row's boxes blank for the user to fill.
                    If ActiveFile.OSRGeneration(i).HasValue Then
                        FDE.GenerationText = ActiveFile.OSRGeneration(i)
                    End If

                    If ActiveFile.OSRStartDate(i).HasValue Then
                        FDE.MaskedTextBox1Text = ActiveFile.OSRStartDate(i)
                    End If

                    If ActiveFile.OSREndDate(i).HasValue Then
                        FDE.MaskedTextBox2Text = ActiveFile.OSREndDate(i)
                    End If

                    If ActiveFile.OSRName(i) IsNot Nothing Then
                        FDE.NameText = ActiveFile.OSRName(i)
                    End If

                    controlName += 1
                    FDE.Name = "Control_" & controlName


                    FlowLayoutPanel1.Controls.Add(FDE)
                Next i
                ' Sets Next, the totals and the page event to match the loaded rows.
                CheckControlsAll(Nothing, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces all five OSR arrays with the panel's rows, in panel order, then returns False.
    ''' </summary>
    Public Overrides Function DataUpload(Optional IsSave As Boolean = False) As Boolean
        'Store details of the OSR(s) which have just been collected
        Dim MaxI As Integer = 0
        ' Starting from empty arrays means that rows deleted on the page do not survive in
        ' ActiveFile.
        ActiveFile.OSRName = {}
        ActiveFile.OSRStartDate = {}
        ActiveFile.OSREndDate = {}
        ActiveFile.OSRGeneration = {}
        ActiveFile.OSRType = {}

        For Each ctrl In FlowLayoutPanel1.Controls
            If TypeOf ctrl Is OSRDataEntry Then
                Dim i As OSRDataEntry = CType(ctrl, OSRDataEntry)
                ' All five arrays grow together to MaxI+1 slots, so index MaxI describes the same
                ' row in each.
                ReDim Preserve ActiveFile.OSRName(MaxI)
                ReDim Preserve ActiveFile.OSRStartDate(MaxI)
                ReDim Preserve ActiveFile.OSREndDate(MaxI)
                ReDim Preserve ActiveFile.OSRGeneration(MaxI)
                ReDim Preserve ActiveFile.OSRType(MaxI)
                ' In VB, comparing a String with Nothing treats "" as equal, so an empty name or
                ' generation leaves its slot at its default.
                If i.NameText <> Nothing Then
                    ActiveFile.OSRName(MaxI) = i.NameText
                End If
                ' A start or end date is stored only if its text parses as a date. Otherwise the
                ' slot keeps its default value.
                If (i.MaskedTextBox1Text <> Nothing And IsDate(i.MaskedTextBox1Text())) Then
                    ActiveFile.OSRStartDate(MaxI) = i.MaskedTextBox1Text()
                End If
                If (i.MaskedTextBox2Text <> Nothing And IsDate(i.MaskedTextBox2Text())) Then
                    ActiveFile.OSREndDate(MaxI) = i.MaskedTextBox2Text()
                End If
                If i.GenerationText <> Nothing Then
                    ActiveFile.OSRGeneration(MaxI) = i.GenerationText()
                End If
                ActiveFile.OSRType(MaxI) = i.EnergyType
                MaxI += 1
            End If
        Next
        Return False
    End Function
End Class
