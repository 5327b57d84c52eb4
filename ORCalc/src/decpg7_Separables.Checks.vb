' Collects metered consumption for separable special uses, with one FuelDataEntry per fuel inside
' group boxes on each tab, and decides whether the page may move on. On load, the page subscribes
' ActiveFile.CheckForData to PageNowValid and adds the assessment period to the group box
' captions. Clicking a date box opens the shared CalPopUP with a sensible default date. Every
' amount edit, date edit or tick change reruns CheckControls, which validates each ticked entry
' against the assessment dates and the fuel's own annual consumption. It then reports the result
' through REvent and enables or disables Button_Next, which keeps the page flag, the listeners and
' the button in step.
Imports CustContLib

Partial Public Class decpg7_Separables
    Inherits MyForm

    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents TextBox_B5_SeparableArea As TextBox
    Friend WithEvents Label96 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label97 As Label
    ''' <summary>
    ''' The one calendar popup that every start and end date box on the page shares; SetCalendar
    ''' retargets it each time it opens.
    ''' </summary>
    Friend WithEvents CalPopUP As CalendarPopUP
    ''' <summary>
    ''' Enabled only after a CheckControls pass finds no invalid ticked entry.
    ''' </summary>
    Friend WithEvents Button_Next As StateButton

    ''' <summary>
    ''' Raised only through REvent, so each raise also updates m_PageValid.
    ''' </summary>
    Public Event PageNowValid As PageNowValidEventHandler
    ''' <summary>
    ''' Largest allowed gap, in days, between a measurement period and a full 365-day year;
    ''' CheckControls sets it to 7 before each comparison.
    ''' </summary>
    Private MaxDiff As Integer
    ''' <summary>
    ''' Days by which an entry's end date misses its start date plus 365, as an absolute value; it
    ''' is recomputed for each valid ticked entry.
    ''' </summary>
    Private DQDiff As Integer
    ''' <summary>
    ''' The larger of the start-date and end-date misalignments with the assessment period, in days;
    ''' above 31, the entry is rejected.
    ''' </summary>
    Private DSDiff As Integer
    ''' <summary>
    ''' Reports validity under the key "SepConsumption" to PageNowValid listeners and stores the
    ''' same value in m_PageValid, so the page flag and ActiveFile never disagree.
    ''' </summary>
    Private Sub REvent(ByVal complete As Boolean)
        RaiseEvent PageNowValid("SepConsumption", complete)
        m_PageValid = complete
    End Sub
    Public Sub decpg7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Subscribed before anything else runs, so every later REvent on this page reaches
        ' ActiveFile.CheckForData.
        AddHandler PageNowValid, AddressOf ActiveFile.CheckForData

        UpdateData()

        Label11.Text = "For each applicable fuel type enter the measured consumption (kWh) and select the start and end dates of the measurement period."
        ' The suffix is appended with +=, so the designer caption stays as the prefix; "d" formats
        ' with the current culture's short date pattern, and only the odd-numbered group boxes get
        ' this suffix.
        GroupBox1.Text += " for assessment period " & Format(ActiveFile.AssessmentStartDate, "d") & " to " & Format(ActiveFile.AssessmentEndDate, "d")
        GroupBox3.Text += " for assessment period " & Format(ActiveFile.AssessmentStartDate, "d") & " to " & Format(ActiveFile.AssessmentEndDate, "d")
        GroupBox5.Text += " for assessment period " & Format(ActiveFile.AssessmentStartDate, "d") & " to " & Format(ActiveFile.AssessmentEndDate, "d")
        GroupBox7.Text += " for assessment period " & Format(ActiveFile.AssessmentStartDate, "d") & " to " & Format(ActiveFile.AssessmentEndDate, "d")
        GroupBox9.Text += " for assessment period " & Format(ActiveFile.AssessmentStartDate, "d") & " to " & Format(ActiveFile.AssessmentEndDate, "d")
    End Sub
    ''' <summary>
    ''' Points CalPopUP at the given masked box with a starting date and caption, then makes it
    ''' visible.
    ''' </summary>
    Private Sub SetCalendar(MTB As MaskedTextBox, DefaultDate As Date, Comment As String, Caption As String)
        CalPopUP.SetCalendar(MTB, DefaultDate, Caption)

        'activate the calendar.
        CalPopUP.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the calendar for the start-date box of whichever of the sixty entries raised
    ''' MTB1Click; the entry's LabelText becomes the popup caption.
    ''' </summary>
    Private Sub MaskedTextBox1_GotFocus(sender As Object, e As EventArgs) Handles FuelDataEntry10.MTB1Click, FuelDataEntry12.MTB1Click, FuelDataEntry11.MTB1Click, FuelDataEntry9.MTB1Click, FuelDataEntry8.MTB1Click, FuelDataEntry7.MTB1Click, FuelDataEntry6.MTB1Click, FuelDataEntry5.MTB1Click, FuelDataEntry4.MTB1Click, FuelDataEntry3.MTB1Click, FuelDataEntry2.MTB1Click, FuelDataEntry1.MTB1Click, FuelDataEntry13.MTB1Click, FuelDataEntry22.MTB1Click, FuelDataEntry24.MTB1Click, FuelDataEntry23.MTB1Click, FuelDataEntry21.MTB1Click, FuelDataEntry20.MTB1Click, FuelDataEntry19.MTB1Click, FuelDataEntry18.MTB1Click, FuelDataEntry17.MTB1Click, FuelDataEntry16.MTB1Click, FuelDataEntry15.MTB1Click, FuelDataEntry14.MTB1Click, FuelDataEntry25.MTB1Click, FuelDataEntry34.MTB1Click, FuelDataEntry36.MTB1Click, FuelDataEntry35.MTB1Click, FuelDataEntry33.MTB1Click, FuelDataEntry32.MTB1Click, FuelDataEntry31.MTB1Click, FuelDataEntry30.MTB1Click, FuelDataEntry29.MTB1Click, FuelDataEntry28.MTB1Click, FuelDataEntry27.MTB1Click, FuelDataEntry26.MTB1Click, FuelDataEntry37.MTB1Click, FuelDataEntry46.MTB1Click, FuelDataEntry48.MTB1Click, FuelDataEntry47.MTB1Click, FuelDataEntry45.MTB1Click, FuelDataEntry44.MTB1Click, FuelDataEntry43.MTB1Click, FuelDataEntry42.MTB1Click, FuelDataEntry41.MTB1Click, FuelDataEntry40.MTB1Click, FuelDataEntry39.MTB1Click, FuelDataEntry38.MTB1Click, FuelDataEntry49.MTB1Click, FuelDataEntry58.MTB1Click, FuelDataEntry60.MTB1Click, FuelDataEntry59.MTB1Click, FuelDataEntry57.MTB1Click, FuelDataEntry56.MTB1Click, FuelDataEntry55.MTB1Click, FuelDataEntry54.MTB1Click, FuelDataEntry53.MTB1Click, FuelDataEntry52.MTB1Click, FuelDataEntry51.MTB1Click, FuelDataEntry50.MTB1Click
        Dim CurrentTextBox = DirectCast(sender, FuelDataEntry)
        Dim mytb = CurrentTextBox.MaskedTextBox1
        Dim CurrentDate As Date
        ' Default date falls back in order: the date already typed, then the assessment start,
        ' then one year before today (for example 10 March 2024 gives 10 March 2023), so the
        ' calendar never opens on an empty value.
        If IsDate(mytb.Text) Then
            CurrentDate = mytb.Text
        ElseIf IsDate(ActiveFile.AssessmentStartDate) Then
            CurrentDate = ActiveFile.AssessmentStartDate.Value
        Else
            CurrentDate = DateAdd(DateInterval.Year, -1, Date.Today)
        End If

        SetCalendar(mytb, CurrentDate, "", CurrentTextBox.LabelText)

    End Sub

    ''' <summary>
    ''' Mirror of the start-date handler for the end-date box, defaulting towards the end of a
    ''' period instead.
    ''' </summary>
    Private Sub MaskedTextBox2_GotFocus(sender As Object, e As EventArgs) Handles FuelDataEntry10.MTB2Click, FuelDataEntry12.MTB2Click, FuelDataEntry11.MTB2Click, FuelDataEntry9.MTB2Click, FuelDataEntry8.MTB2Click, FuelDataEntry7.MTB2Click, FuelDataEntry6.MTB2Click, FuelDataEntry5.MTB2Click, FuelDataEntry4.MTB2Click, FuelDataEntry3.MTB2Click, FuelDataEntry2.MTB2Click, FuelDataEntry1.MTB2Click, FuelDataEntry13.MTB2Click, FuelDataEntry22.MTB2Click, FuelDataEntry24.MTB2Click, FuelDataEntry23.MTB2Click, FuelDataEntry21.MTB2Click, FuelDataEntry20.MTB2Click, FuelDataEntry19.MTB2Click, FuelDataEntry18.MTB2Click, FuelDataEntry17.MTB2Click, FuelDataEntry16.MTB2Click, FuelDataEntry15.MTB2Click, FuelDataEntry14.MTB2Click, FuelDataEntry25.MTB2Click, FuelDataEntry34.MTB2Click, FuelDataEntry36.MTB2Click, FuelDataEntry35.MTB2Click, FuelDataEntry33.MTB2Click, FuelDataEntry32.MTB2Click, FuelDataEntry31.MTB2Click, FuelDataEntry30.MTB2Click, FuelDataEntry29.MTB2Click, FuelDataEntry28.MTB2Click, FuelDataEntry27.MTB2Click, FuelDataEntry26.MTB2Click, FuelDataEntry37.MTB2Click, FuelDataEntry46.MTB2Click, FuelDataEntry48.MTB2Click, FuelDataEntry47.MTB2Click, FuelDataEntry45.MTB2Click, FuelDataEntry44.MTB2Click, FuelDataEntry43.MTB2Click, FuelDataEntry42.MTB2Click, FuelDataEntry41.MTB2Click, FuelDataEntry40.MTB2Click, FuelDataEntry39.MTB2Click, FuelDataEntry38.MTB2Click, FuelDataEntry49.MTB2Click, FuelDataEntry58.MTB2Click, FuelDataEntry60.MTB2Click, FuelDataEntry59.MTB2Click, FuelDataEntry57.MTB2Click, FuelDataEntry56.MTB2Click, FuelDataEntry55.MTB2Click, FuelDataEntry54.MTB2Click, FuelDataEntry53.MTB2Click, FuelDataEntry52.MTB2Click, FuelDataEntry51.MTB2Click, FuelDataEntry50.MTB2Click
        Dim CurrentTextBox = DirectCast(sender, FuelDataEntry)
        Dim mytb = CurrentTextBox.MaskedTextBox2
        Dim CurrentDate As Date
        ' Fallback order: the typed date, then the assessment end date, then today.
        If IsDate(mytb.Text) Then
            CurrentDate = mytb.Text
        ElseIf IsDate(ActiveFile.AssessmentEndDate) Then
            CurrentDate = ActiveFile.AssessmentEndDate.Value
        Else
            CurrentDate = Date.Today
        End If

        SetCalendar(mytb, CurrentDate, "", CurrentTextBox.LabelText)

    End Sub
    ''' <summary>
    ''' Despite its name, this handles MTBTC from all sixty entries, so any date edit triggers a
    ''' full page revalidation.
    ''' </summary>
    Private Sub MaskedTextBox2_TextChanged(sender As Object, e As EventArgs) Handles FuelDataEntry10.MTBTC, FuelDataEntry12.MTBTC, FuelDataEntry11.MTBTC, FuelDataEntry9.MTBTC, FuelDataEntry8.MTBTC, FuelDataEntry7.MTBTC, FuelDataEntry6.MTBTC, FuelDataEntry5.MTBTC, FuelDataEntry4.MTBTC, FuelDataEntry3.MTBTC, FuelDataEntry2.MTBTC, FuelDataEntry1.MTBTC, FuelDataEntry13.MTBTC, FuelDataEntry22.MTBTC, FuelDataEntry24.MTBTC, FuelDataEntry23.MTBTC, FuelDataEntry21.MTBTC, FuelDataEntry20.MTBTC, FuelDataEntry19.MTBTC, FuelDataEntry18.MTBTC, FuelDataEntry17.MTBTC, FuelDataEntry16.MTBTC, FuelDataEntry15.MTBTC, FuelDataEntry14.MTBTC, FuelDataEntry25.MTBTC, FuelDataEntry34.MTBTC, FuelDataEntry36.MTBTC, FuelDataEntry35.MTBTC, FuelDataEntry33.MTBTC, FuelDataEntry32.MTBTC, FuelDataEntry31.MTBTC, FuelDataEntry30.MTBTC, FuelDataEntry29.MTBTC, FuelDataEntry28.MTBTC, FuelDataEntry27.MTBTC, FuelDataEntry26.MTBTC, FuelDataEntry37.MTBTC, FuelDataEntry46.MTBTC, FuelDataEntry48.MTBTC, FuelDataEntry47.MTBTC, FuelDataEntry45.MTBTC, FuelDataEntry44.MTBTC, FuelDataEntry43.MTBTC, FuelDataEntry42.MTBTC, FuelDataEntry41.MTBTC, FuelDataEntry40.MTBTC, FuelDataEntry39.MTBTC, FuelDataEntry38.MTBTC, FuelDataEntry49.MTBTC, FuelDataEntry58.MTBTC, FuelDataEntry60.MTBTC, FuelDataEntry59.MTBTC, FuelDataEntry57.MTBTC, FuelDataEntry56.MTBTC, FuelDataEntry55.MTBTC, FuelDataEntry54.MTBTC, FuelDataEntry53.MTBTC, FuelDataEntry52.MTBTC, FuelDataEntry51.MTBTC, FuelDataEntry50.MTBTC
        CheckControls()
    End Sub

    ''' <summary>
    ''' Switches an entry between active and blank-and-locked when its tick box changes, then
    ''' revalidates the whole page.
    ''' </summary>
    Private Sub CheckLabelText_Checkedchanged(sender As Object, e As EventArgs) Handles FuelDataEntry10.Checkedchanged, FuelDataEntry12.Checkedchanged, FuelDataEntry11.Checkedchanged, FuelDataEntry9.Checkedchanged, FuelDataEntry8.Checkedchanged, FuelDataEntry7.Checkedchanged, FuelDataEntry6.Checkedchanged, FuelDataEntry5.Checkedchanged, FuelDataEntry4.Checkedchanged, FuelDataEntry3.Checkedchanged, FuelDataEntry2.Checkedchanged, FuelDataEntry1.Checkedchanged, FuelDataEntry13.Checkedchanged, FuelDataEntry22.Checkedchanged, FuelDataEntry24.Checkedchanged, FuelDataEntry23.Checkedchanged, FuelDataEntry21.Checkedchanged, FuelDataEntry20.Checkedchanged, FuelDataEntry19.Checkedchanged, FuelDataEntry18.Checkedchanged, FuelDataEntry17.Checkedchanged, FuelDataEntry16.Checkedchanged, FuelDataEntry15.Checkedchanged, FuelDataEntry14.Checkedchanged, FuelDataEntry25.Checkedchanged, FuelDataEntry34.Checkedchanged, FuelDataEntry36.Checkedchanged, FuelDataEntry35.Checkedchanged, FuelDataEntry33.Checkedchanged, FuelDataEntry32.Checkedchanged, FuelDataEntry31.Checkedchanged, FuelDataEntry30.Checkedchanged, FuelDataEntry29.Checkedchanged, FuelDataEntry28.Checkedchanged, FuelDataEntry27.Checkedchanged, FuelDataEntry26.Checkedchanged, FuelDataEntry37.Checkedchanged, FuelDataEntry46.Checkedchanged, FuelDataEntry48.Checkedchanged, FuelDataEntry47.Checkedchanged, FuelDataEntry45.Checkedchanged, FuelDataEntry44.Checkedchanged, FuelDataEntry43.Checkedchanged, FuelDataEntry42.Checkedchanged, FuelDataEntry41.Checkedchanged, FuelDataEntry40.Checkedchanged, FuelDataEntry39.Checkedchanged, FuelDataEntry38.Checkedchanged, FuelDataEntry49.Checkedchanged, FuelDataEntry58.Checkedchanged, FuelDataEntry60.Checkedchanged, FuelDataEntry59.Checkedchanged, FuelDataEntry57.Checkedchanged, FuelDataEntry56.Checkedchanged, FuelDataEntry55.Checkedchanged, FuelDataEntry54.Checkedchanged, FuelDataEntry53.Checkedchanged, FuelDataEntry52.Checkedchanged, FuelDataEntry51.Checkedchanged, FuelDataEntry50.Checkedchanged
        ' Clears the instruction text as soon as the user starts ticking fuels.
        Label11.Text = ""

        Dim currentFDE As FuelDataEntry = DirectCast(sender, FuelDataEntry)
        If currentFDE.CheckBox1.Checked = True Then
            currentFDE.TextBox1.Enabled = True
            currentFDE.Button_StartDate.Enabled = True
            currentFDE.Button_EndDate.Enabled = True
            currentFDE.TextBox1.BackColor = System.Drawing.SystemColors.Window
            currentFDE.ComboBox1.Enabled = True
            ' A newly enabled entry with no choice yet gets the first list item, so the entry
            ' always carries a selection once it is ticked.
            If currentFDE.ComboBox1.SelectedIndex = -1 Then currentFDE.ComboBox1.SelectedIndex = 0

            ' Runs AreaTextBox and Calc_365 for the entry being enabled before the page-wide check
            ' below.
            AreaTextBox(sender, Nothing)
            Calc_365(DirectCast(sender, FuelDataEntry))

        Else
            ' Both change handlers are detached while the fields are blanked, so the several
            ' resets below do not each start CheckControls and raise message boxes part way
            ' through; a single check runs at the end instead.
            RemoveHandler currentFDE.TBTC, AddressOf FuelDataEntry_Update
            RemoveHandler currentFDE.MTBTC, AddressOf MaskedTextBox2_TextChanged
            ClearAnnual(currentFDE)
            currentFDE.TextBox1.Text = ""
            ' Both date boxes are reset to the bare separators of the mask, which IsDate rejects,
            ' so the date handlers fall back to the assessment dates next time.
            currentFDE.MaskedTextBox1Text = "  /  /"
            currentFDE.MaskedTextBox2Text = "  /  /"
            currentFDE.ComboBox1.SelectedIndex = 0
            currentFDE.TextBox1.Enabled = False
            currentFDE.Button_StartDate.Enabled = False
            currentFDE.Button_EndDate.Enabled = False
            currentFDE.TextBox1.BackColor = SystemColors.Control
            currentFDE.ComboBox1.Enabled = False
            ' Reattached straight after the reset, leaving each event wired to its handler once
            ' again.
            AddHandler currentFDE.TBTC, AddressOf FuelDataEntry_Update
            AddHandler currentFDE.MTBTC, AddressOf MaskedTextBox2_TextChanged
        End If
        ' Runs in both branches, so ticking or unticking an entry always updates PageNowValid and
        ' Button_Next.
        CheckControls()
    End Sub

    ''' <summary>
    ''' Handles TBTC from all sixty entries; every change to a consumption amount reruns the
    ''' page-wide check.
    ''' </summary>
    Private Sub FuelDataEntry_Update(sender As Object, e As EventArgs) Handles FuelDataEntry10.TBTC, FuelDataEntry12.TBTC, FuelDataEntry11.TBTC, FuelDataEntry9.TBTC, FuelDataEntry8.TBTC, FuelDataEntry7.TBTC, FuelDataEntry6.TBTC, FuelDataEntry5.TBTC, FuelDataEntry4.TBTC, FuelDataEntry3.TBTC, FuelDataEntry2.TBTC, FuelDataEntry1.TBTC, FuelDataEntry13.TBTC, FuelDataEntry22.TBTC, FuelDataEntry24.TBTC, FuelDataEntry23.TBTC, FuelDataEntry21.TBTC, FuelDataEntry20.TBTC, FuelDataEntry19.TBTC, FuelDataEntry18.TBTC, FuelDataEntry17.TBTC, FuelDataEntry16.TBTC, FuelDataEntry15.TBTC, FuelDataEntry14.TBTC, FuelDataEntry25.TBTC, FuelDataEntry34.TBTC, FuelDataEntry36.TBTC, FuelDataEntry35.TBTC, FuelDataEntry33.TBTC, FuelDataEntry32.TBTC, FuelDataEntry31.TBTC, FuelDataEntry30.TBTC, FuelDataEntry29.TBTC, FuelDataEntry28.TBTC, FuelDataEntry27.TBTC, FuelDataEntry26.TBTC, FuelDataEntry37.TBTC, FuelDataEntry46.TBTC, FuelDataEntry48.TBTC, FuelDataEntry47.TBTC, FuelDataEntry45.TBTC, FuelDataEntry44.TBTC, FuelDataEntry43.TBTC, FuelDataEntry42.TBTC, FuelDataEntry41.TBTC, FuelDataEntry40.TBTC, FuelDataEntry39.TBTC, FuelDataEntry38.TBTC, FuelDataEntry49.TBTC, FuelDataEntry58.TBTC, FuelDataEntry60.TBTC, FuelDataEntry59.TBTC, FuelDataEntry57.TBTC, FuelDataEntry56.TBTC, FuelDataEntry55.TBTC, FuelDataEntry54.TBTC, FuelDataEntry53.TBTC, FuelDataEntry52.TBTC, FuelDataEntry51.TBTC, FuelDataEntry50.TBTC
        CheckControls()
    End Sub
    ''' <summary>
    ''' Scans every ticked entry and blocks the page if any fails; unticked entries are ignored, so
    ''' a page with nothing ticked counts as valid. If an exception is thrown, the Catch skips
    ''' REvent, and Button_Next and m_PageValid keep their last values.
    ''' </summary>
    Public Sub CheckControls()
        ' The skip flag lets other code suppress validation while it fills the fields in bulk.
        If skip = True Then Exit Sub

        Try
            Dim Invalid As Boolean = False
            ' Only FuelDataEntry controls placed directly inside a GroupBox directly on a tab page
            ' are examined; controls placed anywhere else are skipped.
            For Each mytab As TabPage In TabControl1.Controls

                For Each ctrl As Control In mytab.Controls
                    If TypeOf ctrl Is GroupBox Then
                        For Each grpctrlc As Control In ctrl.Controls
                            If TypeOf grpctrlc Is FuelDataEntry Then
                                Dim grpctrl As FuelDataEntry = CType(grpctrlc, FuelDataEntry)
                                If grpctrl.CheckBox1.Checked Then
                                    If grpctrl.DataIsValid Then
                                        MaxDiff = 7
                                        ' Example: start 1 January 2023 plus 365 days is 1 January
                                        ' 2024; with an end date of 31 December 2023, DateDiff
                                        ' gives -1, abs 1, which passes, while an end date of 15
                                        ' January 2024 gives 14 and fails.
                                        DQDiff = Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, CDate(grpctrl.MaskedTextBox1.Text)), CDate(grpctrl.MaskedTextBox2.Text)))
                                        ' Example: with an assessment period of 1 April 2022 to 31
                                        ' March 2023 and a measurement period of 1 March 2022 to
                                        ' 28 February 2023, both gaps are 31, so the entry passes;
                                        ' a start of 28 February 2022 gives 32 and fails.
                                        DSDiff = Math.Max(Math.Abs(DateDiff(DateInterval.Day, CDate(grpctrl.MaskedTextBox1Text), ActiveFile.AssessmentStartDate.Value)), Math.Abs(DateDiff(DateInterval.Day, CDate(grpctrl.MaskedTextBox2Text), ActiveFile.AssessmentEndDate.Value)))
                                        ' The checks are tried in order and stop at the first
                                        ' failure, so each bad entry produces one message per
                                        ' pass; because this runs on every edit, the message
                                        ' repeats until the entry is fixed or unticked.
                                        If DQDiff > MaxDiff Then
                                            ' grpctrl.Parent.Parent is the tab page, whose caption
                                            ' names the special use in the message.
                                            MsgBox("Data Quality Warning!" & vbNewLine & "Invalid Measurement Period. The " & grpctrl.LabelText & " consumption for the [" & grpctrl.Parent.Parent.Text & "] Special Use cannot be deducted." & vbNewLine & "Please delete to continue.", MsgBoxStyle.Critical, "Critical Data Warning")
                                            Invalid = True
                                        ElseIf DSDiff > 31 Then
                                            MsgBox("Data Synchronisation Warning!" & vbNewLine & "Invalid alignment with Assessment Period. The " & grpctrl.LabelText & " consumption for the [" & grpctrl.Parent.Parent.Text & "] Special Use cannot be deducted." & vbNewLine & "Please delete to continue.", MsgBoxStyle.Critical, "Critical Synchronisation Warning")
                                            Invalid = True
                                        Else
                                            Dim fid As Integer = 0
                                            ' An entry labelled with ActiveFile.OtherName is
                                            ' mapped to fid 9; every other label is looked up by
                                            ' name in the conversion factors to index the fuel
                                            ' arrays below.
                                            If grpctrl.LabelText = ActiveFile.OtherName Then
                                                fid = 9
                                            Else
                                                fid = ActiveFile.ConversionFactors.FindIDfromName(grpctrl.LabelText)
                                            End If
                                            ' The main heating fuel is compared with a yearly
                                            ' figure that also takes the assessment start and end
                                            ' dates, while other fuels use Year_Energy on their
                                            ' own measurement dates; in both cases, a separable
                                            ' share larger than the whole fuel's annual use is
                                            ' rejected.
                                            If grpctrl.LabelText = ActiveFile.MainHeatingFuel Then
                                                If Calc_365(grpctrl) > ActiveFile.Main_Heating_Fuel_Year_Energy(ActiveFile.FuelConsumption(fid).Value, ActiveFile.FuelStartDate(fid).Value, ActiveFile.FuelEndDate(fid).Value, ActiveFile.AssessmentStartDate.Value, ActiveFile.AssessmentEndDate.Value) Then
                                                    MsgBox("Data Entry Warning!" & vbNewLine & "The " & grpctrl.LabelText & " separable energy is greater than the " & grpctrl.LabelText & " fuel consumption.", MsgBoxStyle.Critical, "Critical Data Warning")
                                                    Invalid = True
                                                End If
                                            Else
                                                If Calc_365(grpctrl) > ActiveFile.Year_Energy(ActiveFile.FuelConsumption(fid).Value, ActiveFile.FuelStartDate(fid).Value, ActiveFile.FuelEndDate(fid).Value) Then
                                                    MsgBox("Data Entry Warning!" & vbNewLine & "The " & grpctrl.LabelText & " separable energy is greater than the " & grpctrl.LabelText & " fuel consumption.", MsgBoxStyle.Critical, "Critical Data Warning")
                                                    Invalid = True
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' An entry that fails its own data check has its annual
                                        ' figure cleared and blocks the page, but it shows no
                                        ' message here.
                                        ClearAnnual(grpctrl)
                                        Invalid = True
                                    End If
                                End If

                            End If
                        Next
                    End If
                Next
            Next

            ' The page result reflects the whole scan: one bad entry anywhere disables Button_Next
            ' and reports false.
            If Invalid = True Then
                REvent(False)
                Button_Next.Enabled = False
            Else
                REvent(True)
                Button_Next.Enabled = True
            End If
        Catch ex As Exception
            'this will happen occasionally, and is of no concern
            'we get here when an update occurs when transfering different versions of the file
            'such as when editing an XML file and encounter a warning condition.
            'the edit causes recalculations and the crash.
        End Try

    End Sub

End Class
