Public Class decpg6_Fuel_Consumption

    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)
    Private m_PageValid As Boolean = False
    ''' <summary>
    ''' The rows in fuel slot order 0 to 11, as ActiveFile's fuel arrays and ConversionFactors.
    ''' </summary>
    Private Rows() As CustContLib.FuelDataEntry
    Private MainFuel As Integer
    ' While set, the rows are being filled and nothing is validated.
    Private skip As Boolean = False

    Private Sub REvent(ByVal complete As Boolean)
        RaiseEvent PageNowValid("FuelConsumption", complete)
        m_PageValid = complete
    End Sub

    Private Sub decpg6_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Validity changes raised through REvent are passed to ActiveFile.CheckForData.
        AddHandler PageNowValid, AddressOf ActiveFile.CheckForData

        Rows = {FuelDataEntry1, FuelDataEntry2, FuelDataEntry3, FuelDataEntry4, FuelDataEntry5, FuelDataEntry6, FuelDataEntry7, FuelDataEntry8, FuelDataEntry9, FuelDataEntry10, FuelDataEntry11, FuelDataEntry12}
        For Each FDE As CustContLib.FuelDataEntry In Rows
            AddHandler FDE.MTB1Click, AddressOf MaskedTextBox1_GotFocus
            AddHandler FDE.MTB2Click, AddressOf MaskedTextBox2_GotFocus
            AddHandler FDE.Checkedchanged, AddressOf FuelDataEntry_Checkedchanged
            AddHandler FDE.MTBTC, AddressOf FuelDataEntry_MTBTC
            AddHandler FDE.TBTC, AddressOf FuelDataEntry_Update
            AddHandler FDE.CBChange, AddressOf FuelDataEntry_Update
        Next

        UpdateData()

        Label11.Text = "For each fuel used tick its row and enter the measured consumption (kWh) and the start and end dates of the measurement period."
        GroupBox1.Text &= " for assessment period " & Format(ActiveFile.AssessmentStartDate, "d") & " to " & Format(ActiveFile.AssessmentEndDate, "d")
    End Sub

#Region "Calendar"

    Private Sub SetCalendar(ByVal MTB As MaskedTextBox, ByVal DefaultDate As Date, ByVal Comment As String, ByVal Caption As String)
        CalPopUP.SetCalendar(MTB, DefaultDate, Caption)
        CalPopUP.Visible = True
    End Sub

    ''' <summary>
    ''' The suggested date is the box's own date, else the assessment start, else one year before
    ''' today.
    ''' </summary>
    Private Sub MaskedTextBox1_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim FDE As CustContLib.FuelDataEntry = sender
        Dim MTB As MaskedTextBox = FDE.MaskedTextBox1
        Dim SuggestedDate As Date = DateAdd(DateInterval.Year, -1, Date.Today)
        If IsDate(MTB.Text) Then
            SuggestedDate = CDate(MTB.Text)
        ElseIf IsDate(ActiveFile.AssessmentStartDate) Then
            SuggestedDate = ActiveFile.AssessmentStartDate.Value
        End If
        SetCalendar(MTB, SuggestedDate, "", FDE.LabelText)
    End Sub

    ''' <summary>
    ''' The suggested date is the box's own date, else the assessment end, else today.
    ''' </summary>
    Private Sub MaskedTextBox2_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim FDE As CustContLib.FuelDataEntry = sender
        Dim MTB As MaskedTextBox = FDE.MaskedTextBox2
        Dim SuggestedDate As Date = Date.Today
        If IsDate(MTB.Text) Then
            SuggestedDate = CDate(MTB.Text)
        ElseIf IsDate(ActiveFile.AssessmentEndDate) Then
            SuggestedDate = ActiveFile.AssessmentEndDate.Value
        End If
        SetCalendar(MTB, SuggestedDate, "", FDE.LabelText)
    End Sub

    ''' <summary>
    ''' Only StartDate is used. A future date leaves the box empty and keeps the calendar open.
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
                REvent(False)
                Exit Sub
            End If
            MTB.Text = StartDate.ToShortDateString
            MDI.ErrorProvider1.SetError(CalPopUP, "")
            CalPopUP.Visible = False
        End If
    End Sub

