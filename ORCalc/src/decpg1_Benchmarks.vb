' Runs the benchmark selection page. It builds a tree of benchmark categories from the CIP XML
' document, each with its option children, and the user selects options across at most five
' categories, then picks a main benchmark in a combo box. Every click goes through NodeClick,
' which rebuilds the active file's Benchmarks and BenchmarksNames arrays from the tree's selected
' nodes and decides page validity and the Next button. UpdateData replays the saved selection by
' calling NodeClick for each stored option, so it needs the tree that Load builds first.
' DataUpload writes the result back: it moves each category's consumption, date and area data to
' the slot its category now occupies, resets slots for new categories, and derives
' BuildingCategory, MainBenchmark and PropertyType. The oldBMarkStr snapshot, shared by NodeClick
' and DataUpload, is what separates a category that merely moved from one that is new.
Imports System.Xml
Imports CustContLib
Imports System.Windows.Forms
Imports System.Xml.XPath

Public Class decpg1_Benchmarks
    ''' <summary>
    ''' Raised through REvent only when validity changes, with "Benchmarks" as the page identifier.
    ''' </summary>
    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)
    ''' <summary>
    ''' Last validity reported through PageNowValid; REvent compares against it so repeated
    ''' identical states raise nothing.
    ''' </summary>
    Dim m_PageValid As Boolean = False
    ''' <summary>
    ''' Number of distinct categories written into Benchmarks during the current NodeClick rebuild;
    ''' it is also the next free index.
    ''' </summary>
    Dim l As Integer = 0
    Public oldBMarkStr As String = ""
    Public BMarkStr As String = ""
    ''' <summary>
    ''' Copy of the five Benchmarks slots made by UpdateData; DataUpload empties it and refills it
    ''' only for occupied slots.
    ''' </summary>
    Public tempBmks(4) As String
    ''' <summary>
    ''' Last non-empty combo selection. NodeClick restores it when the stored MainBenchmark is still
    ''' among the listed categories.
    ''' </summary>
    Dim CurrentMB As String = Nothing

    ''' <summary>
    ''' Forwards validity to listeners only on a change, then records it, so handlers run once per
    ''' transition.
    ''' </summary>
    Private Sub REvent(complete As Boolean)
        If complete <> m_PageValid Then
            RaiseEvent PageNowValid("Benchmarks", complete)
            m_PageValid = complete
        End If
    End Sub

    Public Sub decpg1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AddHandler PageNowValid, AddressOf LoadModule.ActiveFile.CheckForData

        LoadModule.ActiveFile.CheckCIPForBenchmarksOK(True)
        LoadModule.ActiveFile.Bmark_Count()

        If LoadModule.ActiveFile.Benchmark_count > 0 Then
            ' This is a snapshot of the categories at load time, and after each DataUpload, joined
            ' with "; ". NodeClick and DataUpload compare against it to spot new categories and to
            ' move existing data.
            oldBMarkStr = LoadModule.ActiveFile.Benchmarks(0)
            For i% = 1 To LoadModule.ActiveFile.Benchmark_count - 1
                oldBMarkStr = oldBMarkStr & "; " & LoadModule.ActiveFile.Benchmarks(i)
            Next
        End If

        ' The tree is filled only when empty, so a reload keeps the existing nodes and their
        ' selection state.
        If TreeView1.Nodes.Count = 0 Then
            Dim xmldoc As System.Xml.XmlDocument = LoadModule.SV.CIPXMLDoc
            Dim mgr As System.Xml.XmlNamespaceManager = XML_Functions.SetupNameSpaces(xmldoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
            Dim NodeList As XmlNodeList = xmldoc.SelectNodes("//CIP:Benchmark", mgr)

            Dim nav As XPathNavigator = xmldoc.CreateNavigator()
            ' Both expressions need the namespace manager via SetContext so the CIP prefix
            ' resolves, and exp1 doubles as the sort key for exp.
            Dim exp As XPathExpression = nav.Compile("//CIP:Benchmark")

            Dim exp1 As XPathExpression = nav.Compile("CIP:Name")

            exp1.SetContext(mgr)

            ' Categories are sorted by their Name text in ascending order before they are added,
            ' so tree order is alphabetical.
            exp.AddSort(exp1, XmlSortOrder.Ascending, XmlCaseOrder.None, String.Empty, XmlDataType.Text)

            exp.SetContext(mgr)
            Dim iterator As XPathNodeIterator = nav.Select(exp)

            Dim i As Integer
            Do While (iterator.MoveNext)
                ' Each category node's Name ends up as its benchmark name text; i follows the same
                ' position so the child loop below can reach the node just added.
                TreeView1.Nodes.Add(i, iterator.Current.SelectSingleNode(exp1).Value).Name = iterator.Current.SelectSingleNode(exp1).Value
                Dim nav2 As XPathNavigator = iterator.Current.CreateNavigator()

                Dim exp2 As XPathExpression = nav2.Compile("CIP:Options/CIP:Option")


                exp2.SetContext(mgr)

                ' Options within a category are sorted by their own text value.
                exp2.AddSort(".", XmlSortOrder.Ascending, XmlCaseOrder.None, String.Empty, XmlDataType.Text)

                Dim iterator2 As XPathNodeIterator = nav2.Select(exp2)

                Do While (iterator2.MoveNext)
                    ' Every option starts with the Name "Child". NodeClick keeps selection state
                    ' in node Names ("Child"/"Selected", "TopSelected"/"TopNotSelected") and finds
                    ' selections with Nodes.Find on them.
                    TreeView1.Nodes(i).Nodes.Add(iterator2.Current.Value).Name = "Child"
                Loop

                i = i + 1

            Loop

        End If
        ' Replays the saved selection onto the freshly built tree, then the validity check below
        ' runs on the rebuilt state.
        UpdateData()

        If CheckControls() Then
            REvent(True)
            Button_Next.Enabled = True
        Else
            REvent(False)
            Button_Next.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Expanding or collapsing sets bSkip so the MouseUp of that same click is not taken as a node
    ''' selection.
    ''' </summary>
    Private Sub TreeView1_AfterExpandOrCollapse(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCollapse, TreeView1.AfterExpand
        bSkip = True
    End Sub

    Private Sub TreeView1_MouseUp(sender As Object, e As MouseEventArgs) Handles TreeView1.MouseUp
        ' The MouseUp that follows an expand or collapse only clears the flag, so clicking a
        ' node's expand glyph never toggles it.
        If bSkip Then bSkip = False : Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' If the click hits no node, node is Nothing; NodeClick's Try catches the failure and
            ' only the page-state part after it runs.
            Dim node As TreeNode = TreeView1.GetNodeAt(e.X, e.Y)
            NodeClick(node)
        End If
    End Sub
    ''' <summary>
    ''' Toggles one tree node, then rebuilds Benchmarks (distinct category names) and
    ''' BenchmarksNames (each category's options joined with "::") from all nodes named "Selected".
    ''' It then refreshes the combo box, BMarkStr and page validity. UpdateData calls it once per
    ''' saved option to restore a selection.
    ''' </summary>
    Public Sub NodeClick(tn As TreeNode)
        Dim ITemList As String
        Dim TotalStars As Integer = 0

        Label11.Text = ""
        Label11.ForeColor = Color.Black

        Try
            ' Clicking a category header only clears it and all its options when it is currently
            ' selected; clicking an unselected header changes nothing here.
            If tn.Level = 0 Then
                If tn.Name = "TopSelected" Then
                    tn.Name = "TopNotSelected"
                    tn.ImageIndex = 2
                    tn.SelectedImageIndex = 2
                    For Each node As TreeNode In tn.Nodes
                        node.Name = "Child"
                        Label11.ForeColor = Color.Black
                        Label11.Text = ""
                        node.SelectedImageIndex = 1
                        node.ImageIndex = 1
                    Next
                End If

            ElseIf tn.Level = 1 Then

                ' All headers are first reset to unselected; the rebuild loop below marks again
                ' every header that still has a selected option.
                For Each mnode As TreeNode In TreeView1.Nodes
                    mnode.SelectedImageIndex = 2
                    mnode.ImageIndex = 2
                    mnode.Name = "TopNotSelected"
                Next

                Dim ch As TreeNode() = TreeView1.Nodes.Find("Selected", True)
                Dim topNode As New Collection
                ' Counts distinct categories among selected options, keyed by parent text.
                ' Example: options selected under Office and Retail, click an option under Hotel:
                ' the collection ends as {Office, Retail, Hotel}, so TotalStars is 3.
                For i% = 1 To ch.Length
                    ch(i - 1).Parent.ImageIndex = 2
                    ch(i - 1).ImageIndex = 1
                    ITemList = ch(i - 1).Parent.Text

                    If topNode.Contains(ITemList) Then
                    Else
                        topNode.Add(ch(i - 1).Parent, ITemList)
                    End If

                Next

                ITemList = tn.Parent.Text
                If topNode.Contains(ITemList) Then
                Else
                    topNode.Add(tn.Parent, ITemList)
                End If
                ' The count includes the clicked option's category, so it measures the state after
                ' the click would be accepted.
                TotalStars = topNode.Count


                ' An unselected option is accepted while this keeps five or fewer categories. A
                ' selected option is deselected whatever the count, and only a click that would
                ' make a sixth category shows the limit warning.
                If TotalStars <= 5 And tn.Name = "Child" Then
                    tn.Name = "Selected"
                    tn.SelectedImageIndex = 0
                ElseIf tn.Name = "Selected" Then
                    tn.Name = "Child"
                    Label11.ForeColor = Color.Black
                    Label11.Text = ""
                    tn.SelectedImageIndex = 1


                ElseIf TotalStars > 5 Then
                    Label11.ForeColor = Color.Red
                    Label11.Text = "You have selected the maximum number of benchmark categories / building types allowed by the software." + vbNewLine + "If the building under assessment requires additional benchmarks / building types to be specified, you should contact your accreditation" + vbNewLine + "body for guidance."
                End If


            End If
            ' This rebuild runs for header clicks and option clicks alike, so the file arrays
            ' always mirror the tree after a click.
            Dim ch1 As TreeNode() = TreeView1.Nodes.Find("Selected", True)
            l = 0
            ' ReDim without Preserve allocates fresh arrays of five empty slots, discarding the
            ' previous content.
            ReDim LoadModule.ActiveFile.Benchmarks(4)
            ReDim LoadModule.ActiveFile.BenchmarksNames(4)
            ComboBox1.Items.Clear()

            For i% = 1 To ch1.Length

                ' Image index 0 marks a selection, 1 an unselected option and 2 an unselected
                ' category, matching the Names set alongside.
                ch1(i - 1).Parent.SelectedImageIndex = 0
                ch1(i - 1).Parent.ImageIndex = 0
                ch1(i - 1).Parent.Name = "TopSelected"
                ch1(i - 1).ImageIndex = 0


                Dim add As Boolean = True


                ' Tests whether this option's category is already recorded, so a category appears
                ' once however many of its options are selected.
                For j% = 1 To LoadModule.ActiveFile.Benchmarks.Length
                    If ch1(i - 1).Parent.Text = LoadModule.ActiveFile.Benchmarks(j - 1) Then
                        add = False
                    End If
                Next
                If add Then
                    ' ReDim Preserve to index l makes Benchmarks exactly as long as the distinct
                    ' categories found so far; the first new category shrinks the five empty slots
                    ' to one.
                    ReDim Preserve LoadModule.ActiveFile.Benchmarks(l)
                    LoadModule.ActiveFile.Benchmarks(l) = ch1(i - 1).Parent.Text
                    ComboBox1.Items.Add(LoadModule.ActiveFile.Benchmarks(l))
                    l = l + 1

                End If

                ' Appends the option to its category's slot. Example: if Find returns A1, A2 under
                ' A and B1 under B, Benchmarks becomes {A, B} and BenchmarksNames {"A1::A2", "B1",
                ' Nothing, Nothing, Nothing}.
                For j% = 1 To LoadModule.ActiveFile.Benchmarks.Length
                    If ch1(i - 1).Parent.Text = LoadModule.ActiveFile.Benchmarks(j - 1) Then
                        Dim bm As String = ch1(i - 1).Text
                        If LoadModule.ActiveFile.BenchmarksNames(j - 1) = "" Then
                            LoadModule.ActiveFile.BenchmarksNames(j - 1) = bm
                        Else
                            LoadModule.ActiveFile.BenchmarksNames(j - 1) &= "::" & bm
                        End If
                    End If
                Next
            Next

            ' The combo list was refilled, so the selection is cleared here and chosen again
            ' below.
            ComboBox1.SelectedIndex = -1
        Catch ex As Exception
        End Try


        ' Count is refreshed from the rebuilt Benchmarks before BMarkStr and the checks below use
        ' it.
        LoadModule.ActiveFile.Bmark_Count()

        If LoadModule.ActiveFile.Benchmark_count > 0 Then
            BMarkStr = LoadModule.ActiveFile.Benchmarks(0)
            For i% = 1 To LoadModule.ActiveFile.Benchmark_count - 1
                BMarkStr = BMarkStr & "; " & LoadModule.ActiveFile.Benchmarks(i)
            Next
        Else
            BMarkStr = Nothing
        End If
        ' A category counts as new when it does not occur in the snapshot taken at load or at the
        ' last DataUpload.
        Dim NewBmarks As Boolean = False

        For i% = 0 To LoadModule.ActiveFile.Benchmark_count - 1
            ' InStr is a case-insensitive substring test on the "; "-joined snapshot; a nonzero
            ' position means the category is already known.
            If InStr(oldBMarkStr, LoadModule.ActiveFile.Benchmarks(i), CompareMethod.Text) Then Continue For
            NewBmarks = True
        Next
        Dim DisableNext As Boolean = False
        ' With a single category there is no choice, so it becomes the main benchmark; this raises
        ' SelectedIndexChanged, which records CurrentMB.
        If LoadModule.ActiveFile.Benchmark_count = 1 Then
            ComboBox1.SelectedIndex = 0

        Else
            ' The previous main choice is kept only if the stored MainBenchmark is still listed.
            ' Otherwise the combo is blanked and Next stays disabled until the user picks.
            Dim DiffBmarks As Boolean = True
            For i = 0 To ComboBox1.Items.Count - 1
                If ComboBox1.Items(i) = LoadModule.ActiveFile.MainBenchmark Then DiffBmarks = False
            Next
            If Not DiffBmarks Then
                ComboBox1.SelectedItem = CurrentMB

            Else
                ComboBox1.SelectedIndex = -1
                ComboBox1.SelectedText = ""
                DisableNext = True
            End If

        End If

        ' Pads Benchmarks back to five slots, because UpdateData and DataUpload read indices 0 to
        ' 4 directly.
        ReDim Preserve LoadModule.ActiveFile.Benchmarks(4)
        ' The page is valid only with no unsaved new categories and a main benchmark chosen.
        If NewBmarks = False AndAlso CheckControls() Then
            REvent(True)
            Button_Next.Enabled = True

        Else
            REvent(False)
            ' Only shown when the label is not already carrying the category-limit warning.
            If NewBmarks = True And (Label11.Text = "") Then
                Label11.Text = "New Benchmarks have been added."
            End If
            ' With new categories the page reports invalid, yet Next stays enabled unless the main
            ' choice was cleared above.
            If DisableNext = False Then
                Button_Next.Enabled = True
            Else
                Button_Next.Enabled = False
            End If

        End If

    End Sub
    ''' <summary>
    ''' True when at least one category is recorded and a main benchmark is selected.
    ''' </summary>
    Public Function CheckControls() As Boolean
        LoadModule.ActiveFile.Bmark_Count()

        Dim Check As Boolean = False
        If LoadModule.ActiveFile.Benchmark_count > 0 AndAlso ComboBox1.SelectedIndex > -1 Then Check = True

        Return Check
    End Function

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Changes to index -1, caused by the code clearing the combo, leave the Next button and
        ' CurrentMB untouched.
        If ComboBox1.SelectedIndex <> -1 Then
            If CheckControls() Then
                Button_Next.Enabled = True
            Else
                Button_Next.Enabled = False
            End If
        End If

        If ComboBox1.SelectedIndex <> -1 Then CurrentMB = ComboBox1.SelectedItem

    End Sub

    ''' <summary>
    ''' Moves the MDI container to the page identified by "E2i2".
    ''' </summary>
    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        ORC_MDI_Pages.MDIChangePage("E2i2")
    End Sub

    ''' <summary>
    ''' Set by expand/collapse, cleared by the next MouseUp and at the end of UpdateData.
    ''' </summary>
    Public bSkip As Boolean = False
    Public bClearingSelection As Boolean = False
    ''' <summary>
    ''' Restores the saved selection by finding each stored category's node, expanding it and
    ''' calling NodeClick on each stored option name. It then restores the main benchmark and copies
    ''' the five slots into tempBmks.
    ''' </summary>
    Public Overrides Sub UpdateData()
        Dim BMarkNameArr() As String
        Dim items As String
        Dim i%, j%
        ' Each NodeClick call ReDims Benchmarks and BenchmarksNames into new arrays, so these
        ' locals keep the stored selection intact while it is replayed.
        Dim bmarks() As String = LoadModule.ActiveFile.Benchmarks
        Dim bmarksNames() As String = LoadModule.ActiveFile.BenchmarksNames


        For i = 0 To TreeView1.Nodes.Count - 1
            TreeView1.Nodes(i).ImageIndex = 2
            TreeView1.Nodes(i).SelectedImageIndex = 2
        Next

        ' Guarantees five slots so the reads of indices 0 to 4 at the end succeed even when no
        ' option is replayed.
        ReDim Preserve LoadModule.ActiveFile.Benchmarks(4)
        For j = 0 To 4
            For i = 0 To TreeView1.Nodes.Count - 1
                If TreeView1.Nodes(i).Text = bmarks(j) Then
                    ' Expanding raises AfterExpand, which sets bSkip; it is cleared at the end of
                    ' this method.
                    TreeView1.Nodes(i).Expand()

                    items = bmarksNames(j)
                    BMarkNameArr = Split(items, "::")

                    ' BenchmarksNames holds each category's options joined with "::", so the split
                    ' gives the option texts to match against child nodes.
                    For k = 0 To UBound(BMarkNameArr)
                        For m = 0 To TreeView1.Nodes(i).Nodes.Count - 1
                            If TreeView1.Nodes(i).Nodes(m).Text = BMarkNameArr(k) Then
                                ' Each replayed click turns an unselected "Child" node into
                                ' "Selected" and rebuilds the file arrays from the whole tree.
                                NodeClick(TreeView1.Nodes(i).Nodes(m))

                            End If
                        Next
                    Next
                End If
            Next
        Next

        ' NodeClick clears or changes the combo selection during replay, so the stored main
        ' benchmark is set only afterwards.
        ComboBox1.SelectedItem = LoadModule.ActiveFile.MainBenchmark
        tempBmks(0) = LoadModule.ActiveFile.Benchmarks(0)
        tempBmks(1) = LoadModule.ActiveFile.Benchmarks(1)
        tempBmks(2) = LoadModule.ActiveFile.Benchmarks(2)
        tempBmks(3) = LoadModule.ActiveFile.Benchmarks(3)
        tempBmks(4) = LoadModule.ActiveFile.Benchmarks(4)
        bSkip = False
    End Sub

    ''' <summary>
    ''' Rearranges per-category data to follow the new category order. Slot k keeps its data when
    ''' its category is unchanged, takes the data of the old slot holding the same category when it
    ''' moved, and is reset otherwise. It then updates the snapshot and the derived category and
    ''' property fields.
    ''' </summary>
    Public Overrides Function DataUpload(Optional IsSave As Boolean = False) As Boolean
        Dim NumberOfSpaces As Integer = 0
        Dim bmarkArr() As String
        Dim tmpEnterdBMarks As String
        Dim oldBMarksArr() As String

        ' BMarkStr starts as "", and VB's = treats "" and Nothing as equal, so this returns when
        ' no category is selected and also when NodeClick has not run since load.
        If BMarkStr = Nothing Then
            Return False
        End If

        bmarkArr = Split(BMarkStr, "; ")


        ''Clears any benchmarks that have been removed 

        Dim NewBmarks As Boolean = False


        For i = 0 To bmarkArr.Length - 1
            If InStr(oldBMarkStr, bmarkArr(i), CompareMethod.Text) Then Continue For
            NewBmarks = True
        Next

        If Not NewBmarks Then
            LoadModule.ActiveFile.Bmark_Count()
            NumberOfSpaces = 5 - LoadModule.ActiveFile.Benchmark_count
        Else
            NumberOfSpaces = 5
        End If

        ' These locals keep the current arrays. The six per-slot arrays are reallocated by ReDim
        ' below, and the Sp arrays are replaced whole per slot, so the old values stay readable
        ' here while slots are reassigned.
        Dim tmpSP1Consumption() As Decimal? = LoadModule.ActiveFile.Sp1Consumption
        Dim tmpSP1StartDate() As Date? = LoadModule.ActiveFile.Sp1StartDate
        Dim tmpSP1EndDate() As Date? = LoadModule.ActiveFile.Sp1EndDate
        Dim tmpSP1Estimate() As Integer = LoadModule.ActiveFile.Sp1Estimate
        Dim tmpSP2Consumption() As Decimal? = LoadModule.ActiveFile.Sp2Consumption
        Dim tmpSP2StartDate() As Date? = LoadModule.ActiveFile.Sp2StartDate
        Dim tmpSP2EndDate() As Date? = LoadModule.ActiveFile.Sp2EndDate
        Dim tmpSP2Estimate() As Integer = LoadModule.ActiveFile.Sp2Estimate
        Dim tmpSP3Consumption() As Decimal? = LoadModule.ActiveFile.Sp3Consumption
        Dim tmpSP3StartDate() As Date? = LoadModule.ActiveFile.Sp3StartDate
        Dim tmpSP3EndDate() As Date? = LoadModule.ActiveFile.Sp3EndDate
        Dim tmpSP3Estimate() As Integer = LoadModule.ActiveFile.Sp3Estimate
        Dim tmpSP4Consumption() As Decimal? = LoadModule.ActiveFile.Sp4Consumption
        Dim tmpSP4StartDate() As Date? = LoadModule.ActiveFile.Sp4StartDate
        Dim tmpSP4EndDate() As Date? = LoadModule.ActiveFile.Sp4EndDate
        Dim tmpSP4Estimate() As Integer = LoadModule.ActiveFile.Sp4Estimate
        Dim tmpSP5Consumption() As Decimal? = LoadModule.ActiveFile.Sp5Consumption
        Dim tmpSP5StartDate() As Date? = LoadModule.ActiveFile.Sp5StartDate
        Dim tmpSP5EndDate() As Date? = LoadModule.ActiveFile.Sp5EndDate
        Dim tmpSP5Estimate() As Integer = LoadModule.ActiveFile.Sp5Estimate
        Dim tmpAreaMetric() As String = LoadModule.ActiveFile.AreaMetric
        Dim tmpAreaBmK() As Decimal? = LoadModule.ActiveFile.BenchmarksFloorArea
        Dim tmpAreaSp() As Decimal? = LoadModule.ActiveFile.SpecialsFloorArea
        Dim tmpTUFA() As Decimal? = LoadModule.ActiveFile.BenchmarksTUFA
        Dim tmpOcc() As String = LoadModule.ActiveFile.OccupancyLevel
        Dim tmpTotalEquiv() As Decimal? = LoadModule.ActiveFile.TotalEquivalent


        ReDim LoadModule.ActiveFile.AreaMetric(4)
        ReDim LoadModule.ActiveFile.BenchmarksFloorArea(4)
        ReDim LoadModule.ActiveFile.SpecialsFloorArea(4)
        ReDim LoadModule.ActiveFile.BenchmarksTUFA(4)
        ReDim LoadModule.ActiveFile.OccupancyLevel(4)
        ReDim LoadModule.ActiveFile.TotalEquivalent(4)


        tmpEnterdBMarks = BMarkStr

        bmarkArr = Split(tmpEnterdBMarks, "; ")
        oldBMarksArr = Split(oldBMarkStr, "; ")

        ' Example: old "Office; Retail", new "Retail; Hotel". At k=0 Retail is found at old n=1,
        ' so Sp2 data moves to Sp1. At k=1 Hotel is not in the old list, so Sp2 is reset. Slots 2
        ' to 4 lie beyond the new list and are reset.
        For k% = 0 To 4


            ' Same category at the same position: its data stays in slot k.
            If k <= bmarkArr.Length - 1 AndAlso k <= oldBMarksArr.Length - 1 AndAlso bmarkArr(k) = oldBMarksArr(k) Then
                Select Case k
                    Case 0
                        LoadModule.ActiveFile.Sp1Consumption = tmpSP1Consumption
                        LoadModule.ActiveFile.Sp1StartDate = tmpSP1StartDate
                        LoadModule.ActiveFile.Sp1EndDate = tmpSP1EndDate
                        LoadModule.ActiveFile.Sp1Estimate = tmpSP1Estimate
                    Case 1
                        LoadModule.ActiveFile.Sp2Consumption = tmpSP2Consumption
                        LoadModule.ActiveFile.Sp2StartDate = tmpSP2StartDate
                        LoadModule.ActiveFile.Sp2EndDate = tmpSP2EndDate
                        LoadModule.ActiveFile.Sp2Estimate = tmpSP2Estimate
                    Case 2
                        LoadModule.ActiveFile.Sp3Consumption = tmpSP3Consumption
                        LoadModule.ActiveFile.Sp3StartDate = tmpSP3StartDate
                        LoadModule.ActiveFile.Sp3EndDate = tmpSP3EndDate
                        LoadModule.ActiveFile.Sp3Estimate = tmpSP3Estimate
                    Case 3
                        LoadModule.ActiveFile.Sp4Consumption = tmpSP4Consumption
                        LoadModule.ActiveFile.Sp4StartDate = tmpSP4StartDate
                        LoadModule.ActiveFile.Sp4EndDate = tmpSP4EndDate
                        LoadModule.ActiveFile.Sp4Estimate = tmpSP4Estimate
                    Case 4
                        LoadModule.ActiveFile.Sp5Consumption = tmpSP5Consumption
                        LoadModule.ActiveFile.Sp5StartDate = tmpSP5StartDate
                        LoadModule.ActiveFile.Sp5EndDate = tmpSP5EndDate
                        LoadModule.ActiveFile.Sp5Estimate = tmpSP5Estimate
                End Select

                LoadModule.ActiveFile.AreaMetric(k) = tmpAreaMetric(k)
                LoadModule.ActiveFile.BenchmarksFloorArea(k) = tmpAreaBmK(k)
                LoadModule.ActiveFile.SpecialsFloorArea(k) = tmpAreaSp(k)
                LoadModule.ActiveFile.BenchmarksTUFA(k) = tmpTUFA(k)
                LoadModule.ActiveFile.OccupancyLevel(k) = tmpOcc(k)
                LoadModule.ActiveFile.TotalEquivalent(k) = tmpTotalEquiv(k)

            Else
                ' 100 serves as a not-found marker; it is replaced only when the category at k
                ' appears in the old list.
                Dim n As Integer = 100

                For i = 0 To oldBMarksArr.Length - 1
                    ' Slots beyond the new list never match, so they fall through to the reset
                    ' branch.
                    If k > (bmarkArr.Length - 1) Then Continue For
                    If bmarkArr(k) = oldBMarksArr(i) Then n = i
                Next

                If n <> 100 Then

                    Dim tempSP1Consumption() As Decimal? = Nothing
                    Dim tempSP1StartDate() As Date? = Nothing
                    Dim tempSP1EndDate() As Date? = Nothing
                    Dim tempSP1Estimate() As Integer = Nothing

                    ' Picks the four Sp arrays of old slot n, where the category used to live.
                    Select Case n
                        Case 0
                            tempSP1Consumption = tmpSP1Consumption
                            tempSP1StartDate = tmpSP1StartDate
                            tempSP1EndDate = tmpSP1EndDate
                            tempSP1Estimate = tmpSP1Estimate

                        Case 1
                            tempSP1Consumption = tmpSP2Consumption
                            tempSP1StartDate = tmpSP2StartDate
                            tempSP1EndDate = tmpSP2EndDate
                            tempSP1Estimate = tmpSP2Estimate
                        Case 2
                            tempSP1Consumption = tmpSP3Consumption
                            tempSP1StartDate = tmpSP3StartDate
                            tempSP1EndDate = tmpSP3EndDate
                            tempSP1Estimate = tmpSP3Estimate
                        Case 3
                            tempSP1Consumption = tmpSP4Consumption
                            tempSP1StartDate = tmpSP4StartDate
                            tempSP1EndDate = tmpSP4EndDate
                            tempSP1Estimate = tmpSP4Estimate
                        Case 4
                            tempSP1Consumption = tmpSP5Consumption
                            tempSP1StartDate = tmpSP5StartDate
                            tempSP1EndDate = tmpSP5EndDate
                            tempSP1Estimate = tmpSP5Estimate

                    End Select


                    ' Installs the picked arrays in slot k's Sp fields; the per-slot values follow
                    ' from index n.
                    Select Case k
                        Case 0
                            LoadModule.ActiveFile.Sp1Consumption = tempSP1Consumption
                            LoadModule.ActiveFile.Sp1StartDate = tempSP1StartDate
                            LoadModule.ActiveFile.Sp1EndDate = tempSP1EndDate
                            LoadModule.ActiveFile.Sp1Estimate = tempSP1Estimate
                        Case 1
                            LoadModule.ActiveFile.Sp2Consumption = tempSP1Consumption
                            LoadModule.ActiveFile.Sp2StartDate = tempSP1StartDate
                            LoadModule.ActiveFile.Sp2EndDate = tempSP1EndDate
                            LoadModule.ActiveFile.Sp2Estimate = tempSP1Estimate
                        Case 2
                            LoadModule.ActiveFile.Sp3Consumption = tempSP1Consumption
                            LoadModule.ActiveFile.Sp3StartDate = tempSP1StartDate
                            LoadModule.ActiveFile.Sp3EndDate = tempSP1EndDate
                            LoadModule.ActiveFile.Sp3Estimate = tempSP1Estimate
                        Case 3
                            LoadModule.ActiveFile.Sp4Consumption = tempSP1Consumption
                            LoadModule.ActiveFile.Sp4StartDate = tempSP1StartDate
                            LoadModule.ActiveFile.Sp4EndDate = tempSP1EndDate
                            LoadModule.ActiveFile.Sp4Estimate = tempSP1Estimate
                        Case 4
                            LoadModule.ActiveFile.Sp5Consumption = tempSP1Consumption
                            LoadModule.ActiveFile.Sp5StartDate = tempSP1StartDate
                            LoadModule.ActiveFile.Sp5EndDate = tempSP1EndDate
                            LoadModule.ActiveFile.Sp5Estimate = tempSP1Estimate

                    End Select
                    LoadModule.ActiveFile.AreaMetric(k) = tmpAreaMetric(n)
                    LoadModule.ActiveFile.BenchmarksFloorArea(k) = tmpAreaBmK(n)
                    LoadModule.ActiveFile.SpecialsFloorArea(k) = tmpAreaSp(n)
                    LoadModule.ActiveFile.BenchmarksTUFA(k) = tmpTUFA(n)
                    LoadModule.ActiveFile.OccupancyLevel(k) = tmpOcc(n)
                    LoadModule.ActiveFile.TotalEquivalent(k) = tmpTotalEquiv(n)
                Else
                    ' A new category or an unused slot gets fresh twelve-entry arrays (indices 0
                    ' to 11) and empty per-slot values.
                    Select Case k
                        Case 0
                            LoadModule.ActiveFile.Sp1Consumption = New Decimal?(11) {}
                            LoadModule.ActiveFile.Sp1StartDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp1EndDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp1Estimate = New Integer(11) {}
                        Case 1
                            LoadModule.ActiveFile.Sp2Consumption = New Decimal?(11) {}
                            LoadModule.ActiveFile.Sp2StartDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp2EndDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp2Estimate = New Integer(11) {}
                        Case 2
                            LoadModule.ActiveFile.Sp3Consumption = New Decimal?(11) {}
                            LoadModule.ActiveFile.Sp3StartDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp3EndDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp3Estimate = New Integer(11) {}
                        Case 3
                            LoadModule.ActiveFile.Sp4Consumption = New Decimal?(11) {}
                            LoadModule.ActiveFile.Sp4StartDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp4EndDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp4Estimate = New Integer(11) {}
                        Case 4
                            LoadModule.ActiveFile.Sp5Consumption = New Decimal?(11) {}
                            LoadModule.ActiveFile.Sp5StartDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp5EndDate = New Date?(11) {}
                            LoadModule.ActiveFile.Sp5Estimate = New Integer(11) {}

                    End Select
                    LoadModule.ActiveFile.AreaMetric(k) = Nothing
                    LoadModule.ActiveFile.BenchmarksFloorArea(k) = Nothing
                    LoadModule.ActiveFile.SpecialsFloorArea(k) = Nothing
                    LoadModule.ActiveFile.BenchmarksTUFA(k) = Nothing
                    LoadModule.ActiveFile.OccupancyLevel(k) = Nothing
                    LoadModule.ActiveFile.TotalEquivalent(k) = Nothing
                End If
            End If
        Next


        ' The snapshot now matches the uploaded selection, so later NodeClick calls no longer
        ' report these categories as new.
        oldBMarkStr = tmpEnterdBMarks

        Dim BuildCat(4) As String
        ' tempBmks is emptied, then regrown so that its index i matches Benchmarks slot i for each
        ' occupied slot.
        ReDim tempBmks(-1)

        For i = 0 To 4
            If LoadModule.ActiveFile.Benchmarks(i) = Nothing Then Continue For
            ReDim Preserve tempBmks(i)

            tempBmks(i) = LoadModule.ActiveFile.Benchmarks(i)
            Dim xmldoc As System.Xml.XmlDocument = LoadModule.SV.CIPXMLDoc
            Dim mgr As System.Xml.XmlNamespaceManager = XML_Functions.SetupNameSpaces(xmldoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")

            ' Looks up the Category text of the Benchmark whose Name equals the selected category.
            BuildCat(i) = XML_Functions.getNodeText("//CIP:Benchmarks/CIP:Benchmark[CIP:Name='" & LoadModule.ActiveFile.Benchmarks(i) & "']/CIP:Category", xmldoc, mgr)

        Next

        ' Cleared first; it stays Nothing when no slot yields a category.
        LoadModule.ActiveFile.BuildingCategory = Nothing

        For i = 0 To 4
            ' Categories are joined each followed by "; ", leaving a trailing separator:
            ' categories X and Y give "X; Y; ".
            If Not IsNothing(BuildCat(i)) Then LoadModule.ActiveFile.BuildingCategory = LoadModule.ActiveFile.BuildingCategory & BuildCat(i) & "; "
        Next
        ' Main benchmark is taken from the combo; with nothing selected it becomes Nothing.
        LoadModule.ActiveFile.MainBenchmark = ComboBox1.SelectedItem

        ' PropertyType joins the occupied slots with "; " and no trailing separator, skipping
        ' empty slots.
        LoadModule.ActiveFile.PropertyType = LoadModule.ActiveFile.Benchmarks(0)
        For i = 1 To 4
            If LoadModule.ActiveFile.Benchmarks(i) <> Nothing Then LoadModule.ActiveFile.PropertyType = LoadModule.ActiveFile.PropertyType & "; " & LoadModule.ActiveFile.Benchmarks(i)
        Next
    End Function


End Class
