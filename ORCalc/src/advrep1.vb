Imports ORGen

Partial Public Class advrep1
    Inherits MyForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' Control Arrays
    Private NewARctl As Control() = {}
    ''' <summary>
    ''' These start as empty arrays, not Nothing, so Length and loops work before any question
    ''' controls are built.
    ''' </summary>
    Private NewARddl As ComboBox() = {}
    Private NewARlb As CustContLib.CustomCheckedListBox() = {}
    Private NewARlbl As Label() = {}
    Private NewARtlp As TableLayoutPanel() = {}

    ' Table/Label Arrays
    Private CompStr As String() = {}

    ' Question Groups
    Private AR_Question_Groups(10) As Integer
    Private m_PageValid As Boolean = False

    ' The question tabs built by LoadQuestions, keyed by tab name.
    Private TempTabs As Collection

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Option 2 ("Yes") of each building section, in the order of the section tabs' letters.
    Private Const SectionTabs As String = "DEFGHJKLNOP"
    Private Function SectionYes() As RadioButton()
        Return {RadioButton_HVAC_Controls_2, RadioButton_Boilers_2, RadioButton_Ventilation_2, RadioButton_Cooling_2, RadioButton_Lighting_2, RadioButton_DHWS_2,
            RadioButton_Small_Power_2, RadioButton_Lifts_2, RadioButton_Pools_2, RadioButton_Catering_2, RadioButton_Steam_Boiler_2}
    End Function

    ''' <summary>
    ''' Only a question with an answer carrying a Goto steers the questions after it on its tab:
    ''' that answer enables them, any other answer disables them.
    ''' </summary>
    Private Sub Skip_Questions(sender As Object, e As EventArgs)
        Dim GotoIDs As Xml.XmlNodeList = SV.RecommendationXMLDoc.SelectNodes("/Recommendations/QuestLists/QuestList[starts-with(ID,'" & Split(sender.Name, "-")(0) & "-') and normalize-space(Goto)!='']/ID")
        If GotoIDs.Count = 0 Then Exit Sub
        Dim ID As String = If(TypeOf sender Is ComboBox, If(sender.SelectedItem Is Nothing, "", sender.SelectedItem.Value), sender.SelectedValue)
        Dim bGoto As Boolean = False
        For Each n As Xml.XmlNode In GotoIDs
            If n.InnerText = ID Then bGoto = True
        Next
        Dim TLP As Control = sender.Parent
        For i As Integer = TLP.Parent.Controls.GetChildIndex(TLP) + 1 To TLP.Parent.Controls.Count - 1
            TLP.Parent.Controls(i).Enabled = bGoto
        Next
    End Sub

    ''' <summary>
    ''' The page is complete while no compulsory answer is missing.
    ''' </summary>
    Private Sub LoseFocus(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged, ComboBox3.SelectedIndexChanged, ComboBox4.SelectedIndexChanged,
            ComboBox2.LostFocus, ComboBox3.LostFocus, ComboBox4.LostFocus, RadioButton35.CheckedChanged, RadioButton35.LostFocus
        Dim tStr As String = "", tStr2 As String = ""
        ChkCtl(tStr, tStr2, False)
        If GV.LoadNow = 0 Then REvent(tStr2 = "")
    End Sub

    ''' <summary>
    ''' Option 2 puts the section's question tab back (LoadQuestions leaves only A, B, C and M), so
    ''' ChkCtl checks and saves its questions; any other option takes it out again.
    ''' </summary>
    Private Sub Section_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_HVAC_Controls_2.CheckedChanged, RadioButton_Boilers_2.CheckedChanged,
            RadioButton_Ventilation_2.CheckedChanged, RadioButton_Cooling_2.CheckedChanged, RadioButton_Lighting_2.CheckedChanged, RadioButton_DHWS_2.CheckedChanged,
            RadioButton_Small_Power_2.CheckedChanged, RadioButton_Lifts_2.CheckedChanged, RadioButton_Pools_2.CheckedChanged, RadioButton_Catering_2.CheckedChanged,
            RadioButton_Steam_Boiler_2.CheckedChanged
        Dim Key As String = "TabPage" & SectionTabs(Array.IndexOf(SectionYes(), sender))
        If TempTabs Is Nothing OrElse Not TempTabs.Contains(Key) Then Exit Sub
        If sender.Checked Then TabControl1.TabPages.Insert(TabControl1.TabPages.Count - 1, TempTabs(Key)) Else TabControl1.TabPages.Remove(TempTabs(Key))
        LoseFocus(sender, e)
    End Sub

    ''' <summary>
    ''' Builds the questions, then restores the saved answers: "000k-000" rows go to background
    ''' ComboBoxk, the others to the question of that name, whose section is then set to option 2.
    ''' </summary>
    Public Overrides Sub UpdateData()
        LoadQuestions()
        For Each Row As String() In ActiveFile.SelectID
            For j As Integer = 1 To Row.Length - 1
                If Row(0) Like "000[1-4]-000" Then
                    CType(TabPageA.Controls("ComboBox" & Row(0)(3)), ComboBox).SelectedIndex = CInt(Mid(Row(j), 6)) - 1
                ElseIf Row(0) <> "" Then
                    For Each tp As TabPage In TempTabs
                        If tp.Controls.Find(Row(0), True).Length = 1 Then
                            If Not TabControl1.TabPages.Contains(tp) Then SectionYes()(SectionTabs.IndexOf(tp.Tag)).Checked = True
                            Module2.SelectOrCheck(tp, Row(0), Row(j))
                        End If
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Saves the answers. Unanswered questions are listed in ReportForm, whose OK stays disabled
    ''' while a compulsory answer is missing; Cancel keeps the user on the page.
    ''' </summary>
    Public Overrides Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        Dim tStr As String = "", tStr2 As String = ""
        ChkCtl(tStr, tStr2, True)
        REvent(tStr2 = "")
        If IsSave OrElse tStr & tStr2 = "" Then Return False
        Dim RF As New ReportForm
        RF.Text = "Advisory Report Questions"
        RF.Label1.Text = "The following questions have not been answered:"
        RF.TextBox1.Text = tStr & tStr2
        RF.CompBln = (tStr2 <> "")
        RF.SetButtonEnabledStatus()
        Return RF.ShowDialog() <> DialogResult.OK
    End Function

    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        ORC_MDI_Pages.MDIChangePage("E3i3")
    End Sub

End Class
