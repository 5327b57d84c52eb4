' Manages a page where the user says, for each of five special areas, whether it applies and, if
' so, enters its floor area. Each area's Yes/No combo box turns on or off that area's area text
' box, clears and disables its fuel entry controls, and updates a running count through
' SetAreaState. The Next button is enabled only once the current area has a stored floor area, or
' once every area has been set to something other than Yes. On Next, empty separable-value boxes
' in each benchmarked group are filled with 0 before the page changes.
Imports CustContLib
Partial Public Class decpg7_Separables
    Inherits MyForm

    ''' <summary>
    ''' Runs once per click. For each of the five groups flagged with 1 in
    ''' ActiveFile.Benchmark_Separable, it fills that group's empty value boxes with 0 and then
    ''' leaves the page.
    ''' </summary>
    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        Dim I As Integer
        Dim C As Control
        ' Group 0 covers TextBox_Separable_1 to 12 in TableLayoutPanel1. Each later group covers
        ' the next twelve numbers in the next panel.
        If ActiveFile.Benchmark_Separable(0) = 1 Then
            For I = 1 To 12
                For Each C In TableLayoutPanel1.Controls
                    Dim T As TextBox
                    If TypeOf (C) Is TextBox Then
                        T = C
                        ' Boxes are matched by name, so a box with any other name, or one placed
                        ' in another panel, is never filled.
                        If T.Name.ToString = "TextBox_Separable_" & I Then
                            If T.Text = "" Then
                                ' The integer 0 is converted to the text "0". Boxes that already
                                ' hold text, even non-numeric text, are left as they are.
                                T.Text = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
        ' Group 1 covers 12×1+1 to 12×1+12, that is 13 to 24. The same pattern gives 25–36, 37–48
        ' and 49–60 for the groups below.
        If ActiveFile.Benchmark_Separable(1) = 1 Then
            For I = 13 To 24
                For Each C In TableLayoutPanel2.Controls
                    Dim T As TextBox
                    If TypeOf (C) Is TextBox Then
                        T = C
                        If T.Name.ToString = "TextBox_Separable_" & I Then
                            If T.Text = "" Then
                                T.Text = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
        If ActiveFile.Benchmark_Separable(2) = 1 Then
            For I = 25 To 36
                For Each C In TableLayoutPanel3.Controls
                    Dim T As TextBox
                    If TypeOf (C) Is TextBox Then
                        T = C
                        If T.Name.ToString = "TextBox_Separable_" & I Then
                            If T.Text = "" Then
                                T.Text = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
        If ActiveFile.Benchmark_Separable(3) = 1 Then
            For I = 37 To 48
                For Each C In TableLayoutPanel4.Controls
                    Dim T As TextBox
                    If TypeOf (C) Is TextBox Then
                        T = C
                        If T.Name.ToString = "TextBox_Separable_" & I Then
                            If T.Text = "" Then
                                T.Text = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
        If ActiveFile.Benchmark_Separable(4) = 1 Then
            For I = 49 To 60
                For Each C In TableLayoutPanel5.Controls
                    Dim T As TextBox
                    If TypeOf (C) Is TextBox Then
                        T = C
                        If T.Name.ToString = "TextBox_Separable_" & I Then
                            If T.Text = "" Then
                                T.Text = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
        ' The calendar pop-up is hidden before the page change so it does not stay open over the
        ' next page.
        CalPopUP.Visible = False
        MDIChangePage("E2i8")
    End Sub
    ''' <summary>
    ''' One handler serves all five combo boxes. The sender's name picks the area index 0–4, its
    ''' area text box and its pair of group boxes.
    ''' </summary>
    Private Sub ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged, ComboBox4.SelectedIndexChanged, ComboBox3.SelectedIndexChanged, ComboBox2.SelectedIndexChanged, ComboBox1.SelectedIndexChanged
        ' Any open calendar pop-up is force-closed first, because the selection change may disable
        ' the controls it was opened for.
        If CalPopUP IsNot Nothing Then
            If CalPopUP.Visible = True Then
                CalPopUP.ForceClosed()
            End If
        End If
        Dim SelCbox As ComboBox = sender
        ' Only the exact item "Yes" takes this branch. Any other selection, including "No", goes
        ' to the reset branch below.
        If SelCbox.SelectedItem = "Yes" Then
            Label11.Text = "Enter the Special Area floor area."
            Select Case SelCbox.Name
                Case "ComboBox1"
                    TextBox_B1_SeparableArea.Enabled = True
                    ' REvent(False) is skipped while the skip flag is set, so a programmatic
                    ' selection does not trigger it.
                    If skip = False Then REvent(False)
                    ' A floor area already stored for this area is shown again and lets the user
                    ' go on. Without one, Next stays disabled until a value is entered.
                    If (ActiveFile.SpecialsFloorArea(0).HasValue) Then
                        TextBox_B1_SeparableArea.Text = ActiveFile.SpecialsFloorArea(0).Value
                        Button_Next.Enabled = True
                    Else
                        Button_Next.Enabled = False
                    End If
                    ' This marks the area as Yes, adding its change to EnabledTabs.
                    SetAreaState(0, 1)
                Case "ComboBox2"
                    TextBox_B2_SeparableArea.Enabled = True
                    If skip = False Then REvent(False)
                    If (ActiveFile.SpecialsFloorArea(1).HasValue) Then
                        TextBox_B2_SeparableArea.Text = ActiveFile.SpecialsFloorArea(1).Value
                        Button_Next.Enabled = True
                    Else
                        Button_Next.Enabled = False
                    End If
                    SetAreaState(1, 1)
                Case "ComboBox3"
                    TextBox_B3_SeparableArea.Enabled = True
                    If skip = False Then REvent(False)
                    If (ActiveFile.SpecialsFloorArea(2).HasValue) Then
                        TextBox_B3_SeparableArea.Text = ActiveFile.SpecialsFloorArea(2).Value
                        Button_Next.Enabled = True
                    Else
                        Button_Next.Enabled = False
                    End If
                    SetAreaState(2, 1)
                Case "ComboBox4"
                    TextBox_B4_SeparableArea.Enabled = True
                    If skip = False Then REvent(False)
                    If (ActiveFile.SpecialsFloorArea(3).HasValue) Then
                        TextBox_B4_SeparableArea.Text = ActiveFile.SpecialsFloorArea(3).Value
                        Button_Next.Enabled = True
                    Else
                        Button_Next.Enabled = False
                    End If
                    SetAreaState(3, 1)
                Case "ComboBox5"
                    TextBox_B5_SeparableArea.Enabled = True
                    If skip = False Then REvent(False)
                    If (ActiveFile.SpecialsFloorArea(4).HasValue) Then
                        TextBox_B5_SeparableArea.Text = ActiveFile.SpecialsFloorArea(4).Value
                        Button_Next.Enabled = True
                    Else
                        Button_Next.Enabled = False
                    End If
                    SetAreaState(4, 1)
            End Select
        Else
            ' Choosing anything but Yes clears the area text box and disables both of the area's
            ' group boxes. Each FuelDataEntry inside the first group box is reset, so no old fuel
            ' data remains behind the disabled controls.
            Select Case SelCbox.Name
                Case "ComboBox1"
                    TextBox_B1_SeparableArea.Enabled = False
                    TextBox_B1_SeparableArea.Text = ""
                    GroupBox1.Enabled = False
                    For Each C As Control In GroupBox1.Controls
                        If TypeOf (C) Is FuelDataEntry Then
                            ResetFDataE(C)
                        End If
                    Next
                    ' This marks the area as not Yes before the count test below, so this change
                    ' is already included in the count.
                    SetAreaState(0, -1)
                    GroupBox2.Enabled = False
                Case "ComboBox2"
                    TextBox_B2_SeparableArea.Enabled = False
                    TextBox_B2_SeparableArea.Text = ""
                    GroupBox3.Enabled = False
                    For Each C As Control In GroupBox3.Controls
                        If TypeOf (C) Is FuelDataEntry Then
                            ResetFDataE(C)
                        End If
                    Next
                    SetAreaState(1, -1)
                    GroupBox4.Enabled = False
                Case "ComboBox3"
                    TextBox_B3_SeparableArea.Enabled = False
                    TextBox_B3_SeparableArea.Text = ""
                    GroupBox5.Enabled = False
                    For Each C As Control In GroupBox5.Controls
                        If TypeOf (C) Is FuelDataEntry Then
                            ResetFDataE(C)
                        End If
                    Next
                    SetAreaState(2, -1)
                    GroupBox6.Enabled = False
                Case "ComboBox4"
                    TextBox_B4_SeparableArea.Enabled = False
                    TextBox_B4_SeparableArea.Text = ""
                    GroupBox7.Enabled = False
                    For Each C As Control In GroupBox7.Controls
                        If TypeOf (C) Is FuelDataEntry Then
                            ResetFDataE(C)
                        End If
                    Next
                    SetAreaState(3, -1)
                    GroupBox8.Enabled = False
                Case "ComboBox5"
                    TextBox_B5_SeparableArea.Enabled = False
                    TextBox_B5_SeparableArea.Text = ""
                    GroupBox9.Enabled = False
                    For Each C As Control In GroupBox9.Controls
                        If TypeOf (C) Is FuelDataEntry Then
                            ResetFDataE(C)
                        End If
                    Next
                    SetAreaState(4, -1)
                    GroupBox10.Enabled = False
            End Select
            ' EnabledTabs starts at zero and each area adds one while set to "Yes" and takes one
            ' away while set to anything else, so this is reached when the net count equals minus
            ' the tab count; with five tabs, five areas not set to "Yes" give -5.
            If EnabledTabs = -(TabControl1.TabPages.Count) Then
                ' An area that has never been chosen still holds 0 in AreaState. The count can
                ' only reach the negative tab count once every area has been set to a value other
                ' than Yes.
                REvent(True)
                Button_Next.Enabled = True
            End If
            ' The prompt set in the Yes branch is cleared and its colour is put back to black.
            Label11.Text = ""
            Label11.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Holds the last state given to each of the five areas: 0 if never set, 1 for Yes, -1
    ''' otherwise.
    ''' </summary>
    Private AreaState(4) As Integer
    Private Sub SetAreaState(Index As Integer, Value As Integer)
        ' Only the change from the area's previous state is added, so picking the same answer
        ' twice does not count twice. For example, an area at 0 set to 1 adds 1; setting it to 1
        ' again adds 0; then setting it to -1 adds -2.
        EnabledTabs += Value - AreaState(Index)
        AreaState(Index) = Value
    End Sub
    ''' <summary>
    ''' Returns one fuel entry control to its blank, disabled state. It is used when its area is set
    ''' to anything other than Yes.
    ''' </summary>
    Public Sub ResetFDataE(C As FuelDataEntry)
        With C
            .CheckBox1.Checked = False
            .TextBoxText = ""
            ' Both masked boxes get the mask text with only the separators, so their earlier dates
            ' are removed.
            .MaskedTextBox1Text = "  /  /"
            .MaskedTextBox2Text = "  /  /"
            .TextBox1.Enabled = False
            .MaskedTextBox1.Enabled = False
            .MaskedTextBox2.Enabled = False
            ' The text box's background is set back to the system control colour along with
            ' disabling it.
            .TextBox1.BackColor = SystemColors.Control
            .ComboBox1.Enabled = False
            ' Setting SelectedIndex to -1 leaves the inner combo box with no item selected.
            .ComboBox1.SelectedIndex = -1
        End With
    End Sub
End Class