#End Region

#Region "Row checks"

    ''' <summary>
    ''' A ticked row can be edited; unticking clears it. The main heating fuel's row stays ticked.
    ''' </summary>
    Private Sub FuelDataEntry_Checkedchanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim FDE As CustContLib.FuelDataEntry = sender
        With FDE
            .TextBox1.Enabled = .CheckBox1.Checked
            .Button_StartDate.Enabled = .CheckBox1.Checked
            .Button_EndDate.Enabled = .CheckBox1.Checked
            .ComboBox1.Enabled = .CheckBox1.Checked
            If .CheckBox1.Checked Then
                .TextBox1.BackColor = SystemColors.Window
                If .ComboBox1.SelectedIndex = -1 Then .ComboBox1.SelectedIndex = 0
            Else
                .TextBox1.BackColor = SystemColors.Control
                .TextBoxText = ""
                .MaskedTextBox1Text = "  /  /"
                .MaskedTextBox2Text = "  /  /"
                .ComboBox1.SelectedIndex = -1
            End If
        End With
        CheckRows(Nothing)
    End Sub

    Private Sub FuelDataEntry_MTBTC(ByVal sender As Object, ByVal e As EventArgs)
        CheckRows(sender)
    End Sub

    Private Sub FuelDataEntry_Update(ByVal sender As Object, ByVal e As EventArgs)
        CheckRows(Nothing)
    End Sub

    ''' <summary>
    ''' Checks every ticked row as ORCFile.Check_FuelConsumption checks the stored data: a
    ''' consumption of at least 0 and two dates, and the main heating fuel's row filled. A period
    ''' more than 7 days off a year gives a note, more than 31 days off a year or off the
    ''' assessment dates a warning; those still let the user go on. Notes and warnings are shown
    ''' for the row whose date changed (Changed) only, and not while the page loads.
    ''' </summary>
    Private Sub CheckRows(ByVal Changed As CustContLib.FuelDataEntry)
        If skip = True Then Exit Sub
        Dim Valid As Boolean = True
        Label11.ForeColor = Color.Black
        Label11.Text = ""
        For Each FDE As CustContLib.FuelDataEntry In Rows
            If FDE.CheckBox1.Checked Then
                If FDE.DataIsValid AndAlso CDec(FDE.TextBoxText) >= 0 Then
                    If FDE Is Changed And GV.LoadNow = 0 Then
                        Dim Diff As Integer = Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, CDate(FDE.MaskedTextBox1Text)), CDate(FDE.MaskedTextBox2Text)))
                        Dim DSDiff As Integer = 0
                        If ActiveFile.AssessmentStartDate.HasValue And ActiveFile.AssessmentEndDate.HasValue Then DSDiff = Math.Max(Math.Abs(DateDiff(DateInterval.Day, CDate(FDE.MaskedTextBox1Text), ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, CDate(FDE.MaskedTextBox2Text), ActiveFile.AssessmentEndDate.Value)))
                        If Diff > 31 Or DSDiff > 31 Then
                            MessageBox.Show("Data Quality Warning!" & vbLf & "Invalid Measurement Period. Obtain an estimate from the " & FDE.Label1.Text & " supply company to cover a valid period." & vbLf & "The following outputs will be prohibited until this is resolved:" & vbCrLf & "Display Energy Certificate, Technical Table and XML for Lodgement", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ElseIf Diff > 7 Then
                            MsgBox(("Data Quality Warning!" & vbCrLf & "The software will extrapolate/interpolate the " & FDE.Label1.Text & " data by " & Diff & " days to derive energy consumption for a 365 day period."), MsgBoxStyle.Information, "Data Quality Warning")
                        End If
                    End If
                Else
                    ' The first failing row names its fault; a bad end date takes priority over
                    ' the start date, which takes priority over the consumption.
                    If Valid Then
                        Label11.ForeColor = Color.Red
                        If Not IsNumeric(FDE.TextBoxText) Then Label11.Text = FDE.LabelText & ": Ensure energy consumption is a number."
                        If IsNumeric(FDE.TextBoxText) AndAlso CDec(FDE.TextBoxText) < 0 Then Label11.Text = FDE.LabelText & ": Energy consumption must not be negative."
                        If Not IsDate(FDE.MaskedTextBox1Text) Then Label11.Text = FDE.LabelText & ": Ensure start date is a valid date."
                        If Not IsDate(FDE.MaskedTextBox2Text) Then Label11.Text = FDE.LabelText & ": Ensure end date is a valid date."
                    End If
                    Valid = False
                End If
            End If
        Next
        If Not Rows(MainFuel).CheckBox1.Checked Then Valid = False
        Button_Next.Enabled = Valid
        REvent(Valid)
    End Sub

#End Region

    Private Sub Button_Next_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Next.Click
        CalPopUP.Visible = False
        ORC_MDI_Pages.MDIChangePage("E2i7")
    End Sub

#Region "Upload/Download"

    ''' <summary>
    ''' Fills the rows from ActiveFile. The main heating fuel's dates were entered on E1 (and, for
    ''' electric heating, slot 0 on E2i5), so its row is always ticked; any other row is ticked
    ''' when it holds data.
    ''' </summary>
    Public Overrides Sub UpdateData()
        skip = True
        MainFuel = ActiveFile.ConversionFactors.FindIDfromName(ActiveFile.MainHeatingFuel)
        For i = 0 To 11
            With Rows(i)
                If ActiveFile.FuelConsumption(i) IsNot Nothing Then .TextBoxText = ActiveFile.FuelConsumption(i)
                .MaskedTextBox1Text = ActiveFile.FuelStartDate(i)
                .MaskedTextBox2Text = ActiveFile.FuelEndDate(i)
                .CheckBox1.Checked = i = MainFuel Or ActiveFile.FuelConsumption(i) IsNot Nothing Or ActiveFile.FuelStartDate(i) IsNot Nothing Or ActiveFile.FuelEndDate(i) IsNot Nothing
                If .CheckBox1.Checked And ActiveFile.FuelEstimate(i) > -1 Then .ComboBox1.SelectedIndex = ActiveFile.FuelEstimate(i)
            End With
        Next
        Rows(MainFuel).CheckBox1.Enabled = False
        TextBox_OtherName.Text = ActiveFile.OtherName
        skip = False
        CheckRows(Nothing)
    End Sub

    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        For i = 0 To 11
            With Rows(i)
                If .CheckBox1.Checked And IsNumeric(.TextBoxText) Then
                    ActiveFile.FuelConsumption(i) = CDec(.TextBoxText)
                Else
                    ActiveFile.FuelConsumption(i) = Nothing
                End If
                If IsDate(.MaskedTextBox1Text) Then ActiveFile.FuelStartDate(i) = CDate(.MaskedTextBox1Text) Else ActiveFile.FuelStartDate(i) = Nothing
                If IsDate(.MaskedTextBox2Text) Then ActiveFile.FuelEndDate(i) = CDate(.MaskedTextBox2Text) Else ActiveFile.FuelEndDate(i) = Nothing
                ' SelectedIndex -1 (no choice, unticked rows) is saved and not written to the file.
                ActiveFile.FuelEstimate(i) = .ComboBox1.SelectedIndex
            End With
        Next
        ' An empty name keeps the stored one, which is "Other" unless the user gave a name.
        If TextBox_OtherName.Text <> "" Then ActiveFile.OtherName = TextBox_OtherName.Text
        Return False
    End Function

#End Region

End Class
