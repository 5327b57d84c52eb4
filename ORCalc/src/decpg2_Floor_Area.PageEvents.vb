' Runs a floor-area entry page where each benchmark tab takes an area metric and a floor area,
' alongside up to ten described unconditioned-area rows. Editing a benchmark area goes through
' AreaChanged, which fills that benchmark's TUFA box, either as a copy of the area or, when the
' metric combo is at index 1, scaled by Find_RepMult. Every edit then ends in CheckBoxes, which
' re-validates all fields, rewrites both totals and enables or disables Next. PageNowValid reaches
' ActiveFile.CheckForData only when the page's validity flips, and only while GV.LoadNow is 0.
' Button_Next chooses the next page from ActiveFile.DECStatus and ARCheck.
Partial Public Class decpg2_Floor_Area
    Inherits MyForm

    ''' <summary>
    ''' Carries the page key "FloorAreas" and the new validity; REvent raises it only on a change of
    ''' state.
    ''' </summary>
    Public Event PageNowValid As PageNowValidEventHandler

#Region " Non-Standard Page Event Routines"
    ''' <summary>
    ''' Compares against m_PageValid so repeated calls with the same value raise nothing, e.g. True,
    ''' True, False raises twice; the field is updated after the event, so a False-to-True change is
    ''' reported once.
    ''' </summary>
    Private Sub REvent(ByVal complete As Boolean)
        If m_PageValid <> complete Then
            RaiseEvent PageNowValid("FloorAreas", complete)
            m_PageValid = complete
        End If
    End Sub
#End Region

    Public Sub LoadTabPages() Handles MyBase.Load
        ' The handler is attached before UpdateData, so any validity change raised while fields
        ' are being populated already reaches CheckForData.
        AddHandler PageNowValid, AddressOf ActiveFile.CheckForData

        'This populates the form fields from the data held in the CalcEngine
        UpdateData()

        Label_Comment.Text = "For each benchmark type select the appropriate area metric and enter the correct floor area."

        ' The wrappers are held only in locals; whatever they add to each text box is set up when
        ' they are constructed.
        Dim NumT1 As New CustContLib.NumericTextbox(Me.TextBox_Area1)
        Dim NumT2 As New CustContLib.NumericTextbox(Me.TextBox_Area2)
        Dim NumT3 As New CustContLib.NumericTextbox(Me.TextBox_Area3)
        Dim NumT4 As New CustContLib.NumericTextbox(Me.TextBox_Area4)
        Dim NumT5 As New CustContLib.NumericTextbox(Me.TextBox_Area5)
        Dim NumT6 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_1)
        Dim NumT7 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_2)
        Dim NumT8 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_3)
        Dim NumT9 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_4)
        Dim NumT10 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_5)
        Dim NumT11 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_6)
        Dim NumT12 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_7)
        Dim NumT13 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_8)
        Dim NumT14 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_9)
        Dim NumT15 As New CustContLib.NumericTextbox(Me.TextBox_UnConditionedArea_10)

        ' Runs once after population so the totals and the Next button match the loaded data
        ' before the user edits anything.
        CheckBoxes()  'OK button will be greyed out until the correct amount of data
        'has been entered.
    End Sub

    ''' <summary>
    ''' Filters typed keys for every area box by testing the whole text with the key appended,
    ''' whatever the caret position: "12" then "3" gives "123" and is accepted, "1.2" then "." gives
    ''' "1.2." and is rejected. Text that is pasted does not pass through this filter.
    ''' </summary>
    Private Sub numericTextboxKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Area1.KeyPress, TextBox_Area2.KeyPress, TextBox_Area3.KeyPress, TextBox_Area4.KeyPress, TextBox_Area5.KeyPress, TextBox_UnConditionedArea_10.KeyPress, TextBox_UnConditionedArea_9.KeyPress, TextBox_UnConditionedArea_8.KeyPress, TextBox_UnConditionedArea_7.KeyPress, TextBox_UnConditionedArea_6.KeyPress,
        TextBox_UnConditionedArea_5.KeyPress, TextBox_UnConditionedArea_4.KeyPress, TextBox_UnConditionedArea_3.KeyPress, TextBox_UnConditionedArea_2.KeyPress, TextBox_UnConditionedArea_1.KeyPress
        Dim tb As TextBox = sender
        Dim c As Char

        c = e.KeyChar

        'if numeric then allow entry if alowing decimal places 
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            ' Setting Handled to True swallows the key, so a digit is dropped whenever the
            ' combined text would stop being numeric.
            e.Handled = Not IsNumeric(tb.Text & e.KeyChar)
        ElseIf e.KeyChar = "." Then
            'Allow overwrite of value if full text is selected
            If Not (tb.SelectedText = "." Or (tb.SelectionLength > 0 And tb.SelectionLength = tb.Text.Length) Or IsNumeric(tb.Text & e.KeyChar)) Then
                e.Handled = True
            End If
        Else
            ' Control characters such as Backspace pass through, so editing still works; every
            ' other character, including "-", is swallowed.
            If Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A metric must be chosen before its area box is enabled, and choosing one re-runs the area
    ''' handler because the TUFA value depends on the selected index.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        TextBox_Area1.Enabled = True
        ' The TextChanged handlers ignore their arguments, so passing Me and Nothing is enough to
        ' trigger the recalculation.
        TextBox1_TextChanged(Me, Nothing)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        TextBox_Area2.Enabled = True
        TextBox2_TextChanged(Me, Nothing)
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        TextBox_Area3.Enabled = True
        TextBox3_TextChanged(Me, Nothing)
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        TextBox_Area4.Enabled = True
        TextBox4_TextChanged(Me, Nothing)
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        TextBox_Area5.Enabled = True
        TextBox5_TextChanged(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Checks only the first Benchmark_count tab pages, by position, and uses each page's name to
    ''' pick its area box and combo; with Benchmark_count = 2 only tabs 0 and 1 are checked,
    ''' whatever their names.
    ''' </summary>
    Public Sub CheckBoxes()
        Dim b_OK As Boolean
        Dim fTotal As Single
        b_OK = True
        For j As Integer = 0 To ActiveFile.Benchmark_count - 1
            If TabControl1.TabPages(j).Name = "TabPage1" Then
                ' Val reads the leading number and gives 0 for "", so an empty box fails; "12abc"
                ' reads as 12 and passes.
                If Val(TextBox_Area1.Text) <= 0 Or ComboBox1.SelectedIndex = -1 Then b_OK = False
            End If
            If TabControl1.TabPages(j).Name = "TabPage2" Then
                If Val(TextBox_Area2.Text) <= 0 Or ComboBox2.SelectedIndex = -1 Then b_OK = False
            End If
            If TabControl1.TabPages(j).Name = "TabPage3" Then
                If Val(TextBox_Area3.Text) <= 0 Or ComboBox3.SelectedIndex = -1 Then b_OK = False
            End If

            If TabControl1.TabPages(j).Name = "TabPage4" Then
                If Val(TextBox_Area4.Text) <= 0 Or ComboBox4.SelectedIndex = -1 Then b_OK = False
            End If
            If TabControl1.TabPages(j).Name = "TabPage5" Then
                If Val(TextBox_Area5.Text) <= 0 Or ComboBox5.SelectedIndex = -1 Then b_OK = False
            End If
        Next
        'Now check the unconditioned area type information is correct
        'Area type - must not be blank if there is data in the area text box
        'or vice versa
        If (TextBox_AreaType1.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_1.Text)) Or (TextBox_AreaType1.Text = "" And TextBox_UnConditionedArea_1.Text <> "") Then
            b_OK = False
        End If
        If (TextBox_AreaType2.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_2.Text)) Or (TextBox_AreaType2.Text = "" And TextBox_UnConditionedArea_2.Text <> "") Then
            b_OK = False
        End If
        If (TextBox_AreaType3.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_3.Text)) Or (TextBox_AreaType3.Text = "" And TextBox_UnConditionedArea_3.Text <> "") Then
            b_OK = False
        End If
        If (TextBox_AreaType4.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_4.Text)) Or (TextBox_AreaType4.Text = "" And TextBox_UnConditionedArea_4.Text <> "") Then
            b_OK = False
        End If
        If (TextBox_AreaType5.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_5.Text)) Or (TextBox_AreaType5.Text = "" And TextBox_UnConditionedArea_5.Text <> "") Then
            b_OK = False
        End If
        If (TextBox_AreaType6.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_6.Text)) Or (TextBox_AreaType6.Text = "" And TextBox_UnConditionedArea_6.Text <> "") Then
            b_OK = False
        End If
        If (TextBox_AreaType7.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_7.Text)) Or (TextBox_AreaType7.Text = "" And TextBox_UnConditionedArea_7.Text <> "") Then
            b_OK = False
        End If
        If (TextBox_AreaType8.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_8.Text)) Or (TextBox_AreaType8.Text = "" And TextBox_UnConditionedArea_8.Text <> "") Then
            b_OK = False
        End If
        If (TextBox_AreaType9.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_9.Text)) Or (TextBox_AreaType9.Text = "" And TextBox_UnConditionedArea_9.Text <> "") Then
            b_OK = False
        End If
        If (TextBox_AreaType10.Text <> "" And Not IsNumeric(TextBox_UnConditionedArea_10.Text)) Or (TextBox_AreaType10.Text = "" And TextBox_UnConditionedArea_10.Text <> "") Then
            b_OK = False
        End If

        ' Blank or non-numeric TUFA boxes are skipped rather than failing; the format gives one
        ' decimal with grouping, e.g. 1234.56 shows as "1,234.6".
        fTotal = 0
        AddIfNumeric(fTotal, TextBox_Tufa1.Text)
        AddIfNumeric(fTotal, TextBox_Tufa2.Text)
        AddIfNumeric(fTotal, TextBox_Tufa3.Text)
        AddIfNumeric(fTotal, TextBox_Tufa4.Text)
        AddIfNumeric(fTotal, TextBox_Tufa5.Text)

        TextBox_OveralTUFA.Text = Format(fTotal, "#,##0.0")

        ' Only rows with a description count toward the unconditioned total, so an area typed
        ' without a description is left out, although it has already failed validation above.
        fTotal = 0
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType1.Text, TextBox_UnConditionedArea_1.Text)
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType2.Text, TextBox_UnConditionedArea_2.Text)
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType3.Text, TextBox_UnConditionedArea_3.Text)
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType4.Text, TextBox_UnConditionedArea_4.Text)
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType5.Text, TextBox_UnConditionedArea_5.Text)
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType6.Text, TextBox_UnConditionedArea_6.Text)
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType7.Text, TextBox_UnConditionedArea_7.Text)
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType8.Text, TextBox_UnConditionedArea_8.Text)
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType9.Text, TextBox_UnConditionedArea_9.Text)
        AddIfInUseAndNumeric(fTotal, TextBox_AreaType10.Text, TextBox_UnConditionedArea_10.Text)

        TextBox_TotalUnconditioned.Text = Format(fTotal, "#,##0.0")

        ' While GV.LoadNow is nonzero no event is raised, but the Next button is still set.
        If b_OK Then
            If GV.LoadNow = 0 Then REvent(True)
            Button_Next.Enabled = True
        Else
            If GV.LoadNow = 0 Then REvent(False)
            Button_Next.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Accumulates through ByRef into the caller's running total and ignores anything IsNumeric
    ''' rejects; the addition is done in Single precision.
    ''' </summary>
    Private Sub AddIfNumeric(ByRef Total As Single, ByVal str As String)
        If IsNumeric(str) Then Total += CSng(str)
    End Sub

    ''' <summary>
    ''' The description box decides whether a row takes part at all.
    ''' </summary>
    Private Sub AddIfInUseAndNumeric(ByRef Total As Single, ByVal strUse As String, ByVal str As String)
        If strUse <> "" Then
            AddIfNumeric(Total, str)
        End If
    End Sub

    ''' <summary>
    ''' Resets the colour as well as the text, because AreaChanged leaves the label red after
    ''' invalid input.
    ''' </summary>
    Public Sub TextBoxFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Area1.GotFocus, TextBox_Area2.GotFocus, TextBox_Area3.GotFocus, TextBox_Area4.GotFocus, TextBox_Area5.GotFocus
        Label_Comment.ForeColor = Color.Black
        Label_Comment.Text = "Enter the floor area as a number, measured in m²"
    End Sub

    ''' <summary>
    ''' Recomputes one benchmark's TUFA from its area box and combo, using BenchmarkIndex to pick
    ''' the entry in ActiveFile.Benchmarks, then always calls CheckBoxes so the totals and Next stay
    ''' current.
    ''' </summary>
    Private Sub AreaChanged(ByVal tbArea As TextBox, ByVal tbTUFA As TextBox, ByVal cb As ComboBox, ByVal BenchmarkIndex As Integer)
        'Display top floor area for each bm
        If IsNumeric(tbArea.Text) = True Then
            Label_Comment.ForeColor = Color.Black
            Label_Comment.Text = ""

            ' Index 1 scales the area by the benchmark's multiplier; if Find_RepMult returned
            ' 0.85, an area of 200 becomes 170. Any other index, including no selection, copies
            ' the area unchanged.
            If cb.SelectedIndex = 1 And tbArea.Text <> "" Then  'GIA to NIA
                ' The Double product is written to Text unformatted, so it can show many decimal
                ' places.
                tbTUFA.Text = CDbl(tbArea.Text) * CDbl(Find_RepMult(ActiveFile.Benchmarks(BenchmarkIndex)))
            Else
                tbTUFA.Text = tbArea.Text
            End If
        Else
            ' A blank area also ends up here, since IsNumeric("") is False, so clearing the box
            ' clears TUFA and turns the message red.
            tbTUFA.Text = ""
            Label_Comment.ForeColor = Color.Red
            Label_Comment.Text = "Enter the floor area as a number, measured in m²"
        End If
        CheckBoxes()
    End Sub

    ''' <summary>
    ''' Tab handlers 1 to 5 pass benchmark indexes 0 to 4.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Area1.TextChanged
        AreaChanged(TextBox_Area1, TextBox_Tufa1, ComboBox1, 0)
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Area2.TextChanged
        AreaChanged(TextBox_Area2, TextBox_Tufa2, ComboBox2, 1)
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Area3.TextChanged
        AreaChanged(TextBox_Area3, TextBox_Tufa3, ComboBox3, 2)
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Area4.TextChanged
        AreaChanged(TextBox_Area4, TextBox_Tufa4, ComboBox4, 3)
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Area5.TextChanged
        AreaChanged(TextBox_Area5, TextBox_Tufa5, ComboBox5, 4)
    End Sub

    Private Sub TextBox_AreaType_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    TextBox_UnConditionedArea_10.GotFocus, TextBox_UnConditionedArea_9.GotFocus, TextBox_UnConditionedArea_8.GotFocus, TextBox_UnConditionedArea_7.GotFocus, TextBox_UnConditionedArea_6.GotFocus, TextBox_UnConditionedArea_5.GotFocus,
    TextBox_UnConditionedArea_4.GotFocus, TextBox_UnConditionedArea_3.GotFocus, TextBox_UnConditionedArea_2.GotFocus, TextBox_UnConditionedArea_1.GotFocus, TextBox_AreaType10.GotFocus, TextBox_AreaType9.GotFocus, TextBox_AreaType8.GotFocus, TextBox_AreaType7.GotFocus, TextBox_AreaType6.GotFocus, TextBox_AreaType5.GotFocus, TextBox_AreaType4.GotFocus, TextBox_AreaType3.GotFocus,
    TextBox_AreaType2.GotFocus, TextBox_AreaType1.GotFocus
        ' Shared by both the description and the area boxes of every unconditioned row.
        Label_Comment.Text = "Enter a brief description of the unconditioned floor area(s) and their respective Gross Internal Areas (GIA)."
    End Sub

    Private Sub TextBox_AreaType_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AreaType10.LostFocus,
