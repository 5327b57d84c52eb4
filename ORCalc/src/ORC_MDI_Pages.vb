''' <summary>
''' Switches which page of the active file is shown inside the MDI window and keeps the page menu in
''' step with the file's progress. MDIChangePage first has the current page (SV.meForm) save its
''' data through DataUpload. It then builds the page that matches a short code such as "E2i3",
''' closes the old children and shows the new page maximised. Last, it lets MoveArrow mark the
''' matching menu item. CurrentForm holds the code of the page on screen between calls. MenuUpdate
''' disables every page and then re-enables them in order for as long as each prerequisite flag on
''' ActiveFile holds.
''' </summary>
Module ORC_MDI_Pages
    ''' <summary>
    ''' Code of the page now on screen, or Nothing when no page is open; it is compared with the
    ''' requested code to decide between loading a new page and only saving the current one.
    ''' </summary>
    Public CurrentForm As String = Nothing
    ''' <summary>
    ''' Set once CheckForCIP has failed and an exit has been requested, so any later call made while
    ''' the application shuts down skips all page work.
    ''' </summary>
    Public CheckingCIP As Boolean = False

    'The function below will be called when the user clicks an option in the menu, GoFormName will be a string.
    Public Sub MDIChangePage(GoFormName As String)
        If ActiveFile Is Nothing Then Exit Sub
        If CheckingCIP = False Then
            ' When the check fails, the flag is raised before Application.Exit, so the test below
            ' skips the page switch; UpdateInfoBar still runs.
            If CheckForCIP() = False Then
                CheckingCIP = True
                Application.Exit()
            End If
            If CheckingCIP = False Then

                ' With no child windows left, the page is forced to E1. CurrentForm becomes
                ' Nothing, which VB compares as an empty string, so the test below always sees a
                ' different page.
                If MDI.MdiChildren.Length = 0 Then CurrentForm = Nothing : GoFormName = "E1"
                ' If both codes are Nothing they compare equal, so that case takes the save-only
                ' branch.
                If GoFormName <> CurrentForm Then ' only if it's not the same form then
                    ' In VB a string compared with Nothing is compared with an empty string, so
                    ' this test holds whenever a non-empty page is open.
                    If CurrentForm <> Nothing And GoFormName IsNot Nothing Then
                        ' A True result abandons the switch. The target is cleared so no arrow
                        ' moves, and the jump to R skips building the page and CheckForData.
                        If SV.meForm.DataUpload(False) = True Then
                            GoFormName = Nothing
                            GV.LoadNow = False
                            GoTo R
                        End If
                    ElseIf CurrentForm <> Nothing And GoFormName Is Nothing Then
                        ' A Nothing target means "save the current page". If the save does not
                        ' return True, the steps below run with no target: no case matches, no
                        ' window is closed and CurrentForm keeps its value.
                        If SV.meForm.DataUpload(True) = True Then
                            GV.LoadNow = False
                            GoTo R
                        End If
                    End If
                    'check we managed to upload the last admittedly out of date form fine
                    If GoFormName IsNot Nothing Then
                        ' CurrentForm still names the page being left here because it only changes
                        ' below, so these prompts appear on leaving E1 or E3i1, not on entering
                        ' them.
                        If CurrentForm = "E1" And ActiveFile.DECCheck Then
                            CheckDECInspection()
                            CheckNinetyFivePercentDeclaration()
                        ElseIf CurrentForm = "E3i1" And ActiveFile.ARCheck Then
                            CheckARInspection()
                        End If
                    End If

                    Dim tmp As String = MDI.ChkCtrlHash
                    ' OR-ed so a change found earlier is never cleared here; the MDI control hash
                    ' is compared with the one stored after the last page load.
                    ActiveFile.HasChanged = ActiveFile.HasChanged Or tmp <> GV.PrevCtrl
                    ' LoadNow stays raised while the new page is built and is lowered again once
                    ' it is shown; CurrentForm changes only for a real target.
                    GV.LoadNow = 1 : If GoFormName IsNot Nothing Then CurrentForm = GoFormName
                    Cursor.Current = Cursors.WaitCursor
                    ' The new page object is created before the old child windows are closed.
                    Select Case GoFormName
                        Case "E1" : SV.meForm = New Initial
                        Case "E2i1" : SV.meForm = New decpg1_Benchmarks
                        Case "E2i2" : SV.meForm = New decpg2_Floor_Area
                        Case "E2i3" : SV.meForm = New decpg3_Previous_OR
                        Case "E2i4a" : SV.meForm = New decpg4a_DegreeDay
                        Case "E2i4b" : SV.meForm = New decpg4b_Occupancy
                        Case "E2i5" : SV.meForm = New decpg5_Electric_Heating
                        Case "E2i6" : SV.meForm = New decpg6_Fuel_Consumption
                        Case "E2i7" : SV.meForm = New decpg7_Separables
                        Case "E2i8" : SV.meForm = New decpg8_OnSite_Renewables
                        Case "E2i9" : SV.meForm = New decpg9_CO2
                        Case "E2i10" : SV.meForm = New dec_AC_Survey
                        Case "E3i1" : SV.meForm = New BuildingInfo
                        Case "E3i2" : SV.meForm = New advrep1
                        Case "E3i3" : SV.meForm = New ARSelect1
                        Case "E3i4" : SV.meForm = New ARCarbon
                        Case "E4" : SV.meForm = New SumOut
                    End Select
                    If GoFormName IsNot Nothing Then
                        'close and dispose of all forms
                        For Each Frm As Form In MDI.MdiChildren
                            Frm.Close()
                            Frm.Dispose()
                        Next
                        If SV.meForm IsNot Nothing Then
                            ' Fills the client area from the origin so the page covers the MDI
                            ' parent's working area.
                            With SV.meForm
                                .MdiParent = MDI
                                .WindowState = FormWindowState.Maximized
                                .Location = New Point(0, 0)
                                .Size = MDI.ClientSize
                                .Show()
                            End With
                        End If
                    End If
                    GV.LoadNow = False
                    ' The new hash becomes the baseline for the change test on the next switch.
                    GV.PrevCtrl = MDI.ChkCtrlHash
                    Cursor.Current = Cursors.Default
                Else
                    ' Same page requested again: only save its data, without rebuilding it.
                    Cursor.Current = Cursors.WaitCursor
                    If CurrentForm <> Nothing Then
                        SV.meForm.DataUpload(False)
                    End If
                    Cursor.Current = Cursors.Default
                End If
                ' Reached after either branch; the jumps to R skip it.
                ActiveFile.CheckForData(Nothing, True)
R:
                'Move little arrow
                If GoFormName IsNot Nothing Then MoveArrow(GoFormName)

            End If
            ' Runs even when the CIP check failed, and after a jump to R.
            MDI.UpdateInfoBar(False)
        End If
    End Sub

    ''' <summary>
    ''' Clears the arrow image from E1 to E4 and from every menu item under E2 and E3 (other item
    ''' types are skipped), then sets it on the item whose Name equals the code. An item found
    ''' inside E2 or E3 also marks its parent heading, so the user sees the arrow from the closed
    ''' menu.
    ''' </summary>
    Private Sub MoveArrow(GoFormName As String)
        Dim Fm As ToolStripItem
        With MDI
            .E1.Image = Nothing : .E2.Image = Nothing
            For Each Fm In .E2.DropDownItems
                If TypeOf Fm Is ToolStripMenuItem Then Fm.image = Nothing
            Next
            .E3.Image = Nothing
            For Each Fm In .E3.DropDownItems
                If TypeOf Fm Is ToolStripMenuItem Then Fm.image = Nothing
            Next
            .E4.Image = Nothing
            If .Eitem.DropDownItems.ContainsKey(GoFormName) Then
                Fm = .Eitem.DropDownItems(GoFormName)
                Fm.image = My.Resources.Resources.GoLtrHS
            End If
            If .E2.DropDownItems.ContainsKey(GoFormName) Then
                Fm = .E2.DropDownItems(GoFormName)
                Fm.image = My.Resources.Resources.GoLtrHS : .E2.Image = My.Resources.Resources.GoLtrHS
            End If
            If .E3.DropDownItems.ContainsKey(GoFormName) Then
                Fm = .E3.DropDownItems(GoFormName)
                Fm.image = My.Resources.Resources.GoLtrHS : .E3.Image = My.Resources.Resources.GoLtrHS
            End If
        End With
    End Sub

    'These functions check that related bits of information are not conflicting (that displayed information is up to date) for DEC and A&R reports and offer CIR to the user if necessary.
    Private Sub CheckNinetyFivePercentDeclaration()
        ' Asks only while the flag is False. Yes sets it to True so the question stops; No leaves
        ' it False, so it is asked again each time E1 is left.
        If ActiveFile.OutputEnabled_NinetyFiveStatement = False Then
            Dim result As MsgBoxResult = MessageBox.Show("Do you have: " & vbNewLine & "metered, estimated or apportioned measurements of energy" & vbNewLine & "consumption to cover more than 95% of all the energy used by the building?" & vbNewLine & "(Answering 'No' to this question will prohibit the output of:" & vbNewLine & "Display Energy Certificate, Technical Table and XML for Lodgement)", "Warning", MessageBoxButtons.YesNo, icon:=MessageBoxIcon.Warning)
            If result = MsgBoxResult.No Then
                ActiveFile.OutputEnabled_NinetyFiveStatement = False
            Else
                ActiveFile.OutputEnabled_NinetyFiveStatement = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns False only when the user accepts today's date; the caller ignores the result. The
    ''' response flag is set before the DECLoaded test, so a file whose DEC is not loaded yet is
    ''' also never asked later.
    ''' </summary>
    Private Function CheckDECInspection() As Boolean
        CheckDECInspection = True
        'Check whether the inspection for the DEC has been done yet.
        If ActiveFile.InspectionDECResponse = False Then
            ActiveFile.InspectionDECResponse = True 'to make sure that it doesn't keep asking every time (we are only asking once to avoid being too onerous). 
            'We should only do this if the DEC has been loaded, otherwise the question is irrelevant.
            If ActiveFile.DECLoaded = True Then
                Dim ask As Boolean = False
                'If there is no date, ask 
                If ActiveFile.InspectionDate Is Nothing Then
                    ask = True
                ElseIf ActiveFile.InspectionDate <> Date.Now.Date Then
                    'There is a date but it is not today's date.
                    ask = True
                End If
                'Ask the question
                If ask = True Then
                    Dim Res As MsgBoxResult = MessageBox.Show("The Display Energy Certificate Inspection Date is not today's date, would you like to change it to be so?", "DEC Inspection Date Warning", MessageBoxButtons.YesNo, icon:=MessageBoxIcon.Question)
                    If Res = DialogResult.Yes Then
                        ActiveFile.InspectionDate = Date.Now.Date
                        CheckDECInspection = False
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Same pattern as the DEC check, using the AR flags and date.
    ''' </summary>
    Private Function CheckARInspection() As Boolean
        CheckARInspection = True
        If ActiveFile.InspectionARResponse = False Then
            ActiveFile.InspectionARResponse = True
            'We should only do this if the AR has been loaded, otherwise the question is irrelevant.
            If ActiveFile.ARLoaded = True Then
                Dim ask As Boolean = False
                'If there is no date, ask 
                If ActiveFile.ARInspectionDate Is Nothing Then
                    ask = True
                ElseIf ActiveFile.ARInspectionDate <> Date.Now.Date Then
                    'There is a date but it is not today's date.
                    ask = True
                End If
                'Ask the question
                If ask = True Then
                    Dim Res As MsgBoxResult = MessageBox.Show("The Adivsory Report Inspection Date is not today's date, would you like to change it to be so?", "AR Inspection Date Warning", MessageBoxButtons.YesNo, icon:=MessageBoxIcon.Question)
                    If Res = DialogResult.Yes Then
                        ActiveFile.ARInspectionDate = Date.Now.Date
                        CheckARInspection = False
                    End If
                End If
            End If
        End If
    End Function

    'SendMessage is an old funciton to allow the user to change MDI page from the keyboard.
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
    ''' <summary>
    ''' Standard Windows message that makes an MDI client activate the next child window.
    ''' </summary>
    Public Const WM_MDINEXT As Integer = &H224

    ''' <summary>
    ''' The items under menu with this name, searched through its submenus as well when
    ''' searchAllChildren is True: ToolStripItemCollection.Find under Mono looks at direct items only.
    ''' </summary>
    Private Function FindMenuItems(ByVal menu As ToolStripMenuItem, ByVal key As String, ByVal searchAllChildren As Boolean) As ToolStripItem()
        Dim found As New List(Of ToolStripItem)
        For Each it As ToolStripItem In menu.DropDownItems
            If it.Name = key Then found.Add(it)
            If searchAllChildren AndAlso TypeOf it Is ToolStripMenuItem Then found.AddRange(FindMenuItems(it, key, True))
        Next
        Return found.ToArray
    End Function

    'This function updates the MDI menu. It enables or disables options according to whether the necessary information exists/is confirmed. It should be executed after loading of any file, any format change in any file, or anything else which might trigger the "ready for output" type flag to change since the last update.
    Public Sub MenuUpdate()

        ' Reset step: every page except E1 is disabled here; the chains below re-enable pages only
        ' as far as the prerequisites allow.
        FindMenuItems(MDI.Eitem, "E1", True)(0).Enabled = True
        FindMenuItems(MDI.Eitem, "E2i1", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E2i2", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E2i3", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E2i4a", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E2i4b", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E2i5", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E2i6", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E2i7", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E2i8", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E2i9", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E3i1", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E3i2", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E3i3", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E3i4", True)(0).Enabled = False
        FindMenuItems(MDI.Eitem, "E4", True)(0).Enabled = False

        ' The E2 and E3 submenu headings follow the DEC and AR choices.
        If ActiveFile.DECCheck = True Then
            FindMenuItems(MDI.Eitem, "E2", True)(0).Enabled = True
        Else
            FindMenuItems(MDI.Eitem, "E2", True)(0).Enabled = False
        End If
        If ActiveFile.ARCheck = True Then
            FindMenuItems(MDI.Eitem, "E3", True)(0).Enabled = True
        Else
            FindMenuItems(MDI.Eitem, "E3", True)(0).Enabled = False
        End If

        ' Import and export rule. With both parts present, import is off and export is on. With
        ' only DEC, the AR import is offered. With neither, or with only AR, the DEC import is
        ' offered and both exports stay off.
        If ActiveFile.DECCheck = True And ActiveFile.ARCheck = True Then
            MDI.ImportDECToolStripMenuItem.Enabled = False
            MDI.ImportARToolStripMenuItem.Enabled = False
            MDI.ExportDECToolStripMenuItem1.Enabled = True
            MDI.ExportARToolStripMenuItem1.Enabled = True
        Else
            MDI.ExportDECToolStripMenuItem1.Enabled = False
            MDI.ExportARToolStripMenuItem1.Enabled = False
            If ActiveFile.DECCheck = True Then
                MDI.ImportDECToolStripMenuItem.Enabled = False
                MDI.ImportARToolStripMenuItem.Enabled = True
            Else
                MDI.ImportDECToolStripMenuItem.Enabled = True
                MDI.ImportARToolStripMenuItem.Enabled = False
            End If
        End If

        ' Each flag unlocks the next page, and Exit Sub at the first unmet flag leaves every later
        ' page disabled. Example: with p_InitialInfo True and p_Benchmarks False, only E1 and E2i1
        ' end up enabled.
        If ActiveFile.DECCheck = True Then
            If ActiveFile.p_InitialInfo = True Then
                FindMenuItems(MDI.Eitem, "E2i1", True)(0).Enabled = True
            Else : Exit Sub
            End If

            If ActiveFile.p_Benchmarks = True Then
                FindMenuItems(MDI.Eitem, "E2i2", True)(0).Enabled = True
            Else : Exit Sub
            End If

            ' With DECStatus 2, pages E2i3 to E2i9 stay disabled and the AR chain below still
            ' runs. Any other status enables up to E2i4b; status 0 alone continues to E2i5 and
            ' beyond.
            If ActiveFile.DECStatus <> 2 Then
                If ActiveFile.p_FloorAreas = True Then
                    FindMenuItems(MDI.Eitem, "E2i3", True)(0).Enabled = True
                Else : Exit Sub
                End If

                If ActiveFile.p_PastData = True Then
                    FindMenuItems(MDI.Eitem, "E2i4a", True)(0).Enabled = True
                Else : Exit Sub
                End If

                If ActiveFile.p_DDCorrect = True Then
                    FindMenuItems(MDI.Eitem, "E2i4b", True)(0).Enabled = True
                Else : Exit Sub
                End If

                If ActiveFile.DECStatus = 0 Then
                    ' The electric heating page exists only when the main fuel is exactly
                    ' "Electricity". Otherwise it stays disabled and the occupancy flag unlocks
                    ' E2i6 directly.
                    If ActiveFile.MainHeatingFuel = "Electricity" Then
                        If ActiveFile.p_OccCorrect = True Then
                            FindMenuItems(MDI.Eitem, "E2i5", True)(0).Enabled = True
                        Else : Exit Sub
                        End If

                        If ActiveFile.p_ElecHeat = True Then
                            FindMenuItems(MDI.Eitem, "E2i6", True)(0).Enabled = True
                        Else : Exit Sub
                        End If
                    Else
                        FindMenuItems(MDI.Eitem, "E2i5", True)(0).Enabled = False
                        If ActiveFile.p_OccCorrect = True Then
                            FindMenuItems(MDI.Eitem, "E2i6", True)(0).Enabled = True
                        Else : Exit Sub
                        End If
                    End If


                    If ActiveFile.p_FuelConsumptionExists = True Then
                        FindMenuItems(MDI.Eitem, "E2i7", True)(0).Enabled = True
                    Else : Exit Sub
                    End If
                    FindMenuItems(MDI.Eitem, "E2i7", True)(0).Enabled = True

                    If ActiveFile.p_SepConsumption = True Then
                        FindMenuItems(MDI.Eitem, "E2i8", True)(0).Enabled = True
                    Else : Exit Sub
                    End If

                    If ActiveFile.p_OSRGeneration = True Then
                        FindMenuItems(MDI.Eitem, "E2i9", True)(0).Enabled = True
                    Else : Exit Sub
                    End If
                End If
            End If
            ' When DEC is present, the AR chain starts from p_CO2Factors. Without AR, that same
            ' flag unlocks the summary page E4 directly.
            If ActiveFile.ARCheck = True Then
                If ActiveFile.p_CO2Factors = True Then
                    FindMenuItems(MDI.Eitem, "E3i1", True)(0).Enabled = True
                Else : Exit Sub
                End If

                If ActiveFile.p_BuildingInfo = True Then
                    FindMenuItems(MDI.Eitem, "E3i2", True)(0).Enabled = True
                Else : Exit Sub
                End If

                If ActiveFile.p_ARQuestion = True Then
                    FindMenuItems(MDI.Eitem, "E3i3", True)(0).Enabled = True
                Else : Exit Sub
                End If

                If ActiveFile.p_ARSelect = True Then
                    FindMenuItems(MDI.Eitem, "E3i4", True)(0).Enabled = True
                Else : Exit Sub
                End If

                If ActiveFile.p_ARCarbon = True Then
                    FindMenuItems(MDI.Eitem, "E4", True)(0).Enabled = True
                Else : Exit Sub
                End If
            Else
                If ActiveFile.p_CO2Factors = True Then
                    FindMenuItems(MDI.Eitem, "E4", True)(0).Enabled = True
                Else : Exit Sub
                End If
            End If
        ElseIf ActiveFile.DECCheck = False And ActiveFile.ARCheck = True Then
            If ActiveFile.p_InitialInfo = True Then
                FindMenuItems(MDI.Eitem, "E3i1", True)(0).Enabled = True
            Else : Exit Sub
            End If

            If ActiveFile.p_BuildingInfo = True Then
                FindMenuItems(MDI.Eitem, "E3i2", True)(0).Enabled = True
            Else : Exit Sub
            End If

            If ActiveFile.p_ARQuestion = True Then
                FindMenuItems(MDI.Eitem, "E3i3", True)(0).Enabled = True
            Else : Exit Sub
            End If

            If ActiveFile.p_ARSelect = True Then
                FindMenuItems(MDI.Eitem, "E3i4", True)(0).Enabled = True
            Else : Exit Sub
            End If

            If ActiveFile.p_ARCarbon = True Then
                FindMenuItems(MDI.Eitem, "E4", True)(0).Enabled = True
            Else : Exit Sub
            End If
        End If


    End Sub

End Module
