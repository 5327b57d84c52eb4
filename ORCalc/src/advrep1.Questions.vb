' Runs the advanced-report questions form, which has a group of three radio buttons for each
' service area. On load it subscribes ActiveFile.CheckForData to PageNowValid and then calls
' UpdateData. REvent raises PageNowValid under the key "ARQuestion" and records the result in
' m_PageValid. LoadQuestions reads the recommendation XML held by SV and sets up one tab page for
' each distinct section. It keeps those pages in TempTabs and then trims the tab control.
Partial Public Class advrep1
    Inherits MyForm

    Friend WithEvents Label13 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RadioButton_Ventilation_1 As RadioButton
    Friend WithEvents RadioButton_Ventilation_2 As RadioButton
    Friend WithEvents RadioButton_Ventilation_3 As RadioButton
    Friend WithEvents Panel6 As Panel
    Friend WithEvents RadioButton_Cooling_1 As RadioButton
    Friend WithEvents RadioButton_Cooling_2 As RadioButton
    Friend WithEvents RadioButton_Cooling_3 As RadioButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents RadioButton_Lighting_1 As RadioButton
    Friend WithEvents RadioButton_Lighting_2 As RadioButton
    Friend WithEvents RadioButton_Lighting_3 As RadioButton
    Friend WithEvents Label15 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents RadioButton_DHWS_1 As RadioButton
    Friend WithEvents RadioButton_DHWS_2 As RadioButton
    Friend WithEvents RadioButton_DHWS_3 As RadioButton
    Friend WithEvents Panel10 As Panel
    Friend WithEvents RadioButton_Small_Power_1 As RadioButton
    Friend WithEvents RadioButton_Small_Power_2 As RadioButton
    Friend WithEvents RadioButton_Small_Power_3 As RadioButton
    Friend WithEvents Panel12 As Panel
    Friend WithEvents RadioButton_Pools_1 As RadioButton
    Friend WithEvents RadioButton_Pools_2 As RadioButton
    Friend WithEvents RadioButton_Pools_3 As RadioButton
    Friend WithEvents Panel13 As Panel
    Friend WithEvents RadioButton_Catering_1 As RadioButton
    Friend WithEvents RadioButton_Catering_2 As RadioButton
    Friend WithEvents RadioButton_Catering_3 As RadioButton
    Friend WithEvents Panel15 As Panel
    Friend WithEvents RadioButton_Steam_Boiler_1 As RadioButton
    Friend WithEvents RadioButton_Steam_Boiler_2 As RadioButton
    Friend WithEvents RadioButton_Steam_Boiler_3 As RadioButton
    Friend WithEvents Panel14 As Panel
    Friend WithEvents RadioButton34 As RadioButton
    Friend WithEvents RadioButton35 As RadioButton
    Friend WithEvents RadioButton36 As RadioButton
    Friend WithEvents Label31 As Label
    Friend WithEvents ComboBox9 As ComboBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents ComboBox10 As ComboBox
    Friend WithEvents ComboBox11 As ComboBox
    Friend WithEvents Label37 As Label
    Friend WithEvents ComboBox12 As ComboBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Button_Next As CustContLib.StateButton
    Friend WithEvents Button_Prev As CustContLib.StateButton

    Public Event PageNowValid As PageNowValidEventHandler
    ''' <summary>
    ''' The event is raised before m_PageValid is stored, so handlers such as CheckForData run while
    ''' m_PageValid still holds the previous state.
    ''' </summary>
    Private Sub REvent(ByVal complete As Boolean)
        RaiseEvent PageNowValid("ARQuestion", complete)
        m_PageValid = complete
    End Sub
    Private Sub advrep1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Subscribing before UpdateData means any validity event raised during the update already
        ' reaches CheckForData.
        AddHandler PageNowValid, AddressOf ActiveFile.CheckForData
        UpdateData()
    End Sub
    ''' <summary>
    ''' The return type is untyped (Object), so callers cast the result with CType; it gives the
    ''' matching node list, or Nothing when SelectNodes returns Nothing.
    ''' </summary>
    Private Function getNodes(XPathstr As String, node As Xml.XmlNode, nsmgr As Xml.XmlNamespaceManager)
        Dim RetNodes As Xml.XmlNodeList
        RetNodes = node.SelectNodes(XPathstr, nsmgr)
        If RetNodes Is Nothing Then
            Return Nothing
        Else
            Return RetNodes
        End If
    End Function
    Public Sub LoadQuestions()
        ' ReDim Preserve resizes CompStr to exactly three slots, keeping any earlier contents,
        ' which the next lines then overwrite.
        ReDim Preserve CompStr(2)
        CompStr(0) = "A2"
        CompStr(1) = "A3"
        CompStr(2) = "A4"

        Dim RecDoc As Xml.XmlDocument = SV.RecommendationXMLDoc

        Dim RecRoot As Xml.XmlNode = RecDoc.SelectSingleNode("/Recommendations")

        ' The XPath keeps only the first QuestList for each SectionRef value, in document order;
        ' for example, SectionRefs A, A, B, C, B yield A, B, C, so each section gets one tab. The
        ' namespace manager is Nothing because the path uses no prefixes.
        Dim tabList As Xml.XmlNodeList = CType(getNodes("QuestLists/QuestList[not(SectionRef=preceding-sibling::QuestList/SectionRef)]/SectionRef", RecRoot, Nothing), Xml.XmlNodeList)
        Dim strTabName As String


        MDI.SetStatusText("Loading")
        ' The range allows one step up front plus one for each distinct section.
        MDI.SetupProgreessBar(1, 1 + tabList.Count, 1)

        ' TempTabs is reused across calls, so it is cleared instead of refilled; Collection.Add
        ' throws on a duplicate key such as a tab name added twice.
        If TempTabs Is Nothing Then
            TempTabs = New Collection
        Else
            TempTabs.Clear()
        End If
        For Each sectionNum As Xml.XmlNode In tabList
            strTabName = sectionNum.InnerText

            'Handle Ventilation having 2 sections (Hard coded because Adv Report isn't likely to change)
            If strTabName <> "A" Then
                ' Sections with no page named "TabPage" plus the section name are skipped, though
                ' the progress bar still advances for them.
                If TabControl1.TabPages.ContainsKey("TabPage" & strTabName) Then
                    Dim tabTP As TabPage = TabControl1.TabPages.Item("TabPage" & strTabName)
                    SetupTabPage(tabTP, strTabName)
                    TempTabs.Add(tabTP, tabTP.Name)
                End If
            End If
            MDI.IncreaseProgressBarValue(1)
        Next

        ' The upper bound is evaluated once, and index 3 is removed repeatedly; with ten pages P0
        ' to P9, six removals drop P3 to P8 and leave P0, P1, P2 and P9. Nothing is removed when
        ' there are four pages or fewer.
        For i = 1 To TabControl1.TabPages.Count - 4
            TabControl1.TabPages.RemoveAt(3)
        Next
        MDI.FinishProgressBar()


    End Sub
End Class
