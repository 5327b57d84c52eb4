Public Class SumOut

    ''' <summary>
    ''' False until the DEC calculations have run without error on this page.
    ''' </summary>
    Private m_CalcDone As Boolean = False

    Private Sub SumOut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateData()
    End Sub

    ''' <summary>
    ''' Runs the DEC calculations the outputs need, shows their results and the chosen
    ''' recommendations, and enables the output buttons the file allows. An AR-only file skips the
    ''' DEC calculations.
    ''' </summary>
    Public Overrides Sub UpdateData()

        Label11.Text = "Choose the output to create. Draft outputs are saved as PDF files."

        If ActiveFile.DECCheck Then
            Try
                DECCalcs()
                m_CalcDone = True
            Catch ex As Exception
                MDI.FinishProgressBar()
                m_CalcDone = False
                Label11.Text = "The Operational Rating could not be calculated; check the DEC pages. (" & ex.Message & ")"
            End Try
            ShowDEC()
            If m_CalcDone And Not ActiveFile.OutputEnabled Then Label11.Text = "The following outputs are prohibited: Display Energy Certificate, Technical Table and XML for Lodgement (the 95% energy declaration was answered No or a measurement period is invalid)."
        End If

        If ActiveFile.ARCheck Then ShowAR()

        Dim DECAllowed As Boolean = ActiveFile.DECCheck And m_CalcDone And ActiveFile.OutputEnabled
        Button_DraftDEC.Enabled = DECAllowed
        Button_TechTable.Enabled = DECAllowed
        Button_DraftAR.Enabled = ActiveFile.ARCheck
        Button_DraftBoth.Enabled = DECAllowed And ActiveFile.ARCheck
        Button_Final.Enabled = DECAllowed Or ActiveFile.ARCheck

    End Sub

    ''' <summary>
    ''' The same order as the CO2 page, with the factors copied as it copies them (Other, District
    ''' Heating and District Cooling without a factor count as 0), then the rating and the DEC
    ''' values written to the lodgement XML.
    ''' </summary>
    Private Sub DECCalcs()

        Dim f As New ORCFile.ListFuelData
        Dim sfd As ORCFile.SingleFuelData
        For i As Integer = 0 To ActiveFile.ConversionFactors.Count - 1
            sfd = ActiveFile.ConversionFactors.Item(i)
            f.Add(New ORCFile.SingleFuelData(sfd.id, sfd.name, sfd.value))
        Next
        For i As Integer = 9 To 11
            If f(i) Is Nothing Then f(i) = 0
        Next

        ActiveFile.Add_Energy()
        ActiveFile.Calc_OSR_365(f)
        ActiveFile.Calc_Relevant_365CO2(f)

        ' FinalCalcs steps the bar three times.
        MDI.SetupProgreessBar(0, 3, 1)
        If ActiveFile.DECStatus = 2 Then
            ActiveFile.SetEPCOnly()
        Else
            ActiveFile.FinalCalcs()
        End If
        MDI.FinishProgressBar()

        ' GetDECvalues serves the England and Wales and Northern Ireland registers (it carries the
        ' Welsh texts); SetScotDECvalues is not used by them.
        ActiveFile.GetDECvalues()

    End Sub

    Private Function Fmt(ByVal v As Object, Optional ByVal f As String = "#,##0.00") As String
        If v Is Nothing Then Return ""
        Return Format(v, f)
    End Function

    Private Sub ShowDEC()
        With ActiveFile
            TextBox_OpRating.Text = Fmt(.OpRating, "0")
            TextBox_TUFA.Text = Fmt(.TUFA)
            TextBox_TADA.Text = Fmt(.TADA)
            TextBox_CompositeBenchmark.Text = Fmt(.CompositeBenchmark)
            TextBox_EED.Text = Fmt(.EED)
            TextBox_DDOCCCorrectEED.Text = Fmt(.DDOCCCorrectEED)
            TextBox_EER.Text = Fmt(.EER, "0")
            TextBox_NEED.Text = Fmt(.NEED)
            TextBox_DDOCCCorrectNEED.Text = Fmt(.DDOCCCorrectNEED)
            TextBox_NEER.Text = Fmt(.NEER, "0")
            TextBox_TotalCO2.Text = Fmt(.Relevant365TotalCO2, "#,##0.000")
            TextBox_ElectricityCO2.Text = Fmt(.ElectricityCO2(0), "#,##0")
            TextBox_HeatingCO2.Text = Fmt(.HeatingCO2(0), "#,##0")
            TextBox_RenewablesCO2.Text = Fmt(.RenewablesCO2(0), "#,##0")
            TextBox_RenewablesElectrical.Text = Fmt(.RenewablesElectrical, "0.0")
            TextBox_RenewablesThermal.Text = Fmt(.RenewablesFuelThermal, "0.0")
            TextBox_Rating1.Text = Fmt(.EnergyRating(1), "0")
            TextBox_Rating2.Text = Fmt(.EnergyRating(2), "0")
        End With
    End Sub

    ''' <summary>
    ''' Lists each chosen recommendation with its CO2 impact, by payback band.
    ''' </summary>
    Private Sub ShowAR()
        Dim sb As New System.Text.StringBuilder
        AddRecs(sb, "Short payback", ActiveFile.LowRecs, ActiveFile.LowImpact)
        AddRecs(sb, "Medium payback", ActiveFile.MedRecs, ActiveFile.MedImpact)
        AddRecs(sb, "Long payback", ActiveFile.HighRecs, ActiveFile.HighImpact)
        AddRecs(sb, "Other recommendations", ActiveFile.ARRecs, ActiveFile.ARImpact)
        If ActiveFile.OSRUsed <> "" Then sb.AppendLine("Renewables: " & ActiveFile.OSRUsed)
        If ActiveFile.ARSpecialsArea <> "" Then sb.AppendLine("Separables: " & ActiveFile.ARSpecialsArea)
        TextBox_AR.Text = sb.ToString
    End Sub

    Private Sub AddRecs(ByVal sb As System.Text.StringBuilder, ByVal heading As String, ByVal recs() As String, ByVal impact() As String)
        Dim first As Boolean = True
        For n As Integer = 0 To recs.Length - 1
            If recs(n) <> "" Then
                If first Then sb.AppendLine(heading & ":") : first = False
                If n < impact.Length AndAlso impact(n) <> "" Then
                    sb.AppendLine("  " & recs(n) & " (" & impact(n) & ")")
                Else
                    sb.AppendLine("  " & recs(n))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' CreateOutputs swallows every error without a message, so the values each output reads are
    ''' checked here first. Returns the missing item, or Nothing when all are present.
    ''' </summary>
    Private Function MissingFor(ByVal OutType As OuputRequired) As String
        With ActiveFile
            If .CountryCode = "" Then Return "the country of registration (Initial Information)"
            If (OutType = OuputRequired.Dec Or OutType = OuputRequired.BothTogether) And Not .NominatedDate(0).HasValue Then Return "the nominated date"
            If OutType = OuputRequired.AR And Not .ARInspectionDate.HasValue Then Return "the Advisory Report inspection date"
            If (OutType = OuputRequired.BothTogether Or OutType = OuputRequired.TechTable) And Not .InspectionDate.HasValue Then Return "the inspection date"
            If OutType = OuputRequired.TechTable Then
                For Each v As Object In New Object() {.TEOSR, .THOSR, .TCOSR, .Benchmark_count, .Relevant365TotalCO2, .TADA, .TUFA,
                                                       .DDOCCCorrectEED, .DDOCCCorrectNEED, .EED, .EER, .NEED, .NEER, .CompositeBenchmark,
                                                       .OpRating, .RenewablesFuelThermal, .RenewablesElectrical,
                                                       .ConversionFactors.FindValuefromName("Electricity")}
                    If v Is Nothing Then Return "the Operational Rating results"
                Next
            End If
        End With
        Return Nothing
    End Function

    Private Sub MakeOutput(ByVal IsDraft As Boolean, ByVal OutType As OuputRequired)
        Dim missing As String = MissingFor(OutType)
        If missing IsNot Nothing Then
            Label11.Text = "The output cannot be created: " & missing & " is missing."
            Exit Sub
        End If
        If OutType = OuputRequired.TechTable Then
            ActiveFile.RRN = LoadModule.OutputClass.GetRRN(ORCType.Dec, Format(ActiveFile.InspectionDate, "yyyy-MM-dd"), ActiveFile.UPRN)
        End If
        LoadModule.OutputClass.CreateOutputs(ActiveFile, CheckBox_InSchemeMode.Checked, IsDraft, OutType)
    End Sub

    Private Sub Button_DraftDEC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_DraftDEC.Click
        MakeOutput(True, OuputRequired.Dec)
    End Sub

    Private Sub Button_DraftAR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_DraftAR.Click
        MakeOutput(True, OuputRequired.AR)
    End Sub

    Private Sub Button_DraftBoth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_DraftBoth.Click
        MakeOutput(True, OuputRequired.BothTogether)
    End Sub

    Private Sub Button_TechTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_TechTable.Click
        MakeOutput(True, OuputRequired.TechTable)
    End Sub

    ''' <summary>
    ''' The verified output holds the DEC part only when it is allowed, and the AR part when the
    ''' file has one.
    ''' </summary>
    Private Sub Button_Final_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Final.Click
        If Button_DraftBoth.Enabled Then
            MakeOutput(False, OuputRequired.BothTogether)
        ElseIf Button_DraftDEC.Enabled Then
            MakeOutput(False, OuputRequired.Dec)
        Else
            MakeOutput(False, OuputRequired.AR)
        End If
    End Sub

    ''' <summary>
    ''' This page stores nothing.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        Return False
    End Function

End Class
