''' <summary>
''' Start-up dialog where the user picks how to begin a project; OK, double-click and Enter all go
''' through OK_Button_Click to ChooseOption. Entries 1 to 3 create a new ORCFile with its DEC and AR
''' flags set and switch the main window to page "E1", while entry 0 opens an .orc or .xml file
''' through LoadORC. While the dialog is open the main menu strip is disabled and allowmdidrop is
''' False; loading data turns the menus back on.
''' </summary>
Public Class ProjectChoice

    Dim strSpecialFilePath As String
    ''' <summary>
    ''' True only until the first OK press, so the first press skips the NewDEC reset and every
    ''' later press on the same form clears earlier data first.
    ''' </summary>
    Dim New_Start_Flag As Boolean = True

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If New_Start_Flag = False Then
            Call NewDEC(False) 'Clear the Module and DB for a fresh start
        Else
            New_Start_Flag = False
        End If

        Dim Selected_Item As ListView.SelectedListViewItemCollection = ListView1.SelectedItems

        If Not Selected_Item.Count = 0 Then
            Call ChooseOption()
        End If

    End Sub

    Sub ChooseOption()
        Dim Selected_Item As ListView.SelectedListViewItemCollection = ListView1.SelectedItems
        ' Needs at least one selected item, which OK_Button_Click checks before calling; otherwise
        ' Selected_Item(0) would throw.
        Dim Selected_Index As Integer = Selected_Item(0).Index

        ' Reset to 0 only at Skip_Completion when DataLoaded is True, so a cancelled open dialog
        ' leaves it at 1.
        GV.LoadNow = 1

        If Selected_Index = 1 Then      ' Both DEC and AR
            ActiveFile = New ORCFile(SV, GV)
            AddHandler ActiveFile.CheckMyPropertiesNow, AddressOf MenuUpdate
            ActiveFile.DECCheck = True
            ActiveFile.ARCheck = True
            Me.Close()
            MDIChangePage("E1")
            DataLoaded = True

        ElseIf Selected_Index = 2 Then 'DEC only
            ActiveFile = New ORCFile(SV, GV)
            AddHandler ActiveFile.CheckMyPropertiesNow, AddressOf MenuUpdate
            ActiveFile.DECCheck = True
            ActiveFile.ARCheck = False
            Me.Close()
            MDIChangePage("E1")
            DataLoaded = True

        ElseIf Selected_Index = 3 Then 'AR only
            ActiveFile = New ORCFile(SV, GV)
            AddHandler ActiveFile.CheckMyPropertiesNow, AddressOf MenuUpdate
            ActiveFile.DECCheck = False
            ActiveFile.ARCheck = True
            Me.Close()
            MDIChangePage("E1")
            DataLoaded = True

        ElseIf Selected_Index = 4 Then 'Create IAS Outputs
            ' Creates nothing; Load removes this fifth entry when the list holds five items.
            GoTo Skip_Completion
        ElseIf Selected_Index = 0 Then 'Open a file

            Dim [OF] As New OpenFileDialog

            [OF].Filter = "ORC File (*.orc)|*.orc|XML File (*.xml)|*.xml"

            [OF].Title = "Open Data Input File"

            Dim myresult As DialogResult = [OF].ShowDialog(MDI)

            If myresult = Windows.Forms.DialogResult.OK Then
                ' On a cancelled dialog or a False result the form stays open for another choice.
                If LoadORC([OF].FileName, False) Then
                    Me.Close()
                End If
            End If
        Else
            GoTo Skip_Completion
        End If


Skip_Completion:
        ' DataLoaded is cleared in Load, so the menus come back only once data has been set up.
        If DataLoaded Then
            GV.LoadNow = 0
            MDI.MenuStrip.Enabled = True
            MDI.EnableMenus()
        End If


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        MDI.MenuStrip.Enabled = True
        MDI.DisbleMenus()

        Me.Close()
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        Dim i As Integer

        ' Covers items 0 to 3, which is the whole list once Load has removed the fifth entry.
        For i = 0 To 3
            ListView1.Items(i).ForeColor = Nothing
            ListView1.Items(i).BackColor = Nothing

            Next

    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Call OK_Button_Click(Nothing, Nothing)
    End Sub

    Private Sub ListView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListView1.KeyPress
        ' Chr(Keys.Enter) is the carriage-return character, 13.
        If e.KeyChar = Chr(Keys.Enter) Then
            Call OK_Button_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub ProjectChoice_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every way of closing, so dropping onto the main window is allowed again.
        allowmdidrop = True

    End Sub

    Private Sub ProjectChoice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        allowmdidrop = False

        DataLoaded = False

        MDI.MenuStrip.Enabled = False

        If ListView1.Items.Count = 5 Then
            ListView1.Items(4).Remove()
        End If

        ' Preselects "Both DEC and AR", so OK works at once.
        ListView1.Items(1).Selected = True

        ListView1.Refresh()

    End Sub

    Private Sub butHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butHelp.Click
        MDI.DisplayUserInstructions()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Keeping OK disabled with no selection upholds ChooseOption's need for a selected item.
        If ListView1.SelectedItems.Count > 0 Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If
    End Sub
End Class
