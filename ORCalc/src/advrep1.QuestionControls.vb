' Builds the question controls for each tab of the form from the recommendations XML, then checks
' and saves the answers given in them. SetupTabPage gets a section's distinct question numbers
' and, for each one, adds a TableLayoutPanel to the page's FlowLayoutPanel holding a label and
' either a drop-down from Set_Combobox or a checked list box from Set_Listbox. The control arrays
' NewARddl, NewARlb, NewARlbl and NewARtlp, and the CompStr list, are form-level state that setup
' fills and ChkCtl reads. ChkCtl walks the same tab, flow panel and table panel hierarchy, so it
' depends on the Name and Tag values given here. It builds the incomplete and compulsory messages
' and, when saving, rebuilds LoadModule.ActiveFile.SelectID.
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D
Imports System.Xml
Imports System.Xml.XPath

Partial Public Class advrep1
    Inherits MyForm

#Region "Form Controls"
    Sub SetupTabPage(ByVal tp As TabPage, ByVal SectionRef As String) ' 101A new sub created to simplify and speed up Sub SetupForm()
        Dim QNum As String ' 101A
        Dim x As Integer
        Dim y As Integer ' 101A
        Dim N As Integer

        Dim ds As New DataSet ' 101A
        Dim ldbl As Boolean = False

        Dim FLP As FlowLayoutPanel = Nothing 'cFP 101A

        'cFP 101A
        For Each c As Control In tp.Controls
            If TypeOf c Is FlowLayoutPanel Then
                FLP = c
                Exit For
            End If
        Next
        'cFP 101A

        Dim xmlDoc As XmlDocument = LoadModule.SV.RecommendationXMLDoc
        Dim XPath As XPathNavigator = xmlDoc.CreateNavigator()
        ' Selects the QuestNum of each QuestList in this section whose number does not already
        ' appear in an earlier QuestList of the same section. A question has one QuestList per
        ' answer, so this yields each question number once.
        Dim NumPath As XPathExpression = XPathExpression.Compile("/Recommendations/QuestLists/QuestList[SectionRef='" & SectionRef & "' and not(QuestNum=preceding-sibling::QuestList[SectionRef='" & SectionRef & "']/QuestNum)]/QuestNum") 'SectionRef
        ' The numeric sort places "10" after "9" and not after "1".
        NumPath.AddSort("text()", XmlSortOrder.Ascending, XmlCaseOrder.None, "", XmlDataType.Number) ' 101A

        Dim returnObj As XPathNodeIterator = XPath.Select(NumPath)
        Dim NNodeList As New List(Of XmlNode)

        While returnObj.MoveNext()
            ' Only results backed by an XmlNode are kept, so the nodes can be queried again with
            ' SelectSingleNode and getNodes.
            If TypeOf returnObj.Current Is IHasXmlNode Then ' 101A added
                Dim ihXmlNode As IHasXmlNode = returnObj.Current
                NNodeList.Add(ihXmlNode.GetNode())
            End If ' 101A added
        End While

        y = NNodeList.Count
        ' The arrays are sized to this page's question count. Indices 1 to y are filled and index
        ' 0 stays unused, and a call for another page reuses the same indices.
        ReDim Preserve NewARddl(y)
        ReDim Preserve NewARlb(y)
        ReDim Preserve NewARlbl(y)
        ReDim Preserve NewARtlp(y)
        ReDim Preserve NewARctl(y)

        For N = 1 To y
            QNum = NNodeList.Item(N - 1).InnerText ' "04"
            Dim cNode As XmlNode = xmlDoc.SelectSingleNode("/Recommendations")
            ' Gets every QuestList row for this question, one per answer option. The whole list is
            ' passed to the combobox or list box builder.
            Dim QNode As XmlNodeList = getNodes("/Recommendations/QuestLists/QuestList[SectionRef='" & SectionRef & "' and QuestNum='" & QNum & "']", cNode, Nothing)
            ' Math.Min(1, Count) makes the body run once when rows exist and not at all when there
            ' are none. The first row alone supplies the question text, ID, Goto and CheckList.
            For x = 1 To (Math.Min(1, QNode.Count)) ' 101A
                Dim nnode As XmlNode = QNode.Item(x - 1)
                Dim xnode As XmlNode = nnode.SelectSingleNode("Question")
                NewARlbl(N) = New Label

                With NewARlbl(N)
                    .Name = "label" & N.ToString
                    ' The label number is the position N, while the control Tag uses QNum. If
                    ' QuestNum "04" is the third question, the label shows "3." but ChkCtl
                    ' messages say "Q.04".
                    .Text = N & ". " & xnode.InnerText
                    .AutoSize = True
                    .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
                    .MaximumSize = New System.Drawing.Size(680, 1000)
                End With

                NewARtlp(N) = New TableLayoutPanel
                With NewARtlp(N)
                    .Name = "TLP" & N.ToString
                    .Margin = New Padding(3, 3, 3, 10)
                    .AutoSize = True
                    .MaximumSize = New System.Drawing.Size(718, 1000)
                    ' Once an earlier question on this page has a non-empty Goto, this panel and
                    ' every later one are created disabled. The panel with the Goto stays enabled,
                    ' because the flag is set only after its own panel is built.
                    If ldbl Then .Enabled = False
                End With

                ' The panel goes into the flow panel before any drop-down is added. This is needed
                ' because the Parent chain read below must reach the TabPage.
                FLP.Controls.Add(NewARtlp(N))
                NewARtlp(N).Controls.Add(NewARlbl(N))

                xnode = nnode.SelectSingleNode("Goto")
                If Not xnode Is Nothing Then
                    If xnode.InnerText.Trim <> "" Then
                        ldbl = True
                    End If
                End If

                xnode = nnode.SelectSingleNode("ID")
                Dim QID As String = xnode.InnerText

                xnode = nnode.SelectSingleNode("CheckList")
                Dim CHK As String = ""
                If Not xnode Is Nothing Then
                    CHK = xnode.InnerText
                End If ' 104A

                ' An empty CheckList, "Ans" or "No" gives a single-choice drop-down. Any other
                ' value gives a checked list box.
                If CHK = "" Or CHK = "Ans" Or CHK = "No" Then ' 104A
                    ' Set_Combobox creates the ComboBox and stores it through ByRef straight into
                    ' the array slot.
                    Set_Combobox(NewARddl(N), QNode, QNum, QID) 'SectionRef
                    NewARtlp(N).Controls.Add(NewARddl(N))
                    NewARddl(N).Width = 680
                    Dim g As Graphics = NewARddl(N).CreateGraphics()
                    g.Dispose()
                    Dim Font As Font = NewARddl(N).Font
                    ' No answer starts selected, and ChkCtl treats index -1 as unanswered.
                    NewARddl(N).SelectedIndex = -1

                    If CHK = "No" Then '107A
                        ReDim Preserve CompStr(CompStr.Length)
                        ' Parent.Parent.Parent goes from the ComboBox to the table panel, then the
                        ' flow panel, then the TabPage, whose Tag holds the tab letter.
                        Dim TabName As String = CType(NewARddl(N).Parent.Parent.Parent.Tag, String)
                        ' The Tag "ddl04" split on "l" gives "dd" and "04". On tab "B" the
                        ' compulsory entry becomes "B04", the same key ChkCtl rebuilds for
                        ' comparison.
                        Dim lbNo As String = Split(CType(NewARddl(N).Tag, String), "l")(1)
                        CompStr(CompStr.Length - 1) = TabName & lbNo
                    Else
                        '107A Here we must add the SelectedIndexChanged event for the Combobox.
                        AddHandler NewARddl(N).SelectedIndexChanged, AddressOf Skip_Questions
                    End If ' 107A
                    ' The LostFocus handler is attached to every drop-down, compulsory or not.
                    AddHandler NewARddl(N).LostFocus, AddressOf LoseFocus '108A
                Else
                    Dim ValueWidth As Single = 0
                    ' Set_Listbox returns through ValueWidth the widest Answer text measured in
                    ' the list box font.
                    Set_Listbox(NewARlb(N), QNode, QNum, QID, ValueWidth) 'SectionRef
                    NewARtlp(N).Controls.Add(NewARlb(N))
                    NewARlb(N).Width = 680
                    ' This height is always replaced by one of the two branches below.
                    NewARlb(N).Height = (NewARlb(N).Items.Count + 1) * NewARlb(N).ItemHeight + 1 ' Multiply by the standard height
                    If ValueWidth < 680 Then
                        ' With 5 items that all fit, the height is 5*16+1 = 81.
                        NewARlb(N).Height = (NewARlb(N).Items.Count * 16) + 1
                    Else
                        ' With 5 items and an over-wide answer, the height is 5*15+35 = 110, which
                        ' leaves room for the horizontal scroll bar. The scroll extent is the
                        ' widest text plus 20.
                        NewARlb(N).Height = (NewARlb(N).Items.Count * 15) + 35
                        'For Horizontal Scroll Bar
                        NewARlb(N).HorizontalScrollbar = True
                        NewARlb(N).HorizontalExtent = ValueWidth + 20
                    End If
                    AddHandler NewARlb(N).SelectedIndexChanged, AddressOf Skip_Questions
                End If

            Next x 'QuestxNode

        Next N 'QNum

    End Sub

