' A form for choosing a replacement when a benchmark name and option cannot be matched. On load it
' fills the name list from every Benchmark element in the shared CIP document, sorted by Name. It
' preselects the missing name if it is present, or the first name otherwise. Choosing a name
' refills the option list with that benchmark's options. When the chosen name equals the missing
' name, the option sharing the longest leading run of characters with the missing option is
' preselected.
Imports System.Xml.XPath
Imports System.Xml

Public Class Missingbenchmark

    ''' <summary>
    ''' The two strMissing fields are set before the form loads, shown in quotes on the labels, and
    ''' used to pick default selections.
    ''' </summary>
    Public strMissingName As String
    Public strMissingOption As String
    ''' <summary>
    ''' The two strFound fields hold the current choice: the name is updated by cbName and the
    ''' option by cbOption.
    ''' </summary>
    Public strFoundName As String
    Public strFoundOption As String


    Private Sub Missingbenchmark_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblMissingName.Text = Chr(34) + strMissingName + Chr(34)
        lblMissingOption.Text = Chr(34) + strMissingOption + Chr(34)

        Dim objxmlDocIn As XmlDocument
        Dim objNameSpaceMgrIN As XmlNamespaceManager
        Dim objNodeListIN As XmlNodeList
        Dim objNodeIN As XmlNode


        objxmlDocIn = SV.CIPXMLDoc
        objNameSpaceMgrIN = SetupNameSpaces(objxmlDocIn, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")

        objNodeListIN = objxmlDocIn.SelectNodes("//CIP:Benchmark", objNameSpaceMgrIN)

        Dim namenav As XPathNavigator = objxmlDocIn.CreateNavigator()
        Dim nameexpr As XPathExpression = namenav.Compile("//CIP:Benchmark")
        Dim selectexpr As XPathExpression = namenav.Compile("CIP:Name")

        ' Both compiled expressions need the namespace manager, or the CIP prefix cannot be
        ' resolved when they are evaluated.
        selectexpr.SetContext(objNameSpaceMgrIN)
        ' Sorting on the Name text lists names alphabetically in the combo box. The same
        ' selectexpr then reads each benchmark's name inside the loop.
        nameexpr.AddSort(selectexpr, XmlSortOrder.Ascending, XmlCaseOrder.None, String.Empty, XmlDataType.Text)
        nameexpr.SetContext(objNameSpaceMgrIN)
        Dim iteratorout As XPathNodeIterator = namenav.Select(nameexpr)

        Dim nameval As String
        Dim bolFound As Boolean
        bolFound = False

        While iteratorout.MoveNext()

            nameval = iteratorout.Current.SelectSingleNode(selectexpr).Value

            cbName.Items.Add(nameval)

            If nameval = strMissingName Then
                bolFound = True
            End If

        End While

        If bolFound Then
            ' Setting SelectedItem raises cbName_SelectedIndexChanged, which fills the option list
            ' for the selected name.
            cbName.SelectedItem = strMissingName
        Else
            cbName.SelectedItem = cbName.Items(0)
        End If

    End Sub

    Private Sub cbName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbName.SelectedIndexChanged

        Dim objxmlDocIn As XmlDocument
        Dim objNameSpaceMgrIN As XmlNamespaceManager
        Dim objNodeListIN As XmlNodeList
        Dim objNodeIN As XmlNode


        ' The option list is cleared first so that options from a previously chosen benchmark
        ' never remain.
        strFoundName = cbName.SelectedItem
        cbOption.Items.Clear()

        objxmlDocIn = SV.CIPXMLDoc
        objNameSpaceMgrIN = SetupNameSpaces(objxmlDocIn, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")

        objNodeListIN = objxmlDocIn.SelectNodes("//CIP:Benchmark", objNameSpaceMgrIN)

        Dim namenav As XPathNavigator = objxmlDocIn.CreateNavigator()
        Dim nameexpr As XPathExpression = namenav.Compile("//CIP:Benchmark")
        Dim selectexpr As XPathExpression = namenav.Compile("CIP:Name")

        selectexpr.SetContext(objNameSpaceMgrIN)
        nameexpr.AddSort(selectexpr, XmlSortOrder.Ascending, XmlCaseOrder.None, String.Empty, XmlDataType.Text)
        nameexpr.SetContext(objNameSpaceMgrIN)
        Dim iteratorout As XPathNodeIterator = namenav.Select(nameexpr)

        Dim nameval As String
        Dim optionval As String

        Dim optionIter As XPathNodeIterator
        Dim optionNav As XPathNavigator

        Dim valueList As XPathExpression
        Dim indexExpr As XPathExpression

        Dim tmpval As Integer
        Dim maxval As Integer
        maxval = -1
        Dim maxOption As String
        maxOption = ""

        While iteratorout.MoveNext()


            nameval = iteratorout.Current.SelectSingleNode(selectexpr).Value

            If nameval = strFoundName Then
                optionNav = iteratorout.Current.CreateNavigator
                indexExpr = optionNav.Compile("CIP:Options/CIP:Option")
                indexExpr.SetContext(objNameSpaceMgrIN)
                ' Options are sorted by their own text, so on equal overlap the alphabetically
                ' earliest option wins.
                indexExpr.AddSort(".", XmlSortOrder.Ascending, XmlCaseOrder.None, String.Empty, XmlDataType.Text)
                optionIter = optionNav.Select(indexExpr)

                While optionIter.MoveNext()
                    optionval = optionIter.Current.Value
                    cbOption.Items.Add(optionval)
                    ' For example, option "Office B" against missing "Office A" scores 7, the
                    ' length of "Office ". Since maxval starts at -1, the first option always
                    ' becomes the candidate, even when it scores 0.
                    tmpval = OverlapAmount(optionval, strMissingOption)

                    If tmpval > maxval Then
                        maxval = tmpval
                        maxOption = optionval
                    End If
                End While

                ' Only the first benchmark whose name matches is used; any later duplicates are
                ' ignored.
                Exit While
            End If

        End While

        ' An option is preselected only when the missing name itself is chosen and some option
        ' exists. Otherwise OK stays disabled until the user picks an option.
        If (cbName.SelectedItem = strMissingName) And maxOption <> "" Then
            cbOption.SelectedItem = maxOption
        Else
            butOk.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Counts matching leading characters case-sensitively, stopping at the first mismatch or at
    ''' the end of the shorter string. For example, "ABC" against "ABD" gives 2, and an empty string
    ''' gives 0.
    ''' </summary>
    Private Function OverlapAmount(StrCip As String, strOrc As String) As Integer

        Dim lngCount As Integer

        lngCount = 0

        For i As Integer = 0 To Math.Min(StrCip.Length, strOrc.Length) - 1
            If StrCip.Substring(i, 1) <> strOrc.Substring(i, 1) Then
                Exit For
            End If
            lngCount += 1
        Next


        Return lngCount

    End Function


    Private Sub cbOption_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbOption.SelectedIndexChanged
        ' Any option selection, whether by the user or by the preselection in
        ' cbName_SelectedIndexChanged, enables OK.
        butOk.Enabled = True
        strFoundOption = cbOption.SelectedItem
    End Sub

End Class
