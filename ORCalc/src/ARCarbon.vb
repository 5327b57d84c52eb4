''' <summary>
''' A wizard-style form page that builds one row per stored low, medium and high recommendation,
''' each row pairing the recommendation text with a HIGH/MEDIUM/LOW impact drop-down, and also shows
''' ten fixed additional-recommendation text boxes with their own impact combos. On load it
''' subscribes ActiveFile.CheckForData to PageNowValid and then calls UpdateData, which rebuilds the
''' rows from the ActiveFile arrays and then runs CheckControls. Each generated drop-down writes its
''' choice straight back into the matching ActiveFile impact array and re-runs CheckControls, which
''' enables Next and raises PageNowValid only when every generated row has an impact. The ten
''' additional recommendations are read from ActiveFile in CreateControls but written back only when
''' DataUpload is called.
''' </summary>
Public Class ARCarbon
    Inherits MyForm

    ''' <summary>
    ''' Carries the page key "ARCarbon" and whether every generated impact drop-down currently has a
    ''' selection.
    ''' </summary>
    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)

    ''' <summary>
    ''' Raises the event first and then records the same flag, so m_PageValid always holds the last
    ''' value sent to subscribers.
    ''' </summary>
    Private Sub REvent(ByVal complete As Boolean)
        RaiseEvent PageNowValid("ARCarbon", complete)
        m_PageValid = complete
    End Sub

    Private m_PageValid As Boolean = False


    Private Sub ARCarbon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The handler is attached before UpdateData runs, so the validity result raised by the
        ' first CheckControls already reaches ActiveFile.CheckForData.
        AddHandler PageNowValid, AddressOf ActiveFile.CheckForData
        UpdateData()
    End Sub


    ''' <summary>
    ''' Rebuilds all three recommendation panels from ActiveFile and, while doing so, trims each
    ''' recommendation array and its impact array so they end at the last non-empty entry and have
    ''' equal lengths. For example, LowRecs {"A","","B",""} with LowImpact {"HIGH"} ends as LowRecs
    ''' {"A",Nothing,"B"} and LowImpact {"HIGH",Nothing,""}, with rows only for indexes 0 and 2.
    ''' </summary>
    Sub CreateControls()

        ' Clearing first means repeated calls of UpdateData replace the rows instead of appending
        ' a second copy.
        TLP_Low.Controls.Clear()
        ' These locals keep a reference to the original arrays, so the loop still walks the full
        ' original length after the ReDim Preserve calls below have replaced ActiveFile's arrays
        ' with shorter or longer copies.
        Dim LowRecs As String() = ActiveFile.LowRecs
        Dim LowImpact As String() = ActiveFile.LowImpact

        For n = 0 To LowRecs.Length - 1
            ' VB string comparison treats Nothing and "" as equal, so empty recommendations are
            ' skipped as well as missing ones.
            If LowRecs(n) <> Nothing Then
                'resize the arrays
                ReDim Preserve ActiveFile.LowRecs(n)
                ActiveFile.LowRecs(n) = LowRecs(n)
                ReDim Preserve ActiveFile.LowImpact(n)

                Try
                    ' The impact array may be shorter than the recommendation array or missing
                    ' entirely; the resulting index or null error is caught and the impact
                    ' defaults to "", so every kept row has a non-null impact string.
                    If LowImpact(n) = Nothing Then ActiveFile.LowImpact(n) = "" Else ActiveFile.LowImpact(n) = LowImpact(n)
                Catch ex As Exception
                    ActiveFile.LowImpact(n) = ""
                End Try

                Dim TableLayoutPanel_Data As New TableLayoutPanel
                With TableLayoutPanel_Data
                    '2 columns are needed. The first one will hold the names of the recs, 
                    .Name = "TLP_LC" & n
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                    .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
                    .AutoSize = True
                    .AutoSizeMode = AutoSizeMode.GrowAndShrink
                    ' Width is fixed at 666 for every row; the second column takes 166 of it for
                    ' the drop-down and the label column fills the rest.
                    .MaximumSize = New Size(666, 550)
                    .MinimumSize = New Size(666, 27)
                    .Size = New Size(666, 29)
                    .ColumnCount = 2
                    .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
                    .ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 166)) 'Field
                    .RowCount = 1
                    .CellBorderStyle = TableLayoutPanelCellBorderStyle.None
                End With

                Dim Label_LC1 As New Label
                With Label_LC1
                    .Text = LowRecs(n).ToString
                    .AutoSize = True
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                End With

                Dim Combobox_LC1 As New ComboBox
                With Combobox_LC1
                    .DropDownStyle = ComboBoxStyle.DropDownList
                    .Name = "Combobox_LC" & n
                    ' LowValueChange reads this Tag as the index into ActiveFile.LowImpact.
                    .Tag = n
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                    .Size = New Size(160, 21)
                    ' A stored impact is only shown when it matches one of these three strings
                    ' exactly.
                    .Items.Add("HIGH")
                    .Items.Add("MEDIUM")
                    .Items.Add("LOW")
                    ' Only the low panel guards against an empty impact before selecting it; the
                    ' medium and high panels assign SelectedItem unconditionally.
                    If ActiveFile.LowImpact(n) <> "" Then .SelectedItem = ActiveFile.LowImpact(n)
                End With
                ' The handler is attached after the initial selection is set, so restoring a
                ' stored impact does not write back to ActiveFile or re-run CheckControls for each
                ' row.
                AddHandler Combobox_LC1.SelectedIndexChanged, AddressOf LowValueChange

                TableLayoutPanel_Data.Controls.Add(Label_LC1, 0, 0)
                TableLayoutPanel_Data.Controls.Add(Combobox_LC1, 1, 0)
                TLP_Low.Controls.Add(TableLayoutPanel_Data)
            End If
        Next


        TLP_Med.Controls.Clear()
        Dim MedRecs As String() = ActiveFile.MedRecs
        Dim MedImpact As String() = ActiveFile.MedImpact
        ' Same rebuild and trimming as the low panel, applied to MedRecs and MedImpact, with rows
        ' named TLP_MC and Combobox_MC plus the index.
        For n = 0 To MedRecs.Length - 1
            If MedRecs(n) <> Nothing Then
                'resize the arrays
                ReDim Preserve ActiveFile.MedRecs(n)
                ActiveFile.MedRecs(n) = MedRecs(n)
                ReDim Preserve ActiveFile.MedImpact(n)


                Try
                    If MedImpact(n) <> Nothing Then ActiveFile.MedImpact(n) = MedImpact(n) Else ActiveFile.MedImpact(n) = ""
                Catch ex As Exception
                    ActiveFile.MedImpact(n) = ""
                End Try


                Dim TableLayoutPanel_Data As New TableLayoutPanel
                With TableLayoutPanel_Data
                    '2 columns are needed. The first one will hold the names of the recs, 
                    .Name = "TLP_MC" & n
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                    .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
                    .AutoSize = True
                    .AutoSizeMode = AutoSizeMode.GrowAndShrink
                    .MaximumSize = New Size(666, 550)
                    .MinimumSize = New Size(666, 27)
                    .Size = New Size(666, 29)
                    .ColumnCount = 2
                    .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
                    .ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 166)) 'Field
                    .RowCount = 1
                    .CellBorderStyle = TableLayoutPanelCellBorderStyle.None
                End With

                Dim Label_LC1 As New Label
                With Label_LC1
                    .Text = MedRecs(n).ToString
                    .AutoSize = True
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                End With

                Dim Combobox_LC1 As New ComboBox
                With Combobox_LC1
                    .DropDownStyle = ComboBoxStyle.DropDownList
                    .Name = "Combobox_MC" & n
                    .Tag = n
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                    .Size = New Size(160, 21)
                    .Items.Add("HIGH")
                    .Items.Add("MEDIUM")
                    .Items.Add("LOW")
                    .SelectedItem = ActiveFile.MedImpact(n)
                End With
                AddHandler Combobox_LC1.SelectedIndexChanged, AddressOf MedValueChange

                TableLayoutPanel_Data.Controls.Add(Label_LC1, 0, 0)
                TableLayoutPanel_Data.Controls.Add(Combobox_LC1, 1, 0)
                TLP_Med.Controls.Add(TableLayoutPanel_Data)
            End If
        Next


        TLP_High.Controls.Clear()
        Dim HighRecs As String() = ActiveFile.HighRecs
        Dim HighImpact As String() = ActiveFile.HighImpact
        ' Same rebuild and trimming again, applied to HighRecs and HighImpact, with rows named
        ' TLP_HC and Combobox_HC plus the index.
        For n = 0 To HighRecs.Length - 1
            If HighRecs(n) <> Nothing Then
                'resize the arrays
                ReDim Preserve ActiveFile.HighRecs(n)
                ActiveFile.HighRecs(n) = HighRecs(n)
                ReDim Preserve ActiveFile.HighImpact(n)


                Try
                    If HighImpact(n) <> Nothing Then ActiveFile.HighImpact(n) = HighImpact(n) Else ActiveFile.HighImpact(n) = ""
                Catch ex As Exception
                    ActiveFile.HighImpact(n) = ""
                End Try


                Dim TableLayoutPanel_Data As New TableLayoutPanel
                With TableLayoutPanel_Data
                    '2 columns are needed. The first one will hold the names of the recs, 
                    .Name = "TLP_HC" & n
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                    .Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
                    .AutoSize = True
                    .AutoSizeMode = AutoSizeMode.GrowAndShrink
                    .MaximumSize = New Size(666, 550)
                    .MinimumSize = New Size(666, 27)
                    .Size = New Size(666, 29)
                    .ColumnCount = 2
                    .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
                    .ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 166)) 'Field
                    .RowCount = 1
                    .CellBorderStyle = TableLayoutPanelCellBorderStyle.None
                End With

                Dim Label_LC1 As New Label
                With Label_LC1
                    .Text = HighRecs(n).ToString
                    .AutoSize = True
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                End With

                Dim Combobox_LC1 As New ComboBox
                With Combobox_LC1
                    .DropDownStyle = ComboBoxStyle.DropDownList
                    .Name = "Combobox_HC" & n
                    .Tag = n
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                    .Size = New Size(160, 21)
                    .Items.Add("HIGH")
                    .Items.Add("MEDIUM")
                    .Items.Add("LOW")
                    .SelectedItem = ActiveFile.HighImpact(n)
                End With
                AddHandler Combobox_LC1.SelectedIndexChanged, AddressOf HighValueChange

                TableLayoutPanel_Data.Controls.Add(Label_LC1, 0, 0)
                TableLayoutPanel_Data.Controls.Add(Combobox_LC1, 1, 0)
                TLP_High.Controls.Add(TableLayoutPanel_Data)
            End If
        Next

        ' Setting each text box fires its TextChanged handler, which gives a non-empty box with no
        ' impact the first combo item; the impact block below runs afterwards and overrides that
        ' default with the stored value.
        Try
            'Additional Recommendations
            If ActiveFile.ARRecs(0) = Nothing Then TextBox1.Text = "" Else TextBox1.Text = ActiveFile.ARRecs(0)
            If ActiveFile.ARRecs(1) = Nothing Then TextBox2.Text = "" Else TextBox2.Text = ActiveFile.ARRecs(1)
            If ActiveFile.ARRecs(2) = Nothing Then TextBox3.Text = "" Else TextBox3.Text = ActiveFile.ARRecs(2)
            If ActiveFile.ARRecs(3) = Nothing Then TextBox4.Text = "" Else TextBox4.Text = ActiveFile.ARRecs(3)
            If ActiveFile.ARRecs(4) = Nothing Then TextBox5.Text = "" Else TextBox5.Text = ActiveFile.ARRecs(4)
            If ActiveFile.ARRecs(5) = Nothing Then TextBox6.Text = "" Else TextBox6.Text = ActiveFile.ARRecs(5)
            If ActiveFile.ARRecs(6) = Nothing Then TextBox7.Text = "" Else TextBox7.Text = ActiveFile.ARRecs(6)
            If ActiveFile.ARRecs(7) = Nothing Then TextBox8.Text = "" Else TextBox8.Text = ActiveFile.ARRecs(7)
            If ActiveFile.ARRecs(8) = Nothing Then TextBox9.Text = "" Else TextBox9.Text = ActiveFile.ARRecs(8)
            If ActiveFile.ARRecs(9) = Nothing Then TextBox10.Text = "" Else TextBox10.Text = ActiveFile.ARRecs(9)
        Catch ex As Exception
        End Try
        ' A stored Nothing or "" clears the combo even when its text box is filled; if ARImpact
        ' itself is missing, the exception leaves the first-item defaults set by the TextChanged
        ' handlers in place.
        Try
            If ActiveFile.ARImpact(0) = Nothing Then ComboBox_ARec1.SelectedIndex = -1 Else ComboBox_ARec1.SelectedItem = ActiveFile.ARImpact(0)
            If ActiveFile.ARImpact(1) = Nothing Then ComboBox_ARec2.SelectedIndex = -1 Else ComboBox_ARec2.SelectedItem = ActiveFile.ARImpact(1)
            If ActiveFile.ARImpact(2) = Nothing Then ComboBox_ARec3.SelectedIndex = -1 Else ComboBox_ARec3.SelectedItem = ActiveFile.ARImpact(2)
            If ActiveFile.ARImpact(3) = Nothing Then ComboBox_ARec4.SelectedIndex = -1 Else ComboBox_ARec4.SelectedItem = ActiveFile.ARImpact(3)
            If ActiveFile.ARImpact(4) = Nothing Then ComboBox_ARec5.SelectedIndex = -1 Else ComboBox_ARec5.SelectedItem = ActiveFile.ARImpact(4)
            If ActiveFile.ARImpact(5) = Nothing Then ComboBox_ARec6.SelectedIndex = -1 Else ComboBox_ARec6.SelectedItem = ActiveFile.ARImpact(5)
            If ActiveFile.ARImpact(6) = Nothing Then ComboBox_ARec7.SelectedIndex = -1 Else ComboBox_ARec7.SelectedItem = ActiveFile.ARImpact(6)
            If ActiveFile.ARImpact(7) = Nothing Then ComboBox_ARec8.SelectedIndex = -1 Else ComboBox_ARec8.SelectedItem = ActiveFile.ARImpact(7)
            If ActiveFile.ARImpact(8) = Nothing Then ComboBox_ARec9.SelectedIndex = -1 Else ComboBox_ARec9.SelectedItem = ActiveFile.ARImpact(8)
            If ActiveFile.ARImpact(9) = Nothing Then ComboBox_ARec10.SelectedIndex = -1 Else ComboBox_ARec10.SelectedItem = ActiveFile.ARImpact(9)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chosen impact into the slot given by the drop-down's Tag and then re-evaluates
    ''' whether the page is complete.
    ''' </summary>
    Sub LowValueChange(sender As Object, e As EventArgs)
        With CType(sender, ComboBox)
            ' Tag holds a boxed Integer, so the index and the string assignment rely on late
            ' binding.
            ActiveFile.LowImpact(.Tag) = .SelectedItem
        End With
        CheckControls()
    End Sub
    Sub MedValueChange(sender As Object, e As EventArgs)
        With CType(sender, ComboBox)
            ActiveFile.MedImpact(.Tag) = .SelectedItem
        End With
        CheckControls()
    End Sub
    Sub HighValueChange(sender As Object, e As EventArgs)
        With CType(sender, ComboBox)
            ActiveFile.HighImpact(.Tag) = .SelectedItem
        End With
        CheckControls()
    End Sub
    ''' <summary>
    ''' Reachable only when CheckControls has enabled the button, i.e. every generated row has an
    ''' impact.
    ''' </summary>
    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        ORC_MDI_Pages.MDIChangePage("E4")
    End Sub

    ''' <summary>
    ''' Keeps the impact combo in step with its text: typing into an empty-impact row selects the
    ''' first item, and clearing the text clears the impact, so a filled recommendation never shows
    ''' without an impact.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text <> "" And ComboBox_ARec1.SelectedIndex = -1 Then ComboBox_ARec1.SelectedIndex = 0
        If TextBox1.Text = "" Then ComboBox_ARec1.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Same text-to-impact pairing as TextBox1, for the second additional recommendation; the
    ''' handlers below repeat it for boxes 3 to 10.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Text <> "" And ComboBox_ARec2.SelectedIndex = -1 Then ComboBox_ARec2.SelectedIndex = 0
        If TextBox2.Text = "" Then ComboBox_ARec2.SelectedIndex = -1
    End Sub
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        If TextBox3.Text <> "" And ComboBox_ARec3.SelectedIndex = -1 Then ComboBox_ARec3.SelectedIndex = 0
        If TextBox3.Text = "" Then ComboBox_ARec3.SelectedIndex = -1
    End Sub
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        If TextBox4.Text <> "" And ComboBox_ARec4.SelectedIndex = -1 Then ComboBox_ARec4.SelectedIndex = 0
        If TextBox4.Text = "" Then ComboBox_ARec4.SelectedIndex = -1
    End Sub
    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        If TextBox5.Text <> "" And ComboBox_ARec5.SelectedIndex = -1 Then ComboBox_ARec5.SelectedIndex = 0
        If TextBox5.Text = "" Then ComboBox_ARec5.SelectedIndex = -1
    End Sub
    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
        If TextBox6.Text <> "" And ComboBox_ARec6.SelectedIndex = -1 Then ComboBox_ARec6.SelectedIndex = 0
        If TextBox6.Text = "" Then ComboBox_ARec6.SelectedIndex = -1
    End Sub
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        If TextBox7.Text <> "" And ComboBox_ARec7.SelectedIndex = -1 Then ComboBox_ARec7.SelectedIndex = 0
        If TextBox7.Text = "" Then ComboBox_ARec7.SelectedIndex = -1
    End Sub
    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged
        If TextBox8.Text <> "" And ComboBox_ARec8.SelectedIndex = -1 Then ComboBox_ARec8.SelectedIndex = 0
        If TextBox8.Text = "" Then ComboBox_ARec8.SelectedIndex = -1
    End Sub
    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles TextBox9.TextChanged
        If TextBox9.Text <> "" And ComboBox_ARec9.SelectedIndex = -1 Then ComboBox_ARec9.SelectedIndex = 0
        If TextBox9.Text = "" Then ComboBox_ARec9.SelectedIndex = -1
    End Sub
    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs) Handles TextBox10.TextChanged
        If TextBox10.Text <> "" And ComboBox_ARec10.SelectedIndex = -1 Then ComboBox_ARec10.SelectedIndex = 0
        If TextBox10.Text = "" Then ComboBox_ARec10.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Unlike the ten additional recommendations, this value is copied into ActiveFile on every
    ''' text change rather than in DataUpload.
    ''' </summary>
    Private Sub TextBox_Existing_Energy_Report_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Existing_Energy_Report.TextChanged
        ActiveFile.ARRefReport = TextBox_Existing_Energy_Report.Text
    End Sub


    ''' <summary>
    ''' The page is complete only when every drop-down inside the rows of the low, medium and high
    ''' panels has a selection; the ten additional-recommendation combos are not checked. With all
    ''' three panels empty, the result is True.
    ''' </summary>
    Private Sub CheckControls()
        Dim result As Boolean = True


        For Each TLP As Control In TLP_Low.Controls
            ' Only the generated row panels are inspected, and inside each row only its ComboBox
            ' counts; the label is ignored.
            If TypeOf (TLP) Is TableLayoutPanel Then
                For Each control As Control In TLP.Controls
                    If TypeOf control Is ComboBox Then
                        Dim TempControlDataSource As ComboBox = CType(control, ComboBox)

                        If TempControlDataSource.SelectedIndex = -1 Then
                            result = False
                        End If
                    End If
                Next
            End If
        Next
        For Each TLP As Control In TLP_Med.Controls
            If TypeOf (TLP) Is TableLayoutPanel Then
                For Each control As Control In TLP.Controls
                    If TypeOf control Is ComboBox Then
                        Dim TempControlDataSource As ComboBox = CType(control, ComboBox)

                        If TempControlDataSource.SelectedIndex = -1 Then
                            result = False
                        End If
                    End If
                Next
            End If
        Next
        For Each TLP As Control In TLP_High.Controls
            If TypeOf (TLP) Is TableLayoutPanel Then
                For Each control As Control In TLP.Controls
                    If TypeOf control Is ComboBox Then
                        Dim TempControlDataSource As ComboBox = CType(control, ComboBox)

                        If TempControlDataSource.SelectedIndex = -1 Then
                            result = False
                        End If
                    End If
                Next
            End If
        Next

        ' Next is enabled or disabled on every call, but the event is raised only when GV.LoadNow
        ' is 0.
        If result Then
            If GV.LoadNow = 0 Then REvent(True)
            Button_Next.Enabled = True

        Else
            If GV.LoadNow = 0 Then REvent(False)
            Button_Next.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Order matters: CheckControls inspects the drop-downs that CreateControls has just rebuilt.
    ''' </summary>
    Public Overrides Sub UpdateData()
        CreateControls()
        CheckControls()
    End Sub

    ''' <summary>
    ''' Copies the ten additional recommendations and their impacts into ActiveFile; the result is
    ''' False on every call, whatever IsSave is.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        ' Plain ReDim discards the previous arrays, so both always end with exactly ten entries
        ' taken from the current boxes.
        ReDim ActiveFile.ARRecs(9)
        ReDim ActiveFile.ARImpact(9)

        ' An empty text box is stored as "" rather than Nothing.
        ActiveFile.ARRecs(0) = TextBox1.Text
        ActiveFile.ARRecs(1) = TextBox2.Text
        ActiveFile.ARRecs(2) = TextBox3.Text
        ActiveFile.ARRecs(3) = TextBox4.Text
        ActiveFile.ARRecs(4) = TextBox5.Text
        ActiveFile.ARRecs(5) = TextBox6.Text
        ActiveFile.ARRecs(6) = TextBox7.Text
        ActiveFile.ARRecs(7) = TextBox8.Text
        ActiveFile.ARRecs(8) = TextBox9.Text
        ActiveFile.ARRecs(9) = TextBox10.Text

        ' A combo with no selection stores Nothing, which CreateControls later reads as no impact
        ' and shows as SelectedIndex -1.
        ActiveFile.ARImpact(0) = ComboBox_ARec1.SelectedItem
        ActiveFile.ARImpact(1) = ComboBox_ARec2.SelectedItem
        ActiveFile.ARImpact(2) = ComboBox_ARec3.SelectedItem
        ActiveFile.ARImpact(3) = ComboBox_ARec4.SelectedItem
        ActiveFile.ARImpact(4) = ComboBox_ARec5.SelectedItem
        ActiveFile.ARImpact(5) = ComboBox_ARec6.SelectedItem
        ActiveFile.ARImpact(6) = ComboBox_ARec7.SelectedItem
        ActiveFile.ARImpact(7) = ComboBox_ARec8.SelectedItem
        ActiveFile.ARImpact(8) = ComboBox_ARec9.SelectedItem
        ActiveFile.ARImpact(9) = ComboBox_ARec10.SelectedItem

        Return False 'contains no data
    End Function

End Class
