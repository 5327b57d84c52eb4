' Builds a setup web address and picks a remembered .rea file path when the form loads. The
' address comes from an XML settings document, either a local config file or a settings string,
' matched on the active file's country code. The link label opens that address in the default
' browser. The check button lets the user choose a .rea file, and OK writes the chosen path back
' to settings.
Imports System.IO
Imports System.Xml

Public Class frmNoConnection
    Private strWebPageURL As String
    Private ReaFilePath As String

    Private Sub frmNoConnection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When this local config file exists it is used in place of the LiveSettingsXML setting.
        Dim xmlFilePath As String = Path.Combine(My.Application.Info.DirectoryPath, "Databases\Test_Config.xml")
        Dim XMLFile As Boolean = False
        Try
            If File.Exists(xmlFilePath) Then
                XMLFile = True
            End If
        Catch ex As Exception

        End Try

        Dim XMLDoc As XmlDocument
        Try
            XMLDoc = New XmlDocument
            If XMLFile = True Then
                XMLDoc.Load(xmlFilePath)
            Else
                XMLDoc.LoadXml(My.Settings.LiveSettingsXML)
            End If
            Dim ConnectNodes As XmlNodeList = XMLDoc.SelectNodes("/Settings/NoConnectionBrowserSettings/NoConnectionBrowserSetting[@CountryCode=""" & ActiveFile.CountryCode & """]")
            ' Only an exact single match sets the address. With zero or several matches, or any
            ' XML error, strWebPageURL stays unset.
            If ConnectNodes.Count = 1 Then
                ' SetupURL is a format string: {0} receives the certificate number and {1} the
                ' calculation tool.
                strWebPageURL = String.Format(ConnectNodes.Item(0).SelectSingleNode("SetupURL").InnerText.Trim,
                                              ActiveFile.CertificateNumber, ActiveFile.SV.CalculationTool)
            End If
        Catch ex As Exception

        Finally
            XMLDoc = Nothing
        End Try
        ReaFilePath = My.Settings.NoConnReaFilePath
    End Sub

    Private Sub llWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llWeb.LinkClicked
        Try
            Process.Start(New ProcessStartInfo(strWebPageURL) With {.UseShellExecute = True})
        Catch ex As Exception
            ' Any launch failure shows the address in an editable box so the user can copy it.
            InputBox("The web page failed to load, please copy this text into your browsers address bar and press enter:", "Error", strWebPageURL)
        End Try
    End Sub

    Private Sub butCheck_Click(sender As Object, e As EventArgs) Handles butCheck.Click
        Dim REAFile As New OpenFileDialog
        If File.Exists(ReaFilePath) Then
            REAFile.InitialDirectory = Path.GetDirectoryName(ReaFilePath)
            REAFile.FileName = Path.GetFileName(ReaFilePath)
        Else
            ' If the remembered file no longer exists, browsing starts in My Documents.
            REAFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End If
        REAFile.Filter = "REA File (*.rea)|*.rea"
        Dim result As DialogResult = REAFile.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' Cancelling the dialog keeps the previous path.
            ReaFilePath = REAFile.FileName
        End If
        REAFile.Dispose()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The chosen path only reaches settings through OK.
        My.Settings.NoConnReaFilePath = ReaFilePath
    End Sub
End Class
