Imports System.Data

''' <summary>
''' Page E3i2 (advrep1) on an AR file with the shipped Recommendations.rxml.
''' </summary>
Public Class AdvisoryQuestionsTests

    ''' <summary>
    ''' Searches the whole current page form (SV.meForm) by control name, nested containers
    ''' included. A missing name gives Nothing, and a control of another type throws
    ''' InvalidCastException.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(name As String) As T
        Return DirectCast(Harness.Find(SV.meForm, name), T)
    End Function

    ''' <summary>
    ''' First throws if no item carries this answer ID, so a changed question file fails here rather
    ''' than at a later assertion. Pump lets the page's selection handlers run before the test goes
    ''' on.
    ''' </summary>
    Private Shared Sub Pick(combo As String, answerID As String)
        Dim c = Ctl(Of ComboBox)(combo)
        c.SelectedItem = c.Items.Cast(Of cValue).First(Function(v) v.Value = answerID)
        Harness.Pump()
    End Sub

    ''' <summary>
    ''' Tab page names in display order, so a test can see which question groups are shown at the
    ''' moment.
    ''' </summary>
    Private Shared Function TabNames() As String()
        Return Ctl(Of TabControl)("TabControl1").TabPages.Cast(Of TabPage).Select(Function(t) t.Name).ToArray()
    End Function

    ''' <summary>Clicks Next; a ReportForm it opens is read and cancelled. Returns its text, or Nothing.</summary>
    Private Shared Function NextReport(Optional ByRef okEnabled As Boolean = False) As String
        Dim text As String = Nothing, ok As Boolean
        Harness.Answer(Sub(f)
                           text = Harness.Find(f, "TextBox1").Text
                           ok = Harness.Find(f, "butOk").Enabled
                           f.DialogResult = DialogResult.Cancel
                       End Sub)
        Ctl(Of Button)("Button_Next").PerformClick()
        Harness.Pump()
        okEnabled = ok
        Return text
    End Function

    ''' <summary>
    ''' With no file, ProjectChoice is answered with item 3, giving a new AR. Otherwise the file is
    ''' opened from the command-line arguments. Either way the test then jumps straight to page
    ''' E3i2.
    ''' </summary>
    Private Shared Sub StartAR(Optional file As String = Nothing)
        If file Is Nothing Then Harness.Start(choice:=Harness.Choose(3)) Else Harness.Start({file})
        ORC_MDI_Pages.MDIChangePage("E3i2")
        Harness.Pump()
    End Sub

    <Fact>
    Public Sub AnswersAreCheckedSavedAndRestored()
        Dim file = Path.Combine(Path.GetTempPath(), "e3i2-" & Guid.NewGuid().ToString("N") & ".orc")
        StartAR()
        Try
            ' The tabs a new AR shows before any answer adds one.
            Assert.Equal({"TabPageA", "TabPageB", "TabPageC", "TabPageM"}, TabNames())
            ' Picks the second entry in each of ComboBox1 to ComboBox4. The reload below checks
            ' that ComboBox4 kept it.
            For k = 1 To 4
                Ctl(Of ComboBox)("ComboBox" & k).SelectedIndex = 1
            Next
            Pick("0005-000", "0005-001")
            Pick("0010-000", "0010-001")
            Pick("0011-000", "0011-002")
            ' Option 2 of Boilers brings its tab, and so its question, into the check.
            Ctl(Of RadioButton)("RadioButton_Boilers_2").Checked = True
            Assert.Contains("TabPageE", TabNames())
            ' The answer carrying a Goto enables the question after it.
            Assert.False(Ctl(Of Control)("0007-000").Enabled)
            Pick("0006-000", "0006-001")
            Assert.True(Ctl(Of Control)("0007-000").Enabled)
            Dim ok As Boolean
            ' A report opens because Boilers Q.1 is still unanswered. OK stays enabled, unlike in
            ' the compulsory case tested below, and cancelling keeps the user on E3i2.
            Dim report = NextReport(ok)
            Assert.Contains("Boilers, Q.1", report)
            Assert.True(ok)
            Assert.Equal("E3i2", ORC_MDI_Pages.CurrentForm)

            Pick("0020-000", "0020-002")
            Dim list = Ctl(Of CustContLib.CustomCheckedListBox)("0007-000")
            ' The tick is made by writing the string "True" into the bound row's CHECKED column.
            ' This is the same form the reload assertion reads back.
            list.Items.Cast(Of DataRowView).First(Function(r) r("ID").ToString = "0007-002").Row("CHECKED") = "True"
            ' With nothing left to report, Next goes to E3i3 without a dialog and marks the AR
            ' questions as done.
            Ctl(Of Button)("Button_Next").PerformClick() : Harness.Pump()
            Assert.Equal("E3i3", ORC_MDI_Pages.CurrentForm)
            Assert.True(ActiveFile.p_ARQuestion)
            ' Save As opens a modal file dialog, so its answer must be queued first.
            Harness.Answer(Harness.FileDialog(file))
            MDI.SaveAsToolStripMenuItem.PerformClick() : Harness.Pump()
        Finally
            Harness.Stop()
        End Try

        ' A fresh start that opens the saved file, so every value below comes from the file and
        ' not from leftover state.
        StartAR(file)
        Try
            Assert.Equal(1, Ctl(Of ComboBox)("ComboBox4").SelectedIndex)
            Assert.True(Ctl(Of RadioButton)("RadioButton_Boilers_2").Checked)
            Assert.Equal("0020-002", CType(Ctl(Of ComboBox)("0020-000").SelectedItem, cValue).Value)
            Assert.Equal("0006-001", CType(Ctl(Of ComboBox)("0006-000").SelectedItem, cValue).Value)
            Dim list = Ctl(Of CustContLib.CustomCheckedListBox)("0007-000")
            Assert.True(list.Enabled)
            ' Along with list.Enabled, this shows that the Goto answer and the ticked item both
            ' survived the save.
            Assert.Equal("True", list.Items.Cast(Of DataRowView).First(Function(r) r("ID").ToString = "0007-002")("CHECKED").ToString)
        Finally
            Harness.Stop()
            ' The temporary file is deleted even when an assertion above fails.
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub NextWithCompulsoryAnswerMissingDisablesOK()
        StartAR()
        Try
            ' ok starts True, so the assertion proves that NextReport really read a disabled OK
            ' button.
            Dim ok As Boolean = True
            Assert.Contains("Compulsory: Background Information, Q.1", NextReport(ok))
            Assert.False(ok)
            Assert.Equal("E3i2", ORC_MDI_Pages.CurrentForm)
        Finally
            Harness.Stop()
        End Try
    End Sub

End Class
