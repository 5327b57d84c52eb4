' Shows each benchmark recorded on the active file, up to five, on its own tab: its reference
' figures and the values ActiveFile.Find_DD derives from them. It also shows a value that
' ActiveFile.Find_LDD computes from the assessment start and end dates, and the text
' PostCodeDefinition returns for ActiveFile.Address(5). UpdateData does all the work. It has
' ActiveFile count its benchmarks and trims the tab control to that count. Then, for each
' remaining tab, it fetches a string array from Find_Benchmarks, converts four entries to Decimal
' for Find_DD, and writes both results into that tab's text boxes. Load reaches UpdateData through
' LoadTabPages, Button_Next switches the MDI host to another page, and DataUpload writes nothing
' back.
Partial Public Class decpg4a_DegreeDay
    Inherits MyForm

    ''' <summary>
    ''' UpdateData titles GroupBox1 and fills TextBox1 to TextBox10 and TextBox12 to TextBox14 from
    ''' the first benchmark (Benchmarks(0)).
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' UpdateData titles GroupBox4 and fills TextBox15 to TextBox27 from the second benchmark
    ''' (Benchmarks(1)).
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' UpdateData titles GroupBox6 and fills TextBox29 to TextBox41 from the third benchmark
    ''' (Benchmarks(2)).
    ''' </summary>
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' UpdateData titles GroupBox8 and fills TextBox43 to TextBox55 from the fourth benchmark
    ''' (Benchmarks(3)).
    ''' </summary>
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' UpdateData titles GroupBox10 and fills TextBox57 to TextBox69 from the fifth benchmark
    ''' (Benchmarks(4)).
    ''' </summary>
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    ''' <summary>
    ''' UpdateData sets this and TextBox_LDD on every call, whatever the benchmark count, so they
    ''' show even when every tab has been removed.
    ''' </summary>
    Friend WithEvents TextBox_DD_Region As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox_LDD As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button_Next As CustContLib.StateButton

    ''' <summary>
    ''' LoadTabPages also handles MyBase.Load itself, so whenever this test passes, UpdateData runs
    ''' twice during one Load.
    ''' </summary>
    Private Sub decpg4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' UpdateData renames the first tab to the first benchmark's name. After that, this test
        ' matches only if that name is itself "Benchmark 1".
        If TabControl1.TabPages.Item(0).Text = "Benchmark 1" Then
            LoadTabPages()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes every benchmark tab and then sets the explanatory text in Label11. It runs on Load
    ''' through its own Handles clause and can also be called from decpg4_Load.
    ''' </summary>
    Sub LoadTabPages() Handles MyBase.Load
        UpdateData()
        Label11.Text = "Benchmarks given for specified building type." & vbNewLine _
            & "Degree Day adjustments based on geographical location derived from specified building postcode."

    End Sub

    ''' <summary>
    ''' The page key is passed as a fixed string, so renaming that page in ORC_MDI_Pages means
    ''' changing this literal too.
    ''' </summary>
    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        ORC_MDI_Pages.MDIChangePage("E2i4b")
    End Sub


    ''' <summary>
    ''' Rebuilds the whole display from ActiveFile each time it is called. Each benchmark block is
    ''' guarded by the count, so only tabs that survive the trimming loop get filled.
    ''' </summary>
    Public Overrides Sub UpdateData()
        ' The sizes give indices 0 to 10 and 0 to 3. Both arrays are replaced wholesale by
        ' Find_Benchmarks and Find_DD below, and only indices 1 to 10 and 1 to 3 are read.
        Dim Benchmark_RepInfo(10) As String
        Dim Benchmark_Degree_Day(3) As Decimal
        ' This must run before Benchmark_count is read below; the trimming loop and every block
        ' guard depend on the count it sets.
        ActiveFile.Bmark_Count()
        ' "0.##" keeps at most two decimals, so 2345.678 shows as "2345.68".
        TextBox_LDD.Text = Format(ActiveFile.Find_LDD(ActiveFile.AssessmentStartDate.Value, ActiveFile.AssessmentEndDate.Value), "0.##")
        TextBox_DD_Region.Text = PostCodeDefinition(ActiveFile.Address(5))

        'Sets the amount of tabpages to the number of benchmarks
        While (TabControl1.TabPages.Count > ActiveFile.Benchmark_count)
            ' Pages are taken off the end, so the tabs kept are always the first Benchmark_count
            ' ones. Removed pages are never added back on this form instance, so a later call with
            ' a higher count cannot restore them. A count of zero removes every page.
            TabControl1.TabPages.RemoveAt(TabControl1.TabPages.Count - 1)
        End While

        ' The blocks test thresholds 1 to 5 in turn, so a count of 3 fills the first three tabs
        ' and skips the last two blocks.
        If ActiveFile.Benchmark_count >= 1 Then
            GroupBox1.Text = "'" & ActiveFile.Benchmarks(0) & "' Benchmark Information"
            TabPage1.Text = ActiveFile.Benchmarks(0)
            ' The returned array replaces the one from the previous block. Entries this call does
            ' not supply therefore do not carry over from another benchmark.
            Benchmark_RepInfo = Find_Benchmarks(ActiveFile.Benchmarks(0))
            ' Entries 1 and 9 are passed as the first pair and 2 and 10 as the second. CDec throws
            ' InvalidCastException if any of these strings is not numeric, which stops UpdateData
            ' part way through filling the tabs.
            Benchmark_Degree_Day = ActiveFile.Find_DD(CDec(Benchmark_RepInfo(1)), CDec(Benchmark_RepInfo(9)), CDec(Benchmark_RepInfo(2)), CDec(Benchmark_RepInfo(10)))

            ' Entries 1 and 2 get a kWh/m² suffix and 3 to 5 a kgCO2/m² suffix. Entries 9 and 10
            ' go to TextBox6 and TextBox7 ahead of 6 to 8, and all five are shown without a unit.
            TextBox1.Text = Benchmark_RepInfo(1) & " (kWh/m²)"
            TextBox2.Text = Benchmark_RepInfo(2) & " (kWh/m²)"
            TextBox3.Text = Benchmark_RepInfo(3) & " (kgCO2/m²)"
            TextBox4.Text = Benchmark_RepInfo(4) & " (kgCO2/m²)"
            TextBox5.Text = Benchmark_RepInfo(5) & " (kgCO2/m²)"
            TextBox6.Text = Benchmark_RepInfo(9)
            TextBox7.Text = Benchmark_RepInfo(10)
            TextBox8.Text = Benchmark_RepInfo(6)
            TextBox9.Text = Benchmark_RepInfo(7)
            TextBox10.Text = Benchmark_RepInfo(8)
            ' Only elements 1 to 3 of Find_DD's result are shown, each tagged kgCO2/m². Decimal
            ' concatenation prints the full stored precision, unlike the "0.##" format used for
            ' TextBox_LDD.
            TextBox12.Text = Benchmark_Degree_Day(1) & " (kgCO2/m²)"
            TextBox13.Text = Benchmark_Degree_Day(2) & " (kgCO2/m²)"
            TextBox14.Text = Benchmark_Degree_Day(3) & " (kgCO2/m²)"

        End If

        ' Same lookup and layout as the first block, for Benchmarks(1) on the second tab.
        If ActiveFile.Benchmark_count >= 2 Then
            GroupBox4.Text = "'" & ActiveFile.Benchmarks(1) & "' Benchmark Information"
            TabPage2.Text = ActiveFile.Benchmarks(1)
            Benchmark_RepInfo = Find_Benchmarks(ActiveFile.Benchmarks(1))
            Benchmark_Degree_Day = ActiveFile.Find_DD(CDec(Benchmark_RepInfo(1)), CDec(Benchmark_RepInfo(9)), CDec(Benchmark_RepInfo(2)), CDec(Benchmark_RepInfo(10)))

            TextBox15.Text = Benchmark_RepInfo(1) & " (kWh/m²)"
            TextBox16.Text = Benchmark_RepInfo(2) & " (kWh/m²)"
            TextBox17.Text = Benchmark_RepInfo(3) & " (kgCO2/m²)"
            TextBox18.Text = Benchmark_RepInfo(4) & " (kgCO2/m²)"
            TextBox19.Text = Benchmark_RepInfo(5) & " (kgCO2/m²)"
            TextBox20.Text = Benchmark_RepInfo(9)
            TextBox21.Text = Benchmark_RepInfo(10)
            TextBox22.Text = Benchmark_RepInfo(6)
            TextBox23.Text = Benchmark_RepInfo(7)
            TextBox24.Text = Benchmark_RepInfo(8)
            TextBox25.Text = Benchmark_Degree_Day(1) & " (kgCO2/m²)"
            TextBox26.Text = Benchmark_Degree_Day(2) & " (kgCO2/m²)"
            TextBox27.Text = Benchmark_Degree_Day(3) & " (kgCO2/m²)"

        End If
        ' Same lookup and layout for Benchmarks(2) on the third tab.
        If ActiveFile.Benchmark_count >= 3 Then
            GroupBox6.Text = "'" & ActiveFile.Benchmarks(2) & "' Benchmark Information"
            TabPage3.Text = ActiveFile.Benchmarks(2)
            Benchmark_RepInfo = Find_Benchmarks(ActiveFile.Benchmarks(2))
            Benchmark_Degree_Day = ActiveFile.Find_DD(CDec(Benchmark_RepInfo(1)), CDec(Benchmark_RepInfo(9)), CDec(Benchmark_RepInfo(2)), CDec(Benchmark_RepInfo(10)))

            TextBox29.Text = Benchmark_RepInfo(1) & " (kWh/m²)"
            TextBox30.Text = Benchmark_RepInfo(2) & " (kWh/m²)"
            TextBox31.Text = Benchmark_RepInfo(3) & " (kgCO2/m²)"
            TextBox32.Text = Benchmark_RepInfo(4) & " (kgCO2/m²)"
            TextBox33.Text = Benchmark_RepInfo(5) & " (kgCO2/m²)"
            TextBox34.Text = Benchmark_RepInfo(9)
            TextBox35.Text = Benchmark_RepInfo(10)
            TextBox36.Text = Benchmark_RepInfo(6)
            TextBox37.Text = Benchmark_RepInfo(7)
            TextBox38.Text = Benchmark_RepInfo(8)
            TextBox39.Text = Benchmark_Degree_Day(1) & " (kgCO2/m²)"
            TextBox40.Text = Benchmark_Degree_Day(2) & " (kgCO2/m²)"
            TextBox41.Text = Benchmark_Degree_Day(3) & " (kgCO2/m²)"

        End If
        ' Same lookup and layout for Benchmarks(3) on the fourth tab.
        If ActiveFile.Benchmark_count >= 4 Then
            GroupBox8.Text = "'" & ActiveFile.Benchmarks(3) & "' Benchmark Information"
            TabPage4.Text = ActiveFile.Benchmarks(3)
            Benchmark_RepInfo = Find_Benchmarks(ActiveFile.Benchmarks(3))
            Benchmark_Degree_Day = ActiveFile.Find_DD(CDec(Benchmark_RepInfo(1)), CDec(Benchmark_RepInfo(9)), CDec(Benchmark_RepInfo(2)), CDec(Benchmark_RepInfo(10)))

            TextBox43.Text = Benchmark_RepInfo(1) & " (kWh/m²)"
            TextBox44.Text = Benchmark_RepInfo(2) & " (kWh/m²)"
            TextBox45.Text = Benchmark_RepInfo(3) & " (kgCO2/m²)"
            TextBox46.Text = Benchmark_RepInfo(4) & " (kgCO2/m²)"
            TextBox47.Text = Benchmark_RepInfo(5) & " (kgCO2/m²)"
            TextBox48.Text = Benchmark_RepInfo(9)
            TextBox49.Text = Benchmark_RepInfo(10)
            TextBox50.Text = Benchmark_RepInfo(6)
            TextBox51.Text = Benchmark_RepInfo(7)
            TextBox52.Text = Benchmark_RepInfo(8)
            TextBox53.Text = Benchmark_Degree_Day(1) & " (kgCO2/m²)"
            TextBox54.Text = Benchmark_Degree_Day(2) & " (kgCO2/m²)"
            TextBox55.Text = Benchmark_Degree_Day(3) & " (kgCO2/m²)"

        End If

        ' Same lookup and layout for Benchmarks(4) on the fifth tab. No block exists past this
        ' one, so any benchmark beyond the fifth is never shown.
        If ActiveFile.Benchmark_count >= 5 Then
            GroupBox10.Text = "'" & ActiveFile.Benchmarks(4) & "' Benchmark Information"
            TabPage5.Text = ActiveFile.Benchmarks(4)
            Benchmark_RepInfo = Find_Benchmarks(ActiveFile.Benchmarks(4))
            Benchmark_Degree_Day = ActiveFile.Find_DD(CDec(Benchmark_RepInfo(1)), CDec(Benchmark_RepInfo(9)), CDec(Benchmark_RepInfo(2)), CDec(Benchmark_RepInfo(10)))

            TextBox57.Text = Benchmark_RepInfo(1) & " (kWh/m²)"
            TextBox58.Text = Benchmark_RepInfo(2) & " (kWh/m²)"
            TextBox59.Text = Benchmark_RepInfo(3) & " (kgCO2/m²)"
            TextBox60.Text = Benchmark_RepInfo(4) & " (kgCO2/m²)"
            TextBox61.Text = Benchmark_RepInfo(5) & " (kgCO2/m²)"
            TextBox62.Text = Benchmark_RepInfo(9)
            TextBox63.Text = Benchmark_RepInfo(10)
            TextBox64.Text = Benchmark_RepInfo(6)
            TextBox65.Text = Benchmark_RepInfo(7)
            TextBox66.Text = Benchmark_RepInfo(8)
            TextBox67.Text = Benchmark_Degree_Day(1) & " (kgCO2/m²)"
            TextBox68.Text = Benchmark_Degree_Day(2) & " (kgCO2/m²)"
            TextBox69.Text = Benchmark_Degree_Day(3) & " (kgCO2/m²)"

        End If
    End Sub

    ''' <summary>
    ''' Returns False whatever IsSave is and copies nothing from the text boxes into ActiveFile, so
    ''' edits typed into this page are not kept.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        Return False
    End Function

End Class
