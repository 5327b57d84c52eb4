' Provides the page where the CO2 conversion factors for Other, District Heating and District
' Cooling (slots 9, 10 and 11) are entered, and shows the resulting CO2 figures for every fuel.
' UpdateData copies the file's conversion factors into TempFactors, decides which of the three
' fuels are in use and fills their boxes. Each edit of a box rounds the new value into TempFactors
' and calls CheckBoxes. CheckBoxes works out whether the page is valid, raises PageNowValid,
' recalculates the CO2 totals and redraws the read-only boxes. DataUpload writes the entered
' factors back to the file's ConversionFactors.
Imports CustContLib

Public Class decpg9_CO2

    'This declares the event to the main form
    Inherits MyForm

    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)

    ''' <summary>
    ''' Holds the last validity sent through REvent.
    ''' </summary>
    Private m_PageValid As Boolean = False

    Dim WhichControl As FuelDataEntry
    Dim WhichBox As MaskedTextBox
    Dim ChkBox As CheckBox

    Dim newDS1 As New System.Data.DataSet

    Public PFloorAreaUncdtd As Decimal = 0.0

    ''' <summary>
    ''' Raises PageNowValid under the key "CO2Factors", then stores the same flag.
    ''' </summary>
    Private Shadows Sub REvent(ByVal complete As Boolean)

        RaiseEvent PageNowValid("CO2Factors", complete)

        m_PageValid = complete

    End Sub

    ''' <summary>
    ''' Filters keys by testing the whole current text with the key appended at its end. For
    ''' example, with text "1.5" a second "." makes "1.5." and is dropped. A digit is kept only if
    ''' the result still parses. Control keys such as Backspace pass through, and every other key,
    ''' including "-", is dropped.
    ''' </summary>
    Private Sub numericTextboxKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CO2factor_DistrictHeating.KeyPress, TextBox_CO2factor_Other.KeyPress, TextBox_CO2factor_DistrictCooling.KeyPress

        Dim tb As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

        Dim KeyChar As Char = e.KeyChar

        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            e.Handled = Not IsNumeric(tb.Text & CStr(e.KeyChar))
        ElseIf e.KeyChar = "." Then
            ' A "." is also allowed when the selected text it replaces is itself ".".
            If Not ((tb.SelectedText = ".") Or IsNumeric(tb.Text & CStr(e.KeyChar))) Then
                e.Handled = True
            End If
        ElseIf Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' These flags mark whether each of the three fuels has a consumption of zero or more;
    ''' UpdateData sets them.
    ''' </summary>
    Private haveOther As Boolean
    Private haveDH As Boolean
    Private haveDC As Boolean

    ''' <summary>
    ''' Working copy of the conversion factors, so edits feed the live recalculation before
    ''' DataUpload stores them in the file.
    ''' </summary>
    Private TempFactors As New ORCFile.ListFuelData

    Sub decpg9_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The handler is attached before UpdateData, so the TextChanged events that UpdateData
        ' triggers already reach CheckForData.
        AddHandler PageNowValid, AddressOf LoadModule.ActiveFile.CheckForData

        Label11.Text = ""

        Button_Next.Enabled = True

        UpdateData()

        Dim nb1 As New NumericTextbox(TextBox_CO2factor_DistrictHeating)
        Dim nb2 As New NumericTextbox(TextBox_CO2factor_DistrictCooling)
        Dim nb3 As New NumericTextbox(TextBox_CO2factor_Other)

    End Sub

    ''' <summary>
    ''' When the fuel is in use and its box is cleared, the factor becomes 0 and the page is marked
    ''' invalid. Otherwise the text is rounded to two places (for example "0.2156" gives 0.22) and
    ''' validity is rechecked.
    ''' </summary>
    Private Sub TextBox_CO2factor_Other_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_CO2factor_Other.TextChanged

        If haveOther And TextBox_CO2factor_Other.Text = "" Then
            TempFactors(9) = 0
            CheckBoxes(False)
        Else

            Try
                TempFactors(9) = Decimal.Round(CDec(TextBox_CO2factor_Other.Text), 2)
                CheckBoxes(True)
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub TextBox_CO2factor_DistrictHeating_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_CO2factor_DistrictHeating.TextChanged

        ' Same rule as the Other box, applied to slot 10.
        If haveDH And TextBox_CO2factor_DistrictHeating.Text = "" Then
            TempFactors(10) = 0
            CheckBoxes(False)
        Else

            Try
                TempFactors(10) = Decimal.Round(CDec(TextBox_CO2factor_DistrictHeating.Text), 2)
                CheckBoxes(True)
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub TextBox_CO2factor_DistrictCooling_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_CO2factor_DistrictCooling.TextChanged

        ' Same rule as the Other box, applied to slot 11.
        If haveDC And TextBox_CO2factor_DistrictCooling.Text = "" Then
            TempFactors(11) = 0
            CheckBoxes(False)
        Else
            Try
                TempFactors(11) = Decimal.Round(CDec(TextBox_CO2factor_DistrictCooling.Text), 2)
                CheckBoxes(True)
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' The page is invalid when the caller passes False or when any fuel in use has a blank factor
    ''' box. The CO2 totals are recalculated from TempFactors and the display refreshed in both
    ''' cases.
    ''' </summary>
    Sub CheckBoxes(ByVal enable As Boolean)

        If enable = False Or (haveOther And TextBox_CO2factor_Other.Text = "") Or (haveDH And TextBox_CO2factor_DistrictHeating.Text = "") Or (haveDC And TextBox_CO2factor_DistrictCooling.Text = "") Then
            Button_Next.Enabled = False
            REvent(False)
        Else
            REvent(True)
            Button_Next.Enabled = True
        End If

        LoadModule.ActiveFile.Calc_OSR_365(TempFactors)
        LoadModule.ActiveFile.Calc_Relevant_365CO2(TempFactors)

        dec9Update_Boxes()

    End Sub

    ''' <summary>
    ''' Whatever dp is passed, the result always has three decimals and thousands separators, so
    ''' 1234.5678 prints as "1,234.568". A Nothing result from RoundWithNullCheck prints as "0.000".
    ''' </summary>
    Function RoundandFormat(ByVal d As Decimal?, ByVal dp As Integer) As String

        Dim nd As Object = RoundWithNullCheck(d, dp)
        Dim dec As Decimal = 0
        If nd IsNot Nothing Then dec = CDbl(nd)

        Return Format(dec, "#,##0.000")

    End Function

    Sub dec9Update_Boxes()

        ' Relevant365CO2 slots 0 to 11 map one to one onto the twelve fuel boxes in this order.
        TextBox_Electric_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(0), 3)
        TextBox_NaturalGas_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(1), 3)
        TextBox_LPG_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(2), 3)
        TextBox_Biogas_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(3), 3)
        TextBox_Oil_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(4), 3)
        TextBox_Coal_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(5), 3)
        TextBox_Anthracite_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(6), 3)
        TextBox_SmokelessFuel_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(7), 3)
        TextBox_Biomass_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(8), 3)
        TextBox_Other_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(9), 3)
        TextBox_DistrictHeating_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(10), 3)
        TextBox_DistrictCooling_CO2.Text = RoundandFormat(ActiveFile.Relevant365CO2(11), 3)

        'Add in Page "9" Data

        Dim ele As Decimal = 0
        ' The three sums collect totals into electricity, natural gas, and the single remaining
        ' main heating fuel.
        Dim lggo As Decimal = 0
        Dim gas As Decimal = 0

        If ActiveFile.TECO2OSR IsNot Nothing Then
            ele += ActiveFile.TECO2OSR
        End If

        If ActiveFile.TCCO2OSR IsNot Nothing Then
            ele += ActiveFile.TCCO2OSR
        End If

        If ActiveFile.TH_Gas_CO2OSR IsNot Nothing Then
            gas += ActiveFile.TH_Gas_CO2OSR
        End If

        If ActiveFile.TH_MHF_CO2OSR IsNot Nothing Then
            ' The main heating fuel total is added to electricity or gas when it is one of those;
            ' any other fuel goes to lggo.
            If ActiveFile.MainHeatingFuel = "Electricity" Then
                ele += ActiveFile.TH_MHF_CO2OSR
            ElseIf ActiveFile.MainHeatingFuel = "Natural Gas" Then
                gas += ActiveFile.TH_MHF_CO2OSR
            Else
                lggo += ActiveFile.TH_MHF_CO2OSR
            End If
        End If

        ' Divides by 1000 before display, so 2500 shows as "2.500".
        ele = ele / 1000
        lggo = lggo / 1000
        gas = gas / 1000

        TextBox_Electric_CO2_D.Text = RoundandFormat(ele, 3)
        TextBox_NaturalGas_CO2_D.Text = RoundandFormat(gas, 3)

        ' Only the box for the named main fuel receives lggo. Fuel names not listed here,
        ' including Electricity and Natural Gas, leave those boxes unchanged.
        Select Case ActiveFile.MainHeatingFuel
            Case "LPG"
                TextBox_LPG_CO2_D.Text = RoundandFormat(lggo, 3)
            Case "District Heating"
                TextBox_DistrictHeating_CO2_D.Text = RoundandFormat(lggo, 3)
            Case "Biogas"
                TextBox_Biogas_CO2_D.Text = RoundandFormat(lggo, 3)
            Case "Oil"
                TextBox_Oil_CO2_D.Text = RoundandFormat(lggo, 3)
            Case "Coal"
                TextBox_Coal_CO2_D.Text = RoundandFormat(lggo, 3)
            Case "Biomass"
                TextBox_Biomass_CO2_D.Text = RoundandFormat(lggo, 3)
            Case "Anthracite"
                TextBox_Anthracite_CO2_D.Text = RoundandFormat(lggo, 3)
            Case "Smokeless Fuel"
                TextBox_SmokelessFuel_CO2_D.Text = RoundandFormat(lggo, 3)
            Case "Other"
                TextBox_Other_CO2_D.Text = RoundandFormat(lggo, 3)
        End Select

    End Sub

    Private Sub Button_Next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Next.Click

        ' The page that follows depends on ARCheck.
        If ActiveFile.ARCheck Then
            MDIChangePage("E3i1")
        Else
            MDIChangePage("E4")
        End If

    End Sub

    Public Overrides Sub UpdateData()

        Dim sfd As ORCFile.SingleFuelData
        Dim mobool As Boolean

        ' Each TempFactors entry is a new SingleFuelData built from the stored id, name and value.
        For i As Integer = 0 To LoadModule.ActiveFile.ConversionFactors.Count - 1
            sfd = LoadModule.ActiveFile.ConversionFactors.Item(i)
            TempFactors.Add(New ORCFile.SingleFuelData(sfd.id, sfd.name, sfd.value))
        Next

        ' Missing factors for slots 9 to 11 are set to 0 so the calculations below can use them.
        If TempFactors(9) Is Nothing Then
            TempFactors(9) = 0
        End If

        If TempFactors(10) Is Nothing Then
            TempFactors(10) = 0
        End If

        If TempFactors(11) Is Nothing Then
            TempFactors(11) = 0
        End If

        If ActiveFile.OtherName IsNot Nothing Then
            lblOtherFactor.Text = ActiveFile.OtherName & ":"
            lblOther.Text = ActiveFile.OtherName
            lblOther_D.Text = ActiveFile.OtherName
        End If

        ' Energy totals are combined before the CO2 recalculation that depends on them.
        ActiveFile.Add_Energy()

        LoadModule.ActiveFile.Calc_OSR_365(TempFactors)
        LoadModule.ActiveFile.Calc_Relevant_365CO2(TempFactors)

        mobool = False

        ' A consumption of zero or more counts as in use; a negative value marks the fuel as
        ' absent.
        If LoadModule.ActiveFile.FuelConsumption(9) >= 0 Then
            haveOther = True
        Else
            haveOther = False
        End If


        If LoadModule.ActiveFile.FuelConsumption(10) >= 0 Then
            haveDH = True
        Else
            haveDH = False
        End If

        If LoadModule.ActiveFile.FuelConsumption(11) >= 0 Then
            haveDC = True
        Else
            haveDC = False
        End If


        If haveOther Then

            If LoadModule.ActiveFile.ConversionFactors(9) IsNot Nothing Then
                TextBox_CO2factor_Other.Enabled = True
                ' Assigning Text fires TextChanged, which loads the factor into TempFactors and
                ' runs CheckBoxes.
                TextBox_CO2factor_Other.Text = LoadModule.ActiveFile.ConversionFactors(9)
                TextBox_CO2factor_Other.SelectedText = Nothing
            Else
                ' An in-use fuel with no stored factor starts at zero CO2 and sets mobool, which
                ' keeps Next disabled until a value is typed.
                LoadModule.ActiveFile.Relevant365CO2(9) = 0
                mobool = True
                TextBox_CO2factor_Other.Enabled = True
            End If
        Else
            ' An unused fuel gets a disabled box, and its CO2 slot is cleared to Nothing.
            TextBox_CO2factor_Other.Enabled = False
            LoadModule.ActiveFile.Relevant365CO2(9) = Nothing
        End If


        If haveDH Then

            If Not (LoadModule.ActiveFile.ConversionFactors(10) Is Nothing) Then
                TextBox_CO2factor_DistrictHeating.Enabled = True
                TextBox_CO2factor_DistrictHeating.Text = LoadModule.ActiveFile.ConversionFactors(10)
                TextBox_CO2factor_DistrictHeating.SelectedText = Nothing
            Else
                LoadModule.ActiveFile.Relevant365CO2(10) = 0
                mobool = True
                TextBox_CO2factor_DistrictHeating.Enabled = True
            End If
        Else
            TextBox_CO2factor_DistrictHeating.Enabled = False
            LoadModule.ActiveFile.Relevant365CO2(10) = Nothing
        End If


        If haveDC Then

            If Not (LoadModule.ActiveFile.ConversionFactors(11) Is Nothing) Then
                TextBox_CO2factor_DistrictCooling.Enabled = True
                TextBox_CO2factor_DistrictCooling.Text = LoadModule.ActiveFile.ConversionFactors(11)
                TextBox_CO2factor_DistrictCooling.SelectedText = Nothing
            Else
                LoadModule.ActiveFile.Relevant365CO2(11) = 0
                mobool = True
                TextBox_CO2factor_DistrictCooling.Enabled = True
            End If
        Else
            TextBox_CO2factor_DistrictCooling.Enabled = False
            LoadModule.ActiveFile.Relevant365CO2(11) = Nothing
        End If

        ' Next is enabled only when no in-use fuel was missing its factor.
        Button_Next.Enabled = mobool = False

        dec9Update_Boxes()

    End Sub


    ''' <summary>
    ''' A blank box stores Nothing; any other text is stored rounded to two places. The function
    ''' returns False in every case.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean

        If TextBox_CO2factor_Other.Text = "" Then
            LoadModule.ActiveFile.ConversionFactors(9) = Nothing
        Else
            LoadModule.ActiveFile.ConversionFactors(9) = Decimal.Round(CDec(TextBox_CO2factor_Other.Text), 2)
        End If

        If TextBox_CO2factor_DistrictHeating.Text = "" Then
            LoadModule.ActiveFile.ConversionFactors(10) = Nothing
        Else
            LoadModule.ActiveFile.ConversionFactors(10) = Decimal.Round(CDec(TextBox_CO2factor_DistrictHeating.Text), 2)
        End If

        If TextBox_CO2factor_DistrictCooling.Text = "" Then
            LoadModule.ActiveFile.ConversionFactors(11) = Nothing
        Else
            LoadModule.ActiveFile.ConversionFactors(11) = Decimal.Round(CDec(TextBox_CO2factor_DistrictCooling.Text), 2)
        End If

        Return False

    End Function

End Class
