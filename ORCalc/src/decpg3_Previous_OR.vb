' Collects the rating and the electricity, heating and renewables CO2 figures of up to two
' previous DEC assessments. The figures come from the active file (UpdateData), from typed input,
' or from an XML lodgement file, and DataUpload writes them back to LoadModule.ActiveFile. An
' import click runs ImpXML, which opens a file dialog and calls ImpXMLData. That method fills a
' string array and asks Yes/No about date, UPRN, area and fuel mismatches. On any error or refusal
' the array comes back as Nothing, so the click handler leaves the textboxes untouched.
' SetImportClearButtons enforces the order: year 1 is imported before year 2, and year 2 is
' cleared before year 1. Year 2's date check is measured against Previous1Date.
Imports System.Xml
Imports ORGen
Public Class decpg3_Previous_OR
    Inherits ORCalc.MyForm

    ''' <summary>
    ''' Raised by REvent with the property name "PastData"; decpg3_Load subscribes the active file's
    ''' CheckForData to it.
    ''' </summary>
    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)
    ''' <summary>
    ''' Holds the last value passed to REvent.
    ''' </summary>
    Public m_PageValid As Boolean = False


    Private Previous1ECO2 As Decimal = 0
    Private Previous2ECO2 As Decimal = 0
    Private Previous1ThCO2 As Decimal = 0
    Private Previous2ThCO2 As Decimal = 0
    ''' <summary>
    ''' Set from an imported Nominated-Date or from the stored month and year; the default Date
    ''' (Nothing) means no year 1 date, which DataUpload tests for. Year 2's import measures its
    ''' date gap against this value.
    ''' </summary>
    Public Previous1Date As Date = Nothing
    Public Previous2Date As Date = Nothing

    ''' <summary>
    ''' Drives SetImportClearButtons. It is set True by UpdateData when stored data exists, and by
    ''' an import as soon as ImpXML returns an array, before the values are parsed. The clear
    ''' routines reset it.
    ''' </summary>
    Private PY1DataComplete As Boolean = False
    Private PY2DataComplete As Boolean = False

    Private Sub REvent(ByVal complete As Boolean)

        RaiseEvent PageNowValid("PastData", complete)
        m_PageValid = complete
    End Sub

    ''' <summary>
    ''' Reuses the load handler so the controls are filled again from the active file's stored
    ''' values.
    ''' </summary>
    Public Sub decpg3_Reset()

        decpg3_Load(Me, Nothing)

    End Sub

    Public Sub decpg3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs on every load, so CheckForData is subscribed each time this handler runs.
        AddHandler PageNowValid, AddressOf LoadModule.ActiveFile.CheckForData

        UpdateData()

        Label11.Text = "If available enter the information from previous DECs, otherwise leave blank and continue to next page." & ControlChars.CrLf & "Please note that only data from the latest assessment year will be loaded from the selected file."
    End Sub


    ''' <summary>
    ''' Moves the host window to the page keyed "E2i4a".
    ''' </summary>
    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        MDIChangePage("E2i4a")
    End Sub

    Private Sub CheckControls()

    End Sub


    ''' <summary>
    ''' Keystroke filter for numeric textboxes. A digit is accepted only if the current text with
    ''' the digit appended still parses as numeric; the check appends at the end, whatever the caret
    ''' position. A minus is rejected unless the caret is at position 0 and the text does not
    ''' already start with "-". Any other printable character is rejected, while control keys such
    ''' as Backspace pass through.
    ''' </summary>
    Private Sub AssetRatingTextboxKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim thisTB As TextBox = CType(sender, TextBox)

        Dim KPress As Char = e.KeyChar

        If IsNumeric(e.KeyChar) = True And e.KeyChar <> "-" Then
            e.Handled = Not IsNumeric(thisTB.Text & e.KeyChar)

        ElseIf e.KeyChar = "-" Then
            If thisTB.SelectionStart <> 0 Or Strings.Left(thisTB.Text, 1) = "-" Then
                e.Handled = True
            End If

        ElseIf Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pads the label before ": " to 35 characters, then adds "---" and the value, so the popup's
    ''' monospaced lines align. For example, "Assessment Period: x" (a 17-character label) gets 18
    ''' spaces. The input must contain ": ", or parts(1) is out of range and throws; only the text
    ''' between the first and any second ": " is kept as the value.
    ''' </summary>
    Private Function AddTab(ByVal s As String) As String
        ' Split the string into two parts based on ": "
        Dim parts As String() = s.Split(New String() {": "}, StringSplitOptions.None)

        ' Calculate the number of spaces needed to add after the first part
        Dim numSpaces As Integer = Math.Max(0, 35 - parts(0).Length)

        ' Add the number of spaces calculated above after the first part
        parts(0) &= New String(" "c, numSpaces)

        ' Return the concatenated string
        Return parts(0) & "---       " & parts(1)
    End Function

    ''' <summary>
    ''' Splits on CrLf and returns the widest line in pixels as measured by TextRenderer. The popup
    ''' textbox needs this because WordWrap is off, so the longest line sets the width.
    ''' </summary>
    Public Function MeasureLongestLineWidth(text As String, font As System.Drawing.Font) As Integer
        Dim maxWidth As Integer = 0
        Dim lines() As String = text.Split(New String() {vbCrLf}, StringSplitOptions.None)

        For Each line As String In lines
            Dim lineWidth As Integer = TextRenderer.MeasureText(line, font).Width
            If lineWidth > maxWidth Then
                maxWidth = lineWidth
            End If
        Next

        Return maxWidth
    End Function


    Private Sub PY1Import_Click(sender As Object, e As EventArgs) Handles PY1Import.Click
        ' Six slots: date, rating, electricity CO2, heating CO2, renewables CO2 and the assessment
        ' period. ImpXMLData may grow the array with measurement periods, shrink it for a default
        ' DEC, or replace it with Nothing.
        Dim s(5) As String
        ImpXML(s, True)
        If Not s Is Nothing Then
            PY1DataComplete = True
            Try
                ' CDate parses the file's Nominated-Date text with the current culture; a failure
                ' lands in the Catch below.
                Previous1Date = CDate(s(0))
                TextBox_Previous_OR1.Text = s(1)

                TextBox_Previous_OR1_Month.Text = Me.Previous1Date.Month
                TextBox_Previous_OR1_Year.Text = Me.Previous1Date.Year

                TextBox_Previous_OR1_OSR.Text = s(4)
                TextBox_Previous_OR1_ElecCO2.Text = s(2)
                TextBox_Previous_OR1_HeatCO2.Text = s(3)

                ' A default DEC is trimmed to five elements, so Cnt is 0 and no popup appears. An
                ' operational DEC keeps at least six elements, giving Cnt of 1 or more.
                Dim Cnt As Integer = s.Length - 5
                If Cnt > 0 Then

                    Dim TB As New TextBox
                    Dim OKbutton As New Button
                    Dim ys As Integer = 12

                    Dim msgForm As New Form()

                    TB.Text = "Previous 1 OR Additional Information (Year-Month-Day):" & ControlChars.CrLf & ControlChars.CrLf
                    ' ImpXMLData stores "0" in s(5) when the report has no assessment start and
                    ' end dates, so that line is omitted.
                    If s(5) <> "0" Then TB.AppendText(AddTab(s(5)) & vbCrLf)
                    For i As Integer = 6 To s.Length - 1
                        TB.AppendText(AddTab(s(i)) & vbCrLf)
                    Next

                    TB.Multiline = True
                    TB.WordWrap = False
                    Dim tbFont As New Font("Courier New", 10, FontStyle.Regular)
                    TB.Font = tbFont

                    ' Height comes from measuring the whole multi-line text and width from the
                    ' longest line, each with 10 pixels of padding.
                    TB.Height = TextRenderer.MeasureText(TB.Text, TB.Font).Height + 10
                    TB.Width = MeasureLongestLineWidth(TB.Text, TB.Font) + 10

                    msgForm.BackColor = Color.White
                    msgForm.Text = "OR Calculation Software Information"
                    msgForm.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
                    msgForm.ShowInTaskbar = False
                    msgForm.FormBorderStyle = FormBorderStyle.FixedSingle
                    msgForm.ShowIcon = False
                    msgForm.MinimizeBox = False
                    msgForm.MaximizeBox = False
                    msgForm.StartPosition = FormStartPosition.CenterParent

                    msgForm.Controls.Add(TB)
                    TB.Location = New Point(6, 6)

                    ' Outer form size: the wider of the textbox plus 29 and the button plus 50,
                    ' and the textbox plus button height with 48 + ys extra for the border, title
                    ' bar and margins.
                    Dim ClientWidth As Integer = Math.Max(TB.Width + 29, OKbutton.Width + 50)
                    Dim ClientHeight As Integer = TB.Height + OKbutton.Height + 48 + ys

                    msgForm.Size = New System.Drawing.Size(ClientWidth, ClientHeight)

                    OKbutton.Text = "OK"
                    AddHandler OKbutton.Click, Sub() msgForm.Close()
                    ' Right-aligns the OK button 12 pixels inside the client area and 12 pixels
                    ' below the textbox; this must follow the Size assignment because it reads
                    ' ClientSize.
                    OKbutton.Location = New Point(msgForm.ClientSize.Width - OKbutton.Width - 12, TB.Bottom + 12)
                    msgForm.Controls.Add(OKbutton)
                    ' Shown modally; the form and then the font are disposed once it closes.
                    msgForm.ShowDialog()
                    msgForm.Dispose()
                    tbFont.Dispose()

                End If
            Catch ex As Exception
                Dim msg = "Data Quality Warning!" & ControlChars.NewLine &
                          "The software encountered an error while importing the XML file."
                MsgBox(msg, MsgBoxStyle.Information, "Data Quality Warning")
            End Try

        End If

        ' Runs whether the import succeeded, was cancelled or failed, so the buttons always match
        ' the flags.
        SetImportClearButtons()

    End Sub
    Private Sub PY2Import_Click(sender As Object, e As EventArgs) Handles PY2Import.Click
        ' Five slots only: with year1 False, ImpXMLData never writes the assessment or measurement
        ' period entries, and no popup is shown for year 2.
        Dim s(4) As String
        ImpXML(s, False)
        If Not s Is Nothing Then
            PY2DataComplete = True
            Try
                Previous2Date = CDate(s(0))

                TextBox_Previous_OR2.Text = s(1)

                TextBox_Previous_OR2_Month.Text = Me.Previous2Date.Month
                TextBox_Previous_OR2_Year.Text = Me.Previous2Date.Year

                TextBox_Previous_OR2_OSR.Text = s(4)
                TextBox_Previous_OR2_ElecCO2.Text = s(2)
                TextBox_Previous_OR2_HeatCO2.Text = s(3)

            Catch ex As Exception
                Dim msg = "Data Quality Warning!" & ControlChars.NewLine &
                          "The software encountered an error while importing the XML file."
                MsgBox(msg, MsgBoxStyle.Information, "Data Quality Warning")
            End Try

        End If


        SetImportClearButtons()

    End Sub

    Private Sub ButClearPastDec1_Click(sender As Object, e As EventArgs) Handles PY1Clear.Click

        PY1ClearText()
        SetImportClearButtons()

    End Sub

    Private Sub PY1ClearText()
        Previous1Date = Nothing
        TextBox_Previous_OR1.Text = ""
        TextBox_Previous_OR1_Month.Text = ""
        TextBox_Previous_OR1_Year.Text = ""
        TextBox_Previous_OR1_OSR.Text = ""
        TextBox_Previous_OR1_ElecCO2.Text = ""
        TextBox_Previous_OR1_HeatCO2.Text = ""
        PY1DataComplete = False
    End Sub

    Private Sub ButClearPastDec2_Click(sender As Object, e As EventArgs) Handles PY2Clear.Click

        PY2ClearText()
        SetImportClearButtons()

    End Sub

    Private Sub PY2ClearText()
        Previous2Date = Nothing
        TextBox_Previous_OR2.Text = ""
        TextBox_Previous_OR2_Month.Text = ""
        TextBox_Previous_OR2_Year.Text = ""
        TextBox_Previous_OR2_OSR.Text = ""
        TextBox_Previous_OR2_ElecCO2.Text = ""
        TextBox_Previous_OR2_HeatCO2.Text = ""
        PY2DataComplete = False
    End Sub

    ''' <summary>
    ''' s is ByRef so ImpXMLData can resize it or set it to Nothing and the caller sees the result.
    ''' A cancelled dialog also yields Nothing.
    ''' </summary>
    Private Sub ImpXML(ByRef s() As String, ByVal year1 As Boolean)

        Dim FileToOpen As New OpenFileDialog
        Dim chosen As DialogResult


        FileToOpen.Filter = "XML File (*.xml)|*.xml"
        FileToOpen.Title = "Open Data Input File"
        chosen = FileToOpen.ShowDialog

        If chosen = DialogResult.OK Then

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ImpXMLData(FileToOpen.FileName, s, year1)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else

            s = Nothing
        End If

    End Sub

    ''' <summary>
    ''' With no year 1 data, only year 1 import is enabled. With year 1 only, year 1 clear and year
    ''' 2 import are enabled. With both, only year 2 clear is enabled. Year 2 data without year 1
    ''' data, which UpdateData can produce, also falls to the first state.
    ''' </summary>
    Private Sub SetImportClearButtons()

        If PY1DataComplete = True Then
            If PY2DataComplete = True Then
                PY1Import.Enabled = False
                PY1Clear.Enabled = False
                PY2Import.Enabled = False
                PY2Clear.Enabled = True
            Else
                PY1Import.Enabled = False
                PY1Clear.Enabled = True
                PY2Import.Enabled = True
                PY2Clear.Enabled = False
            End If
        Else
            PY1Import.Enabled = True
            PY1Clear.Enabled = False
            PY2Import.Enabled = False
            PY2Clear.Enabled = False
        End If

    End Sub

    Private Sub ImpXMLData(ByVal filepath As String, ByRef s() As String, ByVal year1 As Boolean)

        Dim xDocument As New XmlDocument

        Dim ns = New XmlNamespaceManager(xDocument.NameTable)
        ' Registers the two prefixes used in the XPath queries below; queries with unregistered
        ' prefixes would throw.
        ns.AddNamespace("CEPC", "DCLG-CEPC")
        ns.AddNamespace("ns1", "http://www.est.org.uk/DECAR/lodgement")

        Dim PastAreap1 As Decimal
        PastAreap1 = 0
        Dim P1Fuel As String = ""
        Dim XMLUPRN As String = ""
        ' Passed to the XML_Functions helpers by reference; nothing in this method reads it
        ' afterwards.
        Dim WarnMsg As String = Nothing

        Try
            ' A file that is not well-formed XML is reported by the Catch below.
            xDocument.Load(filepath)
            Dim xdecNode As XmlNode = Nothing
            ' Finds every Report element anywhere in the document; with none, the user is told the
            ' format is wrong and the import ends.
            Dim RNodes As XmlNodeList = xDocument.SelectNodes("//ns1:Report", ns)
            If RNodes.Count < 1 Then
                Dim msg = "The file doesn't appear to be in the correct format, please contact your schemes help desk."
                MessageBox.Show(msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                s = Nothing
                GoTo ExitSub
            Else
                Dim thisRNode As XmlNode
                ' Selection rule: a lone report whose Report-Type is "0" is taken. Otherwise the
                ' last report with Report-Type "1" wins, because later matches overwrite earlier
                ' ones. A Report without a Report-Type node makes Item(0) Nothing, and the
                ' resulting exception reaches the Catch.
                For rc As Integer = 0 To RNodes.Count - 1
                    thisRNode = RNodes.Item(rc)
                    If RNodes.Count = 1 And thisRNode.SelectNodes("./CEPC:Report-Header/CEPC:Report-Type", ns).Item(0).InnerText = "0" Then
                        xdecNode = thisRNode
                    Else
                        If thisRNode.SelectNodes("./CEPC:Report-Header/CEPC:Report-Type", ns).Item(0).InnerText = "1" Then
                            xdecNode = thisRNode
                        End If
                    End If
                Next
                If Not xdecNode Is Nothing Then
                    Dim DECType As Integer = 0
                    ' The "//" path searches the whole document, not just the chosen report, and
                    ' DEC-Status is matched without a namespace prefix. When it is absent,
                    ' InferDECStatus decides the type.
                    Dim DECStatus As XmlNode = xdecNode.SelectNodes("//CEPC:Display-Certificate/DEC-Status", ns)(0)
                    If Not DECStatus Is Nothing Then
                        DECType = CInt(DECStatus.InnerText)
                    Else
                        DECType = InferDECStatus(xdecNode)
                    End If

                    If DECType = 0 Or DECType = 1 Then
                        ' Paths starting with ".//" search only below xdecNode, so the first match
                        ' within the selected report is taken.
                        s(0) = xdecNode.SelectNodes(".//CEPC:This-Assessment/CEPC:Nominated-Date", ns).Item(0).InnerText
                        s(1) = xdecNode.SelectNodes(".//CEPC:This-Assessment/CEPC:Energy-Rating", ns).Item(0).InnerText
                        If xdecNode.SelectNodes(".//CEPC:This-Assessment/CEPC:Electricity-CO2", ns).Count > 0 Then
                            ' CInt rounds the CO2 text to the nearest whole number, with halves
                            ' going to the even number, before it is stored as a string; for
                            ' example, "12.6" becomes "13". A missing node stores "0".
                            s(2) = CInt(xdecNode.SelectNodes(".//CEPC:This-Assessment/CEPC:Electricity-CO2", ns).Item(0).InnerText)
                        Else
                            s(2) = 0
                        End If
                        If xdecNode.SelectNodes(".//CEPC:This-Assessment/CEPC:Heating-CO2", ns).Count > 0 Then
                            s(3) = CInt(xdecNode.SelectNodes(".//CEPC:This-Assessment/CEPC:Heating-CO2", ns).Item(0).InnerText)
                        Else
                            s(3) = 0
                        End If

                        If xdecNode.SelectNodes(".//CEPC:This-Assessment/CEPC:Renewables-CO2", ns).Count > 0 Then
                            s(4) = CInt(xdecNode.SelectNodes(".//CEPC:This-Assessment/CEPC:Renewables-CO2", ns).Item(0).InnerText)
                        Else
                            s(4) = 0
                        End If


                        ' Only an operational DEC imported as year 1 gets the extra period lines
                        ' shown in the year 1 popup.
                        If DECType = 0 Then
                            If year1 Then
                                If xdecNode.SelectNodes(".//CEPC:OR-Assessment-Start-Date", ns).Count > 0 And xdecNode.SelectNodes(".//CEPC:OR-Assessment-End-Date", ns).Count > 0 Then
                                    s(5) = "Assessment Period: " & xdecNode.SelectNodes(".//CEPC:OR-Assessment-Start-Date", ns).Item(0).InnerText & " - " & xdecNode.SelectNodes(".//CEPC:OR-Assessment-End-Date", ns).Item(0).InnerText

                                Else
                                    s(5) = 0
                                End If

                                If xdecNode.SelectNodes(".//CEPC:Start-Date", ns).Count > 0 Then
                                    For i As Integer = 0 To xdecNode.SelectNodes(".//CEPC:Start-Date", ns).Count - 1
                                        ' Each pass adds one slot: ReDim Preserve s(s.Length)
                                        ' raises the upper bound to the old length. Starting from
                                        ' six elements, pass i leaves 7 + i elements, so index i +
                                        ' 6 is always valid.
                                        ReDim Preserve s(s.Length)
                                        ' Start-Date and End-Date nodes are paired by position, so
                                        ' the i-th End-Date in the report is taken as the end of
                                        ' the i-th Start-Date's period.
                                        s(i + 6) = Replace(xdecNode.SelectNodes(".//CEPC:Start-Date", ns).Item(i).ParentNode.Name, "CEPC:", "") + " Measurement Period: " & xdecNode.SelectNodes(".//CEPC:Start-Date", ns).Item(i).InnerText & " - " & xdecNode.SelectNodes(".//CEPC:End-Date", ns).Item(i).InnerText
                                    Next

                                End If

                            End If
                        ElseIf DECType = 1 Then

                            ' Default DEC: the rating becomes 9999 when SchemaVersion reports 5 or
                            ' more, otherwise 200. The CO2 values are zeroed and the array is
                            ' trimmed to five elements, so no period lines survive.
                            If SchemaVersion(xDocument, ns) >= 5 Then
                                s(1) = 9999

                                s(2) = 0
                                s(3) = 0
                                s(4) = 0
                            Else
                                s(1) = 200

                                s(2) = 0
                                s(3) = 0
                                s(4) = 0
                            End If
                            ReDim Preserve s(4)
                            Dim msg = "The imported file is a Default DEC."
                            MsgBox(msg, MsgBoxStyle.Information, "Previous OR Information")
                        End If

                        ' The UPRN and main heating fuel are kept for the mismatch prompts after
                        ' parsing.
                        XMLUPRN = XML_Functions.ChangeStr(WarnMsg, xdecNode, ns, "./CEPC:Report-Header/CEPC:Property-Details/CEPC:UPRN", 0)
                        P1Fuel = XML_Functions.ChangeStr(WarnMsg, xdecNode, ns, "./CEPC:Display-Certificate/CEPC:Technical-Information/CEPC:Main-Heating-Fuel", 0)

                        'Areas from OR benchmarks
                        Dim benchmarks1 As XmlNodeList = xdecNode.SelectNodes("./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmarks/CEPC:Benchmark", ns)
                        ' Total floor area is summed from each listed Benchmark's TUFA when the
                        ' list form exists. Otherwise it reads numbered Benchmark-1 onward, up to
                        ' the number of Benchmark elements anywhere in the document, capped at 5.
                        ' For example, three such elements sum Benchmark-1 to Benchmark-3.
                        If Not benchmarks1 Is Nothing AndAlso benchmarks1.Count > 0 Then
                            Dim bm As Integer = 0
                            For Each thisBMnode As XmlNode In benchmarks1
                                PastAreap1 += XML_Functions.ChangeDec(WarnMsg, thisBMnode, ns, "CEPC:TUFA", 0)
                            Next
                        Else
                            For bm As Integer = 1 To Math.Min(xdecNode.SelectNodes("//CEPC:Benchmark", ns).Count, 5)
                                PastAreap1 += XML_Functions.ChangeDec(WarnMsg, xdecNode, ns, "./CEPC:OR-Operational-Rating/CEPC:OR-Benchmark-Data/CEPC:Benchmark-" & bm & "/CEPC:TUFA", 0)
                            Next
                        End If
                    Else
                        Dim msg As String = "The imported file is an EPC-only DEC and could not be imported."
                        MsgBox(msg, MsgBoxStyle.Information, "Previous OR Information")
                        s = Nothing
                        GoTo ExitSub
                    End If
                Else
                    Dim msg As String = "Data Quality Warning!" & ControlChars.NewLine &
                          "The XML file does not contain a DEC Report. Please try again."

                    MsgBox(msg, MsgBoxStyle.Information, "Data Quality Warning")
                    s = Nothing
                    GoTo ExitSub
                End If
            End If

        Catch ex As Exception
            Dim msg = "Data Quality Warning!" & ControlChars.NewLine &
                      "The software encountered an error while importing the XML file."

            MsgBox(msg, MsgBoxStyle.Information, "Data Quality Warning")
            s = Nothing
            GoTo ExitSub
        End Try

        Dim CYName As String
        Dim PY2Name As String
        Dim PY1DECDate As Date
        Dim CurrentDECDate As Date
        Dim RoundingBand As Integer

        ' A year 1 import is compared with the current assessment's NominatedDate(0). A year 2
        ' import is compared with Previous1Date, so year 1 must already be set.
        If year1 Then
            PY2Name = "Previous Year 1"
            CYName = "Current Year"

            PY1DECDate = CDate(s(0))
            CurrentDECDate = LoadModule.ActiveFile.NominatedDate(0).Value
        Else
            PY2Name = "Previous Year 2"
            CYName = "Previous Year 1"

            PY1DECDate = CDate(s(0))
            CurrentDECDate = Me.Previous1Date
        End If


        Dim ThisWarningMSG As String = ""
        ' Days from one year after the imported date to the later assessment's date. For example,
        ' an import dated 1 Mar 2019 ends validity on 1 Mar 2020; a later date of 5 Mar 2020 gives
        ' +4, a gap of 4 days, and 20 Feb 2020 gives -10, an overlap. A difference of one day or
        ' less passes without a prompt.
        RoundingBand = DateAndTime.DateDiff(DateInterval.Day, PY1DECDate.AddYears(1), CurrentDECDate)

        If Math.Abs(RoundingBand) > 1 Then

            Dim m As String = "gap"
            If RoundingBand < 0 Then
                m = "overlap"
            End If

            ThisWarningMSG = "Warning: The validity of the " & PY2Name & " DEC ends on " & Format(PY1DECDate.AddYears(1), "dd-MM-yyyy") &
                ", the validity of the " & CYName & " DEC starts on " & Format(CurrentDECDate, "dd-MM-yyyy") & "." & ControlChars.CrLf &
                "This is a " & m & " of " & CStr(Math.Abs(RoundingBand)) & " days." & ControlChars.CrLf &
                "Do you wish to continue with the import?"

            If MessageBox.Show(ThisWarningMSG, "Warning", MessageBoxButtons.YesNo) = MsgBoxResult.No Then
                s = Nothing
                GoTo ExitSub
            End If

        End If

        ' Compared after trimming and lowercasing both values, so case and surrounding spaces do
        ' not trigger the prompt.
        If LoadModule.ActiveFile.UPRN.Trim.ToLower <> XMLUPRN.Trim.ToLower Then
            ThisWarningMSG = "Warning: The " & PY2Name & " DEC UPRN is " & XMLUPRN & ", " & "the " & CYName & " UPRN is " & LoadModule.ActiveFile.UPRN & "." & ControlChars.CrLf & "Do you wish to continue with the import?"
            If MessageBox.Show(ThisWarningMSG, "Warning", MessageBoxButtons.YesNo) = MsgBoxResult.No Then
                s = Nothing
                GoTo ExitSub
            End If
        End If

        ' Percentage difference relative to the current area. For example, a current area of 1000
        ' and an imported 940 give 6, which exceeds 5 and prompts.
        Dim ThisDifference = (Math.Abs(LoadModule.ActiveFile.TUFA.Value - PastAreap1) / LoadModule.ActiveFile.TUFA.Value) * 100
        If ThisDifference > 5 Then
            ThisWarningMSG = "Warning: The " & PY2Name & " DEC area is " & Format(PastAreap1, "####.0") & ", the " & CYName & " area is " & Format(LoadModule.ActiveFile.TUFA.Value, "####.0") & "." & ControlChars.CrLf & "This is a difference of " & Format(ThisDifference, "###.0") & "%." & ControlChars.CrLf & "Do you wish to continue with the import?"

            If MessageBox.Show(ThisWarningMSG, "Warning", MessageBoxButtons.YesNo) = MsgBoxResult.No Then
                s = Nothing
                GoTo ExitSub
            End If
        End If

        ' The file's fuel name is first mapped to the active file's naming, then both are compared
        ' case-insensitively.
        If LoadModule.ActiveFile.MainHeatingFuel.Trim.ToLower <> ConvertMHFNameFromRead(P1Fuel.Trim).ToLower Then
            ThisWarningMSG = "Warning: The " & PY2Name & " DEC Main Heating Fuel is " & P1Fuel & ", the " & CYName & " Main Heating Fuel is " & LoadModule.ActiveFile.MainHeatingFuel & "." & ControlChars.CrLf & "Do you wish to continue with the import?"
            If MessageBox.Show(ThisWarningMSG, "Warning", MessageBoxButtons.YesNo) = MsgBoxResult.No Then
                s = Nothing
                GoTo ExitSub
            Else
            End If
        Else
        End If
' Single exit point; every abort path sets s to Nothing before jumping here, which is how callers
' detect failure.
ExitSub:

        If Not xDocument Is Nothing Then
            xDocument = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Maps the two fuel names whose file spelling differs to the active file's spelling, matching
    ''' exact and case-sensitive text. Any other name is returned unchanged.
    ''' </summary>
    Public Function ConvertMHFNameFromRead(ByVal MHFname As String) As String

        Dim MHFout As String = MHFname

        Select Case MHFname
            Case "Grid Supplied Electricity"
                MHFout = "Electricity"

            Case "Smokeless Fuel (inc Coke)"
                MHFout = "Smokeless Fuel"

        End Select

        Return MHFout

    End Function


    ''' <summary>
    ''' Declared without a return type, so it returns Object: the three-letter month name for 1 to
    ''' 12, or Nothing for any other number.
    ''' </summary>
    Private Function FindMonth(ByVal MNo As Integer)

        Dim MString As String = Nothing

        Select Case MNo

            Case 1
                MString = "Jan"

            Case 2
                MString = "Feb"

            Case 3
                MString = "Mar"

            Case 4
                MString = "Apr"

            Case 5
                MString = "May"

            Case 6
                MString = "Jun"

            Case 7
                MString = "Jul"

            Case 8
                MString = "Aug"

            Case 9
                MString = "Sep"

            Case 10
                MString = "Oct"

            Case 11
                MString = "Nov"

            Case 12
                MString = "Dec"

        End Select

        Return MString

    End Function


    ''' <summary>
    ''' Fills the textboxes from the active file. Year 1 uses index 0 of PreviousOR, PreviousORMM
    ''' and PreviousORYYYY, and index 1 of the CO2 arrays; year 2 uses index 1 and index 2
    ''' respectively. A missing CO2 value is shown as 0.
    ''' </summary>
    Public Overrides Sub UpdateData()
        'Update data when form is loaded

        'Check for year 1 data.
        If ActiveFile.HavePrev1 Then
            TextBox_Previous_OR1.Text = ActiveFile.PreviousOR(0)
            TextBox_Previous_OR1_Month.Text = ActiveFile.PreviousORMM(0)
            TextBox_Previous_OR1_Year.Text = ActiveFile.PreviousORYYYY(0)
            If ActiveFile.ElectricityCO2(1).HasValue Then
                TextBox_Previous_OR1_ElecCO2.Text = ActiveFile.ElectricityCO2(1)
            Else
                TextBox_Previous_OR1_ElecCO2.Text = 0
            End If
            If ActiveFile.HeatingCO2(1).HasValue Then
                TextBox_Previous_OR1_HeatCO2.Text = ActiveFile.HeatingCO2(1)
            Else
                TextBox_Previous_OR1_HeatCO2.Text = 0
            End If
            If ActiveFile.RenewablesCO2(1).HasValue Then
                TextBox_Previous_OR1_OSR.Text = ActiveFile.RenewablesCO2(1)
            Else
                TextBox_Previous_OR1_OSR.Text = 0
            End If
            ' The month-year string, for example "3-2019", is converted to a Date by implicit
            ' conversion under the current culture.
            Me.Previous1Date = ActiveFile.PreviousORMM(0) & "-" & ActiveFile.PreviousORYYYY(0)

            ' Marks year 1 as present so the buttons allow year 2 import or year 1 clear.
            PY1DataComplete = True
        End If

        'Check for year 2 data.
        If ActiveFile.HavePrev2 = True Then
            TextBox_Previous_OR2.Text = ActiveFile.PreviousOR(1)
            TextBox_Previous_OR2_Month.Text = ActiveFile.PreviousORMM(1)
            TextBox_Previous_OR2_Year.Text = ActiveFile.PreviousORYYYY(1)
            If ActiveFile.ElectricityCO2(2).HasValue Then
                TextBox_Previous_OR2_ElecCO2.Text = ActiveFile.ElectricityCO2(2)
            Else
                TextBox_Previous_OR2_ElecCO2.Text = 0
            End If
            If ActiveFile.HeatingCO2(2).HasValue Then
                TextBox_Previous_OR2_HeatCO2.Text = ActiveFile.HeatingCO2(2)
            Else
                TextBox_Previous_OR2_HeatCO2.Text = 0
            End If
            If ActiveFile.RenewablesCO2(2).HasValue Then
                TextBox_Previous_OR2_OSR.Text = ActiveFile.RenewablesCO2(2)
            Else
                TextBox_Previous_OR2_OSR.Text = 0
            End If
            Me.Previous2Date = ActiveFile.PreviousORMM(1) & "-" & ActiveFile.PreviousORYYYY(1)

            PY2DataComplete = True
        End If

        CheckControls()
        SetImportClearButtons()


    End Sub

    ''' <summary>
    ''' Clears every previous-year field, then rebuilds them from the textboxes. A year's HavePrev
    ''' flag becomes True if any of its fields is non-empty. PreviousOR, PreviousORMM and
    ''' PreviousORYYYY are redimensioned to two elements, indexes 0 and 1.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean

        ActiveFile.HavePrev1 = False
        ActiveFile.HavePrev2 = False
        ReDim ActiveFile.PreviousOR(1)
        ReDim ActiveFile.PreviousORMM(1)
        ReDim ActiveFile.PreviousORYYYY(1)
        ActiveFile.EnergyRating(1) = Nothing
        ActiveFile.ElectricityCO2(1) = Nothing
        ActiveFile.HeatingCO2(1) = Nothing
        ActiveFile.RenewablesCO2(1) = Nothing
        ActiveFile.EnergyRating(2) = Nothing
        ActiveFile.ElectricityCO2(2) = Nothing
        ActiveFile.HeatingCO2(2) = Nothing
        ActiveFile.RenewablesCO2(2) = Nothing

        'Save year 1 Data
        If Not TextBox_Previous_OR1.Text = "" Then

            ActiveFile.PreviousOR(0) = TextBox_Previous_OR1.Text
            ActiveFile.HavePrev1 = True

        End If
        If Not TextBox_Previous_OR1.Text = "" Then

            ActiveFile.EnergyRating(1) = TextBox_Previous_OR1.Text
            ActiveFile.HavePrev1 = True

        End If
        ' Month and year are taken from Previous1Date, not from the month and year textboxes, so
        ' edits to those textboxes are not saved.
        If Not Me.Previous1Date = Nothing Then
            ActiveFile.PreviousORMM(0) = Me.Previous1Date.Month
            ActiveFile.PreviousORYYYY(0) = Me.Previous1Date.Year
            ActiveFile.HavePrev1 = True
        End If
        If Not TextBox_Previous_OR1_ElecCO2.Text = "" Then

            ActiveFile.ElectricityCO2(1) = TextBox_Previous_OR1_ElecCO2.Text
            ActiveFile.HavePrev1 = True

        End If
        If Not TextBox_Previous_OR1_HeatCO2.Text = "" Then

            ActiveFile.HeatingCO2(1) = TextBox_Previous_OR1_HeatCO2.Text
            ActiveFile.HavePrev1 = True

        End If
        If Not TextBox_Previous_OR1_OSR.Text = "" Then

            ActiveFile.RenewablesCO2(1) = TextBox_Previous_OR1_OSR.Text
            ActiveFile.HavePrev1 = True

        End If

        'Save year 2 Data
        If Not TextBox_Previous_OR2.Text = "" Then

            ActiveFile.PreviousOR(1) = TextBox_Previous_OR2.Text
            ActiveFile.HavePrev2 = True

        End If
        If Not TextBox_Previous_OR2.Text = "" Then

            ActiveFile.EnergyRating(2) = TextBox_Previous_OR2.Text
            ActiveFile.HavePrev2 = True

        End If
        If Not Me.Previous2Date = Nothing Then
            ActiveFile.PreviousORMM(1) = Me.Previous2Date.Month
            ActiveFile.PreviousORYYYY(1) = Me.Previous2Date.Year
            ActiveFile.HavePrev2 = True
        End If


        If Not TextBox_Previous_OR2_ElecCO2.Text = "" Then

            ActiveFile.ElectricityCO2(2) = TextBox_Previous_OR2_ElecCO2.Text
            ActiveFile.HavePrev2 = True
        End If
        If Not TextBox_Previous_OR2_HeatCO2.Text = "" Then

            ActiveFile.HeatingCO2(2) = TextBox_Previous_OR2_HeatCO2.Text
            ActiveFile.HavePrev2 = True
        End If
        If Not TextBox_Previous_OR2_OSR.Text = "" Then

            ActiveFile.RenewablesCO2(2) = TextBox_Previous_OR2_OSR.Text
            ActiveFile.HavePrev2 = True
        End If


        Try
            ' Formatting to "MMM-yyyy" and reparsing keeps only the month and year of each date. A
            ' conversion failure is caught, and the remaining assignment is skipped.
            ActiveFile.NominatedDate(1) = CDate(Format(Previous1Date, "MMM-yyyy"))
            ActiveFile.NominatedDate(2) = CDate(Format(Previous2Date, "MMM-yyyy"))
        Catch ex As Exception

        End Try

        ' The result is always False for this page.
        Return False
    End Function

End Class
