''' <summary>
''' A proxy-settings dialog that loads connection options from SV.WebCS into its controls and, on
''' OK, writes the edited values back to SV.WebCS and then to My.Settings. The radio buttons choose
''' the mode, which toggles the manual-settings group and the no-connection setup button and label.
''' The setup button runs frmNoConnection for the open file's Assessor Number, and the label shows
''' the creation time of the file at NoConnReaFilePath.
''' </summary>
Public Class Proxy

    ''' <summary>
    ''' True only while Proxy_Load fills the controls, so the caution message stays silent for those
    ''' programmatic changes.
    ''' </summary>
    Private bLoading As Boolean
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        ' With rbNoConnection checked, neither line runs and iProxyMode keeps its previous value.
        If rbAuto.Checked = True Then SV.WebCS.iProxyMode = ProxyChoice.Auto
        If rbManual.Checked = True Then SV.WebCS.iProxyMode = ProxyChoice.Manual
        SV.WebCS.BypassLocalProxy = cbByPassLocal.Checked
        SV.WebCS.host = tbHost.Text
        ' A non-numeric or empty port is stored as -1, e.g. "8080" gives 8080 and "abc" gives -1,
        ' which Proxy_Load shows as an empty box.
        If IsNumeric(tbPort.Text) Then
            SV.WebCS.port = CInt(tbPort.Text)
        Else
            SV.WebCS.port = -1
        End If
        SV.WebCS.username = tbUserName.Text
        SV.WebCS.password = tbPassword.Text

        UploadWebCSSettings()

        Me.Close()
    End Sub

    Private Sub UploadWebCSSettings()
        My.Settings.ProxyChoice = SV.WebCS.iProxyMode
        My.Settings.ProxyBypass = SV.WebCS.BypassLocalProxy
        My.Settings.ProxyAddress = SV.WebCS.host
        My.Settings.ProxyPort = SV.WebCS.port
        ' Only the username and password pass through EncryptString before storage; the other
        ' values are saved as they are.
        My.Settings.ProxyUsername = EncryptString(SV.WebCS.username)
        My.Settings.ProxyPassword = EncryptString(SV.WebCS.password)
    End Sub

    Private Sub rbCheckedChanged(sender As Object, e As EventArgs) Handles rbNoConnection.CheckedChanged, rbAuto.CheckedChanged, rbManual.CheckedChanged
        ' CheckedChanged fires for both the button being cleared and the one being set, so only
        ' the newly checked button applies the updates.
        If CType(sender, RadioButton).Checked Then
            gbManualSettings.Enabled = rbManual.Checked
            butSetup.Enabled = rbNoConnection.Checked
            lblSetup.Visible = rbNoConnection.Checked
            If rbNoConnection.Checked Then If bLoading = False Then MessageBox.Show("This should be used as a last resort only if automatic and then manual connection fails." & vbCrLf & "This option will require you to visit a web page and copy a password into ORCalc each time you produce an output.", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Proxy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bLoading = True
        Select Case SV.WebCS.iProxyMode
            Case ProxyChoice.Auto
                rbAuto.Checked = True
            Case ProxyChoice.Manual
                rbManual.Checked = True
            Case ProxyChoice.NoConnection
                ' A stored NoConnection mode is shown with rbAuto selected.
                rbAuto.Checked = True
        End Select
        cbByPassLocal.Checked = SV.WebCS.BypassLocalProxy
        tbHost.Text = SV.WebCS.host
        If SV.WebCS.port = -1 Then
            tbPort.Text = ""
        Else
            tbPort.Text = CStr(SV.WebCS.port)
        End If
        tbUserName.Text = SV.WebCS.username
        tbPassword.Text = SV.WebCS.password
        UpdateReaDate()
        bLoading = False
    End Sub

    Private Sub butSetup_Click(sender As Object, e As EventArgs) Handles butSetup.Click
        MDIChangePage(Nothing)
        ' Setup needs an Assessor Number already entered in the open file.
        If Not String.IsNullOrEmpty(ActiveFile.CertificateNumber) Then
            If MsgBox("Do you want to continue with the following Assessor Number: " & ActiveFile.CertificateNumber, vbYesNo, "OR Calculation Software") = vbYes Then
                Dim frm As New frmNoConnection
                frm.ShowDialog()
                frm.Dispose()
                frm = Nothing
                ' Refreshes the label after the dialog closes.
                UpdateReaDate()
            End If
        Else
            MsgBox("Please ensure you have an ORC file open and the Assessor Number has been entered in the Initial Information page.", vbExclamation, "OR Calculation Software")
        End If

    End Sub

    Private Sub UpdateReaDate()
        Dim writeTo As String = My.Settings.NoConnReaFilePath
        If IO.File.Exists(writeTo) Then
            Try
                Dim d As Date
                d = IO.File.GetCreationTime(writeTo)
                lblSetup.Text = "Last updated: " & d.ToString
            Catch ex As Exception

            End Try

        Else
            lblSetup.Text = "Setup required"
        End If

    End Sub
End Class