TextBox_AreaType9.LostFocus, TextBox_AreaType8.LostFocus, TextBox_AreaType7.LostFocus, TextBox_AreaType6.LostFocus, TextBox_AreaType5.LostFocus, TextBox_AreaType4.LostFocus, TextBox_AreaType3.LostFocus,
TextBox_AreaType2.LostFocus, TextBox_AreaType1.LostFocus, TextBox_UnConditionedArea_10.LostFocus, TextBox_UnConditionedArea_9.LostFocus, TextBox_UnConditionedArea_8.LostFocus, TextBox_UnConditionedArea_7.LostFocus, TextBox_UnConditionedArea_6.LostFocus, TextBox_UnConditionedArea_5.LostFocus,
TextBox_UnConditionedArea_4.LostFocus, TextBox_UnConditionedArea_3.LostFocus, TextBox_UnConditionedArea_2.LostFocus, TextBox_UnConditionedArea_1.LostFocus
        ' Clears the prompt so it doesn't stay on screen after focus moves away from the
        ' unconditioned rows.
        Label_Comment.Text = ""
    End Sub

    ''' <summary>
    ''' Status 2 goes to "E3i1" when ARCheck is set and to "E4" otherwise; any other status goes to
    ''' "E2i3". Nothing is validated here, since CheckBoxes keeps the button disabled until the page
    ''' is valid.
    ''' </summary>
    Private Sub Button_Next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        If ActiveFile.DECStatus = 2 Then
            If ActiveFile.ARCheck Then
                ORC_MDI_Pages.MDIChangePage("E3i1")
            Else
                ORC_MDI_Pages.MDIChangePage("E4")
            End If
        Else
            ORC_MDI_Pages.MDIChangePage("E2i3")
        End If
    End Sub

    Private Sub TextBox_AreaType1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TextBox_AreaType1.TextChanged, TextBox_AreaType10.TextChanged, TextBox_AreaType2.TextChanged, TextBox_AreaType3.TextChanged, TextBox_AreaType4.TextChanged, TextBox_AreaType5.TextChanged, TextBox_AreaType6.TextChanged, TextBox_AreaType7.TextChanged, TextBox_AreaType8.TextChanged,
        TextBox_AreaType9.TextChanged, TextBox_UnConditionedArea_1.TextChanged, TextBox_UnConditionedArea_10.TextChanged, TextBox_UnConditionedArea_2.TextChanged, TextBox_UnConditionedArea_3.TextChanged, TextBox_UnConditionedArea_4.TextChanged, TextBox_UnConditionedArea_5.TextChanged, TextBox_UnConditionedArea_6.TextChanged, TextBox_UnConditionedArea_7.TextChanged, TextBox_UnConditionedArea_8.TextChanged, TextBox_UnConditionedArea_9.TextChanged
        ' An edit to any description or unconditioned area re-validates the whole page, because
        ' the rule for each row depends on both of its boxes.
        CheckBoxes()
    End Sub

End Class
