Partial Public Class decpg7_Separables
    Inherits MyForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private m_PageValid As Boolean = False
    Private EnabledTabs As Integer = 0
    Private CompleteFDataE As Integer = 0

    Private NumberFDataE As Integer = 0

    ''' <summary>
    ''' VB array bounds are inclusive, so each holds 61 entries, indexes 0 to 60.
    ''' </summary>
    Private SEDE(60) As Decimal
    Private SEDNE(60) As Decimal
    Private SEDT(60) As Decimal
    Public TotalSEDE As Decimal = 0
    Public TotalSEDNE As Decimal = 0
    Private skip As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components stays Nothing unless the designer creates it, so check before disposing.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

#Region "Upload/Download"

    ''' <summary>
    ''' One tab per benchmark, captioned with its name. A benchmark that allows separable energy
    ''' gets its twelve fuel rows enabled and filled, and "Yes" when it has an area or a row;
    ''' the others get "No" and stay locked. skip holds the checks off until all is filled.
    ''' </summary>
    Public Overrides Sub UpdateData()
        Dim Tabs() As TabPage = {TabPage1, TabPage2, TabPage3, TabPage4, TabPage5}
        Dim Combos() As ComboBox = {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5}
        Dim Areas() As TextBox = {TextBox_B1_SeparableArea, TextBox_B2_SeparableArea, TextBox_B3_SeparableArea, TextBox_B4_SeparableArea, TextBox_B5_SeparableArea}
        skip = True
        ActiveFile.Bmark_Count()
        While TabControl1.TabPages.Count > ActiveFile.Benchmark_count
            TabControl1.TabPages.RemoveAt(TabControl1.TabPages.Count - 1)
        End While
        For n As Integer = 0 To ActiveFile.Benchmark_count - 1
            Tabs(n).Text = ActiveFile.Benchmarks(n)
            If ActiveFile.Benchmark_Separable(n) = 1 Then
                If SpRows(n, False) Or ActiveFile.SpecialsFloorArea(n) > 0 Then
                    Combos(n).SelectedItem = "Yes"
                Else
                    Combos(n).SelectedItem = "No"
                End If
            Else
                Combos(n).SelectedItem = "No"
                Combos(n).Enabled = False
                Areas(n).Enabled = False
            End If
        Next
        skip = False
        CheckControls()
    End Sub

    ''' <summary>
    ''' Writes the areas and rows back. True keeps the user on the page while CheckControls,
    ''' Calc_365 or the area check last judged the page invalid.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        Dim Areas() As TextBox = {TextBox_B1_SeparableArea, TextBox_B2_SeparableArea, TextBox_B3_SeparableArea, TextBox_B4_SeparableArea, TextBox_B5_SeparableArea}
        For n As Integer = 0 To ActiveFile.Benchmark_count - 1
            If IsNumeric(Areas(n).Text) Then ActiveFile.SpecialsFloorArea(n) = CDec(Areas(n).Text) Else ActiveFile.SpecialsFloorArea(n) = Nothing
            SpRows(n, True)
        Next
        Return Not m_PageValid
    End Function

    Private Function SpRows(n As Integer, Upload As Boolean) As Boolean
        With ActiveFile
            Select Case n
                Case 0 : Return SpRows(n, Upload, .Sp1Consumption, .Sp1StartDate, .Sp1EndDate, .Sp1Estimate)
                Case 1 : Return SpRows(n, Upload, .Sp2Consumption, .Sp2StartDate, .Sp2EndDate, .Sp2Estimate)
                Case 2 : Return SpRows(n, Upload, .Sp3Consumption, .Sp3StartDate, .Sp3EndDate, .Sp3Estimate)
                Case 3 : Return SpRows(n, Upload, .Sp4Consumption, .Sp4StartDate, .Sp4EndDate, .Sp4Estimate)
                Case Else : Return SpRows(n, Upload, .Sp5Consumption, .Sp5StartDate, .Sp5EndDate, .Sp5Estimate)
            End Select
        End With
    End Function

    ''' <summary>
    ''' Fuel slot i of benchmark n (0 to 4) is row FuelDataEntry(12n + i + 1). Loading enables
    ''' the rows and ticks those with a consumption; it returns True if there was one.
    ''' </summary>
    Private Function SpRows(n As Integer, Upload As Boolean, Cons() As Decimal?, SDate() As Date?, EDate() As Date?, Est() As Integer) As Boolean
        Dim Used As Boolean = False
        For i As Integer = 0 To 11
            Dim Row As CustContLib.FuelDataEntry = Controls.Find("FuelDataEntry" & (12 * n + i + 1), True)(0)
            If Upload Then
                If IsNumeric(Row.TextBoxText) Then Cons(i) = CDec(Row.TextBoxText) Else Cons(i) = Nothing
                If IsDate(Row.MaskedTextBox1Text) Then SDate(i) = CDate(Row.MaskedTextBox1Text) Else SDate(i) = Nothing
                If IsDate(Row.MaskedTextBox2Text) Then EDate(i) = CDate(Row.MaskedTextBox2Text) Else EDate(i) = Nothing
                Est(i) = Row.ComboBox1.SelectedIndex
            Else
                Row.Enabled = True
                If Cons(i).HasValue Then
                    Row.TextBoxText = Cons(i).Value
                    Row.MaskedTextBox1Text = SDate(i)
                    Row.MaskedTextBox2Text = EDate(i)
                    Row.CheckBox1.Checked = True
                    Row.ComboBox1.SelectedIndex = Est(i)
                    Used = True
                End If
            End If
        Next
        Return Used
    End Function

#End Region

End Class
