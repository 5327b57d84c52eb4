' Lets the user set an occupancy level for each of up to five benchmarks and, when the second
' combo entry (index 1) is chosen, a total of equivalent hours per year, and shows the resulting
' electric, non-electric and total CO2 figures. UpdateData calls FindHoursFromCIP, which fills the
' per-benchmark bound arrays from the CIP XML. It then trims the tabs and restores the saved
' selections, and every handler after that reads those arrays. Each combo or text change ends in
' CheckBoxes, which rechecks every remaining tab and passes the result to EC. EC raises
' PageNowValid through REvent only when validity flips. DataUpload writes the five selections and
' hour values back to ActiveFile.
Imports System.Xml
Imports CustContLib
Public Class decpg4b_Occupancy
    ''' <summary>
    ''' Last validity reported to listeners. It starts False, so a first REvent(False) raises
    ''' nothing and the first REvent(True) does.
    ''' </summary>
    Private m_PageValid As Boolean = False
    ''' <summary>
    ''' Benchmark data from Module1.Find_Benchmarks. Each call replaces the whole array, and only
    ''' elements 1, 9, 2 and 10 are read, all passed to Find_DD.
    ''' </summary>
    Dim B(10) As String
    ''' <summary>
    ''' Unadjusted figures from Find_DD. Elements 1, 2 and 3 fill the electric, non-electric and
    ''' total boxes.
    ''' </summary>
    Dim DD(3) As Decimal
    ''' <summary>
    ''' Result of the last Occ_Calcs call. Elements 1 to 3 are shown like DD's, and it is
    ''' overwritten by whichever tab last accepted valid hours.
    ''' </summary>
    Public DDOcc() As Decimal
    ''' <summary>
    ''' Hours from whichever benchmark box most recently passed the range test, not one value per
    ''' benchmark.
    ''' </summary>
    Public TEH As Decimal
    Dim LDD As Integer
    ''' <summary>
    ''' PEB, PFTB, MinHours and MaxHours are parallel arrays indexed from 0 for benchmark 1. They
    ''' hold the raw XML text, and each value is converted with CDec only where it is used.
    ''' </summary>
    Dim PEB() As String
    Dim PFTB() As String
    ''' <summary>
    ''' MinHours and MaxHours give the inclusive hour range for a benchmark. A MaxHours entry of "-"
    ''' or Nothing marks a benchmark whose tab CheckBoxes locks to selection 0.
    ''' </summary>
    Dim MinHours() As String
    Dim MaxHours() As String
    ''' <summary>
    ''' Raised only from REvent with prop "OccCorrect" and the new validity.
    ''' </summary>
    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)
    Public ResetLaterPages As Integer = 0
    Private Fuel_Already_Loaded As Boolean = False

    Private Sub REvent(ByVal complete As Boolean) 'Determines if all input has been completed.
        ' The comparison runs before the stored flag is updated, so only a change of validity
        ' reaches listeners and repeated calls with the same value stay silent.
        If complete <> m_PageValid Then RaiseEvent PageNowValid("OccCorrect", complete)
        m_PageValid = complete
    End Sub

#Region "Pre_Load"
    Private Sub decpg4b_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Hooked before UpdateData runs, so a validity change raised while saved data is being
        ' restored already reaches ActiveFile.CheckForData.
        AddHandler Me.PageNowValid, AddressOf ActiveFile.CheckForData
        UpdateData()

        'Sets control as numeric only textboxes - see NumericTextbox custom control
        Dim TextBoxBench1 As New NumericTextbox(Me.TextBox_Benchmark1)
        Dim TextBoxBench2 As New NumericTextbox(Me.TextBox_Benchmark2)
        Dim TextBoxBench3 As New NumericTextbox(Me.TextBox_Benchmark3)
        Dim TextBoxBench4 As New NumericTextbox(Me.TextBox_Benchmark4)
        Dim TextBoxBench5 As New NumericTextbox(Me.TextBox_Benchmark5)
    End Sub

    ''' <summary>
    ''' Filters keys for the five hours boxes. A digit is kept only if the text plus that digit is
    ''' still numeric, a "." only if the selection is "." or the extended text is numeric, and
    ''' control keys such as backspace always pass. The test always appends the key at the end of
    ''' the text, whatever the caret position, so typing "." into "12.5" is rejected because "12.5."
    ''' is not numeric.
    ''' </summary>
    Private Sub numericTextboxKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Benchmark1.KeyPress, TextBox_Benchmark2.KeyPress, TextBox_Benchmark3.KeyPress, TextBox_Benchmark4.KeyPress, TextBox_Benchmark5.KeyPress
        Dim tb As TextBox = DirectCast(sender, TextBox)
        Dim num As Char = e.KeyChar
        ' IsNumeric("-") is False, so a minus sign falls to the last branch and is rejected as a
        ' non-control key.
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            e.Handled = Not IsNumeric((tb.Text + CStr(e.KeyChar)))
        ElseIf e.KeyChar = "." Then
            If Not (tb.SelectedText = "." Or (IsNumeric((tb.Text + CStr(e.KeyChar))))) Then
                e.Handled = True
            End If
        Else
            If Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Needs ActiveFile.Bmark_Count to have run first, since it loops over Benchmark_count.
    ''' UpdateData keeps that order.
    ''' </summary>
    Public Sub FindHoursFromCIP()
        'This function is used to identify the Minimum and Maximum allowable TEH values for the selected
        'benchmark based on the CIP xml data
        Dim CIPdoc As XmlDocument = SV.CIPXMLDoc
        Dim nsmgr2 As XmlNamespaceManager = XML_Functions.SetupNameSpaces(CIPdoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
        Dim occupancy As XmlNode

        ' The Benchmarks node is the context for the relative XPath queries in the loop, so each
        ' lookup searches only its children.
        occupancy = CIPdoc.SelectSingleNode("//CIP:Benchmarks", nsmgr2)

        ' ReDim Preserve grows the four arrays by one slot each pass, so they end with exactly
        ' Benchmark_count elements. With a count of zero the loop body never runs and the arrays
        ' are left as they were.
        For i As Integer = 1 To ActiveFile.Benchmark_count.Value
            ReDim Preserve MaxHours(i - 1), MinHours(i - 1), PEB(i - 1), PFTB(i - 1)
            ' Each benchmark is found by matching its name from ActiveFile.Benchmarks against the
            ' Name child.
            MaxHours(i - 1) = CStr(XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:MaximumAllowedHoursPerYear", occupancy, nsmgr2))
            ' The benchmark hours become the lower bound and the maximum allowed hours the upper
            ' bound of the TEH range.
            MinHours(i - 1) = CStr(XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:BenchmarkHoursPerYear", occupancy, nsmgr2))
            ' These percentage increases at the maximum are not range checks; they are passed
            ' as-is to Occ_Calcs when valid hours are entered.
            PEB(i - 1) = CStr(XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:PercentageIncreaseInElectricityBenchmarkAtMaximumAllowed", occupancy, nsmgr2))
            PFTB(i - 1) = CStr(XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & ActiveFile.Benchmarks(i - 1) & "']/CIP:PercentageIncreaseInFossilThermalBenchmarkAtMaximumAllowed", occupancy, nsmgr2))
        Next
    End Sub
#Region "Occ_Selections"
    Private Sub ComboBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.GotFocus
        Me.Label11.Text = "Select the occupancy level of the office."
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Any selection other than index 1, including -1, disables and clears the hours box and
        ' shows the unadjusted Find_DD figures. Index 1 only enables the box, and the figures
        ' change once valid hours are typed.
        If Me.ComboBox1.SelectedIndex <> 1 Then
            Me.TextBox_Benchmark1.Enabled = False
            ' Clearing the text fires TextChanged, which sees non-numeric text and calls TEH_Error
            ' and EC(False). The Clear call below then removes that error icon, and CheckBoxes
            ' recomputes validity, skipping the now-disabled box.
            Me.TextBox_Benchmark1.Text = ""
            B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(0))
            DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
            Me.TextBox_B1_Electricity_CO2.Text = DD(1) & " (kgCO2/m²)"
            Me.TextBox_B1_NonElectricCO2.Text = DD(2) & " (kgCO2/m²)"
            Me.TextBox_B1_TotalCO2.Text = DD(3) & " (kgCO2/m²)"
            ' ErrorProvider.Clear removes the errors on every control bound to that provider, not
            ' only this tab's box.
            MDI.ErrorProvider1.Clear()
        Else
            Me.TextBox_Benchmark1.Enabled = True
        End If
        CheckBoxes()
    End Sub

    ''' <summary>
    ''' Same logic as ComboBox1 for benchmark 2, using index 1 of the benchmark lists.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If Me.ComboBox2.SelectedIndex <> 1 Then
            Me.TextBox_Benchmark2.Enabled = False
            Me.TextBox_Benchmark2.Text = ""
            B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(1))
            DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
            Me.TextBox_B2_Electricity_CO2.Text = DD(1) & " (kgCO2/m²)"
            Me.TextBox_B2_NonElectricCO2.Text = DD(2) & " (kgCO2/m²)"
            Me.TextBox_B2_TotalCO2.Text = DD(3) & " (kgCO2/m²)"
            MDI.ErrorProvider1.Clear()
        Else
            Me.TextBox_Benchmark2.Enabled = True
        End If
        CheckBoxes()
    End Sub

    ''' <summary>
    ''' Same logic as ComboBox1 for benchmark 3, using index 2.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If Me.ComboBox3.SelectedIndex <> 1 Then
            Me.TextBox_Benchmark3.Enabled = False
            Me.TextBox_Benchmark3.Text = ""
            B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(2))
            DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
            Me.TextBox_B3_Electricity_CO2.Text = DD(1) & " (kgCO2/m²)"
            ' TextBoxTextBox11 is the box that takes the non-electric figure on this tab.
            Me.TextBoxTextBox11.Text = DD(2) & " (kgCO2/m²)"
            Me.TextBox_B3_TotalCO2.Text = DD(3) & " (kgCO2/m²)"
            MDI.ErrorProvider1.Clear()
        Else
            Me.TextBox_Benchmark3.Enabled = True
        End If
        CheckBoxes()
    End Sub

    ''' <summary>
    ''' Same logic as ComboBox1 for benchmark 4, using index 3.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If Me.ComboBox4.SelectedIndex <> 1 Then
            Me.TextBox_Benchmark4.Enabled = False
            Me.TextBox_Benchmark4.Text = ""
            B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(3))
            DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
            Me.TextBox_B4_Electricity_CO2.Text = DD(1) & " (kgCO2/m²)"
            Me.TextBox_B4_NonElectricCO2.Text = DD(2) & " (kgCO2/m²)"
            Me.TextBox_B4_TotalCO2.Text = DD(3) & " (kgCO2/m²)"
            MDI.ErrorProvider1.Clear()
        Else
            Me.TextBox_Benchmark4.Enabled = True
        End If
        CheckBoxes()
    End Sub

    ''' <summary>
    ''' Same logic as ComboBox1 for benchmark 5, using index 4.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If Me.ComboBox5.SelectedIndex <> 1 Then
            Me.TextBox_Benchmark5.Enabled = False
            Me.TextBox_Benchmark5.Text = ""
            B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(4))
            DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
            Me.TextBox_B5_Electricity_CO2.Text = DD(1) & " (kgCO2/m²)"
            Me.TextBox_B5_NonElectricCO2.Text = DD(2) & " (kgCO2/m²)"
            Me.TextBox_B5_TotalCO2.Text = DD(3) & " (kgCO2/m²)"
            MDI.ErrorProvider1.Clear()
        Else
            Me.TextBox_Benchmark5.Enabled = True
        End If
        CheckBoxes()
    End Sub

    ''' <summary>
    ''' Recomputes whole-page validity from scratch on every call. The flag b starts True and any
    ''' incomplete remaining tab clears it. Tabs are matched by Name because UpdateData removes only
    ''' trailing tabs, so TabPageN stays at position N-1 and i also indexes that benchmark's bounds.
    ''' </summary>
    Sub CheckBoxes()
        Dim b As Boolean = True
        Button_Next.Enabled = True
        For i As Integer = 0 To TabControl1.TabPages.Count - 1
            If TabControl1.TabPages(i).Name = "TabPage1" Then
                ' Nothing compares equal to an empty string in VB, so the "-" test does not throw
                ' when the XML lacked a value.
                If MaxHours(i) = "-" Or MaxHours(i) Is Nothing Then
                    ' If the index was not already 0, this fires the combo handler, which calls
                    ' CheckBoxes again before this pass continues. On that nested call the index
                    ' is already 0, so it fires no further event.
                    Me.ComboBox1.SelectedIndex = 0
                    Me.ComboBox1.Enabled = False
                    Me.TextBox_Benchmark1.Enabled = False
                End If
                ' A tab is incomplete when its enabled box does not hold hours within the
                ' allowed range, or nothing is selected.
                If TEHInvalid(TextBox_Benchmark1, i) Or ComboBox1.SelectedIndex = -1 Then b = False
            End If
            If TabControl1.TabPages(i).Name = "TabPage2" Then
                If MaxHours(i) = "-" Or MaxHours(i) Is Nothing Then
                    Me.ComboBox2.SelectedIndex = 0
                    Me.ComboBox2.Enabled = False
                    Me.TextBox_Benchmark2.Enabled = False
                End If
                If TEHInvalid(TextBox_Benchmark2, i) Or ComboBox2.SelectedIndex = -1 Then b = False
            End If
            If TabControl1.TabPages(i).Name = "TabPage3" Then
                If MaxHours(i) = "-" Or MaxHours(i) Is Nothing Then
                    Me.ComboBox3.SelectedIndex = 0
                    Me.ComboBox3.Enabled = False
                    Me.TextBox_Benchmark3.Enabled = False
                End If
                If TEHInvalid(TextBox_Benchmark3, i) Or ComboBox3.SelectedIndex = -1 Then b = False
            End If
            If TabControl1.TabPages(i).Name = "TabPage4" Then
                If MaxHours(i) = "-" Or MaxHours(i) Is Nothing Then
                    Me.ComboBox4.SelectedIndex = 0
                    Me.ComboBox4.Enabled = False
                    Me.TextBox_Benchmark4.Enabled = False
                End If
                If TEHInvalid(TextBox_Benchmark4, i) Or ComboBox4.SelectedIndex = -1 Then b = False
            End If
            If TabControl1.TabPages(i).Name = "TabPage5" Then
                If MaxHours(i) = "-" Or MaxHours(i) Is Nothing Then
                    Me.ComboBox5.SelectedIndex = 0
                    Me.ComboBox5.Enabled = False
                    Me.TextBox_Benchmark5.Enabled = False
                End If
                If TEHInvalid(TextBox_Benchmark5, i) Or ComboBox5.SelectedIndex = -1 Then b = False
            End If
        Next
        ' EC receives the combined result: True only if every remaining tab passed.
        EC(b)
    End Sub

    ''' <summary>
    ''' A disabled box counts as valid. Text that is non-numeric, including empty text, is invalid.
    ''' Otherwise the range is inclusive: with MinHours 2500 and MaxHours 4000, both 2500 and 4000
    ''' pass and 4000.01 fails.
    ''' </summary>
    Private Function TEHInvalid(ByVal tb As TextBox, ByVal i As Integer) As Boolean
        If Not tb.Enabled Then Return False
        If Not IsNumeric(tb.Text) Then Return True
        Return CDec(tb.Text) > CDec(MaxHours(i)) Or CDec(tb.Text) < CDec(MinHours(i))
    End Function
