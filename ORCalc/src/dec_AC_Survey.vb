' Runs a branching survey page: the first answer opens or closes follow-on questions, and each
' later answer unlocks the next. Every reset clears the question's value, which can fire its
' change handler and cascade into the questions below it. Answering the last question, or
' answering no at the first, goes through resetQ6, which raises PageNowValid and enables Next.
' UpdateData restores the controls from ActiveFile.ACSurvey slots 0 to 3, and DataUpload writes
' them back, with combo positions stored counting from one.
Imports CustContLib
Imports ORGen

Public Class dec_AC_Survey

#Region "Properties and Events"
    Private m_PageValid As Boolean = False

    Public Event PageNowValid(ByVal prop As String, ByVal complete As Boolean)
    ''' <summary>
    ''' The event is raised before m_PageValid is updated. This method is the only place m_PageValid
    ''' changes.
    ''' </summary>
    Private Sub REvent(ByVal complete As Boolean)
        RaiseEvent PageNowValid("ACSurvey", complete)
        m_PageValid = complete
    End Sub
#End Region

#Region "Form and Control Events"
    Public Sub dec_AC_Survey_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The handler is attached before UpdateData, so selections restored from the file raise
        ' PageNowValid through to CheckForData.
        AddHandler PageNowValid, AddressOf LoadModule.ActiveFile.CheckForData


        ' Next starts disabled, and only resetQ6(True) enables it.
        Me.Button_Next.Enabled = False
        UpdateData()



        Label11.Text = ""
        Dim NumericTextbox1 = New NumericTextbox(TextBox1)
    End Sub
    Private Sub numericTextboxKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1.KeyPress
        Dim oTextbox As Windows.Forms.TextBox = sender
        Dim key As Char = e.KeyChar
        ' A digit is accepted only if the current text with the digit appended still parses as
        ' numeric, e.g. "12" plus "3" gives "123". Other printable characters are rejected, and
        ' control keys such as Backspace pass through.
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            e.Handled = Not IsNumeric(oTextbox.Text + e.KeyChar)
        ElseIf e.KeyChar = "." Then
            e.Handled = Not (oTextbox.SelectedText = "." Or IsNumeric(oTextbox.Text + e.KeyChar))
        ElseIf Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 opens the next question. Any other choice closes the rest of the questions and
        ' marks the page complete at once.
        If Me.ComboBox1.SelectedIndex = 0 Then
            resetQ2(True)
            resetQ6(False)
        Else
            'no aircon
            resetQ2(False)
            resetQ3(False)
            resetQ4(False)
            resetQ5(False)
            resetQ6(True)

        End If
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' The two branches exclude each other: choosing one resets the other, clearing its value.
        If Me.ComboBox2.SelectedIndex = 0 Then
            'has aircon specifity
            resetQ3(True)
            resetQ4(False)
        Else
            resetQ3(False)
            resetQ4(True)
        End If
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.TextChanged
        ' Clearing the text, as resetQ3 does, also disables and clears the final question.
        If Me.TextBox1.Text <> "" Then
            resetQ5(True)
        Else
            resetQ5(False)
        End If
    End Sub
    Private Sub ComboBox3_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox3.LostFocus
        Me.Label11.Text = ""

    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        Select Case True
            Case (Me.ComboBox3.SelectedIndex <> -1)
                resetQ5(True)
            Case Else
                resetQ5(False)
        End Select
        ' The notice appears only for the first option. LostFocus clears it again.
        If Me.ComboBox3.SelectedIndex = 0 Then
            Me.Label11.Text = "Regulatory inspection requirements do not apply. Voluntary compliance may be sought."
        Else
            Me.Label11.Text = ""
        End If
    End Sub
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        Select Case True
            Case (Me.ComboBox4.SelectedIndex <> -1)
                resetQ6(True)
            Case Else
                resetQ6(False)
        End Select
    End Sub

#End Region

#Region "Control Logic"
    Private Sub resetQ2(ByVal bool As Boolean)

        Me.Label2.Enabled = bool
        Me.ComboBox2.Enabled = bool
        ' Setting the index to -1 can fire ComboBox2_SelectedIndexChanged, which resets the
        ' questions below this one.
        Me.ComboBox2.SelectedIndex = -1

    End Sub

    Private Sub resetQ3(ByVal bool As Boolean)

        Me.Label3.Enabled = bool
        Me.Label3b.Enabled = bool
        Me.TextBox1.Enabled = bool
        Me.TextBox1.Text = ""
    End Sub

    Private Sub resetQ4(ByVal bool As Boolean)

        Me.Label4.Enabled = bool
        Me.Label4b.Enabled = bool
        Me.ComboBox3.Enabled = bool
        Me.ComboBox3.SelectedIndex = -1
    End Sub

    Private Sub resetQ5(ByVal bool As Boolean)
        Me.Label5.Enabled = bool
        Me.ComboBox4.Enabled = bool
        ComboBox4.SelectedIndex = -1

    End Sub
    Private Sub resetQ6(ByVal bool As Boolean)
        REvent(bool)
        Me.Button_Next.Enabled = bool
    End Sub

#End Region

#Region "Buttons to change page"
    Private Sub Button_Next_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Next.Click
        If ActiveFile.ARCheck Then
            MDIChangePage("E3i1")
        Else
            MDIChangePage("E4")
        End If

    End Sub

#End Region

#Region "Upload/Download Data"

    Public Overrides Sub UpdateData()
        'update manual data

        If Not ActiveFile.ACSurvey(0) Is Nothing Then ComboBox1.SelectedItem = ActiveFile.ACSurvey(0)

        ' The steps run in order because each selection resets the controls below it. TextBox1 and
        ' ComboBox3 are filled only after ComboBox2 is set, and ComboBox4 comes last. Stored
        ' values count from one, so a stored 2 restores index 1.
        If ComboBox1.SelectedItem = "Yes" Then
            If Not ActiveFile.ACSurvey(1) Is Nothing Then
                ComboBox2.SelectedIndex = 0
                TextBox1.Text = ActiveFile.ACSurvey(1)
            End If
            If Not ActiveFile.ACSurvey(2) Is Nothing Then
                ComboBox2.SelectedIndex = 1
                ComboBox3.SelectedIndex = ActiveFile.ACSurvey(2) - 1
            End If

            If Not ActiveFile.ACSurvey(3) Is Nothing Then
                ComboBox4.SelectedIndex = ActiveFile.ACSurvey(3) - 1
            End If

        End If
    End Sub
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        'Reset All Values
        For i = 0 To 3
            ActiveFile.ACSurvey(i) = Nothing
        Next
        'update data values
        ActiveFile.ACSurvey(0) = ComboBox1.SelectedItem
        ' The number is rounded to a whole value with Decimal.Round's default to-even rule, e.g.
        ' "12.6" becomes 13 and "12.5" becomes 12.
        If TextBox1.Enabled AndAlso TextBox1.Text <> "" Then ActiveFile.ACSurvey(1) = Decimal.Round(CDec(TextBox1.Text), 0) Else ActiveFile.ACSurvey(1) = Nothing
        If ComboBox3.SelectedIndex > -1 Then ActiveFile.ACSurvey(2) = ComboBox3.SelectedIndex + 1 Else ActiveFile.ACSurvey(2) = Nothing
        If ComboBox4.SelectedIndex > -1 Then ActiveFile.ACSurvey(3) = ComboBox4.SelectedIndex + 1 Else ActiveFile.ACSurvey(3) = Nothing
        ' Returns False whatever IsSave is.
        Return False
    End Function

#End Region


End Class
