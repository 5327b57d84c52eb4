Public Class ARSelect1
    Inherits MyForm

    Private Sub ARSelect1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' UpdateData binds the lists before the Tag partners are set; only the drag-drop handlers
        ' read Tag.
        Call UpdateData()

        'Add method to each ListBox to specify 'doubleness' and target partner
        lbShortUser.Tag = lbShortAll                    'Target the other list for transfers
        lbShortAll.Tag = lbShortUser
        lbMediumUser.Tag = lbMediumAll                  'Target the other list for transfers
        lbMediumAll.Tag = lbMediumUser
        lbLongUser.Tag = lbLongAll                 'Target the other list for transfers
        lbLongAll.Tag = lbLongUser

    End Sub

    ''' <summary>
    ''' Moves the selected row between a band's selected (upper) and all (lower) lists and keeps the
    ''' band's impact array in step with the upper list. Nothing happens when the source list has no
    ''' selection. The band limit is not checked here; that relies on SetAddRemoveButtonStatus
    ''' disabling the Add button.
    ''' </summary>
    Private Sub TransferRow(ByVal lbUpper As ListBox, ByVal lbLower As ListBox, ByVal strName As String, ByVal LowToUp As Boolean, ByVal time As Integer)
        Dim bVal As Boolean = False

        If LowToUp Then
            bVal = (lbLower.SelectedIndex <> -1)
        Else
            bVal = (lbUpper.SelectedIndex <> -1)
        End If

        If bVal Then
            If LowToUp Then
            Else
                ' Must run before the row is deleted, while SelectedIndex still points at the row
                ' being removed.
                Call Change_Carbon(lbUpper.SelectedIndex, strName, True)
            End If


            Dim UpperTable As DataTable
            If lbUpper.DataSource Is Nothing Then
                UpperTable = NewRecTable(Nothing)
            Else
                UpperTable = lbUpper.DataSource
            End If

            Dim LowerTable As DataTable
            If lbLower.DataSource Is Nothing Then
                LowerTable = NewRecTable(Nothing, True)
            Else
                LowerTable = lbLower.DataSource
            End If

            ' The row is found by its Recommendation text rather than by SelectedIndex, because
            ' the lower table's DefaultView is sorted and its list index does not follow Rows
            ' order. Only the first row with matching text moves.
            If LowToUp Then
                For Each row As DataRow In LowerTable.Rows
                    If row.Item("Recommendation").ToString = DirectCast(lbLower.SelectedItem, DataRowView).Item("Recommendation").ToString Then
                        UpperTable.ImportRow(row)
                        row.Delete()
                        Exit For
                    End If
                Next
            Else
                For Each row2 As DataRow In UpperTable.Rows
                    If row2.Item("Recommendation").ToString = DirectCast(lbUpper.SelectedItem, DataRowView).Item("Recommendation").ToString Then
                        LowerTable.ImportRow(row2)
                        row2.Delete()
                        Exit For
                    End If
                Next
            End If

            ' Commits the Delete so the row leaves Rows; a deleted row left in Rows throws when
            ' its Item is read.
            UpperTable.AcceptChanges()
            LowerTable.AcceptChanges()

            lbUpper.DataSource = UpperTable
            lbUpper.DisplayMember = "Recommendation"
            lbLower.DataSource = LowerTable
            lbLower.DisplayMember = "Recommendation"

            Call SetAddRemoveButtonStatus()

            If LowToUp Then
                ' ImportRow appended the row and the upper table is unsorted, so the new item is
                ' last; an empty entry is inserted at that position to keep the impact array
                ' aligned with the list.
                Call Change_Carbon(lbUpper.Items.Count - 1, strName, False)
            Else
            End If


        End If

    End Sub

    ''' <summary>
    ''' The limits 15, 10 and 5 must match the array sizes in DataUpload, the trim in SetupPayBack
    ''' and the full check in UpperListBoxes_DragDrop. Only the Add buttons are toggled; Remove
    ''' stays enabled.
    ''' </summary>
    Private Sub SetAddRemoveButtonStatus()

        If lbShortUser.Items.Count >= 15 Then
            butShortAdd.Enabled = False
        Else
            butShortAdd.Enabled = True
        End If

        If lbMediumUser.Items.Count >= 10 Then
            butMediumAdd.Enabled = False
        Else
            butMediumAdd.Enabled = True
        End If

        If lbLongUser.Items.Count >= 5 Then
            butLongAdd.Enabled = False
        Else
            butLongAdd.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the array one slot shorter on Remove or one slot longer on insert, and replaces the
    ''' caller's array through ByRef. Example: {"a","b","c"} with Remove at 1 gives {"a","c"} and
    ''' returns "b"; inserting "x" at 1 gives {"a","x","b","c"}.
    ''' </summary>
    Private Function Change_Carbon_Helper(ByRef ImpactArr() As String, ByVal index As Integer, ByVal Remove As Boolean, ByVal InsertVal As String) As String

        Dim strRemove As String = Nothing

        ' A Nothing or empty array is left as it is and Nothing is returned, so nothing is ever
        ' inserted into an empty array.
        If (ImpactArr IsNot Nothing) AndAlso (ImpactArr.Length <> 0) Then

            'InsertVal is in the index position when inserting  

            Dim tempImp(If(Remove, ImpactArr.Length - 2, ImpactArr.Length)) As String
            Dim iter2 As Integer = 0

            If Remove Then
                'Remove

                For iter As Integer = 0 To tempImp.Length - 1
                    'From original array, if we are at the "Remove" point, 
                    'pull out the string at that index and store for later insertion
                    If iter = index Then
                        ' From here iter2 runs one ahead of iter, so every later string shifts
                        ' down one slot.
                        strRemove = ImpactArr(iter2)
                        iter2 = iter2 + 1
                    End If

                    'Add strings to the temporary array at their iter positions
                    tempImp(iter) = ImpactArr(iter2)
                    iter2 = iter2 + 1
                Next

                ' Removing the last string leaves iter short of index, so it is read here.
                If index = tempImp.Length Then
                    strRemove = ImpactArr(index)
                End If

            Else
                'Insert

                For iter As Integer = 0 To tempImp.Length - 1
                    'Add untouched strings to the temporary array at their iter positions
                    If iter = index Then
                        ' iter2 does not advance here, so the string that sat at index moves up
                        ' one slot.
                        tempImp(iter) = InsertVal
                    Else
                        tempImp(iter) = ImpactArr(iter2)
                        iter2 = iter2 + 1
                    End If

                Next


            End If

            ImpactArr = tempImp

        End If

        Return strRemove

    End Function


    ''' <summary>
    ''' Picks the impact array for a band. Both the button names ("Low", "Med", "High") and list box
    ''' names from drag and drop ("lbShortUser" and so on) arrive here, which is why there are both
    ''' equality and Contains tests. The Const makes each test plain True = condition. A name
    ''' matching no band changes nothing and returns Nothing.
    ''' </summary>
    Private Function Change_Carbon(ByVal index As Integer, ByVal list As String, ByVal Remove As Boolean, Optional ByVal InsertVal As String = Nothing) As String

        Const match As Boolean = True

        If match = ((list.ToLower = "low") Or list.ToLower.Contains("short")) Then
            Return Change_Carbon_Helper(ActiveFile.LowImpact, index, Remove, InsertVal)
        ElseIf match = ((list.ToLower = "med") Or list.ToLower.Contains("medium")) Then
            Return Change_Carbon_Helper(ActiveFile.MedImpact, index, Remove, InsertVal)
        ElseIf match = ((list.ToLower = "high") Or list.ToLower.Contains("long")) Then
            Return Change_Carbon_Helper(ActiveFile.HighImpact, index, Remove, InsertVal)
        Else
            Return Nothing
        End If


    End Function

    '#######################################
    '#######################################

    Private Sub butShortAdd_Click(sender As System.Object, e As System.EventArgs) Handles butShortAdd.Click
        Call TransferRow(lbShortUser, lbShortAll, "Low", True, 0)
    End Sub

    Private Sub butShortRemove_Click(sender As System.Object, e As System.EventArgs) Handles butShortRemove.Click
        Call TransferRow(lbShortUser, lbShortAll, "Low", False, 0)
    End Sub

    Private Sub butMediumAdd_Click(sender As System.Object, e As System.EventArgs) Handles butMediumAdd.Click
        Call TransferRow(lbMediumUser, lbMediumAll, "Med", True, 1)
    End Sub

    Private Sub butMediumRemove_Click(sender As System.Object, e As System.EventArgs) Handles butMediumRemove.Click
        Call TransferRow(lbMediumUser, lbMediumAll, "Med", False, 1)
    End Sub

    Private Sub butLongAdd_Click(sender As System.Object, e As System.EventArgs) Handles butLongAdd.Click
        Call TransferRow(lbLongUser, lbLongAll, "High", True, 2)
    End Sub

    Private Sub butLongRemove_Click(sender As System.Object, e As System.EventArgs) Handles butLongRemove.Click
        Call TransferRow(lbLongUser, lbLongAll, "High", False, 2)
    End Sub

    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        Call ORC_MDI_Pages.MDIChangePage("E3i4")
    End Sub
    'Pre-load data from XML, called at form loading
    Public Overrides Sub UpdateData()
        Try
            Dim xmlDoc As Xml.XmlDocument
            xmlDoc = SV.RecommendationXMLDoc

            'Get the list of all Recommendation References
            '   The data will be of the format:
            '       Rec Ref |   Description
            Dim refsList As Xml.XmlNode
            refsList = xmlDoc.SelectSingleNode("/Recommendations/QuestLists")
            If refsList Is Nothing Then
                Return
            End If

            Dim RecRefs As New Collection()

            'Get each user selected Recommendation
            '   If it is in the list add it
            '   Otherwise skip it

            If IsNothing(ActiveFile.SelectID) = False Then
                If ActiveFile.SelectID.Length > 0 Then

                    Dim RecRef As String
                    For iter1 As Integer = 0 To ActiveFile.SelectID.Length - 1
                        ' Index 0 of each inner array is skipped; entries start at 1.
                        For iter2 As Integer = 1 To ActiveFile.SelectID(iter1).Length - 1
                            'ignore the first section of the array
                            If ActiveFile.SelectID(iter1)(iter2) Is Nothing Then
                                Continue For
                            End If

                            'ignore any '' issues in array (index zero is ignored with 1 as the start point)
                            Dim varID As String = ActiveFile.SelectID(iter1)(iter2)
                            If varID = "" Then
                                Continue For
                            End If

                            'Get the QuestList path section of the Recommendation XML 
                            Dim refElement As Xml.XmlNode = refsList.SelectSingleNode(String.Format("QuestList[ID = '{0}']/Ref", varID))
                            If refElement IsNot Nothing Then
                                RecRef = refElement.InnerText
                                ' Duplicates are kept here; Sort_Locals drops repeats by
                                ' Recommendation text.
                                If RecRef <> "" Then
                                    'Rec ref contains recommendation reference strings from user selected Module Questions
                                    'Duplicate selections are allowed
                                    '   If a user choices a term, everything that would go with that selection is included
                                    '   Example: RecQ04
                                    '       RecQ04 also has a sub question that they may or may not have seen (RecQ14)
                                    '       RecQ04's recommendations include their options/sub question, so RecQ14s ID is needed
                                    RecRefs.Add(RecRef)
                                End If
                            End If
                        Next
                    Next
                End If
            End If


            ' Sort_Locals keeps GPGPayback > Lower and <= Upper, so the bands are (-1,3], (3,7]
            ' and (7,1000]: a payback of 0 or 3 is short, 4 to 7 medium, 8 long. A payback above
            ' 1000 appears in no band.
            Call SetupPayBack(ActiveFile.LowCode, 3, -1, RecRefs, lbShortUser, lbShortAll, 0)
            Call SetupPayBack(ActiveFile.MedCode, 7, 3, RecRefs, lbMediumUser, lbMediumAll, 1)
            Call SetupPayBack(ActiveFile.HighCode, 1000, 7, RecRefs, lbLongUser, lbLongAll, 2)


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Recommendations", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub SetupPayBack(ByVal code() As String, ByVal Upper As Integer, ByVal Lower As Integer, ByVal RecRefs As Collection,
                             ByVal lbUpper As ListBox, ByVal lbLower As ListBox, ByVal time As Integer)

        'Search for Recommendations with the Lower-Upper time range
        Dim selectSet As DataTable = Nothing
        ' Splits the band's recommendations into the saved selection (upper list, in the order of
        ' code, which is the order DataUpload saved) and everything else (lower list, shown sorted
        ' by payback then text). Codes with no matching row are skipped.
        selectSet = Sort_Locals(Upper, Lower, RecRefs)

        'Get those Recommendations whose terms match something the user has selected
        Dim transferSet As DataTable = NewRecTable("Upper")
        Dim lowerSet As DataTable = NewRecTable("Lower", True)

        Dim match As Boolean = False
        Dim row As DataRow = Nothing
        Try
            For iter = 0 To code.Length - 1
                ' Exit For leaves row pointing at the match, which the ImportRow below relies on.
                For Each row In selectSet.Rows
                    If row.Item("Ref").ToString = code(iter) Then
                        match = True
                        Exit For
                    End If
                Next
                If match Then
                    'A match is found: add that row to the transfer set
                    transferSet.ImportRow(row)
                End If
                match = False
            Next

            For Each row In selectSet.Rows
                'Add all other items to the other set
                For iter = 0 To code.Length - 1
                    If row.Item("Ref").ToString = code(iter) Then
                        match = True
                        Exit For
                    End If
                Next
                If Not match Then
                    'No match is found: add that row to the other set
                    lowerSet.ImportRow(row)
                End If
                match = False
            Next

            ' DataSource is cleared first because Items cannot be cleared while a list is bound.
            lbUpper.DataSource = Nothing
            lbLower.DataSource = Nothing
            lbUpper.Items.Clear()
            lbLower.Items.Clear()
            lbUpper.DataSource = transferSet
            lbUpper.DisplayMember = "Recommendation"
            lbLower.DataSource = lowerSet
            lbLower.DisplayMember = "Recommendation"

            'Don't let the upper list exist with more than the max entries
            Dim avoid As Integer = 0
            ' On load the Add button is only disabled here; when the band is under its limit the
            ' button keeps its designer state.
            If time = 0 Then
                'ShortTerm

                If lbUpper.Items.Count >= 15 Then
                    butShortAdd.Enabled = False
                    While (lbUpper.Items.Count > 15)
                        transferSet.Rows.RemoveAt(lbUpper.Items.Count - 1)
                    End While
                End If


            ElseIf time = 1 Then
                'MedTerm

                If lbUpper.Items.Count >= 10 Then
                    butMediumAdd.Enabled = False
                    While (lbUpper.Items.Count > 10)
                        transferSet.Rows.RemoveAt(lbUpper.Items.Count - 1)
                    End While
                End If

            Else
                'LongTerm

                If lbUpper.Items.Count >= 5 Then
                    butLongAdd.Enabled = False
                    While (lbUpper.Items.Count > 5)
                        transferSet.Rows.RemoveAt(lbUpper.Items.Count - 1)
                    End While
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub


    Public Function Sort_Locals(ByVal UpperBound As Integer, ByVal LowerBound As Integer, ByVal RecRefs As Collection) As DataTable
        Dim xmlDoc As Xml.XmlDocument
        xmlDoc = SV.RecommendationXMLDoc

        Dim row As DataRow


        Dim dset As New DataSet()

        'We basicially want a list of recommendations that have common properites with qustions the user has answered
        Dim dtbl As DataTable = NewRecTable(Nothing)

        'We need to search multiple documents and copy over some rows, so we can put up a list of things to pick from
        'Also, we need to remove duplicates - dictionary does that automatically
        'Basically, a list of recommendations that have a tag matching one of the user recommendations - determined by the loops
        Dim RecRefFnd As String
        Dim fndNode As Xml.XmlNode
        Dim fndNode2 As Xml.XmlNode
        ' Keyed by Recommendation text: the first Ref found for a text wins, and later rows with
        ' the same text stay detached and are discarded.
        Dim RecRecord As Dictionary(Of String, DataRow) = New Dictionary(Of String, DataRow)
        For Each RecRefFnd In RecRefs
            fndNode = xmlDoc.SelectSingleNode(String.Format("/Recommendations/RecLists/RecList[Ref = '{0}' and GPGPayback > {1} and GPGPayback <= {2}]", RecRefFnd, LowerBound, UpperBound))
            If Not fndNode Is Nothing Then

                row = dtbl.NewRow
                row("Ref") = RecRefFnd
                'Recommendation
                fndNode2 = fndNode.SelectSingleNode("Recommendation")
                If Not fndNode2 Is Nothing Then
                    row("Recommendation") = fndNode2.InnerText
                End If
                'GPG Payback
                fndNode2 = fndNode.SelectSingleNode("GPGPayback")
                If Not fndNode2 Is Nothing Then
                    ' The column is Integer, so the payback text has to convert to a whole number.
                    row("GPG Payback") = fndNode2.InnerText
                End If
                'Do this otherwise we get duplicates
                If Not RecRecord.ContainsKey(row.Item("Recommendation")) Then
                    RecRecord.Add(row.Item("Recommendation"), row)
                End If
            End If

        Next
        For Each row In RecRecord.Values
            dtbl.Rows.Add(row)
        Next

        Return dtbl
    End Function


    ''' <summary>
    ''' Column order matters: DataUpload reads Recommendation as item 0 and Ref as item 2.
    ''' SortPayBack is used for the lower lists; a bound list shows DefaultView order, so a list
    ''' index there is not a Rows index.
    ''' </summary>
    Private Function NewRecTable(ByVal strName As String, Optional ByVal SortPayBack As Boolean = False) As DataTable
        'Create a new DB table with default settings
        Dim resTable As DataTable

        If strName Is Nothing Then
            resTable = New DataTable()
        Else
            resTable = New DataTable(strName)
        End If

        resTable.Columns.Add("Recommendation", GetType(String))
        resTable.Columns.Add("GPG Payback", GetType(Integer))
        resTable.Columns.Add("Ref", GetType(String))

        'Auto sort by time
        If SortPayBack Then
            resTable.DefaultView.Sort = "GPG Payback, Recommendation"
        End If

        Return resTable
    End Function


    ''' <summary>
    ''' Rebuilds the saved selections from the upper lists in display order. The arrays are reset to
    ''' 15, 10 and 5 slots; each loop ends in the caught exception when a list holds fewer items,
    ''' leaving the remaining slots Nothing. Always returns False.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        'Clean the save lists
        Dim row As DataRowView = Nothing

        ActiveFile.LowRecs = New String(14) {}
        ActiveFile.MedRecs = New String(9) {}
        ActiveFile.HighRecs = New String(4) {}
        ActiveFile.LowCode = New String(14) {}
        ActiveFile.MedCode = New String(9) {}
        ActiveFile.HighCode = New String(4) {}


        'Reset the short, mid and long choices
        Try
            For iter As Integer = 0 To 14
                row = DirectCast(lbShortUser.Items.Item(iter), DataRowView)
                ActiveFile.LowRecs(iter) = row.Item(0).ToString
                ActiveFile.LowCode(iter) = row.Item(2).ToString
            Next
        Catch ex As Exception
            'None Selected
        End Try
        Try
            For iter As Integer = 0 To 9
                row = DirectCast(lbMediumUser.Items.Item(iter), DataRowView)
                ActiveFile.MedRecs(iter) = row.Item(0).ToString
                ActiveFile.MedCode(iter) = row.Item(2).ToString
            Next
        Catch ex As Exception
            'None Selected
        End Try
        Try
            For iter As Integer = 0 To 4
                row = DirectCast(lbLongUser.Items.Item(iter), DataRowView)
                ActiveFile.HighRecs(iter) = row.Item(0).ToString
                ActiveFile.HighCode(iter) = row.Item(2).ToString
            Next
        Catch ex As Exception
            'None Selected
        End Try

        Return False
    End Function

    ''' <summary>
    ''' DragStarted limits drops to drags begun in these lists; FromLower records the source side
    ''' and ToLower the target side, and Drop reads both.
    ''' </summary>
    Dim DragStarted As Boolean = False
    Dim FromLower As Boolean
    Dim ToLower As Boolean
    Dim DragSource As ListBox

    'This is where the drag from an upper listbox starts
    Private Sub UpperListBoxes_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lbMediumUser.MouseDown, lbLongUser.MouseDown, lbShortUser.MouseDown
        Dim senderListBox As ListBox
        senderListBox = CType(sender, ListBox)

        Dim index As Integer
        index = senderListBox.IndexFromPoint(e.Location)

        If index <> -1 Then
            FromLower = False
            DragStarted = True
            DragSource = senderListBox

            ' The item index travels as text; the drop handlers read it back with CInt.
            senderListBox.DoDragDrop(index.ToString, DragDropEffects.Move)
            DragStarted = False
        End If
    End Sub


    'This is where the drag from a lower listbox starts
    Private Sub LowerListBoxes_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lbMediumAll.MouseDown, lbLongAll.MouseDown, lbShortAll.MouseDown
        Dim senderListBox As ListBox
        senderListBox = CType(sender, ListBox)

        Dim index As Integer
        index = senderListBox.IndexFromPoint(e.Location)

        If index <> -1 Then
            FromLower = True
            DragStarted = True
            DragSource = senderListBox

            senderListBox.DoDragDrop(index.ToString, DragDropEffects.Move)
            DragStarted = False
        End If
    End Sub

    'The drop condition for the upper list boxes
    Private Sub UpperListBoxes_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lbMediumUser.DragOver, lbShortUser.DragOver, lbLongUser.DragOver
        ' Text dragged in from outside these lists is refused because DragStarted is False, and a
        ' row from another band because it did not start in this list or its Tag partner.
        If DragStarted And (DragSource Is sender Or DragSource Is sender.Tag) Then
            If e.Data.GetDataPresent(DataFormats.Text) Then
                e.Effect = DragDropEffects.Move
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    'The drop condition, disallow dropping an item from a lower listbox onto the same lower list box
    Private Sub LowerListBoxes_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles lbMediumAll.DragOver, lbShortAll.DragOver, lbLongAll.DragOver
        If DragStarted And DragSource Is sender.Tag Then
            If e.Data.GetDataPresent(DataFormats.Text) Then
                'Don't allow dropping an item from the bottom listbox onto the same bottom listbox
                If FromLower Then
                    e.Effect = DragDropEffects.None
                Else
                    e.Effect = DragDropEffects.Move
                End If
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub UpperListBoxes_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles lbMediumUser.DragDrop, lbShortUser.DragDrop, lbLongUser.DragDrop
        If Not DragStarted Then
            Return
        End If

        DragStarted = False

        'Don't let items get dropped in an upper list box if it's already full
        Dim senderListBox As ListBox
        senderListBox = CType(sender, ListBox)
        ' Only a drop from the lower list adds an item; reordering inside the upper list leaves
        ' the count unchanged, so it skips the full check.
        If FromLower Then
            Dim count As Integer = 0
            Const Assume As Boolean = True
            If Assume = (senderListBox.Name.ToLower.Contains("short")) Then
                count = 15
            ElseIf Assume = (senderListBox.Name.ToLower.Contains("medium")) Then
                count = 10
            ElseIf Assume = (senderListBox.Name.ToLower.Contains("long")) Then
                count = 5
            End If

            If senderListBox.Items.Count >= count Then
                MessageBox.Show(String.Format("This list may contain {0} items.  It is already full.", count),
                                "List Full", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        End If

        ToLower = False

        If e.Data.GetDataPresent(DataFormats.Text) Then

            Dim otherListBox As ListBox
            ' The source is taken to be this list's Tag partner, and the dragged index is read
            ' against that list.
            If FromLower = True Then
                otherListBox = DirectCast(senderListBox.Tag, ListBox)
            Else
                otherListBox = senderListBox
            End If

            Dim bAtEnd As Boolean = False
            ' e.X and e.Y are screen coordinates. Below the last item the drop appends (bAtEnd),
            ' above the first it goes to 0, and an empty list takes 0; any other miss leaves -1,
            ' which Drop ignores.
            Dim pt As Point = senderListBox.PointToClient(New Point(e.X, e.Y))
            Dim ix As Integer = senderListBox.IndexFromPoint(pt)
            If ix = -1 Then
                If senderListBox.Items.Count = 0 Then
                    ix = 0
                Else
                    Dim rct As Rectangle = senderListBox.GetItemRectangle(senderListBox.Items.Count - 1)
                    If pt.Y >= rct.Bottom Then
                        ix = senderListBox.Items.Count - 1
                        bAtEnd = True
                    Else
                        rct = senderListBox.GetItemRectangle(0)
                        If (pt.Y <= rct.Top) Then
                            ix = 0
                        End If
                    End If
                End If
            End If

            Call Drop(otherListBox, senderListBox, CInt(e.Data.GetData(DataFormats.Text)), ix, bAtEnd)


        End If
    End Sub

    'This is the drop target in the lower list box
    Private Sub LowerListBoxes_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles lbMediumAll.DragDrop, lbShortAll.DragDrop, lbLongAll.DragDrop
        If Not DragStarted Then
            Return
        End If

        DragStarted = False

        Dim senderListBox As ListBox
        senderListBox = CType(sender, ListBox)

        ToLower = True

        If e.Data.GetDataPresent(DataFormats.Text) Then
            If Not FromLower Then
                Dim otherListBox As ListBox
                otherListBox = DirectCast(senderListBox.Tag, ListBox)

                ' The drop point does not matter for a lower list; its sorted view places the row
                ' by payback.
                Call Drop(otherListBox, senderListBox, CInt(e.Data.GetData(DataFormats.Text)), senderListBox.IndexFromPoint(senderListBox.PointToClient(New Point(e.X, e.Y))))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves a row by copying its values into a new row of the drop table, because a DataRow can
    ''' belong to only one table. dix is an index into pickListBox's displayed items, so the row is
    ''' reached through its DataRowView.
    ''' </summary>
    Public Sub Drop(pickListBox As ListBox, dropListBox As ListBox, dix As Integer, ix As Integer, Optional ByVal bAtEnd As Boolean = False)
        Dim pickTable As DataTable = DirectCast(pickListBox.DataSource, DataTable)
        Dim pickItem As Object = pickListBox.Items(dix)
        Dim pickRow As DataRow = DirectCast(pickItem, DataRowView).Row
        Dim dropTable As DataTable = DirectCast(dropListBox.DataSource, DataTable)
        Dim newRow As DataRow = dropTable.NewRow()

        newRow("Ref") = pickRow.Item("Ref")
        newRow("Recommendation") = pickRow.Item("Recommendation")
        newRow("GPG Payback") = pickRow.Item("GPG Payback")

        If FromLower Then
            If ToLower Then

            Else
                If ix <> -1 Then


                    pickTable.Rows.Remove(pickRow)

                    If bAtEnd Then
                        dropTable.Rows.Add(newRow)
                        dropListBox.SelectedIndex = dropListBox.Items.Count - 1
                    Else
                        dropTable.Rows.InsertAt(newRow, ix)
                        dropListBox.SelectedIndex = ix
                    End If

                    ' SelectedIndex is now the new row's position, where an empty impact entry is
                    ' inserted.
                    Call Change_Carbon(dropListBox.SelectedIndex, dropListBox.Name, False)
                End If
            End If
        Else
            ' The impact entry is removed at the old position before the row leaves the table.
            If ToLower Then
                'Drop Short Term Item to lower list 'user select all or "all" 
                Call Change_Carbon(dix, pickListBox.Name, True)

                pickTable.Rows.Remove(pickRow)
                dropTable.Rows.Add(newRow)
            Else
                'Leave Short Term list 
                If ix <> -1 Then
                    ' Reordering within the upper list: the impact entry is removed at dix and
                    ' reinserted at ix with the same string, so the array follows the new order.
                    ' Both the table and the array are shortened before the insert, so ix means
                    ' the same position in each.
                    Dim RemoveStr As String = Change_Carbon(dix, pickListBox.Name, True)

                    pickTable.Rows.Remove(pickRow)

                    dropTable.Rows.InsertAt(newRow, ix)
                    dropListBox.SelectedIndex = ix

                    Call Change_Carbon(dropListBox.SelectedIndex, dropListBox.Name, False, RemoveStr)
                End If
            End If
        End If

        Call SetAddRemoveButtonStatus()

    End Sub

End Class
