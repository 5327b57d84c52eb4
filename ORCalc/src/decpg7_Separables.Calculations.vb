' Validates the separable-area entries for five benchmarks and fills a yearly energy box for each
' dated fuel reading. Each area box is checked against its own benchmark's usable floor area, and
' the sum of all five boxes is checked against the file's overall floor area. A failed check shows
' a red message in Label11, disables Button_Next, calls REvent(False) and disables that
' benchmark's pair of group boxes. Fuel entries sit in GroupBox1, 3, 5, 7 and 9. Calc_365 turns a
' valid entry into a yearly figure through ActiveFile.Year_Energy and writes it to the
' TextBox_Separable_ box that GetFuelTextBox finds for it. The date popup fills a fuel entry's
' masked box, and regaining focus reruns Calc_365 for every checked entry.
Imports CustContLib

Partial Public Class decpg7_Separables
    Inherits MyForm

    ''' <summary>
    ''' Second group box of the first benchmark; it is disabled and re-enabled together with
    ''' GroupBox1 when that benchmark's area fails or passes.
    ''' </summary>
    Friend WithEvents GroupBox2 As GroupBox
    ''' <summary>
    ''' First of the five panels that GetFuelTextBox searches for TextBox_Separable_ boxes.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel

    ''' <summary>
    ''' Runs on every text change of the five area boxes, so each keystroke revalidates. The
    ''' parent's caption is matched against ActiveFile.Benchmarks to pick a pair of group boxes, and
    ''' the parent's TabIndex indexes ActiveFile.BenchmarksTUFA, so tab order and benchmark order
    ''' must line up.
    ''' </summary>
    Private Sub AreaTextBox(sender As Object, e As EventArgs) Handles TextBox_B1_SeparableArea.TextChanged, TextBox_B2_SeparableArea.TextChanged, TextBox_B3_SeparableArea.TextChanged, TextBox_B4_SeparableArea.TextChanged, TextBox_B5_SeparableArea.TextChanged
        ' While skip is True the handler does nothing, so text set during that time is not
        ' validated.
        If skip = False Then
            Dim x As String = Microsoft.VisualBasic.Right(sender.Name.ToString, 1)
            Dim sTUFAtot As Decimal
            If IsNumeric(sender.text) Then
                Label11.ForeColor = Color.Black
                Label11.Text = ""
                Dim TBsepa As Decimal
                Dim T1sepa As Decimal
                Dim T2sepa As Decimal
                Dim T3sepa As Decimal
                Dim T4sepa As Decimal

                ' TryParse leaves 0 for any box that is empty or not a number, so blank benchmarks
                ' add nothing to the total.
                Decimal.TryParse(TextBox_B1_SeparableArea.Text, TBsepa)
                Decimal.TryParse(TextBox_B2_SeparableArea.Text, T1sepa)
                Decimal.TryParse(TextBox_B3_SeparableArea.Text, T2sepa)
                Decimal.TryParse(TextBox_B4_SeparableArea.Text, T3sepa)
                Decimal.TryParse(TextBox_B5_SeparableArea.Text, T4sepa)

                ' For example, 120, 80 and three empty boxes give 200; with ActiveFile.TUFA at 200
                ' the ElseIf below still blocks, because the total must be strictly smaller.
                sTUFAtot = CDec(TBsepa + T1sepa + T2sepa + T3sepa + T4sepa)
                ' The per-benchmark check comes first: an area of 400 against a benchmark floor
                ' area of 400 fails here even when the total is within range, since equal values
                ' count as failures.
                If CDbl(DirectCast(sender, TextBox).Text) >= ActiveFile.BenchmarksTUFA(DirectCast(sender, TextBox).Parent.TabIndex) Then
                    Button_Next.Enabled = False
                    REvent(False)
                    Label11.ForeColor = Color.Red
                    Label11.Text = "Benchmark separable energy area must be less than Benchmark total usable floor area."
                    ' Only the edited benchmark's two group boxes are disabled; the other
                    ' benchmarks stay editable.
                    Select Case sender.parent.text
                        Case ActiveFile.Benchmarks(1)
                            GroupBox3.Enabled = False
                            GroupBox4.Enabled = False
                        Case ActiveFile.Benchmarks(0)
                            GroupBox1.Enabled = False
                            GroupBox2.Enabled = False
                        Case ActiveFile.Benchmarks(2)
                            GroupBox5.Enabled = False
                            GroupBox6.Enabled = False
                        Case ActiveFile.Benchmarks(3)
                            GroupBox7.Enabled = False
                            GroupBox8.Enabled = False
                        Case ActiveFile.Benchmarks(4)
                            GroupBox9.Enabled = False
                            GroupBox10.Enabled = False
                    End Select
                ElseIf sTUFAtot >= ActiveFile.TUFA Then
                    ' This blocks in the same way as above, but it is triggered by the sum of all
                    ' five boxes, so an edit can block a benchmark whose own area is within its
                    ' limit.
                    Button_Next.Enabled = False
                    REvent(False)
                    Label11.ForeColor = Color.Red
                    Label11.Text = "Total separable energy area must be less than total usable floor area."
                    Select Case sender.parent.text
                        Case ActiveFile.Benchmarks(1)
                            GroupBox3.Enabled = False
                            GroupBox4.Enabled = False
                        Case ActiveFile.Benchmarks(0)
                            GroupBox1.Enabled = False
                            GroupBox2.Enabled = False
                        Case ActiveFile.Benchmarks(2)
                            GroupBox5.Enabled = False
                            GroupBox6.Enabled = False
                        Case ActiveFile.Benchmarks(3)
                            GroupBox7.Enabled = False
                            GroupBox8.Enabled = False
                        Case ActiveFile.Benchmarks(4)
                            GroupBox9.Enabled = False
                            GroupBox10.Enabled = False
                    End Select
                Else
                    ' The page's own check runs again, so a corrected area enables Next unless a
                    ' fuel row is still invalid.
                    CheckControls()
                    Select Case sender.parent.text
                        Case ActiveFile.Benchmarks(0)
                            ' Only the edited benchmark's box and groups are re-enabled.
                            TextBox_B1_SeparableArea.Enabled = True
                            GroupBox1.Enabled = True
                            GroupBox2.Enabled = True
                        Case ActiveFile.Benchmarks(1)
                            TextBox_B2_SeparableArea.Enabled = True
                            GroupBox3.Enabled = True
                            GroupBox4.Enabled = True
                        Case ActiveFile.Benchmarks(2)
                            TextBox_B3_SeparableArea.Enabled = True
                            GroupBox5.Enabled = True
                            GroupBox6.Enabled = True
                        Case ActiveFile.Benchmarks(3)
                            TextBox_B4_SeparableArea.Enabled = True
                            GroupBox7.Enabled = True
                            GroupBox8.Enabled = True
                        Case ActiveFile.Benchmarks(4)
                            TextBox_B5_SeparableArea.Enabled = True
                            GroupBox9.Enabled = True
                            GroupBox10.Enabled = True
                    End Select
                End If
            Else
                ' Empty text also lands here, so clearing a box shows this message and disables
                ' that benchmark's group boxes.
                Dim TabNum As Decimal
                Dim T1num As Decimal
                Dim T2num As Decimal
                Dim T3num As Decimal
                Dim T4num As Decimal

                Decimal.TryParse(TextBox_B1_SeparableArea.Text, TabNum)
                Decimal.TryParse(TextBox_B2_SeparableArea.Text, T1num)
                Decimal.TryParse(TextBox_B3_SeparableArea.Text, T2num)
                Decimal.TryParse(TextBox_B4_SeparableArea.Text, T3num)
                Decimal.TryParse(TextBox_B5_SeparableArea.Text, T4num)

                sTUFAtot = CDec(TabNum + T1num + T2num + T3num + T4num)
                Label11.ForeColor = Color.Red
                Label11.Text = "Ensure Special Area floor area is a number."
                Button_Next.Enabled = False
                REvent(False)
                ' Clearing the box raises TextChanged again; unless skip is set, the handler
                ' re-enters with empty text and takes this branch once more.
                sender.text = ""
                Select Case sender.parent.text
                    Case ActiveFile.Benchmarks(1)
                        GroupBox3.Enabled = False
                        GroupBox4.Enabled = False
                    Case ActiveFile.Benchmarks(0)
                        GroupBox1.Enabled = False
                        GroupBox2.Enabled = False
                    Case ActiveFile.Benchmarks(2)
                        GroupBox5.Enabled = False
                        GroupBox6.Enabled = False
                    Case ActiveFile.Benchmarks(3)
                        GroupBox7.Enabled = False
                        GroupBox8.Enabled = False
                    Case ActiveFile.Benchmarks(4)
                        GroupBox9.Enabled = False
                        GroupBox10.Enabled = False
                End Select
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns the yearly figure for one fuel entry and writes it into that entry's
    ''' TextBox_Separable_ box. No return type is declared, so the Decimal comes back as Object. The
    ''' scans below only ever disable Next; they never re-enable it.
    ''' </summary>
    Public Function Calc_365(ByVal FDataE As FuelDataEntry)
        Label11.Text = ""
        Dim FAnnual As Decimal = 0
        ' A checked entry blocks Next if its amount is empty or either masked date can't be read
        ' as a date; unchecked entries are ignored whatever they hold.
        For Each c As Control In GroupBox1.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked = True Then
                    ' Or does not short-circuit, so all three tests run for each checked entry.
                    If oFuel.TextBoxText = "" Or IsDate(oFuel.MaskedTextBox1Text) = False Or IsDate(oFuel.MaskedTextBox2Text) = False Then
                        Button_Next.Enabled = False
                        REvent(False)
                    End If
                End If
            End If
        Next
        For Each c As Control In GroupBox3.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked = True Then
                    If oFuel.TextBoxText = "" Or IsDate(oFuel.MaskedTextBox1Text) = False Or IsDate(oFuel.MaskedTextBox2Text) = False Then
                        Button_Next.Enabled = False
                        REvent(False)
                    End If
                End If
            End If
        Next
        For Each c As Control In GroupBox5.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked = True Then
                    If oFuel.TextBoxText = "" Or IsDate(oFuel.MaskedTextBox1Text) = False Or IsDate(oFuel.MaskedTextBox2Text) = False Then
                        Button_Next.Enabled = False
                        REvent(False)
                    End If
                End If
            End If
        Next
        For Each c As Control In GroupBox7.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked = True Then
                    If oFuel.TextBoxText = "" Or IsDate(oFuel.MaskedTextBox1Text) = False Or IsDate(oFuel.MaskedTextBox2Text) = False Then
                        Button_Next.Enabled = False
                        REvent(False)
                    End If
                End If
            End If
        Next
        For Each c As Control In GroupBox9.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked = True Then
                    If oFuel.TextBoxText = "" Or IsDate(oFuel.MaskedTextBox1Text) = False Or IsDate(oFuel.MaskedTextBox2Text) = False Then
                        Button_Next.Enabled = False
                        REvent(False)
                    End If
                End If
            End If
        Next

        Dim tb As System.Windows.Forms.TextBox
        ' The target box is found by name; an entry with no matching box returns 0 and nothing is
        ' written.
        tb = GetFuelTextBox(FDataE.Name)

        If tb IsNot Nothing Then
            ' An entry that fails DataIsValid writes 0, so a figure from earlier input is
            ' replaced.
            If FDataE.DataIsValid Then
                FAnnual = ActiveFile.Year_Energy(FDataE.TextBoxText, FDataE.MaskedTextBox1.Text, FDataE.MaskedTextBox2.Text)
            Else
                FAnnual = 0
            End If
            tb.Text = CDec(FAnnual)
        Else
            FAnnual = 0
        End If
        Return FAnnual
    End Function

    ''' <summary>
    ''' Resets one fuel entry's yearly box to 0.00; an entry without a matching box is left alone.
    ''' </summary>
    Private Sub ClearAnnual(ByVal FDataE As FuelDataEntry)
        Dim tb As System.Windows.Forms.TextBox
        tb = GetFuelTextBox(FDataE.Name)
        If tb IsNot Nothing Then
            tb.Text = "0.00"
        End If
    End Sub

    ''' <summary>
    ''' Maps a fuel entry's name to its yearly box by suffix. A 14-character name keeps its last
    ''' character and any other length keeps its last two. So a 14-character name ending in 3 looks
    ''' for TextBox_Separable_3, and a 15-character name ending in 12 looks for
    ''' TextBox_Separable_12.
    ''' </summary>
    Private Function GetFuelTextBox(ByVal FuelControlName As String) As System.Windows.Forms.TextBox
        Dim strCut As String
        If Len(FuelControlName.ToString) = 14 Then
            strCut = Microsoft.VisualBasic.Right(FuelControlName.ToString, 1)
        Else
            strCut = Microsoft.VisualBasic.Right(FuelControlName.ToString, 2)
        End If
        ' The five panels are searched in order and the first match wins, so suffixes must be
        ' unique across all of them. Only each panel's direct children are checked, and Nothing is
        ' returned when no panel holds the name.
        For Each c As Control In TableLayoutPanel1.Controls
            If TypeOf c Is TextBox Then
                If c.Name = "TextBox_Separable_" & strCut Then
                    Return c
                End If
            End If
        Next
        For Each c As Control In TableLayoutPanel2.Controls
            If TypeOf c Is TextBox Then
                If c.Name = "TextBox_Separable_" & strCut Then
                    Return c
                End If
            End If
        Next
        For Each c As Control In TableLayoutPanel3.Controls
            If TypeOf c Is TextBox Then
                If c.Name = "TextBox_Separable_" & strCut Then
                    Return c
                End If
            End If
        Next
        For Each c As Control In TableLayoutPanel4.Controls
            If TypeOf c Is TextBox Then
                If c.Name = "TextBox_Separable_" & strCut Then
                    Return c
                End If
            End If
        Next
        For Each c As Control In TableLayoutPanel5.Controls
            If TypeOf c Is TextBox Then
                If c.Name = "TextBox_Separable_" & strCut Then
                    Return c
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A cancelled pick just hides the popup and leaves the masked box as it was.
    ''' </summary>
    Private Sub CalPopUP_DateSelected(ByVal MTB As System.Windows.Forms.MaskedTextBox, StartDate As Date, EndDate As Date, ByVal Cancelled As Boolean) Handles CalPopUP.DateSelected
        If Cancelled Then
            CalPopUP.Visible = False
        Else
            ' The box is emptied before the check, so a future date leaves it blank, and the blank
            ' box then fails the IsDate test in Calc_365.
            MTB.Text = ""
            ' A date after the current moment is refused; the popup stays open with an error icon
            ' so another date can be picked.
            If StartDate > Date.Now Then
                MDI.ErrorProvider1.SetError(CalPopUP, "Please enter the correct date.")
                Label11.ForeColor = Color.Red
                Label11.Text = "Please enter the correct date."
                Button_Next.Enabled = False
                REvent(False)
            Else
                ' ToShortDateString uses the current culture, the same culture IsDate uses when
                ' Calc_365 checks this box.
                MTB.Text = StartDate.ToShortDateString
                MDI.ErrorProvider1.SetError(CalPopUP, "")
                CalPopUP.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the form regains focus, every checked fuel entry in the five fuel group boxes is
    ''' recomputed so the yearly boxes reflect current data. Unchecked entries keep whatever their
    ''' box shows, and the values Calc_365 returns are discarded here.
    ''' </summary>
    Private Sub decpg2_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        For Each c As Control In GroupBox1.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked Then Calc_365(oFuel)
            End If
        Next
        For Each c As Control In GroupBox3.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked Then Calc_365(oFuel)
            End If
        Next
        For Each c As Control In GroupBox5.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked Then Calc_365(oFuel)
            End If
        Next
        For Each c As Control In GroupBox7.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked Then Calc_365(oFuel)
            End If
        Next
        For Each c As Control In GroupBox9.Controls
            If TypeOf c Is FuelDataEntry Then
                Dim oFuel As FuelDataEntry = c
                If oFuel.CheckBox1.Checked Then Calc_365(oFuel)
            End If
        Next
    End Sub
End Class