#End Region

#Region "Bench_1"
    ''' <summary>
    ''' Used by UpdateData to decide whether stored hours are put back into a box. Only "Extended
    ''' Occupancy" with missing or out-of-range stored hours fails, and that case also shows the
    ''' error for that tab; any other occupancy level returns True.
    ''' </summary>
    Private Function CheckHours(ByVal i As Integer) As Boolean
        Dim Complete As Boolean
        If ActiveFile.OccupancyLevel(i) = "Extended Occupancy" AndAlso (ActiveFile.TotalEquivalent(i) Is Nothing OrElse ActiveFile.TotalEquivalent(i) < MinHours(i) OrElse ActiveFile.TotalEquivalent(i) > MaxHours(i)) Then 'If required - check value and update panel
            Complete = False
            TEH_Error(i)
        Else
            Complete = True
        End If
        Return Complete
    End Function

    ''' <summary>
    ''' Button and label changes always apply, but the event is raised only while GV.LoadNow is 0.
    ''' On False the label is left alone, so a red message from TEH_Error stays visible.
    ''' </summary>
    Private Sub EC(ByVal enable As Boolean)
        If enable = True Then
            If GV.LoadNow = 0 Then REvent(True)
            Me.Button_Next.Enabled = True
            Me.Label11.Text = ""
            Me.Label11.ForeColor = Color.Black
        ElseIf enable = False Then
            If GV.LoadNow = 0 Then REvent(False)
            Me.Button_Next.Enabled = False
        End If
    End Sub

    Private Sub TextBox_Benchmark1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark1.GotFocus
        ' Shows the inclusive range for benchmark 1 as hint text. The range comes from the CIP
        ' bounds loaded by FindHoursFromCIP.
        Me.Label11.Text = "Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(0) & " <= TEH <= " & MaxHours(0) & "."
    End Sub

    Private Sub TextBox_Benchmark1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark1.TextChanged
        ' Does nothing until bounds exist for this benchmark, so a text change on a tab beyond the
        ' loaded count is ignored.
        If MaxHours.Length > 0 Then
            If IsNumeric(TextBox_Benchmark1.Text) Then
                ' The unrounded value is compared, so with a maximum of 3000 the entry 3000.4
                ' fails. Occ_Calcs is given the same CDec value.
                If CDec(TextBox_Benchmark1.Text) > CDec(MaxHours(0)) Or CDec(TextBox_Benchmark1.Text) < CDec(MinHours(0)) Then
                    TEH_Error(0)
                    EC(False)
                Else
                    ' Valid entry: clear this box's error, unlock the combo, and recompute the
                    ' figures. Occ_Calcs takes the hours, both bounds, both percentage increases
                    ' and the unadjusted electric and non-electric values from Find_DD.
                    MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark1, "")
                    ComboBox1.Enabled = True
                    Me.Label11.ForeColor = Color.Black
                    B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(0))
                    DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
                    TEH = CDec(Me.TextBox_Benchmark1.Text)
                    DDOcc = ActiveFile.Occ_Calcs(TEH, CDec(MinHours(0)), CDec(MaxHours(0)), CDec(PEB(0)), CDec(PFTB(0)), DD(1), DD(2))
                    Me.TextBox_B1_Electricity_CO2.Text = DDOcc(1) & " (kgCO2/m²)"
                    Me.TextBox_B1_NonElectricCO2.Text = DDOcc(2) & " (kgCO2/m²)"
                    Me.TextBox_B1_TotalCO2.Text = DDOcc(3) & " (kgCO2/m²)"
                    ' Rechecks the whole page, because other tabs may still be incomplete even
                    ' though this one is now valid.
                    CheckBoxes()
                End If
            Else
                ' Reached for any non-numeric text, including the empty text left when a combo
                ' change clears the box.
                TEH_Error(0)
                EC(False)
            End If
        End If
    End Sub
#End Region

#Region "Bench_2"
    Private Sub TextBox_Benchmark2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark2.GotFocus
        Me.Label11.Text = "Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(1) & " <= TEH <= " & MaxHours(1) & "."
    End Sub

    ''' <summary>
    ''' Mirrors the benchmark 1 handler with index 1. It only runs once at least two benchmarks have
    ''' bounds.
    ''' </summary>
    Private Sub TextBox_Benchmark2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark2.TextChanged
        If MaxHours.Length > 1 Then
            If IsNumeric(TextBox_Benchmark2.Text) Then
                If CDec(TextBox_Benchmark2.Text) > CDec(MaxHours(1)) Or CDec(TextBox_Benchmark2.Text) < CDec(MinHours(1)) Then
                    TEH_Error(1)
                    EC(False)
                Else
                    MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark2, "")
                    ComboBox2.Enabled = True
                    Me.Label11.ForeColor = Color.Black
                    B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(1))
                    DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
                    TEH = CDec(Me.TextBox_Benchmark2.Text)
                    DDOcc = ActiveFile.Occ_Calcs(TEH, CDec(MinHours(1)), CDec(MaxHours(1)), CDec(PEB(1)), CDec(PFTB(1)), DD(1), DD(2))
                    Me.TextBox_B2_Electricity_CO2.Text = DDOcc(1) & " (kgCO2/m²)"
                    Me.TextBox_B2_NonElectricCO2.Text = DDOcc(2) & " (kgCO2/m²)"
                    Me.TextBox_B2_TotalCO2.Text = DDOcc(3) & " (kgCO2/m²)"
                    CheckBoxes()
                End If
            Else
                TEH_Error(1)
                EC(False)
            End If
        End If
    End Sub
#End Region

#Region "Bench_3"
    Private Sub TextBox_Benchmark3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark3.GotFocus
        Me.Label11.Text = "Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(2) & " <= TEH <= " & MaxHours(2) & "."
    End Sub

    ''' <summary>
    ''' Mirrors the benchmark 1 handler with index 2. It needs at least three benchmarks with
    ''' bounds.
    ''' </summary>
    Private Sub TextBox_Benchmark3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark3.TextChanged
        If MaxHours.Length > 2 Then
            If IsNumeric(TextBox_Benchmark3.Text) Then
                If CDec(TextBox_Benchmark3.Text) > CDec(MaxHours(2)) Or CDec(TextBox_Benchmark3.Text) < CDec(MinHours(2)) Then
                    TEH_Error(2)
                    EC(False)
                Else
                    MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark3, "")
                    ComboBox3.Enabled = True
                    Me.Label11.ForeColor = Color.Black
                    B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(2))
                    DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
                    TEH = CDec(Me.TextBox_Benchmark3.Text)
                    DDOcc = ActiveFile.Occ_Calcs(TEH, CDec(MinHours(2)), CDec(MaxHours(2)), CDec(PEB(2)), CDec(PFTB(2)), DD(1), DD(2))
                    Me.TextBox_B3_Electricity_CO2.Text = DDOcc(1) & " (kgCO2/m²)"
                    Me.TextBoxTextBox11.Text = DDOcc(2) & " (kgCO2/m²)"
                    Me.TextBox_B3_TotalCO2.Text = DDOcc(3) & " (kgCO2/m²)"
                    CheckBoxes()
                End If
            Else
                TEH_Error(2)
                EC(False)
            End If
        End If
    End Sub
#End Region

#Region "Bench_4"
    Private Sub TextBox_Benchmark4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark4.GotFocus
        Me.Label11.Text = "Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(3) & " <= TEH <= " & MaxHours(3) & "."
    End Sub

    ''' <summary>
    ''' Mirrors the benchmark 1 handler with index 3. It needs at least four benchmarks with bounds.
    ''' </summary>
    Private Sub TextBox_Benchmark4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark4.TextChanged
        If MaxHours.Length > 3 Then
            If IsNumeric(TextBox_Benchmark4.Text) Then
                If CDec(TextBox_Benchmark4.Text) > CDec(MaxHours(3)) Or CDec(TextBox_Benchmark4.Text) < CDec(MinHours(3)) Then
                    TEH_Error(3)
                    EC(False)
                Else
                    MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark4, "")
                    ComboBox4.Enabled = True
                    Me.Label11.ForeColor = Color.Black
                    B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(3))
                    DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
                    TEH = CDec(Me.TextBox_Benchmark4.Text)
                    DDOcc = ActiveFile.Occ_Calcs(TEH, CDec(MinHours(3)), CDec(MaxHours(3)), CDec(PEB(3)), CDec(PFTB(3)), DD(1), DD(2))
                    Me.TextBox_B4_Electricity_CO2.Text = DDOcc(1) & " (kgCO2/m²)"
                    Me.TextBox_B4_NonElectricCO2.Text = DDOcc(2) & " (kgCO2/m²)"
                    Me.TextBox_B4_TotalCO2.Text = DDOcc(3) & " (kgCO2/m²)"
                    CheckBoxes()
                End If
            Else
                TEH_Error(3)
                EC(False)
            End If
        End If
    End Sub