#End Region

#Region "Control Functions"

    ''' <summary>
    ''' Appends an "Incomplete" line to tStr for each required unanswered question, and a
    ''' "Compulsory" line to tStr2 for each compulsory question left unanswered or answered "Don't
    ''' know". When bSave is set, it also rebuilds SelectID from the current answers. It always
    ''' returns Nothing, so results come back only through the ByRef strings and SelectID.
    ''' </summary>
    Public Overloads Function ChkCtl(ByRef tStr As String, ByRef tStr2 As String, ByVal bSave As Boolean)
        Dim ctl As Control

        If bSave Then
            ' SelectID is reset to four two-element entries. Slots 0 to 3 are reserved for the
            ' four fixed background drop-downs, and a slot keeps Nothing values if its question is
            ' unanswered.
            LoadModule.ActiveFile.SelectID = {}
            ReDim Preserve LoadModule.ActiveFile.SelectID(3)
            ReDim LoadModule.ActiveFile.SelectID(0)(1)
            ReDim LoadModule.ActiveFile.SelectID(1)(1)
            ReDim LoadModule.ActiveFile.SelectID(2)(1)
            ReDim LoadModule.ActiveFile.SelectID(3)(1)
        End If

        ' This single-line If reports the question as both incomplete and compulsory when
        ' unanswered. Otherwise, when saving, it stores the fixed name and an ID built from the
        ' index: index 2 gives "0001-003".
        If (ComboBox1.SelectedIndex = -1) Then tStr = tStr & "Incomplete: Background Information, Q.1" & vbCrLf : tStr2 &= "Compulsory: Background Information, Q.1" & vbCrLf Else If bSave Then LoadModule.ActiveFile.SelectID(0)(0) = "0001-000" : LoadModule.ActiveFile.SelectID(0)(1) = "0001-00" & (ComboBox1.SelectedIndex + 1).ToString
        If (ComboBox2.SelectedIndex = -1) Then tStr = tStr & "Incomplete: Background Information, Q.2" & vbCrLf : tStr2 &= "Compulsory: Background Information, Q.2" & vbCrLf Else If bSave Then LoadModule.ActiveFile.SelectID(1)(0) = "0002-000" : LoadModule.ActiveFile.SelectID(1)(1) = "0002-00" & (ComboBox2.SelectedIndex + 1).ToString
        If (ComboBox3.SelectedIndex = -1) Then tStr = tStr & "Incomplete: Background Information, Q.3" & vbCrLf : tStr2 &= "Compulsory: Background Information, Q.3" & vbCrLf Else If bSave Then LoadModule.ActiveFile.SelectID(2)(0) = "0003-000" : LoadModule.ActiveFile.SelectID(2)(1) = "0003-00" & (ComboBox3.SelectedIndex + 1).ToString
        If (ComboBox4.SelectedIndex = -1) Then tStr = tStr & "Incomplete: Background Information, Q.4" & vbCrLf : tStr2 &= "Compulsory: Background Information, Q.4" & vbCrLf Else If bSave Then LoadModule.ActiveFile.SelectID(3)(0) = "0004-000" : LoadModule.ActiveFile.SelectID(3)(1) = "0004-00" & (ComboBox4.SelectedIndex + 1).ToString

        ctl = Nothing
        Dim q As Integer = 0
        ' Every tab page is scanned, and every control inside a flow panel is cast to
        ' TableLayoutPanel.
        For Each ctl In TabControl1.Controls
            Dim TabP As TabPage = ctl
            For Each C As Control In TabP.Controls
                If TypeOf C Is FlowLayoutPanel Then

                    For Each TLP As Control In C.Controls
                        Dim TableLP As TableLayoutPanel = TLP
                        'C is Panel, any code should then look for items in the panel.
                        For Each cBase As Control In TableLP.Controls
                            ' A control reports Enabled as False when its parent panel is
                            ' disabled. Questions below a Goto question whose panels are still
                            ' disabled are therefore neither reported nor saved.
                            If cBase.Enabled Then
                                If TypeOf cBase Is ComboBox Then
                                    Dim ddl As ComboBox = cBase

                                    ' A drop-down whose tab-letter-plus-QNum key is in CompStr
                                    ' adds a compulsory line when its answer is "Don't know". Any
                                    ' exception from the cValue cast is caught and ignored.
                                    For pt As Integer = 0 To CompStr.Length - 1
                                        If CompStr(pt) = TabP.Tag & Split(ddl.Tag, "l")(1) Then
                                            If Not ddl.SelectedItem Is Nothing Then
                                                Try
                                                    Dim cv As cValue = CType(ddl.SelectedItem, cValue)
                                                    Dim cDisp As String = cv.Display
                                                    If (cDisp = "Don't know") Then tStr2 &= "Compulsory: " & TabP.Text & ", Q." & Split(CStr(ddl.Tag), "l")(1) & vbCrLf
                                                Catch ex As Exception
                                                End Try
                                            End If
                                        End If
                                    Next pt ' 107A line added
                                    If ddl.SelectedItem Is Nothing Then '105A
                                        ' An unanswered drop-down is reported only on tabs A, B, C
                                        ' and M, or on tabs D to P when that tab's matching "_2"
                                        ' radio button is checked.
                                        If ((TabP.Tag = "A" Or TabP.Tag = "B" Or TabP.Tag = "C" Or TabP.Tag = "M") Or
                                            (TabP.Tag = "D" And RadioButton_HVAC_Controls_2.Checked) Or
                                            (TabP.Tag = "E" And RadioButton_Boilers_2.Checked) Or
                                            (TabP.Tag = "F" And RadioButton_Ventilation_2.Checked) Or
                                            (TabP.Tag = "G" And RadioButton_Cooling_2.Checked) Or
                                            (TabP.Tag = "H" And RadioButton_Lighting_2.Checked) Or
                                            (TabP.Tag = "J" And RadioButton_DHWS_2.Checked) Or
                                            (TabP.Tag = "K" And RadioButton_Small_Power_2.Checked) Or
                                            (TabP.Tag = "L" And RadioButton_Lifts_2.Checked) Or
                                            (TabP.Tag = "N" And RadioButton_Pools_2.Checked) Or
                                            (TabP.Tag = "O" And RadioButton_Catering_2.Checked) Or
                                            (TabP.Tag = "P" And RadioButton_Steam_Boiler_2.Checked)) Then
                                            tStr &= "Incomplete: " & TabP.Text & ", Q." & Split(CStr(ddl.Tag), "l")(1) & vbCrLf
                                        End If

                                    Else
                                        If bSave Then
                                            ' Appends one two-element entry holding the control
                                            ' name, such as "0021-000", and the selected answer's
                                            ' ID from cValue.Value.
                                            ReDim Preserve LoadModule.ActiveFile.SelectID(LoadModule.ActiveFile.SelectID.Length)
                                            ReDim LoadModule.ActiveFile.SelectID(LoadModule.ActiveFile.SelectID.Length - 1)(1)
                                            LoadModule.ActiveFile.SelectID(LoadModule.ActiveFile.SelectID.Length - 1)(0) = ddl.Name
                                            LoadModule.ActiveFile.SelectID(LoadModule.ActiveFile.SelectID.Length - 1)(1) = CType(ddl.SelectedItem, cValue).Value
                                        End If
                                    End If '104A

                                ElseIf TypeOf cBase Is CustContLib.CustomCheckedListBox Then
                                    Dim lb As CustContLib.CustomCheckedListBox '101A
                                    lb = cBase '101A
                                    Dim cnt As Integer = 0
                                    Dim drv As DataRowView
                                    For lbct As Integer = 1 To lb.Items.Count()
                                        drv = lb.Items.Item(lbct - 1)
                                        ' A row counts as checked when its CHECKED value is
                                        ' neither DBNull nor "False". Set_Listbox creates that
                                        ' column empty, so rows start unchecked.
                                        If Not (Convert.IsDBNull(drv.Item("CHECKED")) OrElse drv.Item("CHECKED") = "False") Then
                                            cnt += 1
                                        End If ' 101A line added
                                    Next lbct ' 101A line added
                                    ' A list with nothing checked is neither reported nor saved,
                                    ' so checked-list questions never appear as incomplete.
                                    If cnt = 0 Then
                                    Else
                                        If bSave Then
                                            ReDim Preserve LoadModule.ActiveFile.SelectID(LoadModule.ActiveFile.SelectID.Length)
                                            ' The entry has cnt+1 elements, with the name in slot
                                            ' 0 and the checked IDs in list order after it. Two
                                            ' checked rows give {name, id1, id2}.
                                            ReDim LoadModule.ActiveFile.SelectID(LoadModule.ActiveFile.SelectID.Length - 1)(cnt)
                                            LoadModule.ActiveFile.SelectID(LoadModule.ActiveFile.SelectID.Length - 1)(0) = lb.Name
                                            Dim lbsubct As Integer = 1
                                            For lbct As Integer = 1 To lb.Items.Count() ' 101A
                                                drv = lb.Items.Item(lbct - 1) ' 101A
                                                If Not (Convert.IsDBNull(drv.Item("CHECKED")) OrElse drv.Item("CHECKED") = "False") Then
                                                    LoadModule.ActiveFile.SelectID(LoadModule.ActiveFile.SelectID.Length - 1)(lbsubct) = drv.Row.Item("ID").ToString
                                                    lbsubct += 1
                                                End If
                                            Next lbct
                                        End If
                                    End If
                                End If ' 101A Else line added
                            End If 'Disabled
                        Next
                    Next
                End If
            Next
        Next
        Return Nothing
    End Function
