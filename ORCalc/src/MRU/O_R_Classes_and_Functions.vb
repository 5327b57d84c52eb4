Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports System.Xml.XPath
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Imports System.IO
Imports System.Security
Imports System.Windows.Forms




Namespace MRU
    ''' <summary>
    ''' Implemented by the owner form; Initialize rejects any form that does not implement it, and
    ''' OnMRUClicked converts the form to this interface to pass on the chosen path.
    ''' </summary>
    Public Interface IMRUClient
        Sub OpenMRUFile(ByVal fileName As String)
    End Interface ' IMRUClient


    ''' <summary>
    ''' Keeps a most-recent-first list of file paths in mruList and rebuilds the submenu of the
    ''' given menu item each time its parent menu drops down. It copies the list into the caller's
    ''' StringCollection when the owner form closes. Initialize must run before the list is used,
    ''' because it attaches the handlers and loads the saved entries.
    ''' </summary>
    Public Class MRUManager

        Private ownerForm As Form
        Private menuItemMRU As ToolStripMenuItem
        Private menuItemParent As ToolStripMenuItem
        ''' <summary>
        ''' Capacity of mruList; Add drops the oldest entry once this count is reached.
        ''' </summary>
        Private maxNumberOfFiles As Integer = 10
        ''' <summary>
        ''' Paths longer than this are shortened by GetShortDisplayName before they are shown as
        ''' menu text.
        ''' </summary>
        Private maxDisplayLength As Integer = 40
        ''' <summary>
        ''' Index 0 is the most recently added path; entries stay unique because Add removes any
        ''' earlier copy first.
        ''' </summary>
        Private mruList As New ArrayList
        ''' <summary>
        ''' Passed in ByRef through Initialize; LoadMRU reads it once, and OnOwnerClosing clears and
        ''' refills the same collection object, so the caller sees the updated list in it.
        ''' </summary>
        Private RecentFiles As System.Collections.Specialized.StringCollection

        Public Property MaxDisplayNameLength() As Integer
            Get
                Return maxDisplayLength
            End Get
            Set(ByVal Value As Integer)
                ' Values below 10 are raised to 10, e.g. setting 4 stores 10.
                maxDisplayLength = Value
                If (maxDisplayLength < 10) Then
                    maxDisplayLength = 10
                End If
            End Set
        End Property

        Public Property MaxMRULength() As Integer
            Get
                Return maxNumberOfFiles
            End Get
            Set(ByVal Value As Integer)
                ' Lowering the limit trims the tail at once; with 5 entries and a new value of 3,
                ' RemoveRange(3, 2) drops the two oldest.
                maxNumberOfFiles = Value
                If (maxNumberOfFiles < 1) Then
                    maxNumberOfFiles = 1
                End If
                If (mruList.Count > maxNumberOfFiles) Then
                    mruList.RemoveRange(maxNumberOfFiles, mruList.Count - maxNumberOfFiles)
                End If
            End Set
        End Property
        ''' <summary>
        ''' Order matters: the owner is checked for IMRUClient, then the parent menu is found, then
        ''' handlers are attached and the saved list is loaded. A failed cast of OwnerItem is
        ''' swallowed, so the Nothing check below reports it as a missing parent.
        ''' </summary>
        Public Sub Initialize(ByVal owner As Form, ByVal mruItem As ToolStripMenuItem, ByRef RFCol As System.Collections.Specialized.StringCollection)
            ownerForm = owner
            If (TypeOf owner Is IMRUClient) = False Then
                Throw New Exception("MRUManager: Owner form doesn't implement IMRUClient interface")
            End If
            menuItemMRU = mruItem
            Try
                menuItemParent = CType(menuItemMRU.OwnerItem, ToolStripMenuItem)
            Catch
            End Try
            If menuItemParent Is Nothing Then
                Throw New Exception("MRUManager: Cannot find parent of MRU menu item")
            End If
            RecentFiles = RFCol
            ' The submenu is rebuilt on each DropDownOpening of the parent, so changes made by Add
            ' or Remove appear the next time the menu opens.
            AddHandler menuItemParent.DropDownOpening, AddressOf Me.OnMRUParentPopup
            ' FormClosing is the only point where the list is written back to RecentFiles.
            AddHandler ownerForm.FormClosing, AddressOf Me.OnOwnerClosing
            ' LoadMRU reads RecentFiles, so RecentFiles must be assigned before this call.
            LoadMRU()
        End Sub

        ''' <summary>
        ''' Moves an existing path to the top instead of duplicating it. With a maximum of 3 and
        ''' list [a,b,c], Add("d") removes c and inserts d, giving [d,a,b]; Add("b") then removes b
        ''' and reinserts it, giving [b,d,a].
        ''' </summary>
        Public Sub Add(ByVal file As String)
            ' If already in list, remove old occurance
            Remove(file)
            ' Check if we are going to overflow the list
            If (mruList.Count = maxNumberOfFiles) Then
                ' Removing only the last entry is enough because Add and the MaxMRULength setter
                ' keep the count at or below capacity before each insert.
                mruList.RemoveAt(maxNumberOfFiles - 1)
            End If
            ' Insert the new file at the top of the MRU list
            mruList.Insert(0, file)
        End Sub

        ''' <summary>
        ''' Compares with = and removes only the first match; leaving right after RemoveAt stops the
        ''' For Each from continuing over the changed list.
        ''' </summary>
        Public Sub Remove(ByVal file As String)
            Dim f As String
            Dim index As Integer = 0

            ' Find the match, and remove the item
            For Each f In mruList
                If f = file Then
                    mruList.RemoveAt(index)
                    Exit Sub
                End If
                index += 1
            Next f
        End Sub

        ''' <summary>
        ''' Old items are cleared and new ones created on each opening, with the shortened name as
        ''' Text and the full path as ToolTipText. An empty list disables the submenu instead of
        ''' showing it empty.
        ''' </summary>
        Private Sub OnMRUParentPopup(ByVal sender As Object, ByVal e As EventArgs)
            If menuItemMRU.HasDropDownItems Then
                menuItemMRU.DropDownItems.Clear()
            End If

            If mruList.Count = 0 Then
                menuItemMRU.Enabled = False
            Else
                Dim entry As String
                Dim menuItem As ToolStripMenuItem
                menuItemMRU.Enabled = True

                For Each entry In mruList
                    menuItem = New ToolStripMenuItem(GetShortDisplayName(entry, maxDisplayLength))
                    menuItem.ToolTipText = entry
                    ' OnMRUClicked reads the path back from ToolTipText of the clicked item.
                    AddHandler menuItem.Click, AddressOf Me.OnMRUClicked
                    menuItemMRU.DropDownItems.Add(menuItem)
                Next
            End If
        End Sub

        ''' <summary>
        ''' The path comes from ToolTipText, not the display text, because the display text may be
        ''' shortened with "...". An empty tooltip is ignored.
        ''' </summary>
        Private Sub OnMRUClicked(ByVal sender As Object, ByVal e As EventArgs)
            Dim menuItem As ToolStripMenuItem
            Dim file As String

            menuItem = CType(sender, ToolStripMenuItem)
            If (menuItem IsNot Nothing) Then
                file = menuItem.ToolTipText
                If (file.Length > 0) Then
                    ' The implicit conversion relies on Initialize having checked that the owner
                    ' implements IMRUClient.
                    Dim IsMruClient As IMRUClient = ownerForm
                    IsMruClient.OpenMRUFile(file)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Refills the caller's collection in most-recent-first order; an exception is shown in a
        ''' message box instead of stopping the form from closing.
        ''' </summary>
        Private Sub OnOwnerClosing(ByVal sender As Object, ByVal e As CancelEventArgs)
            Try
                If RecentFiles IsNot Nothing Then
                    RecentFiles.Clear()
                    If mruList.Count > 0 Then
                        For Each f As String In mruList
                            RecentFiles.Add(f)
                        Next
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("Saving MRU to Registry failed: " & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Empty strings in the stored collection are skipped; if an exception occurs, the error is
        ''' shown and the entries added before it remain in the list.
        ''' </summary>
        Private Sub LoadMRU()
            Try
                mruList.Clear()
                Dim MRUFilepath As String
                For Each MRUFilepath In RecentFiles
                    If MRUFilepath.Length > 0 Then
                        mruList.Add(MRUFilepath)
                    End If
                Next

            Catch ex As Exception
                MessageBox.Show("Loading MRU from Registry failed: " & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Returns the path unchanged if it fits; otherwise keeps the start of the directory, then
        ''' "...\", then the file name. With maxLen 40 and file name "report.xml" (10 characters),
        ''' nIndex = 40 - 14 = 26, so the first 26 characters of the directory are followed by
        ''' "...\report.xml", 40 characters in all.
        ''' </summary>
        Private Function GetShortDisplayName(ByVal longName As String, ByVal maxLen As Integer) As String
            Dim shortName As String
            Dim sourceDir As String
            Dim filePart As String

            ' Get the file's path and name
            If (longName.Length <= maxLen) Then
                Return longName
            End If
            filePart = System.IO.Path.GetFileName(longName)
            ' If the file name is very long then chop off the start, else use the full file name
            Dim nIndex As Integer = maxLen - (filePart.Length + 4) ' Allow for x...\y.dat

            If (nIndex > 1) Then
                sourceDir = System.IO.Path.GetDirectoryName(longName)
                Return Left(sourceDir, nIndex) + "...\" + filePart
            Else
                ' When the file name leaves no room for a directory, only the name is shown; with
                ' maxLen 40 and a 45-character name, nIndex is -9 and the result is its first 37
                ' characters plus "...". Inside this class maxLen is never below 10, so the maxLen
                ' < 4 branch is reached only by other values passed in.
                If (maxLen < 4) Then
                    Return Left(filePart, maxLen)
                Else
                    If (filePart.Length < maxLen) Then
                        shortName = filePart
                    Else
                        shortName = Left(filePart, maxLen - 3) + "..."
                    End If
                End If
                Return shortName
            End If
        End Function
    End Class '  MRUManager
End Namespace

''' <summary>
''' Groups XPath lookups, a keyed hash stored in a top-level XML comment, and import helpers that
''' read one node value and append a line to a log string.
''' </summary>
Module XML_Functions
    'VB.net XML functions

    Friend FMPassword As String
    ''' <summary>
    ''' Result of CheckHashOk: Missing for no document, no hash comment or an empty stored hash; Bad
    ''' when the hashes differ or computing fails; Ok when they match.
    ''' </summary>
    Public Enum HashStatus
        Ok
        Bad
        Missing
    End Enum
    ''' <summary>
    ''' Prefix at the start of the hash comment's text; GetHashNode finds the comment by it and
    ''' CheckHashOk strips exactly this many characters.
    ''' </summary>
    Friend Const HashIdentifier As String = "OrcHash:"

    ''' <summary>
    ''' No return type is declared, so the XmlNodeList comes back as Object.
    ''' </summary>
    Public Function getNodes(ByVal XPathstr As String, ByVal node As XmlNode, ByVal nsmgr As XmlNamespaceManager)
        Dim nodes As XmlNodeList
        nodes = node.SelectNodes(XPathstr, nsmgr)
        If nodes Is Nothing Then
            Return Nothing
        Else
            Return nodes
        End If
    End Function
    ''' <summary>
    ''' Registers one prefix and URI pair on a manager built from the document's name table, so
    ''' XPath strings passed to the other functions can use that prefix.
    ''' </summary>
    Public Function SetupNameSpaces(ByVal xmlDoc As XmlDocument, ByVal strPrefix As String, ByVal strURI As String) As XmlNamespaceManager

        If xmlDoc Is Nothing Then Return Nothing
        Dim nsmgr As New XmlNamespaceManager(xmlDoc.NameTable)
        nsmgr.AddNamespace(strPrefix, strURI)
        Return nsmgr
    End Function

    ''' <summary>
    ''' Returns Nothing instead of throwing for a null node, no match or an invalid XPath; otherwise
    ''' the text of the first matching node only.
    ''' </summary>
    Public Function getNodeText(ByVal XPathstr As String, ByVal node As XmlNode, ByVal nsmgr As XmlNamespaceManager)
        Try
            If node Is Nothing Then Return Nothing
            Dim n As XmlNode
            n = node.SelectSingleNode(XPathstr, nsmgr)
            If n Is Nothing Then Return Nothing
            Return n.InnerText
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Recomputes the hash over the nodes selected by strNodePath plus FMPassword and compares it
    ''' with the text after the identifier in the hash comment. An exact comparison works because
    ''' AddHashNode writes the value from the same GenerateXmlNodesHash, which uppercases it. If
    ''' strNodePath matches no nodes, GenerateXmlNodesHash throws and the result is Bad.
    ''' </summary>
    Public Function CheckHashOk(ByVal xmldoc As XmlDocument, ByVal strNodePath As String, ByVal nsmgr As XmlNamespaceManager) As HashStatus
        Dim node As XmlNode
        Dim hashstr As String, computedHash As String
        Dim startpos As Integer

        CheckHashOk = HashStatus.Missing
        If xmldoc Is Nothing Then Exit Function
        node = GetHashNode(xmldoc, HashIdentifier, nsmgr)
        If node Is Nothing Then Exit Function
        Try
            startpos = HashIdentifier.Length
            ' The identifier is taken to start at position 0 of the comment text, while
            ' GetHashNode accepts it anywhere in the text.
            hashstr = node.InnerText.Substring(startpos, node.InnerText.Length - startpos)
            If hashstr = "" Then Exit Function
            Dim nlist As XmlNodeList
            nlist = xmldoc.SelectNodes(strNodePath, nsmgr)
            computedHash = GenerateXmlNodesHash(nlist, FMPassword)
            If hashstr = computedHash Then
                CheckHashOk = HashStatus.Ok
            Else
                CheckHashOk = HashStatus.Bad
            End If
        Catch ex As Exception
            CheckHashOk = HashStatus.Bad
        End Try
    End Function

    ''' <summary>
    ''' Uses the same comment lookup as the hash with any identifier; returns the text after it, or
    ''' "" when no comment contains it or the text is too short.
    ''' </summary>
    Public Function GetCommentText(ByVal xmldoc As XmlDocument, ByVal strCommentIdentifier As String, ByVal nsp As XmlNamespaceManager) As String
        Dim node As XmlNode
        Dim commentText As String = ""
        Dim startpos As Integer

        node = GetHashNode(xmldoc, strCommentIdentifier, nsp)
        If node Is Nothing Then Return commentText
        Try
            startpos = strCommentIdentifier.Length
            commentText = node.InnerText.Substring(startpos, node.InnerText.Length - startpos)
        Catch ex As Exception
        End Try
        Return commentText
    End Function

    ''' <summary>
    ''' Reuses the existing hash comment or appends a new one as the document's last top-level
    ''' child, then writes the identifier followed by the hash. Any later change to the hashed nodes
    ''' makes CheckHashOk report Bad. An exception from GenerateXmlNodesHash for no matching nodes
    ''' reaches the caller; otherwise the result is True.
    ''' </summary>
    Public Function AddHashNode(ByVal xmldoc As XmlDocument, ByVal strNodePath As String, ByVal nsp As XmlNamespaceManager) As Boolean
        Dim node As XmlNode = GetHashNode(xmldoc, HashIdentifier, nsp)
        Dim nodelist As XmlNodeList
        If node Is Nothing Then
            node = xmldoc.CreateComment("")
            xmldoc.AppendChild(node)
        End If
        nodelist = xmldoc.SelectNodes(strNodePath, nsp)
        node.InnerText = HashIdentifier & GenerateXmlNodesHash(nodelist, FMPassword)
        Return True
    End Function

    ''' <summary>
    ''' Searches only comments that are direct children of the document ("/comment()") and returns
    ''' the first whose text contains the identifier, or Nothing.
    ''' </summary>
    Private Function GetHashNode(ByVal xmldoc As XmlDocument, ByVal CommentIdentifier As String, ByVal nsp As XmlNamespaceManager) As XmlNode
        Dim commentlist As XmlNodeList = xmldoc.SelectNodes("/comment()", nsp)
        Dim i As Integer
        GetHashNode = Nothing
        For Each xnode In commentlist
            i = xnode.InnerText.IndexOf(CommentIdentifier)
            If i > -1 Then
                GetHashNode = CType(xnode, XmlNode)
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Joins the InnerXml of each node in list order, appends the password and returns the
    ''' uppercase hex MD5 of that string, so the result depends on node order, the markup inside the
    ''' nodes and FMPassword. Throws for a null or empty list.
    ''' </summary>
    Public Function GenerateXmlNodesHash(ByVal NodesToHash As XmlNodeList, ByVal StrPassword As String) As String
        Dim xmlAsString As String = ""

        If (NodesToHash Is Nothing) OrElse (NodesToHash.Count = 0) Then
            GenerateXmlNodesHash = "Error"
            Throw New Exception("No nodes available for Hashing")
        End If

        For Each xnode As XmlNode In NodesToHash
            xmlAsString &= xnode.InnerXml
        Next
        xmlAsString &= StrPassword
        GenerateXmlNodesHash = ConvertToUpper(getMd5Hash(xmlAsString))

    End Function

    ''' <summary>
    ''' Text is turned into bytes with Encoding.Default, which depends on the platform and system
    ''' settings, so non-ASCII text can give different hashes on different machines. The result is
    ''' 32 lowercase hex characters, two per byte of the 16-byte digest.
    ''' </summary>
    Public Function getMd5Hash(ByVal input As String) As String
        Dim md5Hasher As MD5CryptoServiceProvider
        Dim hashed As Byte()
        If input Is Nothing Then input = ""
        md5Hasher = New MD5CryptoServiceProvider()
        hashed = md5Hasher.ComputeHash(Encoding.Default.GetBytes(input))
        Dim sBuilder As New StringBuilder()
        Dim i As Integer
        ' Loop through each byte of the hashed data 
        ' and format each one as a hexadecimal string.
        For i = 0 To hashed.Length - 1
            sBuilder.Append(hashed(i).ToString("x2"))
        Next i
        ' Return the hexadecimal string.
        Return sBuilder.ToString()
    End Function

    ''' <summary>
    ''' MatchEvaluator callback for ConvertToUpper that uppercases the matched text.
    ''' </summary>
    Public Function CapText(ByVal m As Match) As String

        Return m.ToString.ToUpper()

    End Function

    ''' <summary>
    ''' Uppercases only ASCII a to z, so hex output such as "3f0a" becomes "3F0A" and digits stay as
    ''' they are.
    ''' </summary>
    Public Function ConvertToUpper(ByVal text As String) As String

        Dim pattern As String = "[a-z]"
        Dim r As Regex = New Regex(pattern)
        Dim result As String = r.Replace(text, New MatchEvaluator(AddressOf CapText))

        Return result

    End Function


    '__________________________________________________________________________________________________

    Friend Function ChangeStr(ByRef logReply As String, ByVal n As XmlNode, ByVal nsp As XmlNamespaceManager, ByVal xpath As String, Optional index As Integer = 0) As String
        ' Reads the text of the node at xpath under n, or of the index-th match when index > 0,
        ' returns Nothing for empty text and appends an "Import success" line to logReply. For
        ' index 0, SelectSingleNode returns the first match. Any exception, such as no matching
        ' node or an index past the end, goes to ExHandler and Nothing is returned.
        Dim var As String
        Try
            If index = 0 Then
                If n.SelectSingleNode(xpath, nsp).InnerText = "" Then
                    var = Nothing
                Else
                    var = n.SelectSingleNode(xpath, nsp).InnerText
                End If
                logReply += ControlChars.CrLf & "Import success: " & n.SelectSingleNode(xpath, nsp).Name & " = " & var
            Else
                If n.SelectNodes(xpath, nsp)(index).InnerText = "" Then
                    var = Nothing
                Else
                    var = n.SelectNodes(xpath, nsp)(index).InnerText
                End If
                logReply += ControlChars.CrLf & "Import success: " & n.SelectNodes(xpath, nsp)(index).Name & " = " & var
            End If
        Catch ex As Exception
            var = Nothing
            ExHandler(logReply, n, nsp, xpath)
        End Try
        Return var
    End Function
    ''' <summary>
    ''' Converts the text with VB's implicit String-to-Boolean conversion, so "True", "False" or
    ''' numeric text are accepted; empty text gives False, because Nothing for a Boolean is False. A
    ''' failed conversion is logged by ExHandler and returns False.
    ''' </summary>
    Friend Function ChangeBln(ByRef logReply As String, ByVal n As XmlNode, ByVal nsp As XmlNamespaceManager, ByVal xpath As String) As Boolean
        Dim var As Boolean
        Try
            If n.SelectSingleNode(xpath, nsp).InnerText = "" Then
                var = Nothing
            Else
                var = n.SelectSingleNode(xpath, nsp).InnerText
            End If
            logReply += ControlChars.CrLf & "Import success: " & n.SelectSingleNode(xpath, nsp).Name & " = " & var
        Catch ex As Exception
            var = False
            ExHandler(logReply, n, nsp, xpath)
        End Try
        Return var
    End Function
    ''' <summary>
    ''' Same pattern as ChangeStr, but the implicit String-to-Date conversion follows the current
    ''' culture; empty text gives a null Date?.
    ''' </summary>
    Friend Function ChangeDate(ByRef logReply As String, ByVal n As XmlNode, ByVal nsp As XmlNamespaceManager, ByVal xpath As String, Optional index As Integer = 0) As Date?
        Dim var As Date?
        Try
            If index = 0 Then
                If n.SelectSingleNode(xpath, nsp).InnerText = "" Then
                    var = Nothing
                Else
                    var = n.SelectSingleNode(xpath, nsp).InnerText
                End If
                logReply += ControlChars.CrLf & "Import success: " & n.SelectSingleNode(xpath, nsp).Name & " = " & var
            Else
                If n.SelectNodes(xpath, nsp)(index).InnerText = "" Then
                    var = Nothing
                Else
                    var = n.SelectNodes(xpath, nsp)(index).InnerText
                End If
                logReply += ControlChars.CrLf & "Import success: " & n.SelectNodes(xpath, nsp)(index).Name & " = " & var
            End If
        Catch ex As Exception
            var = Nothing
            ExHandler(logReply, n, nsp, xpath)
        End Try
        Return var
    End Function
    ''' <summary>
    ''' Decimal? version of the same pattern; the conversion follows the current culture, so the
    ''' decimal separator that is accepted depends on system settings.
    ''' </summary>
    Friend Function ChangeDec(ByRef logReply As String, ByVal n As XmlNode, ByVal nsp As XmlNamespaceManager, ByVal xpath As String, Optional index As Integer = 0) As Decimal?
        Dim var As Decimal?
        Try
            If index = 0 Then
                If n.SelectSingleNode(xpath, nsp).InnerText = "" Then
                    var = Nothing
                Else
                    var = n.SelectSingleNode(xpath, nsp).InnerText
                End If
                logReply += ControlChars.CrLf & "Import success: " & n.SelectSingleNode(xpath, nsp).Name & " = " & var
            Else
                If n.SelectNodes(xpath, nsp)(index).InnerText = "" Then
                    var = Nothing
                Else
                    var = n.SelectNodes(xpath, nsp)(index).InnerText
                End If
                logReply += ControlChars.CrLf & "Import success: " & n.SelectNodes(xpath, nsp)(index).Name & " = " & var
            End If
        Catch ex As Exception
            var = Nothing
            ExHandler(logReply, n, nsp, xpath)
        End Try
        Return var
    End Function
    ''' <summary>
    ''' Integer? version with no index; text with a fraction is rounded by the conversion, e.g.
    ''' "2.7" gives 3.
    ''' </summary>
    Friend Function ChangeInt(ByRef logReply As String, ByVal n As XmlNode, ByVal nsp As XmlNamespaceManager, ByVal xpath As String) As Integer?
        Dim var As Integer?
        Try
            If n.SelectSingleNode(xpath, nsp).InnerText = "" Then
                var = Nothing
            Else
                var = n.SelectSingleNode(xpath, nsp).InnerText
            End If
            logReply += ControlChars.CrLf & "Import success: " & n.SelectSingleNode(xpath, nsp).Name & " = " & var
        Catch ex As Exception
            var = Nothing
            ExHandler(logReply, n, nsp, xpath)
        End Try
        Return var
    End Function
    ''' <summary>
    ''' Writes the raw string, or Nothing, into a caller-supplied Object ByRef without conversion;
    ''' logging and failure handling match the Change functions.
    ''' </summary>
    Friend Sub ChangeVar(ByRef logReply As String, ByVal n As XmlNode, ByVal nsp As XmlNamespaceManager, ByVal xpath As String, ByRef var As Object)
        Try
            If n.SelectSingleNode(xpath, nsp).InnerText = "" Then
                var = Nothing
            Else
                var = n.SelectSingleNode(xpath, nsp).InnerText
            End If
            logReply += ControlChars.CrLf & "Import success: " & n.SelectSingleNode(xpath, nsp).Name & " = " & var
        Catch ex As Exception
            var = Nothing
            ExHandler(logReply, n, nsp, xpath)
        End Try
    End Sub

    ''' <summary>
    ''' After a failure, a log line of "No data" means xpath matches nothing; otherwise the node
    ''' exists but reading or converting its value failed. If n itself is Nothing, this call throws
    ''' as well, and the exception leaves the calling Change function.
    ''' </summary>
    Friend Sub ExHandler(ByRef logReply As String, ByVal n As XmlNode, ByVal nsp As XmlNamespaceManager, ByVal xpath As String)
        If n.SelectNodes(xpath, nsp).Count = 0 Then
            logReply += ControlChars.CrLf & "*** No data: " & xpath & " ***"
        Else
            logReply += ControlChars.CrLf & "*** IMPORT FAILURE: " & xpath & " ***"
        End If
    End Sub

    ''' <summary>
    ''' Capitalises the first letter and lowercases the rest of each space-separated word, then
    ''' uppercases the letter after each hyphen. "jean-PAUL smith" becomes "Jean-paul Smith" after
    ''' the first pass and "Jean-Paul Smith" after the second. Returns Nothing for "" or Nothing, as
    ''' Object since no return type is declared.
    ''' </summary>
    Friend Function UCaseStr(ByVal s As String)
        Dim un, fn As String
        If s = "" Then Return Nothing
        un = Nothing
        For Each w As String In Split(s, " ")
            If un IsNot Nothing Then
                un &= " " & UCase(Left(w, 1)) & LCase(Mid(w, 2))
            Else
                un = UCase(Left(w, 1)) & LCase(Mid(w, 2))
            End If
        Next
        fn = Nothing
        For Each w As String In Split(un, "-")
            If fn IsNot Nothing Then
                fn &= "-" & UCase(Left(w, 1)) & Mid(w, 2)
            Else
                fn = UCase(Left(w, 1)) & Mid(w, 2)
            End If
        Next
        Return fn
    End Function

End Module