#End Region

#Region "Bench_5"
    ''' <summary>
    ''' Hint text for benchmark 5, using index 4 of the bounds.
    ''' </summary>
    Private Sub TextBox17_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark5.GotFocus
        Me.Label11.Text = "Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(4) & " <= TEH <= " & MaxHours(4) & "."
    End Sub

    ''' <summary>
    ''' Mirrors the benchmark 1 handler with index 4. It needs all five benchmarks to have bounds.
    ''' </summary>
    Private Sub TextBox_Benchmark5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Benchmark5.TextChanged
        If MaxHours.Length > 4 Then
            If IsNumeric(TextBox_Benchmark5.Text) Then
                If CDec(TextBox_Benchmark5.Text) > CDec(MaxHours(4)) Or CDec(TextBox_Benchmark5.Text) < CDec(MinHours(4)) Then
                    TEH_Error(4)
                    EC(False)
                Else
                    MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark5, "")
                    ComboBox5.Enabled = True
                    Me.Label11.ForeColor = Color.Black
                    B = Module1.Find_Benchmarks(ActiveFile.Benchmarks(4))
                    DD = ActiveFile.Find_DD(CDec(B(1)), CDec(B(9)), CDec(B(2)), CDec(B(10)))
                    TEH = CDec(Me.TextBox_Benchmark5.Text)
                    DDOcc = ActiveFile.Occ_Calcs(TEH, CDec(MinHours(4)), CDec(MaxHours(4)), CDec(PEB(4)), CDec(PFTB(4)), DD(1), DD(2))
                    Me.TextBox_B5_Electricity_CO2.Text = DDOcc(1) & " (kgCO2/m²)"
                    Me.TextBox_B5_NonElectricCO2.Text = DDOcc(2) & " (kgCO2/m²)"
                    Me.TextBox_B5_TotalCO2.Text = DDOcc(3) & " (kgCO2/m²)"
                    CheckBoxes()
                End If
            Else
                TEH_Error(4)
                EC(False)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Marks one benchmark's hours box, numbered 0 to 4, as in error and shows its range in red;
    ''' any other number does nothing. The same error text is set whether the entry was non-numeric
    ''' or out of range. Next is disabled here directly as well as through EC.
    ''' </summary>
    Sub TEH_Error(ByVal pageno As Integer)
        If pageno = 0 Then
            MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark1, "Ensure Total Equivalent Hours is a number.")
            Me.Label11.ForeColor = Color.Red
            Me.Label11.Text = "Benchmark 1: Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(pageno) & " <= TEH <= " & MaxHours(pageno) & "."
            Me.Button_Next.Enabled = False
        ElseIf pageno = 1 Then
            MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark2, "Ensure Total Equivalent Hours is a number.")
            Me.Label11.ForeColor = Color.Red
            Me.Label11.Text = "Benchmark 2: Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(pageno) & " <= TEH <= " & MaxHours(pageno) & "."
            Me.Button_Next.Enabled = False
        ElseIf pageno = 2 Then
            MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark3, "Ensure Total Equivalent Hours is a number.")
            Me.Label11.ForeColor = Color.Red
            Me.Label11.Text = "Benchmark 3: Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(pageno) & " <= TEH <= " & MaxHours(pageno) & "."
            Me.Button_Next.Enabled = False
        ElseIf pageno = 3 Then
            MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark4, "Ensure Total Equivalent Hours is a number.")
            Me.Label11.ForeColor = Color.Red
            Me.Label11.Text = "Benchmark 4: Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(pageno) & " <= TEH <= " & MaxHours(pageno) & "."
            Me.Button_Next.Enabled = False
        ElseIf pageno = 4 Then
            MDI.ErrorProvider1.SetError(Me.TextBox_Benchmark5, "Ensure Total Equivalent Hours is a number.")
            Me.Label11.ForeColor = Color.Red
            Me.Label11.Text = "Benchmark 5: Enter the total equivalent hours (TEH) per year. Must be: " & MinHours(pageno) & " <= TEH <= " & MaxHours(pageno) & "."
            Me.Button_Next.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next page chosen by the main heating fuel: "E2i5" when it is "Electricity",
    ''' "E2i6" otherwise.
    ''' </summary>
    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        Dim PageNo As String
        Dim mainfuelindex As Integer = ActiveFile.FindNumberFromMHF(ActiveFile.MainHeatingFuel)
        Dim DaysOfUse As Integer = CInt(Math.Abs(DateDiff(DateInterval.Day, DateAdd(DateInterval.Day, 365, ActiveFile.FuelStartDate(mainfuelindex).Value), ActiveFile.FuelEndDate(mainfuelindex).Value)))
        If ActiveFile.MainHeatingFuel = "Electricity" Then
            PageNo = "E2i5"
        Else
            PageNo = "E2i6"
        End If
        MDIChangePage(PageNo)
    End Sub

#Region "Update_Data"
    ''' <summary>
    ''' Rebuilds the page from ActiveFile. The order is: count the benchmarks, load their bounds,
    ''' trim the tabs, restore the selections and hours, then validate. Bounds must be loaded before
    ''' any selection is set, because each selection change runs a combo handler that calls
    ''' CheckBoxes, which reads MaxHours.
    ''' </summary>
    Public Overrides Sub UpdateData()
        Dim BenchmarkData(10) As String
        Dim DDOcc(3) As Decimal
        ActiveFile.Bmark_Count()
        FindHoursFromCIP()

        'Remove unwanted tabs
        Dim i As Integer
        ' Tabs are only removed here, always from the end, until the count matches
        ' Benchmark_count.
        Do While TabControl1.TabPages.Count > ActiveFile.Benchmark_count
            TabControl1.TabPages.RemoveAt(TabControl1.TabPages.Count - 1)
        Loop

        For i = 0 To TabControl1.TabPages.Count - 1
            If TabControl1.TabPages(i).Name = "TabPage1" Then
                TabControl1.TabPages(i).Text = ActiveFile.Benchmarks(0)
                ' Setting the item fires the combo handler when the index changes, so the box is
                ' enabled or cleared before the stored hours are considered here.
                ComboBox1.SelectedItem = ActiveFile.OccupancyLevel(0)
                ' For any selection above 0 the stored hours are restored when CheckHours passes,
                ' and setting the text runs TextChanged, which recomputes the figures. Selection 0
                ' or none leaves the box empty.
                If ComboBox1.SelectedIndex > 0 Then
                    If CheckHours(0) = True Then Me.TextBox_Benchmark1.Text = CStr(ActiveFile.TotalEquivalent(0).Value)
                Else : Me.TextBox_Benchmark1.Text = ""
                End If
            End If
            If TabControl1.TabPages(i).Name = "TabPage2" Then
                TabControl1.TabPages(i).Text = ActiveFile.Benchmarks(1)
                ComboBox2.SelectedItem = ActiveFile.OccupancyLevel(1)
                If ComboBox2.SelectedIndex > 0 Then
                    If CheckHours(1) = True Then Me.TextBox_Benchmark2.Text = CStr(ActiveFile.TotalEquivalent(1).Value)
                Else : Me.TextBox_Benchmark2.Text = ""
                End If
            End If
            If TabControl1.TabPages(i).Name = "TabPage3" Then
                TabControl1.TabPages(i).Text = ActiveFile.Benchmarks(2)
                ComboBox3.SelectedItem = ActiveFile.OccupancyLevel(2)
                If ComboBox3.SelectedIndex > 0 Then
                    If CheckHours(2) = True Then Me.TextBox_Benchmark3.Text = CStr(ActiveFile.TotalEquivalent(2).Value)
                Else : Me.TextBox_Benchmark3.Text = ""
                End If
            End If
            If TabControl1.TabPages(i).Name = "TabPage4" Then
                TabControl1.TabPages(i).Text = ActiveFile.Benchmarks(3)
                ComboBox4.SelectedItem = ActiveFile.OccupancyLevel(3)
                If ComboBox4.SelectedIndex > 0 Then
                    If CheckHours(3) = True Then Me.TextBox_Benchmark4.Text = CStr(ActiveFile.TotalEquivalent(3).Value)
                Else : Me.TextBox_Benchmark4.Text = ""
                End If
            End If
            If TabControl1.TabPages(i).Name = "TabPage5" Then
                TabControl1.TabPages(i).Text = ActiveFile.Benchmarks(4)
                ComboBox5.SelectedItem = ActiveFile.OccupancyLevel(4)
                If ComboBox5.SelectedIndex > 0 Then
                    If CheckHours(4) = True Then Me.TextBox_Benchmark5.Text = CStr(ActiveFile.TotalEquivalent(4).Value)
                Else : Me.TextBox_Benchmark5.Text = ""
                End If
            End If
        Next
        ' Final pass so the page validity reflects all restored tabs, even when no selection or
        ' text actually changed.
        CheckBoxes()
    End Sub

    ''' <summary>
    ''' Writes all five benchmarks back, even for tabs that were removed. An empty hours box is
    ''' stored as Nothing, and any other text is converted with CDec.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        ActiveFile.OccupancyLevel(0) = CStr(Me.ComboBox1.SelectedItem)
        If Me.TextBox_Benchmark1.Text = "" Then
            ActiveFile.TotalEquivalent(0) = Nothing
        Else
            ActiveFile.TotalEquivalent(0) = CDec(Me.TextBox_Benchmark1.Text)
        End If
        ActiveFile.OccupancyLevel(1) = CStr(Me.ComboBox2.SelectedItem)
        If Me.TextBox_Benchmark2.Text = "" Then
            ActiveFile.TotalEquivalent(1) = Nothing
        Else
            ActiveFile.TotalEquivalent(1) = CDec(Me.TextBox_Benchmark2.Text)
        End If
        ActiveFile.OccupancyLevel(2) = CStr(Me.ComboBox3.SelectedItem)
        If Me.TextBox_Benchmark3.Text = "" Then
            ActiveFile.TotalEquivalent(2) = Nothing
        Else
            ActiveFile.TotalEquivalent(2) = CDec(Me.TextBox_Benchmark3.Text)
        End If
        ActiveFile.OccupancyLevel(3) = CStr(Me.ComboBox4.SelectedItem)
        If Me.TextBox_Benchmark4.Text = "" Then
            ActiveFile.TotalEquivalent(3) = Nothing
        Else
            ActiveFile.TotalEquivalent(3) = CDec(Me.TextBox_Benchmark4.Text)
        End If
        ActiveFile.OccupancyLevel(4) = CStr(Me.ComboBox5.SelectedItem)
        If Me.TextBox_Benchmark5.Text = "" Then
            ActiveFile.TotalEquivalent(4) = Nothing
        Else
            ActiveFile.TotalEquivalent(4) = CDec(Me.TextBox_Benchmark5.Text)
        End If

        Return False 'No submission to EST
    End Function
#End Region

End Class
