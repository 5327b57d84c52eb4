''' <summary>
''' The main window: every page is shown as its MDI child.
''' </summary>
Public Class frmMDI
    Implements MRU.IMRUClient

    Public LoadArgs As String()
    Public mrumanager As New MRU.MRUManager

    Public ReadOnly Property ChkCtrlHash As String
        Get
            Return ""
        End Get
    End Property

    Public Sub OpenMRUFile(ByVal fileName As String) Implements MRU.IMRUClient.OpenMRUFile
    End Sub

    Public Sub UpdateMDIText(ByVal FileName As String)
    End Sub

    Public Sub EnableMenus()
    End Sub

    Public Sub DisbleMenus()
    End Sub

    Public Sub UpdateInfoBar(ByVal FileLoaded As Boolean)
    End Sub

    Public Sub SetStatusText(ByVal TheText As String)
    End Sub

    Public Sub SetupProgreessBar(ByVal MinVal As Integer, ByVal MaxVal As Integer, ByVal StepSize As Integer)
    End Sub

    Public Sub IncreaseProgressBarValue(ByVal Increment As Integer)
    End Sub

    Public Sub FinishProgressBar()
    End Sub

    Public Sub DisplayUserInstructions()
    End Sub

End Class