#End Region

#Region "Set Combobox"

    ''' <summary>
    ''' Creates a new drop-down, assigns it to the caller's reference, and fills it with one item
    ''' per QuestList row. The Name keeps the QID part before "-" plus "-000", so QID "0021-004"
    ''' gives "0021-000". Questions sharing that prefix therefore share a name in SelectID.
    ''' </summary>
    Sub Set_Combobox(ByRef c As System.Windows.Forms.ComboBox, ByVal ndl As XmlNodeList, ByVal QNum As String, ByVal QID As String)

        c = New System.Windows.Forms.ComboBox
        With c
            .Name = QID.Split({"-"}, System.StringSplitOptions.None)(0) & "-000" '0003-000, 0004-000, 0021-000 etc
            .Tag = "ddl" & QNum.ToString
            .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
            .DropDownStyle = ComboBoxStyle.DropDownList
        End With

        Dim dTable As DataTable = New DataTable
        Dim dColumn As DataColumn = Nothing
        Dim lcName As String
        Dim lcValue As String
        Dim ddRow As DataRow

        ' The columns are the union of child element names across all rows. A row lacking an
        ' element leaves that column DBNull.
        For x1 As Integer = 0 To ndl.Count - 1
            For x2 As Integer = 0 To ndl.Item(x1).ChildNodes.Count - 1
                lcName = ndl.Item(x1).ChildNodes.Item(x2).Name.ToString
                If dTable.Columns(lcName) Is Nothing Then
                    dTable.Columns.Add(lcName)
                End If
            Next x2
        Next x1

        For x1 As Integer = 0 To ndl.Count - 1
            ddRow = dTable.NewRow()
            For x2 As Integer = 0 To ndl.Item(x1).ChildNodes.Count - 1
                lcName = ndl.Item(x1).ChildNodes.Item(x2).Name.ToString
                ' InnerXml keeps any markup or escaped entities in the stored text, not the
                ' decoded text.
                lcValue = ndl.Item(x1).ChildNodes.Item(x2).InnerXml.ToString
                ddRow(lcName) = lcValue
            Next x2
            dTable.Rows.Add(ddRow)
        Next x1

        ' Items appear in alphabetical Answer order, not document order. Each row needs both
        ' Answer and ID elements for the sort and the items below.
        dTable.DefaultView.Sort = "Answer"

        For Each dRv As DataRowView In dTable.DefaultView()
            ' Each item is a cValue of Answer and ID. ChkCtl reads its Display and Value, which
            ' the DisplayMember and ValueMember below also name.
            c.Items.Add(New cValue(dRv.Row.Item("Answer"), dRv.Row.Item("ID")))
        Next dRv

        c.DisplayMember = "Display"
        c.ValueMember = "Value"
        dTable = Nothing
    End Sub

#End Region

#Region "Set Checklistbox"

    ''' <summary>
    ''' Creates a checked list box with the same naming and tagging as Set_Combobox and binds it to
    ''' a DataTable built from the QuestList rows. While filling the table it reports the widest
    ''' Answer text through ValueWidth.
    ''' </summary>
    Sub Set_Listbox(ByRef l As CustContLib.CustomCheckedListBox, ByVal ndl As XmlNodeList, ByVal QNum As String, ByVal QID As String, ByRef ValueWidth As Single)

        l = New CustContLib.CustomCheckedListBox

        With l
            .Name = QID.Split({"-"}, System.StringSplitOptions.None)(0) & "-000" '0003-000, 0004-000, 0021-000 etc
            .Tag = "ddl" & QNum.ToString
            .Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
            .CheckOnClick = True
        End With

        'Get the content width, then fill the DataSource.
        Dim g As Graphics = l.CreateGraphics()
        Dim Font As Font = l.Font
        ValueWidth = 0

        Dim dTable As DataTable = New DataTable
        Dim dColumn As DataColumn = Nothing
        Dim lcName As String
        Dim lcValue As String
        Dim ddRow As DataRow

        For x1 As Integer = 0 To ndl.Count - 1
            For x2 As Integer = 0 To ndl.Item(x1).ChildNodes.Count - 1
                lcName = ndl.Item(x1).ChildNodes.Item(x2).Name.ToString
                If dTable.Columns(lcName) Is Nothing Then
                    dTable.Columns.Add(lcName)
                End If
            Next x2
        Next x1
        ' CHECKED is added after the XML columns and left empty in every row. ChkCtl reads it
        ' through each bound DataRowView to count the ticked answers.
        dTable.Columns.Add("CHECKED")
        Dim TextWidth As Single
        For x1 As Integer = 0 To ndl.Count - 1
            ddRow = dTable.NewRow()
            For x2 As Integer = 0 To ndl.Item(x1).ChildNodes.Count - 1
                lcName = ndl.Item(x1).ChildNodes.Item(x2).Name.ToString
                lcValue = ndl.Item(x1).ChildNodes.Item(x2).InnerXml.ToString
                ddRow(lcName) = lcValue
                'Width
                If lcName = "Answer" Then
                    ' Widths are measured with the list box's own font, so they match what
                    ' SetupTabPage compares against the 680-pixel control width.
                    TextWidth = g.MeasureString(lcValue, Font).Width()
                    If TextWidth > ValueWidth Then
                        ValueWidth = TextWidth
                    End If
                End If
            Next x2
            dTable.Rows.Add(ddRow)
        Next x1
        g.Dispose()
        dTable.DefaultView.Sort = "Answer"
        ' The list is bound to the sorted view, so rows appear in alphabetical Answer order.
        ' ChkCtl reads each row's ID column when saving.
        l.DataSource = dTable

        l.ValueMember = "ID"
        l.DisplayMember = "Answer"
    End Sub

#End Region

End Class
