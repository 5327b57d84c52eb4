' Moves the floor-area page's values between the shared ActiveFile object and its controls: up to
' five benchmark tabs, each with a metric combo box, a floor area and a TUFA value, plus ten named
' unconditioned-area rows. UpdateData fills the controls from ActiveFile, sets each used tab's
' caption to its benchmark name and removes tabs beyond the benchmark count. DataUpload reads the
' controls back and returns True when a benchmark entry cannot be converted. A tab whose caption
' still reads "Benchmark N" marks an unused slot, so both methods skip it. DataUpload also
' recomputes TotalUFA from the ten rows.
Partial Public Class decpg2_Floor_Area
    Inherits MyForm

#Region " Form Constants "

    Public Overrides Sub UpdateData()
        'Update controls on page from ActiveFile object

        With ActiveFile

            ' Runs before anything below, in particular before the tab-removal loop reads
            ' Benchmark_count.
            ActiveFile.Bmark_Count()
            'Set TabPage Texts and Metric Selection Combo Drop Down Lists
            If .Benchmarks(0) <> Nothing And .Benchmarks(0) <> "Benchmark 1" Then
                TabPage1.Text = .Benchmarks(0)
                ComboBox1.Items.Clear()
                ' The combo's list depends on the benchmark name, so it is rebuilt here before the
                ' stored AreaMetric is selected further down.
                ComboBox1.Items.AddRange(Find_Metrics(.Benchmarks(0)))
            End If

            If .Benchmarks(1) <> Nothing And .Benchmarks(1) <> "Benchmark 2" Then
                TabPage2.Text = .Benchmarks(1)
                ComboBox2.Items.Clear()
                ComboBox2.Items.AddRange(Find_Metrics(.Benchmarks(1)))
            End If

            If .Benchmarks(2) <> Nothing And .Benchmarks(2) <> "Benchmark 3" Then
                TabPage3.Text = .Benchmarks(2)
                ComboBox3.Items.Clear()
                ComboBox3.Items.AddRange(Find_Metrics(.Benchmarks(2)))
            End If

            If .Benchmarks(3) <> Nothing And .Benchmarks(3) <> "Benchmark 4" Then
                TabPage4.Text = .Benchmarks(3)
                ComboBox4.Items.Clear()
                ComboBox4.Items.AddRange(Find_Metrics(.Benchmarks(3)))
            End If

            If .Benchmarks(4) <> Nothing And .Benchmarks(4) <> "Benchmark 5" Then
                TabPage5.Text = .Benchmarks(4)
                ComboBox5.Items.Clear()
                ComboBox5.Items.AddRange(Find_Metrics(.Benchmarks(4)))
            End If

            'Benchmark 1
            ComboBox1.SelectedItem = .AreaMetric(0)
            ' A stored zero leaves the text box as it is rather than showing 0.
            If .BenchmarksFloorArea(0) <> 0 Then TextBox_Area1.Text = .BenchmarksFloorArea(0)
            If .BenchmarksTUFA(0) <> 0 Then TextBox_Tufa1.Text = .BenchmarksTUFA(0)

            ' Benchmark 2
            ComboBox2.SelectedItem = .AreaMetric(1)
            If .BenchmarksFloorArea(1) <> 0 Then TextBox_Area2.Text = .BenchmarksFloorArea(1)
            If .BenchmarksTUFA(1) <> 0 Then TextBox_Tufa2.Text = .BenchmarksTUFA(1)

            ' Benchmark 3
            ComboBox3.SelectedItem = .AreaMetric(2)
            If .BenchmarksFloorArea(2) <> 0 Then TextBox_Area3.Text = .BenchmarksFloorArea(2)
            If .BenchmarksTUFA(2) <> 0 Then TextBox_Tufa3.Text = .BenchmarksTUFA(2)

            ' Benchmark 4
            ComboBox4.SelectedItem = .AreaMetric(3)
            If .BenchmarksFloorArea(3) <> 0 Then TextBox_Area4.Text = .BenchmarksFloorArea(3)
            If .BenchmarksTUFA(3) <> 0 Then TextBox_Tufa4.Text = .BenchmarksTUFA(3)

            ' Benchmark 5
            ComboBox5.SelectedItem = .AreaMetric(4)
            If .BenchmarksFloorArea(4) <> 0 Then TextBox_Area5.Text = .BenchmarksFloorArea(4)
            If .BenchmarksTUFA(4) <> 0 Then TextBox_Tufa5.Text = .BenchmarksTUFA(4)

            ' Removing at the same index each pass works because later pages shift down; with a
            ' count of 3 the loop runs twice at index 3, taking the fourth and then the fifth tab.
            For I As Integer = 1 To 5 - ActiveFile.Benchmark_count
                TabControl1.TabPages.RemoveAt(ActiveFile.Benchmark_count)
            Next

            'Set Comment Label Text and Color
            Label_Comment.ForeColor = Color.Black
            ' The comment label is reset to black and empty each time the page is filled.
            Label_Comment.Text = ""

            ' Names are copied even when blank, but an area of zero leaves its text box unchanged,
            ' matching the benchmark fields above.
            TextBox_AreaType1.Text = .UFAName(0)
            If .UFAFloorArea(0) <> 0 Then TextBox_UnConditionedArea_1.Text = .UFAFloorArea(0)

            TextBox_AreaType2.Text = .UFAName(1)
            If .UFAFloorArea(1) <> 0 Then TextBox_UnConditionedArea_2.Text = .UFAFloorArea(1)

            TextBox_AreaType3.Text = .UFAName(2)
            If .UFAFloorArea(2) <> 0 Then TextBox_UnConditionedArea_3.Text = .UFAFloorArea(2)

            TextBox_AreaType4.Text = .UFAName(3)
            If .UFAFloorArea(3) <> 0 Then TextBox_UnConditionedArea_4.Text = .UFAFloorArea(3)

            TextBox_AreaType5.Text = .UFAName(4)
            If .UFAFloorArea(4) <> 0 Then TextBox_UnConditionedArea_5.Text = .UFAFloorArea(4)

            TextBox_AreaType6.Text = .UFAName(5)
            If .UFAFloorArea(5) <> 0 Then TextBox_UnConditionedArea_6.Text = .UFAFloorArea(5)

            TextBox_AreaType7.Text = .UFAName(6)
            If .UFAFloorArea(6) <> 0 Then TextBox_UnConditionedArea_7.Text = .UFAFloorArea(6)

            TextBox_AreaType8.Text = .UFAName(7)
            If .UFAFloorArea(7) <> 0 Then TextBox_UnConditionedArea_8.Text = .UFAFloorArea(7)

            TextBox_AreaType9.Text = .UFAName(8)
            If .UFAFloorArea(8) <> 0 Then TextBox_UnConditionedArea_9.Text = .UFAFloorArea(8)

            TextBox_AreaType10.Text = .UFAName(9)
            If .UFAFloorArea(9) <> 0 Then TextBox_UnConditionedArea_10.Text = .UFAFloorArea(9)

        End With
    End Sub

    Public Overrides Function DataUpload(Optional IsSave As Boolean = False) As Boolean 'This subroutine uploads data from screen to object ActiveFile.  Return True if there is an error, False otherwise.
        'Place form fields into Active File Object

        Array.Clear(ActiveFile.BenchmarksFloorArea, 0, 5)
        ' Both benchmark arrays are zeroed first, so slots for unused tabs, and any slots not yet
        ' reached when a conversion fails, end up as zero rather than keeping old values.
        Array.Clear(ActiveFile.BenchmarksTUFA, 0, 5)

        ' Removed tab pages still exist as objects, so their captions can be tested below even
        ' though they are no longer shown.
        With ActiveFile

            'Update Object
            Try
            'Benchmark 1
            If TabPage1.Text <> "Benchmark 1" Then
                ' SelectedItem is Nothing when no metric is chosen, and that is stored as is.
                .AreaMetric(0) = ComboBox1.SelectedItem
                ' An empty box stores Nothing, which is zero for a numeric element; any other text
                ' relies on implicit conversion, so input such as "abc" raises
                ' InvalidCastException.
                If TextBox_Area1.Text = "" Then .BenchmarksFloorArea(0) = Nothing Else .BenchmarksFloorArea(0) = TextBox_Area1.Text
                If TextBox_Tufa1.Text = "" Then .BenchmarksTUFA(0) = Nothing Else .BenchmarksTUFA(0) = TextBox_Tufa1.Text
            End If

            'Benchmark 2
            If TabPage2.Text <> "Benchmark 2" Then
                .AreaMetric(1) = ComboBox2.SelectedItem
                If TextBox_Area2.Text = "" Then .BenchmarksFloorArea(1) = Nothing Else .BenchmarksFloorArea(1) = TextBox_Area2.Text
                If TextBox_Tufa2.Text = "" Then .BenchmarksTUFA(1) = Nothing Else .BenchmarksTUFA(1) = TextBox_Tufa2.Text
            End If

            'Benchmark 3
            If TabPage3.Text <> "Benchmark 3" Then
                .AreaMetric(2) = ComboBox3.SelectedItem
                If TextBox_Area3.Text = "" Then .BenchmarksFloorArea(2) = Nothing Else .BenchmarksFloorArea(2) = TextBox_Area3.Text
                If TextBox_Tufa3.Text = "" Then .BenchmarksTUFA(2) = Nothing Else .BenchmarksTUFA(2) = TextBox_Tufa3.Text
            End If

            'Benchmark 4
            If TabPage4.Text <> "Benchmark 4" Then
                .AreaMetric(3) = ComboBox4.SelectedItem
                If TextBox_Area4.Text = "" Then .BenchmarksFloorArea(3) = Nothing Else .BenchmarksFloorArea(3) = TextBox_Area4.Text
                If TextBox_Tufa4.Text = "" Then .BenchmarksTUFA(3) = Nothing Else .BenchmarksTUFA(3) = TextBox_Tufa4.Text
            End If

            'Benchmark 5
            If TabPage5.Text <> "Benchmark 5" Then
                .AreaMetric(4) = ComboBox5.SelectedItem
                If TextBox_Area5.Text = "" Then .BenchmarksFloorArea(4) = Nothing Else .BenchmarksFloorArea(4) = TextBox_Area5.Text
                If TextBox_Tufa5.Text = "" Then .BenchmarksTUFA(4) = Nothing Else .BenchmarksTUFA(4) = TextBox_Tufa5.Text
            End If
            Catch ex As InvalidCastException
                ' Returning here skips Calc_TUFA, the unconditioned rows and the total, leaving
                ' them as they were before the upload.
                Return True
            End Try

            ' Called once all five benchmark slots are stored and before the unconditioned rows
            ' are read.
            .Calc_TUFA()

            .UFAName(0) = TextBox_AreaType1.Text
            ' Val never throws: it reads the leading number and stops at the first character it
            ' can't parse, so "1,200" gives 1 and "abc" or "" gives 0. These rows therefore can
            ' never cause the error return.
            .UFAFloorArea(0) = Val(TextBox_UnConditionedArea_1.Text)
            .UFAName(1) = TextBox_AreaType2.Text
            .UFAFloorArea(1) = Val(TextBox_UnConditionedArea_2.Text)
            .UFAName(2) = TextBox_AreaType3.Text
            .UFAFloorArea(2) = Val(TextBox_UnConditionedArea_3.Text)
            .UFAName(3) = TextBox_AreaType4.Text
            .UFAFloorArea(3) = Val(TextBox_UnConditionedArea_4.Text)
            .UFAName(4) = TextBox_AreaType5.Text
            .UFAFloorArea(4) = Val(TextBox_UnConditionedArea_5.Text)
            .UFAName(5) = TextBox_AreaType6.Text
            .UFAFloorArea(5) = Val(TextBox_UnConditionedArea_6.Text)
            .UFAName(6) = TextBox_AreaType7.Text
            .UFAFloorArea(6) = Val(TextBox_UnConditionedArea_7.Text)
            .UFAName(7) = TextBox_AreaType8.Text
            .UFAFloorArea(7) = Val(TextBox_UnConditionedArea_8.Text)
            .UFAName(8) = TextBox_AreaType9.Text
            .UFAFloorArea(8) = Val(TextBox_UnConditionedArea_9.Text)
            .UFAName(9) = TextBox_AreaType10.Text
            .UFAFloorArea(9) = Val(TextBox_UnConditionedArea_10.Text)

            ' Reset before summing so repeated uploads don't accumulate; rows of 100 and 250 with
            ' eight blanks give 350.
            .TotalUFA = 0
            For i As Integer = 0 To 9
                .TotalUFA += .UFAFloorArea(i)
            Next

        End With

        ' This returns False once all screen values have been stored.
        Return False
    End Function

    ' Event to indicate if the page contains all valid data

    Public Delegate Sub PageNowValidEventHandler(ByVal prop As String, ByVal complete As Boolean)
#End Region


End Class
