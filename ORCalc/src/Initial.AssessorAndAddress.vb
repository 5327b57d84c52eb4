' Drives the first data-entry page of the form, covering the assessor's details, the building's
' address and postcode, and the country choice. Each field's TextChanged or SelectedIndexChanged
' handler runs only while GV.LoadNow is 0. It validates the field, shows a hint or error in
' Label_Comment and MDI.ErrorProvider1, sets one slot of the shared control_count array, and calls
' Enable_Controls_Pg1 with that array. The GotFocus handlers all leave GV.LoadNow at 0, so once
' the user focuses a field, later edits are validated. KeyPress filters limit what can be typed
' into the assessor number, UPRN, limit and EPC boxes. REvent reports page validity through
' PageNowValid, which Initial_Load wires to ActiveFile.CheckForData.
Partial Public Class Initial
    Inherits MyForm

    ''' <summary>
    ''' Raises PageNowValid only when the validity changes from the stored m_PageValid, or when
    ''' ForceCheck is set, so repeated calls with the same state raise nothing. With page7 set, it
    ''' reports "ElecHeat" as False whatever complete is. Either way, m_PageValid takes the new
    ''' value, and the next call compares against it.
    ''' </summary>
    Private Sub REvent(ByVal complete As Boolean, Optional ByVal page7 As Boolean = False, Optional ByVal ForceCheck As Boolean = False)

        If complete <> m_PageValid Or ForceCheck = True Then
            If page7 = True Then
                RaiseEvent PageNowValid("ElecHeat", False)
            Else
                RaiseEvent PageNowValid("InitialInfo", complete)
            End If
            m_PageValid = complete
        End If

    End Sub

    ''' <summary>
    ''' Sets up the page, and the order matters: country binding, then data, then control enabling,
    ''' then the date labels.
    ''' </summary>
    Public Sub Initial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' From here on, every PageNowValid raised by REvent reaches ActiveFile.CheckForData.
        AddHandler Me.PageNowValid, AddressOf LoadModule.ActiveFile.CheckForData

        ' Clears every completion flag, so no slot keeps a value from earlier use of the array.
        For i As Integer = 0 To control_count.Length - 1
            control_count(i) = False
        Next

        TextBox_Scheme.Text = My.Settings.AccreditingBody

        Dim list As New ArrayList

        ' The loop runs over RegistryCode and indexes Countries with the same i, so each country
        ' is paired with the registry code at the same position; Countries needs at least as many
        ' entries.
        For i As Integer = 0 To My.Settings.RegistryCode.Count - 1
            list.Add(New CBXdata(My.Settings.Countries(i), My.Settings.RegistryCode(i)))
        Next

        ' Detaching the handler while binding keeps the DataSource and SelectedIndex changes below
        ' from writing ActiveFile.CountryCode or rechecking the postcode.
        RemoveHandler ComboBox_Country.SelectedIndexChanged, AddressOf Me.ComboBox_Country_SelectedIndexChanged

        ComboBox_Country.DataSource = list
        ' Binding looks up properties with these exact names on each CBXdata item, so renaming
        ' them there breaks the display and the SelectedValue.
        ComboBox_Country.DisplayMember = "Countries"
        ComboBox_Country.ValueMember = "regCode"

        ' Setting index 0 needs at least one registry code in the list.
        ComboBox_Country.SelectedIndex = 0

        AddHandler ComboBox_Country.SelectedIndexChanged, AddressOf Me.ComboBox_Country_SelectedIndexChanged

        UpdateData()

        ' With DECCheck off and ARCheck on, the disclosure and transaction choices are not needed.
        ' CheckForAssessorDetails likewise treats this combination as satisfied without a
        ' disclosure.
        If LoadModule.ActiveFile.DECCheck = False And LoadModule.ActiveFile.ARCheck = True Then
            Label23.Enabled = False
            ComboBox_Transaction_Type.Enabled = False
            ComboBox_Related_Disclosure.Enabled = False
        End If

        ' A stored assessor number counts as already supplied for slot 1.
        If My.Settings.AssessorNumber <> "" Then
            control_count(1) = True
        End If
        Enable_Controls_Pg1(control_count, False)
        GroupBox4.Enabled = CheckBox1.Checked

        RefreshDegreeDayDates()

        RefreshAssessmentDates()

    End Sub

    ''' <summary>
    ''' When Get_DD_Dates returns True, shows the DDStartDate and DDEndDate fields as full month
    ''' name and four-digit year joined by " to "; otherwise shows "Unknown".
    ''' </summary>
    Private Sub RefreshDegreeDayDates()
        If Get_DD_Dates(DDStartDate, DDEndDate) Then
            lblCIPDates.Text = Format(DDStartDate, "MMMM yyyy") & " to " & Format(DDEndDate, "MMMM yyyy")
        Else
            lblCIPDates.Text = "Unknown"
        End If
    End Sub

    ''' <summary>
    ''' Both heating-period boxes must parse as dates before anything is shown, but the label
    ''' displays ActiveFile's assessment start and end dates, not the box text. Any exception is
    ''' swallowed, and the label keeps its previous text.
    ''' </summary>
    Private Sub RefreshAssessmentDates()
        Try
            If Not IsDate(MaskedTextBox_Main_Heating_Start.Text) Or Not IsDate(MaskedTextBox_Main_Heating_End.Text) Then
                lblAssessmentDates.Text = "Unknown"
            Else
                lblAssessmentDates.Text = Format(LoadModule.ActiveFile.AssessmentStartDate, "d MMMM yyyy") & " to " & Format(LoadModule.ActiveFile.AssessmentEndDate, "d MMMM yyyy")
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Filters typing in the assessor number: letters, slash or underscore in the first four
    ''' positions, digits after that. The key is upper-cased first, so lower-case letters arrive as
    ''' codes 65 to 90. Accepted characters are inserted by hand, and e.Handled is then set so the
    ''' control does not insert them a second time.
    ''' </summary>
    Private Sub TbKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox_EAnumber.KeyPress

        'sender = textbox, e = keys

        Dim t As TextBox = CType(sender, TextBox)

        Dim I As Char() = UCase(e.KeyChar.ToString).ToCharArray
        Dim spoint As Integer = t.SelectionStart + 1
        Dim keyCode As String = CStr(Asc(I))

        Select Case Asc(I)

            ' Ctrl+C, Backspace and Ctrl+V (ASCII 3, 8 and 22) are left to the control's default
            ' handling.
            Case 3, 8, 22
                'Base do nothing
                e.Handled = False

            Case 47, 48 To 57, 65 To 90, 95 'letters, numbers, slash and underscore (critical for subdivisions)

                ' And binds tighter than Or here, so this reads as (start before 4, no selection,
                ' text under 10) or (start before 4, a selection, text under 11). The selection is
                ' replaced, so the length can still reach 10.
                If t.SelectionStart < 4 And t.Text.Length < 10 And t.SelectionLength = 0 Or t.SelectionStart < 4 And t.Text.Length < 11 And t.SelectionLength > 0 Then
                    Select Case Asc(I)

                        Case 47, 65 To 90, 95 'letters, slash and underscore (critical for subdivisions)

                            ' Rebuilds the text as the part before the caret, the new character,
                            ' then the part after the selection, and puts the caret just past the
                            ' insert. For example, typing "c" at position 2 of "AB12" gives
                            ' "ABC12" with the caret at 3.
                            t.Text = Microsoft.VisualBasic.Left(t.Text, t.SelectionStart) & New String(I) & Microsoft.VisualBasic.Right(t.Text, t.Text.Length - t.SelectionStart - t.SelectionLength)
                            t.SelectionStart = spoint
                            t.SelectionLength = 0
                            e.Handled = True

                        Case Else
                            e.Handled = True

                    End Select
                ElseIf t.SelectionStart > 3 And t.Text.Length < 10 And t.SelectionLength = 0 Or t.SelectionStart > 3 And t.Text.Length < 11 And t.SelectionLength > 0 Then
                    Select Case Asc(I)

                        Case 48 To 57 'Numbers only

                            t.Text = Microsoft.VisualBasic.Left(t.Text, t.SelectionStart) & New String(I) & Microsoft.VisualBasic.Right(t.Text, t.Text.Length - t.SelectionStart - t.SelectionLength)
                            t.SelectionStart = spoint
                            t.SelectionLength = 0
                            e.Handled = True

                        Case Else
                            e.Handled = True

                    End Select
                Else
                    e.Handled = True
                End If

            Case Else
                e.Handled = True

        End Select

    End Sub

    ''' <summary>
    ''' Accepts digits only, inserting them at the caret the same way as TbKeyPress. The insert
    ''' happens only while the text is under 10 characters, even when a selection would be replaced.
    ''' Every other key is swallowed, except copy, backspace and paste.
    ''' </summary>
    Private Sub Tb2KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox_UPRN.KeyPress, TextBox_PI_Limit.KeyPress

        'sender = textbox, e = keys

        Dim t As TextBox = CType(sender, TextBox)

        Dim i As Char() = UCase(e.KeyChar.ToString).ToCharArray
        Dim spoint As Integer = t.SelectionStart + 1

        Select Case Asc(i)

            Case 3, 8, 22
                'Base do nothing
                e.Handled = False

            Case 48 To 57 'Numbers only

                If t.Text.Length < 10 Then

                    t.Text = Microsoft.VisualBasic.Left(t.Text, t.SelectionStart) & New String(i) & Microsoft.VisualBasic.Right(t.Text, t.Text.Length - t.SelectionStart - t.SelectionLength)
                    t.SelectionStart = spoint
                    t.SelectionLength = 0

                End If

                e.Handled = True

            Case Else
                e.Handled = True

        End Select

    End Sub

    ''' <summary>
    ''' The minus test below only reads the caret position and the first character, so "-" is
    ''' accepted only at position 0 and only once.
    ''' </summary>
    Private Sub EPCTextboxKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_EPC.KeyPress

        'allow only numbers in the EPC textbox
        'and allow a minus sign

        Dim t As TextBox = CType(sender, TextBox)
        Dim c As Char = e.KeyChar

        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then 'allow numbers

            ' A digit is kept only if the current text with the digit appended still parses as a
            ' number. For example, "-" followed by 5 tests "-5" and is accepted. The test appends
            ' at the end whatever the caret position.
            e.Handled = Not IsNumeric(t.Text & e.KeyChar)

        ElseIf e.KeyChar = "-" Then 'minus sign

            If t.SelectionStart <> 0 Or Microsoft.VisualBasic.Left(t.Text, 1) = "-" Then

                e.Handled = True

            End If

            'allow only one minus sign and only as the first character in the text box

        ElseIf Char.IsControl(e.KeyChar) = False Then

            ' Any other printable key, including a decimal point, is rejected; control keys pass
            ' through.
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Stores the chosen registry code in ActiveFile.CountryCode, revalidates any postcode already
    ''' entered, and refreshes the enabled state. All of this is skipped while GV.LoadNow is
    ''' nonzero.
    ''' </summary>
    Private Sub ComboBox_Country_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Country.SelectedIndexChanged

        If GV.LoadNow = 0 Then
            ActiveFile.CountryCode = ComboBox_Country.SelectedValue

            If MaskedTextBox_PostCode.Text <> "" Then
                CheckPostCode()
            End If

            Enable_Controls_Pg1(control_count, False)

        End If

    End Sub

    Private Sub MaskedTextBox_Activation_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        TextBox_EA_Trading_Name.ForeColor = Color.Black
        Label_Comment.Text = "Enter the activation code received by email from the EPCGen.Net website."

    End Sub

    Private Sub Button_Process_Click(sender As Object, e As EventArgs) Handles Button_Process.Click
    End Sub

    Public Sub PopulateReturnedData(s As String())

    End Sub

    ''' <summary>
    ''' The hint, plus resetting GV.LoadNow to 0, so edits made after the user enters the field are
    ''' validated.
    ''' </summary>
    Private Sub TextBox_EA_Name_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_EA_Name.GotFocus

        TextBox_EA_Trading_Name.ForeColor = Color.Black
        Label_Comment.Text = "Please enter the name of the assessor."
        GV.LoadNow = 0

    End Sub

    ''' <summary>
    ''' The label text set in either branch is replaced straight away by CheckForAssessorDetails,
    ''' which sets it to empty or to the "complete all" prompt. Only the error icon and the colour
    ''' from this handler remain.
    ''' </summary>
    Private Sub TextBox_EA_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_EA_Name.TextChanged

        If GV.LoadNow = 0 Then

            If TextBox_EA_Name.Text.Trim = "" Then

                MDI.ErrorProvider1.SetError(TextBox_EA_Name, "Please enter the name of the assessor.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the name of the assessor."

            Else
                MDI.ErrorProvider1.SetError(TextBox_EA_Name, "")
                Label_Comment.Text = ""
                Label_Comment.ForeColor = Color.Black

            End If

            CheckForAssessorDetails()

        End If

    End Sub

    ''' <summary>
    ''' Same focus pattern as the assessor name: hint text, and GV.LoadNow back to 0.
    ''' </summary>
    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_EA_Trading_Name.GotFocus

        TextBox_EA_Trading_Name.ForeColor = Color.Black
        Label_Comment.Text = "Enter the name of the assessor's employer. If self-employed enter the assessor's trading name."
        GV.LoadNow = 0

    End Sub

    ''' <summary>
    ''' Same check as the assessor name: an error while the trimmed text is empty, then
    ''' CheckForAssessorDetails recomputes slot 4.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_EA_Trading_Name.TextChanged

        If GV.LoadNow = 0 Then

            If TextBox_EA_Trading_Name.Text.Trim = "" Then

                MDI.ErrorProvider1.SetError(TextBox_EA_Trading_Name, "Please enter the name of the assessor's employer.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the name of the assessor's employer. If self-employed enter the assessor's trading name."

            Else
                MDI.ErrorProvider1.SetError(TextBox_EA_Trading_Name, "")
                Label_Comment.Text = ""
                Label_Comment.ForeColor = Color.Black

            End If

            CheckForAssessorDetails()

        End If

    End Sub

    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_EA_Trading_Address.GotFocus

        TextBox_EA_Trading_Address.ForeColor = Color.Black
        Label_Comment.Text = "Enter the first line of the address of the assessor's employer. If self-employed enter the assessor's trading address."
        GV.LoadNow = 0

    End Sub

    ''' <summary>
    ''' Validates the employer address the same way, then recomputes slot 4 through
    ''' CheckForAssessorDetails.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_EA_Trading_Address.TextChanged

        If GV.LoadNow = 0 Then

            If TextBox_EA_Trading_Address.Text.Trim = "" Then

                MDI.ErrorProvider1.SetError(TextBox_EA_Trading_Address, "Please enter the address of the assessor's employer.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the address of the assessor's employer. If self-employed enter the assessor's trading address."

            Else
                MDI.ErrorProvider1.SetError(TextBox_EA_Trading_Address, "")
                Label_Comment.Text = ""
                Label_Comment.ForeColor = Color.Black

            End If

            CheckForAssessorDetails()

        End If

    End Sub

    Private Sub TextBox_Scheme_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Scheme.GotFocus

        TextBox_Scheme.ForeColor = Color.Black
        Label_Comment.Text = "Enter the name of the accreditation scheme."
        GV.LoadNow = 0

    End Sub

    ''' <summary>
    ''' Validates the scheme name the same way; TextBox_Scheme is pre-filled from settings in
    ''' Initial_Load.
    ''' </summary>
    Private Sub TextBox_Scheme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Scheme.TextChanged

        If GV.LoadNow = 0 Then

            If TextBox_Scheme.Text.Trim = "" Then

                MDI.ErrorProvider1.SetError(TextBox_Scheme, "Please enter the name of the approved organisation.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the name of the approved organisation."

            Else
                MDI.ErrorProvider1.SetError(TextBox_Scheme, "")
                Label_Comment.Text = ""
                Label_Comment.ForeColor = Color.Black

            End If

            CheckForAssessorDetails()

        End If

    End Sub

    Private Sub MaskedTextBox_EAnumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox_EAnumber.GotFocus

        MaskedTextBox_EAnumber.ForeColor = Color.Black
        Label_Comment.Text = "Please enter the Energy Assessor number, this should be 4 letters or special characters followed by 6 digits."

    End Sub

    ''' <summary>
    ''' Upper-casing changes the text, which raises TextChanged again, so the number is revalidated
    ''' in its stored form.
    ''' </summary>
    Private Sub MaskedTextBox_EAnumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox_EAnumber.LostFocus

        MaskedTextBox_EAnumber.Text = MaskedTextBox_EAnumber.Text.ToUpper

    End Sub

    Private Sub MaskedTextBox_EAnumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaskedTextBox_EAnumber.TextChanged

        If GV.LoadNow = 0 Then

            ' CheckAssessorNumberFormat fails any length other than 10 too, so a wrong length and
            ' a wrong format of the right length both set the error.
            If Not CheckAssessorNumberFormat() Then

                MDI.ErrorProvider1.SetError(MaskedTextBox_EAnumber, "Please enter the Energy Assessor number, this should be 4 letters or special characters followed by 6 digits.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the Energy Assessor number, this should be 4 letters or special characters followed by 6 digits."

            Else
                MDI.ErrorProvider1.SetError(MaskedTextBox_EAnumber, "")
                Label_Comment.Text = ""
                Label_Comment.ForeColor = Color.Black

            End If

            CheckForAssessorDetails()

        End If

    End Sub

    ''' <summary>
    ''' Returns True only for exactly 10 characters: four from letters of either case, hyphen,
    ''' slash, backslash or underscore, then six digits. For example, "ABCD123456" passes and
    ''' "AB1D123456" fails. This set is wider than the keys TbKeyPress lets through, so pasted or
    ''' loaded text can contain hyphens, backslashes or lower case and still pass.
    ''' </summary>
    Private Function CheckAssessorNumberFormat() As Boolean
        If MaskedTextBox_EAnumber.Text.Length <> 10 Then
            Return False
        Else
            Dim c() As Char = MaskedTextBox_EAnumber.Text.ToCharArray
            ' R only ever goes from True to False, so one bad character anywhere fails the whole
            ' number.
            Dim R As Boolean = True
            For i As Integer = 0 To 3
                Select Case Asc(c(i))
                    Case 45, 47, 65 To 90, 92, 95, 97 To 122 'letters, slash, backslash, hyphen and underscore (critical for subdivisions)
                    Case Else
                        R = False
                End Select
            Next
            For i As Integer = 4 To 9
                Select Case Asc(c(i))
                    Case 48 To 57 'Numbers only
                    Case Else
                        R = False
                End Select
            Next
            Return R
        End If
    End Function

    ''' <summary>
    ''' Whichever branch runs, GV.LoadNow ends at 0 when this handler returns.
    ''' </summary>
    Private Sub TextBox_Related_Disclosure_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Related_Disclosure.GotFocus

        If TextBox_Address_Line1.Enabled = False Then
            GV.LoadNow = 1
        End If

        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = "The energy assessor producing the certificate must indicate any relationship to the occupier of the building. Otherwise state 'not applicable'."
        GV.LoadNow = 0

    End Sub

    ''' <summary>
    ''' An empty selection clears slot 5 and shows the disclosure prompt; no branch here sets slot 5
    ''' back to True. The red colour remains, but CheckForAssessorDetails then replaces the label
    ''' text.
    ''' </summary>
    Private Sub ComboBox_Related_Disclosure_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Related_Disclosure.SelectedIndexChanged

        If GV.LoadNow = 0 Then

            If ComboBox_Related_Disclosure.SelectedIndex = -1 Then
                control_count(5) = False
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "The energy assessor producing the certificate must indicate any relationship to the occupier of the building."
            End If

            CheckForAssessorDetails()

        End If

    End Sub

    ''' <summary>
    ''' Code to do final checks/updates on Page 1 elements
    ''' </summary>
    Private Sub CheckForAssessorDetails()

        Dim s As Boolean = False
        If LoadModule.ActiveFile.DECCheck Then
            If ComboBox_Related_Disclosure.SelectedIndex > -1 Then
                s = True
            End If
        End If

        If LoadModule.ActiveFile.DECCheck = False AndAlso LoadModule.ActiveFile.ARCheck = True Then
            s = True
        End If

        If s = True AndAlso TextBox_EA_Name.Text <> "" AndAlso TextBox_EA_Trading_Name.Text <> "" AndAlso TextBox_EA_Trading_Address.Text <> "" AndAlso TextBox_Scheme.Text <> "" AndAlso MaskedTextBox_EAnumber.Text <> "" AndAlso CheckAssessorNumberFormat() Then
            GroupBox4.Enabled = False
            control_count(4) = True
            Enable_Controls_Pg1(control_count, False)
            Label_Comment.Text = ""
        Else
            control_count(4) = False
            Enable_Controls_Pg1(control_count, False)
            Label_Comment.Text = "Please complete all the Assessor details."
        End If

    End Sub

    ''' <summary>
    ''' Same focus pattern for all four address lines: hint text, and GV.LoadNow ends at 0.
    ''' </summary>
    Private Sub TextBox5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Address_Line4.GotFocus,
           TextBox_Address_Line3.GotFocus, TextBox_Address_Line2.GotFocus,
           TextBox_Address_Line1.GotFocus

        If TextBox_Address_Line2.Enabled = False Then
            GV.LoadNow = 1
        End If

        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = "Enter the name and address of the building to be assessed."
        GV.LoadNow = 0

    End Sub

    Private Sub Address_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Address_Line4.TextChanged,
        TextBox_Address_Line3.TextChanged, TextBox_Address_Line2.TextChanged, TextBox_Address_Line1.TextChanged

        If GV.LoadNow = 0 Then
            Label_Comment.Text = ""

            If TextBox_Address_Line1.Text = "" And TextBox_Address_Line2.Text = "" And TextBox_Address_Line3.Text = "" And TextBox_Address_Line4.Text = "" Then

                control_count(7) = False
                Enable_Controls_Pg1(control_count, False)
                MDI.ErrorProvider1.SetError(TextBox_Address_Line1, "Please enter the name and address of the building to be assessed.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Enter the first line of the address of the building to be assessed." & vbNewLine &
                    "If the occupied space under assessment is part of a building, then you should enter a brief description of the space occupied," & vbNewLine &
                    "for example 'Floors 2, 3 and 4'."

            Else
                MDI.ErrorProvider1.SetError(TextBox_Address_Line1, "")
                Label_Comment.Text = ""
                control_count(7) = True
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.ForeColor = Color.Black
            End If
        End If

    End Sub

    ''' <summary>
    ''' Gives the post-town hint and leaves GV.LoadNow at 0, like the other GotFocus handlers.
    ''' </summary>
    Private Sub TextBox_Address_PostTown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Address_PostTown.GotFocus

        If MaskedTextBox_PostCode.Enabled = False Then
            GV.LoadNow = 1
        End If

        TextBox_Address_Line2.ForeColor = Color.Black
        Label_Comment.Text = "Enter the Post Town of the building to be assessed."
        GV.LoadNow = 0

    End Sub

    ''' <summary>
    ''' Slot 8 is True whenever the post town has any text.
    ''' </summary>
    Private Sub TextBox_Address_PostTown_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Address_PostTown.TextChanged

        If GV.LoadNow = 0 Then
            Label_Comment.Text = ""

            If TextBox_Address_PostTown.Text = "" Then

                control_count(8) = False
                Enable_Controls_Pg1(control_count, False)
                MDI.ErrorProvider1.SetError(TextBox_Address_PostTown, "Please enter the Post Town of the building to be assessed.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the Post Town of the building to be assessed."

            Else
                MDI.ErrorProvider1.SetError(TextBox_Address_PostTown, "")
                Label_Comment.Text = ""
                control_count(8) = True
                Enable_Controls_Pg1(control_count, False)
                Label_Comment.ForeColor = Color.Black
            End If
        End If

    End Sub

    ''' <summary>
    ''' Postcode hint; GV.LoadNow ends at 0 as in the other GotFocus handlers.
    ''' </summary>
    Private Sub MaskedTextBox3or4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox_PostCode.GotFocus

        If MaskedTextBox_UPRN.Enabled = False Then
            GV.LoadNow = 1
        End If

        Label_Comment.Text = "Enter the postcode of the building to be assessed."
        GV.LoadNow = 0

    End Sub

    ''' <summary>
    ''' Normalises the postcode when focus leaves: it upper-cases the text, removes spaces, and puts
    ''' one space before the final digit and two letters. Splitting on a capturing group keeps the
    ''' captured part, so "AB12CD" splits into "AB1" and "2CD" and becomes "AB1 2CD". Text that does
    ''' not match is still stored upper-cased with its spaces removed. Writing Text raises
    ''' TextChanged, which runs CheckPostCode again.
    ''' </summary>
    Public Sub MaskedTextBox_PostCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MaskedTextBox_PostCode.Validating

        Dim PC As String = MaskedTextBox_PostCode.Text.ToUpper
        If PC.Contains(" ") Then PC = Replace(PC, " ", "") 'maskedtextbox will ignore a space in textbox

        ' The pattern is not anchored, so it tests whether a postcode shape appears anywhere in
        ' the text.
        If System.Text.RegularExpressions.Regex.IsMatch(PC, "([A-Z]{1,2}[0-9R][0-9A-Z]?[0-9][A-Z]{2})") = True Then
            Dim s As String() = System.Text.RegularExpressions.Regex.Split(PC, "([0-9][A-Z]{2})")
            PC = s(0) & " " & s(1)
            MaskedTextBox_PostCode.Text = PC

        Else

            MaskedTextBox_PostCode.Text = PC

        End If

    End Sub

    Public Sub MaskedTextBox_PostCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaskedTextBox_PostCode.TextChanged

        If GV.LoadNow = 0 Then

            Label_Comment.Text = ""

            ' The length is measured on the displayed text, including any space, so 5 to 8
            ' characters covers forms such as "A1 1AA" up to "AB12 3CD".
            If MaskedTextBox_PostCode.Text.Length < 5 Or MaskedTextBox_PostCode.Text.Length > 8 Then

                control_count(9) = False
                Enable_Controls_Pg1(control_count, False)
                MDI.ErrorProvider1.SetError(MaskedTextBox_PostCode, "Please enter the postcode of the building to be assessed.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the postcode of the building to be assessed."

            Else

                ' CheckPostCode returns True on failure, so slot 9 is set to the opposite of its
                ' result, as CheckPostCode itself also does.
                If CheckPostCode() Then
                    control_count(9) = False
                Else
                    control_count(9) = True
                End If

                Enable_Controls_Pg1(control_count, False)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns True when the postcode is not accepted, and False when it is. Acceptance needs the
    ''' upper-cased, space-free text to contain the postcode pattern and PostCodeDefinition to
    ''' return a nonzero value. It also sets slot 9 to the opposite of its result and updates the
    ''' error display.
    ''' </summary>
    Public Function CheckPostCode() As Boolean
        Dim R As Boolean = True

        Dim PC As String = MaskedTextBox_PostCode.Text.ToUpper
        If PC.Contains(" ") Then PC = Replace(PC, " ", "") 'maskedtextbox will ignore a space in textbox

        If System.Text.RegularExpressions.Regex.IsMatch(PC, "[A-Z]{1,2}[0-9R][0-9A-Z]?[0-9][A-Z]{2}") = True Then  'check validity of postcode format.

            Try

                ' PostCodeDefinition receives the box text as typed, spaces included, not the
                ' normalised PC.
                Dim result As Integer = PostCodeDefinition(MaskedTextBox_PostCode.Text)

                If result <> 0 Then

                    MDI.ErrorProvider1.SetError(MaskedTextBox_PostCode, "")
                    Label_Comment.Text = ""
                    Label_Comment.ForeColor = Color.Black

                    ' An accepted postcode also refreshes the degree-day period label.
                    RefreshDegreeDayDates()

                    R = False
                Else
                    MDI.ErrorProvider1.SetError(MaskedTextBox_PostCode, "Postcode does not match CIPS records. Ensure postcode is correct.")
                    Label_Comment.Text = "Postcode does not match CIPS records. Ensure postcode is correct."
                    Label_Comment.ForeColor = Color.Red
                End If

            Catch ex As Exception
                MDI.ErrorProvider1.SetError(MaskedTextBox_PostCode, "Please enter the postcode of the building to be assessed.")
                Label_Comment.ForeColor = Color.Red
                Label_Comment.Text = "Please enter the postcode of the building to be assessed."
            End Try

        Else
            MDI.ErrorProvider1.SetError(MaskedTextBox_PostCode, "Please enter the postcode of the building to be assessed.")
            Label_Comment.ForeColor = Color.Red
            Label_Comment.Text = "Please enter a valid postcode."
        End If
        control_count(9) = Not R

        Return R

    End Function

    ''' <summary>
    ''' UPRN hint; GV.LoadNow ends at 0 here too, so the UPRN edits that follow are validated.
    ''' </summary>
    Private Sub MaskedTextBox_UPRN_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox_UPRN.GotFocus

        If TextBox_Occupier.Enabled = False Then
            GV.LoadNow = 1
        End If

        MaskedTextBox_UPRN.ForeColor = Color.Black
        Label_Comment.Text = "Enter the 10-digit Unique Property Reference Number (UPRN) of the building to be assessed."
        GV.LoadNow = 0

    End Sub

End Class
